<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSKU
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
        Me.chkSKU = New System.Windows.Forms.CheckBox
        Me.btnSku_Popup = New System.Windows.Forms.Button
        Me.txtSKUNameThai = New System.Windows.Forms.TextBox
        Me.txtSKUID = New System.Windows.Forms.TextBox
        Me.lblSKU = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkSKU
        '
        Me.chkSKU.AutoSize = True
        Me.chkSKU.Location = New System.Drawing.Point(3, 4)
        Me.chkSKU.Name = "chkSKU"
        Me.chkSKU.Size = New System.Drawing.Size(15, 14)
        Me.chkSKU.TabIndex = 8
        Me.chkSKU.UseVisualStyleBackColor = True
        '
        'btnSku_Popup
        '
        Me.btnSku_Popup.Location = New System.Drawing.Point(263, 1)
        Me.btnSku_Popup.Name = "btnSku_Popup"
        Me.btnSku_Popup.Size = New System.Drawing.Size(24, 23)
        Me.btnSku_Popup.TabIndex = 10
        Me.btnSku_Popup.Text = "..."
        Me.btnSku_Popup.UseVisualStyleBackColor = True
        '
        'txtSKUNameThai
        '
        Me.txtSKUNameThai.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSKUNameThai.Location = New System.Drawing.Point(287, 4)
        Me.txtSKUNameThai.MaxLength = 100
        Me.txtSKUNameThai.Name = "txtSKUNameThai"
        Me.txtSKUNameThai.ReadOnly = True
        Me.txtSKUNameThai.Size = New System.Drawing.Size(253, 20)
        Me.txtSKUNameThai.TabIndex = 11
        '
        'txtSKUID
        '
        Me.txtSKUID.Location = New System.Drawing.Point(152, 4)
        Me.txtSKUID.MaxLength = 50
        Me.txtSKUID.Name = "txtSKUID"
        Me.txtSKUID.Size = New System.Drawing.Size(111, 20)
        Me.txtSKUID.TabIndex = 9
        '
        'lblSKU
        '
        Me.lblSKU.AutoSize = True
        Me.lblSKU.Location = New System.Drawing.Point(23, 4)
        Me.lblSKU.Name = "lblSKU"
        Me.lblSKU.Size = New System.Drawing.Size(51, 13)
        Me.lblSKU.TabIndex = 12
        Me.lblSKU.Text = "รหัส SKU"
        '
        'ucSKU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblSKU)
        Me.Controls.Add(Me.chkSKU)
        Me.Controls.Add(Me.btnSku_Popup)
        Me.Controls.Add(Me.txtSKUNameThai)
        Me.Controls.Add(Me.txtSKUID)
        Me.Name = "ucSKU"
        Me.Size = New System.Drawing.Size(686, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkSKU As System.Windows.Forms.CheckBox
    Public WithEvents btnSku_Popup As System.Windows.Forms.Button
    Public WithEvents txtSKUNameThai As System.Windows.Forms.TextBox
    Public WithEvents txtSKUID As System.Windows.Forms.TextBox
    Public WithEvents lblSKU As System.Windows.Forms.Label

End Class
