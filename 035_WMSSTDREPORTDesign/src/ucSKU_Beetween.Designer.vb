<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSKU_Beetween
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
        Me.grpSkuBeetween = New System.Windows.Forms.GroupBox
        Me.txtSku_End = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSku = New System.Windows.Forms.Label
        Me.txtSku_Begin = New System.Windows.Forms.TextBox
        Me.grpSkuBeetween.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSkuBeetween
        '
        Me.grpSkuBeetween.Controls.Add(Me.txtSku_End)
        Me.grpSkuBeetween.Controls.Add(Me.Label1)
        Me.grpSkuBeetween.Controls.Add(Me.lblSku)
        Me.grpSkuBeetween.Controls.Add(Me.txtSku_Begin)
        Me.grpSkuBeetween.Location = New System.Drawing.Point(0, 0)
        Me.grpSkuBeetween.Name = "grpSkuBeetween"
        Me.grpSkuBeetween.Size = New System.Drawing.Size(382, 54)
        Me.grpSkuBeetween.TabIndex = 9
        Me.grpSkuBeetween.TabStop = False
        Me.grpSkuBeetween.Text = "กรองรหัสสินค้า"
        '
        'txtSku_End
        '
        Me.txtSku_End.Location = New System.Drawing.Point(230, 19)
        Me.txtSku_End.Name = "txtSku_End"
        Me.txtSku_End.Size = New System.Drawing.Size(144, 20)
        Me.txtSku_End.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(205, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "ถึง"
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Location = New System.Drawing.Point(6, 22)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(73, 13)
        Me.lblSku.TabIndex = 7
        Me.lblSku.Text = "รหัสสินค้า จาก"
        '
        'txtSku_Begin
        '
        Me.txtSku_Begin.Location = New System.Drawing.Point(85, 19)
        Me.txtSku_Begin.Name = "txtSku_Begin"
        Me.txtSku_Begin.Size = New System.Drawing.Size(114, 20)
        Me.txtSku_Begin.TabIndex = 0
        '
        'ucSKU_Beetween
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpSkuBeetween)
        Me.Name = "ucSKU_Beetween"
        Me.Size = New System.Drawing.Size(387, 56)
        Me.grpSkuBeetween.ResumeLayout(False)
        Me.grpSkuBeetween.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grpSkuBeetween As System.Windows.Forms.GroupBox
    Public WithEvents txtSku_End As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblSku As System.Windows.Forms.Label
    Public WithEvents txtSku_Begin As System.Windows.Forms.TextBox

End Class
