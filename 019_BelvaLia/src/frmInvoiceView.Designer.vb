<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoiceView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoiceView))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.pnLeftmenu = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cboServiceChargeGroup = New System.Windows.Forms.ComboBox
        Me.chkServiceChargeGroup = New System.Windows.Forms.CheckBox
        Me.cboServiceCharge = New System.Windows.Forms.ComboBox
        Me.chkStorageCharge = New System.Windows.Forms.CheckBox
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.radMemo = New System.Windows.Forms.RadioButton
        Me.btnPop_Search = New System.Windows.Forms.Button
        Me.radCusName = New System.Windows.Forms.RadioButton
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtpBegindate = New System.Windows.Forms.DateTimePicker
        Me.lblto = New System.Windows.Forms.Label
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.radNo = New System.Windows.Forms.RadioButton
        Me.radDate = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ChkActive = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.grdInvoiceItem = New System.Windows.Forms.DataGridView
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnPayment = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txttopView = New System.Windows.Forms.TextBox
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_InvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Shipping = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_StatusID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMoney = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colAddby = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Invoice_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDetail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnLeftmenu.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdInvoiceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.GroupBox3)
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Controls.Add(Me.GroupBox1)
        Me.pnLeftmenu.Controls.Add(Me.GroupBox2)
        Me.pnLeftmenu.Location = New System.Drawing.Point(0, 7)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(152, 592)
        Me.pnLeftmenu.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.chkServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.cboServiceCharge)
        Me.GroupBox3.Controls.Add(Me.chkStorageCharge)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 354)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(138, 120)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ประเภทคิดเงินตามลูกค้า"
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
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.radMemo)
        Me.gbCondition.Controls.Add(Me.btnPop_Search)
        Me.gbCondition.Controls.Add(Me.radCusName)
        Me.gbCondition.Controls.Add(Me.dtpEndDate)
        Me.gbCondition.Controls.Add(Me.dtpBegindate)
        Me.gbCondition.Controls.Add(Me.lblto)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.radNo)
        Me.gbCondition.Controls.Add(Me.radDate)
        Me.gbCondition.Location = New System.Drawing.Point(7, 2)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(142, 246)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไขค้นหา"
        '
        'radMemo
        '
        Me.radMemo.AutoSize = True
        Me.radMemo.Location = New System.Drawing.Point(14, 88)
        Me.radMemo.Name = "radMemo"
        Me.radMemo.Size = New System.Drawing.Size(84, 17)
        Me.radMemo.TabIndex = 18
        Me.radMemo.Text = "เลขที่เอกสาร"
        Me.radMemo.UseVisualStyleBackColor = True
        '
        'btnPop_Search
        '
        Me.btnPop_Search.Location = New System.Drawing.Point(110, 63)
        Me.btnPop_Search.Name = "btnPop_Search"
        Me.btnPop_Search.Size = New System.Drawing.Size(24, 23)
        Me.btnPop_Search.TabIndex = 17
        Me.btnPop_Search.Text = "..."
        Me.btnPop_Search.UseVisualStyleBackColor = True
        Me.btnPop_Search.Visible = False
        '
        'radCusName
        '
        Me.radCusName.AutoSize = True
        Me.radCusName.Location = New System.Drawing.Point(14, 65)
        Me.radCusName.Name = "radCusName"
        Me.radCusName.Size = New System.Drawing.Size(50, 17)
        Me.radCusName.TabIndex = 16
        Me.radCusName.Text = "ลูกค้า"
        Me.radCusName.UseVisualStyleBackColor = True
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(10, 173)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpEndDate.TabIndex = 5
        '
        'dtpBegindate
        '
        Me.dtpBegindate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBegindate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBegindate.Location = New System.Drawing.Point(10, 131)
        Me.dtpBegindate.Name = "dtpBegindate"
        Me.dtpBegindate.Size = New System.Drawing.Size(120, 20)
        Me.dtpBegindate.TabIndex = 4
        '
        'lblto
        '
        Me.lblto.AutoSize = True
        Me.lblto.Location = New System.Drawing.Point(49, 154)
        Me.lblto.Name = "lblto"
        Me.lblto.Size = New System.Drawing.Size(19, 13)
        Me.lblto.TabIndex = 14
        Me.lblto.Text = "ถึง"
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(10, 131)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(118, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(16, 199)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "  ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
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
        Me.GroupBox1.Location = New System.Drawing.Point(7, 481)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(142, 102)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "รายงาน"
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(25, 53)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 38)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "  พิมพ์"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cboPrint
        '
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Items.AddRange(New Object() {"รายงานใบแจ้งหนี้ตามผู้รับ", "รายงานใบแจ้งหนี้ตามลูกค้า", "รายงานใบเสร็จรับเงิน", "รายงานสรุปค่าฝาก"})
        Me.cboPrint.Location = New System.Drawing.Point(4, 26)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(136, 21)
        Me.cboPrint.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkActive)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cboDocumentStatus)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 258)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 90)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "กรองเอกสาร"
        '
        'ChkActive
        '
        Me.ChkActive.AutoSize = True
        Me.ChkActive.Checked = True
        Me.ChkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkActive.Location = New System.Drawing.Point(10, 62)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Size = New System.Drawing.Size(61, 17)
        Me.ChkActive.TabIndex = 14
        Me.ChkActive.Text = "งานค้าง"
        Me.ChkActive.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "สถานะเอกสาร"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(7, 35)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(128, 21)
        Me.cboDocumentStatus.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(39, 658)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ประเภทเอกสาร"
        Me.Label4.Visible = False
        '
        'grdInvoiceItem
        '
        Me.grdInvoiceItem.AllowUserToAddRows = False
        Me.grdInvoiceItem.AllowUserToDeleteRows = False
        Me.grdInvoiceItem.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdInvoiceItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdInvoiceItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdInvoiceItem.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdInvoiceItem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdInvoiceItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.col_InvoiceNo, Me.colDate, Me.Col_Customer, Me.Col_Customer_Shipping, Me.colStatus, Me.Col_StatusID, Me.colMoney, Me.colAddby, Me.col_Invoice_index, Me.colDetail})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdInvoiceItem.DefaultCellStyle = DataGridViewCellStyle6
        Me.grdInvoiceItem.Location = New System.Drawing.Point(158, 7)
        Me.grdInvoiceItem.Name = "grdInvoiceItem"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdInvoiceItem.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdInvoiceItem.RowHeadersVisible = False
        Me.grdInvoiceItem.Size = New System.Drawing.Size(850, 592)
        Me.grdInvoiceItem.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(901, 605)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "  ปิด(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(271, 605)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit.TabIndex = 3
        Me.btnEdit.Text = "   แก้ไขรายการ(F2)"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(158, 605)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 38)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "    เพิ่มรายการ(F4)"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnPayment
        '
        Me.btnPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnPayment.Image = CType(resources.GetObject("btnPayment.Image"), System.Drawing.Image)
        Me.btnPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPayment.Location = New System.Drawing.Point(497, 605)
        Me.btnPayment.Name = "btnPayment"
        Me.btnPayment.Size = New System.Drawing.Size(107, 38)
        Me.btnPayment.TabIndex = 5
        Me.btnPayment.Text = "    จ่ายเงิน"
        Me.btnPayment.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(19, 674)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "ยกเลิกเอกสาร"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบประกอบสินค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 140
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "วันที่"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "ประเภทการประกอบ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "ลูกค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 220
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "จำนวนเงิน"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "การชำระเงิน"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'btnConfirm
        '
        Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfirm.Image = Global.BelvaLia.My.Resources.Resources.ยืนยันรายการ
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(384, 605)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(107, 38)
        Me.btnConfirm.TabIndex = 101
        Me.btnConfirm.Text = "      ยืนยันรายการ"
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(164, 11)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 102
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(685, 617)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 17)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "แสดงรายการ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttopView
        '
        Me.txttopView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttopView.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txttopView.Location = New System.Drawing.Point(815, 613)
        Me.txttopView.MaxLength = 50
        Me.txttopView.Name = "txttopView"
        Me.txttopView.Size = New System.Drawing.Size(67, 20)
        Me.txttopView.TabIndex = 104
        Me.txttopView.Text = "40"
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkSelect.Width = 25
        '
        'col_InvoiceNo
        '
        Me.col_InvoiceNo.DataPropertyName = "Invoice_No"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_InvoiceNo.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_InvoiceNo.Frozen = True
        Me.col_InvoiceNo.HeaderText = "เลขที่ใบแจ้งหนี้"
        Me.col_InvoiceNo.Name = "col_InvoiceNo"
        Me.col_InvoiceNo.ReadOnly = True
        Me.col_InvoiceNo.Width = 120
        '
        'colDate
        '
        Me.colDate.DataPropertyName = "Invoice_Date"
        DataGridViewCellStyle5.Format = "dd/MM/yyyy"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.colDate.DefaultCellStyle = DataGridViewCellStyle5
        Me.colDate.HeaderText = "วันที่ออก"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        Me.colDate.Width = 120
        '
        'Col_Customer
        '
        Me.Col_Customer.DataPropertyName = "Customer_Name"
        Me.Col_Customer.HeaderText = "ชื่อลูกค้า"
        Me.Col_Customer.Name = "Col_Customer"
        Me.Col_Customer.ReadOnly = True
        Me.Col_Customer.Width = 150
        '
        'Col_Customer_Shipping
        '
        Me.Col_Customer_Shipping.DataPropertyName = "Shipping_Name"
        Me.Col_Customer_Shipping.HeaderText = "ผู้รับ"
        Me.Col_Customer_Shipping.Name = "Col_Customer_Shipping"
        Me.Col_Customer_Shipping.ReadOnly = True
        Me.Col_Customer_Shipping.Width = 150
        '
        'colStatus
        '
        Me.colStatus.DataPropertyName = "Description"
        Me.colStatus.HeaderText = "สถานะ"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.ReadOnly = True
        Me.colStatus.Width = 80
        '
        'Col_StatusID
        '
        Me.Col_StatusID.DataPropertyName = "Status"
        Me.Col_StatusID.HeaderText = "StatusID"
        Me.Col_StatusID.Name = "Col_StatusID"
        Me.Col_StatusID.ReadOnly = True
        Me.Col_StatusID.Visible = False
        '
        'colMoney
        '
        Me.colMoney.DataPropertyName = "Amount"
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.colMoney.DefaultCellStyle = DataGridViewCellStyle8
        Me.colMoney.HeaderText = "จำนวนเงิน"
        Me.colMoney.Name = "colMoney"
        Me.colMoney.ReadOnly = True
        '
        'colAddby
        '
        Me.colAddby.DataPropertyName = "add_by"
        Me.colAddby.HeaderText = "ธุระการ"
        Me.colAddby.Name = "colAddby"
        Me.colAddby.ReadOnly = True
        Me.colAddby.Width = 80
        '
        'col_Invoice_index
        '
        Me.col_Invoice_index.DataPropertyName = "Invoice_index"
        Me.col_Invoice_index.HeaderText = "Invoice_index"
        Me.col_Invoice_index.Name = "col_Invoice_index"
        Me.col_Invoice_index.ReadOnly = True
        Me.col_Invoice_index.Visible = False
        '
        'colDetail
        '
        Me.colDetail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDetail.DataPropertyName = "Remark"
        Me.colDetail.HeaderText = "หมายเหตุ"
        Me.colDetail.Name = "colDetail"
        Me.colDetail.ReadOnly = True
        '
        'frmInvoiceView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 746)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txttopView)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnPayment)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.grdInvoiceItem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmInvoiceView"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ใบแจ้งหนี้วางบิล"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnLeftmenu.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdInvoiceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lblto As System.Windows.Forms.Label
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents radNo As System.Windows.Forms.RadioButton
    Friend WithEvents radDate As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents grdInvoiceItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnPayment As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBegindate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChkActive As System.Windows.Forms.CheckBox
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboServiceChargeGroup As System.Windows.Forms.ComboBox
    Friend WithEvents chkServiceChargeGroup As System.Windows.Forms.CheckBox
    Friend WithEvents cboServiceCharge As System.Windows.Forms.ComboBox
    Friend WithEvents chkStorageCharge As System.Windows.Forms.CheckBox
    Friend WithEvents btnPop_Search As System.Windows.Forms.Button
    Friend WithEvents radCusName As System.Windows.Forms.RadioButton
    Friend WithEvents radMemo As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttopView As System.Windows.Forms.TextBox
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_InvoiceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Shipping As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_StatusID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMoney As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAddby As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Invoice_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDetail As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
