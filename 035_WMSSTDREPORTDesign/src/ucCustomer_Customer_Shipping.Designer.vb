<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCustomer_Customer_Shipping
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
        Me.txtConsignee_ID = New System.Windows.Forms.TextBox
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.chkConsignee = New System.Windows.Forms.CheckBox
        Me.UcCustomer1 = New WMS_STD_REPORT_Design.ucCustomer
        Me.SuspendLayout()
        '
        'txtConsignee_ID
        '
        Me.txtConsignee_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtConsignee_ID.Location = New System.Drawing.Point(152, 26)
        Me.txtConsignee_ID.Name = "txtConsignee_ID"
        Me.txtConsignee_ID.Size = New System.Drawing.Size(111, 20)
        Me.txtConsignee_ID.TabIndex = 20
        Me.txtConsignee_ID.TabStop = False
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(263, 25)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 21
        Me.btnConsignee.TabStop = False
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtConsignee_Name.Location = New System.Drawing.Point(287, 26)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtConsignee_Name.TabIndex = 22
        Me.txtConsignee_Name.TabStop = False
        '
        'lblConsignee
        '
        Me.lblConsignee.AutoSize = True
        Me.lblConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblConsignee.Location = New System.Drawing.Point(24, 30)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(66, 13)
        Me.lblConsignee.TabIndex = 24
        Me.lblConsignee.Text = "Consignee"
        '
        'chkConsignee
        '
        Me.chkConsignee.AutoSize = True
        Me.chkConsignee.Location = New System.Drawing.Point(3, 29)
        Me.chkConsignee.Name = "chkConsignee"
        Me.chkConsignee.Size = New System.Drawing.Size(15, 14)
        Me.chkConsignee.TabIndex = 23
        Me.chkConsignee.UseVisualStyleBackColor = True
        '
        'UcCustomer1
        '
        Me.UcCustomer1.Location = New System.Drawing.Point(0, 0)
        Me.UcCustomer1.Name = "UcCustomer1"
        Me.UcCustomer1.Size = New System.Drawing.Size(529, 27)
        Me.UcCustomer1.TabIndex = 0
        '
        'ucCustomer_Customer_Shipping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblConsignee)
        Me.Controls.Add(Me.chkConsignee)
        Me.Controls.Add(Me.txtConsignee_ID)
        Me.Controls.Add(Me.btnConsignee)
        Me.Controls.Add(Me.txtConsignee_Name)
        Me.Controls.Add(Me.UcCustomer1)
        Me.Name = "ucCustomer_Customer_Shipping"
        Me.Size = New System.Drawing.Size(712, 52)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkConsignee As System.Windows.Forms.CheckBox
    Public WithEvents UcCustomer1 As WMS_STD_REPORT_Design.ucCustomer
    Public WithEvents txtConsignee_ID As System.Windows.Forms.TextBox
    Public WithEvents btnConsignee As System.Windows.Forms.Button
    Public WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Public WithEvents lblConsignee As System.Windows.Forms.Label

End Class
