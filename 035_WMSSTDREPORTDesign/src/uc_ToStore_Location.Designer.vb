<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_ToStore_Location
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
        Me.UcToStore1 = New WMS_STD_REPORT_Design.ucToStore
        Me.SuspendLayout()
        '
        'UcLocation1
        '
        Me.UcLocation1.Location = New System.Drawing.Point(0, 25)
        Me.UcLocation1.Name = "UcLocation1"
        Me.UcLocation1.Size = New System.Drawing.Size(598, 27)
        Me.UcLocation1.TabIndex = 1
        '
        'UcToStore1
        '
        Me.UcToStore1.Location = New System.Drawing.Point(0, 0)
        Me.UcToStore1.Name = "UcToStore1"
        Me.UcToStore1.Size = New System.Drawing.Size(712, 27)
        Me.UcToStore1.TabIndex = 2
        '
        'uc_ToStore_Location
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UcToStore1)
        Me.Controls.Add(Me.UcLocation1)
        Me.Name = "uc_ToStore_Location"
        Me.Size = New System.Drawing.Size(734, 52)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UcLocation1 As WMS_STD_REPORT_Design.ucLocation
    Public WithEvents UcToStore1 As WMS_STD_REPORT_Design.ucToStore

End Class
