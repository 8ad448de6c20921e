<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucProduct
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
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.chkProduct = New System.Windows.Forms.CheckBox()
        Me.txtProduct_Id = New System.Windows.Forms.TextBox()
        Me.txtProduct_Name = New System.Windows.Forms.TextBox()
        Me.btnProduct_Popup = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProduct.Location = New System.Drawing.Point(25, 6)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(51, 13)
        Me.lblProduct.TabIndex = 26
        Me.lblProduct.Text = "Product"
        '
        'chkProduct
        '
        Me.chkProduct.AutoSize = True
        Me.chkProduct.Location = New System.Drawing.Point(4, 5)
        Me.chkProduct.Name = "chkProduct"
        Me.chkProduct.Size = New System.Drawing.Size(15, 14)
        Me.chkProduct.TabIndex = 25
        Me.chkProduct.UseVisualStyleBackColor = True
        '
        'txtProduct_Id
        '
        Me.txtProduct_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProduct_Id.Location = New System.Drawing.Point(152, 3)
        Me.txtProduct_Id.MaxLength = 100
        Me.txtProduct_Id.Name = "txtProduct_Id"
        Me.txtProduct_Id.ReadOnly = True
        Me.txtProduct_Id.Size = New System.Drawing.Size(111, 20)
        Me.txtProduct_Id.TabIndex = 22
        '
        'txtProduct_Name
        '
        Me.txtProduct_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProduct_Name.Location = New System.Drawing.Point(287, 3)
        Me.txtProduct_Name.Name = "txtProduct_Name"
        Me.txtProduct_Name.ReadOnly = True
        Me.txtProduct_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtProduct_Name.TabIndex = 24
        '
        'btnProduct_Popup
        '
        Me.btnProduct_Popup.Location = New System.Drawing.Point(263, 2)
        Me.btnProduct_Popup.Name = "btnProduct_Popup"
        Me.btnProduct_Popup.Size = New System.Drawing.Size(24, 22)
        Me.btnProduct_Popup.TabIndex = 23
        Me.btnProduct_Popup.Text = "..."
        Me.btnProduct_Popup.UseVisualStyleBackColor = True
        '
        'ucProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.chkProduct)
        Me.Controls.Add(Me.txtProduct_Id)
        Me.Controls.Add(Me.txtProduct_Name)
        Me.Controls.Add(Me.btnProduct_Popup)
        Me.Name = "ucProduct"
        Me.Size = New System.Drawing.Size(686, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkProduct As System.Windows.Forms.CheckBox
    Public WithEvents txtProduct_Id As System.Windows.Forms.TextBox
    Public WithEvents txtProduct_Name As System.Windows.Forms.TextBox
    Public WithEvents btnProduct_Popup As System.Windows.Forms.Button
    Public WithEvents lblProduct As System.Windows.Forms.Label

End Class
