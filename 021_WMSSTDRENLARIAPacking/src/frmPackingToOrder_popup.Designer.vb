<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPackingToOrder_popup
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPackingToOrder_popup))
        Me.btnClear = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.grdOrderItem = New System.Windows.Forms.DataGridView
        Me.colselectPackingBill = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colPack_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCustomer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colProduct = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCountProduct = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPack_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEmDoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStatus_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPackingIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.cboCase = New System.Windows.Forms.ComboBox
        Me.dateEnd = New System.Windows.Forms.DateTimePicker
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.lb_to = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCondition.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClear
        '
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(374, 55)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 38)
        Me.btnClear.TabIndex = 137
        Me.btnClear.Text = "ล้างหน้าจอ"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ยกเลิกรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(392, 430)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 10
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.เลือกรายการ___เลือก1
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(286, 430)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 9
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'grdOrderItem
        '
        Me.grdOrderItem.AllowUserToAddRows = False
        Me.grdOrderItem.AllowUserToDeleteRows = False
        Me.grdOrderItem.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdOrderItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdOrderItem.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colselectPackingBill, Me.colPack_No, Me.colStatus, Me.colDate, Me.colDoc, Me.colCustomer, Me.colSku_Id, Me.colProduct, Me.colCountProduct, Me.colPack_index, Me.colEmDoc, Me.colIndex, Me.colStatus_Id, Me.colPackingIndex})
        Me.grdOrderItem.Location = New System.Drawing.Point(12, 117)
        Me.grdOrderItem.Name = "grdOrderItem"
        Me.grdOrderItem.RowHeadersVisible = False
        Me.grdOrderItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOrderItem.Size = New System.Drawing.Size(480, 309)
        Me.grdOrderItem.TabIndex = 54
        '
        'colselectPackingBill
        '
        Me.colselectPackingBill.DataPropertyName = "selected"
        Me.colselectPackingBill.FalseValue = "0"
        Me.colselectPackingBill.HeaderText = "เลือกรับ"
        Me.colselectPackingBill.IndeterminateValue = "0"
        Me.colselectPackingBill.Name = "colselectPackingBill"
        Me.colselectPackingBill.TrueValue = "1"
        Me.colselectPackingBill.Visible = False
        Me.colselectPackingBill.Width = 50
        '
        'colPack_No
        '
        Me.colPack_No.DataPropertyName = "Packing_No"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPack_No.DefaultCellStyle = DataGridViewCellStyle2
        Me.colPack_No.HeaderText = "เลขที่ใบประกอบสินค้า"
        Me.colPack_No.Name = "colPack_No"
        Me.colPack_No.ReadOnly = True
        Me.colPack_No.Width = 140
        '
        'colStatus
        '
        Me.colStatus.DataPropertyName = "Description"
        Me.colStatus.HeaderText = "สถานะ"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.ReadOnly = True
        '
        'colDate
        '
        Me.colDate.DataPropertyName = "Packing_date"
        Me.colDate.HeaderText = "วันที่"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        '
        'colDoc
        '
        Me.colDoc.DataPropertyName = "Document"
        Me.colDoc.HeaderText = "ประเภทงาน"
        Me.colDoc.Name = "colDoc"
        Me.colDoc.ReadOnly = True
        Me.colDoc.Width = 150
        '
        'colCustomer
        '
        Me.colCustomer.DataPropertyName = "Customer_Name"
        Me.colCustomer.HeaderText = "ลูกค้า"
        Me.colCustomer.Name = "colCustomer"
        Me.colCustomer.ReadOnly = True
        Me.colCustomer.Width = 220
        '
        'colSku_Id
        '
        Me.colSku_Id.DataPropertyName = "Sku_Id"
        Me.colSku_Id.HeaderText = "รหัสสินค้า"
        Me.colSku_Id.Name = "colSku_Id"
        Me.colSku_Id.ReadOnly = True
        '
        'colProduct
        '
        Me.colProduct.DataPropertyName = "Product_Name_th"
        Me.colProduct.HeaderText = "สินค้า"
        Me.colProduct.Name = "colProduct"
        Me.colProduct.ReadOnly = True
        Me.colProduct.Width = 200
        '
        'colCountProduct
        '
        Me.colCountProduct.DataPropertyName = "Qty_Product"
        Me.colCountProduct.HeaderText = "จำนวนสินค้า"
        Me.colCountProduct.Name = "colCountProduct"
        '
        'colPack_index
        '
        Me.colPack_index.DataPropertyName = "PackageDesc"
        Me.colPack_index.HeaderText = "หนวย"
        Me.colPack_index.Name = "colPack_index"
        '
        'colEmDoc
        '
        Me.colEmDoc.DataPropertyName = "add_by"
        Me.colEmDoc.HeaderText = "ผู้ออกเอกสาร"
        Me.colEmDoc.Name = "colEmDoc"
        Me.colEmDoc.ReadOnly = True
        Me.colEmDoc.Width = 120
        '
        'colIndex
        '
        Me.colIndex.DataPropertyName = "Packing_Index"
        Me.colIndex.HeaderText = "Column1"
        Me.colIndex.Name = "colIndex"
        Me.colIndex.ReadOnly = True
        Me.colIndex.Visible = False
        '
        'colStatus_Id
        '
        Me.colStatus_Id.DataPropertyName = "Status"
        Me.colStatus_Id.HeaderText = "Status_Id"
        Me.colStatus_Id.Name = "colStatus_Id"
        Me.colStatus_Id.ReadOnly = True
        Me.colStatus_Id.Visible = False
        '
        'colPackingIndex
        '
        Me.colPackingIndex.DataPropertyName = "Packing_index"
        Me.colPackingIndex.HeaderText = "tb_PackingIndex"
        Me.colPackingIndex.Name = "colPackingIndex"
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.cboCase)
        Me.gbCondition.Controls.Add(Me.btnClear)
        Me.gbCondition.Controls.Add(Me.dateEnd)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.lb_to)
        Me.gbCondition.Controls.Add(Me.dtpDate)
        Me.gbCondition.Location = New System.Drawing.Point(12, 12)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(480, 99)
        Me.gbCondition.TabIndex = 55
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'cboCase
        '
        Me.cboCase.FormattingEnabled = True
        Me.cboCase.Items.AddRange(New Object() {"วันที่ใบประกอบ", "เลขที่ใบประกอบ", "เลขที่เอกสารอ้างอิง", "รหัสสินค้า", "ชื่อลูกค้า"})
        Me.cboCase.Location = New System.Drawing.Point(6, 19)
        Me.cboCase.Name = "cboCase"
        Me.cboCase.Size = New System.Drawing.Size(183, 21)
        Me.cboCase.TabIndex = 56
        '
        'dateEnd
        '
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateEnd.Location = New System.Drawing.Point(238, 59)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(131, 20)
        Me.dateEnd.TabIndex = 159
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(238, 19)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(131, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(374, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lb_to
        '
        Me.lb_to.AutoSize = True
        Me.lb_to.Location = New System.Drawing.Point(289, 43)
        Me.lb_to.Name = "lb_to"
        Me.lb_to.Size = New System.Drawing.Size(19, 13)
        Me.lb_to.TabIndex = 14
        Me.lb_to.Text = "ถึง"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "MM/dd/yyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(238, 19)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(132, 20)
        Me.dtpDate.TabIndex = 158
        '
        'frmPackingToOrder_popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 482)
        Me.Controls.Add(Me.gbCondition)
        Me.Controls.Add(Me.grdOrderItem)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPackingToOrder_popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เลือกเลขที่ใบประกอบสินค้า"
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents grdOrderItem As System.Windows.Forms.DataGridView
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lb_to As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents colselectPackingBill As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colPack_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCustomer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCountProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPack_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEmDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPackingIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboCase As System.Windows.Forms.ComboBox
End Class
