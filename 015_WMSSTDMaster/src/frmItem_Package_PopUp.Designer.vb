<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItem_Package_PopUp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItem_Package_PopUp))
        Me.grbSearch = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboCondition = New System.Windows.Forms.ComboBox()
        Me.txtCondition = New System.Windows.Forms.TextBox()
        Me.grdPopupList = New System.Windows.Forms.DataGridView()
        Me.col_System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SkuRatio_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Package_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Dimension_Wd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Dimension_Len = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Dimension_Hi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.grbEditPackage = New System.Windows.Forms.GroupBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.grbSearch.SuspendLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbEditPackage.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.btnSearch)
        Me.grbSearch.Controls.Add(Me.cboCondition)
        Me.grbSearch.Controls.Add(Me.txtCondition)
        Me.grbSearch.Location = New System.Drawing.Point(4, 0)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(443, 53)
        Me.grbSearch.TabIndex = 2
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "ค้นหา"
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(336, 9)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(96, 38)
        Me.btnSearch.TabIndex = 137
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"รหัสหน่วยสินค้า", "ชื่อหน่วยสินค้า"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(154, 21)
        Me.cboCondition.TabIndex = 136
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(167, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(163, 20)
        Me.txtCondition.TabIndex = 135
        '
        'grdPopupList
        '
        Me.grdPopupList.AllowUserToAddRows = False
        Me.grdPopupList.AllowUserToResizeRows = False
        Me.grdPopupList.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPopupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_System_Index, Me.col_SkuRatio_Index, Me.col_Package_Id, Me.col_Description, Me.col_Dimension_Wd, Me.Col_Dimension_Len, Me.col_Dimension_Hi})
        Me.grdPopupList.Location = New System.Drawing.Point(4, 59)
        Me.grdPopupList.Name = "grdPopupList"
        Me.grdPopupList.RowHeadersVisible = False
        Me.grdPopupList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdPopupList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupList.Size = New System.Drawing.Size(443, 273)
        Me.grdPopupList.TabIndex = 3
        '
        'col_System_Index
        '
        Me.col_System_Index.DataPropertyName = "Package_Index"
        Me.col_System_Index.HeaderText = "รหัสระบบ"
        Me.col_System_Index.Name = "col_System_Index"
        Me.col_System_Index.ReadOnly = True
        Me.col_System_Index.Visible = False
        Me.col_System_Index.Width = 57
        '
        'col_SkuRatio_Index
        '
        Me.col_SkuRatio_Index.DataPropertyName = "SkuRatio_Index"
        Me.col_SkuRatio_Index.HeaderText = "SkuRatio_Index"
        Me.col_SkuRatio_Index.Name = "col_SkuRatio_Index"
        Me.col_SkuRatio_Index.Visible = False
        '
        'col_Package_Id
        '
        Me.col_Package_Id.DataPropertyName = "Package_Id"
        Me.col_Package_Id.HeaderText = "รหัสหน่วยสินค้า"
        Me.col_Package_Id.Name = "col_Package_Id"
        Me.col_Package_Id.ReadOnly = True
        Me.col_Package_Id.Width = 150
        '
        'col_Description
        '
        Me.col_Description.DataPropertyName = "Description"
        Me.col_Description.HeaderText = "หน่วยสินค้า"
        Me.col_Description.Name = "col_Description"
        Me.col_Description.ReadOnly = True
        Me.col_Description.Width = 150
        '
        'col_Dimension_Wd
        '
        Me.col_Dimension_Wd.DataPropertyName = "Dimension_Wd"
        Me.col_Dimension_Wd.HeaderText = "กว้าง"
        Me.col_Dimension_Wd.Name = "col_Dimension_Wd"
        '
        'Col_Dimension_Len
        '
        Me.Col_Dimension_Len.DataPropertyName = "Dimension_Len"
        Me.Col_Dimension_Len.HeaderText = "ยาว"
        Me.Col_Dimension_Len.Name = "Col_Dimension_Len"
        '
        'col_Dimension_Hi
        '
        Me.col_Dimension_Hi.DataPropertyName = "Dimension_Hi"
        Me.col_Dimension_Hi.HeaderText = "สูง"
        Me.col_Dimension_Hi.Name = "col_Dimension_Hi"
        '
        'btnAdd
        '
        Me.btnAdd.Image = Global.WMS_STD_Master.My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(5, 15)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 22
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = Global.WMS_STD_Master.My.Resources.Resources.ออกจากระบบ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(342, 404)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 21
        Me.btn_cancel.Text = "ออก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(4, 404)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 20
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'grbEditPackage
        '
        Me.grbEditPackage.Controls.Add(Me.btnDelete)
        Me.grbEditPackage.Controls.Add(Me.btnUpdate)
        Me.grbEditPackage.Controls.Add(Me.btnAdd)
        Me.grbEditPackage.Location = New System.Drawing.Point(6, 338)
        Me.grbEditPackage.Name = "grbEditPackage"
        Me.grbEditPackage.Size = New System.Drawing.Size(441, 59)
        Me.grbEditPackage.TabIndex = 23
        Me.grbEditPackage.TabStop = False
        Me.grbEditPackage.Text = "จัดการข้อมูลหน่วยสินค้า"
        '
        'btnDelete
        '
        Me.btnDelete.Image = Global.WMS_STD_Master.My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(334, 15)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 24
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = Global.WMS_STD_Master.My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(111, 15)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 38)
        Me.btnUpdate.TabIndex = 23
        Me.btnUpdate.Text = "แก้ไข"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'frmItem_Package_PopUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 454)
        Me.Controls.Add(Me.grbEditPackage)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grdPopupList)
        Me.Controls.Add(Me.grbSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItem_Package_PopUp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "หน่วยของสินค้า"
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbEditPackage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents grdPopupList As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents grbEditPackage As System.Windows.Forms.GroupBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents col_System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SkuRatio_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Package_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Dimension_Wd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Dimension_Len As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Dimension_Hi As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
