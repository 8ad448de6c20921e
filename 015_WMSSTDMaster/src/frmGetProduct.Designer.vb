<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetProduct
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
        Me.grdProducts = New System.Windows.Forms.DataGridView()
        Me.ColumnIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnName_thai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnName_Eng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnProductType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnProductType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPackage_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPackage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnStd_Unit_Cost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboCondition = New System.Windows.Forms.ComboBox()
        Me.txtCondition = New System.Windows.Forms.TextBox()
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
        Me.btnAdd = New System.Windows.Forms.Button()
        CType(Me.grdProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdProducts
        '
        Me.grdProducts.AllowUserToAddRows = False
        Me.grdProducts.AllowUserToDeleteRows = False
        Me.grdProducts.AllowUserToResizeRows = False
        Me.grdProducts.BackgroundColor = System.Drawing.Color.White
        Me.grdProducts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProducts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnIndex, Me.ColumnProductID, Me.ColumnName_thai, Me.ColumnName_Eng, Me.ColumnProductType_Index, Me.ColumnProductType, Me.ColumnPackage_Index, Me.ColumnPackage, Me.ColumnStd_Unit_Cost})
        Me.grdProducts.Location = New System.Drawing.Point(12, 64)
        Me.grdProducts.Name = "grdProducts"
        Me.grdProducts.ReadOnly = True
        Me.grdProducts.RowHeadersVisible = False
        Me.grdProducts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdProducts.RowTemplate.ReadOnly = True
        Me.grdProducts.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdProducts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProducts.Size = New System.Drawing.Size(610, 282)
        Me.grdProducts.TabIndex = 1
        '
        'ColumnIndex
        '
        Me.ColumnIndex.HeaderText = "Index"
        Me.ColumnIndex.Name = "ColumnIndex"
        Me.ColumnIndex.ReadOnly = True
        Me.ColumnIndex.Visible = False
        '
        'ColumnProductID
        '
        Me.ColumnProductID.HeaderText = "รหัสสินค้า"
        Me.ColumnProductID.Name = "ColumnProductID"
        Me.ColumnProductID.ReadOnly = True
        Me.ColumnProductID.Width = 120
        '
        'ColumnName_thai
        '
        Me.ColumnName_thai.FillWeight = 130.0!
        Me.ColumnName_thai.HeaderText = "ชื่อสินค้า-ไทย"
        Me.ColumnName_thai.Name = "ColumnName_thai"
        Me.ColumnName_thai.ReadOnly = True
        Me.ColumnName_thai.Width = 130
        '
        'ColumnName_Eng
        '
        Me.ColumnName_Eng.FillWeight = 130.0!
        Me.ColumnName_Eng.HeaderText = "ชื่อสินค้า-อังกฤษ"
        Me.ColumnName_Eng.Name = "ColumnName_Eng"
        Me.ColumnName_Eng.ReadOnly = True
        Me.ColumnName_Eng.Width = 130
        '
        'ColumnProductType_Index
        '
        Me.ColumnProductType_Index.HeaderText = "ProductType_Index"
        Me.ColumnProductType_Index.Name = "ColumnProductType_Index"
        Me.ColumnProductType_Index.ReadOnly = True
        Me.ColumnProductType_Index.Visible = False
        '
        'ColumnProductType
        '
        Me.ColumnProductType.HeaderText = "ชนิดสินค้า"
        Me.ColumnProductType.Name = "ColumnProductType"
        Me.ColumnProductType.ReadOnly = True
        '
        'ColumnPackage_Index
        '
        Me.ColumnPackage_Index.HeaderText = "Package_Index"
        Me.ColumnPackage_Index.Name = "ColumnPackage_Index"
        Me.ColumnPackage_Index.ReadOnly = True
        Me.ColumnPackage_Index.Visible = False
        '
        'ColumnPackage
        '
        Me.ColumnPackage.HeaderText = "หน่วย"
        Me.ColumnPackage.Name = "ColumnPackage"
        Me.ColumnPackage.ReadOnly = True
        '
        'ColumnStd_Unit_Cost
        '
        Me.ColumnStd_Unit_Cost.HeaderText = "ราคา/หน่วย"
        Me.ColumnStd_Unit_Cost.Name = "ColumnStd_Unit_Cost"
        Me.ColumnStd_Unit_Cost.ReadOnly = True
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 352)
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
        Me.btn_cancel.Location = New System.Drawing.Point(522, 352)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.cboCondition)
        Me.GroupBox1.Controls.Add(Me.txtCondition)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 53)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหา"
        '
        'btnClear
        '
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(510, 9)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(91, 38)
        Me.btnClear.TabIndex = 137
        Me.btnClear.Text = "ล้างหน้าจอ"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(424, 9)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 38)
        Me.btnSearch.TabIndex = 137
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"รหัสสินค้า", "ชื่อสินค้า"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(200, 21)
        Me.cboCondition.TabIndex = 136
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(216, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(202, 20)
        Me.txtCondition.TabIndex = 135
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อสินค้า-ไทย"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 130
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อสินค้า-อังกฤษ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "ProductType_Index"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Package_Index"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Std_Unit_Cost"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "บรรจุภันท์"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ราคา/หน่วย"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "ชื่อสินค้า-อังกฤษ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(119, 352)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 19
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'frmGetProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 396)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grdProducts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGetProduct"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการสินค้า"
        CType(Me.grdProducts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdProducts As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents ColumnIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName_thai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName_Eng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPackage_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnStd_Unit_Cost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
End Class
