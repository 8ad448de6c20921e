<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGet_CustomerShipping_Old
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGet_CustomerShipping_Old))
        Me.grbShipping = New System.Windows.Forms.GroupBox()
        Me.txtTaxID = New System.Windows.Forms.TextBox()
        Me.lblTaxID = New System.Windows.Forms.Label()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.txtProvince = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.txtCustomerShippingID = New System.Windows.Forms.TextBox()
        Me.lblCustomerShippingID = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.lblBarcode = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.cboCityName = New System.Windows.Forms.ComboBox()
        Me.cboProvince = New System.Windows.Forms.ComboBox()
        Me.txtZipcode = New System.Windows.Forms.TextBox()
        Me.lblContact2 = New System.Windows.Forms.Label()
        Me.lblZipcode = New System.Windows.Forms.Label()
        Me.lblProvince = New System.Windows.Forms.Label()
        Me.lblContact1 = New System.Windows.Forms.Label()
        Me.lblContact3 = New System.Windows.Forms.Label()
        Me.txtContract1 = New System.Windows.Forms.TextBox()
        Me.txtContract3 = New System.Windows.Forms.TextBox()
        Me.txtContract2 = New System.Windows.Forms.TextBox()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.cbCustomerShippingType = New System.Windows.Forms.ComboBox()
        Me.lblCustomerShippingType = New System.Windows.Forms.Label()
        Me.cboTitle = New System.Windows.Forms.ComboBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.grbShipping.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbShipping
        '
        Me.grbShipping.Controls.Add(Me.txtTaxID)
        Me.grbShipping.Controls.Add(Me.lblTaxID)
        Me.grbShipping.Controls.Add(Me.lblCountry)
        Me.grbShipping.Controls.Add(Me.txtProvince)
        Me.grbShipping.Controls.Add(Me.txtCity)
        Me.grbShipping.Controls.Add(Me.cboCountry)
        Me.grbShipping.Controls.Add(Me.txtCustomerShippingID)
        Me.grbShipping.Controls.Add(Me.lblCustomerShippingID)
        Me.grbShipping.Controls.Add(Me.txtRemark)
        Me.grbShipping.Controls.Add(Me.lblRemark)
        Me.grbShipping.Controls.Add(Me.txtBarcode)
        Me.grbShipping.Controls.Add(Me.lblBarcode)
        Me.grbShipping.Controls.Add(Me.lblFax)
        Me.grbShipping.Controls.Add(Me.txtFax)
        Me.grbShipping.Controls.Add(Me.txtEmail)
        Me.grbShipping.Controls.Add(Me.lblEmail)
        Me.grbShipping.Controls.Add(Me.lblCity)
        Me.grbShipping.Controls.Add(Me.cboCityName)
        Me.grbShipping.Controls.Add(Me.cboProvince)
        Me.grbShipping.Controls.Add(Me.txtZipcode)
        Me.grbShipping.Controls.Add(Me.lblContact2)
        Me.grbShipping.Controls.Add(Me.lblZipcode)
        Me.grbShipping.Controls.Add(Me.lblProvince)
        Me.grbShipping.Controls.Add(Me.lblContact1)
        Me.grbShipping.Controls.Add(Me.lblContact3)
        Me.grbShipping.Controls.Add(Me.txtContract1)
        Me.grbShipping.Controls.Add(Me.txtContract3)
        Me.grbShipping.Controls.Add(Me.txtContract2)
        Me.grbShipping.Controls.Add(Me.txtTel)
        Me.grbShipping.Controls.Add(Me.lblTel)
        Me.grbShipping.Controls.Add(Me.lblMobile)
        Me.grbShipping.Controls.Add(Me.txtMobile)
        Me.grbShipping.Controls.Add(Me.txtAddress)
        Me.grbShipping.Controls.Add(Me.lblAddress)
        Me.grbShipping.Controls.Add(Me.cbCustomerShippingType)
        Me.grbShipping.Controls.Add(Me.lblCustomerShippingType)
        Me.grbShipping.Controls.Add(Me.cboTitle)
        Me.grbShipping.Controls.Add(Me.txtName)
        Me.grbShipping.Controls.Add(Me.lblName)
        Me.grbShipping.Location = New System.Drawing.Point(12, 12)
        Me.grbShipping.Name = "grbShipping"
        Me.grbShipping.Size = New System.Drawing.Size(597, 366)
        Me.grbShipping.TabIndex = 0
        Me.grbShipping.TabStop = False
        Me.grbShipping.Text = "รายการชื่อ/ที่อยู่/ข้อมูลการสื่อสาร"
        '
        'txtTaxID
        '
        Me.txtTaxID.Location = New System.Drawing.Point(156, 71)
        Me.txtTaxID.MaxLength = 50
        Me.txtTaxID.Name = "txtTaxID"
        Me.txtTaxID.Size = New System.Drawing.Size(210, 20)
        Me.txtTaxID.TabIndex = 49
        '
        'lblTaxID
        '
        Me.lblTaxID.AutoSize = True
        Me.lblTaxID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTaxID.Location = New System.Drawing.Point(38, 74)
        Me.lblTaxID.Name = "lblTaxID"
        Me.lblTaxID.Size = New System.Drawing.Size(111, 13)
        Me.lblTaxID.TabIndex = 50
        Me.lblTaxID.Text = "เลขประจำตัวผู้เสียภาษี"
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCountry.Location = New System.Drawing.Point(30, 167)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(45, 13)
        Me.lblCountry.TabIndex = 48
        Me.lblCountry.Text = "ประเทศ"
        '
        'txtProvince
        '
        Me.txtProvince.Location = New System.Drawing.Point(81, 188)
        Me.txtProvince.MaxLength = 100
        Me.txtProvince.Name = "txtProvince"
        Me.txtProvince.Size = New System.Drawing.Size(169, 20)
        Me.txtProvince.TabIndex = 9
        Me.txtProvince.Visible = False
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(81, 210)
        Me.txtCity.MaxLength = 100
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(169, 20)
        Me.txtCity.TabIndex = 7
        Me.txtCity.Visible = False
        '
        'cboCountry
        '
        Me.cboCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(81, 163)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(169, 21)
        Me.cboCountry.TabIndex = 5
        '
        'txtCustomerShippingID
        '
        Me.txtCustomerShippingID.BackColor = System.Drawing.SystemColors.Window
        Me.txtCustomerShippingID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCustomerShippingID.Location = New System.Drawing.Point(81, 22)
        Me.txtCustomerShippingID.MaxLength = 50
        Me.txtCustomerShippingID.Name = "txtCustomerShippingID"
        Me.txtCustomerShippingID.Size = New System.Drawing.Size(169, 20)
        Me.txtCustomerShippingID.TabIndex = 0
        '
        'lblCustomerShippingID
        '
        Me.lblCustomerShippingID.AutoSize = True
        Me.lblCustomerShippingID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerShippingID.Location = New System.Drawing.Point(24, 25)
        Me.lblCustomerShippingID.Name = "lblCustomerShippingID"
        Me.lblCustomerShippingID.Size = New System.Drawing.Size(52, 13)
        Me.lblCustomerShippingID.TabIndex = 43
        Me.lblCustomerShippingID.Text = "รหัสผู้รับ"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(407, 279)
        Me.txtRemark.MaxLength = 255
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(177, 42)
        Me.txtRemark.TabIndex = 19
        '
        'lblRemark
        '
        Me.lblRemark.AutoSize = True
        Me.lblRemark.Location = New System.Drawing.Point(345, 281)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(52, 13)
        Me.lblRemark.TabIndex = 41
        Me.lblRemark.Text = "หมายเหตุ"
        '
        'txtBarcode
        '
        Me.txtBarcode.Location = New System.Drawing.Point(407, 257)
        Me.txtBarcode.MaxLength = 100
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(177, 20)
        Me.txtBarcode.TabIndex = 18
        '
        'lblBarcode
        '
        Me.lblBarcode.AutoSize = True
        Me.lblBarcode.Location = New System.Drawing.Point(337, 260)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(63, 13)
        Me.lblBarcode.TabIndex = 41
        Me.lblBarcode.Text = "รหัสบาร์โค๊ด"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(358, 190)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(42, 13)
        Me.lblFax.TabIndex = 39
        Me.lblFax.Text = "โทรสาร"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(407, 187)
        Me.txtFax.MaxLength = 100
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(177, 20)
        Me.txtFax.TabIndex = 15
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(407, 234)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(177, 20)
        Me.txtEmail.TabIndex = 17
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(365, 237)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(32, 13)
        Me.lblEmail.TabIndex = 37
        Me.lblEmail.Text = "Email"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(40, 213)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(36, 13)
        Me.lblCity.TabIndex = 36
        Me.lblCity.Text = "อำเภอ"
        '
        'cboCityName
        '
        Me.cboCityName.FormattingEnabled = True
        Me.cboCityName.Location = New System.Drawing.Point(81, 209)
        Me.cboCityName.Name = "cboCityName"
        Me.cboCityName.Size = New System.Drawing.Size(169, 21)
        Me.cboCityName.TabIndex = 6
        '
        'cboProvince
        '
        Me.cboProvince.FormattingEnabled = True
        Me.cboProvince.Location = New System.Drawing.Point(81, 187)
        Me.cboProvince.Name = "cboProvince"
        Me.cboProvince.Size = New System.Drawing.Size(169, 21)
        Me.cboProvince.TabIndex = 8
        '
        'txtZipcode
        '
        Me.txtZipcode.Location = New System.Drawing.Point(81, 234)
        Me.txtZipcode.MaxLength = 100
        Me.txtZipcode.Name = "txtZipcode"
        Me.txtZipcode.Size = New System.Drawing.Size(169, 20)
        Me.txtZipcode.TabIndex = 10
        '
        'lblContact2
        '
        Me.lblContact2.AutoSize = True
        Me.lblContact2.Location = New System.Drawing.Point(15, 282)
        Me.lblContact2.Name = "lblContact2"
        Me.lblContact2.Size = New System.Drawing.Size(63, 13)
        Me.lblContact2.TabIndex = 32
        Me.lblContact2.Text = "ชื่อผู้ติดต่อ 2"
        '
        'lblZipcode
        '
        Me.lblZipcode.AutoSize = True
        Me.lblZipcode.Location = New System.Drawing.Point(7, 237)
        Me.lblZipcode.Name = "lblZipcode"
        Me.lblZipcode.Size = New System.Drawing.Size(69, 13)
        Me.lblZipcode.TabIndex = 21
        Me.lblZipcode.Text = "รหัสไปรษณีย์"
        '
        'lblProvince
        '
        Me.lblProvince.AutoSize = True
        Me.lblProvince.Location = New System.Drawing.Point(40, 190)
        Me.lblProvince.Name = "lblProvince"
        Me.lblProvince.Size = New System.Drawing.Size(38, 13)
        Me.lblProvince.TabIndex = 22
        Me.lblProvince.Text = "จังหวัด"
        '
        'lblContact1
        '
        Me.lblContact1.AutoSize = True
        Me.lblContact1.Location = New System.Drawing.Point(15, 260)
        Me.lblContact1.Name = "lblContact1"
        Me.lblContact1.Size = New System.Drawing.Size(63, 13)
        Me.lblContact1.TabIndex = 31
        Me.lblContact1.Text = "ชื่อผู้ติดต่อ 1"
        '
        'lblContact3
        '
        Me.lblContact3.AutoSize = True
        Me.lblContact3.Location = New System.Drawing.Point(15, 304)
        Me.lblContact3.Name = "lblContact3"
        Me.lblContact3.Size = New System.Drawing.Size(63, 13)
        Me.lblContact3.TabIndex = 30
        Me.lblContact3.Text = "ชื่อผู้ติดต่อ 3"
        '
        'txtContract1
        '
        Me.txtContract1.Location = New System.Drawing.Point(81, 257)
        Me.txtContract1.MaxLength = 100
        Me.txtContract1.Name = "txtContract1"
        Me.txtContract1.Size = New System.Drawing.Size(169, 20)
        Me.txtContract1.TabIndex = 11
        '
        'txtContract3
        '
        Me.txtContract3.Location = New System.Drawing.Point(81, 301)
        Me.txtContract3.MaxLength = 100
        Me.txtContract3.Name = "txtContract3"
        Me.txtContract3.Size = New System.Drawing.Size(169, 20)
        Me.txtContract3.TabIndex = 13
        '
        'txtContract2
        '
        Me.txtContract2.Location = New System.Drawing.Point(81, 279)
        Me.txtContract2.MaxLength = 100
        Me.txtContract2.Name = "txtContract2"
        Me.txtContract2.Size = New System.Drawing.Size(169, 20)
        Me.txtContract2.TabIndex = 12
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(407, 164)
        Me.txtTel.MaxLength = 100
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(177, 20)
        Me.txtTel.TabIndex = 14
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(352, 169)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(48, 13)
        Me.lblTel.TabIndex = 26
        Me.lblTel.Text = "โทรศัพท์"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Location = New System.Drawing.Point(344, 215)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(57, 13)
        Me.lblMobile.TabIndex = 27
        Me.lblMobile.Text = "เบอร์มือถือ"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(407, 211)
        Me.txtMobile.MaxLength = 100
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(177, 20)
        Me.txtMobile.TabIndex = 16
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(81, 95)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(285, 61)
        Me.txtAddress.TabIndex = 4
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(48, 98)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(27, 13)
        Me.lblAddress.TabIndex = 19
        Me.lblAddress.Text = "ที่อยู่"
        '
        'cbCustomerShippingType
        '
        Me.cbCustomerShippingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomerShippingType.FormattingEnabled = True
        Me.cbCustomerShippingType.Location = New System.Drawing.Point(407, 21)
        Me.cbCustomerShippingType.Name = "cbCustomerShippingType"
        Me.cbCustomerShippingType.Size = New System.Drawing.Size(177, 21)
        Me.cbCustomerShippingType.TabIndex = 1
        '
        'lblCustomerShippingType
        '
        Me.lblCustomerShippingType.AutoSize = True
        Me.lblCustomerShippingType.Location = New System.Drawing.Point(337, 26)
        Me.lblCustomerShippingType.Name = "lblCustomerShippingType"
        Me.lblCustomerShippingType.Size = New System.Drawing.Size(64, 13)
        Me.lblCustomerShippingType.TabIndex = 17
        Me.lblCustomerShippingType.Text = "ประเภทผู้รับ"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.FormattingEnabled = True
        Me.cboTitle.Location = New System.Drawing.Point(81, 45)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(69, 21)
        Me.cboTitle.TabIndex = 2
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(156, 45)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(210, 20)
        Me.txtName.TabIndex = 3
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblName.Location = New System.Drawing.Point(33, 49)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(45, 13)
        Me.lblName.TabIndex = 14
        Me.lblName.Text = "ชื่อผู้รับ"
        '
        'btnSave
        '
        Me.btnSave.Image = Global.CaltaZo.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 384)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = Global.CaltaZo.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(502, 384)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmGet_CustomerShipping_Old
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 434)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbShipping)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGet_CustomerShipping_Old"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายละเอียดผู้รับ / ที่อยู่จัดส่งสินค้า"
        Me.grbShipping.ResumeLayout(False)
        Me.grbShipping.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbShipping As System.Windows.Forms.GroupBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents cboCityName As System.Windows.Forms.ComboBox
    Friend WithEvents cboProvince As System.Windows.Forms.ComboBox
    Friend WithEvents txtZipcode As System.Windows.Forms.TextBox
    Friend WithEvents lblContact2 As System.Windows.Forms.Label
    Friend WithEvents lblZipcode As System.Windows.Forms.Label
    Friend WithEvents lblProvince As System.Windows.Forms.Label
    Friend WithEvents lblContact1 As System.Windows.Forms.Label
    Friend WithEvents lblContact3 As System.Windows.Forms.Label
    Friend WithEvents txtContract1 As System.Windows.Forms.TextBox
    Friend WithEvents txtContract3 As System.Windows.Forms.TextBox
    Friend WithEvents txtContract2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents cbCustomerShippingType As System.Windows.Forms.ComboBox
    Friend WithEvents lblCustomerShippingType As System.Windows.Forms.Label
    Friend WithEvents cboTitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtCustomerShippingID As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerShippingID As System.Windows.Forms.Label
    Friend WithEvents txtProvince As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents txtTaxID As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxID As System.Windows.Forms.Label
End Class
