<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPackage_PopUp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPackage_PopUp))
        Me.grbSearch = New System.Windows.Forms.GroupBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.txtCondition = New System.Windows.Forms.TextBox
        Me.grdPopupList = New System.Windows.Forms.DataGridView
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Dimension_Wd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Dimension_Len = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Dimension_Hi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.grbSearch.SuspendLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grbSearch.TabIndex = 0
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "Conditions"
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(336, 9)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(96, 38)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "    Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"ชื่อหน่วยสินค้า"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(154, 21)
        Me.cboCondition.TabIndex = 0
        Me.cboCondition.TabStop = False
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(167, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(163, 20)
        Me.txtCondition.TabIndex = 0
        '
        'grdPopupList
        '
        Me.grdPopupList.AllowUserToAddRows = False
        Me.grdPopupList.AllowUserToDeleteRows = False
        Me.grdPopupList.AllowUserToResizeRows = False
        Me.grdPopupList.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.col_System_Index, Me.col_Package_Id, Me.col_Description, Me.col_Dimension_Wd, Me.Col_Dimension_Len, Me.col_Dimension_Hi})
        Me.grdPopupList.Location = New System.Drawing.Point(4, 59)
        Me.grdPopupList.Name = "grdPopupList"
        Me.grdPopupList.RowHeadersVisible = False
        Me.grdPopupList.Size = New System.Drawing.Size(443, 322)
        Me.grdPopupList.TabIndex = 1
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.FillWeight = 34.85017!
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chkSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.chkSelect.Width = 25
        '
        'col_System_Index
        '
        Me.col_System_Index.HeaderText = "รหัสระบบ"
        Me.col_System_Index.Name = "col_System_Index"
        Me.col_System_Index.ReadOnly = True
        Me.col_System_Index.Visible = False
        '
        'col_Package_Id
        '
        Me.col_Package_Id.DataPropertyName = "Description"
        Me.col_Package_Id.HeaderText = "รหัสหน่วยสินค้า"
        Me.col_Package_Id.Name = "col_Package_Id"
        Me.col_Package_Id.ReadOnly = True
        Me.col_Package_Id.Visible = False
        '
        'col_Description
        '
        Me.col_Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Description.DataPropertyName = "Description"
        Me.col_Description.HeaderText = "Unit"
        Me.col_Description.Name = "col_Description"
        Me.col_Description.ReadOnly = True
        '
        'col_Dimension_Wd
        '
        Me.col_Dimension_Wd.DataPropertyName = "Dimension_Wd"
        Me.col_Dimension_Wd.HeaderText = "กว้าง"
        Me.col_Dimension_Wd.Name = "col_Dimension_Wd"
        Me.col_Dimension_Wd.Visible = False
        '
        'Col_Dimension_Len
        '
        Me.Col_Dimension_Len.DataPropertyName = "Dimension_Len"
        Me.Col_Dimension_Len.HeaderText = "ยาว"
        Me.Col_Dimension_Len.Name = "Col_Dimension_Len"
        Me.Col_Dimension_Len.Visible = False
        '
        'col_Dimension_Hi
        '
        Me.col_Dimension_Hi.DataPropertyName = "Dimension_Hi"
        Me.col_Dimension_Hi.HeaderText = "สูง"
        Me.col_Dimension_Hi.Name = "col_Dimension_Hi"
        Me.col_Dimension_Hi.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Image = Global.BelvaLia.My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(110, 388)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Visible = False
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(347, 388)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 4
        Me.btn_cancel.Text = "      Close"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(4, 388)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "     Select"
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 57
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสหน่วยสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "หน่วยสินค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 440
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "กว้าง"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "ยาว"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "สูง"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(11, 65)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 25
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'frmPackage_PopUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 431)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grdPopupList)
        Me.Controls.Add(Me.grbSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPackage_PopUp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unit"
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents grdPopupList As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Package_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Dimension_Wd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Dimension_Len As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Dimension_Hi As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
