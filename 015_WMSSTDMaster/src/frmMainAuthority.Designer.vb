<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainAuthority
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
        Me.cboUserGroup = New System.Windows.Forms.ComboBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grbSearch = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboWarehouse = New System.Windows.Forms.ComboBox
        Me.btnCopy = New System.Windows.Forms.Button
        Me.tbcAuthority = New System.Windows.Forms.TabControl
        Me.tbpMenu = New System.Windows.Forms.TabPage
        Me.chkAll_Menu = New System.Windows.Forms.CheckBox
        Me.grdMenu = New System.Windows.Forms.DataGridView
        Me.menuItem_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Enable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.menuItem_Th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.chkAll_Report = New System.Windows.Forms.CheckBox
        Me.grdReport = New System.Windows.Forms.DataGridView
        Me.reportItem_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.reportEnable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbSearch.SuspendLayout()
        Me.tbcAuthority.SuspendLayout()
        Me.tbpMenu.SuspendLayout()
        CType(Me.grdMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpReport.SuspendLayout()
        CType(Me.grdReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboUserGroup
        '
        Me.cboUserGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserGroup.FormattingEnabled = True
        Me.cboUserGroup.Location = New System.Drawing.Point(70, 23)
        Me.cboUserGroup.Name = "cboUserGroup"
        Me.cboUserGroup.Size = New System.Drawing.Size(121, 21)
        Me.cboUserGroup.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(348, 552)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ยกเลิก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(242, 552)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.Label3)
        Me.grbSearch.Controls.Add(Me.Label1)
        Me.grbSearch.Controls.Add(Me.cboWarehouse)
        Me.grbSearch.Controls.Add(Me.cboUserGroup)
        Me.grbSearch.Location = New System.Drawing.Point(14, 12)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(432, 55)
        Me.grbSearch.TabIndex = 0
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "กำหนดสิทธิการใช้งาน"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(197, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "คลังสินค้า"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "กลุ่มผู้ใช้"
        '
        'cboWarehouse
        '
        Me.cboWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWarehouse.FormattingEnabled = True
        Me.cboWarehouse.Location = New System.Drawing.Point(254, 23)
        Me.cboWarehouse.Name = "cboWarehouse"
        Me.cboWarehouse.Size = New System.Drawing.Size(152, 21)
        Me.cboWarehouse.TabIndex = 0
        '
        'btnCopy
        '
        Me.btnCopy.Image = My.Resources.Resources.Copy
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopy.Location = New System.Drawing.Point(136, 552)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(100, 38)
        Me.btnCopy.TabIndex = 0
        Me.btnCopy.Text = "คัดลอก"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'tbcAuthority
        '
        Me.tbcAuthority.Controls.Add(Me.tbpMenu)
        Me.tbcAuthority.Controls.Add(Me.tbpReport)
        Me.tbcAuthority.Location = New System.Drawing.Point(12, 73)
        Me.tbcAuthority.Name = "tbcAuthority"
        Me.tbcAuthority.SelectedIndex = 0
        Me.tbcAuthority.Size = New System.Drawing.Size(436, 473)
        Me.tbcAuthority.TabIndex = 2
        '
        'tbpMenu
        '
        Me.tbpMenu.Controls.Add(Me.chkAll_Menu)
        Me.tbpMenu.Controls.Add(Me.grdMenu)
        Me.tbpMenu.Location = New System.Drawing.Point(4, 22)
        Me.tbpMenu.Name = "tbpMenu"
        Me.tbpMenu.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpMenu.Size = New System.Drawing.Size(428, 447)
        Me.tbpMenu.TabIndex = 0
        Me.tbpMenu.Text = "เมนูการทำงาน"
        Me.tbpMenu.UseVisualStyleBackColor = True
        '
        'chkAll_Menu
        '
        Me.chkAll_Menu.AutoSize = True
        Me.chkAll_Menu.Location = New System.Drawing.Point(18, 7)
        Me.chkAll_Menu.Name = "chkAll_Menu"
        Me.chkAll_Menu.Size = New System.Drawing.Size(83, 17)
        Me.chkAll_Menu.TabIndex = 1
        Me.chkAll_Menu.Text = "เลือกทั้งหมด"
        Me.chkAll_Menu.UseVisualStyleBackColor = True
        '
        'grdMenu
        '
        Me.grdMenu.AllowUserToAddRows = False
        Me.grdMenu.AllowUserToDeleteRows = False
        Me.grdMenu.BackgroundColor = System.Drawing.Color.White
        Me.grdMenu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMenu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.menuItem_index, Me.Enable, Me.menuItem_Th})
        Me.grdMenu.Location = New System.Drawing.Point(6, 30)
        Me.grdMenu.Name = "grdMenu"
        Me.grdMenu.RowHeadersVisible = False
        Me.grdMenu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMenu.Size = New System.Drawing.Size(419, 408)
        Me.grdMenu.TabIndex = 0
        '
        'menuItem_index
        '
        Me.menuItem_index.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.menuItem_index.DataPropertyName = "menuItem_index"
        Me.menuItem_index.HeaderText = "Menu Item Index"
        Me.menuItem_index.Name = "menuItem_index"
        Me.menuItem_index.Visible = False
        '
        'Enable
        '
        Me.Enable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.[None]
        Me.Enable.DataPropertyName = "Enable"
        Me.Enable.FalseValue = False
        Me.Enable.HeaderText = "ใช้งาน"
        Me.Enable.Name = "Enable"
        Me.Enable.TrueValue = True
        Me.Enable.Width = 50
        '
        'menuItem_Th
        '
        Me.menuItem_Th.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.menuItem_Th.DataPropertyName = "menuItem_Th"
        Me.menuItem_Th.HeaderText = "Menu"
        Me.menuItem_Th.Name = "menuItem_Th"
        Me.menuItem_Th.ReadOnly = True
        '
        'tbpReport
        '
        Me.tbpReport.Controls.Add(Me.chkAll_Report)
        Me.tbpReport.Controls.Add(Me.grdReport)
        Me.tbpReport.Location = New System.Drawing.Point(4, 22)
        Me.tbpReport.Name = "tbpReport"
        Me.tbpReport.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpReport.Size = New System.Drawing.Size(428, 447)
        Me.tbpReport.TabIndex = 1
        Me.tbpReport.Text = "รายงาน"
        Me.tbpReport.UseVisualStyleBackColor = True
        '
        'chkAll_Report
        '
        Me.chkAll_Report.AutoSize = True
        Me.chkAll_Report.Location = New System.Drawing.Point(18, 7)
        Me.chkAll_Report.Name = "chkAll_Report"
        Me.chkAll_Report.Size = New System.Drawing.Size(83, 17)
        Me.chkAll_Report.TabIndex = 3
        Me.chkAll_Report.Text = "เลือกทั้งหมด"
        Me.chkAll_Report.UseVisualStyleBackColor = True
        '
        'grdReport
        '
        Me.grdReport.AllowUserToAddRows = False
        Me.grdReport.AllowUserToDeleteRows = False
        Me.grdReport.BackgroundColor = System.Drawing.Color.White
        Me.grdReport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdReport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.reportItem_index, Me.reportEnable, Me.DataGridViewTextBoxColumn4})
        Me.grdReport.Location = New System.Drawing.Point(6, 30)
        Me.grdReport.Name = "grdReport"
        Me.grdReport.RowHeadersVisible = False
        Me.grdReport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdReport.Size = New System.Drawing.Size(419, 408)
        Me.grdReport.TabIndex = 2
        '
        'reportItem_index
        '
        Me.reportItem_index.DataPropertyName = "reportItem_index"
        Me.reportItem_index.HeaderText = "report Item Index"
        Me.reportItem_index.Name = "reportItem_index"
        Me.reportItem_index.Visible = False
        '
        'reportEnable
        '
        Me.reportEnable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.[None]
        Me.reportEnable.DataPropertyName = "enable"
        Me.reportEnable.FalseValue = "0"
        Me.reportEnable.HeaderText = "ใช้งาน"
        Me.reportEnable.Name = "reportEnable"
        Me.reportEnable.TrueValue = "1"
        Me.reportEnable.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "reportItem_Name"
        Me.DataGridViewTextBoxColumn4.HeaderText = "รายงาน"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'frmMainAuthority
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 602)
        Me.Controls.Add(Me.tbcAuthority)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.grbSearch)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainAuthority"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กำหนดสิทธิการใช้งาน"
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        Me.tbcAuthority.ResumeLayout(False)
        Me.tbpMenu.ResumeLayout(False)
        Me.tbpMenu.PerformLayout()
        CType(Me.grdMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpReport.ResumeLayout(False)
        Me.tbpReport.PerformLayout()
        CType(Me.grdReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboUserGroup As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbcAuthority As System.Windows.Forms.TabControl
    Friend WithEvents tbpMenu As System.Windows.Forms.TabPage
    Friend WithEvents cboWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grdMenu As System.Windows.Forms.DataGridView
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents grdReport As System.Windows.Forms.DataGridView
    Friend WithEvents menuItem_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Enable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents menuItem_Th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reportItem_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reportEnable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkAll_Menu As System.Windows.Forms.CheckBox
    Friend WithEvents chkAll_Report As System.Windows.Forms.CheckBox
End Class
