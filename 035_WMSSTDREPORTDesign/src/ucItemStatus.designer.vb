<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucItemStatus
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
        Me.cbStatusItem = New System.Windows.Forms.ComboBox()
        Me.lblStatusItem = New System.Windows.Forms.Label()
        Me.chkStatusItem = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cbStatusItem
        '
        Me.cbStatusItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatusItem.Enabled = False
        Me.cbStatusItem.FormattingEnabled = True
        Me.cbStatusItem.Location = New System.Drawing.Point(152, 3)
        Me.cbStatusItem.Name = "cbStatusItem"
        Me.cbStatusItem.Size = New System.Drawing.Size(135, 21)
        Me.cbStatusItem.TabIndex = 30
        '
        'lblStatusItem
        '
        Me.lblStatusItem.AutoSize = True
        Me.lblStatusItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStatusItem.Location = New System.Drawing.Point(24, 6)
        Me.lblStatusItem.Name = "lblStatusItem"
        Me.lblStatusItem.Size = New System.Drawing.Size(37, 13)
        Me.lblStatusItem.TabIndex = 29
        Me.lblStatusItem.Text = "Status"
        '
        'chkStatusItem
        '
        Me.chkStatusItem.AutoSize = True
        Me.chkStatusItem.Location = New System.Drawing.Point(4, 5)
        Me.chkStatusItem.Name = "chkStatusItem"
        Me.chkStatusItem.Size = New System.Drawing.Size(15, 14)
        Me.chkStatusItem.TabIndex = 28
        Me.chkStatusItem.UseVisualStyleBackColor = True
        '
        'ucItemStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cbStatusItem)
        Me.Controls.Add(Me.lblStatusItem)
        Me.Controls.Add(Me.chkStatusItem)
        Me.Name = "ucItemStatus"
        Me.Size = New System.Drawing.Size(290, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cbStatusItem As System.Windows.Forms.ComboBox
    Public WithEvents lblStatusItem As System.Windows.Forms.Label
    Public WithEvents chkStatusItem As System.Windows.Forms.CheckBox

End Class
