<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrder_PopUP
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.btn_select = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.grdOrderView = New System.Windows.Forms.DataGridView
        Me.Col_Order_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Document_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_OrderType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Supplier_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Supplier_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref_1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Add_by = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatusValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdOrderView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "วันสั่งซื้อ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PoI_Index"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบสั่งซื้อ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.cboCondition)
        Me.GroupBox1.Controls.Add(Me.txtKeySearch)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(473, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหา"
        '
        'btnClear
        '
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(373, 10)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(91, 38)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "ล้างหน้าจอ"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(287, 10)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"เลขที่ใบรับสินค้า", "ชื่อลูกค้า", "ชื่อผู้ขาย", "แผนก", "เลขที่เอกสารอ้างอิง", "เลขที่ใบสั่งซื้อ", "รหัส SKU"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(115, 21)
        Me.cboCondition.TabIndex = 0
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(128, 19)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(153, 20)
        Me.txtKeySearch.TabIndex = 1
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(279, 340)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ลบรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(385, 340)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'grdOrderView
        '
        Me.grdOrderView.AllowUserToAddRows = False
        Me.grdOrderView.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdOrderView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grdOrderView.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOrderView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdOrderView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Order_index, Me.Col_Document_No, Me.Col_Order_Date, Me.Col_OrderType, Me.Col_Status, Me.Col_Customer_Index, Me.Col_Customer_ID, Me.Col_Customer_Name, Me.Col_Supplier_Index, Me.Col_Supplier_ID, Me.Col_Supplier, Me.Col_Ref_1, Me.Col_Ref_2, Me.Col_Add_by, Me.StatusValue})
        Me.grdOrderView.Location = New System.Drawing.Point(12, 63)
        Me.grdOrderView.MultiSelect = False
        Me.grdOrderView.Name = "grdOrderView"
        Me.grdOrderView.ReadOnly = True
        Me.grdOrderView.RowHeadersVisible = False
        Me.grdOrderView.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdOrderView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOrderView.Size = New System.Drawing.Size(473, 271)
        Me.grdOrderView.TabIndex = 1
        '
        'Col_Order_index
        '
        Me.Col_Order_index.DataPropertyName = "Order_index"
        Me.Col_Order_index.HeaderText = "รหัสระบบ "
        Me.Col_Order_index.Name = "Col_Order_index"
        Me.Col_Order_index.ReadOnly = True
        Me.Col_Order_index.Visible = False
        Me.Col_Order_index.Width = 120
        '
        'Col_Document_No
        '
        Me.Col_Document_No.DataPropertyName = "Order_No"
        Me.Col_Document_No.HeaderText = "เลขที่ใบรับสินค้า"
        Me.Col_Document_No.Name = "Col_Document_No"
        Me.Col_Document_No.ReadOnly = True
        Me.Col_Document_No.Width = 120
        '
        'Col_Order_Date
        '
        Me.Col_Order_Date.DataPropertyName = "Order_date"
        Me.Col_Order_Date.HeaderText = "วันที่รับสินค้า"
        Me.Col_Order_Date.Name = "Col_Order_Date"
        Me.Col_Order_Date.ReadOnly = True
        Me.Col_Order_Date.Width = 120
        '
        'Col_OrderType
        '
        Me.Col_OrderType.DataPropertyName = "DocType"
        Me.Col_OrderType.HeaderText = "ประเภทการรับ"
        Me.Col_OrderType.Name = "Col_OrderType"
        Me.Col_OrderType.ReadOnly = True
        '
        'Col_Status
        '
        Me.Col_Status.DataPropertyName = "StatusDescription"
        Me.Col_Status.HeaderText = "สถานะ"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.ReadOnly = True
        '
        'Col_Customer_Index
        '
        Me.Col_Customer_Index.DataPropertyName = "Customer_Index"
        Me.Col_Customer_Index.HeaderText = "Customer_Index"
        Me.Col_Customer_Index.Name = "Col_Customer_Index"
        Me.Col_Customer_Index.ReadOnly = True
        Me.Col_Customer_Index.Visible = False
        '
        'Col_Customer_ID
        '
        Me.Col_Customer_ID.DataPropertyName = "Customer_ID"
        Me.Col_Customer_ID.HeaderText = "Customer_ID"
        Me.Col_Customer_ID.Name = "Col_Customer_ID"
        Me.Col_Customer_ID.ReadOnly = True
        Me.Col_Customer_ID.Visible = False
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.Col_Customer_Name.HeaderText = "ชื่อลูกค้า "
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        Me.Col_Customer_Name.ReadOnly = True
        Me.Col_Customer_Name.Width = 150
        '
        'Col_Supplier_Index
        '
        Me.Col_Supplier_Index.DataPropertyName = "Supplier_Index"
        Me.Col_Supplier_Index.HeaderText = "Supplier_Index"
        Me.Col_Supplier_Index.Name = "Col_Supplier_Index"
        Me.Col_Supplier_Index.ReadOnly = True
        Me.Col_Supplier_Index.Visible = False
        '
        'Col_Supplier_ID
        '
        Me.Col_Supplier_ID.DataPropertyName = "Supplier_ID"
        Me.Col_Supplier_ID.HeaderText = "Supplier_ID"
        Me.Col_Supplier_ID.Name = "Col_Supplier_ID"
        Me.Col_Supplier_ID.ReadOnly = True
        Me.Col_Supplier_ID.Visible = False
        '
        'Col_Supplier
        '
        Me.Col_Supplier.DataPropertyName = "Supplier_Name"
        Me.Col_Supplier.HeaderText = "ชื่อผู้ขาย"
        Me.Col_Supplier.Name = "Col_Supplier"
        Me.Col_Supplier.ReadOnly = True
        '
        'Col_Ref_1
        '
        Me.Col_Ref_1.DataPropertyName = "Ref_No1"
        Me.Col_Ref_1.HeaderText = "เอกสารอ้างอิงที่ 1"
        Me.Col_Ref_1.Name = "Col_Ref_1"
        Me.Col_Ref_1.ReadOnly = True
        Me.Col_Ref_1.Width = 120
        '
        'Col_Ref_2
        '
        Me.Col_Ref_2.DataPropertyName = "Ref_No2"
        Me.Col_Ref_2.HeaderText = "เอกสารอ้างอิงที่ 2"
        Me.Col_Ref_2.Name = "Col_Ref_2"
        Me.Col_Ref_2.ReadOnly = True
        Me.Col_Ref_2.Width = 120
        '
        'Col_Add_by
        '
        Me.Col_Add_by.DataPropertyName = "add_by"
        Me.Col_Add_by.HeaderText = "ผู้ออกใบรับ"
        Me.Col_Add_by.Name = "Col_Add_by"
        Me.Col_Add_by.ReadOnly = True
        Me.Col_Add_by.Width = 150
        '
        'StatusValue
        '
        Me.StatusValue.HeaderText = ""
        Me.StatusValue.Name = "StatusValue"
        Me.StatusValue.ReadOnly = True
        Me.StatusValue.Visible = False
        Me.StatusValue.Width = 10
        '
        'frmOrder_PopUP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 383)
        Me.Controls.Add(Me.grdOrderView)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.btn_cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrder_PopUP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการใบรับสินค้า"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdOrderView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents grdOrderView As System.Windows.Forms.DataGridView
    Friend WithEvents Col_Order_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Document_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OrderType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Supplier_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Supplier_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Supplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Add_by As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusValue As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
