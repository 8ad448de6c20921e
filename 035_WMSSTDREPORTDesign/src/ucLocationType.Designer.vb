<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLocationType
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
        Me.cbLocationType = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.chkLocationType = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'cbLocationType
        '
        Me.cbLocationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocationType.Enabled = False
        Me.cbLocationType.FormattingEnabled = True
        Me.cbLocationType.Location = New System.Drawing.Point(152, 3)
        Me.cbLocationType.Name = "cbLocationType"
        Me.cbLocationType.Size = New System.Drawing.Size(135, 21)
        Me.cbLocationType.TabIndex = 30
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(24, 7)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(95, 13)
        Me.lblStatus.TabIndex = 29
        Me.lblStatus.Text = "ประเภทที่จัดเก็บ"
        '
        'chkLocationType
        '
        Me.chkLocationType.AutoSize = True
        Me.chkLocationType.Location = New System.Drawing.Point(3, 6)
        Me.chkLocationType.Name = "chkLocationType"
        Me.chkLocationType.Size = New System.Drawing.Size(15, 14)
        Me.chkLocationType.TabIndex = 28
        Me.chkLocationType.UseVisualStyleBackColor = True
        '
        'ucLocationType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cbLocationType)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.chkLocationType)
        Me.Name = "ucLocationType"
        Me.Size = New System.Drawing.Size(454, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cbLocationType As System.Windows.Forms.ComboBox
    Public WithEvents lblStatus As System.Windows.Forms.Label
    Public WithEvents chkLocationType As System.Windows.Forms.CheckBox

End Class
