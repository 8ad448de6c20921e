<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucStartDate
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Me.grbShowDate = New System.Windows.Forms.GroupBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.grbShowDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbShowDate
        '
        Me.grbShowDate.Controls.Add(Me.lblDate)
        Me.grbShowDate.Controls.Add(Me.dtStartDate)
        Me.grbShowDate.Location = New System.Drawing.Point(6, 3)
        Me.grbShowDate.Name = "grbShowDate"
        Me.grbShowDate.Size = New System.Drawing.Size(389, 56)
        Me.grbShowDate.TabIndex = 168
        Me.grbShowDate.TabStop = False
        Me.grbShowDate.Text = "วันทีแสดงผล"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(28, 23)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(28, 13)
        Me.lblDate.TabIndex = 176
        Me.lblDate.Text = "วันที่"
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = "dd/MM/yyyy"
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(59, 19)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtStartDate.TabIndex = 164
        '
        'ucStartDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grbShowDate)
        Me.Name = "ucStartDate"
        Me.Size = New System.Drawing.Size(404, 67)
        Me.grbShowDate.ResumeLayout(False)
        Me.grbShowDate.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grbShowDate As System.Windows.Forms.GroupBox
    Public WithEvents lblDate As System.Windows.Forms.Label
    Public WithEvents dtStartDate As System.Windows.Forms.DateTimePicker

End Class
