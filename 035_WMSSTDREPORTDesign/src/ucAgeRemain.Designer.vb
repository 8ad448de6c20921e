<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucAgeRemain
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
        Me.chkAgeRemain = New System.Windows.Forms.CheckBox
        Me.lblDay1 = New System.Windows.Forms.Label
        Me.txtEndDateExp = New System.Windows.Forms.TextBox
        Me.txtStartDateExp = New System.Windows.Forms.TextBox
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblDay = New System.Windows.Forms.Label
        Me.lblTotalExp = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkAgeRemain
        '
        Me.chkAgeRemain.AutoSize = True
        Me.chkAgeRemain.Location = New System.Drawing.Point(3, 7)
        Me.chkAgeRemain.Name = "chkAgeRemain"
        Me.chkAgeRemain.Size = New System.Drawing.Size(15, 14)
        Me.chkAgeRemain.TabIndex = 12
        Me.chkAgeRemain.UseVisualStyleBackColor = True
        '
        'lblDay1
        '
        Me.lblDay1.Location = New System.Drawing.Point(354, 3)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(23, 23)
        Me.lblDay1.TabIndex = 17
        Me.lblDay1.Text = "วัน"
        Me.lblDay1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndDateExp
        '
        Me.txtEndDateExp.Location = New System.Drawing.Point(298, 3)
        Me.txtEndDateExp.Name = "txtEndDateExp"
        Me.txtEndDateExp.Size = New System.Drawing.Size(50, 20)
        Me.txtEndDateExp.TabIndex = 16
        Me.txtEndDateExp.Text = "30"
        Me.txtEndDateExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStartDateExp
        '
        Me.txtStartDateExp.Location = New System.Drawing.Point(152, 3)
        Me.txtStartDateExp.Name = "txtStartDateExp"
        Me.txtStartDateExp.Size = New System.Drawing.Size(50, 20)
        Me.txtStartDateExp.TabIndex = 13
        Me.txtStartDateExp.Text = "0"
        Me.txtStartDateExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(270, 3)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(21, 23)
        Me.lblTo.TabIndex = 15
        Me.lblTo.Text = "ถึง"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDay
        '
        Me.lblDay.Location = New System.Drawing.Point(208, 3)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(35, 23)
        Me.lblDay.TabIndex = 14
        Me.lblDay.Text = "วัน"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalExp
        '
        Me.lblTotalExp.AutoSize = True
        Me.lblTotalExp.Location = New System.Drawing.Point(20, 7)
        Me.lblTotalExp.Name = "lblTotalExp"
        Me.lblTotalExp.Size = New System.Drawing.Size(87, 13)
        Me.lblTotalExp.TabIndex = 18
        Me.lblTotalExp.Text = "อายุสินค้าคงเหลือ"
        '
        'ucAgeRemain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblTotalExp)
        Me.Controls.Add(Me.chkAgeRemain)
        Me.Controls.Add(Me.lblDay1)
        Me.Controls.Add(Me.txtEndDateExp)
        Me.Controls.Add(Me.txtStartDateExp)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.lblDay)
        Me.Name = "ucAgeRemain"
        Me.Size = New System.Drawing.Size(500, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkAgeRemain As System.Windows.Forms.CheckBox
    Public WithEvents lblDay1 As System.Windows.Forms.Label
    Public WithEvents txtEndDateExp As System.Windows.Forms.TextBox
    Public WithEvents txtStartDateExp As System.Windows.Forms.TextBox
    Public WithEvents lblTo As System.Windows.Forms.Label
    Public WithEvents lblDay As System.Windows.Forms.Label
    Public WithEvents lblTotalExp As System.Windows.Forms.Label

End Class
