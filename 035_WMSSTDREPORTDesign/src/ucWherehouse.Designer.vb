<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucWherehouse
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
        Me.lblStore = New System.Windows.Forms.Label
        Me.cbStore = New System.Windows.Forms.ComboBox
        Me.chkStore = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'lblStore
        '
        Me.lblStore.AutoSize = True
        Me.lblStore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStore.Location = New System.Drawing.Point(20, 6)
        Me.lblStore.Name = "lblStore"
        Me.lblStore.Size = New System.Drawing.Size(28, 13)
        Me.lblStore.TabIndex = 38
        Me.lblStore.Text = "คลัง"
        '
        'cbStore
        '
        Me.cbStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStore.Enabled = False
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Location = New System.Drawing.Point(152, 3)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(119, 21)
        Me.cbStore.TabIndex = 37
        '
        'chkStore
        '
        Me.chkStore.AutoSize = True
        Me.chkStore.Location = New System.Drawing.Point(3, 6)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(15, 14)
        Me.chkStore.TabIndex = 39
        Me.chkStore.UseVisualStyleBackColor = True
        '
        'ucWherehouse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkStore)
        Me.Controls.Add(Me.lblStore)
        Me.Controls.Add(Me.cbStore)
        Me.Name = "ucWherehouse"
        Me.Size = New System.Drawing.Size(350, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblStore As System.Windows.Forms.Label
    Public WithEvents cbStore As System.Windows.Forms.ComboBox
    Public WithEvents chkStore As System.Windows.Forms.CheckBox

End Class
