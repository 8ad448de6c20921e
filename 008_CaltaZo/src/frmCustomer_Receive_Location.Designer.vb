<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer_Receive_Location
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomer_Receive_Location))
        Me.grbShipping = New System.Windows.Forms.GroupBox
        Me.lblContact_Person3 = New System.Windows.Forms.Label
        Me.txtContact_Person3 = New System.Windows.Forms.TextBox
        Me.lblContact_Person2 = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.cboCity = New System.Windows.Forms.ComboBox
        Me.txtContact_Person2 = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblContact_Person1 = New System.Windows.Forms.Label
        Me.txtContact_Person1 = New System.Windows.Forms.TextBox
        Me.lblCountry = New System.Windows.Forms.Label
        Me.txtProvince = New System.Windows.Forms.TextBox
        Me.cboCountry = New System.Windows.Forms.ComboBox
        Me.txtCustomerShippingID = New System.Windows.Forms.TextBox
        Me.lblCustomerShippingID = New System.Windows.Forms.Label
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.lblRemark = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.cboProvince = New System.Windows.Forms.ComboBox
        Me.txtZipcode = New System.Windows.Forms.TextBox
        Me.lblZipcode = New System.Windows.Forms.Label
        Me.lblProvince = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblMobile = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.grbCustomer = New System.Windows.Forms.GroupBox
        Me.txtCustomerName = New System.Windows.Forms.TextBox
        Me.txtCustomerID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCustomerID = New System.Windows.Forms.Label
        Me.grbShipping.SuspendLayout()
        Me.grbCustomer.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbShipping
        '
        Me.grbShipping.Controls.Add(Me.lblContact_Person3)
        Me.grbShipping.Controls.Add(Me.txtContact_Person3)
        Me.grbShipping.Controls.Add(Me.lblContact_Person2)
        Me.grbShipping.Controls.Add(Me.txtCity)
        Me.grbShipping.Controls.Add(Me.cboCity)
        Me.grbShipping.Controls.Add(Me.txtContact_Person2)
        Me.grbShipping.Controls.Add(Me.lblCity)
        Me.grbShipping.Controls.Add(Me.lblContact_Person1)
        Me.grbShipping.Controls.Add(Me.txtContact_Person1)
        Me.grbShipping.Controls.Add(Me.lblCountry)
        Me.grbShipping.Controls.Add(Me.txtProvince)
        Me.grbShipping.Controls.Add(Me.cboCountry)
        Me.grbShipping.Controls.Add(Me.txtCustomerShippingID)
        Me.grbShipping.Controls.Add(Me.lblCustomerShippingID)
        Me.grbShipping.Controls.Add(Me.txtRemark)
        Me.grbShipping.Controls.Add(Me.lblRemark)
        Me.grbShipping.Controls.Add(Me.lblFax)
        Me.grbShipping.Controls.Add(Me.txtFax)
        Me.grbShipping.Controls.Add(Me.txtEmail)
        Me.grbShipping.Controls.Add(Me.lblEmail)
        Me.grbShipping.Controls.Add(Me.cboProvince)
        Me.grbShipping.Controls.Add(Me.txtZipcode)
        Me.grbShipping.Controls.Add(Me.lblZipcode)
        Me.grbShipping.Controls.Add(Me.lblProvince)
        Me.grbShipping.Controls.Add(Me.txtTel)
        Me.grbShipping.Controls.Add(Me.lblTel)
        Me.grbShipping.Controls.Add(Me.lblMobile)
        Me.grbShipping.Controls.Add(Me.txtMobile)
        Me.grbShipping.Controls.Add(Me.txtAddress)
        Me.grbShipping.Controls.Add(Me.lblAddress)
        Me.grbShipping.Controls.Add(Me.txtName)
        Me.grbShipping.Controls.Add(Me.lblName)
        Me.grbShipping.Location = New System.Drawing.Point(12, 68)
        Me.grbShipping.Name = "grbShipping"
        Me.grbShipping.Size = New System.Drawing.Size(535, 385)
        Me.grbShipping.TabIndex = 0
        Me.grbShipping.TabStop = False
        Me.grbShipping.Text = "รายการชื่อ/ที่อยู่/ข้อมูลการสื่อสาร"
        '
        'lblContact_Person3
        '
        Me.lblContact_Person3.AutoSize = True
        Me.lblContact_Person3.Location = New System.Drawing.Point(11, 280)
        Me.lblContact_Person3.Name = "lblContact_Person3"
        Me.lblContact_Person3.Size = New System.Drawing.Size(72, 13)
        Me.lblContact_Person3.TabIndex = 54
        Me.lblContact_Person3.Text = "ผู้ติดต่อคนที่ 3"
        '
        'txtContact_Person3
        '
        Me.txtContact_Person3.Location = New System.Drawing.Point(87, 276)
        Me.txtContact_Person3.MaxLength = 100
        Me.txtContact_Person3.Name = "txtContact_Person3"
        Me.txtContact_Person3.Size = New System.Drawing.Size(268, 20)
        Me.txtContact_Person3.TabIndex = 15
        '
        'lblContact_Person2
        '
        Me.lblContact_Person2.AutoSize = True
        Me.lblContact_Person2.Location = New System.Drawing.Point(11, 257)
        Me.lblContact_Person2.Name = "lblContact_Person2"
        Me.lblContact_Person2.Size = New System.Drawing.Size(72, 13)
        Me.lblContact_Person2.TabIndex = 52
        Me.lblContact_Person2.Text = "ผู้ติดต่อคนที่ 2"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(87, 182)
        Me.txtCity.MaxLength = 100
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(171, 20)
        Me.txtCity.TabIndex = 7
        Me.txtCity.Visible = False
        '
        'cboCity
        '
        Me.cboCity.FormattingEnabled = True
        Me.cboCity.Location = New System.Drawing.Point(87, 182)
        Me.cboCity.Name = "cboCity"
        Me.cboCity.Size = New System.Drawing.Size(171, 21)
        Me.cboCity.TabIndex = 6
        '
        'txtContact_Person2
        '
        Me.txtContact_Person2.Location = New System.Drawing.Point(87, 253)
        Me.txtContact_Person2.MaxLength = 100
        Me.txtContact_Person2.Name = "txtContact_Person2"
        Me.txtContact_Person2.Size = New System.Drawing.Size(268, 20)
        Me.txtContact_Person2.TabIndex = 14
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(47, 185)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(36, 13)
        Me.lblCity.TabIndex = 36
        Me.lblCity.Text = "อำเภอ"
        '
        'lblContact_Person1
        '
        Me.lblContact_Person1.AutoSize = True
        Me.lblContact_Person1.Location = New System.Drawing.Point(11, 233)
        Me.lblContact_Person1.Name = "lblContact_Person1"
        Me.lblContact_Person1.Size = New System.Drawing.Size(72, 13)
        Me.lblContact_Person1.TabIndex = 50
        Me.lblContact_Person1.Text = "ผู้ติดต่อคนที่ 1"
        '
        'txtContact_Person1
        '
        Me.txtContact_Person1.Location = New System.Drawing.Point(87, 229)
        Me.txtContact_Person1.MaxLength = 100
        Me.txtContact_Person1.Name = "txtContact_Person1"
        Me.txtContact_Person1.Size = New System.Drawing.Size(268, 20)
        Me.txtContact_Person1.TabIndex = 13
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCountry.Location = New System.Drawing.Point(38, 137)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(45, 13)
        Me.lblCountry.TabIndex = 48
        Me.lblCountry.Text = "ประเทศ"
        '
        'txtProvince
        '
        Me.txtProvince.Location = New System.Drawing.Point(87, 158)
        Me.txtProvince.MaxLength = 100
        Me.txtProvince.Name = "txtProvince"
        Me.txtProvince.Size = New System.Drawing.Size(171, 20)
        Me.txtProvince.TabIndex = 5
        Me.txtProvince.Visible = False
        '
        'cboCountry
        '
        Me.cboCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(87, 134)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(171, 21)
        Me.cboCountry.TabIndex = 3
        '
        'txtCustomerShippingID
        '
        Me.txtCustomerShippingID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtCustomerShippingID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCustomerShippingID.Location = New System.Drawing.Point(87, 22)
        Me.txtCustomerShippingID.MaxLength = 50
        Me.txtCustomerShippingID.Name = "txtCustomerShippingID"
        Me.txtCustomerShippingID.Size = New System.Drawing.Size(204, 20)
        Me.txtCustomerShippingID.TabIndex = 0
        '
        'lblCustomerShippingID
        '
        Me.lblCustomerShippingID.AutoSize = True
        Me.lblCustomerShippingID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerShippingID.Location = New System.Drawing.Point(31, 25)
        Me.lblCustomerShippingID.Name = "lblCustomerShippingID"
        Me.lblCustomerShippingID.Size = New System.Drawing.Size(52, 13)
        Me.lblCustomerShippingID.TabIndex = 43
        Me.lblCustomerShippingID.Text = "รหัสผู้รับ"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(87, 300)
        Me.txtRemark.MaxLength = 255
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(435, 74)
        Me.txtRemark.TabIndex = 16
        '
        'lblRemark
        '
        Me.lblRemark.AutoSize = True
        Me.lblRemark.Location = New System.Drawing.Point(31, 302)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(52, 13)
        Me.lblRemark.TabIndex = 41
        Me.lblRemark.Text = "หมายเหตุ"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(305, 185)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(42, 13)
        Me.lblFax.TabIndex = 39
        Me.lblFax.Text = "โทรสาร"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(351, 182)
        Me.txtFax.MaxLength = 100
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(171, 20)
        Me.txtFax.TabIndex = 11
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(351, 205)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(171, 20)
        Me.txtEmail.TabIndex = 12
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(312, 208)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblEmail.TabIndex = 37
        Me.lblEmail.Text = "E-mail"
        '
        'cboProvince
        '
        Me.cboProvince.FormattingEnabled = True
        Me.cboProvince.Location = New System.Drawing.Point(87, 158)
        Me.cboProvince.Name = "cboProvince"
        Me.cboProvince.Size = New System.Drawing.Size(171, 21)
        Me.cboProvince.TabIndex = 4
        '
        'txtZipcode
        '
        Me.txtZipcode.Location = New System.Drawing.Point(87, 205)
        Me.txtZipcode.MaxLength = 100
        Me.txtZipcode.Name = "txtZipcode"
        Me.txtZipcode.Size = New System.Drawing.Size(171, 20)
        Me.txtZipcode.TabIndex = 8
        '
        'lblZipcode
        '
        Me.lblZipcode.AutoSize = True
        Me.lblZipcode.Location = New System.Drawing.Point(14, 208)
        Me.lblZipcode.Name = "lblZipcode"
        Me.lblZipcode.Size = New System.Drawing.Size(69, 13)
        Me.lblZipcode.TabIndex = 21
        Me.lblZipcode.Text = "รหัสไปรษณีย์"
        '
        'lblProvince
        '
        Me.lblProvince.AutoSize = True
        Me.lblProvince.Location = New System.Drawing.Point(45, 161)
        Me.lblProvince.Name = "lblProvince"
        Me.lblProvince.Size = New System.Drawing.Size(38, 13)
        Me.lblProvince.TabIndex = 22
        Me.lblProvince.Text = "จังหวัด"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(351, 134)
        Me.txtTel.MaxLength = 100
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(171, 20)
        Me.txtTel.TabIndex = 9
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(299, 137)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(48, 13)
        Me.lblTel.TabIndex = 26
        Me.lblTel.Text = "โทรศัพท์"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Location = New System.Drawing.Point(266, 161)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(81, 13)
        Me.lblMobile.TabIndex = 27
        Me.lblMobile.Text = "โทรศัพท์ส่วนตัว"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(351, 158)
        Me.txtMobile.MaxLength = 100
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(171, 20)
        Me.txtMobile.TabIndex = 10
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(87, 69)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(435, 61)
        Me.txtAddress.TabIndex = 2
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(56, 72)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(27, 13)
        Me.lblAddress.TabIndex = 19
        Me.lblAddress.Text = "ที่อยู่"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(87, 45)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(204, 20)
        Me.txtName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblName.Location = New System.Drawing.Point(38, 48)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(45, 13)
        Me.lblName.TabIndex = 14
        Me.lblName.Text = "ชื่อผู้รับ"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(10, 459)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(440, 459)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grbCustomer
        '
        Me.grbCustomer.Controls.Add(Me.txtCustomerName)
        Me.grbCustomer.Controls.Add(Me.txtCustomerID)
        Me.grbCustomer.Controls.Add(Me.Label1)
        Me.grbCustomer.Controls.Add(Me.lblCustomerID)
        Me.grbCustomer.Location = New System.Drawing.Point(12, 8)
        Me.grbCustomer.Name = "grbCustomer"
        Me.grbCustomer.Size = New System.Drawing.Size(535, 54)
        Me.grbCustomer.TabIndex = 3
        Me.grbCustomer.TabStop = False
        Me.grbCustomer.Text = "ชื่อลูกค้า"
        '
        'txtCustomerName
        '
        Me.txtCustomerName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomerName.Location = New System.Drawing.Point(281, 20)
        Me.txtCustomerName.MaxLength = 100
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.ReadOnly = True
        Me.txtCustomerName.Size = New System.Drawing.Size(241, 20)
        Me.txtCustomerName.TabIndex = 3
        '
        'txtCustomerID
        '
        Me.txtCustomerID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomerID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCustomerID.Location = New System.Drawing.Point(87, 19)
        Me.txtCustomerID.MaxLength = 50
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.ReadOnly = True
        Me.txtCustomerID.Size = New System.Drawing.Size(137, 20)
        Me.txtCustomerID.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(230, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ชื่อลูกค้า"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerID.Location = New System.Drawing.Point(30, 22)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(51, 13)
        Me.lblCustomerID.TabIndex = 0
        Me.lblCustomerID.Text = "รหัสลูกค้า"
        '
        'frmCustomer_Receive_Location
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 515)
        Me.Controls.Add(Me.grbCustomer)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbShipping)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer_Receive_Location"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายละเอียดผู้รับ / ที่อยู่จัดส่งสินค้า"
        Me.grbShipping.ResumeLayout(False)
        Me.grbShipping.PerformLayout()
        Me.grbCustomer.ResumeLayout(False)
        Me.grbCustomer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbShipping As System.Windows.Forms.GroupBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents cboCity As System.Windows.Forms.ComboBox
    Friend WithEvents cboProvince As System.Windows.Forms.ComboBox
    Friend WithEvents txtZipcode As System.Windows.Forms.TextBox
    Friend WithEvents lblZipcode As System.Windows.Forms.Label
    Friend WithEvents lblProvince As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtCustomerShippingID As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerShippingID As System.Windows.Forms.Label
    Friend WithEvents txtProvince As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblContact_Person3 As System.Windows.Forms.Label
    Friend WithEvents txtContact_Person3 As System.Windows.Forms.TextBox
    Friend WithEvents lblContact_Person2 As System.Windows.Forms.Label
    Friend WithEvents txtContact_Person2 As System.Windows.Forms.TextBox
    Friend WithEvents lblContact_Person1 As System.Windows.Forms.Label
    Friend WithEvents txtContact_Person1 As System.Windows.Forms.TextBox
    Friend WithEvents grbCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
End Class
