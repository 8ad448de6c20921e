<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMasterProducts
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
        Me.grdProduct = New System.Windows.Forms.DataGridView
        Me.ColumnIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnName_thai = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnName_Eng = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnPackage_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnStd_Unit_Cost = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbProductInfo = New System.Windows.Forms.GroupBox
        Me.txtUnitCost = New System.Windows.Forms.MaskedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbIndex = New System.Windows.Forms.Label
        Me.cbPackage = New System.Windows.Forms.ComboBox
        Me.cbProductType = New System.Windows.Forms.ComboBox
        Me.lblPackage = New System.Windows.Forms.Label
        Me.lblProductType = New System.Windows.Forms.Label
        Me.lblUnitCost = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblNameEng = New System.Windows.Forms.Label
        Me.lbNameThai = New System.Windows.Forms.Label
        Me.lblProductID = New System.Windows.Forms.Label
        Me.txtProductID = New System.Windows.Forms.TextBox
        Me.txtNameEng = New System.Windows.Forms.TextBox
        Me.txtNameThai = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbProductInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdProduct
        '
        Me.grdProduct.AllowUserToAddRows = False
        Me.grdProduct.AllowUserToDeleteRows = False
        Me.grdProduct.BackgroundColor = System.Drawing.Color.White
        Me.grdProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProduct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnIndex, Me.ColumnProductID, Me.ColumnName_thai, Me.ColumnName_Eng, Me.ColumnProductType_Index, Me.ColumnPackage_Index, Me.ColumnStd_Unit_Cost})
        Me.grdProduct.Location = New System.Drawing.Point(12, 161)
        Me.grdProduct.MultiSelect = False
        Me.grdProduct.Name = "grdProduct"
        Me.grdProduct.ReadOnly = True
        Me.grdProduct.RowHeadersVisible = False
        Me.grdProduct.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProduct.Size = New System.Drawing.Size(456, 302)
        Me.grdProduct.TabIndex = 1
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
        Me.ColumnProductID.FillWeight = 120.0!
        Me.ColumnProductID.HeaderText = "รหัสสินค้า"
        Me.ColumnProductID.Name = "ColumnProductID"
        Me.ColumnProductID.ReadOnly = True
        Me.ColumnProductID.Width = 120
        '
        'ColumnName_thai
        '
        Me.ColumnName_thai.FillWeight = 170.0!
        Me.ColumnName_thai.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.ColumnName_thai.Name = "ColumnName_thai"
        Me.ColumnName_thai.ReadOnly = True
        Me.ColumnName_thai.Width = 170
        '
        'ColumnName_Eng
        '
        Me.ColumnName_Eng.FillWeight = 170.0!
        Me.ColumnName_Eng.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.ColumnName_Eng.Name = "ColumnName_Eng"
        Me.ColumnName_Eng.ReadOnly = True
        Me.ColumnName_Eng.Width = 170
        '
        'ColumnProductType_Index
        '
        Me.ColumnProductType_Index.HeaderText = "ProductType_Index"
        Me.ColumnProductType_Index.Name = "ColumnProductType_Index"
        Me.ColumnProductType_Index.ReadOnly = True
        Me.ColumnProductType_Index.Visible = False
        '
        'ColumnPackage_Index
        '
        Me.ColumnPackage_Index.HeaderText = "Package_Index"
        Me.ColumnPackage_Index.Name = "ColumnPackage_Index"
        Me.ColumnPackage_Index.ReadOnly = True
        Me.ColumnPackage_Index.Visible = False
        '
        'ColumnStd_Unit_Cost
        '
        Me.ColumnStd_Unit_Cost.HeaderText = "ราคา/หน่วย"
        Me.ColumnStd_Unit_Cost.Name = "ColumnStd_Unit_Cost"
        Me.ColumnStd_Unit_Cost.ReadOnly = True
        Me.ColumnStd_Unit_Cost.Visible = False
        '
        'gbProductInfo
        '
        Me.gbProductInfo.Controls.Add(Me.txtUnitCost)
        Me.gbProductInfo.Controls.Add(Me.Label1)
        Me.gbProductInfo.Controls.Add(Me.lbIndex)
        Me.gbProductInfo.Controls.Add(Me.cbPackage)
        Me.gbProductInfo.Controls.Add(Me.cbProductType)
        Me.gbProductInfo.Controls.Add(Me.lblPackage)
        Me.gbProductInfo.Controls.Add(Me.lblProductType)
        Me.gbProductInfo.Controls.Add(Me.lblUnitCost)
        Me.gbProductInfo.Controls.Add(Me.btnCancel)
        Me.gbProductInfo.Controls.Add(Me.btnSave)
        Me.gbProductInfo.Controls.Add(Me.lblNameEng)
        Me.gbProductInfo.Controls.Add(Me.lbNameThai)
        Me.gbProductInfo.Controls.Add(Me.lblProductID)
        Me.gbProductInfo.Controls.Add(Me.txtProductID)
        Me.gbProductInfo.Controls.Add(Me.txtNameEng)
        Me.gbProductInfo.Controls.Add(Me.txtNameThai)
        Me.gbProductInfo.Enabled = False
        Me.gbProductInfo.Location = New System.Drawing.Point(12, 3)
        Me.gbProductInfo.Name = "gbProductInfo"
        Me.gbProductInfo.Size = New System.Drawing.Size(456, 152)
        Me.gbProductInfo.TabIndex = 0
        Me.gbProductInfo.TabStop = False
        Me.gbProductInfo.Text = "ข้อมูลสินค้า"
        '
        'txtUnitCost
        '
        Me.txtUnitCost.Location = New System.Drawing.Point(100, 84)
        Me.txtUnitCost.Mask = "00000"
        Me.txtUnitCost.Name = "txtUnitCost"
        Me.txtUnitCost.Size = New System.Drawing.Size(127, 20)
        Me.txtUnitCost.TabIndex = 4
        Me.txtUnitCost.ValidatingType = GetType(Integer)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(321, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Tag = "1"
        Me.Label1.Text = "ProductIndex"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label1.Visible = False
        '
        'lbIndex
        '
        Me.lbIndex.AutoSize = True
        Me.lbIndex.Location = New System.Drawing.Point(321, 108)
        Me.lbIndex.Name = "lbIndex"
        Me.lbIndex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbIndex.Size = New System.Drawing.Size(70, 13)
        Me.lbIndex.TabIndex = 5
        Me.lbIndex.Tag = "1"
        Me.lbIndex.Text = "ProductIndex"
        Me.lbIndex.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbIndex.Visible = False
        '
        'cbPackage
        '
        Me.cbPackage.FormattingEnabled = True
        Me.cbPackage.Location = New System.Drawing.Point(324, 84)
        Me.cbPackage.Name = "cbPackage"
        Me.cbPackage.Size = New System.Drawing.Size(121, 21)
        Me.cbPackage.TabIndex = 5
        '
        'cbProductType
        '
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(324, 15)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(121, 21)
        Me.cbProductType.TabIndex = 1
        '
        'lblPackage
        '
        Me.lblPackage.AutoSize = True
        Me.lblPackage.Location = New System.Drawing.Point(243, 87)
        Me.lblPackage.Name = "lblPackage"
        Me.lblPackage.Size = New System.Drawing.Size(79, 13)
        Me.lblPackage.TabIndex = 3
        Me.lblPackage.Text = "หน่วยมาตรฐาน"
        '
        'lblProductType
        '
        Me.lblProductType.AutoSize = True
        Me.lblProductType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProductType.Location = New System.Drawing.Point(242, 19)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(80, 13)
        Me.lblProductType.TabIndex = 3
        Me.lblProductType.Text = "ประเภทสินค้า"
        '
        'lblUnitCost
        '
        Me.lblUnitCost.AutoSize = True
        Me.lblUnitCost.Location = New System.Drawing.Point(28, 88)
        Me.lblUnitCost.Name = "lblUnitCost"
        Me.lblUnitCost.Size = New System.Drawing.Size(63, 13)
        Me.lblUnitCost.TabIndex = 3
        Me.lblUnitCost.Text = "ราคา/หน่วย"
        '
        'btnCancel
        '
        Me.btnCancel.Image = Global.CaltaZo.My.Resources.Resources.ล้างหน้าจอ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(198, 110)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 38)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = Global.CaltaZo.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(92, 110)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblNameEng
        '
        Me.lblNameEng.AutoSize = True
        Me.lblNameEng.Location = New System.Drawing.Point(11, 64)
        Me.lblNameEng.Name = "lblNameEng"
        Me.lblNameEng.Size = New System.Drawing.Size(85, 13)
        Me.lblNameEng.TabIndex = 3
        Me.lblNameEng.Text = "ชื่อสินค้า(อังกฤษ)"
        '
        'lbNameThai
        '
        Me.lbNameThai.AutoSize = True
        Me.lbNameThai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbNameThai.Location = New System.Drawing.Point(13, 41)
        Me.lbNameThai.Name = "lbNameThai"
        Me.lbNameThai.Size = New System.Drawing.Size(83, 13)
        Me.lbNameThai.TabIndex = 3
        Me.lbNameThai.Text = "ชื่อสินค้า(ไทย)"
        '
        'lblProductID
        '
        Me.lblProductID.AutoSize = True
        Me.lblProductID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProductID.Location = New System.Drawing.Point(33, 19)
        Me.lblProductID.Name = "lblProductID"
        Me.lblProductID.Size = New System.Drawing.Size(59, 13)
        Me.lblProductID.TabIndex = 3
        Me.lblProductID.Text = "รหัสสินค้า"
        '
        'txtProductID
        '
        Me.txtProductID.Location = New System.Drawing.Point(100, 15)
        Me.txtProductID.MaxLength = 50
        Me.txtProductID.Name = "txtProductID"
        Me.txtProductID.Size = New System.Drawing.Size(127, 20)
        Me.txtProductID.TabIndex = 0
        '
        'txtNameEng
        '
        Me.txtNameEng.Location = New System.Drawing.Point(100, 61)
        Me.txtNameEng.MaxLength = 100
        Me.txtNameEng.Name = "txtNameEng"
        Me.txtNameEng.Size = New System.Drawing.Size(345, 20)
        Me.txtNameEng.TabIndex = 3
        '
        'txtNameThai
        '
        Me.txtNameThai.Location = New System.Drawing.Point(100, 38)
        Me.txtNameThai.MaxLength = 100
        Me.txtNameThai.Name = "txtNameThai"
        Me.txtNameThai.Size = New System.Drawing.Size(345, 20)
        Me.txtNameThai.TabIndex = 2
        '
        'btnExit
        '
        Me.btnExit.Image = Global.CaltaZo.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(388, 469)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = Global.CaltaZo.My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(184, 469)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 38)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = Global.CaltaZo.My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(98, 469)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(80, 38)
        Me.btnUpdate.TabIndex = 3
        Me.btnUpdate.Text = "แก้ไข"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = Global.CaltaZo.My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(12, 469)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 38)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 135
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 160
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
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Std_Unit_Cost"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'frmMasterProducts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 517)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.gbProductInfo)
        Me.Controls.Add(Me.grdProduct)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMasterProducts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ทะเบียนสินค้า"
        CType(Me.grdProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbProductInfo.ResumeLayout(False)
        Me.gbProductInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdProduct As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbProductInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lbNameThai As System.Windows.Forms.Label
    Friend WithEvents lblProductID As System.Windows.Forms.Label
    Friend WithEvents txtProductID As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtNameThai As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cbProductType As System.Windows.Forms.ComboBox
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblNameEng As System.Windows.Forms.Label
    Friend WithEvents txtNameEng As System.Windows.Forms.TextBox
    Friend WithEvents cbPackage As System.Windows.Forms.ComboBox
    Friend WithEvents lblPackage As System.Windows.Forms.Label
    Friend WithEvents lblUnitCost As System.Windows.Forms.Label
    Friend WithEvents lbIndex As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtUnitCost As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName_thai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName_Eng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPackage_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnStd_Unit_Cost As System.Windows.Forms.DataGridViewTextBoxColumn


End Class
