<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInventoryByProductGroup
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
        Me.OK = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cbCustomer = New System.Windows.Forms.ComboBox
        Me.chkItemStatus = New System.Windows.Forms.CheckBox
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.grdProducttype_Type = New System.Windows.Forms.DataGridView
        Me.col_chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Product_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Product_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbSortBy.SuspendLayout()
        CType(Me.grdProducttype_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK
        '
        Me.OK.Image = Global.WMS_STD_REPORT_Design.My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(11, 341)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 7
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = Global.WMS_STD_REPORT_Design.My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(319, 341)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 8
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkCustomer)
        Me.gbSortBy.Controls.Add(Me.cbCustomer)
        Me.gbSortBy.Controls.Add(Me.chkItemStatus)
        Me.gbSortBy.Controls.Add(Me.cboItemStatus)
        Me.gbSortBy.Location = New System.Drawing.Point(12, 7)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(382, 75)
        Me.gbSortBy.TabIndex = 9
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เงื่อนไขกรองรายการ"
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(6, 18)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 17
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(66, 16)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(221, 21)
        Me.cbCustomer.TabIndex = 18
        '
        'chkItemStatus
        '
        Me.chkItemStatus.AutoSize = True
        Me.chkItemStatus.Location = New System.Drawing.Point(6, 45)
        Me.chkItemStatus.Name = "chkItemStatus"
        Me.chkItemStatus.Size = New System.Drawing.Size(57, 17)
        Me.chkItemStatus.TabIndex = 13
        Me.chkItemStatus.Text = "สถานะ"
        Me.chkItemStatus.UseVisualStyleBackColor = True
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(66, 43)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(255, 21)
        Me.cboItemStatus.TabIndex = 14
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(18, 87)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(146, 17)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "เลือกประเภทสินค้าทั้งหมด"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'grdProducttype_Type
        '
        Me.grdProducttype_Type.AllowUserToAddRows = False
        Me.grdProducttype_Type.BackgroundColor = System.Drawing.Color.White
        Me.grdProducttype_Type.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProducttype_Type.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_chkSelect, Me.col_Product_Name, Me.col_Product_index})
        Me.grdProducttype_Type.Location = New System.Drawing.Point(11, 110)
        Me.grdProducttype_Type.Name = "grdProducttype_Type"
        Me.grdProducttype_Type.RowHeadersVisible = False
        Me.grdProducttype_Type.Size = New System.Drawing.Size(408, 215)
        Me.grdProducttype_Type.TabIndex = 12
        '
        'col_chkSelect
        '
        Me.col_chkSelect.HeaderText = ""
        Me.col_chkSelect.Name = "col_chkSelect"
        Me.col_chkSelect.Width = 25
        '
        'col_Product_Name
        '
        Me.col_Product_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Product_Name.DataPropertyName = "Description"
        Me.col_Product_Name.HeaderText = "ประเภทสินค้า"
        Me.col_Product_Name.Name = "col_Product_Name"
        Me.col_Product_Name.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Product_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Product_index
        '
        Me.col_Product_index.DataPropertyName = "ProductType_Index"
        Me.col_Product_index.HeaderText = "Column1"
        Me.col_Product_index.Name = "col_Product_index"
        Me.col_Product_index.Visible = False
        '
        'frmInventoryByProductGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 393)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.grdProducttype_Type)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInventoryByProductGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เปรียบเทียบสินค้าคงคลังตามกลุ่มสินค้า(ชิ้น)"
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        CType(Me.grdProducttype_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents chkItemStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents grdProducttype_Type As System.Windows.Forms.DataGridView
    Friend WithEvents col_chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Product_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Product_index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
