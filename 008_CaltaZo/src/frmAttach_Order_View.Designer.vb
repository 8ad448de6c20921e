<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttach_Order_View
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttach_Order_View))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdAttachment = New System.Windows.Forms.DataGridView
        Me.col_OrderNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Attach_FileName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Attach_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SupplierIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_OrderIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_OrderDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_skuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PLOT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Mfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Exp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SupplierName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_RefNo1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_RefNo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnNewOrder = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.lb_to = New System.Windows.Forms.Label
        Me.dateEnd = New System.Windows.Forms.DateTimePicker
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.rdbSupplier = New System.Windows.Forms.RadioButton
        Me.btnSearch = New System.Windows.Forms.Button
        Me.rdbDepartment = New System.Windows.Forms.RadioButton
        Me.rdbCustomer = New System.Windows.Forms.RadioButton
        Me.rdbOrder_No = New System.Windows.Forms.RadioButton
        Me.rdbOrder_Date = New System.Windows.Forms.RadioButton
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
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCondition.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdAttachment
        '
        Me.grdAttachment.AllowUserToAddRows = False
        Me.grdAttachment.BackgroundColor = System.Drawing.Color.White
        Me.grdAttachment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAttachment.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_OrderNO, Me.Col_Attach_FileName, Me.col_Attach_Index, Me.Col_SupplierIndex, Me.Col_OrderIndex, Me.Col_OrderItem_Index, Me.Col_OrderDate, Me.Col_skuIndex, Me.Col_Sku_Id, Me.Col_Sku_Name, Me.Col_PLOT, Me.col_Mfg_Date, Me.col_Exp_Date, Me.Col_SupplierName, Me.col_RefNo1, Me.col_RefNo2})
        Me.grdAttachment.Location = New System.Drawing.Point(145, 3)
        Me.grdAttachment.Name = "grdAttachment"
        Me.grdAttachment.RowHeadersVisible = False
        Me.grdAttachment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAttachment.Size = New System.Drawing.Size(864, 592)
        Me.grdAttachment.TabIndex = 0
        '
        'col_OrderNO
        '
        Me.col_OrderNO.HeaderText = "เลขที่เอกสาร"
        Me.col_OrderNO.Name = "col_OrderNO"
        '
        'Col_Attach_FileName
        '
        Me.Col_Attach_FileName.HeaderText = "Attach_FileName"
        Me.Col_Attach_FileName.Name = "Col_Attach_FileName"
        Me.Col_Attach_FileName.Visible = False
        '
        'col_Attach_Index
        '
        Me.col_Attach_Index.HeaderText = "Attach_Index"
        Me.col_Attach_Index.Name = "col_Attach_Index"
        Me.col_Attach_Index.Visible = False
        '
        'Col_SupplierIndex
        '
        Me.Col_SupplierIndex.HeaderText = "SupplierIndex"
        Me.Col_SupplierIndex.Name = "Col_SupplierIndex"
        Me.Col_SupplierIndex.Visible = False
        '
        'Col_OrderIndex
        '
        Me.Col_OrderIndex.HeaderText = "OrderIndex"
        Me.Col_OrderIndex.Name = "Col_OrderIndex"
        Me.Col_OrderIndex.Visible = False
        '
        'Col_OrderItem_Index
        '
        Me.Col_OrderItem_Index.HeaderText = "OrderItem_Index"
        Me.Col_OrderItem_Index.Name = "Col_OrderItem_Index"
        Me.Col_OrderItem_Index.Visible = False
        '
        'Col_OrderDate
        '
        Me.Col_OrderDate.HeaderText = "วันที่รับสินค้า"
        Me.Col_OrderDate.Name = "Col_OrderDate"
        '
        'Col_skuIndex
        '
        Me.Col_skuIndex.HeaderText = "skuIndex"
        Me.Col_skuIndex.Name = "Col_skuIndex"
        Me.Col_skuIndex.Visible = False
        '
        'Col_Sku_Id
        '
        Me.Col_Sku_Id.HeaderText = "รหัสสินค้า"
        Me.Col_Sku_Id.Name = "Col_Sku_Id"
        '
        'Col_Sku_Name
        '
        Me.Col_Sku_Name.HeaderText = "ชื่อสินค้า"
        Me.Col_Sku_Name.Name = "Col_Sku_Name"
        '
        'Col_PLOT
        '
        Me.Col_PLOT.HeaderText = "Lot/Batch"
        Me.Col_PLOT.Name = "Col_PLOT"
        '
        'col_Mfg_Date
        '
        Me.col_Mfg_Date.HeaderText = "วันผลิต"
        Me.col_Mfg_Date.Name = "col_Mfg_Date"
        Me.col_Mfg_Date.Width = 120
        '
        'col_Exp_Date
        '
        Me.col_Exp_Date.HeaderText = "วันหมดอายุ"
        Me.col_Exp_Date.Name = "col_Exp_Date"
        Me.col_Exp_Date.Width = 120
        '
        'Col_SupplierName
        '
        Me.Col_SupplierName.HeaderText = "ผู้ขาย"
        Me.Col_SupplierName.Name = "Col_SupplierName"
        '
        'col_RefNo1
        '
        DataGridViewCellStyle12.NullValue = """"""
        Me.col_RefNo1.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_RefNo1.HeaderText = "เอกสารอ้างอิง1"
        Me.col_RefNo1.Name = "col_RefNo1"
        Me.col_RefNo1.Width = 120
        '
        'col_RefNo2
        '
        DataGridViewCellStyle13.NullValue = """"""
        Me.col_RefNo2.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_RefNo2.HeaderText = "เอกสารอ้างอิง2"
        Me.col_RefNo2.Name = "col_RefNo2"
        Me.col_RefNo2.Width = 120
        '
        'btnNewOrder
        '
        Me.btnNewOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnNewOrder.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnNewOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewOrder.Location = New System.Drawing.Point(145, 623)
        Me.btnNewOrder.Name = "btnNewOrder"
        Me.btnNewOrder.Size = New System.Drawing.Size(107, 38)
        Me.btnNewOrder.TabIndex = 13
        Me.btnNewOrder.Text = "แก้ไขรายการ"
        Me.btnNewOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNewOrder.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(364, 623)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(100, 38)
        Me.btnEdit.TabIndex = 15
        Me.btnEdit.Text = "แก้ไข"
        Me.btnEdit.UseVisualStyleBackColor = True
        Me.btnEdit.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(258, 623)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 14
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(912, 623)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 16
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(147, 598)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 17
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.lb_to)
        Me.gbCondition.Controls.Add(Me.dateEnd)
        Me.gbCondition.Controls.Add(Me.dtpDate)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.rdbSupplier)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.rdbDepartment)
        Me.gbCondition.Controls.Add(Me.rdbCustomer)
        Me.gbCondition.Controls.Add(Me.rdbOrder_No)
        Me.gbCondition.Controls.Add(Me.rdbOrder_Date)
        Me.gbCondition.Location = New System.Drawing.Point(8, 3)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(131, 267)
        Me.gbCondition.TabIndex = 18
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'lb_to
        '
        Me.lb_to.AutoSize = True
        Me.lb_to.Location = New System.Drawing.Point(43, 163)
        Me.lb_to.Name = "lb_to"
        Me.lb_to.Size = New System.Drawing.Size(19, 13)
        Me.lb_to.TabIndex = 14
        Me.lb_to.Text = "ถึง"
        '
        'dateEnd
        '
        Me.dateEnd.CustomFormat = ""
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateEnd.Location = New System.Drawing.Point(6, 179)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(100, 20)
        Me.dateEnd.TabIndex = 7
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = ""
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(6, 140)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpDate.TabIndex = 7
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(6, 140)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'rdbSupplier
        '
        Me.rdbSupplier.AutoSize = True
        Me.rdbSupplier.Location = New System.Drawing.Point(14, 88)
        Me.rdbSupplier.Name = "rdbSupplier"
        Me.rdbSupplier.Size = New System.Drawing.Size(63, 17)
        Me.rdbSupplier.TabIndex = 5
        Me.rdbSupplier.Text = "ชื่อผู้ขาย"
        Me.rdbSupplier.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(6, 215)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rdbDepartment
        '
        Me.rdbDepartment.AutoSize = True
        Me.rdbDepartment.Location = New System.Drawing.Point(14, 111)
        Me.rdbDepartment.Name = "rdbDepartment"
        Me.rdbDepartment.Size = New System.Drawing.Size(55, 17)
        Me.rdbDepartment.TabIndex = 4
        Me.rdbDepartment.Text = "แผนก"
        Me.rdbDepartment.UseVisualStyleBackColor = True
        '
        'rdbCustomer
        '
        Me.rdbCustomer.AutoSize = True
        Me.rdbCustomer.Location = New System.Drawing.Point(14, 65)
        Me.rdbCustomer.Name = "rdbCustomer"
        Me.rdbCustomer.Size = New System.Drawing.Size(63, 17)
        Me.rdbCustomer.TabIndex = 3
        Me.rdbCustomer.Text = "ชื่อลูกค้า"
        Me.rdbCustomer.UseVisualStyleBackColor = True
        '
        'rdbOrder_No
        '
        Me.rdbOrder_No.AutoSize = True
        Me.rdbOrder_No.Location = New System.Drawing.Point(14, 42)
        Me.rdbOrder_No.Name = "rdbOrder_No"
        Me.rdbOrder_No.Size = New System.Drawing.Size(101, 17)
        Me.rdbOrder_No.TabIndex = 3
        Me.rdbOrder_No.Text = "เลขที่ใบรับสินค้า"
        Me.rdbOrder_No.UseVisualStyleBackColor = True
        '
        'rdbOrder_Date
        '
        Me.rdbOrder_Date.AutoSize = True
        Me.rdbOrder_Date.Checked = True
        Me.rdbOrder_Date.Location = New System.Drawing.Point(14, 19)
        Me.rdbOrder_Date.Name = "rdbOrder_Date"
        Me.rdbOrder_Date.Size = New System.Drawing.Size(85, 17)
        Me.rdbOrder_Date.TabIndex = 3
        Me.rdbOrder_Date.TabStop = True
        Me.rdbOrder_Date.Text = "วันที่รับสินค้า"
        Me.rdbOrder_Date.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่เอกสาร"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "SupplierIndex"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "OrderIndex"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "skuIndex"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "LOT/BATCH"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "ผู้ขาย"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "เอกสารอ้างอิง1"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "เอกสารอ้างอิง2"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle5.NullValue = """"""
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn13.HeaderText = "เอกสารอ้างอิง2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle6.NullValue = """"""
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn14.HeaderText = "เอกสารอ้างอิง2"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle7.NullValue = """"""
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn15.HeaderText = "เอกสารอ้างอิง1"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle8.NullValue = """"""
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn16.HeaderText = "เอกสารอ้างอิง2"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'frmAttach_Order_View
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 746)
        Me.Controls.Add(Me.grdAttachment)
        Me.Controls.Add(Me.gbCondition)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnNewOrder)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAttach_Order_View"
        Me.ShowInTaskbar = False
        Me.Text = "การจัดการเอกสารแนบ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnNewOrder As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grdAttachment As System.Windows.Forms.DataGridView
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lb_to As System.Windows.Forms.Label
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents rdbSupplier As System.Windows.Forms.RadioButton
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbDepartment As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOrder_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOrder_Date As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OrderNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Attach_FileName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Attach_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SupplierIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OrderIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OrderDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_skuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PLOT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Mfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Exp_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SupplierName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_RefNo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_RefNo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
