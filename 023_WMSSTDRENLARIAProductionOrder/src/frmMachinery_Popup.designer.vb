<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMachinery_Popup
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
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.gboMachinery = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboCondition = New System.Windows.Forms.ComboBox()
        Me.txtCondition = New System.Windows.Forms.TextBox()
        Me.grdMachinery = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Machinery_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_MachineryName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gboMachinery.SuspendLayout()
        CType(Me.grdMachinery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ลบรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(303, 392)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 9
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.แสดงรายการ
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(14, 392)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 8
        Me.btn_select.Text = "ตกลง"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'gboMachinery
        '
        Me.gboMachinery.Controls.Add(Me.btnSearch)
        Me.gboMachinery.Controls.Add(Me.cboCondition)
        Me.gboMachinery.Controls.Add(Me.txtCondition)
        Me.gboMachinery.Location = New System.Drawing.Point(14, 7)
        Me.gboMachinery.Name = "gboMachinery"
        Me.gboMachinery.Size = New System.Drawing.Size(389, 53)
        Me.gboMachinery.TabIndex = 7
        Me.gboMachinery.TabStop = False
        Me.gboMachinery.Text = "ค้นหา"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(303, 11)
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
        Me.cboCondition.Items.AddRange(New Object() {"ชื่อเครื่องจักร"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(144, 21)
        Me.cboCondition.TabIndex = 136
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(157, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(133, 20)
        Me.txtCondition.TabIndex = 135
        '
        'grdMachinery
        '
        Me.grdMachinery.AllowUserToAddRows = False
        Me.grdMachinery.AllowUserToResizeRows = False
        Me.grdMachinery.BackgroundColor = System.Drawing.Color.White
        Me.grdMachinery.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdMachinery.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMachinery.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.col_Index, Me.col_Machinery_Id, Me.col_MachineryName})
        Me.grdMachinery.Location = New System.Drawing.Point(14, 66)
        Me.grdMachinery.Name = "grdMachinery"
        Me.grdMachinery.RowHeadersVisible = False
        Me.grdMachinery.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdMachinery.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMachinery.Size = New System.Drawing.Size(389, 322)
        Me.grdMachinery.TabIndex = 6
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Carrier_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Carrier_Id"
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสผู้จัดส่ง"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อผู้จัดส่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(21, 71)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(15, 14)
        Me.ChkAll.TabIndex = 79
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Width = 25
        '
        'col_Index
        '
        Me.col_Index.DataPropertyName = "Machinery_Index"
        Me.col_Index.HeaderText = "Index"
        Me.col_Index.Name = "col_Index"
        Me.col_Index.Visible = False
        '
        'col_Machinery_Id
        '
        Me.col_Machinery_Id.DataPropertyName = "Machinery_Id"
        Me.col_Machinery_Id.HeaderText = "รหัส"
        Me.col_Machinery_Id.Name = "col_Machinery_Id"
        Me.col_Machinery_Id.ReadOnly = True
        '
        'col_MachineryName
        '
        Me.col_MachineryName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_MachineryName.DataPropertyName = "Description"
        Me.col_MachineryName.HeaderText = "ชื่อเครื่องจักร"
        Me.col_MachineryName.Name = "col_MachineryName"
        Me.col_MachineryName.ReadOnly = True
        '
        'frmMachinery_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 437)
        Me.Controls.Add(Me.ChkAll)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.gboMachinery)
        Me.Controls.Add(Me.grdMachinery)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMachinery_Popup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ข้อมูลเครื่องจักร"
        Me.gboMachinery.ResumeLayout(False)
        Me.gboMachinery.PerformLayout()
        CType(Me.grdMachinery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents gboMachinery As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents grdMachinery As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Machinery_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_MachineryName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
