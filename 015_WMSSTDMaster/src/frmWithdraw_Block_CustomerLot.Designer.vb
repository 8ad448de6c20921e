<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWithdraw_Block_CustomerLot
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
        Me.grb_BlockLot = New System.Windows.Forms.GroupBox
        Me.dtMfg = New System.Windows.Forms.DateTimePicker
        Me.lblmfg = New System.Windows.Forms.Label
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.txtConsignee_ID = New System.Windows.Forms.TextBox
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.lblDes = New System.Windows.Forms.Label
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.lblPlot = New System.Windows.Forms.Label
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.btnCustomer = New System.Windows.Forms.Button
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblSku = New System.Windows.Forms.Label
        Me.txtSku_Des = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.btnSku = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.grb_BlockLot.SuspendLayout()
        Me.SuspendLayout()
        '
        'grb_BlockLot
        '
        Me.grb_BlockLot.Controls.Add(Me.dtMfg)
        Me.grb_BlockLot.Controls.Add(Me.lblmfg)
        Me.grb_BlockLot.Controls.Add(Me.btnConsignee)
        Me.grb_BlockLot.Controls.Add(Me.txtConsignee_Name)
        Me.grb_BlockLot.Controls.Add(Me.txtConsignee_ID)
        Me.grb_BlockLot.Controls.Add(Me.lblConsignee)
        Me.grb_BlockLot.Controls.Add(Me.txtDes)
        Me.grb_BlockLot.Controls.Add(Me.lblDes)
        Me.grb_BlockLot.Controls.Add(Me.txtLot)
        Me.grb_BlockLot.Controls.Add(Me.lblPlot)
        Me.grb_BlockLot.Controls.Add(Me.txtCustomer_Name)
        Me.grb_BlockLot.Controls.Add(Me.btnCustomer)
        Me.grb_BlockLot.Controls.Add(Me.txtCustomer_Id)
        Me.grb_BlockLot.Controls.Add(Me.lblCustomer)
        Me.grb_BlockLot.Controls.Add(Me.lblSku)
        Me.grb_BlockLot.Controls.Add(Me.txtSku_Des)
        Me.grb_BlockLot.Controls.Add(Me.txtSKU_ID)
        Me.grb_BlockLot.Controls.Add(Me.btnSku)
        Me.grb_BlockLot.Location = New System.Drawing.Point(8, 4)
        Me.grb_BlockLot.Name = "grb_BlockLot"
        Me.grb_BlockLot.Size = New System.Drawing.Size(453, 230)
        Me.grb_BlockLot.TabIndex = 0
        Me.grb_BlockLot.TabStop = False
        Me.grb_BlockLot.Text = "ข้อมูลสินค้าห้ามเบิก"
        '
        'dtMfg
        '
        Me.dtMfg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtMfg.Location = New System.Drawing.Point(88, 127)
        Me.dtMfg.Name = "dtMfg"
        Me.dtMfg.Size = New System.Drawing.Size(151, 20)
        Me.dtMfg.TabIndex = 25
        '
        'lblmfg
        '
        Me.lblmfg.AutoSize = True
        Me.lblmfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblmfg.Location = New System.Drawing.Point(38, 134)
        Me.lblmfg.Name = "lblmfg"
        Me.lblmfg.Size = New System.Drawing.Size(41, 13)
        Me.lblmfg.TabIndex = 24
        Me.lblmfg.Text = "วันผลิต"
        Me.lblmfg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(204, 72)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 22
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Name.Location = New System.Drawing.Point(234, 74)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(210, 20)
        Me.txtConsignee_Name.TabIndex = 23
        Me.txtConsignee_Name.TabStop = False
        '
        'txtConsignee_ID
        '
        Me.txtConsignee_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_ID.Location = New System.Drawing.Point(88, 74)
        Me.txtConsignee_ID.Name = "txtConsignee_ID"
        Me.txtConsignee_ID.ReadOnly = True
        Me.txtConsignee_ID.Size = New System.Drawing.Size(110, 20)
        Me.txtConsignee_ID.TabIndex = 21
        Me.txtConsignee_ID.TabStop = False
        '
        'lblConsignee
        '
        Me.lblConsignee.Location = New System.Drawing.Point(6, 74)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(73, 18)
        Me.lblConsignee.TabIndex = 20
        Me.lblConsignee.Text = "ผู้รับ "
        Me.lblConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(88, 153)
        Me.txtDes.Multiline = True
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(356, 64)
        Me.txtDes.TabIndex = 11
        '
        'lblDes
        '
        Me.lblDes.AutoSize = True
        Me.lblDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDes.Location = New System.Drawing.Point(32, 156)
        Me.lblDes.Name = "lblDes"
        Me.lblDes.Size = New System.Drawing.Size(50, 13)
        Me.lblDes.TabIndex = 10
        Me.lblDes.Text = "คำอธิบาย"
        Me.lblDes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(88, 101)
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(151, 20)
        Me.txtLot.TabIndex = 9
        '
        'lblPlot
        '
        Me.lblPlot.AutoSize = True
        Me.lblPlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPlot.Location = New System.Drawing.Point(10, 106)
        Me.lblPlot.Name = "lblPlot"
        Me.lblPlot.Size = New System.Drawing.Size(72, 13)
        Me.lblPlot.TabIndex = 8
        Me.lblPlot.Text = "Lot / Batch"
        Me.lblPlot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(234, 21)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(210, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(204, 20)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer.TabIndex = 2
        Me.btnCustomer.Text = "..."
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(88, 21)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(110, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(46, 24)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(36, 13)
        Me.lblCustomer.TabIndex = 0
        Me.lblCustomer.Text = "ลูกค้า"
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSku.Location = New System.Drawing.Point(45, 50)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(37, 13)
        Me.lblSku.TabIndex = 4
        Me.lblSku.Text = "สินค้า"
        '
        'txtSku_Des
        '
        Me.txtSku_Des.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Des.Location = New System.Drawing.Point(234, 47)
        Me.txtSku_Des.Name = "txtSku_Des"
        Me.txtSku_Des.ReadOnly = True
        Me.txtSku_Des.Size = New System.Drawing.Size(210, 20)
        Me.txtSku_Des.TabIndex = 7
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSKU_ID.Location = New System.Drawing.Point(88, 47)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(110, 20)
        Me.txtSKU_ID.TabIndex = 5
        '
        'btnSku
        '
        Me.btnSku.Location = New System.Drawing.Point(204, 46)
        Me.btnSku.Name = "btnSku"
        Me.btnSku.Size = New System.Drawing.Size(24, 23)
        Me.btnSku.TabIndex = 6
        Me.btnSku.Text = "..."
        Me.btnSku.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(129, 240)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(242, 240)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ยกเลิก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmWithdraw_Block_CustomerLot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 291)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grb_BlockLot)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWithdraw_Block_CustomerLot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สินค้าห้ามเบิกตาม Lot"
        Me.grb_BlockLot.ResumeLayout(False)
        Me.grb_BlockLot.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grb_BlockLot As System.Windows.Forms.GroupBox
    Friend WithEvents txtLot As System.Windows.Forms.TextBox
    Friend WithEvents lblPlot As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents txtSku_Des As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents btnSku As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents btnConsignee As System.Windows.Forms.Button
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblConsignee As System.Windows.Forms.Label
    Friend WithEvents lblmfg As System.Windows.Forms.Label
    Friend WithEvents dtMfg As System.Windows.Forms.DateTimePicker
End Class
