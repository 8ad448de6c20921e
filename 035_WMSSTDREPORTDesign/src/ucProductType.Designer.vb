<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucProductType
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
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.chkProductType = New System.Windows.Forms.CheckBox()
        Me.cbProductType = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lblProductType
        '
        Me.lblProductType.AutoSize = True
        Me.lblProductType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProductType.Location = New System.Drawing.Point(26, 7)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(80, 13)
        Me.lblProductType.TabIndex = 26
        Me.lblProductType.Text = "ประเภทสินค้า"
        '
        'chkProductType
        '
        Me.chkProductType.AutoSize = True
        Me.chkProductType.Location = New System.Drawing.Point(5, 6)
        Me.chkProductType.Name = "chkProductType"
        Me.chkProductType.Size = New System.Drawing.Size(15, 14)
        Me.chkProductType.TabIndex = 25
        Me.chkProductType.UseVisualStyleBackColor = True
        '
        'cbProductType
        '
        Me.cbProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProductType.Enabled = False
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(152, 3)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(135, 21)
        Me.cbProductType.TabIndex = 31
        '
        'ucProductType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cbProductType)
        Me.Controls.Add(Me.lblProductType)
        Me.Controls.Add(Me.chkProductType)
        Me.Name = "ucProductType"
        Me.Size = New System.Drawing.Size(640, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkProductType As System.Windows.Forms.CheckBox
    Public WithEvents cbProductType As System.Windows.Forms.ComboBox
    Public WithEvents lblProductType As System.Windows.Forms.Label

End Class
