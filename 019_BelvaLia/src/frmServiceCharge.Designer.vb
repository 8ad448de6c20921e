<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServiceCharge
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
        Me.btnExit = New System.Windows.Forms.Button
        Me.gbItemDefinition = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtVatGroup = New System.Windows.Forms.TextBox
        Me.txtVatCode = New System.Windows.Forms.TextBox
        Me.txtVatType = New System.Windows.Forms.TextBox
        Me.txtVatRate = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblProcess_Id = New System.Windows.Forms.Label
        Me.cboProcess = New System.Windows.Forms.ComboBox
        Me.chkSkuUse = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWinSpeed = New System.Windows.Forms.TextBox
        Me.lblID = New System.Windows.Forms.Label
        Me.lblDefinition = New System.Windows.Forms.Label
        Me.txtId = New System.Windows.Forms.TextBox
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.gbItemDefinition.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = Global.BelvaLia.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(341, 126)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 44)
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'gbItemDefinition
        '
        Me.gbItemDefinition.Controls.Add(Me.lblProcess_Id)
        Me.gbItemDefinition.Controls.Add(Me.cboProcess)
        Me.gbItemDefinition.Controls.Add(Me.chkSkuUse)
        Me.gbItemDefinition.Controls.Add(Me.lblID)
        Me.gbItemDefinition.Controls.Add(Me.lblDefinition)
        Me.gbItemDefinition.Controls.Add(Me.txtId)
        Me.gbItemDefinition.Controls.Add(Me.txtDes)
        Me.gbItemDefinition.Location = New System.Drawing.Point(12, 12)
        Me.gbItemDefinition.Name = "gbItemDefinition"
        Me.gbItemDefinition.Size = New System.Drawing.Size(429, 108)
        Me.gbItemDefinition.TabIndex = 10
        Me.gbItemDefinition.TabStop = False
        Me.gbItemDefinition.Text = "รายละเอียด"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(351, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(215, 17)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Ex. Value = 7.00 หรือ 0.00"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(351, 300)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 17)
        Me.Label6.TabIndex = 41
        Me.Label6.Tag = "Ex. Value = "
        Me.Label6.Text = "Ex. Value = 'No Config'"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVatGroup
        '
        Me.txtVatGroup.Location = New System.Drawing.Point(113, 325)
        Me.txtVatGroup.Name = "txtVatGroup"
        Me.txtVatGroup.Size = New System.Drawing.Size(232, 20)
        Me.txtVatGroup.TabIndex = 40
        '
        'txtVatCode
        '
        Me.txtVatCode.Location = New System.Drawing.Point(113, 297)
        Me.txtVatCode.Name = "txtVatCode"
        Me.txtVatCode.Size = New System.Drawing.Size(232, 20)
        Me.txtVatCode.TabIndex = 39
        '
        'txtVatType
        '
        Me.txtVatType.BackColor = System.Drawing.Color.White
        Me.txtVatType.Location = New System.Drawing.Point(113, 271)
        Me.txtVatType.Name = "txtVatType"
        Me.txtVatType.Size = New System.Drawing.Size(232, 20)
        Me.txtVatType.TabIndex = 38
        '
        'txtVatRate
        '
        Me.txtVatRate.Location = New System.Drawing.Point(113, 245)
        Me.txtVatRate.Name = "txtVatRate"
        Me.txtVatRate.Size = New System.Drawing.Size(232, 20)
        Me.txtVatRate.TabIndex = 37
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(18, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "VatGroup"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(18, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "VatCode"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(18, 274)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "VatType"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 17)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "VatRate"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProcess_Id
        '
        Me.lblProcess_Id.Location = New System.Drawing.Point(6, 75)
        Me.lblProcess_Id.Name = "lblProcess_Id"
        Me.lblProcess_Id.Size = New System.Drawing.Size(89, 17)
        Me.lblProcess_Id.TabIndex = 32
        Me.lblProcess_Id.Text = "กิจกรรม(ตั้งต้น)"
        Me.lblProcess_Id.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboProcess
        '
        Me.cboProcess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProcess.FormattingEnabled = True
        Me.cboProcess.Location = New System.Drawing.Point(101, 71)
        Me.cboProcess.Name = "cboProcess"
        Me.cboProcess.Size = New System.Drawing.Size(232, 21)
        Me.cboProcess.TabIndex = 31
        '
        'chkSkuUse
        '
        Me.chkSkuUse.AutoSize = True
        Me.chkSkuUse.Location = New System.Drawing.Point(344, 21)
        Me.chkSkuUse.Name = "chkSkuUse"
        Me.chkSkuUse.Size = New System.Drawing.Size(75, 17)
        Me.chkSkuUse.TabIndex = 7
        Me.chkSkuUse.Text = "ใช้กับ Sku"
        Me.chkSkuUse.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(18, 219)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Winspeed Code"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtWinSpeed
        '
        Me.txtWinSpeed.Location = New System.Drawing.Point(113, 219)
        Me.txtWinSpeed.MaxLength = 50
        Me.txtWinSpeed.Name = "txtWinSpeed"
        Me.txtWinSpeed.Size = New System.Drawing.Size(232, 20)
        Me.txtWinSpeed.TabIndex = 5
        '
        'lblID
        '
        Me.lblID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblID.Location = New System.Drawing.Point(6, 19)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(89, 17)
        Me.lblID.TabIndex = 4
        Me.lblID.Text = "รหัส"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDefinition
        '
        Me.lblDefinition.Location = New System.Drawing.Point(6, 45)
        Me.lblDefinition.Name = "lblDefinition"
        Me.lblDefinition.Size = New System.Drawing.Size(89, 17)
        Me.lblDefinition.TabIndex = 3
        Me.lblDefinition.Text = "รายละเอียด"
        Me.lblDefinition.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtId
        '
        Me.txtId.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtId.Location = New System.Drawing.Point(101, 19)
        Me.txtId.MaxLength = 50
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(232, 20)
        Me.txtId.TabIndex = 0
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(101, 45)
        Me.txtDes.MaxLength = 50
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(232, 20)
        Me.txtDes.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Image = Global.BelvaLia.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 126)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 44)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmServiceCharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 475)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.gbItemDefinition)
        Me.Controls.Add(Me.txtVatGroup)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtVatCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtVatType)
        Me.Controls.Add(Me.txtWinSpeed)
        Me.Controls.Add(Me.txtVatRate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmServiceCharge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ค่าบริการ"
        Me.gbItemDefinition.ResumeLayout(False)
        Me.gbItemDefinition.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents gbItemDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblDefinition As System.Windows.Forms.Label
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWinSpeed As System.Windows.Forms.TextBox
    Friend WithEvents chkSkuUse As System.Windows.Forms.CheckBox
    Friend WithEvents cboProcess As System.Windows.Forms.ComboBox
    Friend WithEvents lblProcess_Id As System.Windows.Forms.Label
    Friend WithEvents txtVatRate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVatGroup As System.Windows.Forms.TextBox
    Friend WithEvents txtVatCode As System.Windows.Forms.TextBox
    Friend WithEvents txtVatType As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
