<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucShowReportbyDate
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
        Me.gbShowReport = New System.Windows.Forms.GroupBox
        Me.rdbMfgDate = New System.Windows.Forms.RadioButton
        Me.rdbOrderDate = New System.Windows.Forms.RadioButton
        Me.gbShowReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbShowReport
        '
        Me.gbShowReport.Controls.Add(Me.rdbMfgDate)
        Me.gbShowReport.Controls.Add(Me.rdbOrderDate)
        Me.gbShowReport.Location = New System.Drawing.Point(0, 0)
        Me.gbShowReport.Name = "gbShowReport"
        Me.gbShowReport.Size = New System.Drawing.Size(345, 43)
        Me.gbShowReport.TabIndex = 2
        Me.gbShowReport.TabStop = False
        Me.gbShowReport.Text = "การคิดอายุสินค้า"
        '
        'rdbMfgDate
        '
        Me.rdbMfgDate.AutoSize = True
        Me.rdbMfgDate.Location = New System.Drawing.Point(182, 19)
        Me.rdbMfgDate.Name = "rdbMfgDate"
        Me.rdbMfgDate.Size = New System.Drawing.Size(91, 17)
        Me.rdbMfgDate.TabIndex = 1
        Me.rdbMfgDate.Text = "คิดจากวันผลิต"
        Me.rdbMfgDate.UseVisualStyleBackColor = True
        '
        'rdbOrderDate
        '
        Me.rdbOrderDate.AutoSize = True
        Me.rdbOrderDate.Checked = True
        Me.rdbOrderDate.Location = New System.Drawing.Point(40, 19)
        Me.rdbOrderDate.Name = "rdbOrderDate"
        Me.rdbOrderDate.Size = New System.Drawing.Size(110, 17)
        Me.rdbOrderDate.TabIndex = 0
        Me.rdbOrderDate.TabStop = True
        Me.rdbOrderDate.Text = "คิดจากวันรับสินค้า"
        Me.rdbOrderDate.UseVisualStyleBackColor = True
        '
        'ucShowReportbyDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbShowReport)
        Me.Name = "ucShowReportbyDate"
        Me.Size = New System.Drawing.Size(353, 47)
        Me.gbShowReport.ResumeLayout(False)
        Me.gbShowReport.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents gbShowReport As System.Windows.Forms.GroupBox
    Public WithEvents rdbMfgDate As System.Windows.Forms.RadioButton
    Public WithEvents rdbOrderDate As System.Windows.Forms.RadioButton

End Class
