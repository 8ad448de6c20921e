<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLocation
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
        Me.lblLocation = New System.Windows.Forms.Label
        Me.txtToLocation = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(5, 7)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(58, 13)
        Me.lblLocation.TabIndex = 29
        Me.lblLocation.Text = "lblLocation"
        '
        'txtToLocation
        '
        Me.txtToLocation.Location = New System.Drawing.Point(152, 3)
        Me.txtToLocation.Name = "txtToLocation"
        Me.txtToLocation.Size = New System.Drawing.Size(135, 20)
        Me.txtToLocation.TabIndex = 30
        '
        'ucLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.txtToLocation)
        Me.Name = "ucLocation"
        Me.Size = New System.Drawing.Size(290, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblLocation As System.Windows.Forms.Label
    Public WithEvents txtToLocation As System.Windows.Forms.TextBox

End Class
