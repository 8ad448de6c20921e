<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductionLine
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
        Me.grbProductLine = New System.Windows.Forms.GroupBox
        Me.cboLocation = New System.Windows.Forms.ComboBox
        Me.lblLocation = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSeachPlant = New System.Windows.Forms.Button
        Me.txtPlant_Des = New System.Windows.Forms.TextBox
        Me.txtPlant_Id = New System.Windows.Forms.TextBox
        Me.txtid = New System.Windows.Forms.TextBox
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.lblid = New System.Windows.Forms.Label
        Me.lblDes = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.btnDepartment = New System.Windows.Forms.Button
        Me.txtDepartment_DES = New System.Windows.Forms.TextBox
        Me.txtDepartment_ID = New System.Windows.Forms.TextBox
        Me.grbProductLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbProductLine
        '
        Me.grbProductLine.Controls.Add(Me.lblDepartment)
        Me.grbProductLine.Controls.Add(Me.btnDepartment)
        Me.grbProductLine.Controls.Add(Me.txtDepartment_DES)
        Me.grbProductLine.Controls.Add(Me.txtDepartment_ID)
        Me.grbProductLine.Controls.Add(Me.cboLocation)
        Me.grbProductLine.Controls.Add(Me.lblLocation)
        Me.grbProductLine.Controls.Add(Me.Label1)
        Me.grbProductLine.Controls.Add(Me.btnSeachPlant)
        Me.grbProductLine.Controls.Add(Me.txtPlant_Des)
        Me.grbProductLine.Controls.Add(Me.txtPlant_Id)
        Me.grbProductLine.Controls.Add(Me.txtid)
        Me.grbProductLine.Controls.Add(Me.txtDes)
        Me.grbProductLine.Controls.Add(Me.lblid)
        Me.grbProductLine.Controls.Add(Me.lblDes)
        Me.grbProductLine.Location = New System.Drawing.Point(12, 12)
        Me.grbProductLine.Name = "grbProductLine"
        Me.grbProductLine.Size = New System.Drawing.Size(372, 153)
        Me.grbProductLine.TabIndex = 0
        Me.grbProductLine.TabStop = False
        Me.grbProductLine.Text = "ProductLine"
        '
        'cboLocation
        '
        Me.cboLocation.FormattingEnabled = True
        Me.cboLocation.Location = New System.Drawing.Point(98, 72)
        Me.cboLocation.Name = "cboLocation"
        Me.cboLocation.Size = New System.Drawing.Size(268, 21)
        Me.cboLocation.TabIndex = 19
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLocation.Location = New System.Drawing.Point(-2, 75)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(90, 13)
        Me.lblLocation.TabIndex = 18
        Me.lblLocation.Text = "ตำแหน่งจัดเก็บ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(41, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "โรงงาน"
        '
        'btnSeachPlant
        '
        Me.btnSeachPlant.Location = New System.Drawing.Point(164, 96)
        Me.btnSeachPlant.Name = "btnSeachPlant"
        Me.btnSeachPlant.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachPlant.TabIndex = 16
        Me.btnSeachPlant.Text = "..."
        Me.btnSeachPlant.UseVisualStyleBackColor = True
        '
        'txtPlant_Des
        '
        Me.txtPlant_Des.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPlant_Des.Location = New System.Drawing.Point(190, 98)
        Me.txtPlant_Des.MaxLength = 100
        Me.txtPlant_Des.Name = "txtPlant_Des"
        Me.txtPlant_Des.Size = New System.Drawing.Size(176, 20)
        Me.txtPlant_Des.TabIndex = 9
        '
        'txtPlant_Id
        '
        Me.txtPlant_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPlant_Id.Location = New System.Drawing.Point(98, 98)
        Me.txtPlant_Id.MaxLength = 100
        Me.txtPlant_Id.Name = "txtPlant_Id"
        Me.txtPlant_Id.Size = New System.Drawing.Size(64, 20)
        Me.txtPlant_Id.TabIndex = 8
        '
        'txtid
        '
        Me.txtid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtid.Location = New System.Drawing.Point(98, 19)
        Me.txtid.MaxLength = 50
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(131, 20)
        Me.txtid.TabIndex = 0
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(98, 46)
        Me.txtDes.MaxLength = 100
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(268, 20)
        Me.txtDes.TabIndex = 1
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblid.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblid.Location = New System.Drawing.Point(59, 23)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(29, 13)
        Me.lblid.TabIndex = 7
        Me.lblid.Text = "รหัส"
        '
        'lblDes
        '
        Me.lblDes.AutoSize = True
        Me.lblDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDes.Location = New System.Drawing.Point(18, 46)
        Me.lblDes.Name = "lblDes"
        Me.lblDes.Size = New System.Drawing.Size(70, 13)
        Me.lblDes.TabIndex = 6
        Me.lblDes.Text = "รายละเอียด"
        '
        'btnExit
        '
        Me.btnExit.Image = Global.WMS_STD_Master.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(202, 171)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = Global.WMS_STD_Master.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(92, 171)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDepartment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDepartment.Location = New System.Drawing.Point(41, 124)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(41, 13)
        Me.lblDepartment.TabIndex = 23
        Me.lblDepartment.Text = "แผนก"
        '
        'btnDepartment
        '
        Me.btnDepartment.Location = New System.Drawing.Point(164, 119)
        Me.btnDepartment.Name = "btnDepartment"
        Me.btnDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnDepartment.TabIndex = 22
        Me.btnDepartment.Text = "..."
        Me.btnDepartment.UseVisualStyleBackColor = True
        '
        'txtDepartment_DES
        '
        Me.txtDepartment_DES.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_DES.Location = New System.Drawing.Point(190, 121)
        Me.txtDepartment_DES.MaxLength = 100
        Me.txtDepartment_DES.Name = "txtDepartment_DES"
        Me.txtDepartment_DES.Size = New System.Drawing.Size(176, 20)
        Me.txtDepartment_DES.TabIndex = 21
        '
        'txtDepartment_ID
        '
        Me.txtDepartment_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_ID.Location = New System.Drawing.Point(98, 121)
        Me.txtDepartment_ID.MaxLength = 100
        Me.txtDepartment_ID.Name = "txtDepartment_ID"
        Me.txtDepartment_ID.Size = New System.Drawing.Size(64, 20)
        Me.txtDepartment_ID.TabIndex = 20
        '
        'frmProductionLine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 214)
        Me.Controls.Add(Me.grbProductLine)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProductionLine"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Product Line"
        Me.grbProductLine.ResumeLayout(False)
        Me.grbProductLine.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbProductLine As System.Windows.Forms.GroupBox
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtPlant_Des As System.Windows.Forms.TextBox
    Friend WithEvents txtPlant_Id As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSeachPlant As System.Windows.Forms.Button
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents cboLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents btnDepartment As System.Windows.Forms.Button
    Friend WithEvents txtDepartment_DES As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment_ID As System.Windows.Forms.TextBox
End Class
