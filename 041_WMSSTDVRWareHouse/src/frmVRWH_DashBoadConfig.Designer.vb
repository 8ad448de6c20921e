<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVRWH_DashBoadConfig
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
        Me.grbConfig = New System.Windows.Forms.GroupBox()
        Me.grdLocation = New System.Windows.Forms.DataGridView()
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Warehouse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Room = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Lock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Row = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Level = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Depth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Lcation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnShowData = New System.Windows.Forms.Button()
        Me.cboLock = New System.Windows.Forms.ComboBox()
        Me.lblLock = New System.Windows.Forms.Label()
        Me.txtWareHouse = New System.Windows.Forms.TextBox()
        Me.lblRoom = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkLocation = New System.Windows.Forms.CheckBox()
        Me.txtLocation_Alias = New System.Windows.Forms.TextBox()
        Me.grbSearch = New System.Windows.Forms.GroupBox()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.cboLevel = New System.Windows.Forms.ComboBox()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.txtRoom = New System.Windows.Forms.TextBox()
        Me.grbConfig.SuspendLayout()
        CType(Me.grdLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbConfig
        '
        Me.grbConfig.Controls.Add(Me.grdLocation)
        Me.grbConfig.Location = New System.Drawing.Point(2, 150)
        Me.grbConfig.Name = "grbConfig"
        Me.grbConfig.Size = New System.Drawing.Size(508, 340)
        Me.grbConfig.TabIndex = 0
        Me.grbConfig.TabStop = False
        Me.grbConfig.Text = "ตั้งค่า"
        '
        'grdLocation
        '
        Me.grdLocation.AllowUserToAddRows = False
        Me.grdLocation.AllowUserToDeleteRows = False
        Me.grdLocation.AllowUserToResizeRows = False
        Me.grdLocation.BackgroundColor = System.Drawing.Color.White
        Me.grdLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.col_Location_Alias, Me.col_Warehouse, Me.col_Room, Me.col_Lock, Me.col_Row, Me.col_Level, Me.col_Depth, Me.col_Lcation_Index})
        Me.grdLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLocation.Location = New System.Drawing.Point(3, 16)
        Me.grdLocation.Name = "grdLocation"
        Me.grdLocation.RowHeadersVisible = False
        Me.grdLocation.Size = New System.Drawing.Size(502, 321)
        Me.grdLocation.TabIndex = 0
        '
        'chkSelect
        '
        Me.chkSelect.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Width = 5
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.DataPropertyName = "Location_Alias"
        Me.col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias.Name = "col_Location_Alias"
        Me.col_Location_Alias.ReadOnly = True
        '
        'col_Warehouse
        '
        Me.col_Warehouse.DataPropertyName = "WareName"
        Me.col_Warehouse.HeaderText = "คลัง"
        Me.col_Warehouse.Name = "col_Warehouse"
        Me.col_Warehouse.ReadOnly = True
        '
        'col_Room
        '
        Me.col_Room.DataPropertyName = "Roomname"
        Me.col_Room.HeaderText = "ห้อง"
        Me.col_Room.Name = "col_Room"
        Me.col_Room.ReadOnly = True
        '
        'col_Lock
        '
        Me.col_Lock.DataPropertyName = "Lock"
        Me.col_Lock.HeaderText = "Lock"
        Me.col_Lock.Name = "col_Lock"
        Me.col_Lock.ReadOnly = True
        '
        'col_Row
        '
        Me.col_Row.DataPropertyName = "Row"
        Me.col_Row.HeaderText = "Row"
        Me.col_Row.Name = "col_Row"
        Me.col_Row.ReadOnly = True
        '
        'col_Level
        '
        Me.col_Level.DataPropertyName = "Level"
        Me.col_Level.HeaderText = "Level"
        Me.col_Level.Name = "col_Level"
        Me.col_Level.ReadOnly = True
        '
        'col_Depth
        '
        Me.col_Depth.DataPropertyName = "Depth"
        Me.col_Depth.HeaderText = "Depth"
        Me.col_Depth.Name = "col_Depth"
        Me.col_Depth.ReadOnly = True
        '
        'col_Lcation_Index
        '
        Me.col_Lcation_Index.HeaderText = "Lcation_Index"
        Me.col_Lcation_Index.Name = "col_Lcation_Index"
        Me.col_Lcation_Index.Visible = False
        '
        'btnShowData
        '
        Me.btnShowData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowData.Image = My.Resources.Resources.ค้นหา
        Me.btnShowData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowData.Location = New System.Drawing.Point(397, 3)
        Me.btnShowData.Name = "btnShowData"
        Me.btnShowData.Size = New System.Drawing.Size(94, 37)
        Me.btnShowData.TabIndex = 1
        Me.btnShowData.Text = "แสดงผล"
        Me.btnShowData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnShowData.UseVisualStyleBackColor = True
        '
        'cboLock
        '
        Me.cboLock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLock.FormattingEnabled = True
        Me.cboLock.Location = New System.Drawing.Point(85, 62)
        Me.cboLock.Name = "cboLock"
        Me.cboLock.Size = New System.Drawing.Size(121, 21)
        Me.cboLock.TabIndex = 2
        '
        'lblLock
        '
        Me.lblLock.AutoSize = True
        Me.lblLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLock.Location = New System.Drawing.Point(44, 65)
        Me.lblLock.Name = "lblLock"
        Me.lblLock.Size = New System.Drawing.Size(35, 13)
        Me.lblLock.TabIndex = 15
        Me.lblLock.Text = "Lock"
        '
        'txtWareHouse
        '
        Me.txtWareHouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWareHouse.Location = New System.Drawing.Point(85, 36)
        Me.txtWareHouse.Name = "txtWareHouse"
        Me.txtWareHouse.ReadOnly = True
        Me.txtWareHouse.Size = New System.Drawing.Size(121, 20)
        Me.txtWareHouse.TabIndex = 24
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRoom.Location = New System.Drawing.Point(216, 37)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(39, 13)
        Me.lblRoom.TabIndex = 23
        Me.lblRoom.Text = "Room"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "WareHouse"
        '
        'chkLocation
        '
        Me.chkLocation.AutoSize = True
        Me.chkLocation.Location = New System.Drawing.Point(13, 89)
        Me.chkLocation.Name = "chkLocation"
        Me.chkLocation.Size = New System.Drawing.Size(66, 17)
        Me.chkLocation.TabIndex = 26
        Me.chkLocation.Text = "ตำแหน่ง"
        Me.chkLocation.UseVisualStyleBackColor = True
        '
        'txtLocation_Alias
        '
        Me.txtLocation_Alias.BackColor = System.Drawing.Color.White
        Me.txtLocation_Alias.Enabled = False
        Me.txtLocation_Alias.Location = New System.Drawing.Point(85, 89)
        Me.txtLocation_Alias.Name = "txtLocation_Alias"
        Me.txtLocation_Alias.Size = New System.Drawing.Size(121, 20)
        Me.txtLocation_Alias.TabIndex = 25
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.txtRoom)
        Me.grbSearch.Controls.Add(Me.chkAll)
        Me.grbSearch.Controls.Add(Me.chkLocation)
        Me.grbSearch.Controls.Add(Me.cboLevel)
        Me.grbSearch.Controls.Add(Me.txtLocation_Alias)
        Me.grbSearch.Controls.Add(Me.cboLock)
        Me.grbSearch.Controls.Add(Me.txtWareHouse)
        Me.grbSearch.Controls.Add(Me.lblRoom)
        Me.grbSearch.Controls.Add(Me.Label1)
        Me.grbSearch.Controls.Add(Me.lblLevel)
        Me.grbSearch.Controls.Add(Me.lblLock)
        Me.grbSearch.Location = New System.Drawing.Point(2, 1)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(389, 126)
        Me.grbSearch.TabIndex = 0
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "ค้นหา"
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(16, 13)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(59, 17)
        Me.chkAll.TabIndex = 27
        Me.chkAll.Text = "ทั้งหมด"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'cboLevel
        '
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.FormattingEnabled = True
        Me.cboLevel.Location = New System.Drawing.Point(258, 60)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(121, 21)
        Me.cboLevel.TabIndex = 2
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLevel.Location = New System.Drawing.Point(214, 63)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(38, 13)
        Me.lblLevel.TabIndex = 15
        Me.lblLevel.Text = "Level"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(2, 496)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ1
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(410, 496)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 16
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "WareName"
        Me.DataGridViewTextBoxColumn2.HeaderText = "คลัง"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Roomname"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ห้อง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Lock"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Lock"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Row"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Row"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Level"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Level"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Depth"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Depth"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Lcation_Index"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(5, 133)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(83, 17)
        Me.chkSelectAll.TabIndex = 28
        Me.chkSelectAll.Text = "เลือกทั้งหมด"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'txtRoom
        '
        Me.txtRoom.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRoom.Location = New System.Drawing.Point(258, 34)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.ReadOnly = True
        Me.txtRoom.Size = New System.Drawing.Size(121, 20)
        Me.txtRoom.TabIndex = 28
        '
        'frmVRWH_DashBoadConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(513, 541)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbSearch)
        Me.Controls.Add(Me.btnShowData)
        Me.Controls.Add(Me.grbConfig)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVRWH_DashBoadConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กำหนดสถานะตำแหน่งจัดเก็บ"
        Me.grbConfig.ResumeLayout(False)
        CType(Me.grdLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents grbConfig As System.Windows.Forms.GroupBox
    Public WithEvents btnShowData As System.Windows.Forms.Button
    Public WithEvents cboLock As System.Windows.Forms.ComboBox
    Public WithEvents lblLock As System.Windows.Forms.Label
    Public WithEvents txtWareHouse As System.Windows.Forms.TextBox
    Public WithEvents lblRoom As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents chkLocation As System.Windows.Forms.CheckBox
    Public WithEvents txtLocation_Alias As System.Windows.Forms.TextBox
    Public WithEvents grbSearch As System.Windows.Forms.GroupBox
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents btnExit As System.Windows.Forms.Button
    Public WithEvents grdLocation As System.Windows.Forms.DataGridView
    Public WithEvents cboLevel As System.Windows.Forms.ComboBox
    Public WithEvents lblLevel As System.Windows.Forms.Label
    Public WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents chkAll As System.Windows.Forms.CheckBox
    Public WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Public WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Public WithEvents col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Warehouse As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Room As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Lock As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Row As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Depth As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Lcation_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents txtRoom As System.Windows.Forms.TextBox
End Class
