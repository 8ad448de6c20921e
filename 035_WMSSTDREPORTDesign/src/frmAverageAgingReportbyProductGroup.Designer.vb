<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAverageAgingReportbyProductGroup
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
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.chkProducttype = New System.Windows.Forms.CheckBox
        Me.grdProducttype_Type = New System.Windows.Forms.DataGridView
        Me.col_chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Product_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Product_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.chkItemStatus = New System.Windows.Forms.CheckBox
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbCriteria.SuspendLayout()
        CType(Me.grdProducttype_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.lblCustomer)
        Me.gbCriteria.Controls.Add(Me.chkProducttype)
        Me.gbCriteria.Controls.Add(Me.grdProducttype_Type)
        Me.gbCriteria.Controls.Add(Me.cboItemStatus)
        Me.gbCriteria.Controls.Add(Me.txtCustomer_Id)
        Me.gbCriteria.Controls.Add(Me.txtCustomer_Name)
        Me.gbCriteria.Controls.Add(Me.btnSeachCustomer)
        Me.gbCriteria.Controls.Add(Me.chkItemStatus)
        Me.gbCriteria.Location = New System.Drawing.Point(6, 5)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(421, 316)
        Me.gbCriteria.TabIndex = 1
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(40, 25)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(41, 13)
        Me.lblCustomer.TabIndex = 24
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkProducttype
        '
        Me.chkProducttype.AutoSize = True
        Me.chkProducttype.Location = New System.Drawing.Point(7, 72)
        Me.chkProducttype.Name = "chkProducttype"
        Me.chkProducttype.Size = New System.Drawing.Size(146, 17)
        Me.chkProducttype.TabIndex = 2
        Me.chkProducttype.Text = "เลือกประเภทสินค้าทั้งหมด"
        Me.chkProducttype.UseVisualStyleBackColor = True
        '
        'grdProducttype_Type
        '
        Me.grdProducttype_Type.AllowUserToAddRows = False
        Me.grdProducttype_Type.BackgroundColor = System.Drawing.Color.White
        Me.grdProducttype_Type.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProducttype_Type.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_chkSelect, Me.col_Product_Name, Me.col_Product_index})
        Me.grdProducttype_Type.Location = New System.Drawing.Point(6, 95)
        Me.grdProducttype_Type.Name = "grdProducttype_Type"
        Me.grdProducttype_Type.RowHeadersVisible = False
        Me.grdProducttype_Type.Size = New System.Drawing.Size(408, 215)
        Me.grdProducttype_Type.TabIndex = 10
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
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(90, 44)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(323, 21)
        Me.cboItemStatus.TabIndex = 23
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(90, 21)
        Me.txtCustomer_Id.MaxLength = 100
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.Size = New System.Drawing.Size(85, 20)
        Me.txtCustomer_Id.TabIndex = 20
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(200, 21)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.Size = New System.Drawing.Size(214, 20)
        Me.txtCustomer_Name.TabIndex = 22
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(175, 20)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 22)
        Me.btnSeachCustomer.TabIndex = 21
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'chkItemStatus
        '
        Me.chkItemStatus.AutoSize = True
        Me.chkItemStatus.Location = New System.Drawing.Point(7, 48)
        Me.chkItemStatus.Name = "chkItemStatus"
        Me.chkItemStatus.Size = New System.Drawing.Size(83, 17)
        Me.chkItemStatus.TabIndex = 8
        Me.chkItemStatus.Text = "สถานะสินค้า"
        Me.chkItemStatus.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = Global.WMS_STD_REPORT_Design.My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(320, 327)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 7
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = Global.WMS_STD_REPORT_Design.My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(12, 327)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 6
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ProductType_Index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'frmAverageAgingReportbyProductGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 374)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAverageAgingReportbyProductGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แสดงอายุเฉลี่ยสินค้าคงคลังตามประเภท"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        CType(Me.grdProducttype_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkProducttype As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemStatus As System.Windows.Forms.CheckBox
    Friend WithEvents grdProducttype_Type As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Product_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Product_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
End Class
