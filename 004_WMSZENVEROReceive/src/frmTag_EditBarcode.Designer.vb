<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTag_EditBarcode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtLot_No = New System.Windows.Forms.TextBox()
        Me.lblStr2 = New System.Windows.Forms.Label()
        Me.lblLot_No = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRef_No1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.txtSupplier_Id = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.lblOrder_Date = New System.Windows.Forms.Label()
        Me.lblSupplier_Index = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPalletNO = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtVolume = New System.Windows.Forms.TextBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtQTY = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblRef_No1 = New System.Windows.Forms.Label()
        Me.txtProductName = New System.Windows.Forms.TextBox()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.txtOrder_No = New System.Windows.Forms.TextBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtItemStatus = New System.Windows.Forms.TextBox()
        Me.txtPackage_Index = New System.Windows.Forms.TextBox()
        Me.txtSize = New System.Windows.Forms.TextBox()
        Me.txtUnitWeight = New System.Windows.Forms.TextBox()
        Me.txtSku = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRef_No2 = New System.Windows.Forms.TextBox()
        Me.lblRef_No2 = New System.Windows.Forms.Label()
        Me.gb_Order = New System.Windows.Forms.GroupBox()
        Me.txtOrder_Date = New System.Windows.Forms.TextBox()
        Me.txtTagNO = New System.Windows.Forms.TextBox()
        Me.lblOrder_No = New System.Windows.Forms.Label()
        Me.btnPrintTAG = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.gb_Order.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(252, 388)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(24, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 13)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "น้ำหนัก/หน่วย"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot_No
        '
        Me.txtLot_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLot_No.Location = New System.Drawing.Point(108, 68)
        Me.txtLot_No.MaxLength = 50
        Me.txtLot_No.Name = "txtLot_No"
        Me.txtLot_No.ReadOnly = True
        Me.txtLot_No.Size = New System.Drawing.Size(88, 20)
        Me.txtLot_No.TabIndex = 2
        '
        'lblStr2
        '
        Me.lblStr2.Location = New System.Drawing.Point(200, 72)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(39, 13)
        Me.lblStr2.TabIndex = 51
        Me.lblStr2.Text = "สถานะสินค้า"
        Me.lblStr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLot_No
        '
        Me.lblLot_No.Location = New System.Drawing.Point(24, 72)
        Me.lblLot_No.Name = "lblLot_No"
        Me.lblLot_No.Size = New System.Drawing.Size(79, 13)
        Me.lblLot_No.TabIndex = 52
        Me.lblLot_No.Text = "Lot / Batch"
        Me.lblLot_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 16)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "ชื่อสินค้า"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 15)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "เลขที่ใบรับสินค้า "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No1
        '
        Me.txtRef_No1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRef_No1.Location = New System.Drawing.Point(108, 113)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.ReadOnly = True
        Me.txtRef_No1.Size = New System.Drawing.Size(84, 20)
        Me.txtRef_No1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "ลูกค้า"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Name.Location = New System.Drawing.Point(204, 89)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.ReadOnly = True
        Me.txtSupplier_Name.Size = New System.Drawing.Size(164, 20)
        Me.txtSupplier_Name.TabIndex = 6
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(108, 65)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(84, 20)
        Me.txtCustomer_Id.TabIndex = 3
        '
        'txtSupplier_Id
        '
        Me.txtSupplier_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Id.Location = New System.Drawing.Point(108, 89)
        Me.txtSupplier_Id.Name = "txtSupplier_Id"
        Me.txtSupplier_Id.ReadOnly = True
        Me.txtSupplier_Id.Size = New System.Drawing.Size(84, 20)
        Me.txtSupplier_Id.TabIndex = 5
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(204, 65)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(164, 20)
        Me.txtCustomer_Name.TabIndex = 4
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(28, 40)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(73, 22)
        Me.lblOrder_Date.TabIndex = 17
        Me.lblOrder_Date.Text = "วันที่รับสินค้า"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSupplier_Index
        '
        Me.lblSupplier_Index.Location = New System.Drawing.Point(44, 88)
        Me.lblSupplier_Index.Name = "lblSupplier_Index"
        Me.lblSupplier_Index.Size = New System.Drawing.Size(59, 17)
        Me.lblSupplier_Index.TabIndex = 39
        Me.lblSupplier_Index.Text = "ผู้ขาย"
        Me.lblSupplier_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 16)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "หมายเลขพาเลท"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPalletNO
        '
        Me.txtPalletNO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPalletNO.Location = New System.Drawing.Point(108, 164)
        Me.txtPalletNO.MaxLength = 50
        Me.txtPalletNO.Name = "txtPalletNO"
        Me.txtPalletNO.ReadOnly = True
        Me.txtPalletNO.Size = New System.Drawing.Size(133, 20)
        Me.txtPalletNO.TabIndex = 10
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(344, 140)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 18)
        Me.Label19.TabIndex = 70
        Me.Label19.Text = " m3"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(196, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 20)
        Me.Label20.TabIndex = 72
        Me.Label20.Text = "กก. (Kg.)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(32, 388)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtVolume
        '
        Me.txtVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVolume.Location = New System.Drawing.Point(288, 140)
        Me.txtVolume.MaxLength = 8
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.ReadOnly = True
        Me.txtVolume.Size = New System.Drawing.Size(52, 20)
        Me.txtVolume.TabIndex = 9
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtWeight.Location = New System.Drawing.Point(108, 140)
        Me.txtWeight.MaxLength = 8
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.ReadOnly = True
        Me.txtWeight.Size = New System.Drawing.Size(88, 20)
        Me.txtWeight.TabIndex = 8
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(240, 144)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 68
        Me.Label21.Text = "ปริมาตร"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(24, 144)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 13)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "น้ำหนัก"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(28, 116)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 18)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "จำนวน"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtQTY
        '
        Me.txtQTY.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtQTY.Location = New System.Drawing.Point(108, 116)
        Me.txtQTY.MaxLength = 8
        Me.txtQTY.Name = "txtQTY"
        Me.txtQTY.ReadOnly = True
        Me.txtQTY.Size = New System.Drawing.Size(88, 20)
        Me.txtQTY.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(252, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 62
        Me.Label16.Text = "ขนาด"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(196, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 15)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "กก. (Kg.)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(24, 112)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No1.TabIndex = 44
        Me.lblRef_No1.Text = "เอกสารอ้างอิง1"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProductName.Location = New System.Drawing.Point(108, 44)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.ReadOnly = True
        Me.txtProductName.Size = New System.Drawing.Size(260, 20)
        Me.txtProductName.TabIndex = 1
        '
        'txtTime
        '
        Me.txtTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTime.Location = New System.Drawing.Point(260, 41)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(108, 20)
        Me.txtTime.TabIndex = 2
        '
        'txtOrder_No
        '
        Me.txtOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrder_No.Location = New System.Drawing.Point(108, 16)
        Me.txtOrder_No.MaxLength = 50
        Me.txtOrder_No.Name = "txtOrder_No"
        Me.txtOrder_No.ReadOnly = True
        Me.txtOrder_No.Size = New System.Drawing.Size(133, 20)
        Me.txtOrder_No.TabIndex = 0
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(216, 44)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(40, 14)
        Me.lblTime.TabIndex = 54
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtItemStatus)
        Me.GroupBox2.Controls.Add(Me.txtPackage_Index)
        Me.GroupBox2.Controls.Add(Me.txtSize)
        Me.GroupBox2.Controls.Add(Me.txtUnitWeight)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtPalletNO)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txtVolume)
        Me.GroupBox2.Controls.Add(Me.txtWeight)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtQTY)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtLot_No)
        Me.GroupBox2.Controls.Add(Me.lblStr2)
        Me.GroupBox2.Controls.Add(Me.lblLot_No)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtProductName)
        Me.GroupBox2.Controls.Add(Me.txtSku)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 192)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(372, 192)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายละเอียดแทก"
        '
        'txtItemStatus
        '
        Me.txtItemStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtItemStatus.Location = New System.Drawing.Point(244, 68)
        Me.txtItemStatus.Name = "txtItemStatus"
        Me.txtItemStatus.ReadOnly = True
        Me.txtItemStatus.Size = New System.Drawing.Size(124, 20)
        Me.txtItemStatus.TabIndex = 3
        '
        'txtPackage_Index
        '
        Me.txtPackage_Index.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPackage_Index.Location = New System.Drawing.Point(200, 116)
        Me.txtPackage_Index.Name = "txtPackage_Index"
        Me.txtPackage_Index.ReadOnly = True
        Me.txtPackage_Index.Size = New System.Drawing.Size(96, 20)
        Me.txtPackage_Index.TabIndex = 7
        '
        'txtSize
        '
        Me.txtSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSize.Location = New System.Drawing.Point(288, 92)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.ReadOnly = True
        Me.txtSize.Size = New System.Drawing.Size(80, 20)
        Me.txtSize.TabIndex = 5
        '
        'txtUnitWeight
        '
        Me.txtUnitWeight.BackColor = System.Drawing.Color.White
        Me.txtUnitWeight.Location = New System.Drawing.Point(108, 92)
        Me.txtUnitWeight.Name = "txtUnitWeight"
        Me.txtUnitWeight.Size = New System.Drawing.Size(88, 20)
        Me.txtUnitWeight.TabIndex = 4
        '
        'txtSku
        '
        Me.txtSku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSku.Location = New System.Drawing.Point(108, 20)
        Me.txtSku.Name = "txtSku"
        Me.txtSku.ReadOnly = True
        Me.txtSku.Size = New System.Drawing.Size(133, 20)
        Me.txtSku.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 16)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "รหัส SKU"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No2
        '
        Me.txtRef_No2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRef_No2.Location = New System.Drawing.Point(276, 112)
        Me.txtRef_No2.Name = "txtRef_No2"
        Me.txtRef_No2.ReadOnly = True
        Me.txtRef_No2.Size = New System.Drawing.Size(92, 20)
        Me.txtRef_No2.TabIndex = 8
        '
        'lblRef_No2
        '
        Me.lblRef_No2.Location = New System.Drawing.Point(196, 116)
        Me.lblRef_No2.Name = "lblRef_No2"
        Me.lblRef_No2.Size = New System.Drawing.Size(75, 13)
        Me.lblRef_No2.TabIndex = 43
        Me.lblRef_No2.Text = "เอกสารอ้างอิง2"
        Me.lblRef_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gb_Order
        '
        Me.gb_Order.Controls.Add(Me.txtOrder_Date)
        Me.gb_Order.Controls.Add(Me.txtOrder_No)
        Me.gb_Order.Controls.Add(Me.txtTime)
        Me.gb_Order.Controls.Add(Me.lblTime)
        Me.gb_Order.Controls.Add(Me.txtRef_No2)
        Me.gb_Order.Controls.Add(Me.lblRef_No2)
        Me.gb_Order.Controls.Add(Me.lblRef_No1)
        Me.gb_Order.Controls.Add(Me.Label2)
        Me.gb_Order.Controls.Add(Me.txtRef_No1)
        Me.gb_Order.Controls.Add(Me.Label1)
        Me.gb_Order.Controls.Add(Me.txtSupplier_Name)
        Me.gb_Order.Controls.Add(Me.txtCustomer_Id)
        Me.gb_Order.Controls.Add(Me.txtSupplier_Id)
        Me.gb_Order.Controls.Add(Me.txtCustomer_Name)
        Me.gb_Order.Controls.Add(Me.lblOrder_Date)
        Me.gb_Order.Controls.Add(Me.lblSupplier_Index)
        Me.gb_Order.Location = New System.Drawing.Point(4, 40)
        Me.gb_Order.Name = "gb_Order"
        Me.gb_Order.Size = New System.Drawing.Size(372, 145)
        Me.gb_Order.TabIndex = 1
        Me.gb_Order.TabStop = False
        Me.gb_Order.Text = "ข้อมูลใบรับสินค้า"
        '
        'txtOrder_Date
        '
        Me.txtOrder_Date.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrder_Date.Location = New System.Drawing.Point(108, 40)
        Me.txtOrder_Date.Name = "txtOrder_Date"
        Me.txtOrder_Date.ReadOnly = True
        Me.txtOrder_Date.Size = New System.Drawing.Size(84, 20)
        Me.txtOrder_Date.TabIndex = 1
        '
        'txtTagNO
        '
        Me.txtTagNO.BackColor = System.Drawing.SystemColors.Window
        Me.txtTagNO.Location = New System.Drawing.Point(96, 12)
        Me.txtTagNO.MaxLength = 50
        Me.txtTagNO.Name = "txtTagNO"
        Me.txtTagNO.Size = New System.Drawing.Size(280, 20)
        Me.txtTagNO.TabIndex = 0
        '
        'lblOrder_No
        '
        Me.lblOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_No.Location = New System.Drawing.Point(16, 8)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(76, 23)
        Me.lblOrder_No.TabIndex = 78
        Me.lblOrder_No.Text = "เลขที่ TAG"
        Me.lblOrder_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrintTAG
        '
        Me.btnPrintTAG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintTAG.Location = New System.Drawing.Point(140, 388)
        Me.btnPrintTAG.Name = "btnPrintTAG"
        Me.btnPrintTAG.Size = New System.Drawing.Size(100, 33)
        Me.btnPrintTAG.TabIndex = 79
        Me.btnPrintTAG.Text = "       พิมพ์ใบ TAG"
        Me.btnPrintTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintTAG.UseVisualStyleBackColor = True
        '
        'frmTag_EditBarcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 426)
        Me.Controls.Add(Me.btnPrintTAG)
        Me.Controls.Add(Me.lblOrder_No)
        Me.Controls.Add(Me.txtTagNO)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gb_Order)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTag_EditBarcode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tag"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gb_Order.ResumeLayout(False)
        Me.gb_Order.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtLot_No As System.Windows.Forms.TextBox
    Friend WithEvents lblStr2 As System.Windows.Forms.Label
    Friend WithEvents lblLot_No As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRef_No1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtSupplier_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblOrder_Date As System.Windows.Forms.Label
    Friend WithEvents lblSupplier_Index As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPalletNO As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtQTY As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblRef_No1 As System.Windows.Forms.Label
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSku As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRef_No2 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No2 As System.Windows.Forms.Label
    Friend WithEvents gb_Order As System.Windows.Forms.GroupBox
    Friend WithEvents txtTagNO As System.Windows.Forms.TextBox
    Friend WithEvents lblOrder_No As System.Windows.Forms.Label
    Friend WithEvents txtUnitWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents txtPackage_Index As System.Windows.Forms.TextBox
    Friend WithEvents txtItemStatus As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintTAG As System.Windows.Forms.Button
End Class
