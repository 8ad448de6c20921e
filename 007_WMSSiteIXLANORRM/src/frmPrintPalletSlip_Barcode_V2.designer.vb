Partial Class frmPrintPalletSlip_Barcode_V2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grb1 = New System.Windows.Forms.GroupBox
        Me.btnSo = New System.Windows.Forms.Button
        Me.btnAutolot = New System.Windows.Forms.Button
        Me.txtRef1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpExpDate = New System.Windows.Forms.DateTimePicker
        Me.dtpMfgDate = New System.Windows.Forms.DateTimePicker
        Me.txtSO_No = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.lbllot = New System.Windows.Forms.Label
        Me.btnPopup_SKU = New System.Windows.Forms.Button
        Me.txtSKU_Name = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.lblskuname = New System.Windows.Forms.Label
        Me.lblSku = New System.Windows.Forms.Label
        Me.chkExpDate = New System.Windows.Forms.CheckBox
        Me.chkMfgDate = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtWeightPallet = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnUpdateMaster = New System.Windows.Forms.Button
        Me.txtBoxPerPallet200 = New System.Windows.Forms.TextBox
        Me.txtBoxPerPallet = New System.Windows.Forms.TextBox
        Me.chkAutoCal = New System.Windows.Forms.CheckBox
        Me.chkUsePallet200 = New System.Windows.Forms.CheckBox
        Me.chkUsePallet400 = New System.Windows.Forms.CheckBox
        Me.txtWeightUnit = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblRatio = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.btnCalc = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtWeightPallet200 = New System.Windows.Forms.TextBox
        Me.txtWeightTotal = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboPackage = New System.Windows.Forms.ComboBox
        Me.txtWeightBox = New System.Windows.Forms.TextBox
        Me.txtQTY = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtItemPerBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtStickPallet = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.BtnPrintStickerBox = New System.Windows.Forms.Button
        Me.txtStickerBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnPrintStickerPallet = New System.Windows.Forms.Button
        Me.chbReserveLocation = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.btnUnReserve = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblLocationHI = New System.Windows.Forms.Label
        Me.lblLocationLow = New System.Windows.Forms.Label
        Me.lblLocationIsUseHi = New System.Windows.Forms.Label
        Me.lblLocationIsUseLow = New System.Windows.Forms.Label
        Me.lblLocationAllHi = New System.Windows.Forms.Label
        Me.lblLocationAllLow = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtStickPallet200 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnBarcodeTextfie = New System.Windows.Forms.Button
        Me.btnEditAdmin = New System.Windows.Forms.Button
        Me.grb1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grb1
        '
        Me.grb1.Controls.Add(Me.btnSo)
        Me.grb1.Controls.Add(Me.btnAutolot)
        Me.grb1.Controls.Add(Me.txtRef1)
        Me.grb1.Controls.Add(Me.Label6)
        Me.grb1.Controls.Add(Me.dtpExpDate)
        Me.grb1.Controls.Add(Me.dtpMfgDate)
        Me.grb1.Controls.Add(Me.txtSO_No)
        Me.grb1.Controls.Add(Me.Label1)
        Me.grb1.Controls.Add(Me.txtLot)
        Me.grb1.Controls.Add(Me.lbllot)
        Me.grb1.Controls.Add(Me.btnPopup_SKU)
        Me.grb1.Controls.Add(Me.txtSKU_Name)
        Me.grb1.Controls.Add(Me.txtSKU_ID)
        Me.grb1.Controls.Add(Me.lblskuname)
        Me.grb1.Controls.Add(Me.lblSku)
        Me.grb1.Controls.Add(Me.chkExpDate)
        Me.grb1.Controls.Add(Me.chkMfgDate)
        Me.grb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grb1.Location = New System.Drawing.Point(495, 6)
        Me.grb1.Margin = New System.Windows.Forms.Padding(4)
        Me.grb1.Name = "grb1"
        Me.grb1.Padding = New System.Windows.Forms.Padding(4)
        Me.grb1.Size = New System.Drawing.Size(1017, 196)
        Me.grb1.TabIndex = 0
        Me.grb1.TabStop = False
        Me.grb1.Text = "ข้อมูลสินค้า"
        '
        'btnSo
        '
        Me.btnSo.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnSo.Location = New System.Drawing.Point(448, 30)
        Me.btnSo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSo.Name = "btnSo"
        Me.btnSo.Size = New System.Drawing.Size(59, 34)
        Me.btnSo.TabIndex = 16
        Me.btnSo.UseVisualStyleBackColor = True
        '
        'btnAutolot
        '
        Me.btnAutolot.Enabled = False
        Me.btnAutolot.Location = New System.Drawing.Point(893, 69)
        Me.btnAutolot.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAutolot.Name = "btnAutolot"
        Me.btnAutolot.Size = New System.Drawing.Size(108, 34)
        Me.btnAutolot.TabIndex = 15
        Me.btnAutolot.Text = "Auto Lot"
        Me.btnAutolot.UseVisualStyleBackColor = True
        '
        'txtRef1
        '
        Me.txtRef1.Location = New System.Drawing.Point(135, 32)
        Me.txtRef1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRef1.MaxLength = 20
        Me.txtRef1.Name = "txtRef1"
        Me.txtRef1.Size = New System.Drawing.Size(309, 30)
        Me.txtRef1.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(559, 36)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 25)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "SO No :"
        '
        'dtpExpDate
        '
        Me.dtpExpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpExpDate.Enabled = False
        Me.dtpExpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpDate.Location = New System.Drawing.Point(653, 146)
        Me.dtpExpDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpExpDate.Name = "dtpExpDate"
        Me.dtpExpDate.Size = New System.Drawing.Size(348, 30)
        Me.dtpExpDate.TabIndex = 6
        '
        'dtpMfgDate
        '
        Me.dtpMfgDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpMfgDate.Enabled = False
        Me.dtpMfgDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMfgDate.Location = New System.Drawing.Point(135, 146)
        Me.dtpMfgDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpMfgDate.Name = "dtpMfgDate"
        Me.dtpMfgDate.Size = New System.Drawing.Size(309, 30)
        Me.dtpMfgDate.TabIndex = 5
        '
        'txtSO_No
        '
        Me.txtSO_No.Enabled = False
        Me.txtSO_No.Location = New System.Drawing.Point(652, 28)
        Me.txtSO_No.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSO_No.MaxLength = 20
        Me.txtSO_No.Name = "txtSO_No"
        Me.txtSO_No.Size = New System.Drawing.Size(348, 30)
        Me.txtSO_No.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 36)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 25)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "RM No :"
        '
        'txtLot
        '
        Me.txtLot.Enabled = False
        Me.txtLot.Location = New System.Drawing.Point(652, 70)
        Me.txtLot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLot.MaxLength = 100
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(239, 30)
        Me.txtLot.TabIndex = 4
        '
        'lbllot
        '
        Me.lbllot.AutoSize = True
        Me.lbllot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbllot.Location = New System.Drawing.Point(565, 74)
        Me.lbllot.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbllot.Name = "lbllot"
        Me.lbllot.Size = New System.Drawing.Size(80, 25)
        Me.lbllot.TabIndex = 7
        Me.lbllot.Text = "Lot No :"
        '
        'btnPopup_SKU
        '
        Me.btnPopup_SKU.Enabled = False
        Me.btnPopup_SKU.Location = New System.Drawing.Point(448, 69)
        Me.btnPopup_SKU.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPopup_SKU.Name = "btnPopup_SKU"
        Me.btnPopup_SKU.Size = New System.Drawing.Size(59, 34)
        Me.btnPopup_SKU.TabIndex = 3
        Me.btnPopup_SKU.Text = "..."
        Me.btnPopup_SKU.UseVisualStyleBackColor = True
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_Name.Enabled = False
        Me.txtSKU_Name.Location = New System.Drawing.Point(135, 108)
        Me.txtSKU_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.Size = New System.Drawing.Size(865, 30)
        Me.txtSKU_Name.TabIndex = 4
        Me.txtSKU_Name.TabStop = False
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.Enabled = False
        Me.txtSKU_ID.Location = New System.Drawing.Point(135, 70)
        Me.txtSKU_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSKU_ID.MaxLength = 50
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(309, 30)
        Me.txtSKU_ID.TabIndex = 2
        '
        'lblskuname
        '
        Me.lblskuname.AutoSize = True
        Me.lblskuname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblskuname.Location = New System.Drawing.Point(44, 112)
        Me.lblskuname.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblskuname.Name = "lblskuname"
        Me.lblskuname.Size = New System.Drawing.Size(84, 25)
        Me.lblskuname.TabIndex = 1
        Me.lblskuname.Text = "ชื่อสินค้า :"
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSku.Location = New System.Drawing.Point(35, 74)
        Me.lblSku.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(93, 25)
        Me.lblSku.TabIndex = 0
        Me.lblSku.Text = "รหัสสินค้า :"
        '
        'chkExpDate
        '
        Me.chkExpDate.AutoSize = True
        Me.chkExpDate.Checked = True
        Me.chkExpDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpDate.Enabled = False
        Me.chkExpDate.Location = New System.Drawing.Point(519, 149)
        Me.chkExpDate.Margin = New System.Windows.Forms.Padding(4)
        Me.chkExpDate.Name = "chkExpDate"
        Me.chkExpDate.Size = New System.Drawing.Size(127, 29)
        Me.chkExpDate.TabIndex = 18
        Me.chkExpDate.Text = "วันหมดอายุ :"
        Me.chkExpDate.UseVisualStyleBackColor = True
        '
        'chkMfgDate
        '
        Me.chkMfgDate.AutoSize = True
        Me.chkMfgDate.Checked = True
        Me.chkMfgDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMfgDate.Enabled = False
        Me.chkMfgDate.Location = New System.Drawing.Point(33, 149)
        Me.chkMfgDate.Margin = New System.Windows.Forms.Padding(4)
        Me.chkMfgDate.Name = "chkMfgDate"
        Me.chkMfgDate.Size = New System.Drawing.Size(97, 29)
        Me.chkMfgDate.TabIndex = 17
        Me.chkMfgDate.Text = "วันผลิต :"
        Me.chkMfgDate.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(972, 210)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 18)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Kg."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(616, 204)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(169, 25)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "น้ำหนัก/พาเลท 400 :"
        '
        'txtWeightPallet
        '
        Me.txtWeightPallet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWeightPallet.Location = New System.Drawing.Point(799, 201)
        Me.txtWeightPallet.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeightPallet.MaxLength = 15
        Me.txtWeightPallet.Name = "txtWeightPallet"
        Me.txtWeightPallet.ReadOnly = True
        Me.txtWeightPallet.Size = New System.Drawing.Size(168, 30)
        Me.txtWeightPallet.TabIndex = 4
        Me.txtWeightPallet.TabStop = False
        Me.txtWeightPallet.Text = "0"
        Me.txtWeightPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnUpdateMaster)
        Me.GroupBox1.Controls.Add(Me.txtBoxPerPallet200)
        Me.GroupBox1.Controls.Add(Me.txtBoxPerPallet)
        Me.GroupBox1.Controls.Add(Me.chkAutoCal)
        Me.GroupBox1.Controls.Add(Me.chkUsePallet200)
        Me.GroupBox1.Controls.Add(Me.chkUsePallet400)
        Me.GroupBox1.Controls.Add(Me.txtWeightUnit)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.lblRatio)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.btnCalc)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtWeightPallet200)
        Me.GroupBox1.Controls.Add(Me.txtWeightPallet)
        Me.GroupBox1.Controls.Add(Me.txtWeightTotal)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cboPackage)
        Me.GroupBox1.Controls.Add(Me.txtWeightBox)
        Me.GroupBox1.Controls.Add(Me.txtQTY)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.txtItemPerBox)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(495, 209)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1017, 345)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลจำนวนสินค้า"
        '
        'btnUpdateMaster
        '
        Me.btnUpdateMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnUpdateMaster.Image = My.Resources.Resources.Save
        Me.btnUpdateMaster.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateMaster.Location = New System.Drawing.Point(800, 282)
        Me.btnUpdateMaster.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUpdateMaster.Name = "btnUpdateMaster"
        Me.btnUpdateMaster.Size = New System.Drawing.Size(168, 55)
        Me.btnUpdateMaster.TabIndex = 58
        Me.btnUpdateMaster.Text = "บันทึกข้อมูลสินค้า"
        Me.btnUpdateMaster.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdateMaster.UseVisualStyleBackColor = True
        Me.btnUpdateMaster.Visible = False
        '
        'txtBoxPerPallet200
        '
        Me.txtBoxPerPallet200.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBoxPerPallet200.Location = New System.Drawing.Point(252, 239)
        Me.txtBoxPerPallet200.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBoxPerPallet200.MaxLength = 10
        Me.txtBoxPerPallet200.Name = "txtBoxPerPallet200"
        Me.txtBoxPerPallet200.ReadOnly = True
        Me.txtBoxPerPallet200.Size = New System.Drawing.Size(168, 30)
        Me.txtBoxPerPallet200.TabIndex = 3
        Me.txtBoxPerPallet200.Text = "0"
        Me.txtBoxPerPallet200.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBoxPerPallet
        '
        Me.txtBoxPerPallet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBoxPerPallet.Location = New System.Drawing.Point(252, 201)
        Me.txtBoxPerPallet.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBoxPerPallet.MaxLength = 10
        Me.txtBoxPerPallet.Name = "txtBoxPerPallet"
        Me.txtBoxPerPallet.ReadOnly = True
        Me.txtBoxPerPallet.Size = New System.Drawing.Size(168, 30)
        Me.txtBoxPerPallet.TabIndex = 3
        Me.txtBoxPerPallet.Text = "0"
        Me.txtBoxPerPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkAutoCal
        '
        Me.chkAutoCal.AutoSize = True
        Me.chkAutoCal.Checked = True
        Me.chkAutoCal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoCal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkAutoCal.Location = New System.Drawing.Point(24, 31)
        Me.chkAutoCal.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAutoCal.Name = "chkAutoCal"
        Me.chkAutoCal.Size = New System.Drawing.Size(257, 43)
        Me.chkAutoCal.TabIndex = 55
        Me.chkAutoCal.Text = "คำนวณอัตโนมัติ"
        Me.chkAutoCal.UseVisualStyleBackColor = True
        '
        'chkUsePallet200
        '
        Me.chkUsePallet200.AutoSize = True
        Me.chkUsePallet200.Checked = True
        Me.chkUsePallet200.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUsePallet200.Enabled = False
        Me.chkUsePallet200.Location = New System.Drawing.Point(15, 241)
        Me.chkUsePallet200.Margin = New System.Windows.Forms.Padding(4)
        Me.chkUsePallet200.Name = "chkUsePallet200"
        Me.chkUsePallet200.Size = New System.Drawing.Size(221, 29)
        Me.chkUsePallet200.TabIndex = 54
        Me.chkUsePallet200.Text = "จำนวนกล่อง/พาเลท 200 :"
        Me.chkUsePallet200.UseVisualStyleBackColor = True
        '
        'chkUsePallet400
        '
        Me.chkUsePallet400.AutoSize = True
        Me.chkUsePallet400.Checked = True
        Me.chkUsePallet400.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUsePallet400.Enabled = False
        Me.chkUsePallet400.Location = New System.Drawing.Point(15, 202)
        Me.chkUsePallet400.Margin = New System.Windows.Forms.Padding(4)
        Me.chkUsePallet400.Name = "chkUsePallet400"
        Me.chkUsePallet400.Size = New System.Drawing.Size(221, 29)
        Me.chkUsePallet400.TabIndex = 54
        Me.chkUsePallet400.Text = "จำนวนกล่อง/พาเลท 400 :"
        Me.chkUsePallet400.UseVisualStyleBackColor = True
        '
        'txtWeightUnit
        '
        Me.txtWeightUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWeightUnit.Location = New System.Drawing.Point(799, 86)
        Me.txtWeightUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeightUnit.Name = "txtWeightUnit"
        Me.txtWeightUnit.ReadOnly = True
        Me.txtWeightUnit.Size = New System.Drawing.Size(168, 30)
        Me.txtWeightUnit.TabIndex = 53
        Me.txtWeightUnit.TabStop = False
        Me.txtWeightUnit.Text = "0"
        Me.txtWeightUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(668, 90)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 25)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "น้ำหนัก/หน่วย :"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(429, 282)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(119, 55)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "ล้างข้อมูล"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.Location = New System.Drawing.Point(972, 94)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(30, 18)
        Me.Label32.TabIndex = 48
        Me.Label32.Text = "Kg."
        '
        'lblRatio
        '
        Me.lblRatio.AutoSize = True
        Me.lblRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRatio.Location = New System.Drawing.Point(512, 167)
        Me.lblRatio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatio.Name = "lblRatio"
        Me.lblRatio.Size = New System.Drawing.Size(23, 18)
        Me.lblRatio.TabIndex = 48
        Me.lblRatio.Text = "x0"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.Location = New System.Drawing.Point(972, 249)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(30, 18)
        Me.Label39.TabIndex = 40
        Me.Label39.Text = "Kg."
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCalc.Image = My.Resources.Resources.แนะนำตำแหน่งจัดเก็บ
        Me.btnCalc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalc.Location = New System.Drawing.Point(303, 282)
        Me.btnCalc.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(119, 55)
        Me.btnCalc.TabIndex = 5
        Me.btnCalc.Text = "คำนวณ"
        Me.btnCalc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.Location = New System.Drawing.Point(616, 241)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(169, 25)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "น้ำหนัก/พาเลท 200 :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(972, 172)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 18)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Kg."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(971, 133)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 18)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Kg."
        '
        'txtWeightPallet200
        '
        Me.txtWeightPallet200.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWeightPallet200.Location = New System.Drawing.Point(799, 239)
        Me.txtWeightPallet200.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeightPallet200.MaxLength = 15
        Me.txtWeightPallet200.Name = "txtWeightPallet200"
        Me.txtWeightPallet200.ReadOnly = True
        Me.txtWeightPallet200.Size = New System.Drawing.Size(168, 30)
        Me.txtWeightPallet200.TabIndex = 4
        Me.txtWeightPallet200.TabStop = False
        Me.txtWeightPallet200.Text = "0"
        Me.txtWeightPallet200.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeightTotal
        '
        Me.txtWeightTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWeightTotal.Location = New System.Drawing.Point(799, 124)
        Me.txtWeightTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeightTotal.Name = "txtWeightTotal"
        Me.txtWeightTotal.ReadOnly = True
        Me.txtWeightTotal.Size = New System.Drawing.Size(168, 30)
        Me.txtWeightTotal.TabIndex = 2
        Me.txtWeightTotal.Text = "0"
        Me.txtWeightTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(669, 166)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 25)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "น้ำหนัก/กล่อง :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(685, 129)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 25)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "น้ำหนักรวม :"
        '
        'cboPackage
        '
        Me.cboPackage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cboPackage.FormattingEnabled = True
        Me.cboPackage.Location = New System.Drawing.Point(429, 160)
        Me.cboPackage.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPackage.Name = "cboPackage"
        Me.cboPackage.Size = New System.Drawing.Size(73, 33)
        Me.cboPackage.TabIndex = 1
        '
        'txtWeightBox
        '
        Me.txtWeightBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWeightBox.Location = New System.Drawing.Point(799, 162)
        Me.txtWeightBox.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeightBox.Name = "txtWeightBox"
        Me.txtWeightBox.ReadOnly = True
        Me.txtWeightBox.Size = New System.Drawing.Size(168, 30)
        Me.txtWeightBox.TabIndex = 22
        Me.txtWeightBox.TabStop = False
        Me.txtWeightBox.Text = "0"
        Me.txtWeightBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQTY
        '
        Me.txtQTY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQTY.Location = New System.Drawing.Point(252, 92)
        Me.txtQTY.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQTY.MaxLength = 10
        Me.txtQTY.Name = "txtQTY"
        Me.txtQTY.ReadOnly = True
        Me.txtQTY.Size = New System.Drawing.Size(168, 30)
        Me.txtQTY.TabIndex = 0
        Me.txtQTY.Text = "0"
        Me.txtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(84, 95)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(158, 25)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "จำนวนสินค้าที่ผลิต :"
        '
        'txtItemPerBox
        '
        Me.txtItemPerBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtItemPerBox.Location = New System.Drawing.Point(252, 162)
        Me.txtItemPerBox.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemPerBox.MaxLength = 10
        Me.txtItemPerBox.Name = "txtItemPerBox"
        Me.txtItemPerBox.ReadOnly = True
        Me.txtItemPerBox.Size = New System.Drawing.Size(168, 30)
        Me.txtItemPerBox.TabIndex = 0
        Me.txtItemPerBox.Text = "0"
        Me.txtItemPerBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(88, 166)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 25)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "จำนวนสินค้า/กล่อง :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(528, 32)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 36)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "ดวง"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(931, 34)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 36)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "ดวง"
        '
        'txtStickPallet
        '
        Me.txtStickPallet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStickPallet.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtStickPallet.Location = New System.Drawing.Point(359, 27)
        Me.txtStickPallet.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStickPallet.Name = "txtStickPallet"
        Me.txtStickPallet.ReadOnly = True
        Me.txtStickPallet.Size = New System.Drawing.Size(168, 46)
        Me.txtStickPallet.TabIndex = 35
        Me.txtStickPallet.TabStop = False
        Me.txtStickPallet.Text = "0"
        Me.txtStickPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(185, 34)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(169, 36)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "พาเลท 400 :"
        '
        'BtnPrintStickerBox
        '
        Me.BtnPrintStickerBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnPrintStickerBox.Image = My.Resources.Resources.print
        Me.BtnPrintStickerBox.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrintStickerBox.Location = New System.Drawing.Point(665, 124)
        Me.BtnPrintStickerBox.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPrintStickerBox.Name = "BtnPrintStickerBox"
        Me.BtnPrintStickerBox.Size = New System.Drawing.Size(164, 55)
        Me.BtnPrintStickerBox.TabIndex = 6
        Me.BtnPrintStickerBox.Text = "พิมพ์กล่อง"
        Me.BtnPrintStickerBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPrintStickerBox.UseVisualStyleBackColor = True
        '
        'txtStickerBox
        '
        Me.txtStickerBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStickerBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtStickerBox.Location = New System.Drawing.Point(763, 27)
        Me.txtStickerBox.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStickerBox.Name = "txtStickerBox"
        Me.txtStickerBox.ReadOnly = True
        Me.txtStickerBox.Size = New System.Drawing.Size(168, 46)
        Me.txtStickerBox.TabIndex = 26
        Me.txtStickerBox.TabStop = False
        Me.txtStickerBox.Text = "0"
        Me.txtStickerBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(667, 34)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 36)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "กล่อง :"
        '
        'btnPrintStickerPallet
        '
        Me.btnPrintStickerPallet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnPrintStickerPallet.Image = My.Resources.Resources.print
        Me.btnPrintStickerPallet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintStickerPallet.Location = New System.Drawing.Point(839, 124)
        Me.btnPrintStickerPallet.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrintStickerPallet.Name = "btnPrintStickerPallet"
        Me.btnPrintStickerPallet.Size = New System.Drawing.Size(164, 55)
        Me.btnPrintStickerPallet.TabIndex = 7
        Me.btnPrintStickerPallet.Text = "พิมพ์พาเลท"
        Me.btnPrintStickerPallet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintStickerPallet.UseVisualStyleBackColor = True
        '
        'chbReserveLocation
        '
        Me.chbReserveLocation.AutoSize = True
        Me.chbReserveLocation.Checked = True
        Me.chbReserveLocation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbReserveLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chbReserveLocation.Location = New System.Drawing.Point(9, 32)
        Me.chbReserveLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.chbReserveLocation.Name = "chbReserveLocation"
        Me.chbReserveLocation.Size = New System.Drawing.Size(245, 43)
        Me.chbReserveLocation.TabIndex = 6
        Me.chbReserveLocation.Text = "จองพื้นที่จัดเก็บ"
        Me.chbReserveLocation.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.chbReserveLocation)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(476, 745)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ข้อมูลพื้นที่ใน W/H"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.btnUnReserve)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.lblLocationHI)
        Me.Panel1.Controls.Add(Me.lblLocationLow)
        Me.Panel1.Controls.Add(Me.lblLocationIsUseHi)
        Me.Panel1.Controls.Add(Me.lblLocationIsUseLow)
        Me.Panel1.Controls.Add(Me.lblLocationAllHi)
        Me.Panel1.Controls.Add(Me.lblLocationAllLow)
        Me.Panel1.Location = New System.Drawing.Point(9, 81)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(461, 660)
        Me.Panel1.TabIndex = 26
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label41.Location = New System.Drawing.Point(323, 18)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 25)
        Me.Label41.TabIndex = 38
        Me.Label41.Text = "พาเลท 200"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.Location = New System.Drawing.Point(179, 18)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(96, 25)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "พาเลท 400"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(7, 4)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(3, 214)
        Me.Label36.TabIndex = 36
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(8, 4)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(441, 2)
        Me.Label30.TabIndex = 35
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(447, 4)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(3, 214)
        Me.Label12.TabIndex = 27
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(305, 5)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(3, 212)
        Me.Label10.TabIndex = 26
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(8, 215)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(441, 2)
        Me.Label29.TabIndex = 34
        '
        'btnUnReserve
        '
        Me.btnUnReserve.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnUnReserve.Image = My.Resources.Resources.ยกเลิกรายการ
        Me.btnUnReserve.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnReserve.Location = New System.Drawing.Point(261, 244)
        Me.btnUnReserve.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUnReserve.Name = "btnUnReserve"
        Me.btnUnReserve.Size = New System.Drawing.Size(164, 55)
        Me.btnUnReserve.TabIndex = 23
        Me.btnUnReserve.Text = "ยกเลิกการจองพื้นที่"
        Me.btnUnReserve.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUnReserve.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnRefresh.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(43, 244)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(164, 55)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 18)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(133, 25)
        Me.Label28.TabIndex = 28
        Me.Label28.Text = "พท. / การจัดเรียง"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(8, 162)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(441, 2)
        Me.Label27.TabIndex = 33
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(8, 54)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(441, 2)
        Me.Label26.TabIndex = 32
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(159, 5)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(3, 213)
        Me.Label25.TabIndex = 31
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.Location = New System.Drawing.Point(64, 175)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 25)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "รวม"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.Location = New System.Drawing.Point(55, 123)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 25)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "ใช้งาน"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(69, 65)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 25)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "ว่าง"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(8, 108)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(441, 2)
        Me.Label13.TabIndex = 28
        '
        'lblLocationHI
        '
        Me.lblLocationHI.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLocationHI.Location = New System.Drawing.Point(172, 63)
        Me.lblLocationHI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocationHI.Name = "lblLocationHI"
        Me.lblLocationHI.Size = New System.Drawing.Size(132, 38)
        Me.lblLocationHI.TabIndex = 21
        Me.lblLocationHI.Text = "0000"
        Me.lblLocationHI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocationLow
        '
        Me.lblLocationLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLocationLow.Location = New System.Drawing.Point(317, 62)
        Me.lblLocationLow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocationLow.Name = "lblLocationLow"
        Me.lblLocationLow.Size = New System.Drawing.Size(132, 38)
        Me.lblLocationLow.TabIndex = 22
        Me.lblLocationLow.Text = "0000"
        Me.lblLocationLow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocationIsUseHi
        '
        Me.lblLocationIsUseHi.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLocationIsUseHi.Location = New System.Drawing.Point(172, 117)
        Me.lblLocationIsUseHi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocationIsUseHi.Name = "lblLocationIsUseHi"
        Me.lblLocationIsUseHi.Size = New System.Drawing.Size(132, 38)
        Me.lblLocationIsUseHi.TabIndex = 25
        Me.lblLocationIsUseHi.Text = "0000"
        Me.lblLocationIsUseHi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocationIsUseLow
        '
        Me.lblLocationIsUseLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLocationIsUseLow.Location = New System.Drawing.Point(317, 117)
        Me.lblLocationIsUseLow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocationIsUseLow.Name = "lblLocationIsUseLow"
        Me.lblLocationIsUseLow.Size = New System.Drawing.Size(132, 38)
        Me.lblLocationIsUseLow.TabIndex = 25
        Me.lblLocationIsUseLow.Text = "0000"
        Me.lblLocationIsUseLow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocationAllHi
        '
        Me.lblLocationAllHi.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLocationAllHi.Location = New System.Drawing.Point(172, 171)
        Me.lblLocationAllHi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocationAllHi.Name = "lblLocationAllHi"
        Me.lblLocationAllHi.Size = New System.Drawing.Size(132, 38)
        Me.lblLocationAllHi.TabIndex = 25
        Me.lblLocationAllHi.Text = "0000"
        Me.lblLocationAllHi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocationAllLow
        '
        Me.lblLocationAllLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLocationAllLow.Location = New System.Drawing.Point(317, 171)
        Me.lblLocationAllLow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocationAllLow.Name = "lblLocationAllLow"
        Me.lblLocationAllLow.Size = New System.Drawing.Size(132, 38)
        Me.lblLocationAllLow.TabIndex = 25
        Me.lblLocationAllLow.Text = "0000"
        Me.lblLocationAllLow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(185, 87)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(169, 36)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "พาเลท 200 :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtTotal)
        Me.GroupBox3.Controls.Add(Me.btnPrintStickerPallet)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.BtnPrintStickerBox)
        Me.GroupBox3.Controls.Add(Me.txtStickPallet200)
        Me.GroupBox3.Controls.Add(Me.txtStickerBox)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txtStickPallet)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(495, 561)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(1017, 190)
        Me.GroupBox3.TabIndex = 51
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ข้อมูลสติ๊กเกอร์ที่ใช้"
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(359, 133)
        Me.txtTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(168, 46)
        Me.txtTotal.TabIndex = 53
        Me.txtTotal.TabStop = False
        Me.txtTotal.Text = "0"
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label35.Location = New System.Drawing.Point(528, 140)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 36)
        Me.Label35.TabIndex = 51
        Me.Label35.Text = "ดวง"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(528, 87)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 36)
        Me.Label20.TabIndex = 51
        Me.Label20.Text = "ดวง"
        '
        'txtStickPallet200
        '
        Me.txtStickPallet200.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStickPallet200.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtStickPallet200.Location = New System.Drawing.Point(359, 80)
        Me.txtStickPallet200.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStickPallet200.Name = "txtStickPallet200"
        Me.txtStickPallet200.ReadOnly = True
        Me.txtStickPallet200.Size = New System.Drawing.Size(168, 46)
        Me.txtStickPallet200.TabIndex = 35
        Me.txtStickPallet200.TabStop = False
        Me.txtStickPallet200.Text = "0"
        Me.txtStickPallet200.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label34.Location = New System.Drawing.Point(275, 140)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(78, 36)
        Me.Label34.TabIndex = 52
        Me.Label34.Text = "รวม :"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(1348, 756)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(164, 55)
        Me.btnExit.TabIndex = 52
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnBarcodeTextfie
        '
        Me.btnBarcodeTextfie.Location = New System.Drawing.Point(1221, 756)
        Me.btnBarcodeTextfie.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBarcodeTextfie.Name = "btnBarcodeTextfie"
        Me.btnBarcodeTextfie.Size = New System.Drawing.Size(119, 55)
        Me.btnBarcodeTextfie.TabIndex = 53
        Me.btnBarcodeTextfie.Text = "Barcode TextFile"
        Me.btnBarcodeTextfie.UseVisualStyleBackColor = True
        '
        'btnEditAdmin
        '
        Me.btnEditAdmin.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnEditAdmin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditAdmin.Location = New System.Drawing.Point(1029, 756)
        Me.btnEditAdmin.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEditAdmin.Name = "btnEditAdmin"
        Me.btnEditAdmin.Size = New System.Drawing.Size(184, 55)
        Me.btnEditAdmin.TabIndex = 54
        Me.btnEditAdmin.Text = "แก้ไขโดย Admin"
        Me.btnEditAdmin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditAdmin.UseVisualStyleBackColor = True
        '
        'frmPrintPalletSlip_Barcode_V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1527, 816)
        Me.Controls.Add(Me.btnEditAdmin)
        Me.Controls.Add(Me.btnBarcodeTextfie)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grb1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.Name = "frmPrintPalletSlip_Barcode_V2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "พิมพ์บาร์โค้ด"
        Me.grb1.ResumeLayout(False)
        Me.grb1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
