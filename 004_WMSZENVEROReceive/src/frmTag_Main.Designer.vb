<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTag_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTag_Main))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnExit = New System.Windows.Forms.Button
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.pnLeftmenu = New System.Windows.Forms.Panel
        Me.gbFilter = New System.Windows.Forms.GroupBox
        Me.lblFilterStatus = New System.Windows.Forms.Label
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.lb_to = New System.Windows.Forms.Label
        Me.dateEnd = New System.Windows.Forms.DateTimePicker
        Me.rdbOrder_No = New System.Windows.Forms.RadioButton
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.rdbSupplier = New System.Windows.Forms.RadioButton
        Me.btnSearch = New System.Windows.Forms.Button
        Me.rdb_Sku = New System.Windows.Forms.RadioButton
        Me.rdbProduct = New System.Windows.Forms.RadioButton
        Me.rdbTag_No = New System.Windows.Forms.RadioButton
        Me.rdbOrder_Date = New System.Windows.Forms.RadioButton
        Me.rdbCustomer = New System.Windows.Forms.RadioButton
        Me.rdbReferent = New System.Windows.Forms.RadioButton
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnEditTAG = New System.Windows.Forms.Button
        Me.btnNewTAG = New System.Windows.Forms.Button
        Me.grdTag = New System.Windows.Forms.DataGridView
        Me.btn_ReportTAG = New System.Windows.Forms.Button
        Me.btnSaveTag = New System.Windows.Forms.Button
        Me.btnPrintTagIn = New System.Windows.Forms.Button
        Me.btnPrint_StickerTag = New System.Windows.Forms.Button
        Me.txtOrderDate = New System.Windows.Forms.TextBox
        Me.txtOrderNo = New System.Windows.Forms.TextBox
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.lblOrderNo = New System.Windows.Forms.Label
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblOrderDate = New System.Windows.Forms.Label
        Me.txtTAGCount = New System.Windows.Forms.TextBox
        Me.lblTAGCount = New System.Windows.Forms.Label
        Me.lblItem1 = New System.Windows.Forms.Label
        Me.txtSupplier = New System.Windows.Forms.TextBox
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.ChkAll = New System.Windows.Forms.CheckBox
        Me.grbOrder = New System.Windows.Forms.GroupBox
        Me.grbTag = New System.Windows.Forms.GroupBox
        Me.btnAutoGenTag = New System.Windows.Forms.Button
        Me.gbPrintReport = New System.Windows.Forms.GroupBox
        Me.btn_Print = New System.Windows.Forms.Button
        Me.lblSelectReport = New System.Windows.Forms.Label
        Me.cbPrint = New System.Windows.Forms.ComboBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_Print_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TAG_NO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TAG_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_str1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_QTY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_OrderStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PO_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_JobNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref_No3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CCR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Tag_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Add_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Add_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnLeftmenu.SuspendLayout()
        Me.gbFilter.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        CType(Me.grdTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbOrder.SuspendLayout()
        Me.grbTag.SuspendLayout()
        Me.gbPrintReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(834, 568)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 13
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(158, 550)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 7
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.gbFilter)
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Controls.Add(Me.rdbReferent)
        Me.pnLeftmenu.Location = New System.Drawing.Point(7, 7)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(143, 364)
        Me.pnLeftmenu.TabIndex = 0
        '
        'gbFilter
        '
        Me.gbFilter.Controls.Add(Me.lblFilterStatus)
        Me.gbFilter.Controls.Add(Me.cboDocumentStatus)
        Me.gbFilter.Location = New System.Drawing.Point(6, 302)
        Me.gbFilter.Name = "gbFilter"
        Me.gbFilter.Size = New System.Drawing.Size(131, 57)
        Me.gbFilter.TabIndex = 2
        Me.gbFilter.TabStop = False
        Me.gbFilter.Text = "กรองรายการ"
        '
        'lblFilterStatus
        '
        Me.lblFilterStatus.AutoSize = True
        Me.lblFilterStatus.Location = New System.Drawing.Point(11, 15)
        Me.lblFilterStatus.Name = "lblFilterStatus"
        Me.lblFilterStatus.Size = New System.Drawing.Size(73, 13)
        Me.lblFilterStatus.TabIndex = 0
        Me.lblFilterStatus.Text = "สถานะเอกสาร"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(15, 31)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(100, 21)
        Me.cboDocumentStatus.TabIndex = 1
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.lb_to)
        Me.gbCondition.Controls.Add(Me.dateEnd)
        Me.gbCondition.Controls.Add(Me.rdbOrder_No)
        Me.gbCondition.Controls.Add(Me.dtpDate)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.rdbSupplier)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.rdb_Sku)
        Me.gbCondition.Controls.Add(Me.rdbProduct)
        Me.gbCondition.Controls.Add(Me.rdbTag_No)
        Me.gbCondition.Controls.Add(Me.rdbOrder_Date)
        Me.gbCondition.Controls.Add(Me.rdbCustomer)
        Me.gbCondition.Location = New System.Drawing.Point(6, 4)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(131, 297)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'lb_to
        '
        Me.lb_to.AutoSize = True
        Me.lb_to.Location = New System.Drawing.Point(50, 204)
        Me.lb_to.Name = "lb_to"
        Me.lb_to.Size = New System.Drawing.Size(19, 13)
        Me.lb_to.TabIndex = 8
        Me.lb_to.Text = "ถึง"
        Me.lb_to.Visible = False
        '
        'dateEnd
        '
        Me.dateEnd.CustomFormat = "dd/MM/yyy"
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateEnd.Location = New System.Drawing.Point(13, 220)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(100, 20)
        Me.dateEnd.TabIndex = 9
        Me.dateEnd.Visible = False
        '
        'rdbOrder_No
        '
        Me.rdbOrder_No.AutoSize = True
        Me.rdbOrder_No.Checked = True
        Me.rdbOrder_No.Location = New System.Drawing.Point(14, 19)
        Me.rdbOrder_No.Name = "rdbOrder_No"
        Me.rdbOrder_No.Size = New System.Drawing.Size(101, 17)
        Me.rdbOrder_No.TabIndex = 0
        Me.rdbOrder_No.TabStop = True
        Me.rdbOrder_No.Text = "เลขที่ใบรับสินค้า"
        Me.rdbOrder_No.UseVisualStyleBackColor = True
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(14, 181)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpDate.TabIndex = 7
        Me.dtpDate.Visible = False
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(13, 181)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'rdbSupplier
        '
        Me.rdbSupplier.AutoSize = True
        Me.rdbSupplier.Location = New System.Drawing.Point(14, 157)
        Me.rdbSupplier.Name = "rdbSupplier"
        Me.rdbSupplier.Size = New System.Drawing.Size(63, 17)
        Me.rdbSupplier.TabIndex = 6
        Me.rdbSupplier.Text = "ชื่อผู้ขาย"
        Me.rdbSupplier.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(13, 246)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rdb_Sku
        '
        Me.rdb_Sku.AutoSize = True
        Me.rdb_Sku.Location = New System.Drawing.Point(14, 88)
        Me.rdb_Sku.Name = "rdb_Sku"
        Me.rdb_Sku.Size = New System.Drawing.Size(69, 17)
        Me.rdb_Sku.TabIndex = 3
        Me.rdb_Sku.Text = "รหัส SKU"
        Me.rdb_Sku.UseVisualStyleBackColor = True
        '
        'rdbProduct
        '
        Me.rdbProduct.AutoSize = True
        Me.rdbProduct.Location = New System.Drawing.Point(14, 111)
        Me.rdbProduct.Name = "rdbProduct"
        Me.rdbProduct.Size = New System.Drawing.Size(64, 17)
        Me.rdbProduct.TabIndex = 4
        Me.rdbProduct.Text = "ชื่อสินค้า"
        Me.rdbProduct.UseVisualStyleBackColor = True
        '
        'rdbTag_No
        '
        Me.rdbTag_No.AutoSize = True
        Me.rdbTag_No.Location = New System.Drawing.Point(14, 65)
        Me.rdbTag_No.Name = "rdbTag_No"
        Me.rdbTag_No.Size = New System.Drawing.Size(74, 17)
        Me.rdbTag_No.TabIndex = 2
        Me.rdbTag_No.Text = "เลขที่ TAG"
        Me.rdbTag_No.UseVisualStyleBackColor = True
        '
        'rdbOrder_Date
        '
        Me.rdbOrder_Date.AutoSize = True
        Me.rdbOrder_Date.Location = New System.Drawing.Point(14, 41)
        Me.rdbOrder_Date.Name = "rdbOrder_Date"
        Me.rdbOrder_Date.Size = New System.Drawing.Size(85, 17)
        Me.rdbOrder_Date.TabIndex = 1
        Me.rdbOrder_Date.Text = "วันที่รับสินค้า"
        Me.rdbOrder_Date.UseVisualStyleBackColor = True
        '
        'rdbCustomer
        '
        Me.rdbCustomer.AutoSize = True
        Me.rdbCustomer.Location = New System.Drawing.Point(14, 134)
        Me.rdbCustomer.Name = "rdbCustomer"
        Me.rdbCustomer.Size = New System.Drawing.Size(63, 17)
        Me.rdbCustomer.TabIndex = 5
        Me.rdbCustomer.Text = "ชื่อลูกค้า"
        Me.rdbCustomer.UseVisualStyleBackColor = True
        '
        'rdbReferent
        '
        Me.rdbReferent.AutoSize = True
        Me.rdbReferent.Location = New System.Drawing.Point(21, 259)
        Me.rdbReferent.Name = "rdbReferent"
        Me.rdbReferent.Size = New System.Drawing.Size(111, 17)
        Me.rdbReferent.TabIndex = 1
        Me.rdbReferent.Text = "เลขที่เอกสารอ้างอิง"
        Me.rdbReferent.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(497, 568)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnEditTAG
        '
        Me.btnEditTAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEditTAG.Image = CType(resources.GetObject("btnEditTAG.Image"), System.Drawing.Image)
        Me.btnEditTAG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTAG.Location = New System.Drawing.Point(388, 568)
        Me.btnEditTAG.Name = "btnEditTAG"
        Me.btnEditTAG.Size = New System.Drawing.Size(107, 38)
        Me.btnEditTAG.TabIndex = 10
        Me.btnEditTAG.Text = "แก้ไข"
        Me.btnEditTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditTAG.UseVisualStyleBackColor = True
        '
        'btnNewTAG
        '
        Me.btnNewTAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnNewTAG.Image = CType(resources.GetObject("btnNewTAG.Image"), System.Drawing.Image)
        Me.btnNewTAG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewTAG.Location = New System.Drawing.Point(155, 568)
        Me.btnNewTAG.Name = "btnNewTAG"
        Me.btnNewTAG.Size = New System.Drawing.Size(107, 38)
        Me.btnNewTAG.TabIndex = 8
        Me.btnNewTAG.Text = "เพิ่ม"
        Me.btnNewTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNewTAG.UseVisualStyleBackColor = True
        '
        'grdTag
        '
        Me.grdTag.AllowUserToAddRows = False
        Me.grdTag.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdTag.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdTag.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTag.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdTag.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTag.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.Col_Print_Status, Me.col_TAG_NO, Me.col_TAG_Index, Me.col_sku_ID, Me.col_str1, Me.Col_Plot, Me.col_QTY, Me.col_Status, Me.col_Location_Alias, Me.col_weight, Me.col_volume, Me.col_Order_No, Me.Col_Order_Date, Me.col_Order_Index, Me.Col_Customer_Name, Me.Col_Supplier, Me.Col_Ref_2, Me.Pallet_No, Me.col_OrderStatus, Me.Col_PO_No, Me.Col_JobNo, Me.Col_Ref_No3, Me.Col_CCR, Me.col_Tag_Status, Me.col_Add_By, Me.col_Add_Date})
        Me.grdTag.Location = New System.Drawing.Point(9, 39)
        Me.grdTag.MultiSelect = False
        Me.grdTag.Name = "grdTag"
        Me.grdTag.RowHeadersVisible = False
        Me.grdTag.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdTag.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTag.Size = New System.Drawing.Size(770, 411)
        Me.grdTag.TabIndex = 1
        '
        'btn_ReportTAG
        '
        Me.btn_ReportTAG.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btn_ReportTAG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ReportTAG.Location = New System.Drawing.Point(20, 573)
        Me.btn_ReportTAG.Name = "btn_ReportTAG"
        Me.btn_ReportTAG.Size = New System.Drawing.Size(107, 38)
        Me.btn_ReportTAG.TabIndex = 6
        Me.btn_ReportTAG.Text = "รายงาน TAG"
        Me.btn_ReportTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ReportTAG.UseVisualStyleBackColor = True
        Me.btn_ReportTAG.Visible = False
        '
        'btnSaveTag
        '
        Me.btnSaveTag.Image = My.Resources.Resources.จัดเก็บเข้าคลัง
        Me.btnSaveTag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveTag.Location = New System.Drawing.Point(610, 568)
        Me.btnSaveTag.Name = "btnSaveTag"
        Me.btnSaveTag.Size = New System.Drawing.Size(107, 38)
        Me.btnSaveTag.TabIndex = 12
        Me.btnSaveTag.Text = "จัดเก็บ"
        Me.btnSaveTag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveTag.UseVisualStyleBackColor = True
        '
        'btnPrintTagIn
        '
        Me.btnPrintTagIn.Image = My.Resources.Resources.print
        Me.btnPrintTagIn.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnPrintTagIn.Location = New System.Drawing.Point(20, 529)
        Me.btnPrintTagIn.Name = "btnPrintTagIn"
        Me.btnPrintTagIn.Size = New System.Drawing.Size(107, 38)
        Me.btnPrintTagIn.TabIndex = 5
        Me.btnPrintTagIn.Text = "พิมพ์ TAG"
        Me.btnPrintTagIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintTagIn.UseVisualStyleBackColor = True
        '
        'btnPrint_StickerTag
        '
        Me.btnPrint_StickerTag.Image = My.Resources.Resources.print
        Me.btnPrint_StickerTag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint_StickerTag.Location = New System.Drawing.Point(20, 485)
        Me.btnPrint_StickerTag.Name = "btnPrint_StickerTag"
        Me.btnPrint_StickerTag.Size = New System.Drawing.Size(107, 38)
        Me.btnPrint_StickerTag.TabIndex = 4
        Me.btnPrint_StickerTag.Text = "TAG Sticker"
        Me.btnPrint_StickerTag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint_StickerTag.UseVisualStyleBackColor = True
        '
        'txtOrderDate
        '
        Me.txtOrderDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrderDate.Location = New System.Drawing.Point(103, 43)
        Me.txtOrderDate.Name = "txtOrderDate"
        Me.txtOrderDate.ReadOnly = True
        Me.txtOrderDate.Size = New System.Drawing.Size(155, 20)
        Me.txtOrderDate.TabIndex = 5
        '
        'txtOrderNo
        '
        Me.txtOrderNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrderNo.Location = New System.Drawing.Point(103, 19)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.ReadOnly = True
        Me.txtOrderNo.Size = New System.Drawing.Size(155, 20)
        Me.txtOrderNo.TabIndex = 1
        '
        'txtCustomer
        '
        Me.txtCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer.Location = New System.Drawing.Point(320, 19)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(268, 20)
        Me.txtCustomer.TabIndex = 3
        '
        'lblOrderNo
        '
        Me.lblOrderNo.Location = New System.Drawing.Point(6, 19)
        Me.lblOrderNo.Name = "lblOrderNo"
        Me.lblOrderNo.Size = New System.Drawing.Size(93, 18)
        Me.lblOrderNo.TabIndex = 0
        Me.lblOrderNo.Text = "เลขที่ใบรับสินค้า"
        Me.lblOrderNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCustomer
        '
        Me.lblCustomer.Location = New System.Drawing.Point(268, 20)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(45, 17)
        Me.lblCustomer.TabIndex = 2
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrderDate
        '
        Me.lblOrderDate.Location = New System.Drawing.Point(21, 44)
        Me.lblOrderDate.Name = "lblOrderDate"
        Me.lblOrderDate.Size = New System.Drawing.Size(76, 16)
        Me.lblOrderDate.TabIndex = 4
        Me.lblOrderDate.Text = "วันที่รับสินค้า"
        Me.lblOrderDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTAGCount
        '
        Me.txtTAGCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTAGCount.Location = New System.Drawing.Point(675, 19)
        Me.txtTAGCount.Name = "txtTAGCount"
        Me.txtTAGCount.ReadOnly = True
        Me.txtTAGCount.Size = New System.Drawing.Size(57, 20)
        Me.txtTAGCount.TabIndex = 9
        '
        'lblTAGCount
        '
        Me.lblTAGCount.Location = New System.Drawing.Point(589, 24)
        Me.lblTAGCount.Name = "lblTAGCount"
        Me.lblTAGCount.Size = New System.Drawing.Size(79, 13)
        Me.lblTAGCount.TabIndex = 8
        Me.lblTAGCount.Text = "จำนวน TAG"
        Me.lblTAGCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblItem1
        '
        Me.lblItem1.Location = New System.Drawing.Point(741, 24)
        Me.lblItem1.Name = "lblItem1"
        Me.lblItem1.Size = New System.Drawing.Size(20, 13)
        Me.lblItem1.TabIndex = 10
        Me.lblItem1.Text = "ใบ"
        Me.lblItem1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSupplier
        '
        Me.txtSupplier.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier.Location = New System.Drawing.Point(320, 43)
        Me.txtSupplier.Name = "txtSupplier"
        Me.txtSupplier.ReadOnly = True
        Me.txtSupplier.Size = New System.Drawing.Size(268, 20)
        Me.txtSupplier.TabIndex = 7
        '
        'lblSupplier
        '
        Me.lblSupplier.Location = New System.Drawing.Point(270, 44)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(41, 16)
        Me.lblSupplier.TabIndex = 6
        Me.lblSupplier.Text = "ผู้ขาย"
        Me.lblSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(9, 19)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(83, 17)
        Me.ChkAll.TabIndex = 0
        Me.ChkAll.Text = "เลือกทั้งหมด"
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'grbOrder
        '
        Me.grbOrder.Controls.Add(Me.txtOrderNo)
        Me.grbOrder.Controls.Add(Me.lblOrderDate)
        Me.grbOrder.Controls.Add(Me.lblItem1)
        Me.grbOrder.Controls.Add(Me.txtSupplier)
        Me.grbOrder.Controls.Add(Me.txtTAGCount)
        Me.grbOrder.Controls.Add(Me.lblCustomer)
        Me.grbOrder.Controls.Add(Me.lblTAGCount)
        Me.grbOrder.Controls.Add(Me.lblSupplier)
        Me.grbOrder.Controls.Add(Me.lblOrderNo)
        Me.grbOrder.Controls.Add(Me.txtCustomer)
        Me.grbOrder.Controls.Add(Me.txtOrderDate)
        Me.grbOrder.Location = New System.Drawing.Point(156, 7)
        Me.grbOrder.Name = "grbOrder"
        Me.grbOrder.Size = New System.Drawing.Size(785, 69)
        Me.grbOrder.TabIndex = 1
        Me.grbOrder.TabStop = False
        Me.grbOrder.Text = "ข้อมูลใบรับสินค้า"
        '
        'grbTag
        '
        Me.grbTag.Controls.Add(Me.ChkAll)
        Me.grbTag.Controls.Add(Me.grdTag)
        Me.grbTag.Location = New System.Drawing.Point(156, 82)
        Me.grbTag.Name = "grbTag"
        Me.grbTag.Size = New System.Drawing.Size(785, 456)
        Me.grbTag.TabIndex = 2
        Me.grbTag.TabStop = False
        Me.grbTag.Text = "รายการ TAG"
        '
        'btnAutoGenTag
        '
        Me.btnAutoGenTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAutoGenTag.Image = CType(resources.GetObject("btnAutoGenTag.Image"), System.Drawing.Image)
        Me.btnAutoGenTag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoGenTag.Location = New System.Drawing.Point(264, 568)
        Me.btnAutoGenTag.Name = "btnAutoGenTag"
        Me.btnAutoGenTag.Size = New System.Drawing.Size(122, 38)
        Me.btnAutoGenTag.TabIndex = 9
        Me.btnAutoGenTag.Text = "สร้าง TAG  อัตโนมัติ"
        Me.btnAutoGenTag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAutoGenTag.UseVisualStyleBackColor = True
        '
        'gbPrintReport
        '
        Me.gbPrintReport.Controls.Add(Me.btn_Print)
        Me.gbPrintReport.Controls.Add(Me.lblSelectReport)
        Me.gbPrintReport.Controls.Add(Me.cbPrint)
        Me.gbPrintReport.Location = New System.Drawing.Point(8, 376)
        Me.gbPrintReport.Name = "gbPrintReport"
        Me.gbPrintReport.Size = New System.Drawing.Size(131, 103)
        Me.gbPrintReport.TabIndex = 3
        Me.gbPrintReport.TabStop = False
        Me.gbPrintReport.Text = "พิมพ์เอกสาร"
        Me.gbPrintReport.Visible = False
        '
        'btn_Print
        '
        Me.btn_Print.Image = My.Resources.Resources.print
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(11, 59)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(100, 38)
        Me.btn_Print.TabIndex = 2
        Me.btn_Print.Text = "พิมพ์"
        Me.btn_Print.UseVisualStyleBackColor = True
        '
        'lblSelectReport
        '
        Me.lblSelectReport.AutoSize = True
        Me.lblSelectReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSelectReport.Location = New System.Drawing.Point(11, 16)
        Me.lblSelectReport.Name = "lblSelectReport"
        Me.lblSelectReport.Size = New System.Drawing.Size(79, 13)
        Me.lblSelectReport.TabIndex = 0
        Me.lblSelectReport.Text = "ประเภทเอกสาร"
        '
        'cbPrint
        '
        Me.cbPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrint.FormattingEnabled = True
        Me.cbPrint.Location = New System.Drawing.Point(5, 32)
        Me.cbPrint.Name = "cbPrint"
        Me.cbPrint.Size = New System.Drawing.Size(120, 21)
        Me.cbPrint.TabIndex = 1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TAG_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "TAG_NO"
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ใบรับสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Order_date"
        Me.DataGridViewTextBoxColumn3.HeaderText = "วันที่รับสินค้า "
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Order_No"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อลูกค้า "
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "sku_ID"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ผู้ออกใบรับรับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Plot"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้ออกใบรับรับสินค้า"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "str1"
        Me.DataGridViewTextBoxColumn7.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Qty_per_TAG"
        Me.DataGridViewTextBoxColumn8.HeaderText = "เอกสารอ้างอิง"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Weight_per_TAG"
        Me.DataGridViewTextBoxColumn9.HeaderText = "ผู้ออกใบรับ"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 220
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Volume_per_TAG"
        Me.DataGridViewTextBoxColumn10.HeaderText = ""
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 10
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ชื่อลูกค้า "
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Supplier_Name"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ชื่อผู้ขาย"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn13.HeaderText = "เอกสารอ้างอิงที่ 2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn14.HeaderText = "ชื่อลูกค้า "
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 150
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Supplier_Name"
        Me.DataGridViewTextBoxColumn15.HeaderText = "ชื่อผู้ขาย"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn16.HeaderText = "เอกสารอ้างอิงที่ 2"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn17.HeaderText = "หมายเลขพาเลท"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 120
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Order Status"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 120
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "PO_No"
        Me.DataGridViewTextBoxColumn19.HeaderText = "PO Number"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "JobNo"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Job Number"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "JobNo"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Ref_No3"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "CCR"
        Me.DataGridViewTextBoxColumn22.HeaderText = "CCR"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "CCR"
        Me.DataGridViewTextBoxColumn23.HeaderText = "CCR"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "TAG_Status"
        Me.DataGridViewTextBoxColumn24.HeaderText = "สถานะ Tag"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Add_By"
        Me.DataGridViewTextBoxColumn25.HeaderText = "ผู้จัดเก็บ"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Add_Date"
        Me.DataGridViewTextBoxColumn26.HeaderText = "เวลาจัดเก็บ"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.HeaderText = "เลือก"
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Width = 40
        '
        'Col_Print_Status
        '
        Me.Col_Print_Status.DataPropertyName = "Print_Status"
        Me.Col_Print_Status.HeaderText = "Print_Status"
        Me.Col_Print_Status.Name = "Col_Print_Status"
        Me.Col_Print_Status.Visible = False
        '
        'col_TAG_NO
        '
        Me.col_TAG_NO.DataPropertyName = "TAG_NO"
        Me.col_TAG_NO.HeaderText = "เลขที่ TAG"
        Me.col_TAG_NO.Name = "col_TAG_NO"
        Me.col_TAG_NO.ReadOnly = True
        '
        'col_TAG_Index
        '
        Me.col_TAG_Index.DataPropertyName = "TAG_Index"
        Me.col_TAG_Index.HeaderText = "TAG_Index"
        Me.col_TAG_Index.Name = "col_TAG_Index"
        Me.col_TAG_Index.ReadOnly = True
        Me.col_TAG_Index.Visible = False
        '
        'col_sku_ID
        '
        Me.col_sku_ID.DataPropertyName = "sku_ID"
        Me.col_sku_ID.HeaderText = "รหัส SKU"
        Me.col_sku_ID.Name = "col_sku_ID"
        Me.col_sku_ID.ReadOnly = True
        Me.col_sku_ID.Width = 110
        '
        'col_str1
        '
        Me.col_str1.DataPropertyName = "str1"
        Me.col_str1.HeaderText = "ชื่อรายการ"
        Me.col_str1.Name = "col_str1"
        Me.col_str1.ReadOnly = True
        Me.col_str1.Width = 140
        '
        'Col_Plot
        '
        Me.Col_Plot.DataPropertyName = "Plot"
        Me.Col_Plot.HeaderText = "Lot / Batch"
        Me.Col_Plot.Name = "Col_Plot"
        Me.Col_Plot.ReadOnly = True
        Me.Col_Plot.Width = 120
        '
        'col_QTY
        '
        Me.col_QTY.DataPropertyName = "Qty_per_TAG"
        Me.col_QTY.HeaderText = "จำนวน/TAG"
        Me.col_QTY.Name = "col_QTY"
        Me.col_QTY.ReadOnly = True
        '
        'col_Status
        '
        Me.col_Status.DataPropertyName = "ProcessStatus"
        Me.col_Status.HeaderText = "สถานะ"
        Me.col_Status.Name = "col_Status"
        Me.col_Status.ReadOnly = True
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.DataPropertyName = "Location_Alias"
        Me.col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias.Name = "col_Location_Alias"
        Me.col_Location_Alias.ReadOnly = True
        '
        'col_weight
        '
        Me.col_weight.DataPropertyName = "Weight_per_TAG"
        Me.col_weight.HeaderText = "น้ำหนัก/TAG"
        Me.col_weight.Name = "col_weight"
        Me.col_weight.ReadOnly = True
        '
        'col_volume
        '
        Me.col_volume.DataPropertyName = "Volume_per_TAG"
        Me.col_volume.HeaderText = "ปริมาตร/TAG"
        Me.col_volume.Name = "col_volume"
        Me.col_volume.ReadOnly = True
        '
        'col_Order_No
        '
        Me.col_Order_No.DataPropertyName = "Order_No"
        Me.col_Order_No.HeaderText = "เลขที่ใบรับสินค้า"
        Me.col_Order_No.Name = "col_Order_No"
        Me.col_Order_No.ReadOnly = True
        Me.col_Order_No.Visible = False
        Me.col_Order_No.Width = 125
        '
        'Col_Order_Date
        '
        Me.Col_Order_Date.DataPropertyName = "Order_date"
        Me.Col_Order_Date.HeaderText = "วันที่รับสินค้า"
        Me.Col_Order_Date.Name = "Col_Order_Date"
        Me.Col_Order_Date.ReadOnly = True
        Me.Col_Order_Date.Visible = False
        Me.Col_Order_Date.Width = 120
        '
        'col_Order_Index
        '
        Me.col_Order_Index.DataPropertyName = "Order_Index"
        Me.col_Order_Index.HeaderText = "Order_Index"
        Me.col_Order_Index.Name = "col_Order_Index"
        Me.col_Order_Index.ReadOnly = True
        Me.col_Order_Index.Visible = False
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.Col_Customer_Name.HeaderText = "ชื่อลูกค้า "
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        Me.Col_Customer_Name.ReadOnly = True
        Me.Col_Customer_Name.Visible = False
        Me.Col_Customer_Name.Width = 150
        '
        'Col_Supplier
        '
        Me.Col_Supplier.DataPropertyName = "Supplier_Name"
        Me.Col_Supplier.HeaderText = "ชื่อผู้ขาย"
        Me.Col_Supplier.Name = "Col_Supplier"
        Me.Col_Supplier.ReadOnly = True
        Me.Col_Supplier.Visible = False
        '
        'Col_Ref_2
        '
        Me.Col_Ref_2.DataPropertyName = "Ref_No2"
        Me.Col_Ref_2.HeaderText = "เอกสารอ้างอิงที่ 2"
        Me.Col_Ref_2.Name = "Col_Ref_2"
        Me.Col_Ref_2.ReadOnly = True
        Me.Col_Ref_2.Visible = False
        Me.Col_Ref_2.Width = 120
        '
        'Pallet_No
        '
        Me.Pallet_No.DataPropertyName = "Pallet_No"
        Me.Pallet_No.HeaderText = "หมายเลขพาเลท"
        Me.Pallet_No.Name = "Pallet_No"
        Me.Pallet_No.Width = 120
        '
        'col_OrderStatus
        '
        Me.col_OrderStatus.DataPropertyName = "Status"
        Me.col_OrderStatus.HeaderText = "Order Status"
        Me.col_OrderStatus.Name = "col_OrderStatus"
        Me.col_OrderStatus.ReadOnly = True
        Me.col_OrderStatus.Visible = False
        '
        'Col_PO_No
        '
        Me.Col_PO_No.DataPropertyName = "PO_No"
        Me.Col_PO_No.HeaderText = "หมายเลข PO"
        Me.Col_PO_No.Name = "Col_PO_No"
        '
        'Col_JobNo
        '
        Me.Col_JobNo.DataPropertyName = "JobNo"
        Me.Col_JobNo.HeaderText = "Job Number"
        Me.Col_JobNo.Name = "Col_JobNo"
        '
        'Col_Ref_No3
        '
        Me.Col_Ref_No3.HeaderText = "Ref_No3"
        Me.Col_Ref_No3.Name = "Col_Ref_No3"
        Me.Col_Ref_No3.Visible = False
        '
        'Col_CCR
        '
        Me.Col_CCR.DataPropertyName = "CCR"
        Me.Col_CCR.HeaderText = "CCR"
        Me.Col_CCR.Name = "Col_CCR"
        Me.Col_CCR.Visible = False
        '
        'col_Tag_Status
        '
        Me.col_Tag_Status.DataPropertyName = "TAG_Status"
        Me.col_Tag_Status.HeaderText = "สถานะ Tag"
        Me.col_Tag_Status.Name = "col_Tag_Status"
        Me.col_Tag_Status.Visible = False
        '
        'col_Add_By
        '
        Me.col_Add_By.DataPropertyName = "Add_By"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Add_By.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Add_By.HeaderText = "ผู้จัดเก็บ"
        Me.col_Add_By.Name = "col_Add_By"
        Me.col_Add_By.ReadOnly = True
        '
        'col_Add_Date
        '
        Me.col_Add_Date.DataPropertyName = "Add_Date"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Add_Date.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_Add_Date.HeaderText = "เวลาจัดเก็บ"
        Me.col_Add_Date.Name = "col_Add_Date"
        Me.col_Add_Date.ReadOnly = True
        '
        'frmTag_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 617)
        Me.Controls.Add(Me.gbPrintReport)
        Me.Controls.Add(Me.btnAutoGenTag)
        Me.Controls.Add(Me.grbTag)
        Me.Controls.Add(Me.grbOrder)
        Me.Controls.Add(Me.btnPrint_StickerTag)
        Me.Controls.Add(Me.btnPrintTagIn)
        Me.Controls.Add(Me.btnSaveTag)
        Me.Controls.Add(Me.btn_ReportTAG)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEditTAG)
        Me.Controls.Add(Me.btnNewTAG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTag_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการ TAG"
        Me.pnLeftmenu.ResumeLayout(False)
        Me.pnLeftmenu.PerformLayout()
        Me.gbFilter.ResumeLayout(False)
        Me.gbFilter.PerformLayout()
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        CType(Me.grdTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbOrder.ResumeLayout(False)
        Me.grbOrder.PerformLayout()
        Me.grbTag.ResumeLayout(False)
        Me.grbTag.PerformLayout()
        Me.gbPrintReport.ResumeLayout(False)
        Me.gbPrintReport.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lb_to As System.Windows.Forms.Label
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdb_Sku As System.Windows.Forms.RadioButton
    Friend WithEvents rdbProduct As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTag_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOrder_Date As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnEditTAG As System.Windows.Forms.Button
    Friend WithEvents btnNewTAG As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdTag As System.Windows.Forms.DataGridView
    Friend WithEvents rdbSupplier As System.Windows.Forms.RadioButton
    Friend WithEvents rdbReferent As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOrder_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents btn_ReportTAG As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSaveTag As System.Windows.Forms.Button
    Friend WithEvents btnPrintTagIn As System.Windows.Forms.Button
    Friend WithEvents btnPrint_StickerTag As System.Windows.Forms.Button
    Friend WithEvents txtOrderDate As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderNo As System.Windows.Forms.Label
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents lblOrderDate As System.Windows.Forms.Label
    Friend WithEvents gbFilter As System.Windows.Forms.GroupBox
    Friend WithEvents lblFilterStatus As System.Windows.Forms.Label
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtTAGCount As System.Windows.Forms.TextBox
    Friend WithEvents lblTAGCount As System.Windows.Forms.Label
    Friend WithEvents lblItem1 As System.Windows.Forms.Label
    Friend WithEvents txtSupplier As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents grbOrder As System.Windows.Forms.GroupBox
    Friend WithEvents grbTag As System.Windows.Forms.GroupBox
    Friend WithEvents btnAutoGenTag As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbPrintReport As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents lblSelectReport As System.Windows.Forms.Label
    Friend WithEvents cbPrint As System.Windows.Forms.ComboBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Print_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TAG_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TAG_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_sku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Supplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OrderStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PO_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_JobNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_No3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CCR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Tag_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Add_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Add_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
