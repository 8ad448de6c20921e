<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUser
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblZone = New System.Windows.Forms.Label
        Me.chkUser = New System.Windows.Forms.CheckBox
        Me.cbUser = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblZone
        '
        Me.lblZone.AutoSize = True
        Me.lblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblZone.Location = New System.Drawing.Point(24, 8)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(30, 13)
        Me.lblZone.TabIndex = 52
        Me.lblZone.Text = "ผู้ใช้"
        '
        'chkUser
        '
        Me.chkUser.AutoSize = True
        Me.chkUser.Location = New System.Drawing.Point(3, 7)
        Me.chkUser.Name = "chkUser"
        Me.chkUser.Size = New System.Drawing.Size(15, 14)
        Me.chkUser.TabIndex = 51
        Me.chkUser.UseVisualStyleBackColor = True
        '
        'cbUser
        '
        Me.cbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUser.Enabled = False
        Me.cbUser.FormattingEnabled = True
        Me.cbUser.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbUser.Location = New System.Drawing.Point(150, 3)
        Me.cbUser.Name = "cbUser"
        Me.cbUser.Size = New System.Drawing.Size(135, 21)
        Me.cbUser.TabIndex = 50
        '
        'ucUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblZone)
        Me.Controls.Add(Me.chkUser)
        Me.Controls.Add(Me.cbUser)
        Me.Name = "ucUser"
        Me.Size = New System.Drawing.Size(288, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblZone As System.Windows.Forms.Label
    Public WithEvents chkUser As System.Windows.Forms.CheckBox
    Public WithEvents cbUser As System.Windows.Forms.ComboBox

End Class
