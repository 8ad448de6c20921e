<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMasterVehicleType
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
        Me.grdVehicleType = New System.Windows.Forms.GroupBox
        Me.txtpallet = New System.Windows.Forms.TextBox
        Me.lblMaxPallet = New System.Windows.Forms.Label
        Me.txtVolum = New System.Windows.Forms.TextBox
        Me.lblMaxVolume = New System.Windows.Forms.Label
        Me.txtWeight = New System.Windows.Forms.TextBox
        Me.lblMaxWeight = New System.Windows.Forms.Label
        Me.lb = New System.Windows.Forms.Label
        Me.lbID = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblUnitMaxWeight = New System.Windows.Forms.Label
        Me.lblUnitMaxVolume = New System.Windows.Forms.Label
        Me.lblUnitPallet = New System.Windows.Forms.Label
        Me.grdVehicleType.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdVehicleType
        '
        Me.grdVehicleType.Controls.Add(Me.lblUnitMaxWeight)
        Me.grdVehicleType.Controls.Add(Me.lblUnitMaxVolume)
        Me.grdVehicleType.Controls.Add(Me.lblUnitPallet)
        Me.grdVehicleType.Controls.Add(Me.txtpallet)
        Me.grdVehicleType.Controls.Add(Me.lblMaxPallet)
        Me.grdVehicleType.Controls.Add(Me.txtVolum)
        Me.grdVehicleType.Controls.Add(Me.lblMaxVolume)
        Me.grdVehicleType.Controls.Add(Me.txtWeight)
        Me.grdVehicleType.Controls.Add(Me.lblMaxWeight)
        Me.grdVehicleType.Controls.Add(Me.lb)
        Me.grdVehicleType.Controls.Add(Me.lbID)
        Me.grdVehicleType.Controls.Add(Me.txtID)
        Me.grdVehicleType.Controls.Add(Me.txtDes)
        Me.grdVehicleType.Location = New System.Drawing.Point(12, 8)
        Me.grdVehicleType.Name = "grdVehicleType"
        Me.grdVehicleType.Size = New System.Drawing.Size(445, 154)
        Me.grdVehicleType.TabIndex = 0
        Me.grdVehicleType.TabStop = False
        Me.grdVehicleType.Text = "ประเภทรถ"
        '
        'txtpallet
        '
        Me.txtpallet.Location = New System.Drawing.Point(131, 119)
        Me.txtpallet.Name = "txtpallet"
        Me.txtpallet.Size = New System.Drawing.Size(84, 20)
        Me.txtpallet.TabIndex = 9
        Me.txtpallet.Text = "0"
        Me.txtpallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMaxPallet
        '
        Me.lblMaxPallet.AutoSize = True
        Me.lblMaxPallet.Location = New System.Drawing.Point(27, 123)
        Me.lblMaxPallet.Name = "lblMaxPallet"
        Me.lblMaxPallet.Size = New System.Drawing.Size(95, 13)
        Me.lblMaxPallet.TabIndex = 8
        Me.lblMaxPallet.Text = "พาเลทบรรทุกสูงสุด"
        '
        'txtVolum
        '
        Me.txtVolum.Location = New System.Drawing.Point(131, 95)
        Me.txtVolum.Name = "txtVolum"
        Me.txtVolum.Size = New System.Drawing.Size(84, 20)
        Me.txtVolum.TabIndex = 7
        Me.txtVolum.Text = "0"
        Me.txtVolum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMaxVolume
        '
        Me.lblMaxVolume.AutoSize = True
        Me.lblMaxVolume.Location = New System.Drawing.Point(24, 98)
        Me.lblMaxVolume.Name = "lblMaxVolume"
        Me.lblMaxVolume.Size = New System.Drawing.Size(102, 13)
        Me.lblMaxVolume.TabIndex = 6
        Me.lblMaxVolume.Text = "ปริมาตรบรรทุกสูงสุด"
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(131, 71)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(84, 20)
        Me.txtWeight.TabIndex = 5
        Me.txtWeight.Text = "0"
        Me.txtWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMaxWeight
        '
        Me.lblMaxWeight.AutoSize = True
        Me.lblMaxWeight.Location = New System.Drawing.Point(29, 73)
        Me.lblMaxWeight.Name = "lblMaxWeight"
        Me.lblMaxWeight.Size = New System.Drawing.Size(99, 13)
        Me.lblMaxWeight.TabIndex = 4
        Me.lblMaxWeight.Text = "น้ำหนักบรรทุกสูงสุด"
        '
        'lb
        '
        Me.lb.AutoSize = True
        Me.lb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb.Location = New System.Drawing.Point(38, 49)
        Me.lb.Name = "lb"
        Me.lb.Size = New System.Drawing.Size(70, 13)
        Me.lb.TabIndex = 2
        Me.lb.Text = "รายละเอียด"
        '
        'lbID
        '
        Me.lbID.AutoSize = True
        Me.lbID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbID.Location = New System.Drawing.Point(79, 25)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(29, 13)
        Me.lbID.TabIndex = 0
        Me.lbID.Text = "รหัส"
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(131, 22)
        Me.txtID.MaxLength = 50
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(151, 20)
        Me.txtID.TabIndex = 1
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(131, 47)
        Me.txtDes.MaxLength = 100
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(273, 20)
        Me.txtDes.TabIndex = 3
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(127, 168)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(233, 168)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัส"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 136
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'lblUnitMaxWeight
        '
        Me.lblUnitMaxWeight.AutoSize = True
        Me.lblUnitMaxWeight.Location = New System.Drawing.Point(226, 74)
        Me.lblUnitMaxWeight.Name = "lblUnitMaxWeight"
        Me.lblUnitMaxWeight.Size = New System.Drawing.Size(66, 13)
        Me.lblUnitMaxWeight.TabIndex = 10
        Me.lblUnitMaxWeight.Text = "กิโลกรัม (kg)"
        '
        'lblUnitMaxVolume
        '
        Me.lblUnitMaxVolume.AutoSize = True
        Me.lblUnitMaxVolume.Location = New System.Drawing.Point(226, 98)
        Me.lblUnitMaxVolume.Name = "lblUnitMaxVolume"
        Me.lblUnitMaxVolume.Size = New System.Drawing.Size(56, 13)
        Me.lblUnitMaxVolume.TabIndex = 11
        Me.lblUnitMaxVolume.Text = "ลบ.ม. (m3)"
        '
        'lblUnitPallet
        '
        Me.lblUnitPallet.AutoSize = True
        Me.lblUnitPallet.Location = New System.Drawing.Point(226, 121)
        Me.lblUnitPallet.Name = "lblUnitPallet"
        Me.lblUnitPallet.Size = New System.Drawing.Size(38, 13)
        Me.lblUnitPallet.TabIndex = 12
        Me.lblUnitPallet.Text = "พาเลท"
        '
        'frmMasterVehicleType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 208)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grdVehicleType)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMasterVehicleType"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ประเภทรถ"
        Me.grdVehicleType.ResumeLayout(False)
        Me.grdVehicleType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdVehicleType As System.Windows.Forms.GroupBox
    Friend WithEvents lb As System.Windows.Forms.Label
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents txtpallet As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxPallet As System.Windows.Forms.Label
    Friend WithEvents txtVolum As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxVolume As System.Windows.Forms.Label
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxWeight As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblUnitMaxWeight As System.Windows.Forms.Label
    Friend WithEvents lblUnitMaxVolume As System.Windows.Forms.Label
    Friend WithEvents lblUnitPallet As System.Windows.Forms.Label
End Class
