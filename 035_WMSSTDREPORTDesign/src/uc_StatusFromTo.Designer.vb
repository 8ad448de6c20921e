<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_StatusFromTo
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
        Dim ms_processItemStatus1 As WMS_STD_REPORT_Design.ms_processItemStatus = New WMS_STD_REPORT_Design.ms_processItemStatus
        Dim ms_processItemStatus2 As WMS_STD_REPORT_Design.ms_processItemStatus = New WMS_STD_REPORT_Design.ms_processItemStatus
        Me.UcItemStatus1 = New WMS_STD_REPORT_Design.ucItemStatus
        Me.UcItemStatus2 = New WMS_STD_REPORT_Design.ucItemStatus
        Me.SuspendLayout()
        '
        'UcItemStatus1
        '
        Me.UcItemStatus1.Location = New System.Drawing.Point(0, 0)
        Me.UcItemStatus1.Name = "UcItemStatus1"
        ms_processItemStatus1.Description = Nothing
        ms_processItemStatus1.Status = Nothing
        Me.UcItemStatus1.ProcessStatus_Object = ms_processItemStatus1
        Me.UcItemStatus1.Size = New System.Drawing.Size(311, 27)
        Me.UcItemStatus1.TabIndex = 0
        '
        'UcItemStatus2
        '
        Me.UcItemStatus2.Location = New System.Drawing.Point(319, 0)
        Me.UcItemStatus2.Name = "UcItemStatus2"
        ms_processItemStatus2.Description = Nothing
        ms_processItemStatus2.Status = Nothing
        Me.UcItemStatus2.ProcessStatus_Object = ms_processItemStatus2
        Me.UcItemStatus2.Size = New System.Drawing.Size(311, 27)
        Me.UcItemStatus2.TabIndex = 1
        '
        'uc_StatusFromTo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UcItemStatus2)
        Me.Controls.Add(Me.UcItemStatus1)
        Me.Name = "uc_StatusFromTo"
        Me.Size = New System.Drawing.Size(640, 27)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UcItemStatus1 As WMS_STD_REPORT_Design.ucItemStatus
    Public WithEvents UcItemStatus2 As WMS_STD_REPORT_Design.ucItemStatus

End Class
