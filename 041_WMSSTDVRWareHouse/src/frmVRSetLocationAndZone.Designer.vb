<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVRSetLocationAndZone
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdLocationType = New System.Windows.Forms.DataGridView
        Me.col_LocationIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_WareHouse = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Room = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Lock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Row = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Level = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Depth = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MaxQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MaxWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MaxVolume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_LocationType = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Zone = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.gbAll = New System.Windows.Forms.GroupBox
        Me.txtMax_Volume = New System.Windows.Forms.TextBox
        Me.txtMax_Weight = New System.Windows.Forms.TextBox
        Me.txtMax_Qty = New System.Windows.Forms.TextBox
        Me.cboZone = New System.Windows.Forms.ComboBox
        Me.cboLocationType = New System.Windows.Forms.ComboBox
        Me.chbZone = New System.Windows.Forms.CheckBox
        Me.chbMax_Volume = New System.Windows.Forms.CheckBox
        Me.chbLocationType = New System.Windows.Forms.CheckBox
        Me.chbMax_Weight = New System.Windows.Forms.CheckBox
        Me.chbMax_Qty = New System.Windows.Forms.CheckBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSave = New System.Windows.Forms.Button
        CType(Me.grdLocationType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAll.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdLocationType
        '
        Me.grdLocationType.AllowUserToAddRows = False
        Me.grdLocationType.AllowUserToDeleteRows = False
        Me.grdLocationType.AllowUserToResizeRows = False
        Me.grdLocationType.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLocationType.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdLocationType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLocationType.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_LocationIndex, Me.col_WareHouse, Me.col_Room, Me.col_Lock, Me.col_Row, Me.col_Level, Me.col_Depth, Me.col_Alias, Me.col_MaxQty, Me.col_MaxWeight, Me.col_MaxVolume, Me.col_LocationType, Me.col_Zone})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdLocationType.DefaultCellStyle = DataGridViewCellStyle8
        Me.grdLocationType.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.grdLocationType.Location = New System.Drawing.Point(12, 98)
        Me.grdLocationType.Name = "grdLocationType"
        Me.grdLocationType.RowHeadersVisible = False
        Me.grdLocationType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLocationType.Size = New System.Drawing.Size(760, 402)
        Me.grdLocationType.TabIndex = 5
        '
        'col_LocationIndex
        '
        Me.col_LocationIndex.DataPropertyName = "Location_Index"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.col_LocationIndex.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_LocationIndex.HeaderText = "LocationIndex"
        Me.col_LocationIndex.Name = "col_LocationIndex"
        Me.col_LocationIndex.Visible = False
        '
        'col_WareHouse
        '
        Me.col_WareHouse.DataPropertyName = "Warehouse_Name"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.col_WareHouse.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_WareHouse.HeaderText = "คลังสินค้า"
        Me.col_WareHouse.Name = "col_WareHouse"
        Me.col_WareHouse.ReadOnly = True
        Me.col_WareHouse.Width = 80
        '
        'col_Room
        '
        Me.col_Room.DataPropertyName = "Room_Name"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Room.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_Room.HeaderText = "ห้อง"
        Me.col_Room.Name = "col_Room"
        Me.col_Room.ReadOnly = True
        Me.col_Room.Width = 80
        '
        'col_Lock
        '
        Me.col_Lock.DataPropertyName = "lock"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Lock.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_Lock.HeaderText = "ล็อค"
        Me.col_Lock.Name = "col_Lock"
        Me.col_Lock.ReadOnly = True
        Me.col_Lock.Width = 80
        '
        'col_Row
        '
        Me.col_Row.DataPropertyName = "Row"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Row.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Row.HeaderText = "แถว"
        Me.col_Row.Name = "col_Row"
        Me.col_Row.ReadOnly = True
        Me.col_Row.Width = 35
        '
        'col_Level
        '
        Me.col_Level.DataPropertyName = "Level"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Level.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_Level.HeaderText = "ชั้น"
        Me.col_Level.Name = "col_Level"
        Me.col_Level.ReadOnly = True
        Me.col_Level.Width = 35
        '
        'col_Depth
        '
        Me.col_Depth.DataPropertyName = "Depth"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Depth.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_Depth.HeaderText = "ลึก"
        Me.col_Depth.Name = "col_Depth"
        Me.col_Depth.ReadOnly = True
        Me.col_Depth.Width = 40
        '
        'col_Alias
        '
        Me.col_Alias.DataPropertyName = "location_alias"
        Me.col_Alias.HeaderText = "ชื่อเรียกตำแหน่ง"
        Me.col_Alias.MaxInputLength = 50
        Me.col_Alias.Name = "col_Alias"
        Me.col_Alias.Width = 150
        '
        'col_MaxQty
        '
        Me.col_MaxQty.DataPropertyName = "max_qty"
        Me.col_MaxQty.HeaderText = "จำนวนสูงสุด"
        Me.col_MaxQty.Name = "col_MaxQty"
        '
        'col_MaxWeight
        '
        Me.col_MaxWeight.DataPropertyName = "max_weight"
        Me.col_MaxWeight.HeaderText = "น้ำหนักสูงสุด"
        Me.col_MaxWeight.Name = "col_MaxWeight"
        '
        'col_MaxVolume
        '
        Me.col_MaxVolume.DataPropertyName = "max_volume"
        Me.col_MaxVolume.HeaderText = "ปริมาตรสูงสุด"
        Me.col_MaxVolume.Name = "col_MaxVolume"
        '
        'col_LocationType
        '
        Me.col_LocationType.DataPropertyName = "locationType_index"
        Me.col_LocationType.HeaderText = "ประเภทตำแหน่ง"
        Me.col_LocationType.Name = "col_LocationType"
        '
        'col_Zone
        '
        Me.col_Zone.DataPropertyName = "zone_Index"
        Me.col_Zone.HeaderText = "Zone"
        Me.col_Zone.Name = "col_Zone"
        '
        'btnExit
        '
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(669, 506)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'gbAll
        '
        Me.gbAll.Controls.Add(Me.txtMax_Volume)
        Me.gbAll.Controls.Add(Me.txtMax_Weight)
        Me.gbAll.Controls.Add(Me.txtMax_Qty)
        Me.gbAll.Controls.Add(Me.cboZone)
        Me.gbAll.Controls.Add(Me.cboLocationType)
        Me.gbAll.Controls.Add(Me.chbZone)
        Me.gbAll.Controls.Add(Me.chbMax_Volume)
        Me.gbAll.Controls.Add(Me.chbLocationType)
        Me.gbAll.Controls.Add(Me.chbMax_Weight)
        Me.gbAll.Controls.Add(Me.chbMax_Qty)
        Me.gbAll.Location = New System.Drawing.Point(12, 12)
        Me.gbAll.Name = "gbAll"
        Me.gbAll.Size = New System.Drawing.Size(757, 72)
        Me.gbAll.TabIndex = 10
        Me.gbAll.TabStop = False
        Me.gbAll.Text = "Setting All"
        '
        'txtMax_Volume
        '
        Me.txtMax_Volume.Location = New System.Drawing.Point(597, 19)
        Me.txtMax_Volume.Name = "txtMax_Volume"
        Me.txtMax_Volume.Size = New System.Drawing.Size(121, 20)
        Me.txtMax_Volume.TabIndex = 4
        '
        'txtMax_Weight
        '
        Me.txtMax_Weight.Location = New System.Drawing.Point(357, 19)
        Me.txtMax_Weight.Name = "txtMax_Weight"
        Me.txtMax_Weight.Size = New System.Drawing.Size(121, 20)
        Me.txtMax_Weight.TabIndex = 4
        '
        'txtMax_Qty
        '
        Me.txtMax_Qty.Location = New System.Drawing.Point(133, 19)
        Me.txtMax_Qty.Name = "txtMax_Qty"
        Me.txtMax_Qty.Size = New System.Drawing.Size(121, 20)
        Me.txtMax_Qty.TabIndex = 4
        '
        'cboZone
        '
        Me.cboZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone.FormattingEnabled = True
        Me.cboZone.Location = New System.Drawing.Point(357, 43)
        Me.cboZone.Name = "cboZone"
        Me.cboZone.Size = New System.Drawing.Size(121, 21)
        Me.cboZone.TabIndex = 3
        '
        'cboLocationType
        '
        Me.cboLocationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocationType.FormattingEnabled = True
        Me.cboLocationType.Location = New System.Drawing.Point(133, 43)
        Me.cboLocationType.Name = "cboLocationType"
        Me.cboLocationType.Size = New System.Drawing.Size(121, 21)
        Me.cboLocationType.TabIndex = 3
        '
        'chbZone
        '
        Me.chbZone.AutoSize = True
        Me.chbZone.Location = New System.Drawing.Point(268, 45)
        Me.chbZone.Name = "chbZone"
        Me.chbZone.Size = New System.Drawing.Size(51, 17)
        Me.chbZone.TabIndex = 2
        Me.chbZone.Text = "Zone"
        Me.chbZone.UseVisualStyleBackColor = True
        '
        'chbMax_Volume
        '
        Me.chbMax_Volume.AutoSize = True
        Me.chbMax_Volume.Location = New System.Drawing.Point(510, 21)
        Me.chbMax_Volume.Name = "chbMax_Volume"
        Me.chbMax_Volume.Size = New System.Drawing.Size(84, 17)
        Me.chbMax_Volume.TabIndex = 2
        Me.chbMax_Volume.Text = "Max Volume"
        Me.chbMax_Volume.UseVisualStyleBackColor = True
        '
        'chbLocationType
        '
        Me.chbLocationType.AutoSize = True
        Me.chbLocationType.Location = New System.Drawing.Point(33, 45)
        Me.chbLocationType.Name = "chbLocationType"
        Me.chbLocationType.Size = New System.Drawing.Size(94, 17)
        Me.chbLocationType.TabIndex = 1
        Me.chbLocationType.Text = "Location Type"
        Me.chbLocationType.UseVisualStyleBackColor = True
        '
        'chbMax_Weight
        '
        Me.chbMax_Weight.AutoSize = True
        Me.chbMax_Weight.Location = New System.Drawing.Point(268, 21)
        Me.chbMax_Weight.Name = "chbMax_Weight"
        Me.chbMax_Weight.Size = New System.Drawing.Size(83, 17)
        Me.chbMax_Weight.TabIndex = 1
        Me.chbMax_Weight.Text = "Max Weight"
        Me.chbMax_Weight.UseVisualStyleBackColor = True
        '
        'chbMax_Qty
        '
        Me.chbMax_Qty.AutoSize = True
        Me.chbMax_Qty.Location = New System.Drawing.Point(33, 21)
        Me.chbMax_Qty.Name = "chbMax_Qty"
        Me.chbMax_Qty.Size = New System.Drawing.Size(65, 17)
        Me.chbMax_Qty.TabIndex = 0
        Me.chbMax_Qty.Text = "Max Qty"
        Me.chbMax_Qty.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "location_alias"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "warehouse_index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "คลังสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "room"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ห้อง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "lock"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ล็อค"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "max_qty"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ประเภทตำแหน่ง"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "max_weight"
        Me.DataGridViewTextBoxColumn6.HeaderText = "จำนวนสูงสุด"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "max_volume"
        Me.DataGridViewTextBoxColumn7.HeaderText = "น้ำหนักสูงสุด"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ปริมาตรสูงสุด"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'btnSave
        '
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(563, 506)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmVRSetLocationAndZone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 550)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbAll)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grdLocationType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVRSetLocationAndZone"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ประเภทตำแหน่ง"
        CType(Me.grdLocationType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAll.ResumeLayout(False)
        Me.gbAll.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grdLocationType As System.Windows.Forms.DataGridView
    Public WithEvents btnExit As System.Windows.Forms.Button
    Public WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents gbAll As System.Windows.Forms.GroupBox
    Public WithEvents txtMax_Volume As System.Windows.Forms.TextBox
    Public WithEvents txtMax_Weight As System.Windows.Forms.TextBox
    Public WithEvents txtMax_Qty As System.Windows.Forms.TextBox
    Public WithEvents cboZone As System.Windows.Forms.ComboBox
    Public WithEvents cboLocationType As System.Windows.Forms.ComboBox
    Public WithEvents chbZone As System.Windows.Forms.CheckBox
    Public WithEvents chbMax_Volume As System.Windows.Forms.CheckBox
    Public WithEvents chbLocationType As System.Windows.Forms.CheckBox
    Public WithEvents chbMax_Weight As System.Windows.Forms.CheckBox
    Public WithEvents chbMax_Qty As System.Windows.Forms.CheckBox
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents col_LocationIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_WareHouse As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Room As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Lock As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Row As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Depth As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_MaxQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_MaxWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_MaxVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_LocationType As System.Windows.Forms.DataGridViewComboBoxColumn
    Public WithEvents col_Zone As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
