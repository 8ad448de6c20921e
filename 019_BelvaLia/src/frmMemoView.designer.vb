<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemoView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemoView))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.ChkAmount = New System.Windows.Forms.CheckBox
        Me.radStr1 = New System.Windows.Forms.RadioButton
        Me.btnPop_Search = New System.Windows.Forms.Button
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtpBegindate = New System.Windows.Forms.DateTimePicker
        Me.lblto = New System.Windows.Forms.Label
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.radCusName = New System.Windows.Forms.RadioButton
        Me.radNo = New System.Windows.Forms.RadioButton
        Me.radDate = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.grdMemoItem = New System.Windows.Forms.DataGridView
        Me.Col_Chk = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_Document_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DocumentType_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_StatusId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Money = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_addby = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ChkActive = New System.Windows.Forms.CheckBox
        Me.lblDocumentType = New System.Windows.Forms.Label
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cboServiceChargeGroup = New System.Windows.Forms.ComboBox
        Me.chkServiceChargeGroup = New System.Windows.Forms.CheckBox
        Me.cboServiceCharge = New System.Windows.Forms.ComboBox
        Me.chkStorageCharge = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txttopView = New System.Windows.Forms.TextBox
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.gbCondition.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdMemoItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.ChkAmount)
        Me.gbCondition.Controls.Add(Me.radStr1)
        Me.gbCondition.Controls.Add(Me.btnPop_Search)
        Me.gbCondition.Controls.Add(Me.dtpEndDate)
        Me.gbCondition.Controls.Add(Me.dtpBegindate)
        Me.gbCondition.Controls.Add(Me.lblto)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.radCusName)
        Me.gbCondition.Controls.Add(Me.radNo)
        Me.gbCondition.Controls.Add(Me.radDate)
        Me.gbCondition.Location = New System.Drawing.Point(4, 7)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(142, 282)
        Me.gbCondition.TabIndex = 8
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "Conditions"
        '
        'ChkAmount
        '
        Me.ChkAmount.AutoSize = True
        Me.ChkAmount.Location = New System.Drawing.Point(14, 113)
        Me.ChkAmount.Name = "ChkAmount"
        Me.ChkAmount.Size = New System.Drawing.Size(67, 17)
        Me.ChkAmount.TabIndex = 309
        Me.ChkAmount.Text = "ราคา = 0"
        Me.ChkAmount.UseVisualStyleBackColor = True
        '
        'radStr1
        '
        Me.radStr1.AutoSize = True
        Me.radStr1.Location = New System.Drawing.Point(14, 65)
        Me.radStr1.Name = "radStr1"
        Me.radStr1.Size = New System.Drawing.Size(96, 17)
        Me.radStr1.TabIndex = 16
        Me.radStr1.Text = "เอกสารอ้างอิง 1"
        Me.radStr1.UseVisualStyleBackColor = True
        '
        'btnPop_Search
        '
        Me.btnPop_Search.Location = New System.Drawing.Point(110, 82)
        Me.btnPop_Search.Name = "btnPop_Search"
        Me.btnPop_Search.Size = New System.Drawing.Size(24, 23)
        Me.btnPop_Search.TabIndex = 15
        Me.btnPop_Search.Text = "..."
        Me.btnPop_Search.UseVisualStyleBackColor = True
        Me.btnPop_Search.Visible = False
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(10, 210)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpEndDate.TabIndex = 5
        Me.dtpEndDate.Visible = False
        '
        'dtpBegindate
        '
        Me.dtpBegindate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBegindate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBegindate.Location = New System.Drawing.Point(9, 171)
        Me.dtpBegindate.Name = "dtpBegindate"
        Me.dtpBegindate.Size = New System.Drawing.Size(120, 20)
        Me.dtpBegindate.TabIndex = 4
        Me.dtpBegindate.Visible = False
        '
        'lblto
        '
        Me.lblto.AutoSize = True
        Me.lblto.Location = New System.Drawing.Point(60, 194)
        Me.lblto.Name = "lblto"
        Me.lblto.Size = New System.Drawing.Size(19, 13)
        Me.lblto.TabIndex = 14
        Me.lblto.Text = "ถึง"
        Me.lblto.Visible = False
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(10, 210)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(120, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(20, 239)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "  Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'radCusName
        '
        Me.radCusName.AutoSize = True
        Me.radCusName.Location = New System.Drawing.Point(14, 88)
        Me.radCusName.Name = "radCusName"
        Me.radCusName.Size = New System.Drawing.Size(50, 17)
        Me.radCusName.TabIndex = 2
        Me.radCusName.Text = "ลูกค้า"
        Me.radCusName.UseVisualStyleBackColor = True
        '
        'radNo
        '
        Me.radNo.AutoSize = True
        Me.radNo.Location = New System.Drawing.Point(14, 42)
        Me.radNo.Name = "radNo"
        Me.radNo.Size = New System.Drawing.Size(84, 17)
        Me.radNo.TabIndex = 1
        Me.radNo.Text = "เลขที่เอกสาร"
        Me.radNo.UseVisualStyleBackColor = True
        '
        'radDate
        '
        Me.radDate.AutoSize = True
        Me.radDate.Checked = True
        Me.radDate.Location = New System.Drawing.Point(14, 19)
        Me.radDate.Name = "radDate"
        Me.radDate.Size = New System.Drawing.Size(81, 17)
        Me.radDate.TabIndex = 0
        Me.radDate.TabStop = True
        Me.radDate.Text = "วันที่เอกสาร"
        Me.radDate.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.cboPrint)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 558)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(142, 104)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "รายงาน"
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(20, 46)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 38)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "พิมพ์"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cboPrint
        '
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Items.AddRange(New Object() {"รายงานใบแจ้งหนี้ตามผู้รับ", "รายงานใบแจ้งหนี้ตามลูกค้า", "รายงานใบเสร็จรับเงิน", "รายงานสรุปค่าฝาก"})
        Me.cboPrint.Location = New System.Drawing.Point(14, 19)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(120, 21)
        Me.cboPrint.TabIndex = 1
        '
        'grdMemoItem
        '
        Me.grdMemoItem.AllowUserToAddRows = False
        Me.grdMemoItem.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdMemoItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMemoItem.BackgroundColor = System.Drawing.Color.White
        Me.grdMemoItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMemoItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Chk, Me.Col_Document_No, Me.col_Str1, Me.Col_Date, Me.col_DocumentType_desc, Me.Col_Customer, Me.Col_status, Me.Col_StatusId, Me.Col_Money, Me.Col_remark, Me.Col_addby, Me.Col_System_Index, Me.Col_Customer_Index})
        Me.grdMemoItem.Location = New System.Drawing.Point(150, 12)
        Me.grdMemoItem.MultiSelect = False
        Me.grdMemoItem.Name = "grdMemoItem"
        Me.grdMemoItem.RowHeadersVisible = False
        Me.grdMemoItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMemoItem.Size = New System.Drawing.Size(850, 592)
        Me.grdMemoItem.TabIndex = 10
        '
        'Col_Chk
        '
        Me.Col_Chk.DataPropertyName = "chkSelect"
        Me.Col_Chk.Frozen = True
        Me.Col_Chk.HeaderText = ""
        Me.Col_Chk.Name = "Col_Chk"
        Me.Col_Chk.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_Chk.Width = 25
        '
        'Col_Document_No
        '
        Me.Col_Document_No.DataPropertyName = "Memo_Id"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_Document_No.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_Document_No.Frozen = True
        Me.Col_Document_No.HeaderText = "เลขที่เอกสาร"
        Me.Col_Document_No.Name = "Col_Document_No"
        Me.Col_Document_No.ReadOnly = True
        Me.Col_Document_No.Width = 120
        '
        'col_Str1
        '
        Me.col_Str1.DataPropertyName = "Str1"
        Me.col_Str1.HeaderText = "เอกสารอ้างอิง 1"
        Me.col_Str1.Name = "col_Str1"
        Me.col_Str1.ReadOnly = True
        Me.col_Str1.Width = 105
        '
        'Col_Date
        '
        Me.Col_Date.DataPropertyName = "Memo_Date"
        DataGridViewCellStyle3.Format = "dd/MM/yyyy"
        Me.Col_Date.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col_Date.FillWeight = 120.0!
        Me.Col_Date.HeaderText = "วันที่เอกสาร"
        Me.Col_Date.Name = "Col_Date"
        Me.Col_Date.ReadOnly = True
        Me.Col_Date.Width = 120
        '
        'col_DocumentType_desc
        '
        Me.col_DocumentType_desc.DataPropertyName = "DocumentType_desc"
        Me.col_DocumentType_desc.HeaderText = "ปรเภทเอกสาร"
        Me.col_DocumentType_desc.Name = "col_DocumentType_desc"
        Me.col_DocumentType_desc.ReadOnly = True
        Me.col_DocumentType_desc.Width = 150
        '
        'Col_Customer
        '
        Me.Col_Customer.DataPropertyName = "Customer_Name"
        Me.Col_Customer.HeaderText = "ชื่อลูกค้า"
        Me.Col_Customer.Name = "Col_Customer"
        Me.Col_Customer.ReadOnly = True
        Me.Col_Customer.Width = 150
        '
        'Col_status
        '
        Me.Col_status.DataPropertyName = "Process_Status"
        Me.Col_status.HeaderText = "สถานะ"
        Me.Col_status.Name = "Col_status"
        Me.Col_status.ReadOnly = True
        Me.Col_status.Width = 80
        '
        'Col_StatusId
        '
        Me.Col_StatusId.DataPropertyName = "status_id"
        Me.Col_StatusId.HeaderText = "Status_Id"
        Me.Col_StatusId.Name = "Col_StatusId"
        Me.Col_StatusId.ReadOnly = True
        Me.Col_StatusId.Visible = False
        '
        'Col_Money
        '
        Me.Col_Money.DataPropertyName = "Total_Amount"
        DataGridViewCellStyle4.Format = "N2"
        Me.Col_Money.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col_Money.HeaderText = "ราคารวม"
        Me.Col_Money.Name = "Col_Money"
        Me.Col_Money.ReadOnly = True
        '
        'Col_remark
        '
        Me.Col_remark.DataPropertyName = "remark"
        Me.Col_remark.HeaderText = "หมายเหตุ"
        Me.Col_remark.Name = "Col_remark"
        Me.Col_remark.ReadOnly = True
        Me.Col_remark.Width = 150
        '
        'Col_addby
        '
        Me.Col_addby.DataPropertyName = "add_by"
        Me.Col_addby.HeaderText = "สร้างโดย"
        Me.Col_addby.Name = "Col_addby"
        Me.Col_addby.ReadOnly = True
        Me.Col_addby.Width = 80
        '
        'Col_System_Index
        '
        Me.Col_System_Index.DataPropertyName = "Memo_Index"
        Me.Col_System_Index.HeaderText = "Memo_Index"
        Me.Col_System_Index.Name = "Col_System_Index"
        Me.Col_System_Index.ReadOnly = True
        Me.Col_System_Index.Visible = False
        '
        'Col_Customer_Index
        '
        Me.Col_Customer_Index.DataPropertyName = "Customer_Index"
        Me.Col_Customer_Index.HeaderText = "Customer_Index"
        Me.Col_Customer_Index.Name = "Col_Customer_Index"
        Me.Col_Customer_Index.ReadOnly = True
        Me.Col_Customer_Index.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkActive)
        Me.GroupBox2.Controls.Add(Me.lblDocumentType)
        Me.GroupBox2.Controls.Add(Me.cboDocumentType)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cboDocumentStatus)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 297)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 131)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "กรองเอกสาร"
        '
        'ChkActive
        '
        Me.ChkActive.AutoSize = True
        Me.ChkActive.Checked = True
        Me.ChkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkActive.Location = New System.Drawing.Point(8, 105)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Size = New System.Drawing.Size(61, 17)
        Me.ChkActive.TabIndex = 308
        Me.ChkActive.Text = "งานค้าง"
        Me.ChkActive.UseVisualStyleBackColor = True
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.Location = New System.Drawing.Point(7, 16)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(124, 17)
        Me.lblDocumentType.TabIndex = 305
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        Me.lblDocumentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(8, 36)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(128, 21)
        Me.cboDocumentType.TabIndex = 304
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "สถานะเอกสาร"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(8, 78)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(128, 21)
        Me.cboDocumentStatus.TabIndex = 1
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(147, 607)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 19
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(157, 16)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 20
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.chkServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.cboServiceCharge)
        Me.GroupBox3.Controls.Add(Me.chkStorageCharge)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 434)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(138, 120)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "การคิดเงินตามลูกค้า"
        '
        'cboServiceChargeGroup
        '
        Me.cboServiceChargeGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceChargeGroup.Enabled = False
        Me.cboServiceChargeGroup.FormattingEnabled = True
        Me.cboServiceChargeGroup.Location = New System.Drawing.Point(4, 92)
        Me.cboServiceChargeGroup.Name = "cboServiceChargeGroup"
        Me.cboServiceChargeGroup.Size = New System.Drawing.Size(128, 21)
        Me.cboServiceChargeGroup.TabIndex = 286
        '
        'chkServiceChargeGroup
        '
        Me.chkServiceChargeGroup.AutoSize = True
        Me.chkServiceChargeGroup.Location = New System.Drawing.Point(4, 69)
        Me.chkServiceChargeGroup.Name = "chkServiceChargeGroup"
        Me.chkServiceChargeGroup.Size = New System.Drawing.Size(97, 17)
        Me.chkServiceChargeGroup.TabIndex = 1
        Me.chkServiceChargeGroup.Text = "Service Group."
        Me.chkServiceChargeGroup.UseVisualStyleBackColor = True
        '
        'cboServiceCharge
        '
        Me.cboServiceCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceCharge.Enabled = False
        Me.cboServiceCharge.FormattingEnabled = True
        Me.cboServiceCharge.Location = New System.Drawing.Point(4, 42)
        Me.cboServiceCharge.Name = "cboServiceCharge"
        Me.cboServiceCharge.Size = New System.Drawing.Size(128, 21)
        Me.cboServiceCharge.TabIndex = 285
        '
        'chkStorageCharge
        '
        Me.chkStorageCharge.AutoSize = True
        Me.chkStorageCharge.Location = New System.Drawing.Point(6, 19)
        Me.chkStorageCharge.Name = "chkStorageCharge"
        Me.chkStorageCharge.Size = New System.Drawing.Size(102, 17)
        Me.chkStorageCharge.TabIndex = 0
        Me.chkStorageCharge.Text = "Service Charge."
        Me.chkStorageCharge.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(659, 628)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 17)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "แสดงรายการ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttopView
        '
        Me.txttopView.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txttopView.Location = New System.Drawing.Point(814, 628)
        Me.txttopView.MaxLength = 50
        Me.txttopView.Name = "txttopView"
        Me.txttopView.Size = New System.Drawing.Size(67, 20)
        Me.txttopView.TabIndex = 26
        Me.txttopView.Text = "40"
        '
        'btnConfirm
        '
        Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfirm.Image = My.Resources.Resources.ยืนยันรายการ
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(376, 628)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(107, 38)
        Me.btnConfirm.TabIndex = 18
        Me.btnConfirm.Text = "     ยืนยันรายการ"
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(150, 695)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "       ยกเลิกเอกสาร"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(887, 628)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 17
        Me.btnExit.Text = "  ปิด"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(263, 628)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit.TabIndex = 13
        Me.btnEdit.Text = "แก้ไขรายการ"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(150, 628)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 38)
        Me.btnAdd.TabIndex = 12
        Me.btnAdd.Text = "    เพิ่มรายการ"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'frmMemoView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 736)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txttopView)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbCondition)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.grdMemoItem)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmMemoView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Memo View"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.grdMemoItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBegindate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblto As System.Windows.Forms.Label
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents radCusName As System.Windows.Forms.RadioButton
    Friend WithEvents radNo As System.Windows.Forms.RadioButton
    Friend WithEvents radDate As System.Windows.Forms.RadioButton
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents grdMemoItem As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents ChkActive As System.Windows.Forms.CheckBox
    Friend WithEvents btnPop_Search As System.Windows.Forms.Button
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents radStr1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkStorageCharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkServiceChargeGroup As System.Windows.Forms.CheckBox
    Friend WithEvents cboServiceCharge As System.Windows.Forms.ComboBox
    Friend WithEvents cboServiceChargeGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttopView As System.Windows.Forms.TextBox
    Friend WithEvents ChkAmount As System.Windows.Forms.CheckBox
    Friend WithEvents Col_Chk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Document_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentType_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_StatusId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Money As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_addby As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
