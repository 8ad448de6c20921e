<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductionOrderPalletView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProductionOrderPalletView))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnLeftmenu = New System.Windows.Forms.Panel()
        Me.gbCondition = New System.Windows.Forms.GroupBox()
        Me.dateEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.lb_to = New System.Windows.Forms.Label()
        Me.txtKeySearch = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.rdbSKU = New System.Windows.Forms.RadioButton()
        Me.rdbDO_No = New System.Windows.Forms.RadioButton()
        Me.rdbDO_Date = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_Print = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbPrint = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDocType = New System.Windows.Forms.ComboBox()
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox()
        Me.grdProductionOrderTAG = New System.Windows.Forms.DataGridView()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lbCountRows = New System.Windows.Forms.Label()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Edit = New System.Windows.Forms.Button()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txttopView = New System.Windows.Forms.TextBox()
        Me.rdbRef = New System.Windows.Forms.RadioButton()
        Me.colIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ProductionOrder_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ProductionOrder_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Plant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Machinery = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Line_Des = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Shift_Des = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SKU_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Qty_Product = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_GenCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Percen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Customer_index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnLeftmenu.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdProductionOrderTAG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Controls.Add(Me.GroupBox1)
        Me.pnLeftmenu.Controls.Add(Me.GroupBox2)
        Me.pnLeftmenu.Location = New System.Drawing.Point(0, 7)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(143, 592)
        Me.pnLeftmenu.TabIndex = 0
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.rdbRef)
        Me.gbCondition.Controls.Add(Me.dateEnd)
        Me.gbCondition.Controls.Add(Me.dtpDate)
        Me.gbCondition.Controls.Add(Me.lb_to)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.rdbSKU)
        Me.gbCondition.Controls.Add(Me.rdbDO_No)
        Me.gbCondition.Controls.Add(Me.rdbDO_Date)
        Me.gbCondition.Location = New System.Drawing.Point(7, 2)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(131, 247)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'dateEnd
        '
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateEnd.Location = New System.Drawing.Point(14, 168)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(100, 20)
        Me.dateEnd.TabIndex = 7
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "MM/dd/yyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(13, 126)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(101, 20)
        Me.dtpDate.TabIndex = 5
        '
        'lb_to
        '
        Me.lb_to.AutoSize = True
        Me.lb_to.Location = New System.Drawing.Point(51, 150)
        Me.lb_to.Name = "lb_to"
        Me.lb_to.Size = New System.Drawing.Size(19, 13)
        Me.lb_to.TabIndex = 6
        Me.lb_to.Text = "ถึง"
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(14, 126)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(14, 194)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rdbSKU
        '
        Me.rdbSKU.AutoSize = True
        Me.rdbSKU.Location = New System.Drawing.Point(15, 65)
        Me.rdbSKU.Name = "rdbSKU"
        Me.rdbSKU.Size = New System.Drawing.Size(70, 17)
        Me.rdbSKU.TabIndex = 4
        Me.rdbSKU.Text = "รหัสสินค้า"
        Me.rdbSKU.UseVisualStyleBackColor = True
        '
        'rdbDO_No
        '
        Me.rdbDO_No.AutoSize = True
        Me.rdbDO_No.Location = New System.Drawing.Point(14, 42)
        Me.rdbDO_No.Name = "rdbDO_No"
        Me.rdbDO_No.Size = New System.Drawing.Size(49, 17)
        Me.rdbDO_No.TabIndex = 1
        Me.rdbDO_No.Text = "เลขที่"
        Me.rdbDO_No.UseVisualStyleBackColor = True
        '
        'rdbDO_Date
        '
        Me.rdbDO_Date.AutoSize = True
        Me.rdbDO_Date.Checked = True
        Me.rdbDO_Date.Location = New System.Drawing.Point(14, 19)
        Me.rdbDO_Date.Name = "rdbDO_Date"
        Me.rdbDO_Date.Size = New System.Drawing.Size(46, 17)
        Me.rdbDO_Date.TabIndex = 0
        Me.rdbDO_Date.TabStop = True
        Me.rdbDO_Date.Text = "วันที่"
        Me.rdbDO_Date.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_Print)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbPrint)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 392)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(131, 123)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "พิมพ์เอกสาร"
        Me.GroupBox1.Visible = False
        '
        'btn_Print
        '
        Me.btn_Print.Image = CType(resources.GetObject("btn_Print.Image"), System.Drawing.Image)
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(14, 66)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(100, 38)
        Me.btn_Print.TabIndex = 2
        Me.btn_Print.Text = "พิมพ์"
        Me.btn_Print.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ประเภทเอกสาร"
        '
        'cbPrint
        '
        Me.cbPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrint.FormattingEnabled = True
        Me.cbPrint.Location = New System.Drawing.Point(14, 33)
        Me.cbPrint.Name = "cbPrint"
        Me.cbPrint.Size = New System.Drawing.Size(100, 21)
        Me.cbPrint.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cboDocType)
        Me.GroupBox2.Controls.Add(Me.cboDocumentStatus)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 255)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(131, 131)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "กรองรายการ"
        Me.GroupBox2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ประเภทงาน"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "สถานะเอกสาร"
        '
        'cboDocType
        '
        Me.cboDocType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocType.FormattingEnabled = True
        Me.cboDocType.Location = New System.Drawing.Point(15, 75)
        Me.cboDocType.Name = "cboDocType"
        Me.cboDocType.Size = New System.Drawing.Size(100, 21)
        Me.cboDocType.TabIndex = 2
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(15, 35)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(100, 21)
        Me.cboDocumentStatus.TabIndex = 1
        '
        'grdProductionOrderTAG
        '
        Me.grdProductionOrderTAG.AllowUserToAddRows = False
        Me.grdProductionOrderTAG.AllowUserToDeleteRows = False
        Me.grdProductionOrderTAG.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdProductionOrderTAG.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductionOrderTAG.BackgroundColor = System.Drawing.Color.White
        Me.grdProductionOrderTAG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductionOrderTAG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIndex, Me.col_ProductionOrder_No, Me.col_ProductionOrder_date, Me.col_Plant, Me.col_Machinery, Me.col_Line_Des, Me.col_Shift_Des, Me.col_SKU_ID, Me.col_Qty_Product, Me.col_GenCount, Me.col_Percen, Me.Col_Customer_index})
        Me.grdProductionOrderTAG.Location = New System.Drawing.Point(144, 7)
        Me.grdProductionOrderTAG.Name = "grdProductionOrderTAG"
        Me.grdProductionOrderTAG.ReadOnly = True
        Me.grdProductionOrderTAG.RowHeadersVisible = False
        Me.grdProductionOrderTAG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProductionOrderTAG.Size = New System.Drawing.Size(864, 592)
        Me.grdProductionOrderTAG.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(900, 623)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(140, 603)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 2
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Enabled = False
        Me.btn_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_Cancel.Image = CType(resources.GetObject("btn_Cancel.Image"), System.Drawing.Image)
        Me.btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cancel.Location = New System.Drawing.Point(373, 623)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(107, 38)
        Me.btn_Cancel.TabIndex = 5
        Me.btn_Cancel.Text = "ยกเลิกรายการ"
        Me.btn_Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Cancel.UseVisualStyleBackColor = True
        Me.btn_Cancel.Visible = False
        '
        'btn_Edit
        '
        Me.btn_Edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_Edit.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btn_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Edit.Location = New System.Drawing.Point(144, 623)
        Me.btn_Edit.Name = "btn_Edit"
        Me.btn_Edit.Size = New System.Drawing.Size(107, 38)
        Me.btn_Edit.TabIndex = 4
        Me.btn_Edit.Text = "สร้างรายการ"
        Me.btn_Edit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Edit.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_Add.Image = CType(resources.GetObject("btn_Add.Image"), System.Drawing.Image)
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Add.Location = New System.Drawing.Point(31, 623)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(107, 38)
        Me.btn_Add.TabIndex = 3
        Me.btn_Add.Text = "เพิ่มรายการ"
        Me.btn_Add.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Add.UseVisualStyleBackColor = True
        Me.btn_Add.Visible = False
        '
        'btnConfirm
        '
        Me.btnConfirm.Enabled = False
        Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfirm.Image = CType(resources.GetObject("btnConfirm.Image"), System.Drawing.Image)
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(257, 623)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(110, 38)
        Me.btnConfirm.TabIndex = 6
        Me.btnConfirm.Text = "ยืนยันรายการ"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        Me.btnConfirm.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Packing_No"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบประกอบสินค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 140
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn2.HeaderText = "วันที่"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Packing_date"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ประเภทการประกอบ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Document"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ลูกค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 220
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn5.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 220
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Product_Name_th"
        Me.DataGridViewTextBoxColumn7.HeaderText = "สินค้า"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Qty_Product"
        Me.DataGridViewTextBoxColumn8.HeaderText = "จำนวนสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Received_Qty"
        Me.DataGridViewTextBoxColumn9.HeaderText = "จำนวนที่รับ"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "PackageDesc"
        Me.DataGridViewTextBoxColumn10.HeaderText = "หนวย"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "add_by"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Packing_Index"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Status_Id"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(811, 621)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.TabIndex = 219
        Me.Label3.Text = "Top View"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttopView
        '
        Me.txttopView.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txttopView.Location = New System.Drawing.Point(814, 641)
        Me.txttopView.MaxLength = 50
        Me.txttopView.Name = "txttopView"
        Me.txttopView.Size = New System.Drawing.Size(80, 20)
        Me.txttopView.TabIndex = 218
        Me.txttopView.Text = "40"
        '
        'rdbRef
        '
        Me.rdbRef.AutoSize = True
        Me.rdbRef.Location = New System.Drawing.Point(15, 88)
        Me.rdbRef.Name = "rdbRef"
        Me.rdbRef.Size = New System.Drawing.Size(76, 17)
        Me.rdbRef.TabIndex = 9
        Me.rdbRef.TabStop = True
        Me.rdbRef.Text = "เลขที่อ้างอิง"
        Me.rdbRef.UseVisualStyleBackColor = True
        '
        'colIndex
        '
        Me.colIndex.DataPropertyName = "ProductionOrder_Index"
        Me.colIndex.HeaderText = "Index"
        Me.colIndex.Name = "colIndex"
        Me.colIndex.ReadOnly = True
        Me.colIndex.Visible = False
        '
        'col_ProductionOrder_No
        '
        Me.col_ProductionOrder_No.DataPropertyName = "ProductionOrder_No"
        Me.col_ProductionOrder_No.HeaderText = "เลขที่ใบ"
        Me.col_ProductionOrder_No.Name = "col_ProductionOrder_No"
        Me.col_ProductionOrder_No.ReadOnly = True
        '
        'col_ProductionOrder_date
        '
        Me.col_ProductionOrder_date.DataPropertyName = "ProductionOrder_date"
        Me.col_ProductionOrder_date.HeaderText = "วันที่"
        Me.col_ProductionOrder_date.Name = "col_ProductionOrder_date"
        Me.col_ProductionOrder_date.ReadOnly = True
        '
        'col_Plant
        '
        Me.col_Plant.DataPropertyName = "Plant_Des"
        Me.col_Plant.HeaderText = "โรงงาน"
        Me.col_Plant.Name = "col_Plant"
        Me.col_Plant.ReadOnly = True
        '
        'col_Machinery
        '
        Me.col_Machinery.DataPropertyName = "Machinery_Des"
        Me.col_Machinery.HeaderText = "เครื่องจักร"
        Me.col_Machinery.Name = "col_Machinery"
        Me.col_Machinery.ReadOnly = True
        '
        'col_Line_Des
        '
        Me.col_Line_Des.DataPropertyName = "Line_Des"
        Me.col_Line_Des.HeaderText = "Line ผลิต"
        Me.col_Line_Des.Name = "col_Line_Des"
        Me.col_Line_Des.ReadOnly = True
        '
        'col_Shift_Des
        '
        Me.col_Shift_Des.DataPropertyName = "Shift_Des"
        Me.col_Shift_Des.HeaderText = "กะ"
        Me.col_Shift_Des.Name = "col_Shift_Des"
        Me.col_Shift_Des.ReadOnly = True
        '
        'col_SKU_ID
        '
        Me.col_SKU_ID.DataPropertyName = "Sku_Id"
        Me.col_SKU_ID.HeaderText = "รหัสสินค้า"
        Me.col_SKU_ID.Name = "col_SKU_ID"
        Me.col_SKU_ID.ReadOnly = True
        '
        'col_Qty_Product
        '
        Me.col_Qty_Product.DataPropertyName = "Qty_Product"
        Me.col_Qty_Product.HeaderText = "จำนวน"
        Me.col_Qty_Product.Name = "col_Qty_Product"
        Me.col_Qty_Product.ReadOnly = True
        '
        'col_GenCount
        '
        Me.col_GenCount.DataPropertyName = "TAG_COUNT"
        Me.col_GenCount.HeaderText = "Gen"
        Me.col_GenCount.Name = "col_GenCount"
        Me.col_GenCount.ReadOnly = True
        '
        'col_Percen
        '
        Me.col_Percen.DataPropertyName = "PerCENTAG"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.col_Percen.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Percen.HeaderText = "%"
        Me.col_Percen.Name = "col_Percen"
        Me.col_Percen.ReadOnly = True
        '
        'Col_Customer_index
        '
        Me.Col_Customer_index.DataPropertyName = "Customer_index"
        Me.Col_Customer_index.HeaderText = "Customer_index"
        Me.Col_Customer_index.Name = "Col_Customer_index"
        Me.Col_Customer_index.ReadOnly = True
        Me.Col_Customer_index.Visible = False
        '
        'frmProductionOrderPalletView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 689)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txttopView)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Edit)
        Me.Controls.Add(Me.btn_Add)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.grdProductionOrderTAG)
        Me.Name = "frmProductionOrderPalletView"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProductionOrderPallet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnLeftmenu.ResumeLayout(False)
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdProductionOrderTAG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lb_to As System.Windows.Forms.Label
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbSKU As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDO_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDO_Date As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbPrint As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDocType As System.Windows.Forms.ComboBox
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents grdProductionOrderTAG As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Edit As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txttopView As System.Windows.Forms.TextBox
    Friend WithEvents rdbRef As System.Windows.Forms.RadioButton
    Friend WithEvents colIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductionOrder_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductionOrder_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Machinery As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Line_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Shift_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_Product As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GenCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Percen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
