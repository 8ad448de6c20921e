<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShippingCosts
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
        Me.gbItemDefinition = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.lblID = New System.Windows.Forms.Label
        Me.lblDefinition = New System.Windows.Forms.Label
        Me.txtId = New System.Windows.Forms.TextBox
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.gbItemDefinition.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbItemDefinition
        '
        Me.gbItemDefinition.Controls.Add(Me.Label1)
        Me.gbItemDefinition.Controls.Add(Me.txtPrice)
        Me.gbItemDefinition.Controls.Add(Me.lblID)
        Me.gbItemDefinition.Controls.Add(Me.lblDefinition)
        Me.gbItemDefinition.Controls.Add(Me.txtId)
        Me.gbItemDefinition.Controls.Add(Me.txtDes)
        Me.gbItemDefinition.Location = New System.Drawing.Point(10, 9)
        Me.gbItemDefinition.Name = "gbItemDefinition"
        Me.gbItemDefinition.Size = New System.Drawing.Size(410, 152)
        Me.gbItemDefinition.TabIndex = 0
        Me.gbItemDefinition.TabStop = False
        Me.gbItemDefinition.Text = "ข้อมูลค่าใช้จ่ายขนส่ง"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ราคา"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(107, 125)
        Me.txtPrice.MaxLength = 50
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(75, 20)
        Me.txtPrice.TabIndex = 5
        Me.txtPrice.Text = "0"
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblID
        '
        Me.lblID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblID.Location = New System.Drawing.Point(6, 28)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(95, 17)
        Me.lblID.TabIndex = 4
        Me.lblID.Text = "รหัสค่าใช้จ่าย"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDefinition
        '
        Me.lblDefinition.Location = New System.Drawing.Point(6, 55)
        Me.lblDefinition.Name = "lblDefinition"
        Me.lblDefinition.Size = New System.Drawing.Size(95, 17)
        Me.lblDefinition.TabIndex = 3
        Me.lblDefinition.Text = "รายละเอียด"
        Me.lblDefinition.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtId
        '
        Me.txtId.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtId.Location = New System.Drawing.Point(107, 25)
        Me.txtId.MaxLength = 50
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(232, 20)
        Me.txtId.TabIndex = 0
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(107, 53)
        Me.txtDes.MaxLength = 50
        Me.txtDes.Multiline = True
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(232, 62)
        Me.txtDes.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(251, 169)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(145, 169)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmShippingCosts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 210)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbItemDefinition)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShippingCosts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ข้อมูลค่าใช้จ่ายขนส่ง"
        Me.gbItemDefinition.ResumeLayout(False)
        Me.gbItemDefinition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbItemDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblDefinition As System.Windows.Forms.Label
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
End Class
