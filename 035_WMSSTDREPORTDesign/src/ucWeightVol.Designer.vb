<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucWeightVol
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
        Me.gbOutput = New System.Windows.Forms.GroupBox
        Me.rVol = New System.Windows.Forms.RadioButton
        Me.rWeight = New System.Windows.Forms.RadioButton
        Me.gbOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbOutput
        '
        Me.gbOutput.Controls.Add(Me.rVol)
        Me.gbOutput.Controls.Add(Me.rWeight)
        Me.gbOutput.Location = New System.Drawing.Point(3, 3)
        Me.gbOutput.Name = "gbOutput"
        Me.gbOutput.Size = New System.Drawing.Size(395, 43)
        Me.gbOutput.TabIndex = 2
        Me.gbOutput.TabStop = False
        Me.gbOutput.Text = "การแสดงผลรายงาน"
        '
        'rVol
        '
        Me.rVol.AutoSize = True
        Me.rVol.Location = New System.Drawing.Point(230, 19)
        Me.rVol.Name = "rVol"
        Me.rVol.Size = New System.Drawing.Size(89, 17)
        Me.rVol.TabIndex = 1
        Me.rVol.Text = "แสดงปริมาตร"
        Me.rVol.UseVisualStyleBackColor = True
        '
        'rWeight
        '
        Me.rWeight.AutoSize = True
        Me.rWeight.Checked = True
        Me.rWeight.Location = New System.Drawing.Point(123, 18)
        Me.rWeight.Name = "rWeight"
        Me.rWeight.Size = New System.Drawing.Size(86, 17)
        Me.rWeight.TabIndex = 0
        Me.rWeight.TabStop = True
        Me.rWeight.Text = "แสดงน้ำหนัก"
        Me.rWeight.UseVisualStyleBackColor = True
        '
        'ucWeightVol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbOutput)
        Me.Name = "ucWeightVol"
        Me.Size = New System.Drawing.Size(454, 51)
        Me.gbOutput.ResumeLayout(False)
        Me.gbOutput.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents gbOutput As System.Windows.Forms.GroupBox
    Public WithEvents rVol As System.Windows.Forms.RadioButton
    Public WithEvents rWeight As System.Windows.Forms.RadioButton

End Class
