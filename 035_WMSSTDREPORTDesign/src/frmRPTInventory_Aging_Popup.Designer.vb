<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRPTInventory_Aging_Popup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chkItemStatus = New System.Windows.Forms.CheckBox
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.grdProductType = New System.Windows.Forms.DataGridView
        Me.chkSelect_ProductType = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Product_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Product_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.chkProducttype = New System.Windows.Forms.CheckBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.gbSelectLang = New System.Windows.Forms.GroupBox
        Me.rEng = New System.Windows.Forms.RadioButton
        Me.rthai = New System.Windows.Forms.RadioButton
        Me.gbCriteria.SuspendLayout()
        CType(Me.grdProductType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSelectLang.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkItemStatus)
        Me.gbCriteria.Controls.Add(Me.cboItemStatus)
        Me.gbCriteria.Controls.Add(Me.lblCustomer)
        Me.gbCriteria.Controls.Add(Me.txtCustomer_Id)
        Me.gbCriteria.Controls.Add(Me.txtCustomer_Name)
        Me.gbCriteria.Controls.Add(Me.grdProductType)
        Me.gbCriteria.Controls.Add(Me.btnSeachCustomer)
        Me.gbCriteria.Controls.Add(Me.chkProducttype)
        Me.gbCriteria.Location = New System.Drawing.Point(7, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(411, 295)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chkItemStatus
        '
        Me.chkItemStatus.AutoSize = True
        Me.chkItemStatus.Location = New System.Drawing.Point(16, 47)
        Me.chkItemStatus.Name = "chkItemStatus"
        Me.chkItemStatus.Size = New System.Drawing.Size(57, 17)
        Me.chkItemStatus.TabIndex = 4
        Me.chkItemStatus.Text = "สถานะ"
        Me.chkItemStatus.UseVisualStyleBackColor = True
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(75, 45)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(320, 21)
        Me.cboItemStatus.TabIndex = 5
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(34, 22)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(41, 13)
        Me.lblCustomer.TabIndex = 0
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(75, 19)
        Me.txtCustomer_Id.MaxLength = 100
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.Size = New System.Drawing.Size(111, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(211, 19)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.Size = New System.Drawing.Size(184, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'grdProductType
        '
        Me.grdProductType.AllowUserToAddRows = False
        Me.grdProductType.AllowUserToDeleteRows = False
        Me.grdProductType.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdProductType.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductType.BackgroundColor = System.Drawing.Color.White
        Me.grdProductType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductType.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect_ProductType, Me.col_Product_Name, Me.col_Product_index})
        Me.grdProductType.Location = New System.Drawing.Point(13, 91)
        Me.grdProductType.Name = "grdProductType"
        Me.grdProductType.RowHeadersVisible = False
        Me.grdProductType.Size = New System.Drawing.Size(398, 194)
        Me.grdProductType.TabIndex = 7
        '
        'chkSelect_ProductType
        '
        Me.chkSelect_ProductType.DataPropertyName = "chkSelect_ProductType"
        Me.chkSelect_ProductType.HeaderText = "เลือก"
        Me.chkSelect_ProductType.Name = "chkSelect_ProductType"
        Me.chkSelect_ProductType.Width = 35
        '
        'col_Product_Name
        '
        Me.col_Product_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Product_Name.DataPropertyName = "Description"
        Me.col_Product_Name.HeaderText = "ประเภทสินค้า"
        Me.col_Product_Name.Name = "col_Product_Name"
        Me.col_Product_Name.ReadOnly = True
        Me.col_Product_Name.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Product_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Product_index
        '
        Me.col_Product_index.DataPropertyName = "ProductType_Index"
        Me.col_Product_index.HeaderText = "ProductType_Index"
        Me.col_Product_index.Name = "col_Product_index"
        Me.col_Product_index.Visible = False
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(186, 18)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 22)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'chkProducttype
        '
        Me.chkProducttype.AutoSize = True
        Me.chkProducttype.Location = New System.Drawing.Point(16, 72)
        Me.chkProducttype.Name = "chkProducttype"
        Me.chkProducttype.Size = New System.Drawing.Size(146, 17)
        Me.chkProducttype.TabIndex = 6
        Me.chkProducttype.Text = "เลือกประเภทสินค้าทั้งหมด"
        Me.chkProducttype.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(320, 354)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ยกเลิก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Image = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(12, 354)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(100, 38)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "แสดงผล"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'gbSelectLang
        '
        Me.gbSelectLang.Controls.Add(Me.rEng)
        Me.gbSelectLang.Controls.Add(Me.rthai)
        Me.gbSelectLang.Location = New System.Drawing.Point(7, 307)
        Me.gbSelectLang.Name = "gbSelectLang"
        Me.gbSelectLang.Size = New System.Drawing.Size(411, 41)
        Me.gbSelectLang.TabIndex = 8
        Me.gbSelectLang.TabStop = False
        Me.gbSelectLang.Text = "เลือกภาษา"
        '
        'rEng
        '
        Me.rEng.AutoSize = True
        Me.rEng.Location = New System.Drawing.Point(223, 14)
        Me.rEng.Name = "rEng"
        Me.rEng.Size = New System.Drawing.Size(83, 17)
        Me.rEng.TabIndex = 1
        Me.rEng.Text = "ภาษาอังกฤษ"
        Me.rEng.UseVisualStyleBackColor = True
        '
        'rthai
        '
        Me.rthai.AutoSize = True
        Me.rthai.Checked = True
        Me.rthai.Location = New System.Drawing.Point(110, 14)
        Me.rthai.Name = "rthai"
        Me.rthai.Size = New System.Drawing.Size(70, 17)
        Me.rthai.TabIndex = 0
        Me.rthai.TabStop = True
        Me.rthai.Text = "ภาษาไทย"
        Me.rthai.UseVisualStyleBackColor = True
        '
        'frmRPTInventory_Aging_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 399)
        Me.Controls.Add(Me.gbSelectLang)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.btnSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRPTInventory_Aging_Popup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กราฟวงกลมเปรียบเทียบสินค้าคงคลังตามช่วงอายุ"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        CType(Me.grdProductType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSelectLang.ResumeLayout(False)
        Me.gbSelectLang.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents grdProductType As System.Windows.Forms.DataGridView
    Friend WithEvents chkProducttype As System.Windows.Forms.CheckBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents chkItemStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelect_ProductType As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Product_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Product_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbSelectLang As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
End Class
