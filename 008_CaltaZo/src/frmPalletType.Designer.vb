<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPalletType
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
        Me.gbProductType = New System.Windows.Forms.GroupBox
        Me.lbDamageQty = New System.Windows.Forms.Label
        Me.lWeight = New System.Windows.Forms.Label
        Me.lbRemain = New System.Windows.Forms.Label
        Me.lbQty = New System.Windows.Forms.Label
        Me.lb = New System.Windows.Forms.Label
        Me.lbID = New System.Windows.Forms.Label
        Me.txtDamageQty = New System.Windows.Forms.TextBox
        Me.txtWeight = New System.Windows.Forms.TextBox
        Me.txtRemain = New System.Windows.Forms.TextBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.gbProductType.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbProductType
        '
        Me.gbProductType.Controls.Add(Me.GroupBox1)
        Me.gbProductType.Controls.Add(Me.lb)
        Me.gbProductType.Controls.Add(Me.lbID)
        Me.gbProductType.Controls.Add(Me.txtID)
        Me.gbProductType.Controls.Add(Me.txtDes)
        Me.gbProductType.Location = New System.Drawing.Point(12, 8)
        Me.gbProductType.Name = "gbProductType"
        Me.gbProductType.Size = New System.Drawing.Size(415, 213)
        Me.gbProductType.TabIndex = 0
        Me.gbProductType.TabStop = False
        Me.gbProductType.Text = "ประเภทพาเลท"
        '
        'lbDamageQty
        '
        Me.lbDamageQty.AutoSize = True
        Me.lbDamageQty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDamageQty.Location = New System.Drawing.Point(57, 91)
        Me.lbDamageQty.Name = "lbDamageQty"
        Me.lbDamageQty.Size = New System.Drawing.Size(84, 13)
        Me.lbDamageQty.TabIndex = 17
        Me.lbDamageQty.Text = "จำนวนที่เสียหาย"
        '
        'lWeight
        '
        Me.lWeight.AutoSize = True
        Me.lWeight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lWeight.Location = New System.Drawing.Point(63, 68)
        Me.lWeight.Name = "lWeight"
        Me.lWeight.Size = New System.Drawing.Size(78, 13)
        Me.lWeight.TabIndex = 14
        Me.lWeight.Text = "น้ำหนักคงเหลือ"
        '
        'lbRemain
        '
        Me.lbRemain.AutoSize = True
        Me.lbRemain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRemain.Location = New System.Drawing.Point(31, 45)
        Me.lbRemain.Name = "lbRemain"
        Me.lbRemain.Size = New System.Drawing.Size(110, 13)
        Me.lbRemain.TabIndex = 3
        Me.lbRemain.Text = "จำนวนคงเหลือปัจจุบัน"
        '
        'lbQty
        '
        Me.lbQty.AutoSize = True
        Me.lbQty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbQty.Location = New System.Drawing.Point(68, 22)
        Me.lbQty.Name = "lbQty"
        Me.lbQty.Size = New System.Drawing.Size(73, 13)
        Me.lbQty.TabIndex = 3
        Me.lbQty.Text = "จำนวนทั้งหมด"
        '
        'lb
        '
        Me.lb.AutoSize = True
        Me.lb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb.Location = New System.Drawing.Point(31, 38)
        Me.lb.Name = "lb"
        Me.lb.Size = New System.Drawing.Size(86, 13)
        Me.lb.TabIndex = 3
        Me.lb.Text = "ประเภทพาเลท"
        '
        'lbID
        '
        Me.lbID.AutoSize = True
        Me.lbID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbID.Location = New System.Drawing.Point(88, 16)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(29, 13)
        Me.lbID.TabIndex = 3
        Me.lbID.Text = "รหัส"
        '
        'txtDamageQty
        '
        Me.txtDamageQty.BackColor = System.Drawing.SystemColors.Window
        Me.txtDamageQty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDamageQty.Location = New System.Drawing.Point(147, 88)
        Me.txtDamageQty.MaxLength = 15
        Me.txtDamageQty.Name = "txtDamageQty"
        Me.txtDamageQty.Size = New System.Drawing.Size(104, 20)
        Me.txtDamageQty.TabIndex = 5
        Me.txtDamageQty.Text = "0"
        Me.txtDamageQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWeight.Location = New System.Drawing.Point(147, 65)
        Me.txtWeight.MaxLength = 15
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(104, 20)
        Me.txtWeight.TabIndex = 4
        Me.txtWeight.Text = "0"
        Me.txtWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRemain
        '
        Me.txtRemain.BackColor = System.Drawing.SystemColors.Window
        Me.txtRemain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRemain.Location = New System.Drawing.Point(147, 42)
        Me.txtRemain.MaxLength = 15
        Me.txtRemain.Name = "txtRemain"
        Me.txtRemain.Size = New System.Drawing.Size(104, 20)
        Me.txtRemain.TabIndex = 3
        Me.txtRemain.Text = "0"
        Me.txtRemain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.SystemColors.Window
        Me.txtQty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQty.Location = New System.Drawing.Point(147, 19)
        Me.txtQty.MaxLength = 15
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(104, 20)
        Me.txtQty.TabIndex = 2
        Me.txtQty.Text = "0"
        Me.txtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(123, 14)
        Me.txtID.MaxLength = 50
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(129, 20)
        Me.txtID.TabIndex = 0
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(123, 37)
        Me.txtDes.MaxLength = 100
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(271, 20)
        Me.txtDes.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(227, 227)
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
        Me.btnSave.Location = New System.Drawing.Point(117, 227)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbDamageQty)
        Me.GroupBox1.Controls.Add(Me.txtQty)
        Me.GroupBox1.Controls.Add(Me.lWeight)
        Me.GroupBox1.Controls.Add(Me.txtRemain)
        Me.GroupBox1.Controls.Add(Me.lbRemain)
        Me.GroupBox1.Controls.Add(Me.txtWeight)
        Me.GroupBox1.Controls.Add(Me.lbQty)
        Me.GroupBox1.Controls.Add(Me.txtDamageQty)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 126)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "พาเลท"
        '
        'frmPalletType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 270)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbProductType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPalletType"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ประเภทพาเลท"
        Me.gbProductType.ResumeLayout(False)
        Me.gbProductType.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbProductType As System.Windows.Forms.GroupBox
    Friend WithEvents lWeight As System.Windows.Forms.Label
    Friend WithEvents lbRemain As System.Windows.Forms.Label
    Friend WithEvents lbQty As System.Windows.Forms.Label
    Friend WithEvents lb As System.Windows.Forms.Label
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lbDamageQty As System.Windows.Forms.Label
    Friend WithEvents txtDamageQty As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtRemain As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
