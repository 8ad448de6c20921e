<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTag_Edit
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
        Me.gbSKU = New System.Windows.Forms.GroupBox()
        Me.txtTagNO = New System.Windows.Forms.TextBox()
        Me.lblTAGNo = New System.Windows.Forms.Label()
        Me.cboSize = New System.Windows.Forms.ComboBox()
        Me.cboItemStatus = New System.Windows.Forms.ComboBox()
        Me.cboPackage_Index = New System.Windows.Forms.ComboBox()
        Me.lblPalletNo = New System.Windows.Forms.Label()
        Me.txtPalletNO = New System.Windows.Forms.TextBox()
        Me.lblVolumeUnit = New System.Windows.Forms.Label()
        Me.lblWeightUnit2 = New System.Windows.Forms.Label()
        Me.txtVolume = New System.Windows.Forms.TextBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.lblVolumePerTAG = New System.Windows.Forms.Label()
        Me.lblWeightPerTAG = New System.Windows.Forms.Label()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.txtQTY = New System.Windows.Forms.TextBox()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblWeightUnit = New System.Windows.Forms.Label()
        Me.txtUnitWeight = New System.Windows.Forms.TextBox()
        Me.lblUnitWeight = New System.Windows.Forms.Label()
        Me.txtLot_No = New System.Windows.Forms.TextBox()
        Me.lblItemStatus = New System.Windows.Forms.Label()
        Me.lblLot_No = New System.Windows.Forms.Label()
        Me.lblSKUName = New System.Windows.Forms.Label()
        Me.txtProductName = New System.Windows.Forms.TextBox()
        Me.btnSKU = New System.Windows.Forms.Button()
        Me.txtSku = New System.Windows.Forms.TextBox()
        Me.lblSKUID = New System.Windows.Forms.Label()
        Me.gb_Order = New System.Windows.Forms.GroupBox()
        Me.txtOrder_No = New System.Windows.Forms.TextBox()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.btnSupplier = New System.Windows.Forms.Button()
        Me.btnCustmer_Popup = New System.Windows.Forms.Button()
        Me.txtRef_No2 = New System.Windows.Forms.TextBox()
        Me.lblRef_No2 = New System.Windows.Forms.Label()
        Me.lblRef_No1 = New System.Windows.Forms.Label()
        Me.btnOrder_PopUP = New System.Windows.Forms.Button()
        Me.lblOrderNo = New System.Windows.Forms.Label()
        Me.txtRef_No1 = New System.Windows.Forms.TextBox()
        Me.dtpOrder_Date = New System.Windows.Forms.DateTimePicker()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.txtSupplier_Id = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.lblOrder_Date = New System.Windows.Forms.Label()
        Me.lblSupplier = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.gbSKU.SuspendLayout()
        Me.gb_Order.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSKU
        '
        Me.gbSKU.Controls.Add(Me.txtTagNO)
        Me.gbSKU.Controls.Add(Me.lblTAGNo)
        Me.gbSKU.Controls.Add(Me.cboSize)
        Me.gbSKU.Controls.Add(Me.cboItemStatus)
        Me.gbSKU.Controls.Add(Me.lblWeightUnit)
        Me.gbSKU.Controls.Add(Me.cboPackage_Index)
        Me.gbSKU.Controls.Add(Me.lblPalletNo)
        Me.gbSKU.Controls.Add(Me.txtPalletNO)
        Me.gbSKU.Controls.Add(Me.lblVolumeUnit)
        Me.gbSKU.Controls.Add(Me.lblWeightUnit2)
        Me.gbSKU.Controls.Add(Me.txtVolume)
        Me.gbSKU.Controls.Add(Me.txtWeight)
        Me.gbSKU.Controls.Add(Me.lblVolumePerTAG)
        Me.gbSKU.Controls.Add(Me.lblWeightPerTAG)
        Me.gbSKU.Controls.Add(Me.lblQty)
        Me.gbSKU.Controls.Add(Me.txtQTY)
        Me.gbSKU.Controls.Add(Me.lblSize)
        Me.gbSKU.Controls.Add(Me.txtUnitWeight)
        Me.gbSKU.Controls.Add(Me.lblUnitWeight)
        Me.gbSKU.Controls.Add(Me.txtLot_No)
        Me.gbSKU.Controls.Add(Me.lblItemStatus)
        Me.gbSKU.Controls.Add(Me.lblLot_No)
        Me.gbSKU.Controls.Add(Me.lblSKUName)
        Me.gbSKU.Controls.Add(Me.txtProductName)
        Me.gbSKU.Controls.Add(Me.btnSKU)
        Me.gbSKU.Controls.Add(Me.txtSku)
        Me.gbSKU.Controls.Add(Me.lblSKUID)
        Me.gbSKU.Location = New System.Drawing.Point(12, 154)
        Me.gbSKU.Name = "gbSKU"
        Me.gbSKU.Size = New System.Drawing.Size(507, 209)
        Me.gbSKU.TabIndex = 1
        Me.gbSKU.TabStop = False
        Me.gbSKU.Text = "รายละเอียดสินค้า"
        '
        'txtTagNO
        '
        Me.txtTagNO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTagNO.Location = New System.Drawing.Point(128, 19)
        Me.txtTagNO.MaxLength = 50
        Me.txtTagNO.Name = "txtTagNO"
        Me.txtTagNO.ReadOnly = True
        Me.txtTagNO.Size = New System.Drawing.Size(133, 20)
        Me.txtTagNO.TabIndex = 1
        '
        'lblTAGNo
        '
        Me.lblTAGNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTAGNo.Location = New System.Drawing.Point(6, 18)
        Me.lblTAGNo.Name = "lblTAGNo"
        Me.lblTAGNo.Size = New System.Drawing.Size(119, 21)
        Me.lblTAGNo.TabIndex = 0
        Me.lblTAGNo.Text = "เลขที่ TAG"
        Me.lblTAGNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSize
        '
        Me.cboSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSize.FormattingEnabled = True
        Me.cboSize.Location = New System.Drawing.Point(354, 109)
        Me.cboSize.Name = "cboSize"
        Me.cboSize.Size = New System.Drawing.Size(133, 21)
        Me.cboSize.TabIndex = 15
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(354, 85)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(133, 21)
        Me.cboItemStatus.TabIndex = 10
        '
        'cboPackage_Index
        '
        Me.cboPackage_Index.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackage_Index.FormattingEnabled = True
        Me.cboPackage_Index.Location = New System.Drawing.Point(225, 132)
        Me.cboPackage_Index.Name = "cboPackage_Index"
        Me.cboPackage_Index.Size = New System.Drawing.Size(104, 21)
        Me.cboPackage_Index.TabIndex = 18
        '
        'lblPalletNo
        '
        Me.lblPalletNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPalletNo.Location = New System.Drawing.Point(25, 176)
        Me.lblPalletNo.Name = "lblPalletNo"
        Me.lblPalletNo.Size = New System.Drawing.Size(93, 16)
        Me.lblPalletNo.TabIndex = 25
        Me.lblPalletNo.Text = "หมายเลขพาเลท"
        Me.lblPalletNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPalletNO
        '
        Me.txtPalletNO.Location = New System.Drawing.Point(128, 176)
        Me.txtPalletNO.MaxLength = 50
        Me.txtPalletNO.Name = "txtPalletNO"
        Me.txtPalletNO.Size = New System.Drawing.Size(133, 20)
        Me.txtPalletNO.TabIndex = 26
        '
        'lblVolumeUnit
        '
        Me.lblVolumeUnit.Location = New System.Drawing.Point(440, 154)
        Me.lblVolumeUnit.Name = "lblVolumeUnit"
        Me.lblVolumeUnit.Size = New System.Drawing.Size(62, 18)
        Me.lblVolumeUnit.TabIndex = 24
        Me.lblVolumeUnit.Text = "ลบ.ม. (m3)"
        Me.lblVolumeUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWeightUnit2
        '
        Me.lblWeightUnit2.Location = New System.Drawing.Point(226, 154)
        Me.lblWeightUnit2.Name = "lblWeightUnit2"
        Me.lblWeightUnit2.Size = New System.Drawing.Size(49, 16)
        Me.lblWeightUnit2.TabIndex = 21
        Me.lblWeightUnit2.Text = "กก. (Kg.)"
        Me.lblWeightUnit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVolume
        '
        Me.txtVolume.BackColor = System.Drawing.Color.White
        Me.txtVolume.Location = New System.Drawing.Point(354, 154)
        Me.txtVolume.MaxLength = 8
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.Size = New System.Drawing.Size(85, 20)
        Me.txtVolume.TabIndex = 23
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.Color.White
        Me.txtWeight.Location = New System.Drawing.Point(128, 154)
        Me.txtWeight.MaxLength = 8
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(95, 20)
        Me.txtWeight.TabIndex = 20
        '
        'lblVolumePerTAG
        '
        Me.lblVolumePerTAG.Location = New System.Drawing.Point(274, 157)
        Me.lblVolumePerTAG.Name = "lblVolumePerTAG"
        Me.lblVolumePerTAG.Size = New System.Drawing.Size(79, 13)
        Me.lblVolumePerTAG.TabIndex = 22
        Me.lblVolumePerTAG.Text = "ปริมาตร"
        Me.lblVolumePerTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWeightPerTAG
        '
        Me.lblWeightPerTAG.Location = New System.Drawing.Point(39, 157)
        Me.lblWeightPerTAG.Name = "lblWeightPerTAG"
        Me.lblWeightPerTAG.Size = New System.Drawing.Size(79, 13)
        Me.lblWeightPerTAG.TabIndex = 19
        Me.lblWeightPerTAG.Text = "น้ำหนัก/TAG"
        Me.lblWeightPerTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQty
        '
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQty.Location = New System.Drawing.Point(25, 134)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(93, 16)
        Me.lblQty.TabIndex = 16
        Me.lblQty.Text = "จำนวน"
        Me.lblQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtQTY
        '
        Me.txtQTY.BackColor = System.Drawing.Color.White
        Me.txtQTY.Location = New System.Drawing.Point(128, 132)
        Me.txtQTY.MaxLength = 8
        Me.txtQTY.Name = "txtQTY"
        Me.txtQTY.Size = New System.Drawing.Size(95, 20)
        Me.txtQTY.TabIndex = 17
        '
        'lblSize
        '
        Me.lblSize.Location = New System.Drawing.Point(269, 112)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(79, 13)
        Me.lblSize.TabIndex = 14
        Me.lblSize.Text = "ขนาด"
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWeightUnit
        '
        Me.lblWeightUnit.Location = New System.Drawing.Point(226, 107)
        Me.lblWeightUnit.Name = "lblWeightUnit"
        Me.lblWeightUnit.Size = New System.Drawing.Size(63, 23)
        Me.lblWeightUnit.TabIndex = 13
        Me.lblWeightUnit.Text = "กก. (Kg.)"
        Me.lblWeightUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnitWeight
        '
        Me.txtUnitWeight.BackColor = System.Drawing.Color.White
        Me.txtUnitWeight.Location = New System.Drawing.Point(128, 109)
        Me.txtUnitWeight.Name = "txtUnitWeight"
        Me.txtUnitWeight.Size = New System.Drawing.Size(95, 20)
        Me.txtUnitWeight.TabIndex = 12
        '
        'lblUnitWeight
        '
        Me.lblUnitWeight.Location = New System.Drawing.Point(39, 112)
        Me.lblUnitWeight.Name = "lblUnitWeight"
        Me.lblUnitWeight.Size = New System.Drawing.Size(79, 13)
        Me.lblUnitWeight.TabIndex = 11
        Me.lblUnitWeight.Text = "น้ำหนัก/หน่วย"
        Me.lblUnitWeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot_No
        '
        Me.txtLot_No.Location = New System.Drawing.Point(128, 86)
        Me.txtLot_No.MaxLength = 50
        Me.txtLot_No.Name = "txtLot_No"
        Me.txtLot_No.Size = New System.Drawing.Size(133, 20)
        Me.txtLot_No.TabIndex = 7
        '
        'lblItemStatus
        '
        Me.lblItemStatus.Location = New System.Drawing.Point(274, 88)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(79, 13)
        Me.lblItemStatus.TabIndex = 9
        Me.lblItemStatus.Text = "สถานะสินค้า"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLot_No
        '
        Me.lblLot_No.Location = New System.Drawing.Point(42, 89)
        Me.lblLot_No.Name = "lblLot_No"
        Me.lblLot_No.Size = New System.Drawing.Size(79, 13)
        Me.lblLot_No.TabIndex = 8
        Me.lblLot_No.Text = "Lot / Batch"
        Me.lblLot_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSKUName
        '
        Me.lblSKUName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSKUName.Location = New System.Drawing.Point(28, 65)
        Me.lblSKUName.Name = "lblSKUName"
        Me.lblSKUName.Size = New System.Drawing.Size(91, 19)
        Me.lblSKUName.TabIndex = 5
        Me.lblSKUName.Text = "ชื่อสินค้า"
        Me.lblSKUName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProductName.Location = New System.Drawing.Point(128, 64)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.ReadOnly = True
        Me.txtProductName.Size = New System.Drawing.Size(359, 20)
        Me.txtProductName.TabIndex = 6
        '
        'btnSKU
        '
        Me.btnSKU.Location = New System.Drawing.Point(265, 39)
        Me.btnSKU.Name = "btnSKU"
        Me.btnSKU.Size = New System.Drawing.Size(24, 23)
        Me.btnSKU.TabIndex = 4
        Me.btnSKU.Text = "..."
        Me.btnSKU.UseVisualStyleBackColor = True
        '
        'txtSku
        '
        Me.txtSku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSku.Location = New System.Drawing.Point(128, 42)
        Me.txtSku.Name = "txtSku"
        Me.txtSku.ReadOnly = True
        Me.txtSku.Size = New System.Drawing.Size(133, 20)
        Me.txtSku.TabIndex = 3
        '
        'lblSKUID
        '
        Me.lblSKUID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSKUID.Location = New System.Drawing.Point(21, 41)
        Me.lblSKUID.Name = "lblSKUID"
        Me.lblSKUID.Size = New System.Drawing.Size(98, 20)
        Me.lblSKUID.TabIndex = 2
        Me.lblSKUID.Text = "รหัส SKU"
        Me.lblSKUID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gb_Order
        '
        Me.gb_Order.Controls.Add(Me.txtOrder_No)
        Me.gb_Order.Controls.Add(Me.txtTime)
        Me.gb_Order.Controls.Add(Me.lblTime)
        Me.gb_Order.Controls.Add(Me.btnSupplier)
        Me.gb_Order.Controls.Add(Me.btnCustmer_Popup)
        Me.gb_Order.Controls.Add(Me.txtRef_No2)
        Me.gb_Order.Controls.Add(Me.lblRef_No2)
        Me.gb_Order.Controls.Add(Me.lblRef_No1)
        Me.gb_Order.Controls.Add(Me.btnOrder_PopUP)
        Me.gb_Order.Controls.Add(Me.lblOrderNo)
        Me.gb_Order.Controls.Add(Me.txtRef_No1)
        Me.gb_Order.Controls.Add(Me.dtpOrder_Date)
        Me.gb_Order.Controls.Add(Me.lblCustomer)
        Me.gb_Order.Controls.Add(Me.txtSupplier_Name)
        Me.gb_Order.Controls.Add(Me.txtCustomer_Id)
        Me.gb_Order.Controls.Add(Me.txtSupplier_Id)
        Me.gb_Order.Controls.Add(Me.txtCustomer_Name)
        Me.gb_Order.Controls.Add(Me.lblOrder_Date)
        Me.gb_Order.Controls.Add(Me.lblSupplier)
        Me.gb_Order.Location = New System.Drawing.Point(12, 3)
        Me.gb_Order.Name = "gb_Order"
        Me.gb_Order.Size = New System.Drawing.Size(507, 145)
        Me.gb_Order.TabIndex = 0
        Me.gb_Order.TabStop = False
        Me.gb_Order.Text = "ข้อมูลใบรับสินค้า"
        '
        'txtOrder_No
        '
        Me.txtOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrder_No.Location = New System.Drawing.Point(128, 19)
        Me.txtOrder_No.MaxLength = 50
        Me.txtOrder_No.Name = "txtOrder_No"
        Me.txtOrder_No.ReadOnly = True
        Me.txtOrder_No.Size = New System.Drawing.Size(133, 20)
        Me.txtOrder_No.TabIndex = 1
        '
        'txtTime
        '
        Me.txtTime.Location = New System.Drawing.Point(354, 41)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(133, 20)
        Me.txtTime.TabIndex = 6
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(274, 45)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(79, 13)
        Me.lblTime.TabIndex = 5
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSupplier
        '
        Me.btnSupplier.Location = New System.Drawing.Point(215, 87)
        Me.btnSupplier.Name = "btnSupplier"
        Me.btnSupplier.Size = New System.Drawing.Size(24, 23)
        Me.btnSupplier.TabIndex = 13
        Me.btnSupplier.Text = "..."
        Me.btnSupplier.UseVisualStyleBackColor = True
        '
        'btnCustmer_Popup
        '
        Me.btnCustmer_Popup.Location = New System.Drawing.Point(215, 63)
        Me.btnCustmer_Popup.Name = "btnCustmer_Popup"
        Me.btnCustmer_Popup.Size = New System.Drawing.Size(24, 23)
        Me.btnCustmer_Popup.TabIndex = 9
        Me.btnCustmer_Popup.Text = "..."
        Me.btnCustmer_Popup.UseVisualStyleBackColor = True
        '
        'txtRef_No2
        '
        Me.txtRef_No2.Location = New System.Drawing.Point(354, 113)
        Me.txtRef_No2.Name = "txtRef_No2"
        Me.txtRef_No2.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No2.TabIndex = 18
        '
        'lblRef_No2
        '
        Me.lblRef_No2.Location = New System.Drawing.Point(272, 116)
        Me.lblRef_No2.Name = "lblRef_No2"
        Me.lblRef_No2.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No2.TabIndex = 17
        Me.lblRef_No2.Text = "เอกสารอ้างอิง2"
        Me.lblRef_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(43, 116)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No1.TabIndex = 15
        Me.lblRef_No1.Text = "เอกสารอ้างอิง1"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOrder_PopUP
        '
        Me.btnOrder_PopUP.Location = New System.Drawing.Point(265, 17)
        Me.btnOrder_PopUP.Name = "btnOrder_PopUP"
        Me.btnOrder_PopUP.Size = New System.Drawing.Size(24, 23)
        Me.btnOrder_PopUP.TabIndex = 2
        Me.btnOrder_PopUP.Text = "..."
        Me.btnOrder_PopUP.UseVisualStyleBackColor = True
        '
        'lblOrderNo
        '
        Me.lblOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrderNo.Location = New System.Drawing.Point(18, 22)
        Me.lblOrderNo.Name = "lblOrderNo"
        Me.lblOrderNo.Size = New System.Drawing.Size(104, 13)
        Me.lblOrderNo.TabIndex = 0
        Me.lblOrderNo.Text = "เลขที่ใบรับสินค้า "
        Me.lblOrderNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Location = New System.Drawing.Point(128, 113)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No1.TabIndex = 16
        '
        'dtpOrder_Date
        '
        Me.dtpOrder_Date.CustomFormat = "dd/MM/yyy"
        Me.dtpOrder_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOrder_Date.Location = New System.Drawing.Point(128, 42)
        Me.dtpOrder_Date.Name = "dtpOrder_Date"
        Me.dtpOrder_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpOrder_Date.TabIndex = 4
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(28, 65)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(93, 19)
        Me.lblCustomer.TabIndex = 7
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Name.Location = New System.Drawing.Point(245, 88)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.ReadOnly = True
        Me.txtSupplier_Name.Size = New System.Drawing.Size(242, 20)
        Me.txtSupplier_Name.TabIndex = 14
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(128, 65)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtCustomer_Id.TabIndex = 8
        '
        'txtSupplier_Id
        '
        Me.txtSupplier_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Id.Location = New System.Drawing.Point(128, 89)
        Me.txtSupplier_Id.Name = "txtSupplier_Id"
        Me.txtSupplier_Id.ReadOnly = True
        Me.txtSupplier_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtSupplier_Id.TabIndex = 12
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(245, 64)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(242, 20)
        Me.txtCustomer_Name.TabIndex = 10
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(31, 40)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(91, 22)
        Me.lblOrder_Date.TabIndex = 3
        Me.lblOrder_Date.Text = "วันที่รับสินค้า"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSupplier
        '
        Me.lblSupplier.Location = New System.Drawing.Point(21, 89)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(100, 19)
        Me.lblSupplier.TabIndex = 11
        Me.lblSupplier.Text = "ผู้ขาย"
        Me.lblSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(412, 369)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(12, 369)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmTag_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 414)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbSKU)
        Me.Controls.Add(Me.gb_Order)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTag_Edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แก้ไข TAG"
        Me.gbSKU.ResumeLayout(False)
        Me.gbSKU.PerformLayout()
        Me.gb_Order.ResumeLayout(False)
        Me.gb_Order.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSKU As System.Windows.Forms.GroupBox
    Friend WithEvents cboSize As System.Windows.Forms.ComboBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents cboPackage_Index As System.Windows.Forms.ComboBox
    Friend WithEvents lblPalletNo As System.Windows.Forms.Label
    Friend WithEvents txtPalletNO As System.Windows.Forms.TextBox
    Friend WithEvents lblVolumeUnit As System.Windows.Forms.Label
    Friend WithEvents lblWeightUnit2 As System.Windows.Forms.Label
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblVolumePerTAG As System.Windows.Forms.Label
    Friend WithEvents lblWeightPerTAG As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtQTY As System.Windows.Forms.TextBox
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblWeightUnit As System.Windows.Forms.Label
    Friend WithEvents txtUnitWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitWeight As System.Windows.Forms.Label
    Friend WithEvents txtLot_No As System.Windows.Forms.TextBox
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents lblLot_No As System.Windows.Forms.Label
    Friend WithEvents lblSKUName As System.Windows.Forms.Label
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents btnSKU As System.Windows.Forms.Button
    Friend WithEvents txtSku As System.Windows.Forms.TextBox
    Friend WithEvents lblSKUID As System.Windows.Forms.Label
    Friend WithEvents gb_Order As System.Windows.Forms.GroupBox
    Friend WithEvents txtOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents btnSupplier As System.Windows.Forms.Button
    Friend WithEvents btnCustmer_Popup As System.Windows.Forms.Button
    Friend WithEvents txtRef_No2 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No2 As System.Windows.Forms.Label
    Friend WithEvents lblRef_No1 As System.Windows.Forms.Label
    Friend WithEvents btnOrder_PopUP As System.Windows.Forms.Button
    Friend WithEvents lblOrderNo As System.Windows.Forms.Label
    Friend WithEvents txtRef_No1 As System.Windows.Forms.TextBox
    Friend WithEvents dtpOrder_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtSupplier_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblOrder_Date As System.Windows.Forms.Label
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblTAGNo As System.Windows.Forms.Label
    Friend WithEvents txtTagNO As System.Windows.Forms.TextBox
End Class
