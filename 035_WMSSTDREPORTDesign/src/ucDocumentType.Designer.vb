<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDocumentType
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.cbDocumentType = New System.Windows.Forms.ComboBox
        Me.lblDocumentType = New System.Windows.Forms.Label
        Me.chkDocumentType = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'cbDocumentType
        '
        Me.cbDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDocumentType.Enabled = False
        Me.cbDocumentType.FormattingEnabled = True
        Me.cbDocumentType.Location = New System.Drawing.Point(152, 3)
        Me.cbDocumentType.Name = "cbDocumentType"
        Me.cbDocumentType.Size = New System.Drawing.Size(135, 21)
        Me.cbDocumentType.TabIndex = 30
        '
        'lblDocumentType
        '
        Me.lblDocumentType.AutoSize = True
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.Location = New System.Drawing.Point(25, 6)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(92, 13)
        Me.lblDocumentType.TabIndex = 29
        Me.lblDocumentType.Text = "DocumentType"
        '
        'chkDocumentType
        '
        Me.chkDocumentType.AutoSize = True
        Me.chkDocumentType.Location = New System.Drawing.Point(4, 5)
        Me.chkDocumentType.Name = "chkDocumentType"
        Me.chkDocumentType.Size = New System.Drawing.Size(15, 14)
        Me.chkDocumentType.TabIndex = 28
        Me.chkDocumentType.UseVisualStyleBackColor = True
        '
        'ucDocumentType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cbDocumentType)
        Me.Controls.Add(Me.lblDocumentType)
        Me.Controls.Add(Me.chkDocumentType)
        Me.Name = "ucDocumentType"
        Me.Size = New System.Drawing.Size(454, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cbDocumentType As System.Windows.Forms.ComboBox
    Public WithEvents lblDocumentType As System.Windows.Forms.Label
    Public WithEvents chkDocumentType As System.Windows.Forms.CheckBox

End Class
