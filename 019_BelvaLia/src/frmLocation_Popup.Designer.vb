<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocation_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLocation_Popup))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSerch_location = New System.Windows.Forms.Button
        Me.cboLocation_serch = New System.Windows.Forms.ComboBox
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.grdPopupList_location = New System.Windows.Forms.DataGridView
        Me.Co_chk = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_WH_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_WHName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Room = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_RoomName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Lock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ZoneIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ZoneName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnselect_Location = New System.Windows.Forms.Button
        Me.chkall = New System.Windows.Forms.CheckBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdPopupList_location, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSerch_location)
        Me.GroupBox1.Controls.Add(Me.cboLocation_serch)
        Me.GroupBox1.Controls.Add(Me.txtLocation)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 60)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหา"
        '
        'btnSerch_location
        '
        Me.btnSerch_location.Image = CType(resources.GetObject("btnSerch_location.Image"), System.Drawing.Image)
        Me.btnSerch_location.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSerch_location.Location = New System.Drawing.Point(313, 13)
        Me.btnSerch_location.Name = "btnSerch_location"
        Me.btnSerch_location.Size = New System.Drawing.Size(105, 38)
        Me.btnSerch_location.TabIndex = 137
        Me.btnSerch_location.Text = "ค้นหา"
        Me.btnSerch_location.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSerch_location.UseVisualStyleBackColor = True
        '
        'cboLocation_serch
        '
        Me.cboLocation_serch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cboLocation_serch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocation_serch.FormattingEnabled = True
        Me.cboLocation_serch.Items.AddRange(New Object() {"Lacation Alias", "Warehouse", "Room", "Lock", "Zone"})
        Me.cboLocation_serch.Location = New System.Drawing.Point(7, 23)
        Me.cboLocation_serch.Name = "cboLocation_serch"
        Me.cboLocation_serch.Size = New System.Drawing.Size(144, 21)
        Me.cboLocation_serch.TabIndex = 136
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(157, 24)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(150, 20)
        Me.txtLocation.TabIndex = 135
        '
        'grdPopupList_location
        '
        Me.grdPopupList_location.AllowUserToAddRows = False
        Me.grdPopupList_location.AllowUserToDeleteRows = False
        Me.grdPopupList_location.AllowUserToResizeRows = False
        Me.grdPopupList_location.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList_location.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList_location.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Co_chk, Me.col_Location_Index, Me.col_Location_Alias, Me.col_WH_Index, Me.Col_WHName, Me.Col_Room, Me.Col_RoomName, Me.Col_Lock, Me.Col_ZoneIndex, Me.Col_ZoneName})
        Me.grdPopupList_location.Location = New System.Drawing.Point(12, 96)
        Me.grdPopupList_location.Name = "grdPopupList_location"
        Me.grdPopupList_location.RowHeadersVisible = False
        Me.grdPopupList_location.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupList_location.Size = New System.Drawing.Size(424, 354)
        Me.grdPopupList_location.TabIndex = 7
        '
        'Co_chk
        '
        Me.Co_chk.DataPropertyName = "Co_chk"
        Me.Co_chk.HeaderText = "เลือก"
        Me.Co_chk.Name = "Co_chk"
        Me.Co_chk.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Co_chk.Width = 50
        '
        'col_Location_Index
        '
        Me.col_Location_Index.DataPropertyName = "Location_Index"
        Me.col_Location_Index.HeaderText = "Location_Index"
        Me.col_Location_Index.Name = "col_Location_Index"
        Me.col_Location_Index.ReadOnly = True
        Me.col_Location_Index.Visible = False
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.DataPropertyName = "Location_Alias"
        Me.col_Location_Alias.HeaderText = "Location_Alias"
        Me.col_Location_Alias.Name = "col_Location_Alias"
        Me.col_Location_Alias.ReadOnly = True
        '
        'col_WH_Index
        '
        Me.col_WH_Index.DataPropertyName = "Warehouse_Index"
        Me.col_WH_Index.HeaderText = "Warehouse_Index"
        Me.col_WH_Index.Name = "col_WH_Index"
        Me.col_WH_Index.ReadOnly = True
        Me.col_WH_Index.Visible = False
        '
        'Col_WHName
        '
        Me.Col_WHName.DataPropertyName = "Warehouse_Name"
        Me.Col_WHName.HeaderText = "Warehouse"
        Me.Col_WHName.Name = "Col_WHName"
        '
        'Col_Room
        '
        Me.Col_Room.DataPropertyName = "Room"
        Me.Col_Room.HeaderText = "Room_Index"
        Me.Col_Room.Name = "Col_Room"
        Me.Col_Room.ReadOnly = True
        Me.Col_Room.Visible = False
        '
        'Col_RoomName
        '
        Me.Col_RoomName.DataPropertyName = "Room_Name"
        Me.Col_RoomName.HeaderText = "RoomName"
        Me.Col_RoomName.Name = "Col_RoomName"
        '
        'Col_Lock
        '
        Me.Col_Lock.DataPropertyName = "Lock"
        Me.Col_Lock.HeaderText = "Lock"
        Me.Col_Lock.Name = "Col_Lock"
        Me.Col_Lock.ReadOnly = True
        '
        'Col_ZoneIndex
        '
        Me.Col_ZoneIndex.DataPropertyName = "Zone_Index"
        Me.Col_ZoneIndex.HeaderText = "Zone_Index"
        Me.Col_ZoneIndex.Name = "Col_ZoneIndex"
        Me.Col_ZoneIndex.Visible = False
        '
        'Col_ZoneName
        '
        Me.Col_ZoneName.DataPropertyName = "Zone_Name"
        Me.Col_ZoneName.HeaderText = "Zone_Name"
        Me.Col_ZoneName.Name = "Col_ZoneName"
        '
        'btnselect_Location
        '
        Me.btnselect_Location.Image = Global.BelvaLia.My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnselect_Location.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnselect_Location.Location = New System.Drawing.Point(12, 456)
        Me.btnselect_Location.Name = "btnselect_Location"
        Me.btnselect_Location.Size = New System.Drawing.Size(94, 38)
        Me.btnselect_Location.TabIndex = 138
        Me.btnselect_Location.Text = "เลือก"
        Me.btnselect_Location.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnselect_Location.UseVisualStyleBackColor = True
        '
        'chkall
        '
        Me.chkall.AutoSize = True
        Me.chkall.Location = New System.Drawing.Point(12, 73)
        Me.chkall.Name = "chkall"
        Me.chkall.Size = New System.Drawing.Size(83, 17)
        Me.chkall.TabIndex = 138
        Me.chkall.Text = "เลือกทั้งหมด"
        Me.chkall.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(343, 456)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(91, 38)
        Me.btnExit.TabIndex = 284
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmLocation_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 499)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.chkall)
        Me.Controls.Add(Me.btnselect_Location)
        Me.Controls.Add(Me.grdPopupList_location)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLocation_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตำแหน่งจัดเก็บ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdPopupList_location, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSerch_location As System.Windows.Forms.Button
    Friend WithEvents cboLocation_serch As System.Windows.Forms.ComboBox
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents grdPopupList_location As System.Windows.Forms.DataGridView
    Friend WithEvents btnselect_Location As System.Windows.Forms.Button
    Friend WithEvents chkall As System.Windows.Forms.CheckBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Co_chk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_WH_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_WHName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Room As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_RoomName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Lock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ZoneIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ZoneName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
