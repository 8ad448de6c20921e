<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCustomer_Shipping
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
        Me.txtCustomer_Shipping_Id = New System.Windows.Forms.TextBox
        Me.btnCustomer_Shipping = New System.Windows.Forms.Button
        Me.txtCustomer_Shipping_Name = New System.Windows.Forms.TextBox
        Me.lblCustomer_Shipping = New System.Windows.Forms.Label
        Me.chkCustomer_Shipping = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'txtCustomer_Shipping_Id
        '
        Me.txtCustomer_Shipping_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Shipping_Id.Location = New System.Drawing.Point(152, 3)
        Me.txtCustomer_Shipping_Id.Name = "txtCustomer_Shipping_Id"
        Me.txtCustomer_Shipping_Id.Size = New System.Drawing.Size(111, 20)
        Me.txtCustomer_Shipping_Id.TabIndex = 20
        Me.txtCustomer_Shipping_Id.TabStop = False
        '
        'btnCustomer_Shipping
        '
        Me.btnCustomer_Shipping.Location = New System.Drawing.Point(263, 3)
        Me.btnCustomer_Shipping.Name = "btnCustomer_Shipping"
        Me.btnCustomer_Shipping.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer_Shipping.TabIndex = 21
        Me.btnCustomer_Shipping.TabStop = False
        Me.btnCustomer_Shipping.Text = "..."
        Me.btnCustomer_Shipping.UseVisualStyleBackColor = True
        '
        'txtCustomer_Shipping_Name
        '
        Me.txtCustomer_Shipping_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Shipping_Name.Location = New System.Drawing.Point(287, 3)
        Me.txtCustomer_Shipping_Name.Name = "txtCustomer_Shipping_Name"
        Me.txtCustomer_Shipping_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtCustomer_Shipping_Name.TabIndex = 22
        Me.txtCustomer_Shipping_Name.TabStop = False
        '
        'lblCustomer_Shipping
        '
        Me.lblCustomer_Shipping.AutoSize = True
        Me.lblCustomer_Shipping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer_Shipping.Location = New System.Drawing.Point(24, 7)
        Me.lblCustomer_Shipping.Name = "lblCustomer_Shipping"
        Me.lblCustomer_Shipping.Size = New System.Drawing.Size(66, 13)
        Me.lblCustomer_Shipping.TabIndex = 24
        Me.lblCustomer_Shipping.Text = "Consignee"
        '
        'chkCustomer_Shipping
        '
        Me.chkCustomer_Shipping.AutoSize = True
        Me.chkCustomer_Shipping.Location = New System.Drawing.Point(3, 6)
        Me.chkCustomer_Shipping.Name = "chkCustomer_Shipping"
        Me.chkCustomer_Shipping.Size = New System.Drawing.Size(15, 14)
        Me.chkCustomer_Shipping.TabIndex = 23
        Me.chkCustomer_Shipping.UseVisualStyleBackColor = True
        '
        'ucCustomer_Shipping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblCustomer_Shipping)
        Me.Controls.Add(Me.chkCustomer_Shipping)
        Me.Controls.Add(Me.txtCustomer_Shipping_Id)
        Me.Controls.Add(Me.btnCustomer_Shipping)
        Me.Controls.Add(Me.txtCustomer_Shipping_Name)
        Me.Name = "ucCustomer_Shipping"
        Me.Size = New System.Drawing.Size(686, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkCustomer_Shipping As System.Windows.Forms.CheckBox
    Public WithEvents txtCustomer_Shipping_Id As System.Windows.Forms.TextBox
    Public WithEvents btnCustomer_Shipping As System.Windows.Forms.Button
    Public WithEvents txtCustomer_Shipping_Name As System.Windows.Forms.TextBox
    Public WithEvents lblCustomer_Shipping As System.Windows.Forms.Label

End Class
