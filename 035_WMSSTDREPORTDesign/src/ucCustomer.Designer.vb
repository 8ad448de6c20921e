<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCustomer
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
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.btnCustomer_Popup = New System.Windows.Forms.Button
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(152, 3)
        Me.txtCustomer_Id.MaxLength = 100
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(111, 20)
        Me.txtCustomer_Id.TabIndex = 17
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(287, 3)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtCustomer_Name.TabIndex = 19
        '
        'btnCustomer_Popup
        '
        Me.btnCustomer_Popup.Location = New System.Drawing.Point(263, 2)
        Me.btnCustomer_Popup.Name = "btnCustomer_Popup"
        Me.btnCustomer_Popup.Size = New System.Drawing.Size(24, 22)
        Me.btnCustomer_Popup.TabIndex = 18
        Me.btnCustomer_Popup.Text = "..."
        Me.btnCustomer_Popup.UseVisualStyleBackColor = True
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(4, 5)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(15, 14)
        Me.chkCustomer.TabIndex = 20
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(25, 6)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(59, 13)
        Me.lblCustomer.TabIndex = 21
        Me.lblCustomer.Text = "Customer"
        '
        'ucCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblCustomer)
        Me.Controls.Add(Me.chkCustomer)
        Me.Controls.Add(Me.txtCustomer_Id)
        Me.Controls.Add(Me.txtCustomer_Name)
        Me.Controls.Add(Me.btnCustomer_Popup)
        Me.Name = "ucCustomer"
        Me.Size = New System.Drawing.Size(686, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Public WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Public WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Public WithEvents btnCustomer_Popup As System.Windows.Forms.Button
    Public WithEvents lblCustomer As System.Windows.Forms.Label

End Class
