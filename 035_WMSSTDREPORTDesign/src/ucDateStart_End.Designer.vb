<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDateStart_End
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
        Me.chkDate = New System.Windows.Forms.CheckBox
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(3, 7)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(15, 14)
        Me.chkDate.TabIndex = 34
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(267, 4)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(102, 20)
        Me.lblEndDate.TabIndex = 33
        Me.lblEndDate.Text = "วันที่สิ้นสุด"
        Me.lblEndDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFromDate
        '
        Me.lblFromDate.Location = New System.Drawing.Point(26, 4)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(118, 16)
        Me.lblFromDate.TabIndex = 30
        Me.lblFromDate.Text = "ตั้งแต่วันที่"
        Me.lblFromDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = ""
        Me.dtEndDate.Enabled = False
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(375, 4)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(111, 20)
        Me.dtEndDate.TabIndex = 32
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = ""
        Me.dtStartDate.Enabled = False
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(150, 4)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(111, 20)
        Me.dtStartDate.TabIndex = 31
        '
        'ucDateStart_End
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkDate)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.dtEndDate)
        Me.Controls.Add(Me.dtStartDate)
        Me.Name = "ucDateStart_End"
        Me.Size = New System.Drawing.Size(650, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkDate As System.Windows.Forms.CheckBox
    Public WithEvents lblEndDate As System.Windows.Forms.Label
    Public WithEvents lblFromDate As System.Windows.Forms.Label
    Public WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Public WithEvents dtStartDate As System.Windows.Forms.DateTimePicker

End Class
