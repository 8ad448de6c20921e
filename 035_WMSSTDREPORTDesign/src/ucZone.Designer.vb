<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucZone
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblZone = New System.Windows.Forms.Label()
        Me.chkZone = New System.Windows.Forms.CheckBox()
        Me.cbZone = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lblZone
        '
        Me.lblZone.AutoSize = True
        Me.lblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblZone.Location = New System.Drawing.Point(26, 8)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(30, 13)
        Me.lblZone.TabIndex = 49
        Me.lblZone.Text = "โซน"
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.Location = New System.Drawing.Point(5, 7)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(15, 14)
        Me.chkZone.TabIndex = 48
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'cbZone
        '
        Me.cbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZone.Enabled = False
        Me.cbZone.FormattingEnabled = True
        Me.cbZone.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbZone.Location = New System.Drawing.Point(152, 3)
        Me.cbZone.Name = "cbZone"
        Me.cbZone.Size = New System.Drawing.Size(135, 21)
        Me.cbZone.TabIndex = 47
        '
        'ucZone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblZone)
        Me.Controls.Add(Me.chkZone)
        Me.Controls.Add(Me.cbZone)
        Me.Name = "ucZone"
        Me.Size = New System.Drawing.Size(288, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblZone As System.Windows.Forms.Label
    Public WithEvents chkZone As System.Windows.Forms.CheckBox
    Public WithEvents cbZone As System.Windows.Forms.ComboBox

End Class
