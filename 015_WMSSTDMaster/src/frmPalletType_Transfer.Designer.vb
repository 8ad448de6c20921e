<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPalletType_Transfer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPallet_Qty = New System.Windows.Forms.TextBox
        Me.bynCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboToLocation = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboFromLocation = New System.Windows.Forms.ComboBox
        Me.lblPalletType = New System.Windows.Forms.Label
        Me.cboPalletType = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtPallet_Qty)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboToLocation)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboFromLocation)
        Me.GroupBox1.Controls.Add(Me.lblPalletType)
        Me.GroupBox1.Controls.Add(Me.cboPalletType)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(327, 195)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูล"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 17)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "จำนวนพาเลท"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPallet_Qty
        '
        Me.txtPallet_Qty.Location = New System.Drawing.Point(117, 141)
        Me.txtPallet_Qty.Name = "txtPallet_Qty"
        Me.txtPallet_Qty.Size = New System.Drawing.Size(133, 20)
        Me.txtPallet_Qty.TabIndex = 3
        '
        'bynCancel
        '
        Me.bynCancel.Image = My.Resources.Resources.ยกเลิกรายการ
        Me.bynCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bynCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bynCancel.Location = New System.Drawing.Point(186, 213)
        Me.bynCancel.Name = "bynCancel"
        Me.bynCancel.Size = New System.Drawing.Size(107, 38)
        Me.bynCancel.TabIndex = 5
        Me.bynCancel.Text = "ยกเลิก"
        Me.bynCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(58, 213)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(22, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "ปลายทาง"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboToLocation
        '
        Me.cboToLocation.FormattingEnabled = True
        Me.cboToLocation.Location = New System.Drawing.Point(117, 104)
        Me.cboToLocation.Name = "cboToLocation"
        Me.cboToLocation.Size = New System.Drawing.Size(133, 21)
        Me.cboToLocation.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(22, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "ต้นทาง"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboFromLocation
        '
        Me.cboFromLocation.FormattingEnabled = True
        Me.cboFromLocation.Location = New System.Drawing.Point(117, 64)
        Me.cboFromLocation.Name = "cboFromLocation"
        Me.cboFromLocation.Size = New System.Drawing.Size(133, 21)
        Me.cboFromLocation.TabIndex = 1
        '
        'lblPalletType
        '
        Me.lblPalletType.Location = New System.Drawing.Point(22, 28)
        Me.lblPalletType.Name = "lblPalletType"
        Me.lblPalletType.Size = New System.Drawing.Size(79, 13)
        Me.lblPalletType.TabIndex = 12
        Me.lblPalletType.Text = "ประเภทพาเลท"
        Me.lblPalletType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPalletType
        '
        Me.cboPalletType.FormattingEnabled = True
        Me.cboPalletType.Location = New System.Drawing.Point(117, 25)
        Me.cboPalletType.Name = "cboPalletType"
        Me.cboPalletType.Size = New System.Drawing.Size(133, 21)
        Me.cboPalletType.TabIndex = 0
        '
        'frmPalletType_Transfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 263)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.bynCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPalletType_Transfer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "โอนพาเลท"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bynCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboToLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFromLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lblPalletType As System.Windows.Forms.Label
    Friend WithEvents cboPalletType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPallet_Qty As System.Windows.Forms.TextBox
End Class
