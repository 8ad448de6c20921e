<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_LocationFromTo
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
        Me.UcLocation1 = New WMS_STD_REPORT_Design.ucLocation
        Me.UcLocation2 = New WMS_STD_REPORT_Design.ucLocation
        Me.SuspendLayout()
        '
        'UcLocation1
        '
        Me.UcLocation1.Location = New System.Drawing.Point(0, 0)
        Me.UcLocation1.Name = "UcLocation1"
        Me.UcLocation1.Size = New System.Drawing.Size(290, 27)
        Me.UcLocation1.TabIndex = 0
        '
        'UcLocation2
        '
        Me.UcLocation2.Location = New System.Drawing.Point(293, 0)
        Me.UcLocation2.Name = "UcLocation2"
        Me.UcLocation2.Size = New System.Drawing.Size(290, 27)
        Me.UcLocation2.TabIndex = 1
        '
        'uc_LocationFromTo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UcLocation2)
        Me.Controls.Add(Me.UcLocation1)
        Me.Name = "uc_LocationFromTo"
        Me.Size = New System.Drawing.Size(640, 27)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UcLocation1 As WMS_STD_REPORT_Design.ucLocation
    Public WithEvents UcLocation2 As WMS_STD_REPORT_Design.ucLocation

End Class
