Partial Class frmPallet_Slip_OneByOne
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.cboLine = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboMachinery = New System.Windows.Forms.ComboBox
        Me.lblMachinery = New System.Windows.Forms.Label
        Me.lblERPLocaiton = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.cboERPLocation = New System.Windows.Forms.ComboBox
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.cboShift3 = New System.Windows.Forms.ComboBox
        Me.btnDocRef = New System.Windows.Forms.Button
        Me.cboPackage = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDocument = New System.Windows.Forms.TextBox
        Me.lblDocument = New System.Windows.Forms.Label
        Me.txtUnitWeight = New System.Windows.Forms.TextBox
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblPackage = New System.Windows.Forms.Label
        Me.dtExpireDate = New System.Windows.Forms.DateTimePicker
        Me.lblPostingDate = New System.Windows.Forms.Label
        Me.dtPostingDate = New System.Windows.Forms.DateTimePicker
        Me.dtpOrderDate = New System.Windows.Forms.DateTimePicker
        Me.lblExpireDate = New System.Windows.Forms.Label
        Me.txtSku_Name = New System.Windows.Forms.TextBox
        Me.txtTotalQty2 = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnSeachSKU = New System.Windows.Forms.Button
        Me.cboPlant = New System.Windows.Forms.ComboBox
        Me.label9 = New System.Windows.Forms.Label
        Me.lblShift = New System.Windows.Forms.Label
        Me.txtBatch = New System.Windows.Forms.TextBox
        Me.lblBatch = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.txtUnitVolume = New System.Windows.Forms.TextBox
        Me.lblTemp = New System.Windows.Forms.Label
        Me.txtTemp = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtQtyPerPallet = New System.Windows.Forms.TextBox
        Me.lblQuantity = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtTAGNo = New System.Windows.Forms.TextBox
        Me.txtPalletNo = New System.Windows.Forms.TextBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.txtPalletNoS = New System.Windows.Forms.TextBox
        Me.txtTotalPallet = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnsaveG = New System.Windows.Forms.Button
        Me.btn_Print = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboPackageCtn = New System.Windows.Forms.ComboBox
        Me.txtQtyBaseUnit = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtRemain = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtRecivedQty = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtTotalQty1 = New System.Windows.Forms.TextBox
        Me.lblpack1 = New System.Windows.Forms.Label
        Me.lblpack2 = New System.Windows.Forms.Label
        Me.lblpack3 = New System.Windows.Forms.Label
        Me.lblpack4 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtPalletNoE = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.grdSKUItem = New System.Windows.Forms.DataGridView
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_SKUItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SKUItem_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_SKU_Popup = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_SKUIteM_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKUItemQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKUItem_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SKUItem_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_skuindex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtTotalQty = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCountPallet = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblSelectReport = New System.Windows.Forms.Label
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblratioPackage = New System.Windows.Forms.Label
        Me.groupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdSKUItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupBox1
        '
        Me.groupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.groupBox1.Controls.Add(Me.cboLine)
        Me.groupBox1.Controls.Add(Me.Label7)
        Me.groupBox1.Controls.Add(Me.cboMachinery)
        Me.groupBox1.Controls.Add(Me.lblMachinery)
        Me.groupBox1.Controls.Add(Me.lblERPLocaiton)
        Me.groupBox1.Controls.Add(Me.Label28)
        Me.groupBox1.Controls.Add(Me.Label27)
        Me.groupBox1.Controls.Add(Me.cboERPLocation)
        Me.groupBox1.Controls.Add(Me.cboItemStatus)
        Me.groupBox1.Controls.Add(Me.cboShift3)
        Me.groupBox1.Controls.Add(Me.btnDocRef)
        Me.groupBox1.Controls.Add(Me.cboPackage)
        Me.groupBox1.Controls.Add(Me.Label3)
        Me.groupBox1.Controls.Add(Me.txtDocument)
        Me.groupBox1.Controls.Add(Me.lblDocument)
        Me.groupBox1.Controls.Add(Me.txtUnitWeight)
        Me.groupBox1.Controls.Add(Me.cboDocumentType)
        Me.groupBox1.Controls.Add(Me.Label11)
        Me.groupBox1.Controls.Add(Me.lblPackage)
        Me.groupBox1.Controls.Add(Me.dtExpireDate)
        Me.groupBox1.Controls.Add(Me.lblPostingDate)
        Me.groupBox1.Controls.Add(Me.dtPostingDate)
        Me.groupBox1.Controls.Add(Me.dtpOrderDate)
        Me.groupBox1.Controls.Add(Me.lblExpireDate)
        Me.groupBox1.Controls.Add(Me.txtSku_Name)
        Me.groupBox1.Controls.Add(Me.txtTotalQty2)
        Me.groupBox1.Controls.Add(Me.txtSKU_ID)
        Me.groupBox1.Controls.Add(Me.Label12)
        Me.groupBox1.Controls.Add(Me.btnSeachSKU)
        Me.groupBox1.Controls.Add(Me.cboPlant)
        Me.groupBox1.Controls.Add(Me.label9)
        Me.groupBox1.Controls.Add(Me.lblShift)
        Me.groupBox1.Controls.Add(Me.txtBatch)
        Me.groupBox1.Controls.Add(Me.lblBatch)
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.txtUnitVolume)
        Me.groupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(77, 12)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(754, 320)
        Me.groupBox1.TabIndex = 0
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "ข้อมูล Pallet Slip"
        '
        'cboLine
        '
        Me.cboLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.cboLine.FormattingEnabled = True
        Me.cboLine.Location = New System.Drawing.Point(506, 116)
        Me.cboLine.Name = "cboLine"
        Me.cboLine.Size = New System.Drawing.Size(182, 28)
        Me.cboLine.TabIndex = 66
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label7.Location = New System.Drawing.Point(421, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 20)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Line ผลิต :"
        '
        'cboMachinery
        '
        Me.cboMachinery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMachinery.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.cboMachinery.FormattingEnabled = True
        Me.cboMachinery.Location = New System.Drawing.Point(507, 150)
        Me.cboMachinery.Name = "cboMachinery"
        Me.cboMachinery.Size = New System.Drawing.Size(182, 28)
        Me.cboMachinery.TabIndex = 64
        '
        'lblMachinery
        '
        Me.lblMachinery.AutoSize = True
        Me.lblMachinery.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblMachinery.Location = New System.Drawing.Point(418, 159)
        Me.lblMachinery.Name = "lblMachinery"
        Me.lblMachinery.Size = New System.Drawing.Size(78, 20)
        Me.lblMachinery.TabIndex = 63
        Me.lblMachinery.Text = "เครื่องจักร :"
        '
        'lblERPLocaiton
        '
        Me.lblERPLocaiton.AutoSize = True
        Me.lblERPLocaiton.Location = New System.Drawing.Point(405, 249)
        Me.lblERPLocaiton.Name = "lblERPLocaiton"
        Me.lblERPLocaiton.Size = New System.Drawing.Size(98, 16)
        Me.lblERPLocaiton.TabIndex = 60
        Me.lblERPLocaiton.Text = "SAP Location : "
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(104, 29)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 16)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "วันที่ใบรับ : "
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(77, 246)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 20)
        Me.Label27.TabIndex = 59
        Me.Label27.Text = "สถานะสินค้า :"
        '
        'cboERPLocation
        '
        Me.cboERPLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboERPLocation.FormattingEnabled = True
        Me.cboERPLocation.Location = New System.Drawing.Point(509, 247)
        Me.cboERPLocation.Name = "cboERPLocation"
        Me.cboERPLocation.Size = New System.Drawing.Size(180, 24)
        Me.cboERPLocation.TabIndex = 58
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(179, 246)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(180, 24)
        Me.cboItemStatus.TabIndex = 58
        '
        'cboShift3
        '
        Me.cboShift3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShift3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cboShift3.ForeColor = System.Drawing.Color.Black
        Me.cboShift3.FormattingEnabled = True
        Me.cboShift3.Items.AddRange(New Object() {"เช้า(7:50 - 16:20)", "บ่าย(16:20 - 01:00)"})
        Me.cboShift3.Location = New System.Drawing.Point(510, 17)
        Me.cboShift3.Name = "cboShift3"
        Me.cboShift3.Size = New System.Drawing.Size(182, 28)
        Me.cboShift3.TabIndex = 34
        '
        'btnDocRef
        '
        Me.btnDocRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDocRef.ForeColor = System.Drawing.Color.Black
        Me.btnDocRef.Location = New System.Drawing.Point(694, 53)
        Me.btnDocRef.Name = "btnDocRef"
        Me.btnDocRef.Size = New System.Drawing.Size(32, 25)
        Me.btnDocRef.TabIndex = 4
        Me.btnDocRef.Text = "..."
        Me.btnDocRef.UseVisualStyleBackColor = True
        '
        'cboPackage
        '
        Me.cboPackage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboPackage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cboPackage.ForeColor = System.Drawing.Color.Black
        Me.cboPackage.FormattingEnabled = True
        Me.cboPackage.Location = New System.Drawing.Point(509, 188)
        Me.cboPackage.Name = "cboPackage"
        Me.cboPackage.Size = New System.Drawing.Size(183, 24)
        Me.cboPackage.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(402, 281)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 20)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "น้ำหนัก/หน่วย :"
        Me.Label3.Visible = False
        '
        'txtDocument
        '
        Me.txtDocument.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDocument.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDocument.ForeColor = System.Drawing.Color.Black
        Me.txtDocument.Location = New System.Drawing.Point(509, 55)
        Me.txtDocument.Name = "txtDocument"
        Me.txtDocument.Size = New System.Drawing.Size(182, 26)
        Me.txtDocument.TabIndex = 3
        '
        'lblDocument
        '
        Me.lblDocument.AutoSize = True
        Me.lblDocument.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocument.ForeColor = System.Drawing.Color.Black
        Me.lblDocument.Location = New System.Drawing.Point(399, 58)
        Me.lblDocument.Name = "lblDocument"
        Me.lblDocument.Size = New System.Drawing.Size(99, 20)
        Me.lblDocument.TabIndex = 2
        Me.lblDocument.Text = "เอกสารอ้างอิง :"
        '
        'txtUnitWeight
        '
        Me.txtUnitWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtUnitWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUnitWeight.ForeColor = System.Drawing.Color.Black
        Me.txtUnitWeight.Location = New System.Drawing.Point(506, 281)
        Me.txtUnitWeight.Name = "txtUnitWeight"
        Me.txtUnitWeight.Size = New System.Drawing.Size(182, 26)
        Me.txtUnitWeight.TabIndex = 27
        Me.txtUnitWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUnitWeight.Visible = False
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cboDocumentType.ForeColor = System.Drawing.Color.Black
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(178, 53)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(183, 28)
        Me.cboDocumentType.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(59, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "ประเภทเอกสาร :"
        '
        'lblPackage
        '
        Me.lblPackage.AutoSize = True
        Me.lblPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPackage.ForeColor = System.Drawing.Color.Black
        Me.lblPackage.Location = New System.Drawing.Point(448, 188)
        Me.lblPackage.Name = "lblPackage"
        Me.lblPackage.Size = New System.Drawing.Size(50, 20)
        Me.lblPackage.TabIndex = 20
        Me.lblPackage.Text = "หน่วย :"
        '
        'dtExpireDate
        '
        Me.dtExpireDate.CustomFormat = "dd/MM/yyy"
        Me.dtExpireDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtExpireDate.Location = New System.Drawing.Point(509, 85)
        Me.dtExpireDate.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.dtExpireDate.Name = "dtExpireDate"
        Me.dtExpireDate.Size = New System.Drawing.Size(182, 26)
        Me.dtExpireDate.TabIndex = 8
        '
        'lblPostingDate
        '
        Me.lblPostingDate.AutoSize = True
        Me.lblPostingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPostingDate.ForeColor = System.Drawing.Color.Black
        Me.lblPostingDate.Location = New System.Drawing.Point(109, 90)
        Me.lblPostingDate.Name = "lblPostingDate"
        Me.lblPostingDate.Size = New System.Drawing.Size(59, 20)
        Me.lblPostingDate.TabIndex = 5
        Me.lblPostingDate.Text = "วันผลิต :"
        '
        'dtPostingDate
        '
        Me.dtPostingDate.CustomFormat = "dd/MM/yyy"
        Me.dtPostingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtPostingDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPostingDate.Location = New System.Drawing.Point(178, 87)
        Me.dtPostingDate.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.dtPostingDate.Name = "dtPostingDate"
        Me.dtPostingDate.Size = New System.Drawing.Size(183, 26)
        Me.dtPostingDate.TabIndex = 6
        '
        'dtpOrderDate
        '
        Me.dtpOrderDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpOrderDate.CustomFormat = "dd/MM/yyy"
        Me.dtpOrderDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpOrderDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOrderDate.Location = New System.Drawing.Point(179, 21)
        Me.dtpOrderDate.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.dtpOrderDate.Name = "dtpOrderDate"
        Me.dtpOrderDate.Size = New System.Drawing.Size(186, 26)
        Me.dtpOrderDate.TabIndex = 6
        '
        'lblExpireDate
        '
        Me.lblExpireDate.AutoSize = True
        Me.lblExpireDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblExpireDate.ForeColor = System.Drawing.Color.Black
        Me.lblExpireDate.Location = New System.Drawing.Point(414, 90)
        Me.lblExpireDate.Name = "lblExpireDate"
        Me.lblExpireDate.Size = New System.Drawing.Size(84, 20)
        Me.lblExpireDate.TabIndex = 7
        Me.lblExpireDate.Text = "วันหมดอายุ :"
        '
        'txtSku_Name
        '
        Me.txtSku_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSku_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSku_Name.ForeColor = System.Drawing.Color.Black
        Me.txtSku_Name.Location = New System.Drawing.Point(178, 215)
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.ReadOnly = True
        Me.txtSku_Name.Size = New System.Drawing.Size(513, 26)
        Me.txtSku_Name.TabIndex = 23
        Me.txtSku_Name.TabStop = False
        '
        'txtTotalQty2
        '
        Me.txtTotalQty2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotalQty2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalQty2.ForeColor = System.Drawing.Color.Black
        Me.txtTotalQty2.Location = New System.Drawing.Point(509, 186)
        Me.txtTotalQty2.Name = "txtTotalQty2"
        Me.txtTotalQty2.Size = New System.Drawing.Size(182, 26)
        Me.txtTotalQty2.TabIndex = 20
        Me.txtTotalQty2.TabStop = False
        Me.txtTotalQty2.Visible = False
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSKU_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSKU_ID.ForeColor = System.Drawing.Color.Black
        Me.txtSKU_ID.Location = New System.Drawing.Point(178, 186)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(183, 26)
        Me.txtSKU_ID.TabIndex = 18
        Me.txtSKU_ID.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(65, 281)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 20)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "ปริมาตร/หน่วย :"
        Me.Label12.Visible = False
        '
        'btnSeachSKU
        '
        Me.btnSeachSKU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSeachSKU.ForeColor = System.Drawing.Color.Black
        Me.btnSeachSKU.Location = New System.Drawing.Point(367, 185)
        Me.btnSeachSKU.Name = "btnSeachSKU"
        Me.btnSeachSKU.Size = New System.Drawing.Size(38, 27)
        Me.btnSeachSKU.TabIndex = 19
        Me.btnSeachSKU.Text = "..."
        Me.btnSeachSKU.UseVisualStyleBackColor = True
        Me.btnSeachSKU.Visible = False
        '
        'cboPlant
        '
        Me.cboPlant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cboPlant.ForeColor = System.Drawing.Color.Black
        Me.cboPlant.FormattingEnabled = True
        Me.cboPlant.Location = New System.Drawing.Point(178, 119)
        Me.cboPlant.Name = "cboPlant"
        Me.cboPlant.Size = New System.Drawing.Size(183, 28)
        Me.cboPlant.TabIndex = 10
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.label9.ForeColor = System.Drawing.Color.Black
        Me.label9.Location = New System.Drawing.Point(100, 220)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(67, 20)
        Me.label9.TabIndex = 22
        Me.label9.Text = "ชื่อสินค้า :"
        '
        'lblShift
        '
        Me.lblShift.AutoSize = True
        Me.lblShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShift.ForeColor = System.Drawing.Color.Black
        Me.lblShift.Location = New System.Drawing.Point(465, 19)
        Me.lblShift.Name = "lblShift"
        Me.lblShift.Size = New System.Drawing.Size(33, 20)
        Me.lblShift.TabIndex = 15
        Me.lblShift.Text = "กะ :"
        '
        'txtBatch
        '
        Me.txtBatch.BackColor = System.Drawing.Color.White
        Me.txtBatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBatch.ForeColor = System.Drawing.Color.Black
        Me.txtBatch.Location = New System.Drawing.Point(178, 153)
        Me.txtBatch.Name = "txtBatch"
        Me.txtBatch.Size = New System.Drawing.Size(183, 26)
        Me.txtBatch.TabIndex = 14
        '
        'lblBatch
        '
        Me.lblBatch.AutoSize = True
        Me.lblBatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBatch.ForeColor = System.Drawing.Color.Black
        Me.lblBatch.Location = New System.Drawing.Point(109, 156)
        Me.lblBatch.Name = "lblBatch"
        Me.lblBatch.Size = New System.Drawing.Size(59, 20)
        Me.lblBatch.TabIndex = 13
        Me.lblBatch.Text = "Batch :"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.label5.ForeColor = System.Drawing.Color.Black
        Me.label5.Location = New System.Drawing.Point(94, 188)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(74, 20)
        Me.label5.TabIndex = 17
        Me.label5.Text = "รหัสสินค้า :"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.label1.ForeColor = System.Drawing.Color.Black
        Me.label1.Location = New System.Drawing.Point(108, 122)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(61, 20)
        Me.label1.TabIndex = 9
        Me.label1.Text = "โรงงาน :"
        '
        'txtUnitVolume
        '
        Me.txtUnitVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtUnitVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUnitVolume.ForeColor = System.Drawing.Color.Black
        Me.txtUnitVolume.Location = New System.Drawing.Point(179, 279)
        Me.txtUnitVolume.Name = "txtUnitVolume"
        Me.txtUnitVolume.Size = New System.Drawing.Size(183, 26)
        Me.txtUnitVolume.TabIndex = 25
        Me.txtUnitVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUnitVolume.Visible = False
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Location = New System.Drawing.Point(603, 485)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(98, 13)
        Me.lblTemp.TabIndex = 62
        Me.lblTemp.Text = "WNY/TDI Pallet# :"
        Me.lblTemp.Visible = False
        '
        'txtTemp
        '
        Me.txtTemp.Location = New System.Drawing.Point(728, 478)
        Me.txtTemp.Multiline = True
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(183, 24)
        Me.txtTemp.TabIndex = 61
        Me.txtTemp.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Location = New System.Drawing.Point(202, 455)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(385, 58)
        Me.Panel1.TabIndex = 9
        Me.Panel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(5, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(377, 23)
        Me.Panel2.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(149, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Please Wait"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 21)
        Me.ProgressBar1.Maximum = 120
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(377, 34)
        Me.ProgressBar1.TabIndex = 1
        Me.ProgressBar1.Visible = False
        '
        'lblQty
        '
        Me.lblQty.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblQty.AutoSize = True
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQty.ForeColor = System.Drawing.Color.Black
        Me.lblQty.Location = New System.Drawing.Point(533, 350)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(88, 29)
        Me.lblQty.TabIndex = 5
        Me.lblQty.Text = "ลำดับที่ :"
        '
        'txtQtyPerPallet
        '
        Me.txtQtyPerPallet.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtQtyPerPallet.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtQtyPerPallet.ForeColor = System.Drawing.Color.Black
        Me.txtQtyPerPallet.Location = New System.Drawing.Point(238, 404)
        Me.txtQtyPerPallet.Name = "txtQtyPerPallet"
        Me.txtQtyPerPallet.Size = New System.Drawing.Size(183, 47)
        Me.txtQtyPerPallet.TabIndex = 8
        Me.txtQtyPerPallet.Text = "00000"
        Me.txtQtyPerPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblQuantity
        '
        Me.lblQuantity.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblQuantity.AutoSize = True
        Me.lblQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQuantity.ForeColor = System.Drawing.Color.Black
        Me.lblQuantity.Location = New System.Drawing.Point(69, 416)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(158, 29)
        Me.lblQuantity.TabIndex = 7
        Me.lblQuantity.Text = "จำนวน/Pallet :"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(69, 350)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 29)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Pallet ID :"
        '
        'txtTAGNo
        '
        Me.txtTAGNo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtTAGNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTAGNo.Enabled = False
        Me.txtTAGNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTAGNo.ForeColor = System.Drawing.Color.Black
        Me.txtTAGNo.Location = New System.Drawing.Point(190, 338)
        Me.txtTAGNo.Name = "txtTAGNo"
        Me.txtTAGNo.Size = New System.Drawing.Size(335, 47)
        Me.txtTAGNo.TabIndex = 4
        '
        'txtPalletNo
        '
        Me.txtPalletNo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtPalletNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPalletNo.Enabled = False
        Me.txtPalletNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPalletNo.ForeColor = System.Drawing.Color.Black
        Me.txtPalletNo.Location = New System.Drawing.Point(638, 338)
        Me.txtPalletNo.Name = "txtPalletNo"
        Me.txtPalletNo.Size = New System.Drawing.Size(194, 47)
        Me.txtPalletNo.TabIndex = 6
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'txtPalletNoS
        '
        Me.txtPalletNoS.BackColor = System.Drawing.Color.White
        Me.txtPalletNoS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPalletNoS.ForeColor = System.Drawing.Color.Black
        Me.txtPalletNoS.Location = New System.Drawing.Point(116, 49)
        Me.txtPalletNoS.Name = "txtPalletNoS"
        Me.txtPalletNoS.Size = New System.Drawing.Size(145, 22)
        Me.txtPalletNoS.TabIndex = 22
        Me.txtPalletNoS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPalletNoS.Visible = False
        '
        'txtTotalPallet
        '
        Me.txtTotalPallet.BackColor = System.Drawing.Color.White
        Me.txtTotalPallet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalPallet.ForeColor = System.Drawing.Color.Black
        Me.txtTotalPallet.Location = New System.Drawing.Point(173, 23)
        Me.txtTotalPallet.Name = "txtTotalPallet"
        Me.txtTotalPallet.Size = New System.Drawing.Size(86, 22)
        Me.txtTotalPallet.TabIndex = 30
        Me.txtTotalPallet.Text = "1"
        Me.txtTotalPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotalPallet.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1.Image = My.Resources.Resources.ออกจากระบบ
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(728, 431)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 47)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "ปิดโปรแกรม"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnsaveG
        '
        Me.btnsaveG.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnsaveG.Image = My.Resources.Resources.Save
        Me.btnsaveG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsaveG.Location = New System.Drawing.Point(840, 288)
        Me.btnsaveG.Name = "btnsaveG"
        Me.btnsaveG.Size = New System.Drawing.Size(103, 38)
        Me.btnsaveG.TabIndex = 2
        Me.btnsaveG.Text = "       บันทึกข้อมูล"
        Me.btnsaveG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsaveG.UseVisualStyleBackColor = True
        Me.btnsaveG.Visible = False
        '
        'btn_Print
        '
        Me.btn_Print.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_Print.Image = My.Resources.Resources.print
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(593, 431)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(129, 47)
        Me.btn_Print.TabIndex = 10
        Me.btn_Print.Text = "พิมพ์"
        Me.btn_Print.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Print.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSave.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(840, 288)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 38)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "      แก้ไข"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Visible = False
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label8.Location = New System.Drawing.Point(69, 530)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 25)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = ".."
        '
        'cboPackageCtn
        '
        Me.cboPackageCtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cboPackageCtn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackageCtn.FormattingEnabled = True
        Me.cboPackageCtn.Location = New System.Drawing.Point(427, 404)
        Me.cboPackageCtn.Name = "cboPackageCtn"
        Me.cboPackageCtn.Size = New System.Drawing.Size(121, 21)
        Me.cboPackageCtn.TabIndex = 34
        '
        'txtQtyBaseUnit
        '
        Me.txtQtyBaseUnit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtQtyBaseUnit.Location = New System.Drawing.Point(867, 475)
        Me.txtQtyBaseUnit.Name = "txtQtyBaseUnit"
        Me.txtQtyBaseUnit.ReadOnly = True
        Me.txtQtyBaseUnit.Size = New System.Drawing.Size(100, 20)
        Me.txtQtyBaseUnit.TabIndex = 35
        Me.txtQtyBaseUnit.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(864, 455)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "จน./Pallet(หน่วยย่อย)"
        Me.Label10.Visible = False
        '
        'txtRemain
        '
        Me.txtRemain.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtRemain.BackColor = System.Drawing.SystemColors.MenuBar
        Me.txtRemain.Location = New System.Drawing.Point(839, 133)
        Me.txtRemain.Name = "txtRemain"
        Me.txtRemain.ReadOnly = True
        Me.txtRemain.Size = New System.Drawing.Size(100, 20)
        Me.txtRemain.TabIndex = 37
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(837, 119)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "ค้างรับ"
        '
        'txtRecivedQty
        '
        Me.txtRecivedQty.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtRecivedQty.Location = New System.Drawing.Point(839, 95)
        Me.txtRecivedQty.Name = "txtRecivedQty"
        Me.txtRecivedQty.ReadOnly = True
        Me.txtRecivedQty.Size = New System.Drawing.Size(100, 20)
        Me.txtRecivedQty.TabIndex = 39
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(836, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 13)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "รับสินค้าไปแล้ว(หน่วยย่อย)"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(837, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 13)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "จำนวนตามใบสั่งผลิต"
        '
        'txtTotalQty1
        '
        Me.txtTotalQty1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtTotalQty1.Location = New System.Drawing.Point(839, 53)
        Me.txtTotalQty1.Name = "txtTotalQty1"
        Me.txtTotalQty1.ReadOnly = True
        Me.txtTotalQty1.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalQty1.TabIndex = 42
        '
        'lblpack1
        '
        Me.lblpack1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblpack1.AutoSize = True
        Me.lblpack1.Location = New System.Drawing.Point(942, 56)
        Me.lblpack1.Name = "lblpack1"
        Me.lblpack1.Size = New System.Drawing.Size(35, 13)
        Me.lblpack1.TabIndex = 43
        Me.lblpack1.Text = "หน่วย"
        '
        'lblpack2
        '
        Me.lblpack2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblpack2.AutoSize = True
        Me.lblpack2.Location = New System.Drawing.Point(970, 478)
        Me.lblpack2.Name = "lblpack2"
        Me.lblpack2.Size = New System.Drawing.Size(35, 13)
        Me.lblpack2.TabIndex = 44
        Me.lblpack2.Text = "หน่วย"
        Me.lblpack2.Visible = False
        '
        'lblpack3
        '
        Me.lblpack3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblpack3.AutoSize = True
        Me.lblpack3.Location = New System.Drawing.Point(941, 98)
        Me.lblpack3.Name = "lblpack3"
        Me.lblpack3.Size = New System.Drawing.Size(35, 13)
        Me.lblpack3.TabIndex = 44
        Me.lblpack3.Text = "หน่วย"
        '
        'lblpack4
        '
        Me.lblpack4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblpack4.AutoSize = True
        Me.lblpack4.Location = New System.Drawing.Point(941, 137)
        Me.lblpack4.Name = "lblpack4"
        Me.lblpack4.Size = New System.Drawing.Size(35, 13)
        Me.lblpack4.TabIndex = 44
        Me.lblpack4.Text = "หน่วย"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(633, 533)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 25)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "..."
        Me.Label17.Visible = False
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(519, 531)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(114, 25)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "พิมพ์ไปแล้ว"
        Me.Label19.Visible = False
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(688, 531)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 25)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "ใบ"
        Me.Label20.Visible = False
        '
        'txtPalletNoE
        '
        Me.txtPalletNoE.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPalletNoE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPalletNoE.ForeColor = System.Drawing.Color.Black
        Me.txtPalletNoE.Location = New System.Drawing.Point(120, 75)
        Me.txtPalletNoE.Name = "txtPalletNoE"
        Me.txtPalletNoE.ReadOnly = True
        Me.txtPalletNoE.Size = New System.Drawing.Size(141, 22)
        Me.txtPalletNoE.TabIndex = 29
        Me.txtPalletNoE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPalletNoE.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grdSKUItem)
        Me.GroupBox2.Controls.Add(Me.txtTotalQty)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txtPalletNoE)
        Me.GroupBox2.Controls.Add(Me.txtPalletNoS)
        Me.GroupBox2.Controls.Add(Me.txtTotalPallet)
        Me.GroupBox2.Location = New System.Drawing.Point(152, 645)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(821, 147)
        Me.GroupBox2.TabIndex = 50
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ห้ามลบ มันเป็น Temp"
        Me.GroupBox2.Visible = False
        '
        'grdSKUItem
        '
        Me.grdSKUItem.BackgroundColor = System.Drawing.Color.White
        Me.grdSKUItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSKUItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.Col_SKUItem_Index, Me.Col_SKUItem_ID, Me.btn_SKU_Popup, Me.col_SKUIteM_Name, Me.col_SKUItemQty, Me.col_SKUItem_Package, Me.Col_SKUItem_Package_Index, Me.Col_skuindex})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdSKUItem.DefaultCellStyle = DataGridViewCellStyle1
        Me.grdSKUItem.Location = New System.Drawing.Point(267, 16)
        Me.grdSKUItem.Name = "grdSKUItem"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSKUItem.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdSKUItem.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.grdSKUItem.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdSKUItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSKUItem.Size = New System.Drawing.Size(544, 123)
        Me.grdSKUItem.TabIndex = 51
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "Checked"
        Me.chkSelect.FalseValue = "0"
        Me.chkSelect.HeaderText = "เลือก"
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.TrueValue = "1"
        Me.chkSelect.Visible = False
        Me.chkSelect.Width = 35
        '
        'Col_SKUItem_Index
        '
        Me.Col_SKUItem_Index.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_SKUItem_Index.DataPropertyName = "SKU_Index"
        Me.Col_SKUItem_Index.FillWeight = 98.0!
        Me.Col_SKUItem_Index.HeaderText = "รหัสระบบ"
        Me.Col_SKUItem_Index.Name = "Col_SKUItem_Index"
        Me.Col_SKUItem_Index.Visible = False
        Me.Col_SKUItem_Index.Width = 50
        '
        'Col_SKUItem_ID
        '
        Me.Col_SKUItem_ID.DataPropertyName = "SKU_ID"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_SKUItem_ID.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col_SKUItem_ID.HeaderText = "รหัสสินค้า"
        Me.Col_SKUItem_ID.Name = "Col_SKUItem_ID"
        '
        'btn_SKU_Popup
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = "..."
        Me.btn_SKU_Popup.DefaultCellStyle = DataGridViewCellStyle5
        Me.btn_SKU_Popup.HeaderText = ""
        Me.btn_SKU_Popup.Name = "btn_SKU_Popup"
        Me.btn_SKU_Popup.Width = 25
        '
        'col_SKUIteM_Name
        '
        Me.col_SKUIteM_Name.DataPropertyName = "str1"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SKUIteM_Name.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_SKUIteM_Name.FillWeight = 140.0!
        Me.col_SKUIteM_Name.HeaderText = "ชื่อสินค้า"
        Me.col_SKUIteM_Name.Name = "col_SKUIteM_Name"
        Me.col_SKUIteM_Name.ReadOnly = True
        Me.col_SKUIteM_Name.Width = 250
        '
        'col_SKUItemQty
        '
        Me.col_SKUItemQty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_SKUItemQty.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.col_SKUItemQty.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_SKUItemQty.HeaderText = "จำนวน"
        Me.col_SKUItemQty.Name = "col_SKUItemQty"
        Me.col_SKUItemQty.Width = 65
        '
        'col_SKUItem_Package
        '
        Me.col_SKUItem_Package.DataPropertyName = "Package_ID"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SKUItem_Package.DefaultCellStyle = DataGridViewCellStyle8
        Me.col_SKUItem_Package.HeaderText = "หน่วยสินค้า"
        Me.col_SKUItem_Package.Name = "col_SKUItem_Package"
        Me.col_SKUItem_Package.ReadOnly = True
        '
        'Col_SKUItem_Package_Index
        '
        Me.Col_SKUItem_Package_Index.DataPropertyName = "Package_Index"
        Me.Col_SKUItem_Package_Index.HeaderText = "Package_Index"
        Me.Col_SKUItem_Package_Index.Name = "Col_SKUItem_Package_Index"
        Me.Col_SKUItem_Package_Index.Visible = False
        '
        'Col_skuindex
        '
        Me.Col_skuindex.HeaderText = "skuindex"
        Me.Col_skuindex.Name = "Col_skuindex"
        Me.Col_skuindex.Visible = False
        '
        'txtTotalQty
        '
        Me.txtTotalQty.Location = New System.Drawing.Point(122, 103)
        Me.txtTotalQty.Name = "txtTotalQty"
        Me.txtTotalQty.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalQty.TabIndex = 34
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 13)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "txtPalletNoE"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 54)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 13)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "txtPalletNoS"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 13)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "txtTotalPallet"
        '
        'txtCountPallet
        '
        Me.txtCountPallet.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtCountPallet.Location = New System.Drawing.Point(864, 544)
        Me.txtCountPallet.Name = "txtCountPallet"
        Me.txtCountPallet.ReadOnly = True
        Me.txtCountPallet.Size = New System.Drawing.Size(100, 20)
        Me.txtCountPallet.TabIndex = 56
        Me.txtCountPallet.Visible = False
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(864, 523)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(78, 13)
        Me.Label26.TabIndex = 57
        Me.Label26.Text = "จำนวนPallet Id"
        Me.Label26.Visible = False
        '
        'lblSelectReport
        '
        Me.lblSelectReport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblSelectReport.AutoSize = True
        Me.lblSelectReport.Location = New System.Drawing.Point(590, 388)
        Me.lblSelectReport.Name = "lblSelectReport"
        Me.lblSelectReport.Size = New System.Drawing.Size(79, 13)
        Me.lblSelectReport.TabIndex = 58
        Me.lblSelectReport.Text = "ประเภทเอกสาร"
        '
        'cboPrint
        '
        Me.cboPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Location = New System.Drawing.Point(593, 404)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(126, 21)
        Me.cboPrint.TabIndex = 59
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(426, 433)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "x"
        '
        'lblratioPackage
        '
        Me.lblratioPackage.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblratioPackage.AutoSize = True
        Me.lblratioPackage.Location = New System.Drawing.Point(436, 433)
        Me.lblratioPackage.Name = "lblratioPackage"
        Me.lblratioPackage.Size = New System.Drawing.Size(13, 13)
        Me.lblratioPackage.TabIndex = 61
        Me.lblratioPackage.Text = "0"
        '
        'frmPallet_Slip_OneByOne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClientSize = New System.Drawing.Size(988, 532)
        Me.Controls.Add(Me.lblratioPackage)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTemp)
        Me.Controls.Add(Me.lblSelectReport)
        Me.Controls.Add(Me.txtTemp)
        Me.Controls.Add(Me.cboPrint)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtCountPallet)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblpack4)
        Me.Controls.Add(Me.lblpack3)
        Me.Controls.Add(Me.lblpack2)
        Me.Controls.Add(Me.lblpack1)
        Me.Controls.Add(Me.txtTotalQty1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtRecivedQty)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtRemain)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtQtyBaseUnit)
        Me.Controls.Add(Me.cboPackageCtn)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn_Print)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtPalletNo)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtQtyPerPallet)
        Me.Controls.Add(Me.lblQuantity)
        Me.Controls.Add(Me.btnsaveG)
        Me.Controls.Add(Me.txtTAGNo)
        Me.Controls.Add(Me.groupBox1)
        Me.Name = "frmPallet_Slip_OneByOne"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "พิมพ์ Pallet Slip"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdSKUItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
