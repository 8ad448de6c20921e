<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubCarrier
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
        Me.grbDepartment = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtid = New System.Windows.Forms.TextBox
        Me.btnSeachSubCarrier = New System.Windows.Forms.Button
        Me.txtSubCarrier_Des = New System.Windows.Forms.TextBox
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.txtSubCarrier_ID = New System.Windows.Forms.TextBox
        Me.lblid = New System.Windows.Forms.Label
        Me.lblDes = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grbDepartment.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDepartment
        '
        Me.grbDepartment.Controls.Add(Me.Label1)
        Me.grbDepartment.Controls.Add(Me.txtid)
        Me.grbDepartment.Controls.Add(Me.btnSeachSubCarrier)
        Me.grbDepartment.Controls.Add(Me.txtSubCarrier_Des)
        Me.grbDepartment.Controls.Add(Me.txtDes)
        Me.grbDepartment.Controls.Add(Me.txtSubCarrier_ID)
        Me.grbDepartment.Controls.Add(Me.lblid)
        Me.grbDepartment.Controls.Add(Me.lblDes)
        Me.grbDepartment.Location = New System.Drawing.Point(6, 4)
        Me.grbDepartment.Name = "grbDepartment"
        Me.grbDepartment.Size = New System.Drawing.Size(376, 103)
        Me.grbDepartment.TabIndex = 0
        Me.grbDepartment.TabStop = False
        Me.grbDepartment.Text = "ผู้จัดส่งย่อย"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(20, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "ผู้จัดส่ง"
        '
        'txtid
        '
        Me.txtid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtid.Location = New System.Drawing.Point(78, 19)
        Me.txtid.MaxLength = 50
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(151, 20)
        Me.txtid.TabIndex = 0
        '
        'btnSeachSubCarrier
        '
        Me.btnSeachSubCarrier.Location = New System.Drawing.Point(139, 66)
        Me.btnSeachSubCarrier.Name = "btnSeachSubCarrier"
        Me.btnSeachSubCarrier.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSubCarrier.TabIndex = 20
        Me.btnSeachSubCarrier.Text = "..."
        Me.btnSeachSubCarrier.UseVisualStyleBackColor = True
        '
        'txtSubCarrier_Des
        '
        Me.txtSubCarrier_Des.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubCarrier_Des.Location = New System.Drawing.Point(169, 69)
        Me.txtSubCarrier_Des.MaxLength = 100
        Me.txtSubCarrier_Des.Name = "txtSubCarrier_Des"
        Me.txtSubCarrier_Des.Size = New System.Drawing.Size(197, 20)
        Me.txtSubCarrier_Des.TabIndex = 19
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(78, 43)
        Me.txtDes.MaxLength = 100
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(288, 20)
        Me.txtDes.TabIndex = 1
        '
        'txtSubCarrier_ID
        '
        Me.txtSubCarrier_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubCarrier_ID.Location = New System.Drawing.Point(77, 68)
        Me.txtSubCarrier_ID.MaxLength = 100
        Me.txtSubCarrier_ID.Name = "txtSubCarrier_ID"
        Me.txtSubCarrier_ID.Size = New System.Drawing.Size(56, 20)
        Me.txtSubCarrier_ID.TabIndex = 18
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblid.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblid.Location = New System.Drawing.Point(43, 23)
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
        Me.lblDes.Location = New System.Drawing.Point(2, 46)
        Me.lblDes.Name = "lblDes"
        Me.lblDes.Size = New System.Drawing.Size(70, 13)
        Me.lblDes.TabIndex = 6
        Me.lblDes.Text = "รายละเอียด"
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(201, 113)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(91, 113)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmSubCarrier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 158)
        Me.Controls.Add(Me.grbDepartment)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSubCarrier"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ผู้จัดส่งย่อย/ ตัวแทนขนส่งย่อย"
        Me.grbDepartment.ResumeLayout(False)
        Me.grbDepartment.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbDepartment As System.Windows.Forms.GroupBox
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSeachSubCarrier As System.Windows.Forms.Button
    Friend WithEvents txtSubCarrier_Des As System.Windows.Forms.TextBox
    Friend WithEvents txtSubCarrier_ID As System.Windows.Forms.TextBox

End Class
