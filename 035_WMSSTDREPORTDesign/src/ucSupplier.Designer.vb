<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSupplier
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
        Me.txtSupplier_Id = New System.Windows.Forms.TextBox()
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox()
        Me.btnSupplier_Popup = New System.Windows.Forms.Button()
        Me.chkSupplier = New System.Windows.Forms.CheckBox()
        Me.lblSupplier = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtSupplier_Id
        '
        Me.txtSupplier_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Id.Location = New System.Drawing.Point(152, 3)
        Me.txtSupplier_Id.MaxLength = 100
        Me.txtSupplier_Id.Name = "txtSupplier_Id"
        Me.txtSupplier_Id.ReadOnly = True
        Me.txtSupplier_Id.Size = New System.Drawing.Size(111, 20)
        Me.txtSupplier_Id.TabIndex = 17
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Name.Location = New System.Drawing.Point(287, 3)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.ReadOnly = True
        Me.txtSupplier_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtSupplier_Name.TabIndex = 19
        '
        'btnSupplier_Popup
        '
        Me.btnSupplier_Popup.Location = New System.Drawing.Point(263, 2)
        Me.btnSupplier_Popup.Name = "btnSupplier_Popup"
        Me.btnSupplier_Popup.Size = New System.Drawing.Size(24, 22)
        Me.btnSupplier_Popup.TabIndex = 18
        Me.btnSupplier_Popup.Text = "..."
        Me.btnSupplier_Popup.UseVisualStyleBackColor = True
        '
        'chkSupplier
        '
        Me.chkSupplier.AutoSize = True
        Me.chkSupplier.Location = New System.Drawing.Point(4, 5)
        Me.chkSupplier.Name = "chkSupplier"
        Me.chkSupplier.Size = New System.Drawing.Size(15, 14)
        Me.chkSupplier.TabIndex = 20
        Me.chkSupplier.UseVisualStyleBackColor = True
        '
        'lblSupplier
        '
        Me.lblSupplier.AutoSize = True
        Me.lblSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSupplier.Location = New System.Drawing.Point(25, 6)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(53, 13)
        Me.lblSupplier.TabIndex = 21
        Me.lblSupplier.Text = "Supplier"
        '
        'ucSupplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblSupplier)
        Me.Controls.Add(Me.chkSupplier)
        Me.Controls.Add(Me.txtSupplier_Id)
        Me.Controls.Add(Me.txtSupplier_Name)
        Me.Controls.Add(Me.btnSupplier_Popup)
        Me.Name = "ucSupplier"
        Me.Size = New System.Drawing.Size(686, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkSupplier As System.Windows.Forms.CheckBox
    Public WithEvents txtSupplier_Id As System.Windows.Forms.TextBox
    Public WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Public WithEvents btnSupplier_Popup As System.Windows.Forms.Button
    Public WithEvents lblSupplier As System.Windows.Forms.Label

End Class
