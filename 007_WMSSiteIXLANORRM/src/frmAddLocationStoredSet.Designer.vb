<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddLocationStoredSet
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtRoom = New System.Windows.Forms.TextBox
        Me.cboZone = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtLevelSecond = New System.Windows.Forms.TextBox
        Me.txtLevelFirst = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRowSecond = New System.Windows.Forms.TextBox
        Me.txtRowFirst = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLockSecond = New System.Windows.Forms.TextBox
        Me.txtLockFirst = New System.Windows.Forms.TextBox
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.chkRoom = New System.Windows.Forms.CheckBox
        Me.chkZone = New System.Windows.Forms.CheckBox
        Me.chkLevel = New System.Windows.Forms.CheckBox
        Me.chkRow = New System.Windows.Forms.CheckBox
        Me.chkLock = New System.Windows.Forms.CheckBox
        Me.chkLocation = New System.Windows.Forms.CheckBox
        Me.grdSelectLocation = New System.Windows.Forms.DataGridView
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Room = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Row = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Level = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Max_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Max_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Max_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Running_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblCountRows = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdSelectLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(5, 5)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkAll)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdSelectLocation)
        Me.SplitContainer1.Panel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.SplitContainer1.Panel1.Margin = New System.Windows.Forms.Padding(5)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(759, 515)
        Me.SplitContainer1.SplitterDistance = 446
        Me.SplitContainer1.TabIndex = 6
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(7, 94)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(15, 14)
        Me.chkAll.TabIndex = 7
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtRoom)
        Me.GroupBox1.Controls.Add(Me.cboZone)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtLevelSecond)
        Me.GroupBox1.Controls.Add(Me.txtLevelFirst)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtRowSecond)
        Me.GroupBox1.Controls.Add(Me.txtRowFirst)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtLockSecond)
        Me.GroupBox1.Controls.Add(Me.txtLockFirst)
        Me.GroupBox1.Controls.Add(Me.txtLocation)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.chkRoom)
        Me.GroupBox1.Controls.Add(Me.chkZone)
        Me.GroupBox1.Controls.Add(Me.chkLevel)
        Me.GroupBox1.Controls.Add(Me.chkRow)
        Me.GroupBox1.Controls.Add(Me.chkLock)
        Me.GroupBox1.Controls.Add(Me.chkLocation)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(759, 83)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เงื่อนไขการค้นหา"
        '
        'txtRoom
        '
        Me.txtRoom.Location = New System.Drawing.Point(429, 50)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Size = New System.Drawing.Size(149, 20)
        Me.txtRoom.TabIndex = 16
        '
        'cboZone
        '
        Me.cboZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone.FormattingEnabled = True
        Me.cboZone.Location = New System.Drawing.Point(429, 25)
        Me.cboZone.Name = "cboZone"
        Me.cboZone.Size = New System.Drawing.Size(149, 21)
        Me.cboZone.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(316, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "-"
        '
        'txtLevelSecond
        '
        Me.txtLevelSecond.Location = New System.Drawing.Point(327, 48)
        Me.txtLevelSecond.Name = "txtLevelSecond"
        Me.txtLevelSecond.Size = New System.Drawing.Size(49, 20)
        Me.txtLevelSecond.TabIndex = 14
        '
        'txtLevelFirst
        '
        Me.txtLevelFirst.Location = New System.Drawing.Point(264, 48)
        Me.txtLevelFirst.Name = "txtLevelFirst"
        Me.txtLevelFirst.Size = New System.Drawing.Size(49, 20)
        Me.txtLevelFirst.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(316, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "-"
        '
        'txtRowSecond
        '
        Me.txtRowSecond.Location = New System.Drawing.Point(327, 22)
        Me.txtRowSecond.Name = "txtRowSecond"
        Me.txtRowSecond.Size = New System.Drawing.Size(49, 20)
        Me.txtRowSecond.TabIndex = 11
        '
        'txtRowFirst
        '
        Me.txtRowFirst.Location = New System.Drawing.Point(264, 22)
        Me.txtRowFirst.Name = "txtRowFirst"
        Me.txtRowFirst.Size = New System.Drawing.Size(49, 20)
        Me.txtRowFirst.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(152, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "-"
        '
        'txtLockSecond
        '
        Me.txtLockSecond.Location = New System.Drawing.Point(163, 52)
        Me.txtLockSecond.Name = "txtLockSecond"
        Me.txtLockSecond.Size = New System.Drawing.Size(49, 20)
        Me.txtLockSecond.TabIndex = 8
        '
        'txtLockFirst
        '
        Me.txtLockFirst.Location = New System.Drawing.Point(100, 52)
        Me.txtLockFirst.Name = "txtLockFirst"
        Me.txtLockFirst.Size = New System.Drawing.Size(49, 20)
        Me.txtLockFirst.TabIndex = 7
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(100, 19)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(112, 20)
        Me.txtLocation.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(595, 15)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(142, 62)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'chkRoom
        '
        Me.chkRoom.AutoSize = True
        Me.chkRoom.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkRoom.Location = New System.Drawing.Point(384, 52)
        Me.chkRoom.Name = "chkRoom"
        Me.chkRoom.Size = New System.Drawing.Size(44, 17)
        Me.chkRoom.TabIndex = 5
        Me.chkRoom.Text = "ห้อง"
        Me.chkRoom.UseVisualStyleBackColor = True
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkZone.Location = New System.Drawing.Point(384, 25)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(46, 17)
        Me.chkZone.TabIndex = 4
        Me.chkZone.Text = "โซน"
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'chkLevel
        '
        Me.chkLevel.AutoSize = True
        Me.chkLevel.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkLevel.Location = New System.Drawing.Point(218, 53)
        Me.chkLevel.Name = "chkLevel"
        Me.chkLevel.Size = New System.Drawing.Size(41, 17)
        Me.chkLevel.TabIndex = 3
        Me.chkLevel.Text = "ชั้น"
        Me.chkLevel.UseVisualStyleBackColor = True
        '
        'chkRow
        '
        Me.chkRow.AutoSize = True
        Me.chkRow.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkRow.Location = New System.Drawing.Point(218, 22)
        Me.chkRow.Name = "chkRow"
        Me.chkRow.Size = New System.Drawing.Size(47, 17)
        Me.chkRow.TabIndex = 2
        Me.chkRow.Text = "แถว"
        Me.chkRow.UseVisualStyleBackColor = True
        '
        'chkLock
        '
        Me.chkLock.AutoSize = True
        Me.chkLock.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkLock.Location = New System.Drawing.Point(36, 53)
        Me.chkLock.Name = "chkLock"
        Me.chkLock.Size = New System.Drawing.Size(45, 17)
        Me.chkLock.TabIndex = 1
        Me.chkLock.Text = "ล๊อด"
        Me.chkLock.UseVisualStyleBackColor = True
        '
        'chkLocation
        '
        Me.chkLocation.AutoSize = True
        Me.chkLocation.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkLocation.Location = New System.Drawing.Point(36, 19)
        Me.chkLocation.Name = "chkLocation"
        Me.chkLocation.Size = New System.Drawing.Size(66, 17)
        Me.chkLocation.TabIndex = 0
        Me.chkLocation.Text = "ตำแหน่ง"
        Me.chkLocation.UseVisualStyleBackColor = True
        '
        'grdSelectLocation
        '
        Me.grdSelectLocation.AllowUserToAddRows = False
        Me.grdSelectLocation.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightGray
        Me.grdSelectLocation.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdSelectLocation.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.grdSelectLocation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdSelectLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdSelectLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.Location_Alias, Me.Description, Me.Room, Me.Lock, Me.Row, Me.Level, Me.Max_Weight, Me.Max_Volume, Me.Max_Qty, Me.Running_Index, Me.Customer_Index, Me.Location_Index})
        Me.grdSelectLocation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdSelectLocation.Location = New System.Drawing.Point(0, 89)
        Me.grdSelectLocation.Name = "grdSelectLocation"
        Me.grdSelectLocation.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.grdSelectLocation.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.grdSelectLocation.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdSelectLocation.Size = New System.Drawing.Size(759, 357)
        Me.grdSelectLocation.TabIndex = 1
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Width = 25
        '
        'Location_Alias
        '
        Me.Location_Alias.DataPropertyName = "Location_Alias"
        Me.Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Location_Alias.Name = "Location_Alias"
        Me.Location_Alias.Width = 80
        '
        'Description
        '
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "Zone"
        Me.Description.Name = "Description"
        Me.Description.Width = 70
        '
        'Room
        '
        Me.Room.DataPropertyName = "Room"
        Me.Room.HeaderText = "ห้อง"
        Me.Room.Name = "Room"
        '
        'Lock
        '
        Me.Lock.DataPropertyName = "Lock"
        Me.Lock.HeaderText = "ล๊อก"
        Me.Lock.Name = "Lock"
        Me.Lock.Width = 60
        '
        'Row
        '
        Me.Row.DataPropertyName = "Row"
        Me.Row.HeaderText = "แถว"
        Me.Row.Name = "Row"
        Me.Row.Width = 60
        '
        'Level
        '
        Me.Level.DataPropertyName = "Level"
        Me.Level.HeaderText = "ชั้น"
        Me.Level.Name = "Level"
        Me.Level.Width = 60
        '
        'Max_Weight
        '
        Me.Max_Weight.DataPropertyName = "Max_Weight"
        Me.Max_Weight.HeaderText = "น้ำหนักสูงสุด"
        Me.Max_Weight.Name = "Max_Weight"
        '
        'Max_Volume
        '
        Me.Max_Volume.DataPropertyName = "Max_Volume"
        Me.Max_Volume.HeaderText = "ปริมาตรสูงสุด"
        Me.Max_Volume.Name = "Max_Volume"
        '
        'Max_Qty
        '
        Me.Max_Qty.DataPropertyName = "Max_Qty"
        Me.Max_Qty.HeaderText = "ปริมาณสูงสุด"
        Me.Max_Qty.Name = "Max_Qty"
        '
        'Running_Index
        '
        Me.Running_Index.DataPropertyName = "Running_Index"
        Me.Running_Index.HeaderText = "Running_Index"
        Me.Running_Index.Name = "Running_Index"
        Me.Running_Index.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Running_Index.Visible = False
        '
        'Customer_Index
        '
        Me.Customer_Index.DataPropertyName = "Customer_Index"
        Me.Customer_Index.HeaderText = "Customer_Index"
        Me.Customer_Index.Name = "Customer_Index"
        Me.Customer_Index.Visible = False
        '
        'Location_Index
        '
        Me.Location_Index.DataPropertyName = "Location_Index"
        Me.Location_Index.HeaderText = "Location_Index"
        Me.Location_Index.Name = "Location_Index"
        Me.Location_Index.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSelect)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.lblCountRows)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(759, 65)
        Me.Panel1.TabIndex = 6
        '
        'btnSelect
        '
        Me.btnSelect.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(-1, 21)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(109, 40)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "ตกลง"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(655, 22)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(105, 40)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblCountRows
        '
        Me.lblCountRows.AutoSize = True
        Me.lblCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lblCountRows.Location = New System.Drawing.Point(-1, 4)
        Me.lblCountRows.Name = "lblCountRows"
        Me.lblCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lblCountRows.TabIndex = 3
        Me.lblCountRows.Text = "ไม่พบรายการ"
        '
        'frmAddLocationStoredSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 525)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddLocationStoredSet"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เลือกตำแหน่งจัดเก็บ"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdSelectLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents grdSelectLocation As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblCountRows As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents chkRoom As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone As System.Windows.Forms.CheckBox
    Friend WithEvents chkLevel As System.Windows.Forms.CheckBox
    Friend WithEvents chkRow As System.Windows.Forms.CheckBox
    Friend WithEvents chkLock As System.Windows.Forms.CheckBox
    Friend WithEvents chkLocation As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLevelSecond As System.Windows.Forms.TextBox
    Friend WithEvents txtLevelFirst As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRowSecond As System.Windows.Forms.TextBox
    Friend WithEvents txtRowFirst As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLockSecond As System.Windows.Forms.TextBox
    Friend WithEvents txtLockFirst As System.Windows.Forms.TextBox
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtRoom As System.Windows.Forms.TextBox
    Friend WithEvents cboZone As System.Windows.Forms.ComboBox
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Room As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Row As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Max_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Max_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Max_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Running_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
