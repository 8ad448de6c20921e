<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintPalletSlip_Barcode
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
        Me.grb1 = New System.Windows.Forms.GroupBox
        Me.btnAutolot = New System.Windows.Forms.Button
        Me.txtRef1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpExpDate = New System.Windows.Forms.DateTimePicker
        Me.dtpMfgDate = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSO_No = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.lbllot = New System.Windows.Forms.Label
        Me.btnPopup_SKU = New System.Windows.Forms.Button
        Me.txtSKU_Name = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.lblskuname = New System.Windows.Forms.Label
        Me.lblSku = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtUntiWeight = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.lblRatio = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnCalc = New System.Windows.Forms.Button
        Me.txtUsePallet = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblPackage = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtStickPallet = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.BtnPrintStickerBox = New System.Windows.Forms.Button
        Me.txtWeightBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtBoxPerPallet = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboPackage = New System.Windows.Forms.ComboBox
        Me.txtStickerBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnPrintStickerPallet = New System.Windows.Forms.Button
        Me.txtTotalItem = New System.Windows.Forms.TextBox
        Me.txtWeightPallet = New System.Windows.Forms.TextBox
        Me.txtItemPerBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chbReserveLocation = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnUnReserve = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.rdbPalletLow = New System.Windows.Forms.RadioButton
        Me.rdbPalletHI = New System.Windows.Forms.RadioButton
        Me.lblPalletHi = New System.Windows.Forms.Label
        Me.lblPalletLow = New System.Windows.Forms.Label
        Me.grb1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grb1
        '
        Me.grb1.Controls.Add(Me.btnAutolot)
        Me.grb1.Controls.Add(Me.txtRef1)
        Me.grb1.Controls.Add(Me.Label6)
        Me.grb1.Controls.Add(Me.dtpExpDate)
        Me.grb1.Controls.Add(Me.dtpMfgDate)
        Me.grb1.Controls.Add(Me.Label3)
        Me.grb1.Controls.Add(Me.Label2)
        Me.grb1.Controls.Add(Me.txtSO_No)
        Me.grb1.Controls.Add(Me.Label1)
        Me.grb1.Controls.Add(Me.txtLot)
        Me.grb1.Controls.Add(Me.lbllot)
        Me.grb1.Controls.Add(Me.btnPopup_SKU)
        Me.grb1.Controls.Add(Me.txtSKU_Name)
        Me.grb1.Controls.Add(Me.txtSKU_ID)
        Me.grb1.Controls.Add(Me.lblskuname)
        Me.grb1.Controls.Add(Me.lblSku)
        Me.grb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grb1.Location = New System.Drawing.Point(6, 5)
        Me.grb1.Name = "grb1"
        Me.grb1.Size = New System.Drawing.Size(763, 189)
        Me.grb1.TabIndex = 0
        Me.grb1.TabStop = False
        Me.grb1.Text = "ข้อมูลบาร์โค้ด"
        '
        'btnAutolot
        '
        Me.btnAutolot.Location = New System.Drawing.Point(350, 149)
        Me.btnAutolot.Name = "btnAutolot"
        Me.btnAutolot.Size = New System.Drawing.Size(21, 31)
        Me.btnAutolot.TabIndex = 15
        Me.btnAutolot.Text = "L"
        Me.btnAutolot.UseVisualStyleBackColor = True
        '
        'txtRef1
        '
        Me.txtRef1.Location = New System.Drawing.Point(534, 36)
        Me.txtRef1.MaxLength = 20
        Me.txtRef1.Name = "txtRef1"
        Me.txtRef1.Size = New System.Drawing.Size(171, 29)
        Me.txtRef1.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(481, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 24)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Ref :"
        '
        'dtpExpDate
        '
        Me.dtpExpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpExpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpDate.Location = New System.Drawing.Point(527, 147)
        Me.dtpExpDate.Name = "dtpExpDate"
        Me.dtpExpDate.Size = New System.Drawing.Size(178, 29)
        Me.dtpExpDate.TabIndex = 6
        '
        'dtpMfgDate
        '
        Me.dtpMfgDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpMfgDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMfgDate.Location = New System.Drawing.Point(166, 150)
        Me.dtpMfgDate.Name = "dtpMfgDate"
        Me.dtpMfgDate.Size = New System.Drawing.Size(178, 29)
        Me.dtpMfgDate.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(416, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 24)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Exp Date :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(50, 153)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Mfg Date :"
        '
        'txtSO_No
        '
        Me.txtSO_No.Location = New System.Drawing.Point(166, 36)
        Me.txtSO_No.MaxLength = 20
        Me.txtSO_No.Name = "txtSO_No"
        Me.txtSO_No.Size = New System.Drawing.Size(279, 29)
        Me.txtSO_No.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 24)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "SO No :"
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(534, 73)
        Me.txtLot.MaxLength = 100
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(171, 29)
        Me.txtLot.TabIndex = 4
        '
        'lbllot
        '
        Me.lbllot.AutoSize = True
        Me.lbllot.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbllot.Location = New System.Drawing.Point(451, 76)
        Me.lbllot.Name = "lbllot"
        Me.lbllot.Size = New System.Drawing.Size(83, 24)
        Me.lbllot.TabIndex = 7
        Me.lbllot.Text = "Lot No :"
        '
        'btnPopup_SKU
        '
        Me.btnPopup_SKU.Location = New System.Drawing.Point(401, 73)
        Me.btnPopup_SKU.Name = "btnPopup_SKU"
        Me.btnPopup_SKU.Size = New System.Drawing.Size(44, 30)
        Me.btnPopup_SKU.TabIndex = 3
        Me.btnPopup_SKU.Text = "..."
        Me.btnPopup_SKU.UseVisualStyleBackColor = True
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.Location = New System.Drawing.Point(166, 110)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(537, 29)
        Me.txtSKU_Name.TabIndex = 4
        Me.txtSKU_Name.TabStop = False
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.Location = New System.Drawing.Point(166, 73)
        Me.txtSKU_ID.MaxLength = 50
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(229, 29)
        Me.txtSKU_ID.TabIndex = 2
        '
        'lblskuname
        '
        Me.lblskuname.AutoSize = True
        Me.lblskuname.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblskuname.Location = New System.Drawing.Point(73, 113)
        Me.lblskuname.Name = "lblskuname"
        Me.lblskuname.Size = New System.Drawing.Size(81, 24)
        Me.lblskuname.TabIndex = 1
        Me.lblskuname.Text = "ชื่อสินค้า :"
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSku.Location = New System.Drawing.Point(54, 76)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(99, 24)
        Me.lblSku.TabIndex = 0
        Me.lblSku.Text = "รหัสสินค้า :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(683, 129)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "KG/PCS"
        Me.Label19.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(468, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 24)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "น้ำหนัก :"
        Me.Label4.Visible = False
        '
        'txtUntiWeight
        '
        Me.txtUntiWeight.Location = New System.Drawing.Point(550, 120)
        Me.txtUntiWeight.MaxLength = 15
        Me.txtUntiWeight.Name = "txtUntiWeight"
        Me.txtUntiWeight.Size = New System.Drawing.Size(127, 29)
        Me.txtUntiWeight.TabIndex = 4
        Me.txtUntiWeight.TabStop = False
        Me.txtUntiWeight.Text = "0"
        Me.txtUntiWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUntiWeight.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.lblRatio)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.btnCalc)
        Me.GroupBox1.Controls.Add(Me.txtUsePallet)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.lblPackage)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtUntiWeight)
        Me.GroupBox1.Controls.Add(Me.txtStickPallet)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.BtnPrintStickerBox)
        Me.GroupBox1.Controls.Add(Me.txtWeightBox)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtBoxPerPallet)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cboPackage)
        Me.GroupBox1.Controls.Add(Me.txtStickerBox)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.btnPrintStickerPallet)
        Me.GroupBox1.Controls.Add(Me.txtTotalItem)
        Me.GroupBox1.Controls.Add(Me.txtWeightPallet)
        Me.GroupBox1.Controls.Add(Me.txtItemPerBox)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 272)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(763, 275)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(658, 230)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(99, 31)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "ล้างข้อมูล"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'lblRatio
        '
        Me.lblRatio.AutoSize = True
        Me.lblRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRatio.Location = New System.Drawing.Point(418, 41)
        Me.lblRatio.Name = "lblRatio"
        Me.lblRatio.Size = New System.Drawing.Size(21, 16)
        Me.lblRatio.TabIndex = 48
        Me.lblRatio.Text = "x0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(152, 159)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(208, 29)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "จำนวนสินค้าทั้งหมด :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(499, 238)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 16)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "ดวง"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(499, 203)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 16)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "ดวง"
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(351, 84)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(88, 43)
        Me.btnCalc.TabIndex = 5
        Me.btnCalc.Text = "คำนวณ"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'txtUsePallet
        '
        Me.txtUsePallet.Location = New System.Drawing.Point(194, 98)
        Me.txtUsePallet.MaxLength = 10
        Me.txtUsePallet.Name = "txtUsePallet"
        Me.txtUsePallet.Size = New System.Drawing.Size(127, 29)
        Me.txtUsePallet.TabIndex = 4
        Me.txtUsePallet.Text = "1"
        Me.txtUsePallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(36, 101)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(153, 24)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "จำนวนพาเลทที่ใช้  :"
        '
        'lblPackage
        '
        Me.lblPackage.AutoSize = True
        Me.lblPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPackage.Location = New System.Drawing.Point(500, 168)
        Me.lblPackage.Name = "lblPackage"
        Me.lblPackage.Size = New System.Drawing.Size(35, 16)
        Me.lblPackage.TabIndex = 39
        Me.lblPackage.Text = "PCS"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(683, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 15)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "KG/Pallet"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(683, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 15)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "KG /กล่อง"
        '
        'txtStickPallet
        '
        Me.txtStickPallet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStickPallet.Location = New System.Drawing.Point(366, 230)
        Me.txtStickPallet.Name = "txtStickPallet"
        Me.txtStickPallet.ReadOnly = True
        Me.txtStickPallet.Size = New System.Drawing.Size(127, 29)
        Me.txtStickPallet.TabIndex = 35
        Me.txtStickPallet.TabStop = False
        Me.txtStickPallet.Text = "0"
        Me.txtStickPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(187, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(173, 29)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "สติ๊กเกอร์พาเลท :"
        '
        'BtnPrintStickerBox
        '
        Me.BtnPrintStickerBox.Location = New System.Drawing.Point(549, 196)
        Me.BtnPrintStickerBox.Name = "BtnPrintStickerBox"
        Me.BtnPrintStickerBox.Size = New System.Drawing.Size(103, 31)
        Me.BtnPrintStickerBox.TabIndex = 6
        Me.BtnPrintStickerBox.Text = "พิมพ์กล่อง"
        Me.BtnPrintStickerBox.UseVisualStyleBackColor = True
        '
        'txtWeightBox
        '
        Me.txtWeightBox.BackColor = System.Drawing.Color.White
        Me.txtWeightBox.Location = New System.Drawing.Point(550, 28)
        Me.txtWeightBox.Name = "txtWeightBox"
        Me.txtWeightBox.Size = New System.Drawing.Size(127, 29)
        Me.txtWeightBox.TabIndex = 2
        Me.txtWeightBox.Text = "0"
        Me.txtWeightBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(468, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 24)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "น้ำหนัก :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(468, 31)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 24)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "น้ำหนัก :"
        '
        'txtBoxPerPallet
        '
        Me.txtBoxPerPallet.Location = New System.Drawing.Point(195, 63)
        Me.txtBoxPerPallet.MaxLength = 10
        Me.txtBoxPerPallet.Name = "txtBoxPerPallet"
        Me.txtBoxPerPallet.Size = New System.Drawing.Size(127, 29)
        Me.txtBoxPerPallet.TabIndex = 3
        Me.txtBoxPerPallet.Text = "0"
        Me.txtBoxPerPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(32, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(157, 24)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "จำนวนกล่อง/พาเลท :"
        '
        'cboPackage
        '
        Me.cboPackage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cboPackage.FormattingEnabled = True
        Me.cboPackage.Location = New System.Drawing.Point(328, 29)
        Me.cboPackage.Name = "cboPackage"
        Me.cboPackage.Size = New System.Drawing.Size(84, 28)
        Me.cboPackage.TabIndex = 1
        '
        'txtStickerBox
        '
        Me.txtStickerBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStickerBox.Location = New System.Drawing.Point(366, 194)
        Me.txtStickerBox.Name = "txtStickerBox"
        Me.txtStickerBox.ReadOnly = True
        Me.txtStickerBox.Size = New System.Drawing.Size(127, 29)
        Me.txtStickerBox.TabIndex = 26
        Me.txtStickerBox.TabStop = False
        Me.txtStickerBox.Text = "0"
        Me.txtStickerBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(200, 194)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 29)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "สติ๊กเกอร์กล่อง :"
        '
        'btnPrintStickerPallet
        '
        Me.btnPrintStickerPallet.Location = New System.Drawing.Point(549, 230)
        Me.btnPrintStickerPallet.Name = "btnPrintStickerPallet"
        Me.btnPrintStickerPallet.Size = New System.Drawing.Size(103, 31)
        Me.btnPrintStickerPallet.TabIndex = 7
        Me.btnPrintStickerPallet.Text = "พิมพ์พาเลท"
        Me.btnPrintStickerPallet.UseVisualStyleBackColor = True
        '
        'txtTotalItem
        '
        Me.txtTotalItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotalItem.Location = New System.Drawing.Point(367, 159)
        Me.txtTotalItem.Name = "txtTotalItem"
        Me.txtTotalItem.ReadOnly = True
        Me.txtTotalItem.Size = New System.Drawing.Size(127, 29)
        Me.txtTotalItem.TabIndex = 22
        Me.txtTotalItem.TabStop = False
        Me.txtTotalItem.Text = "0"
        Me.txtTotalItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeightPallet
        '
        Me.txtWeightPallet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWeightPallet.Location = New System.Drawing.Point(549, 63)
        Me.txtWeightPallet.Name = "txtWeightPallet"
        Me.txtWeightPallet.ReadOnly = True
        Me.txtWeightPallet.Size = New System.Drawing.Size(127, 29)
        Me.txtWeightPallet.TabIndex = 22
        Me.txtWeightPallet.TabStop = False
        Me.txtWeightPallet.Text = "0"
        Me.txtWeightPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtItemPerBox
        '
        Me.txtItemPerBox.Location = New System.Drawing.Point(195, 28)
        Me.txtItemPerBox.MaxLength = 10
        Me.txtItemPerBox.Name = "txtItemPerBox"
        Me.txtItemPerBox.Size = New System.Drawing.Size(127, 29)
        Me.txtItemPerBox.TabIndex = 0
        Me.txtItemPerBox.Text = "0"
        Me.txtItemPerBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(78, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 24)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "จำนวน/กล่อง :"
        '
        'chbReserveLocation
        '
        Me.chbReserveLocation.AutoSize = True
        Me.chbReserveLocation.Checked = True
        Me.chbReserveLocation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbReserveLocation.Location = New System.Drawing.Point(15, 34)
        Me.chbReserveLocation.Name = "chbReserveLocation"
        Me.chbReserveLocation.Size = New System.Drawing.Size(171, 24)
        Me.chbReserveLocation.TabIndex = 6
        Me.chbReserveLocation.Text = "สินค้าจากท้ายไลน์ Re-x"
        Me.chbReserveLocation.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chbReserveLocation)
        Me.GroupBox2.Controls.Add(Me.btnUnReserve)
        Me.GroupBox2.Controls.Add(Me.btnRefresh)
        Me.GroupBox2.Controls.Add(Me.rdbPalletLow)
        Me.GroupBox2.Controls.Add(Me.rdbPalletHI)
        Me.GroupBox2.Controls.Add(Me.lblPalletHi)
        Me.GroupBox2.Controls.Add(Me.lblPalletLow)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 193)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(763, 80)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "จำนวนพื้นที่ว่าง"
        '
        'btnUnReserve
        '
        Me.btnUnReserve.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnUnReserve.Location = New System.Drawing.Point(683, 25)
        Me.btnUnReserve.Name = "btnUnReserve"
        Me.btnUnReserve.Size = New System.Drawing.Size(74, 37)
        Me.btnUnReserve.TabIndex = 23
        Me.btnUnReserve.Text = "คืนค่าจอง" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "พื้นที่"
        Me.btnUnReserve.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnRefresh.Image = Global.WMS_Site_IXLANOR_RM.My.Resources.Resources.ล้างหน้าจอ
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(596, 25)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(81, 37)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'rdbPalletLow
        '
        Me.rdbPalletLow.AutoSize = True
        Me.rdbPalletLow.Location = New System.Drawing.Point(393, 20)
        Me.rdbPalletLow.Name = "rdbPalletLow"
        Me.rdbPalletLow.Size = New System.Drawing.Size(139, 24)
        Me.rdbPalletLow.TabIndex = 1
        Me.rdbPalletLow.Text = "จำนวนพาเลท 200"
        Me.rdbPalletLow.UseVisualStyleBackColor = True
        '
        'rdbPalletHI
        '
        Me.rdbPalletHI.AutoSize = True
        Me.rdbPalletHI.Checked = True
        Me.rdbPalletHI.Location = New System.Drawing.Point(221, 20)
        Me.rdbPalletHI.Name = "rdbPalletHI"
        Me.rdbPalletHI.Size = New System.Drawing.Size(139, 24)
        Me.rdbPalletHI.TabIndex = 0
        Me.rdbPalletHI.TabStop = True
        Me.rdbPalletHI.Text = "จำนวนพาเลท 400"
        Me.rdbPalletHI.UseVisualStyleBackColor = True
        '
        'lblPalletHi
        '
        Me.lblPalletHi.AutoSize = True
        Me.lblPalletHi.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPalletHi.Location = New System.Drawing.Point(239, 41)
        Me.lblPalletHi.Name = "lblPalletHi"
        Me.lblPalletHi.Size = New System.Drawing.Size(104, 31)
        Me.lblPalletHi.TabIndex = 21
        Me.lblPalletHi.Text = "000000"
        Me.lblPalletHi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPalletLow
        '
        Me.lblPalletLow.AutoSize = True
        Me.lblPalletLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPalletLow.Location = New System.Drawing.Point(415, 41)
        Me.lblPalletLow.Name = "lblPalletLow"
        Me.lblPalletLow.Size = New System.Drawing.Size(104, 31)
        Me.lblPalletLow.TabIndex = 22
        Me.lblPalletLow.Text = "000000"
        Me.lblPalletLow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPrintPalletSlip_Barcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 561)
        Me.Controls.Add(Me.grb1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintPalletSlip_Barcode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "พิมพ์บาร์โค้ด"
        Me.grb1.ResumeLayout(False)
        Me.grb1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grb1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents lbllot As System.Windows.Forms.Label
    Friend WithEvents btnPopup_SKU As System.Windows.Forms.Button
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblskuname As System.Windows.Forms.Label
    Friend WithEvents txtLot As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSO_No As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpMfgDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpExpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtUntiWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtItemPerBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnPrintStickerPallet As System.Windows.Forms.Button
    Friend WithEvents txtWeightPallet As System.Windows.Forms.TextBox
    Friend WithEvents txtStickerBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboPackage As System.Windows.Forms.ComboBox
    Friend WithEvents txtStickPallet As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnPrintStickerBox As System.Windows.Forms.Button
    Friend WithEvents txtWeightBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBoxPerPallet As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtUsePallet As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents rdbPalletLow As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPalletHI As System.Windows.Forms.RadioButton
    Friend WithEvents lblPalletLow As System.Windows.Forms.Label
    Friend WithEvents lblPalletHi As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblPackage As System.Windows.Forms.Label
    Friend WithEvents txtTotalItem As System.Windows.Forms.TextBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblRatio As System.Windows.Forms.Label
    Friend WithEvents chbReserveLocation As System.Windows.Forms.CheckBox
    Friend WithEvents btnUnReserve As System.Windows.Forms.Button
    Friend WithEvents txtRef1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnAutolot As System.Windows.Forms.Button
End Class
