<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemStatus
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
        Me.rdbtnShowUnuse = New System.Windows.Forms.RadioButton()
        Me.rdbtnShowUse = New System.Windows.Forms.RadioButton()
        Me.lbSeq = New System.Windows.Forms.Label()
        Me.textSeq = New System.Windows.Forms.TextBox()
        Me.grbDocumentType = New System.Windows.Forms.GroupBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.txtDes = New System.Windows.Forms.TextBox()
        Me.lbID = New System.Windows.Forms.Label()
        Me.lblDes = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.grbDocumentType.SuspendLayout()
        Me.SuspendLayout()
        '
        'rdbtnShowUnuse
        '
        Me.rdbtnShowUnuse.AutoSize = True
        Me.rdbtnShowUnuse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbtnShowUnuse.Location = New System.Drawing.Point(173, 95)
        Me.rdbtnShowUnuse.Name = "rdbtnShowUnuse"
        Me.rdbtnShowUnuse.Size = New System.Drawing.Size(69, 17)
        Me.rdbtnShowUnuse.TabIndex = 4
        Me.rdbtnShowUnuse.Text = "ไม่ใช้งาน"
        Me.rdbtnShowUnuse.UseVisualStyleBackColor = True
        '
        'rdbtnShowUse
        '
        Me.rdbtnShowUse.AutoSize = True
        Me.rdbtnShowUse.Checked = True
        Me.rdbtnShowUse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbtnShowUse.Location = New System.Drawing.Point(111, 95)
        Me.rdbtnShowUse.Name = "rdbtnShowUse"
        Me.rdbtnShowUse.Size = New System.Drawing.Size(56, 17)
        Me.rdbtnShowUse.TabIndex = 3
        Me.rdbtnShowUse.TabStop = True
        Me.rdbtnShowUse.Text = "ใช้งาน"
        Me.rdbtnShowUse.UseVisualStyleBackColor = True
        '
        'lbSeq
        '
        Me.lbSeq.AutoSize = True
        Me.lbSeq.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSeq.Location = New System.Drawing.Point(6, 71)
        Me.lbSeq.Name = "lbSeq"
        Me.lbSeq.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbSeq.Size = New System.Drawing.Size(89, 13)
        Me.lbSeq.TabIndex = 12
        Me.lbSeq.Text = "ลำดับการแสดงผล"
        '
        'textSeq
        '
        Me.textSeq.Location = New System.Drawing.Point(100, 69)
        Me.textSeq.MaxLength = 4
        Me.textSeq.Name = "textSeq"
        Me.textSeq.Size = New System.Drawing.Size(172, 20)
        Me.textSeq.TabIndex = 2
        '
        'grbDocumentType
        '
        Me.grbDocumentType.Controls.Add(Me.txtID)
        Me.grbDocumentType.Controls.Add(Me.textSeq)
        Me.grbDocumentType.Controls.Add(Me.rdbtnShowUnuse)
        Me.grbDocumentType.Controls.Add(Me.txtDes)
        Me.grbDocumentType.Controls.Add(Me.rdbtnShowUse)
        Me.grbDocumentType.Controls.Add(Me.lbID)
        Me.grbDocumentType.Controls.Add(Me.lblDes)
        Me.grbDocumentType.Controls.Add(Me.lbSeq)
        Me.grbDocumentType.Location = New System.Drawing.Point(12, 12)
        Me.grbDocumentType.Name = "grbDocumentType"
        Me.grbDocumentType.Size = New System.Drawing.Size(393, 122)
        Me.grbDocumentType.TabIndex = 0
        Me.grbDocumentType.TabStop = False
        Me.grbDocumentType.Text = "สถานะสินค้า"
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(100, 19)
        Me.txtID.MaxLength = 50
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(151, 20)
        Me.txtID.TabIndex = 0
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(100, 43)
        Me.txtDes.MaxLength = 100
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(288, 20)
        Me.txtDes.TabIndex = 1
        '
        'lbID
        '
        Me.lbID.AutoSize = True
        Me.lbID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbID.Location = New System.Drawing.Point(65, 23)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(29, 13)
        Me.lbID.TabIndex = 7
        Me.lbID.Text = "รหัส"
        '
        'lblDes
        '
        Me.lblDes.AutoSize = True
        Me.lblDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDes.Location = New System.Drawing.Point(24, 46)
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
        Me.btnExit.Location = New System.Drawing.Point(199, 140)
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
        Me.btnSave.Location = New System.Drawing.Point(89, 140)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmItemStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 185)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grbDocumentType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "test"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สถานะสินค้า"
        Me.grbDocumentType.ResumeLayout(False)
        Me.grbDocumentType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rdbtnShowUnuse As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtnShowUse As System.Windows.Forms.RadioButton
    Friend WithEvents lbSeq As System.Windows.Forms.Label
    Friend WithEvents textSeq As System.Windows.Forms.TextBox
    Friend WithEvents grbDocumentType As System.Windows.Forms.GroupBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
