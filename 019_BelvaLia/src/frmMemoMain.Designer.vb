Partial Class frmMemoMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemoMain))
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblStr6 = New System.Windows.Forms.Label()
        Me.txtStr6 = New System.Windows.Forms.TextBox()
        Me.lblStr5 = New System.Windows.Forms.Label()
        Me.txtStr5 = New System.Windows.Forms.TextBox()
        Me.lblStr4 = New System.Windows.Forms.Label()
        Me.txtStr4 = New System.Windows.Forms.TextBox()
        Me.lblDocumentType = New System.Windows.Forms.Label()
        Me.cboDocumentType = New System.Windows.Forms.ComboBox()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.btnSeachCustomer = New System.Windows.Forms.Button()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.lblStr3 = New System.Windows.Forms.Label()
        Me.lblStr2 = New System.Windows.Forms.Label()
        Me.lblStr1 = New System.Windows.Forms.Label()
        Me.txtStr3 = New System.Windows.Forms.TextBox()
        Me.txtStr2 = New System.Windows.Forms.TextBox()
        Me.txtStr1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpMemo = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMemoID = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CmdResetStatus = New System.Windows.Forms.Button()
        Me.btnOtherChargeConfig = New System.Windows.Forms.Button()
        Me.btnReload = New System.Windows.Forms.Button()
        Me.lblTotalAmount = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSVChargeOther = New System.Windows.Forms.Button()
        Me.pnlSvChargeOther = New System.Windows.Forms.Panel()
        Me.txtheader = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtHour = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnServiceChargeGroup = New System.Windows.Forms.Button()
        Me.cboServiceChargeGroup = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnConfirm2 = New System.Windows.Forms.Button()
        Me.btnCancle2 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtVolume = New System.Windows.Forms.TextBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.txtUnitPrice = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCharge_Value = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDes = New System.Windows.Forms.TextBox()
        Me.cboServiceCharge = New System.Windows.Forms.ComboBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.dgvMemoDetail = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grdMemoSkuDetail = New System.Windows.Forms.DataGridView()
        Me.Col_skuDocumentPlan_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sku_index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuSVcharge_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_skuTotalQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Rate_Unload = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Flo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Package_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuNameEn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_skuDocumentPlanItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_skuDocumentPlan_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Currency_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Currency_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Invoice_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Declaration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdMemoItemDetail = New System.Windows.Forms.DataGridView()
        Me.ColCheck_Load = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_SVCharge_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_DocumentPlan_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_DocumentPlan_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColQty_Load = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotal_Amount_Load = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColWeight_Load = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColVolume_Load = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ProcessId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SvId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SvIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRate_Load = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnit_Load = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOrder_Date_Load = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCurrency_Load = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlCharge_ServiceChargeGroup = New System.Windows.Forms.Panel()
        Me.grdServiceCharge = New System.Windows.Forms.DataGridView()
        Me.chkActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.chkAuto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColServiceCharge_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ServiceChargeGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_DoctypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnitType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnitName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMinimumrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_add_By = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_add_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CurrencyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Procees_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_DocRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_DocType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnitIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Cntr_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Truck_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Handling_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnClosepnl = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnConfrim = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnCancle = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Des = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceChargeGroup_desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_RT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Pallet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_RatePerItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Charge_Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Type_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Type_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Container_desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_HandlingType_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Str1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Str2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Str3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Str4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Str5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Str6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocumentRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_DocPlan_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Process_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_MemoItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_MemoItem_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Container_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlSvChargeOther.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvMemoDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.grdMemoSkuDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMemoItemDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCharge_ServiceChargeGroup.SuspendLayout()
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblStr6)
        Me.GroupBox1.Controls.Add(Me.txtStr6)
        Me.GroupBox1.Controls.Add(Me.lblStr5)
        Me.GroupBox1.Controls.Add(Me.txtStr5)
        Me.GroupBox1.Controls.Add(Me.lblStr4)
        Me.GroupBox1.Controls.Add(Me.txtStr4)
        Me.GroupBox1.Controls.Add(Me.lblDocumentType)
        Me.GroupBox1.Controls.Add(Me.cboDocumentType)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.Controls.Add(Me.btnSeachCustomer)
        Me.GroupBox1.Controls.Add(Me.lblCustomer)
        Me.GroupBox1.Controls.Add(Me.lblStr3)
        Me.GroupBox1.Controls.Add(Me.lblStr2)
        Me.GroupBox1.Controls.Add(Me.lblStr1)
        Me.GroupBox1.Controls.Add(Me.txtStr3)
        Me.GroupBox1.Controls.Add(Me.txtStr2)
        Me.GroupBox1.Controls.Add(Me.txtStr1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtRemark)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpMemo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtMemoID)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(954, 134)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลพื้นฐาน"
        '
        'lblStr6
        '
        Me.lblStr6.AutoSize = True
        Me.lblStr6.Location = New System.Drawing.Point(712, 66)
        Me.lblStr6.Name = "lblStr6"
        Me.lblStr6.Size = New System.Drawing.Size(78, 13)
        Me.lblStr6.TabIndex = 309
        Me.lblStr6.Text = "เอกสารอ้างอิง 6"
        '
        'txtStr6
        '
        Me.txtStr6.Location = New System.Drawing.Point(793, 65)
        Me.txtStr6.Name = "txtStr6"
        Me.txtStr6.Size = New System.Drawing.Size(146, 20)
        Me.txtStr6.TabIndex = 308
        '
        'lblStr5
        '
        Me.lblStr5.AutoSize = True
        Me.lblStr5.Location = New System.Drawing.Point(712, 43)
        Me.lblStr5.Name = "lblStr5"
        Me.lblStr5.Size = New System.Drawing.Size(78, 13)
        Me.lblStr5.TabIndex = 307
        Me.lblStr5.Text = "เอกสารอ้างอิง 5"
        '
        'txtStr5
        '
        Me.txtStr5.Location = New System.Drawing.Point(793, 40)
        Me.txtStr5.Name = "txtStr5"
        Me.txtStr5.Size = New System.Drawing.Size(146, 20)
        Me.txtStr5.TabIndex = 306
        '
        'lblStr4
        '
        Me.lblStr4.AutoSize = True
        Me.lblStr4.Location = New System.Drawing.Point(712, 20)
        Me.lblStr4.Name = "lblStr4"
        Me.lblStr4.Size = New System.Drawing.Size(78, 13)
        Me.lblStr4.TabIndex = 305
        Me.lblStr4.Text = "เอกสารอ้างอิง 4"
        '
        'txtStr4
        '
        Me.txtStr4.Location = New System.Drawing.Point(793, 17)
        Me.txtStr4.Name = "txtStr4"
        Me.txtStr4.Size = New System.Drawing.Size(146, 20)
        Me.txtStr4.TabIndex = 304
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.Location = New System.Drawing.Point(8, 43)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(110, 13)
        Me.lblDocumentType.TabIndex = 303
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        Me.lblDocumentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(127, 42)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(153, 21)
        Me.cboDocumentType.TabIndex = 302
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(127, 69)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(153, 20)
        Me.txtCustomer_Id.TabIndex = 87
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(311, 69)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(164, 20)
        Me.txtCustomer_Name.TabIndex = 89
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(283, 68)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 88
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(16, 68)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(102, 13)
        Me.lblCustomer.TabIndex = 90
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr3
        '
        Me.lblStr3.AutoSize = True
        Me.lblStr3.Location = New System.Drawing.Point(490, 66)
        Me.lblStr3.Name = "lblStr3"
        Me.lblStr3.Size = New System.Drawing.Size(78, 13)
        Me.lblStr3.TabIndex = 11
        Me.lblStr3.Text = "เอกสารอ้างอิง 3"
        '
        'lblStr2
        '
        Me.lblStr2.AutoSize = True
        Me.lblStr2.Location = New System.Drawing.Point(490, 43)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(78, 13)
        Me.lblStr2.TabIndex = 10
        Me.lblStr2.Text = "เอกสารอ้างอิง 2"
        '
        'lblStr1
        '
        Me.lblStr1.AutoSize = True
        Me.lblStr1.Location = New System.Drawing.Point(490, 20)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(78, 13)
        Me.lblStr1.TabIndex = 9
        Me.lblStr1.Text = "เอกสารอ้างอิง 1"
        '
        'txtStr3
        '
        Me.txtStr3.Location = New System.Drawing.Point(571, 65)
        Me.txtStr3.Name = "txtStr3"
        Me.txtStr3.Size = New System.Drawing.Size(137, 20)
        Me.txtStr3.TabIndex = 8
        '
        'txtStr2
        '
        Me.txtStr2.Location = New System.Drawing.Point(571, 40)
        Me.txtStr2.Name = "txtStr2"
        Me.txtStr2.Size = New System.Drawing.Size(137, 20)
        Me.txtStr2.TabIndex = 7
        '
        'txtStr1
        '
        Me.txtStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStr1.Location = New System.Drawing.Point(571, 17)
        Me.txtStr1.Name = "txtStr1"
        Me.txtStr1.ReadOnly = True
        Me.txtStr1.Size = New System.Drawing.Size(137, 20)
        Me.txtStr1.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(69, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "หมายเหตุ"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(127, 95)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(348, 33)
        Me.txtRemark.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(304, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "วันที่เอกสาร"
        '
        'dtpMemo
        '
        Me.dtpMemo.CustomFormat = "dd/MM/yyyy"
        Me.dtpMemo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMemo.Location = New System.Drawing.Point(374, 17)
        Me.dtpMemo.Name = "dtpMemo"
        Me.dtpMemo.Size = New System.Drawing.Size(99, 20)
        Me.dtpMemo.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(62, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "เลขที่เอกสาร"
        '
        'txtMemoID
        '
        Me.txtMemoID.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtMemoID.Location = New System.Drawing.Point(127, 17)
        Me.txtMemoID.Name = "txtMemoID"
        Me.txtMemoID.Size = New System.Drawing.Size(153, 20)
        Me.txtMemoID.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(953, 466)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายการ"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(6, 14)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(938, 450)
        Me.TabControl1.TabIndex = 236
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CmdResetStatus)
        Me.TabPage1.Controls.Add(Me.btnOtherChargeConfig)
        Me.TabPage1.Controls.Add(Me.btnReload)
        Me.TabPage1.Controls.Add(Me.lblTotalAmount)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.btnSVChargeOther)
        Me.TabPage1.Controls.Add(Me.pnlSvChargeOther)
        Me.TabPage1.Controls.Add(Me.btnDelete)
        Me.TabPage1.Controls.Add(Me.dgvMemoDetail)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(930, 424)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "รายละเอียดการคิดเงิน"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CmdResetStatus
        '
        Me.CmdResetStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CmdResetStatus.Image = My.Resources.Resources.แนะนำตำแหน่งจัดเก็บ
        Me.CmdResetStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdResetStatus.Location = New System.Drawing.Point(439, 380)
        Me.CmdResetStatus.Name = "CmdResetStatus"
        Me.CmdResetStatus.Size = New System.Drawing.Size(107, 38)
        Me.CmdResetStatus.TabIndex = 42
        Me.CmdResetStatus.Text = "     คืนสถาานะ"
        Me.CmdResetStatus.UseVisualStyleBackColor = True
        '
        'btnOtherChargeConfig
        '
        Me.btnOtherChargeConfig.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnOtherChargeConfig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOtherChargeConfig.Location = New System.Drawing.Point(116, 380)
        Me.btnOtherChargeConfig.Name = "btnOtherChargeConfig"
        Me.btnOtherChargeConfig.Size = New System.Drawing.Size(104, 38)
        Me.btnOtherChargeConfig.TabIndex = 242
        Me.btnOtherChargeConfig.Text = "        คิดเงินเพิ่มเติม(ระบบตั้งค่า)"
        Me.btnOtherChargeConfig.UseVisualStyleBackColor = True
        '
        'btnReload
        '
        Me.btnReload.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnReload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReload.Location = New System.Drawing.Point(334, 380)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(103, 38)
        Me.btnReload.TabIndex = 241
        Me.btnReload.Text = "        คิดเงินใหม่(Auto)"
        Me.btnReload.UseVisualStyleBackColor = True
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.AutoSize = True
        Me.lblTotalAmount.BackColor = System.Drawing.Color.Black
        Me.lblTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTotalAmount.ForeColor = System.Drawing.Color.Lime
        Me.lblTotalAmount.Location = New System.Drawing.Point(797, 391)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(13, 16)
        Me.lblTotalAmount.TabIndex = 240
        Me.lblTotalAmount.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(712, 389)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 18)
        Me.Label8.TabIndex = 239
        Me.Label8.Text = "ราคารวม :"
        '
        'btnSVChargeOther
        '
        Me.btnSVChargeOther.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSVChargeOther.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSVChargeOther.Location = New System.Drawing.Point(6, 380)
        Me.btnSVChargeOther.Name = "btnSVChargeOther"
        Me.btnSVChargeOther.Size = New System.Drawing.Size(104, 38)
        Me.btnSVChargeOther.TabIndex = 238
        Me.btnSVChargeOther.Text = "        คิดเพิ่มเติม"
        Me.btnSVChargeOther.UseVisualStyleBackColor = True
        '
        'pnlSvChargeOther
        '
        Me.pnlSvChargeOther.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSvChargeOther.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSvChargeOther.Controls.Add(Me.txtheader)
        Me.pnlSvChargeOther.Controls.Add(Me.GroupBox3)
        Me.pnlSvChargeOther.Location = New System.Drawing.Point(138, 51)
        Me.pnlSvChargeOther.Name = "pnlSvChargeOther"
        Me.pnlSvChargeOther.Size = New System.Drawing.Size(576, 291)
        Me.pnlSvChargeOther.TabIndex = 237
        '
        'txtheader
        '
        Me.txtheader.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtheader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtheader.ForeColor = System.Drawing.Color.Yellow
        Me.txtheader.Location = New System.Drawing.Point(-2, -2)
        Me.txtheader.Name = "txtheader"
        Me.txtheader.Size = New System.Drawing.Size(576, 21)
        Me.txtheader.TabIndex = 26
        Me.txtheader.Text = "Charge"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtHour)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtQty)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.btnServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.cboServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.btnConfirm2)
        Me.GroupBox3.Controls.Add(Me.btnCancle2)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtVolume)
        Me.GroupBox3.Controls.Add(Me.txtWeight)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtAmount)
        Me.GroupBox3.Controls.Add(Me.txtUnitPrice)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtCharge_Value)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtDes)
        Me.GroupBox3.Controls.Add(Me.cboServiceCharge)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(557, 253)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        '
        'txtHour
        '
        Me.txtHour.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHour.Location = New System.Drawing.Point(210, 124)
        Me.txtHour.Name = "txtHour"
        Me.txtHour.Size = New System.Drawing.Size(48, 20)
        Me.txtHour.TabIndex = 41
        Me.txtHour.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(405, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "หน่วย"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(338, 124)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(61, 20)
        Me.txtQty.TabIndex = 39
        Me.txtQty.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(293, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "จำนวน"
        '
        'btnServiceChargeGroup
        '
        Me.btnServiceChargeGroup.Location = New System.Drawing.Point(365, 42)
        Me.btnServiceChargeGroup.Name = "btnServiceChargeGroup"
        Me.btnServiceChargeGroup.Size = New System.Drawing.Size(31, 23)
        Me.btnServiceChargeGroup.TabIndex = 37
        Me.btnServiceChargeGroup.Text = "+ -"
        Me.btnServiceChargeGroup.UseVisualStyleBackColor = True
        '
        'cboServiceChargeGroup
        '
        Me.cboServiceChargeGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceChargeGroup.FormattingEnabled = True
        Me.cboServiceChargeGroup.Location = New System.Drawing.Point(148, 43)
        Me.cboServiceChargeGroup.Name = "cboServiceChargeGroup"
        Me.cboServiceChargeGroup.Size = New System.Drawing.Size(216, 21)
        Me.cboServiceChargeGroup.TabIndex = 36
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 13)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Service Charge Group"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(405, 183)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "M3"
        '
        'btnConfirm2
        '
        Me.btnConfirm2.Image = My.Resources.Resources.แสดงรายการ
        Me.btnConfirm2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm2.Location = New System.Drawing.Point(6, 208)
        Me.btnConfirm2.Name = "btnConfirm2"
        Me.btnConfirm2.Size = New System.Drawing.Size(109, 39)
        Me.btnConfirm2.TabIndex = 18
        Me.btnConfirm2.Text = "ออก"
        Me.btnConfirm2.UseVisualStyleBackColor = True
        '
        'btnCancle2
        '
        Me.btnCancle2.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancle2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancle2.Location = New System.Drawing.Point(433, 208)
        Me.btnCancle2.Name = "btnCancle2"
        Me.btnCancle2.Size = New System.Drawing.Size(103, 39)
        Me.btnCancle2.TabIndex = 25
        Me.btnCancle2.Text = "  ปิด"
        Me.btnCancle2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(405, 155)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Kg."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(217, 183)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Baht"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(64, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Charge Type"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(216, 155)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Baht"
        '
        'txtVolume
        '
        Me.txtVolume.Location = New System.Drawing.Point(338, 177)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.Size = New System.Drawing.Size(61, 20)
        Me.txtVolume.TabIndex = 20
        Me.txtVolume.Text = "0"
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(338, 152)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(61, 20)
        Me.txtWeight.TabIndex = 19
        Me.txtWeight.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(289, 183)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "ปริมาตร"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(292, 155)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "น้ำหนัก"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(148, 180)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(61, 20)
        Me.txtAmount.TabIndex = 15
        Me.txtAmount.Text = "0"
        '
        'txtUnitPrice
        '
        Me.txtUnitPrice.Location = New System.Drawing.Point(148, 152)
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Size = New System.Drawing.Size(61, 20)
        Me.txtUnitPrice.TabIndex = 14
        Me.txtUnitPrice.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(258, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "หน่วย"
        '
        'txtCharge_Value
        '
        Me.txtCharge_Value.Location = New System.Drawing.Point(148, 124)
        Me.txtCharge_Value.Name = "txtCharge_Value"
        Me.txtCharge_Value.Size = New System.Drawing.Size(61, 20)
        Me.txtCharge_Value.TabIndex = 12
        Me.txtCharge_Value.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(87, 183)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "ราคารวม"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(72, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "ราคาต่อหน่วย"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(66, 127)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "ปริมาณคิดเงิน"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "รายละเอียด (Show 2 lines)"
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(148, 69)
        Me.txtDes.Multiline = True
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(382, 36)
        Me.txtDes.TabIndex = 7
        '
        'cboServiceCharge
        '
        Me.cboServiceCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceCharge.FormattingEnabled = True
        Me.cboServiceCharge.Location = New System.Drawing.Point(148, 17)
        Me.cboServiceCharge.Name = "cboServiceCharge"
        Me.cboServiceCharge.Size = New System.Drawing.Size(216, 21)
        Me.cboServiceCharge.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(225, 380)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(103, 38)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "        ลบรายการ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'dgvMemoDetail
        '
        Me.dgvMemoDetail.AllowUserToAddRows = False
        Me.dgvMemoDetail.AllowUserToDeleteRows = False
        Me.dgvMemoDetail.AllowUserToOrderColumns = True
        Me.dgvMemoDetail.AllowUserToResizeRows = False
        Me.dgvMemoDetail.BackgroundColor = System.Drawing.Color.White
        Me.dgvMemoDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMemoDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Seq, Me.Col_Index, Me.Col_Des, Me.ServiceChargeGroup_desc, Me.Col_Qty, Me.Col_weight, Me.Col_volume, Me.Col_RT, Me.col_Pallet, Me.Col_RatePerItem, Me.col_Charge_Value, Me.Col_Amount, Me.Col_remark, Me.col_Type, Me.col_Type_Id, Me.col_Type_Desc, Me.Container_desc, Me.col_HandlingType_Desc, Me.Str1, Me.Str2, Me.Str3, Me.Str4, Me.Str5, Me.Str6, Me.DocumentRef, Me.Col_DocPlan_Index, Me.Col_Process_Id, Me.Col_MemoItem_Index, Me.Col_MemoItem_Id, Me.ServiceChargeGroup_Index, Me.VehicleType_Index, Me.Container_Index, Me.Type_Index})
        Me.dgvMemoDetail.Location = New System.Drawing.Point(1, 6)
        Me.dgvMemoDetail.Name = "dgvMemoDetail"
        Me.dgvMemoDetail.RowHeadersVisible = False
        Me.dgvMemoDetail.Size = New System.Drawing.Size(920, 374)
        Me.dgvMemoDetail.TabIndex = 236
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grdMemoSkuDetail)
        Me.TabPage2.Controls.Add(Me.grdMemoItemDetail)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(930, 424)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grdMemoSkuDetail
        '
        Me.grdMemoSkuDetail.AllowUserToAddRows = False
        Me.grdMemoSkuDetail.AllowUserToDeleteRows = False
        Me.grdMemoSkuDetail.AllowUserToResizeRows = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdMemoSkuDetail.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle37
        Me.grdMemoSkuDetail.BackgroundColor = System.Drawing.Color.White
        Me.grdMemoSkuDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMemoSkuDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_skuDocumentPlan_No, Me.col_Sku_index, Me.Col_SkuSVcharge_Index, Me.Col_Sku_Id, Me.Col_SkuName, Me.Col_skuTotalQty, Me.Col_Rate_Unload, Me.Col_Flo2, Me.Col_SkuWeight, Me.Col_SkuVolume, Me.Col_SkuAmount, Me.Col_Package_Index, Me.Col_Package_Desc, Me.Col_SkuNameEn, Me.Col_SkuQty, Me.Col_skuDocumentPlanItem_Index, Me.Col_skuDocumentPlan_Index, Me.Col_Currency_Index, Me.Col_Currency_Desc, Me.Col_Invoice_In, Me.Col_Declaration})
        Me.grdMemoSkuDetail.Location = New System.Drawing.Point(448, 6)
        Me.grdMemoSkuDetail.Name = "grdMemoSkuDetail"
        Me.grdMemoSkuDetail.ReadOnly = True
        Me.grdMemoSkuDetail.RowHeadersVisible = False
        Me.grdMemoSkuDetail.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdMemoSkuDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMemoSkuDetail.Size = New System.Drawing.Size(476, 436)
        Me.grdMemoSkuDetail.TabIndex = 173
        '
        'Col_skuDocumentPlan_No
        '
        Me.Col_skuDocumentPlan_No.DataPropertyName = "DocumentPlan_No"
        Me.Col_skuDocumentPlan_No.HeaderText = "เลขที่เอกสาร"
        Me.Col_skuDocumentPlan_No.Name = "Col_skuDocumentPlan_No"
        Me.Col_skuDocumentPlan_No.ReadOnly = True
        '
        'col_Sku_index
        '
        Me.col_Sku_index.DataPropertyName = "Sku_Index"
        Me.col_Sku_index.HeaderText = "SkuIndex"
        Me.col_Sku_index.Name = "col_Sku_index"
        Me.col_Sku_index.ReadOnly = True
        Me.col_Sku_index.Visible = False
        '
        'Col_SkuSVcharge_Index
        '
        Me.Col_SkuSVcharge_Index.DataPropertyName = "ServiceCharge_Index"
        Me.Col_SkuSVcharge_Index.FillWeight = 150.0!
        Me.Col_SkuSVcharge_Index.HeaderText = "Servicecharge_Index"
        Me.Col_SkuSVcharge_Index.Name = "Col_SkuSVcharge_Index"
        Me.Col_SkuSVcharge_Index.ReadOnly = True
        Me.Col_SkuSVcharge_Index.Visible = False
        '
        'Col_Sku_Id
        '
        Me.Col_Sku_Id.DataPropertyName = "Sku_Id"
        Me.Col_Sku_Id.HeaderText = "รหัสสินค้า"
        Me.Col_Sku_Id.Name = "Col_Sku_Id"
        Me.Col_Sku_Id.ReadOnly = True
        '
        'Col_SkuName
        '
        Me.Col_SkuName.DataPropertyName = "Product_Name_th"
        Me.Col_SkuName.HeaderText = "ชื่อสินค้า"
        Me.Col_SkuName.Name = "Col_SkuName"
        Me.Col_SkuName.ReadOnly = True
        '
        'Col_skuTotalQty
        '
        Me.Col_skuTotalQty.DataPropertyName = "Total_Qty"
        Me.Col_skuTotalQty.HeaderText = "จน."
        Me.Col_skuTotalQty.Name = "Col_skuTotalQty"
        Me.Col_skuTotalQty.ReadOnly = True
        '
        'Col_Rate_Unload
        '
        Me.Col_Rate_Unload.DataPropertyName = "RatePerItem"
        Me.Col_Rate_Unload.HeaderText = "ราคาต่อหน่วย"
        Me.Col_Rate_Unload.Name = "Col_Rate_Unload"
        Me.Col_Rate_Unload.ReadOnly = True
        '
        'Col_Flo2
        '
        Me.Col_Flo2.DataPropertyName = "Flo2"
        Me.Col_Flo2.HeaderText = "ราคาขั้นต่ำ"
        Me.Col_Flo2.Name = "Col_Flo2"
        Me.Col_Flo2.ReadOnly = True
        '
        'Col_SkuWeight
        '
        Me.Col_SkuWeight.DataPropertyName = "Weight"
        Me.Col_SkuWeight.HeaderText = "น้ำหนัก"
        Me.Col_SkuWeight.Name = "Col_SkuWeight"
        Me.Col_SkuWeight.ReadOnly = True
        '
        'Col_SkuVolume
        '
        Me.Col_SkuVolume.DataPropertyName = "Volume"
        Me.Col_SkuVolume.HeaderText = "ปริมาตร"
        Me.Col_SkuVolume.Name = "Col_SkuVolume"
        Me.Col_SkuVolume.ReadOnly = True
        '
        'Col_SkuAmount
        '
        Me.Col_SkuAmount.DataPropertyName = "Amount"
        Me.Col_SkuAmount.HeaderText = "ราคารวม"
        Me.Col_SkuAmount.Name = "Col_SkuAmount"
        Me.Col_SkuAmount.ReadOnly = True
        '
        'Col_Package_Index
        '
        Me.Col_Package_Index.DataPropertyName = "Package_Index"
        Me.Col_Package_Index.HeaderText = "Package_Index"
        Me.Col_Package_Index.Name = "Col_Package_Index"
        Me.Col_Package_Index.ReadOnly = True
        Me.Col_Package_Index.Visible = False
        '
        'Col_Package_Desc
        '
        Me.Col_Package_Desc.DataPropertyName = "Package_Desc"
        Me.Col_Package_Desc.HeaderText = "หน่วย"
        Me.Col_Package_Desc.Name = "Col_Package_Desc"
        Me.Col_Package_Desc.ReadOnly = True
        '
        'Col_SkuNameEn
        '
        Me.Col_SkuNameEn.DataPropertyName = "Product_Name_en"
        Me.Col_SkuNameEn.HeaderText = "SkuNameEn"
        Me.Col_SkuNameEn.Name = "Col_SkuNameEn"
        Me.Col_SkuNameEn.ReadOnly = True
        Me.Col_SkuNameEn.Visible = False
        '
        'Col_SkuQty
        '
        Me.Col_SkuQty.DataPropertyName = "Qty"
        Me.Col_SkuQty.HeaderText = "Qty"
        Me.Col_SkuQty.Name = "Col_SkuQty"
        Me.Col_SkuQty.ReadOnly = True
        Me.Col_SkuQty.Visible = False
        '
        'Col_skuDocumentPlanItem_Index
        '
        Me.Col_skuDocumentPlanItem_Index.DataPropertyName = "DocumentPlanItem_Index"
        Me.Col_skuDocumentPlanItem_Index.HeaderText = "DocumentPlanItem_Index"
        Me.Col_skuDocumentPlanItem_Index.Name = "Col_skuDocumentPlanItem_Index"
        Me.Col_skuDocumentPlanItem_Index.ReadOnly = True
        Me.Col_skuDocumentPlanItem_Index.Visible = False
        '
        'Col_skuDocumentPlan_Index
        '
        Me.Col_skuDocumentPlan_Index.DataPropertyName = "DocumentPlan_Index"
        Me.Col_skuDocumentPlan_Index.HeaderText = "DocumentPlan_Index"
        Me.Col_skuDocumentPlan_Index.Name = "Col_skuDocumentPlan_Index"
        Me.Col_skuDocumentPlan_Index.ReadOnly = True
        Me.Col_skuDocumentPlan_Index.Visible = False
        '
        'Col_Currency_Index
        '
        Me.Col_Currency_Index.DataPropertyName = "Currency_Index"
        Me.Col_Currency_Index.HeaderText = "Curency_Index"
        Me.Col_Currency_Index.Name = "Col_Currency_Index"
        Me.Col_Currency_Index.ReadOnly = True
        Me.Col_Currency_Index.Visible = False
        '
        'Col_Currency_Desc
        '
        Me.Col_Currency_Desc.DataPropertyName = "Currency"
        Me.Col_Currency_Desc.HeaderText = "Curency_Desc"
        Me.Col_Currency_Desc.Name = "Col_Currency_Desc"
        Me.Col_Currency_Desc.ReadOnly = True
        Me.Col_Currency_Desc.Visible = False
        '
        'Col_Invoice_In
        '
        Me.Col_Invoice_In.DataPropertyName = "Invoice_In"
        Me.Col_Invoice_In.HeaderText = "Invoice_In"
        Me.Col_Invoice_In.Name = "Col_Invoice_In"
        Me.Col_Invoice_In.ReadOnly = True
        Me.Col_Invoice_In.Visible = False
        '
        'Col_Declaration
        '
        Me.Col_Declaration.DataPropertyName = "Declaration"
        Me.Col_Declaration.HeaderText = "Declaration"
        Me.Col_Declaration.Name = "Col_Declaration"
        Me.Col_Declaration.ReadOnly = True
        Me.Col_Declaration.Visible = False
        '
        'grdMemoItemDetail
        '
        Me.grdMemoItemDetail.AllowUserToAddRows = False
        Me.grdMemoItemDetail.AllowUserToDeleteRows = False
        Me.grdMemoItemDetail.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdMemoItemDetail.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMemoItemDetail.BackgroundColor = System.Drawing.Color.White
        Me.grdMemoItemDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMemoItemDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCheck_Load, Me.Col_SVCharge_Name, Me.Col_DocumentPlan_No, Me.Col_DocumentPlan_Index, Me.ColQty_Load, Me.ColTotal_Amount_Load, Me.ColWeight_Load, Me.ColVolume_Load, Me.Col_ProcessId, Me.Col_SvId, Me.Col_SvIndex, Me.ColRate_Load, Me.ColUnit_Load, Me.ColOrder_Date_Load, Me.ColCurrency_Load})
        Me.grdMemoItemDetail.Location = New System.Drawing.Point(5, 6)
        Me.grdMemoItemDetail.Name = "grdMemoItemDetail"
        Me.grdMemoItemDetail.ReadOnly = True
        Me.grdMemoItemDetail.RowHeadersVisible = False
        Me.grdMemoItemDetail.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdMemoItemDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMemoItemDetail.Size = New System.Drawing.Size(437, 436)
        Me.grdMemoItemDetail.TabIndex = 172
        '
        'ColCheck_Load
        '
        Me.ColCheck_Load.DataPropertyName = "chkSelect"
        Me.ColCheck_Load.HeaderText = ""
        Me.ColCheck_Load.Name = "ColCheck_Load"
        Me.ColCheck_Load.ReadOnly = True
        Me.ColCheck_Load.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColCheck_Load.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColCheck_Load.Visible = False
        Me.ColCheck_Load.Width = 30
        '
        'Col_SVCharge_Name
        '
        Me.Col_SVCharge_Name.DataPropertyName = "ServiceCharge_Name"
        Me.Col_SVCharge_Name.HeaderText = "ประเภทการคิดเงิน"
        Me.Col_SVCharge_Name.Name = "Col_SVCharge_Name"
        Me.Col_SVCharge_Name.ReadOnly = True
        Me.Col_SVCharge_Name.Width = 150
        '
        'Col_DocumentPlan_No
        '
        Me.Col_DocumentPlan_No.DataPropertyName = "DocumentPlan_No"
        Me.Col_DocumentPlan_No.HeaderText = "เลขที่เอกสาร"
        Me.Col_DocumentPlan_No.Name = "Col_DocumentPlan_No"
        Me.Col_DocumentPlan_No.ReadOnly = True
        Me.Col_DocumentPlan_No.Width = 120
        '
        'Col_DocumentPlan_Index
        '
        Me.Col_DocumentPlan_Index.DataPropertyName = "DocumentPlan_Index"
        Me.Col_DocumentPlan_Index.HeaderText = "DocumentPlan_Index"
        Me.Col_DocumentPlan_Index.Name = "Col_DocumentPlan_Index"
        Me.Col_DocumentPlan_Index.ReadOnly = True
        Me.Col_DocumentPlan_Index.Visible = False
        '
        'ColQty_Load
        '
        Me.ColQty_Load.DataPropertyName = "Total_Qty"
        Me.ColQty_Load.HeaderText = "จำนวน"
        Me.ColQty_Load.Name = "ColQty_Load"
        Me.ColQty_Load.ReadOnly = True
        '
        'ColTotal_Amount_Load
        '
        Me.ColTotal_Amount_Load.DataPropertyName = "Amount"
        Me.ColTotal_Amount_Load.HeaderText = "รวมเงิน"
        Me.ColTotal_Amount_Load.Name = "ColTotal_Amount_Load"
        Me.ColTotal_Amount_Load.ReadOnly = True
        '
        'ColWeight_Load
        '
        Me.ColWeight_Load.DataPropertyName = "Weight"
        Me.ColWeight_Load.HeaderText = "น้ำหนัก"
        Me.ColWeight_Load.Name = "ColWeight_Load"
        Me.ColWeight_Load.ReadOnly = True
        '
        'ColVolume_Load
        '
        Me.ColVolume_Load.DataPropertyName = "Volume"
        Me.ColVolume_Load.HeaderText = "ปริมาตร"
        Me.ColVolume_Load.Name = "ColVolume_Load"
        Me.ColVolume_Load.ReadOnly = True
        '
        'Col_ProcessId
        '
        Me.Col_ProcessId.DataPropertyName = "Process_Id"
        Me.Col_ProcessId.HeaderText = "Process_ID"
        Me.Col_ProcessId.Name = "Col_ProcessId"
        Me.Col_ProcessId.ReadOnly = True
        Me.Col_ProcessId.Visible = False
        '
        'Col_SvId
        '
        Me.Col_SvId.DataPropertyName = "ServiceCharge_Id"
        Me.Col_SvId.HeaderText = "รหัสประเภทการคิดเงิน"
        Me.Col_SvId.Name = "Col_SvId"
        Me.Col_SvId.ReadOnly = True
        Me.Col_SvId.Visible = False
        Me.Col_SvId.Width = 150
        '
        'Col_SvIndex
        '
        Me.Col_SvIndex.DataPropertyName = "ServiceCharge_Index"
        Me.Col_SvIndex.HeaderText = "SvChargeIndex"
        Me.Col_SvIndex.Name = "Col_SvIndex"
        Me.Col_SvIndex.ReadOnly = True
        Me.Col_SvIndex.Visible = False
        '
        'ColRate_Load
        '
        Me.ColRate_Load.DataPropertyName = "RatePerItem"
        Me.ColRate_Load.HeaderText = "ราคาต่อหน่วย"
        Me.ColRate_Load.Name = "ColRate_Load"
        Me.ColRate_Load.ReadOnly = True
        Me.ColRate_Load.Visible = False
        '
        'ColUnit_Load
        '
        Me.ColUnit_Load.DataPropertyName = "Unit"
        Me.ColUnit_Load.HeaderText = "หน่วย"
        Me.ColUnit_Load.Name = "ColUnit_Load"
        Me.ColUnit_Load.ReadOnly = True
        Me.ColUnit_Load.Visible = False
        '
        'ColOrder_Date_Load
        '
        Me.ColOrder_Date_Load.DataPropertyName = "Order_Date"
        Me.ColOrder_Date_Load.HeaderText = "วันที่รับสินค้า"
        Me.ColOrder_Date_Load.Name = "ColOrder_Date_Load"
        Me.ColOrder_Date_Load.ReadOnly = True
        Me.ColOrder_Date_Load.Visible = False
        '
        'ColCurrency_Load
        '
        Me.ColCurrency_Load.DataPropertyName = "Currency"
        Me.ColCurrency_Load.HeaderText = "สกุลเงิน"
        Me.ColCurrency_Load.Name = "ColCurrency_Load"
        Me.ColCurrency_Load.ReadOnly = True
        Me.ColCurrency_Load.Visible = False
        '
        'pnlCharge_ServiceChargeGroup
        '
        Me.pnlCharge_ServiceChargeGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlCharge_ServiceChargeGroup.Controls.Add(Me.grdServiceCharge)
        Me.pnlCharge_ServiceChargeGroup.Controls.Add(Me.btnClosepnl)
        Me.pnlCharge_ServiceChargeGroup.Controls.Add(Me.TextBox1)
        Me.pnlCharge_ServiceChargeGroup.Location = New System.Drawing.Point(537, 331)
        Me.pnlCharge_ServiceChargeGroup.Name = "pnlCharge_ServiceChargeGroup"
        Me.pnlCharge_ServiceChargeGroup.Size = New System.Drawing.Size(445, 259)
        Me.pnlCharge_ServiceChargeGroup.TabIndex = 41
        '
        'grdServiceCharge
        '
        Me.grdServiceCharge.AllowUserToAddRows = False
        Me.grdServiceCharge.AllowUserToDeleteRows = False
        Me.grdServiceCharge.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdServiceCharge.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdServiceCharge.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdServiceCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdServiceCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdServiceCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkActive, Me.chkAuto, Me.ColServiceCharge_Name, Me.col_ServiceChargeGroup, Me.ColRate, Me.Col_DoctypeName, Me.ColUnitType, Me.ColUnitName, Me.Type, Me.Type_Id, Me.Type_Desc, Me.ColMinimumrate, Me.Description, Me.col_add_By, Me.col_add_Date, Me.Col_CurrencyName, Me.Col_Procees_Id, Me.Col_DocRef, Me.Col_DocType, Me.DataGridViewTextBoxColumn1, Me.ColIndex, Me.col_ServiceChargeGroup_Index, Me.Column2, Me.Column1, Me.ColUnitIndex, Me.Col_Cntr_Index, Me.Col_Truck_Index, Me.DataGridViewTextBoxColumn2, Me.col_Handling_Index})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdServiceCharge.DefaultCellStyle = DataGridViewCellStyle4
        Me.grdServiceCharge.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdServiceCharge.Location = New System.Drawing.Point(0, 23)
        Me.grdServiceCharge.Name = "grdServiceCharge"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdServiceCharge.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdServiceCharge.RowHeadersVisible = False
        Me.grdServiceCharge.Size = New System.Drawing.Size(445, 233)
        Me.grdServiceCharge.TabIndex = 13
        '
        'chkActive
        '
        Me.chkActive.DataPropertyName = "IsActive"
        Me.chkActive.Frozen = True
        Me.chkActive.HeaderText = "Active"
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Visible = False
        Me.chkActive.Width = 40
        '
        'chkAuto
        '
        Me.chkAuto.DataPropertyName = "IsAuto"
        Me.chkAuto.Frozen = True
        Me.chkAuto.HeaderText = "Auto"
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkAuto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.chkAuto.Visible = False
        Me.chkAuto.Width = 35
        '
        'ColServiceCharge_Name
        '
        Me.ColServiceCharge_Name.DataPropertyName = "ServiceCharge_Name"
        Me.ColServiceCharge_Name.Frozen = True
        Me.ColServiceCharge_Name.HeaderText = "ประเภทบริการ"
        Me.ColServiceCharge_Name.Name = "ColServiceCharge_Name"
        Me.ColServiceCharge_Name.ReadOnly = True
        Me.ColServiceCharge_Name.Visible = False
        Me.ColServiceCharge_Name.Width = 120
        '
        'col_ServiceChargeGroup
        '
        Me.col_ServiceChargeGroup.DataPropertyName = "ServiceChargeGroup_desc"
        Me.col_ServiceChargeGroup.Frozen = True
        Me.col_ServiceChargeGroup.HeaderText = "ServiceChargeGroup"
        Me.col_ServiceChargeGroup.Name = "col_ServiceChargeGroup"
        Me.col_ServiceChargeGroup.ReadOnly = True
        Me.col_ServiceChargeGroup.Visible = False
        Me.col_ServiceChargeGroup.Width = 120
        '
        'ColRate
        '
        Me.ColRate.DataPropertyName = "Rate"
        Me.ColRate.Frozen = True
        Me.ColRate.HeaderText = "ค่าบริการ"
        Me.ColRate.Name = "ColRate"
        Me.ColRate.ReadOnly = True
        Me.ColRate.Width = 110
        '
        'Col_DoctypeName
        '
        Me.Col_DoctypeName.DataPropertyName = "DocumentType_desc"
        Me.Col_DoctypeName.HeaderText = "ประเภทเอกสาร"
        Me.Col_DoctypeName.Name = "Col_DoctypeName"
        Me.Col_DoctypeName.ReadOnly = True
        Me.Col_DoctypeName.Width = 120
        '
        'ColUnitType
        '
        Me.ColUnitType.DataPropertyName = "UnitType"
        Me.ColUnitType.HeaderText = "ประเภทบริการ"
        Me.ColUnitType.Name = "ColUnitType"
        Me.ColUnitType.ReadOnly = True
        Me.ColUnitType.Width = 170
        '
        'ColUnitName
        '
        Me.ColUnitName.DataPropertyName = "UnitName"
        Me.ColUnitName.HeaderText = "หน่วยบริการ"
        Me.ColUnitName.Name = "ColUnitName"
        Me.ColUnitName.ReadOnly = True
        Me.ColUnitName.Width = 130
        '
        'Type
        '
        Me.Type.DataPropertyName = "Type"
        Me.Type.HeaderText = "เงื่อนไขสินค้า"
        Me.Type.Name = "Type"
        Me.Type.ReadOnly = True
        '
        'Type_Id
        '
        Me.Type_Id.DataPropertyName = "Type_Id"
        Me.Type_Id.HeaderText = "รหัส"
        Me.Type_Id.Name = "Type_Id"
        Me.Type_Id.ReadOnly = True
        '
        'Type_Desc
        '
        Me.Type_Desc.DataPropertyName = "Type_Desc"
        Me.Type_Desc.HeaderText = "รายละเอียด"
        Me.Type_Desc.Name = "Type_Desc"
        Me.Type_Desc.ReadOnly = True
        '
        'ColMinimumrate
        '
        Me.ColMinimumrate.DataPropertyName = "Minimumrate"
        Me.ColMinimumrate.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.ColMinimumrate.Name = "ColMinimumrate"
        Me.ColMinimumrate.ReadOnly = True
        '
        'Description
        '
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "Remark"
        Me.Description.Name = "Description"
        '
        'col_add_By
        '
        Me.col_add_By.DataPropertyName = "add_By"
        Me.col_add_By.HeaderText = "Update By."
        Me.col_add_By.Name = "col_add_By"
        Me.col_add_By.ReadOnly = True
        '
        'col_add_Date
        '
        Me.col_add_Date.DataPropertyName = "add_Date"
        Me.col_add_Date.HeaderText = "Update Date."
        Me.col_add_Date.Name = "col_add_Date"
        Me.col_add_Date.ReadOnly = True
        '
        'Col_CurrencyName
        '
        Me.Col_CurrencyName.DataPropertyName = "Currency_Name"
        Me.Col_CurrencyName.HeaderText = "CurrencyName"
        Me.Col_CurrencyName.Name = "Col_CurrencyName"
        Me.Col_CurrencyName.ReadOnly = True
        Me.Col_CurrencyName.Visible = False
        '
        'Col_Procees_Id
        '
        Me.Col_Procees_Id.DataPropertyName = "Process_Id"
        Me.Col_Procees_Id.HeaderText = "Procees_Id"
        Me.Col_Procees_Id.Name = "Col_Procees_Id"
        Me.Col_Procees_Id.ReadOnly = True
        Me.Col_Procees_Id.Visible = False
        '
        'Col_DocRef
        '
        Me.Col_DocRef.DataPropertyName = "DocumentRef"
        Me.Col_DocRef.HeaderText = "DocRef"
        Me.Col_DocRef.Name = "Col_DocRef"
        Me.Col_DocRef.ReadOnly = True
        Me.Col_DocRef.Visible = False
        '
        'Col_DocType
        '
        Me.Col_DocType.DataPropertyName = "DocumentType_Index"
        Me.Col_DocType.HeaderText = "DocType"
        Me.Col_DocType.Name = "Col_DocType"
        Me.Col_DocType.ReadOnly = True
        Me.Col_DocType.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Type_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Type_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'ColIndex
        '
        Me.ColIndex.DataPropertyName = "ServiceCharge_Index"
        Me.ColIndex.HeaderText = "ServiceCharge_Index"
        Me.ColIndex.Name = "ColIndex"
        Me.ColIndex.ReadOnly = True
        Me.ColIndex.Visible = False
        '
        'col_ServiceChargeGroup_Index
        '
        Me.col_ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.Name = "col_ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.ReadOnly = True
        Me.col_ServiceChargeGroup_Index.Visible = False
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "ProductType_Index"
        Me.Column2.HeaderText = "ProductType_index"
        Me.Column2.Name = "Column2"
        Me.Column2.Visible = False
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "ProductType_Id"
        Me.Column1.HeaderText = "ProductType_Id"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'ColUnitIndex
        '
        Me.ColUnitIndex.DataPropertyName = "ServiceFee_Unit_Index"
        Me.ColUnitIndex.HeaderText = "Unit_Index"
        Me.ColUnitIndex.Name = "ColUnitIndex"
        Me.ColUnitIndex.ReadOnly = True
        Me.ColUnitIndex.Visible = False
        '
        'Col_Cntr_Index
        '
        Me.Col_Cntr_Index.DataPropertyName = "Container_Index"
        Me.Col_Cntr_Index.HeaderText = "Cntr_Index"
        Me.Col_Cntr_Index.Name = "Col_Cntr_Index"
        Me.Col_Cntr_Index.ReadOnly = True
        Me.Col_Cntr_Index.Visible = False
        '
        'Col_Truck_Index
        '
        Me.Col_Truck_Index.DataPropertyName = "VehicleType_Index"
        Me.Col_Truck_Index.HeaderText = "Truck_Index"
        Me.Col_Truck_Index.Name = "Col_Truck_Index"
        Me.Col_Truck_Index.ReadOnly = True
        Me.Col_Truck_Index.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Currency_Index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Currency_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'col_Handling_Index
        '
        Me.col_Handling_Index.DataPropertyName = "Handling_Index"
        Me.col_Handling_Index.HeaderText = "Handling_Index"
        Me.col_Handling_Index.Name = "col_Handling_Index"
        Me.col_Handling_Index.ReadOnly = True
        Me.col_Handling_Index.Visible = False
        '
        'btnClosepnl
        '
        Me.btnClosepnl.Location = New System.Drawing.Point(3, 1)
        Me.btnClosepnl.Name = "btnClosepnl"
        Me.btnClosepnl.Size = New System.Drawing.Size(75, 22)
        Me.btnClosepnl.TabIndex = 28
        Me.btnClosepnl.Text = "ปิด"
        Me.btnClosepnl.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(445, 23)
        Me.TextBox1.TabIndex = 27
        Me.TextBox1.Text = "Charge Service Charge Group (DoubleCilck Select Data.)"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnConfrim
        '
        Me.btnConfrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfrim.Image = My.Resources.Resources.ยืนยันรายการ
        Me.btnConfrim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfrim.Location = New System.Drawing.Point(351, 624)
        Me.btnConfrim.Name = "btnConfrim"
        Me.btnConfrim.Size = New System.Drawing.Size(107, 38)
        Me.btnConfrim.TabIndex = 21
        Me.btnConfrim.Text = "     ยืนยัน"
        Me.btnConfrim.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(238, 624)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 20
        Me.btnCancel.Text = "       ยกเลิก"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(125, 624)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit.TabIndex = 19
        Me.btnEdit.Text = "แก้ไข"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnCancle
        '
        Me.btnCancle.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancle.Location = New System.Drawing.Point(868, 624)
        Me.btnCancle.Name = "btnCancle"
        Me.btnCancle.Size = New System.Drawing.Size(102, 38)
        Me.btnCancle.TabIndex = 4
        Me.btnCancle.Text = "  ปิด"
        Me.btnCancle.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(17, 624)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(102, 38)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "    บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Col_Seq
        '
        Me.Col_Seq.DataPropertyName = "seq"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Col_Seq.DefaultCellStyle = DataGridViewCellStyle38
        Me.Col_Seq.FillWeight = 80.0!
        Me.Col_Seq.HeaderText = "ลำดับที่"
        Me.Col_Seq.Name = "Col_Seq"
        Me.Col_Seq.ReadOnly = True
        Me.Col_Seq.Width = 80
        '
        'Col_Index
        '
        Me.Col_Index.DataPropertyName = "ServiceCharge_Index"
        Me.Col_Index.HeaderText = "SvChargeIndex"
        Me.Col_Index.Name = "Col_Index"
        Me.Col_Index.ReadOnly = True
        Me.Col_Index.Visible = False
        '
        'Col_Des
        '
        Me.Col_Des.DataPropertyName = "Servicecharge_desc"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Des.DefaultCellStyle = DataGridViewCellStyle6
        Me.Col_Des.HeaderText = "รายละเอียดการคิดเงิน"
        Me.Col_Des.Name = "Col_Des"
        Me.Col_Des.ReadOnly = True
        Me.Col_Des.Width = 150
        '
        'ServiceChargeGroup_desc
        '
        Me.ServiceChargeGroup_desc.DataPropertyName = "ServiceChargeGroup_desc"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ServiceChargeGroup_desc.DefaultCellStyle = DataGridViewCellStyle7
        Me.ServiceChargeGroup_desc.HeaderText = "Service Charge Group"
        Me.ServiceChargeGroup_desc.Name = "ServiceChargeGroup_desc"
        Me.ServiceChargeGroup_desc.ReadOnly = True
        Me.ServiceChargeGroup_desc.Width = 150
        '
        'Col_Qty
        '
        Me.Col_Qty.DataPropertyName = "Qty"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.Format = "N4"
        Me.Col_Qty.DefaultCellStyle = DataGridViewCellStyle8
        Me.Col_Qty.HeaderText = "จน.หีบห่อ"
        Me.Col_Qty.Name = "Col_Qty"
        '
        'Col_weight
        '
        Me.Col_weight.DataPropertyName = "Weight"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.Format = "N4"
        Me.Col_weight.DefaultCellStyle = DataGridViewCellStyle9
        Me.Col_weight.HeaderText = "น้ำหนัก(kg)"
        Me.Col_weight.Name = "Col_weight"
        '
        'Col_volume
        '
        Me.Col_volume.DataPropertyName = "Volume"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.Format = "N4"
        Me.Col_volume.DefaultCellStyle = DataGridViewCellStyle10
        Me.Col_volume.HeaderText = "ปริมาตร(M3)"
        Me.Col_volume.Name = "Col_volume"
        '
        'Col_RT
        '
        Me.Col_RT.DataPropertyName = "RT"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.Format = "N4"
        Me.Col_RT.DefaultCellStyle = DataGridViewCellStyle11
        Me.Col_RT.HeaderText = "RT"
        Me.Col_RT.Name = "Col_RT"
        '
        'col_Pallet
        '
        Me.col_Pallet.DataPropertyName = "Pallet"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle31.Format = "N0"
        Me.col_Pallet.DefaultCellStyle = DataGridViewCellStyle31
        Me.col_Pallet.HeaderText = "Pallet Loc."
        Me.col_Pallet.Name = "col_Pallet"
        '
        'Col_RatePerItem
        '
        Me.Col_RatePerItem.DataPropertyName = "RatePerItem"
        DataGridViewCellStyle32.Format = "N3"
        Me.Col_RatePerItem.DefaultCellStyle = DataGridViewCellStyle32
        Me.Col_RatePerItem.HeaderText = "ราคา/หน่วย"
        Me.Col_RatePerItem.Name = "Col_RatePerItem"
        '
        'col_Charge_Value
        '
        Me.col_Charge_Value.DataPropertyName = "Charge_Value"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle33.Format = "N4"
        Me.col_Charge_Value.DefaultCellStyle = DataGridViewCellStyle33
        Me.col_Charge_Value.HeaderText = "ปริมาณคิดเงิน"
        Me.col_Charge_Value.Name = "col_Charge_Value"
        '
        'Col_Amount
        '
        Me.Col_Amount.DataPropertyName = "Amount"
        DataGridViewCellStyle34.Format = "N2"
        Me.Col_Amount.DefaultCellStyle = DataGridViewCellStyle34
        Me.Col_Amount.HeaderText = "ราคารวม"
        Me.Col_Amount.Name = "Col_Amount"
        '
        'Col_remark
        '
        Me.Col_remark.DataPropertyName = "remark"
        Me.Col_remark.HeaderText = "หมายเหตุ"
        Me.Col_remark.Name = "Col_remark"
        Me.Col_remark.Width = 150
        '
        'col_Type
        '
        Me.col_Type.DataPropertyName = "Type"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Type.DefaultCellStyle = DataGridViewCellStyle35
        Me.col_Type.HeaderText = "ประเภท"
        Me.col_Type.Name = "col_Type"
        Me.col_Type.ReadOnly = True
        '
        'col_Type_Id
        '
        Me.col_Type_Id.DataPropertyName = "Type_Id"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Type_Id.DefaultCellStyle = DataGridViewCellStyle36
        Me.col_Type_Id.HeaderText = "รหัส"
        Me.col_Type_Id.Name = "col_Type_Id"
        Me.col_Type_Id.ReadOnly = True
        '
        'col_Type_Desc
        '
        Me.col_Type_Desc.DataPropertyName = "Type_Desc"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Type_Desc.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_Type_Desc.HeaderText = "รายละเอียด"
        Me.col_Type_Desc.Name = "col_Type_Desc"
        Me.col_Type_Desc.ReadOnly = True
        '
        'Container_desc
        '
        Me.Container_desc.DataPropertyName = "Container_desc"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Container_desc.DefaultCellStyle = DataGridViewCellStyle14
        Me.Container_desc.HeaderText = "ประเภทตู้"
        Me.Container_desc.Name = "Container_desc"
        '
        'col_HandlingType_Desc
        '
        Me.col_HandlingType_Desc.DataPropertyName = "HandlingType_Desc"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_HandlingType_Desc.DefaultCellStyle = DataGridViewCellStyle15
        Me.col_HandlingType_Desc.HeaderText = "HandlingType"
        Me.col_HandlingType_Desc.Name = "col_HandlingType_Desc"
        Me.col_HandlingType_Desc.ReadOnly = True
        '
        'Str1
        '
        Me.Str1.DataPropertyName = "Str1"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Str1.DefaultCellStyle = DataGridViewCellStyle16
        Me.Str1.HeaderText = "อ้างอิง 1"
        Me.Str1.Name = "Str1"
        Me.Str1.Width = 105
        '
        'Str2
        '
        Me.Str2.DataPropertyName = "Str2"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Str2.DefaultCellStyle = DataGridViewCellStyle17
        Me.Str2.HeaderText = "อ้างอิง 2"
        Me.Str2.Name = "Str2"
        Me.Str2.Width = 105
        '
        'Str3
        '
        Me.Str3.DataPropertyName = "Str3"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Str3.DefaultCellStyle = DataGridViewCellStyle18
        Me.Str3.HeaderText = "อ้างอิง 3"
        Me.Str3.Name = "Str3"
        Me.Str3.Width = 105
        '
        'Str4
        '
        Me.Str4.DataPropertyName = "Str4"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Str4.DefaultCellStyle = DataGridViewCellStyle19
        Me.Str4.HeaderText = "อ้างอิง 4"
        Me.Str4.Name = "Str4"
        Me.Str4.Width = 105
        '
        'Str5
        '
        Me.Str5.DataPropertyName = "Str5"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Str5.DefaultCellStyle = DataGridViewCellStyle20
        Me.Str5.HeaderText = "อ้างอิง 5"
        Me.Str5.Name = "Str5"
        Me.Str5.Width = 105
        '
        'Str6
        '
        Me.Str6.DataPropertyName = "Str6"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Str6.DefaultCellStyle = DataGridViewCellStyle21
        Me.Str6.HeaderText = "อ้างอิง 6"
        Me.Str6.Name = "Str6"
        Me.Str6.Width = 105
        '
        'DocumentRef
        '
        Me.DocumentRef.DataPropertyName = "DocumentRef"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DocumentRef.DefaultCellStyle = DataGridViewCellStyle22
        Me.DocumentRef.HeaderText = "อ้างอิงคิดเงิน"
        Me.DocumentRef.Name = "DocumentRef"
        Me.DocumentRef.Visible = False
        Me.DocumentRef.Width = 120
        '
        'Col_DocPlan_Index
        '
        Me.Col_DocPlan_Index.DataPropertyName = "DocumentPlan_Index"
        Me.Col_DocPlan_Index.HeaderText = "DocPlan_Index"
        Me.Col_DocPlan_Index.Name = "Col_DocPlan_Index"
        Me.Col_DocPlan_Index.Visible = False
        '
        'Col_Process_Id
        '
        Me.Col_Process_Id.DataPropertyName = "Process_Id"
        Me.Col_Process_Id.HeaderText = "Process_Id"
        Me.Col_Process_Id.Name = "Col_Process_Id"
        Me.Col_Process_Id.Visible = False
        '
        'Col_MemoItem_Index
        '
        Me.Col_MemoItem_Index.DataPropertyName = "Memo_Item_Index"
        Me.Col_MemoItem_Index.HeaderText = "MemoItem_Index"
        Me.Col_MemoItem_Index.Name = "Col_MemoItem_Index"
        Me.Col_MemoItem_Index.ReadOnly = True
        Me.Col_MemoItem_Index.Visible = False
        '
        'Col_MemoItem_Id
        '
        Me.Col_MemoItem_Id.DataPropertyName = "Memo_Item_Id"
        Me.Col_MemoItem_Id.HeaderText = "MemoItem_Id"
        Me.Col_MemoItem_Id.Name = "Col_MemoItem_Id"
        Me.Col_MemoItem_Id.ReadOnly = True
        Me.Col_MemoItem_Id.Visible = False
        '
        'ServiceChargeGroup_Index
        '
        Me.ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.Name = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.Visible = False
        '
        'VehicleType_Index
        '
        Me.VehicleType_Index.DataPropertyName = "VehicleType_Index"
        Me.VehicleType_Index.HeaderText = "VehicleType_Index"
        Me.VehicleType_Index.Name = "VehicleType_Index"
        Me.VehicleType_Index.Visible = False
        '
        'Container_Index
        '
        Me.Container_Index.DataPropertyName = "Container_Index"
        Me.Container_Index.HeaderText = "Container_Index"
        Me.Container_Index.Name = "Container_Index"
        Me.Container_Index.Visible = False
        '
        'Type_Index
        '
        Me.Type_Index.DataPropertyName = "Type_Index"
        Me.Type_Index.HeaderText = "Type_Index"
        Me.Type_Index.Name = "Type_Index"
        Me.Type_Index.Visible = False
        '
        'frmMemoMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 694)
        Me.Controls.Add(Me.pnlCharge_ServiceChargeGroup)
        Me.Controls.Add(Me.btnConfrim)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnCancle)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.KeyPreview = True
        Me.Name = "frmMemoMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Memo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.pnlSvChargeOther.ResumeLayout(False)
        Me.pnlSvChargeOther.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgvMemoDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.grdMemoSkuDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMemoItemDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCharge_ServiceChargeGroup.ResumeLayout(False)
        Me.pnlCharge_ServiceChargeGroup.PerformLayout()
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
