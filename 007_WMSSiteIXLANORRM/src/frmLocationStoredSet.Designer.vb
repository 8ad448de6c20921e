<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocationStoredSet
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCustomer_Index = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grdSettingReservLocation = New System.Windows.Forms.DataGridView()
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Room = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Row = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Level = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Max_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Max_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Max_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Running_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lblCountRows = New System.Windows.Forms.Label()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdSettingReservLocation, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdSettingReservLocation)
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
        Me.chkAll.Location = New System.Drawing.Point(7, 72)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(15, 14)
        Me.chkAll.TabIndex = 4
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Index)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(759, 58)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เจ้าของสินค้า"
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(358, 23)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(386, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(273, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ชื่อเจ้าของสินค้า"
        '
        'txtCustomer_Index
        '
        Me.txtCustomer_Index.Location = New System.Drawing.Point(118, 23)
        Me.txtCustomer_Index.Name = "txtCustomer_Index"
        Me.txtCustomer_Index.ReadOnly = True
        Me.txtCustomer_Index.Size = New System.Drawing.Size(138, 20)
        Me.txtCustomer_Index.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(27, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "รหัสเจ้าของสินค้า"
        '
        'grdSettingReservLocation
        '
        Me.grdSettingReservLocation.AllowUserToAddRows = False
        Me.grdSettingReservLocation.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGray
        Me.grdSettingReservLocation.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSettingReservLocation.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.grdSettingReservLocation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdSettingReservLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdSettingReservLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.Location_Alias, Me.Description, Me.Room, Me.Lock, Me.Row, Me.Level, Me.Max_Weight, Me.Max_Volume, Me.Max_Qty, Me.Running_Index, Me.Location_Index, Me.Customer_Index})
        Me.grdSettingReservLocation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdSettingReservLocation.Location = New System.Drawing.Point(0, 67)
        Me.grdSettingReservLocation.Name = "grdSettingReservLocation"
        Me.grdSettingReservLocation.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.grdSettingReservLocation.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.grdSettingReservLocation.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdSettingReservLocation.Size = New System.Drawing.Size(759, 379)
        Me.grdSettingReservLocation.TabIndex = 1
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Width = 25
        '
        'Location_Alias
        '
        Me.Location_Alias.DataPropertyName = "Location_Alias"
        Me.Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Location_Alias.Name = "Location_Alias"
        Me.Location_Alias.ReadOnly = True
        Me.Location_Alias.Width = 80
        '
        'Description
        '
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "Zone"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.Width = 70
        '
        'Room
        '
        Me.Room.DataPropertyName = "Room"
        Me.Room.HeaderText = "ห้อง"
        Me.Room.Name = "Room"
        Me.Room.ReadOnly = True
        '
        'Lock
        '
        Me.Lock.DataPropertyName = "Lock"
        Me.Lock.HeaderText = "ล๊อก"
        Me.Lock.Name = "Lock"
        Me.Lock.ReadOnly = True
        Me.Lock.Width = 60
        '
        'Row
        '
        Me.Row.DataPropertyName = "Row"
        Me.Row.HeaderText = "แถว"
        Me.Row.Name = "Row"
        Me.Row.ReadOnly = True
        Me.Row.Width = 60
        '
        'Level
        '
        Me.Level.DataPropertyName = "Level"
        Me.Level.HeaderText = "ชั้น"
        Me.Level.Name = "Level"
        Me.Level.ReadOnly = True
        Me.Level.Width = 60
        '
        'Max_Weight
        '
        Me.Max_Weight.DataPropertyName = "Max_Weight"
        Me.Max_Weight.HeaderText = "น้ำหนักสูงสุด"
        Me.Max_Weight.Name = "Max_Weight"
        Me.Max_Weight.ReadOnly = True
        '
        'Max_Volume
        '
        Me.Max_Volume.DataPropertyName = "Max_Volume"
        Me.Max_Volume.HeaderText = "ปริมาตรสูงสุด"
        Me.Max_Volume.Name = "Max_Volume"
        Me.Max_Volume.ReadOnly = True
        '
        'Max_Qty
        '
        Me.Max_Qty.DataPropertyName = "Max_Qty"
        Me.Max_Qty.HeaderText = "ปริมาณสูงสุด"
        Me.Max_Qty.Name = "Max_Qty"
        Me.Max_Qty.ReadOnly = True
        '
        'Running_Index
        '
        Me.Running_Index.DataPropertyName = "Running_Index"
        Me.Running_Index.HeaderText = "Running_Index"
        Me.Running_Index.Name = "Running_Index"
        Me.Running_Index.Visible = False
        '
        'Location_Index
        '
        Me.Location_Index.DataPropertyName = "Location_Index"
        Me.Location_Index.HeaderText = "Location_Index"
        Me.Location_Index.Name = "Location_Index"
        Me.Location_Index.Visible = False
        '
        'Customer_Index
        '
        Me.Customer_Index.DataPropertyName = "Customer_Index"
        Me.Customer_Index.HeaderText = "Customer_Index"
        Me.Customer_Index.Name = "Customer_Index"
        Me.Customer_Index.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnDel)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.lblCountRows)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(759, 65)
        Me.Panel1.TabIndex = 6
        '
        'btnDel
        '
        Me.btnDel.Image = My.Resources.Resources.ลบรายการ
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(203, 22)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(95, 40)
        Me.btnDel.TabIndex = 6
        Me.btnDel.Text = "ลบรายการ"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(103, 21)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(96, 40)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = "เพิ่มรายการ"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(-1, 21)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(102, 40)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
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
        'frmLocationStoredSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 525)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLocationStoredSet"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กำหนดตำแหน่งจัดเก็บแยกตามลูกค้า"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdSettingReservLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents grdSettingReservLocation As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblCountRows As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Index As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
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
    Friend WithEvents Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
