<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer_Shipping_Location_V2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomer_Shipping_Location_V2))
        Me.grbShipping = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbDeliveryDate = New System.Windows.Forms.GroupBox
        Me.chk07 = New System.Windows.Forms.CheckBox
        Me.chk06 = New System.Windows.Forms.CheckBox
        Me.chk05 = New System.Windows.Forms.CheckBox
        Me.chk04 = New System.Windows.Forms.CheckBox
        Me.chk03 = New System.Windows.Forms.CheckBox
        Me.chk02 = New System.Windows.Forms.CheckBox
        Me.chk01 = New System.Windows.Forms.CheckBox
        Me.txtProvince = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.cboCountry = New System.Windows.Forms.ComboBox
        Me.lblCountry = New System.Windows.Forms.Label
        Me.cboCity = New System.Windows.Forms.ComboBox
        Me.cboProvince = New System.Windows.Forms.ComboBox
        Me.txtZipcode = New System.Windows.Forms.TextBox
        Me.lblZipcode = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblProvince = New System.Windows.Forms.Label
        Me.btnSeach_Route = New System.Windows.Forms.Button
        Me.lblContact_Person3 = New System.Windows.Forms.Label
        Me.txtContact_Person3 = New System.Windows.Forms.TextBox
        Me.lblContact_Person2 = New System.Windows.Forms.Label
        Me.txtContact_Person2 = New System.Windows.Forms.TextBox
        Me.txtRoute = New System.Windows.Forms.TextBox
        Me.lblRoute = New System.Windows.Forms.Label
        Me.lblContact_Person1 = New System.Windows.Forms.Label
        Me.txtContact_Person1 = New System.Windows.Forms.TextBox
        Me.txtCustomer_Shipping_Location_ID = New System.Windows.Forms.TextBox
        Me.lblCustomerShippingID = New System.Windows.Forms.Label
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.lblRemark = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblMobile = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.grbCustomer = New System.Windows.Forms.GroupBox
        Me.txtCustomer_Shipping_Name = New System.Windows.Forms.TextBox
        Me.txtCustomer_Shipping_ID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCustomerID = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.grbShipping.SuspendLayout()
        Me.gbDeliveryDate.SuspendLayout()
        Me.grbCustomer.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbShipping
        '
        Me.grbShipping.Controls.Add(Me.Label1)
        Me.grbShipping.Controls.Add(Me.gbDeliveryDate)
        Me.grbShipping.Controls.Add(Me.txtProvince)
        Me.grbShipping.Controls.Add(Me.txtCity)
        Me.grbShipping.Controls.Add(Me.cboCountry)
        Me.grbShipping.Controls.Add(Me.lblCountry)
        Me.grbShipping.Controls.Add(Me.cboCity)
        Me.grbShipping.Controls.Add(Me.cboProvince)
        Me.grbShipping.Controls.Add(Me.txtZipcode)
        Me.grbShipping.Controls.Add(Me.lblZipcode)
        Me.grbShipping.Controls.Add(Me.lblCity)
        Me.grbShipping.Controls.Add(Me.lblProvince)
        Me.grbShipping.Controls.Add(Me.btnSeach_Route)
        Me.grbShipping.Controls.Add(Me.lblContact_Person3)
        Me.grbShipping.Controls.Add(Me.txtContact_Person3)
        Me.grbShipping.Controls.Add(Me.lblContact_Person2)
        Me.grbShipping.Controls.Add(Me.txtContact_Person2)
        Me.grbShipping.Controls.Add(Me.txtRoute)
        Me.grbShipping.Controls.Add(Me.lblRoute)
        Me.grbShipping.Controls.Add(Me.lblContact_Person1)
        Me.grbShipping.Controls.Add(Me.txtContact_Person1)
        Me.grbShipping.Controls.Add(Me.txtCustomer_Shipping_Location_ID)
        Me.grbShipping.Controls.Add(Me.lblCustomerShippingID)
        Me.grbShipping.Controls.Add(Me.txtRemark)
        Me.grbShipping.Controls.Add(Me.lblRemark)
        Me.grbShipping.Controls.Add(Me.lblFax)
        Me.grbShipping.Controls.Add(Me.txtEmail)
        Me.grbShipping.Controls.Add(Me.lblEmail)
        Me.grbShipping.Controls.Add(Me.txtFax)
        Me.grbShipping.Controls.Add(Me.txtTel)
        Me.grbShipping.Controls.Add(Me.lblTel)
        Me.grbShipping.Controls.Add(Me.lblMobile)
        Me.grbShipping.Controls.Add(Me.txtMobile)
        Me.grbShipping.Controls.Add(Me.txtAddress)
        Me.grbShipping.Controls.Add(Me.lblAddress)
        Me.grbShipping.Controls.Add(Me.txtName)
        Me.grbShipping.Controls.Add(Me.lblName)
        Me.grbShipping.Location = New System.Drawing.Point(8, 12)
        Me.grbShipping.Name = "grbShipping"
        Me.grbShipping.Size = New System.Drawing.Size(558, 462)
        Me.grbShipping.TabIndex = 0
        Me.grbShipping.TabStop = False
        Me.grbShipping.Text = "รายการชื่อ/ที่อยู่/ข้อมูลการสื่อสาร"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 366)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "กำหนดวันส่ง"
        '
        'gbDeliveryDate
        '
        Me.gbDeliveryDate.Controls.Add(Me.chk07)
        Me.gbDeliveryDate.Controls.Add(Me.chk06)
        Me.gbDeliveryDate.Controls.Add(Me.chk05)
        Me.gbDeliveryDate.Controls.Add(Me.chk04)
        Me.gbDeliveryDate.Controls.Add(Me.chk03)
        Me.gbDeliveryDate.Controls.Add(Me.chk02)
        Me.gbDeliveryDate.Controls.Add(Me.chk01)
        Me.gbDeliveryDate.Location = New System.Drawing.Point(103, 355)
        Me.gbDeliveryDate.Name = "gbDeliveryDate"
        Me.gbDeliveryDate.Size = New System.Drawing.Size(440, 45)
        Me.gbDeliveryDate.TabIndex = 42
        Me.gbDeliveryDate.TabStop = False
        '
        'chk07
        '
        Me.chk07.AutoSize = True
        Me.chk07.Location = New System.Drawing.Point(368, 19)
        Me.chk07.Name = "chk07"
        Me.chk07.Size = New System.Drawing.Size(58, 17)
        Me.chk07.TabIndex = 6
        Me.chk07.Tag = "0010000000007"
        Me.chk07.Text = "อาทิตย์"
        Me.chk07.UseVisualStyleBackColor = True
        '
        'chk06
        '
        Me.chk06.AutoSize = True
        Me.chk06.Location = New System.Drawing.Point(312, 19)
        Me.chk06.Name = "chk06"
        Me.chk06.Size = New System.Drawing.Size(48, 17)
        Me.chk06.TabIndex = 5
        Me.chk06.Tag = "0010000000006"
        Me.chk06.Text = "เสาร์"
        Me.chk06.UseVisualStyleBackColor = True
        '
        'chk05
        '
        Me.chk05.AutoSize = True
        Me.chk05.Location = New System.Drawing.Point(257, 19)
        Me.chk05.Name = "chk05"
        Me.chk05.Size = New System.Drawing.Size(47, 17)
        Me.chk05.TabIndex = 4
        Me.chk05.Tag = "0010000000005"
        Me.chk05.Text = "ศุกร์"
        Me.chk05.UseVisualStyleBackColor = True
        '
        'chk04
        '
        Me.chk04.AutoSize = True
        Me.chk04.Location = New System.Drawing.Point(181, 19)
        Me.chk04.Name = "chk04"
        Me.chk04.Size = New System.Drawing.Size(68, 17)
        Me.chk04.TabIndex = 3
        Me.chk04.Tag = "0010000000004"
        Me.chk04.Text = "พฤหัสบดี"
        Me.chk04.UseVisualStyleBackColor = True
        '
        'chk03
        '
        Me.chk03.AutoSize = True
        Me.chk03.Location = New System.Drawing.Point(133, 19)
        Me.chk03.Name = "chk03"
        Me.chk03.Size = New System.Drawing.Size(40, 17)
        Me.chk03.TabIndex = 2
        Me.chk03.Tag = "0010000000003"
        Me.chk03.Text = "พุธ"
        Me.chk03.UseVisualStyleBackColor = True
        '
        'chk02
        '
        Me.chk02.AutoSize = True
        Me.chk02.Location = New System.Drawing.Point(70, 19)
        Me.chk02.Name = "chk02"
        Me.chk02.Size = New System.Drawing.Size(55, 17)
        Me.chk02.TabIndex = 1
        Me.chk02.Tag = "0010000000002"
        Me.chk02.Text = "อังคาร"
        Me.chk02.UseVisualStyleBackColor = True
        '
        'chk01
        '
        Me.chk01.AutoSize = True
        Me.chk01.Location = New System.Drawing.Point(9, 19)
        Me.chk01.Name = "chk01"
        Me.chk01.Size = New System.Drawing.Size(53, 17)
        Me.chk01.TabIndex = 0
        Me.chk01.Tag = "0010000000001"
        Me.chk01.Text = "จันทร์"
        Me.chk01.UseVisualStyleBackColor = True
        '
        'txtProvince
        '
        Me.txtProvince.Location = New System.Drawing.Point(102, 153)
        Me.txtProvince.MaxLength = 100
        Me.txtProvince.Name = "txtProvince"
        Me.txtProvince.Size = New System.Drawing.Size(169, 20)
        Me.txtProvince.TabIndex = 5
        Me.txtProvince.Visible = False
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(103, 177)
        Me.txtCity.MaxLength = 100
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(168, 20)
        Me.txtCity.TabIndex = 7
        Me.txtCity.Visible = False
        '
        'cboCountry
        '
        Me.cboCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(102, 128)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(169, 21)
        Me.cboCountry.TabIndex = 3
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCountry.Location = New System.Drawing.Point(51, 131)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(45, 13)
        Me.lblCountry.TabIndex = 41
        Me.lblCountry.Text = "ประเทศ"
        '
        'cboCity
        '
        Me.cboCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCity.FormattingEnabled = True
        Me.cboCity.Location = New System.Drawing.Point(102, 177)
        Me.cboCity.Name = "cboCity"
        Me.cboCity.Size = New System.Drawing.Size(169, 21)
        Me.cboCity.TabIndex = 6
        '
        'cboProvince
        '
        Me.cboProvince.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvince.FormattingEnabled = True
        Me.cboProvince.Location = New System.Drawing.Point(102, 152)
        Me.cboProvince.Name = "cboProvince"
        Me.cboProvince.Size = New System.Drawing.Size(169, 21)
        Me.cboProvince.TabIndex = 4
        '
        'txtZipcode
        '
        Me.txtZipcode.Location = New System.Drawing.Point(102, 201)
        Me.txtZipcode.MaxLength = 50
        Me.txtZipcode.Name = "txtZipcode"
        Me.txtZipcode.Size = New System.Drawing.Size(169, 20)
        Me.txtZipcode.TabIndex = 8
        '
        'lblZipcode
        '
        Me.lblZipcode.AutoSize = True
        Me.lblZipcode.Location = New System.Drawing.Point(27, 205)
        Me.lblZipcode.Name = "lblZipcode"
        Me.lblZipcode.Size = New System.Drawing.Size(69, 13)
        Me.lblZipcode.TabIndex = 35
        Me.lblZipcode.Text = "รหัสไปรษณีย์"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCity.Location = New System.Drawing.Point(60, 180)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(36, 13)
        Me.lblCity.TabIndex = 34
        Me.lblCity.Text = "อำเภอ"
        '
        'lblProvince
        '
        Me.lblProvince.AutoSize = True
        Me.lblProvince.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProvince.Location = New System.Drawing.Point(58, 156)
        Me.lblProvince.Name = "lblProvince"
        Me.lblProvince.Size = New System.Drawing.Size(38, 13)
        Me.lblProvince.TabIndex = 33
        Me.lblProvince.Text = "จังหวัด"
        '
        'btnSeach_Route
        '
        Me.btnSeach_Route.Location = New System.Drawing.Point(266, 326)
        Me.btnSeach_Route.Name = "btnSeach_Route"
        Me.btnSeach_Route.Size = New System.Drawing.Size(27, 23)
        Me.btnSeach_Route.TabIndex = 18
        Me.btnSeach_Route.Text = "..."
        Me.btnSeach_Route.UseVisualStyleBackColor = True
        '
        'lblContact_Person3
        '
        Me.lblContact_Person3.AutoSize = True
        Me.lblContact_Person3.Location = New System.Drawing.Point(24, 274)
        Me.lblContact_Person3.Name = "lblContact_Person3"
        Me.lblContact_Person3.Size = New System.Drawing.Size(72, 13)
        Me.lblContact_Person3.TabIndex = 27
        Me.lblContact_Person3.Text = "ผู้ติดต่อคนที่ 3"
        '
        'txtContact_Person3
        '
        Me.txtContact_Person3.Location = New System.Drawing.Point(102, 270)
        Me.txtContact_Person3.MaxLength = 100
        Me.txtContact_Person3.Name = "txtContact_Person3"
        Me.txtContact_Person3.Size = New System.Drawing.Size(441, 20)
        Me.txtContact_Person3.TabIndex = 15
        '
        'lblContact_Person2
        '
        Me.lblContact_Person2.AutoSize = True
        Me.lblContact_Person2.Location = New System.Drawing.Point(24, 251)
        Me.lblContact_Person2.Name = "lblContact_Person2"
        Me.lblContact_Person2.Size = New System.Drawing.Size(72, 13)
        Me.lblContact_Person2.TabIndex = 25
        Me.lblContact_Person2.Text = "ผู้ติดต่อคนที่ 2"
        '
        'txtContact_Person2
        '
        Me.txtContact_Person2.Location = New System.Drawing.Point(102, 247)
        Me.txtContact_Person2.MaxLength = 100
        Me.txtContact_Person2.Name = "txtContact_Person2"
        Me.txtContact_Person2.Size = New System.Drawing.Size(441, 20)
        Me.txtContact_Person2.TabIndex = 14
        '
        'txtRoute
        '
        Me.txtRoute.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRoute.ForeColor = System.Drawing.Color.Black
        Me.txtRoute.Location = New System.Drawing.Point(102, 329)
        Me.txtRoute.MaxLength = 100
        Me.txtRoute.Name = "txtRoute"
        Me.txtRoute.ReadOnly = True
        Me.txtRoute.Size = New System.Drawing.Size(162, 20)
        Me.txtRoute.TabIndex = 17
        '
        'lblRoute
        '
        Me.lblRoute.AutoSize = True
        Me.lblRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRoute.Location = New System.Drawing.Point(20, 332)
        Me.lblRoute.Name = "lblRoute"
        Me.lblRoute.Size = New System.Drawing.Size(76, 13)
        Me.lblRoute.TabIndex = 2
        Me.lblRoute.Text = "เส้นทางเดินรถ"
        '
        'lblContact_Person1
        '
        Me.lblContact_Person1.AutoSize = True
        Me.lblContact_Person1.Location = New System.Drawing.Point(24, 227)
        Me.lblContact_Person1.Name = "lblContact_Person1"
        Me.lblContact_Person1.Size = New System.Drawing.Size(72, 13)
        Me.lblContact_Person1.TabIndex = 23
        Me.lblContact_Person1.Text = "ผู้ติดต่อคนที่ 1"
        '
        'txtContact_Person1
        '
        Me.txtContact_Person1.Location = New System.Drawing.Point(102, 224)
        Me.txtContact_Person1.MaxLength = 100
        Me.txtContact_Person1.Name = "txtContact_Person1"
        Me.txtContact_Person1.Size = New System.Drawing.Size(441, 20)
        Me.txtContact_Person1.TabIndex = 13
        '
        'txtCustomer_Shipping_Location_ID
        '
        Me.txtCustomer_Shipping_Location_ID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtCustomer_Shipping_Location_ID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCustomer_Shipping_Location_ID.Location = New System.Drawing.Point(102, 19)
        Me.txtCustomer_Shipping_Location_ID.MaxLength = 50
        Me.txtCustomer_Shipping_Location_ID.Name = "txtCustomer_Shipping_Location_ID"
        Me.txtCustomer_Shipping_Location_ID.Size = New System.Drawing.Size(169, 20)
        Me.txtCustomer_Shipping_Location_ID.TabIndex = 0
        '
        'lblCustomerShippingID
        '
        Me.lblCustomerShippingID.AutoSize = True
        Me.lblCustomerShippingID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerShippingID.Location = New System.Drawing.Point(67, 22)
        Me.lblCustomerShippingID.Name = "lblCustomerShippingID"
        Me.lblCustomerShippingID.Size = New System.Drawing.Size(29, 13)
        Me.lblCustomerShippingID.TabIndex = 0
        Me.lblCustomerShippingID.Text = "รหัส"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(102, 293)
        Me.txtRemark.MaxLength = 255
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(441, 34)
        Me.txtRemark.TabIndex = 16
        '
        'lblRemark
        '
        Me.lblRemark.AutoSize = True
        Me.lblRemark.Location = New System.Drawing.Point(44, 296)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(52, 13)
        Me.lblRemark.TabIndex = 29
        Me.lblRemark.Text = "หมายเหตุ"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(318, 180)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(42, 13)
        Me.lblFax.TabIndex = 17
        Me.lblFax.Text = "โทรสาร"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(366, 200)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(177, 20)
        Me.txtEmail.TabIndex = 12
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(328, 203)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(32, 13)
        Me.lblEmail.TabIndex = 21
        Me.lblEmail.Text = "Email"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(366, 177)
        Me.txtFax.MaxLength = 100
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(177, 20)
        Me.txtFax.TabIndex = 11
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(366, 129)
        Me.txtTel.MaxLength = 100
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(177, 20)
        Me.txtTel.TabIndex = 9
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(312, 136)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(48, 13)
        Me.lblTel.TabIndex = 15
        Me.lblTel.Text = "โทรศัพท์"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Location = New System.Drawing.Point(303, 159)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(57, 13)
        Me.lblMobile.TabIndex = 19
        Me.lblMobile.Text = "เบอร์มือถือ"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(366, 153)
        Me.txtMobile.MaxLength = 100
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(177, 20)
        Me.txtMobile.TabIndex = 10
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(102, 65)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(441, 60)
        Me.txtAddress.TabIndex = 2
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(69, 68)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(27, 13)
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "ที่อยู่"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(102, 42)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(441, 20)
        Me.txtName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblName.Location = New System.Drawing.Point(51, 45)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(45, 13)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "ชื่อผู้รับ"
        '
        'grbCustomer
        '
        Me.grbCustomer.Controls.Add(Me.txtCustomer_Shipping_Name)
        Me.grbCustomer.Controls.Add(Me.txtCustomer_Shipping_ID)
        Me.grbCustomer.Controls.Add(Me.Label2)
        Me.grbCustomer.Controls.Add(Me.lblCustomerID)
        Me.grbCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbCustomer.Location = New System.Drawing.Point(8, 524)
        Me.grbCustomer.Name = "grbCustomer"
        Me.grbCustomer.Size = New System.Drawing.Size(546, 50)
        Me.grbCustomer.TabIndex = 4
        Me.grbCustomer.TabStop = False
        Me.grbCustomer.Text = "ผู้รับสินค้า"
        '
        'txtCustomer_Shipping_Name
        '
        Me.txtCustomer_Shipping_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Shipping_Name.Location = New System.Drawing.Point(325, 19)
        Me.txtCustomer_Shipping_Name.MaxLength = 100
        Me.txtCustomer_Shipping_Name.Name = "txtCustomer_Shipping_Name"
        Me.txtCustomer_Shipping_Name.ReadOnly = True
        Me.txtCustomer_Shipping_Name.Size = New System.Drawing.Size(212, 20)
        Me.txtCustomer_Shipping_Name.TabIndex = 3
        '
        'txtCustomer_Shipping_ID
        '
        Me.txtCustomer_Shipping_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Shipping_ID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCustomer_Shipping_ID.Location = New System.Drawing.Point(106, 19)
        Me.txtCustomer_Shipping_ID.MaxLength = 50
        Me.txtCustomer_Shipping_ID.Name = "txtCustomer_Shipping_ID"
        Me.txtCustomer_Shipping_ID.ReadOnly = True
        Me.txtCustomer_Shipping_ID.Size = New System.Drawing.Size(137, 20)
        Me.txtCustomer_Shipping_ID.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(249, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ชื่อผู้รับสินค้า"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerID.Location = New System.Drawing.Point(28, 22)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(72, 13)
        Me.lblCustomerID.TabIndex = 0
        Me.lblCustomerID.Text = "รหัสผู้รับสินค้า"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 480)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(459, 480)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmCustomer_Shipping_Location_V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 582)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbShipping)
        Me.Controls.Add(Me.grbCustomer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer_Shipping_Location_V2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายละเอียดผู้รับ / ที่อยู่จัดส่งสินค้า"
        Me.grbShipping.ResumeLayout(False)
        Me.grbShipping.PerformLayout()
        Me.gbDeliveryDate.ResumeLayout(False)
        Me.gbDeliveryDate.PerformLayout()
        Me.grbCustomer.ResumeLayout(False)
        Me.grbCustomer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbShipping As System.Windows.Forms.GroupBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Shipping_Location_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerShippingID As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblContact_Person3 As System.Windows.Forms.Label
    Friend WithEvents txtContact_Person3 As System.Windows.Forms.TextBox
    Friend WithEvents lblContact_Person2 As System.Windows.Forms.Label
    Friend WithEvents txtContact_Person2 As System.Windows.Forms.TextBox
    Friend WithEvents lblContact_Person1 As System.Windows.Forms.Label
    Friend WithEvents txtContact_Person1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRoute As System.Windows.Forms.TextBox
    Friend WithEvents lblRoute As System.Windows.Forms.Label
    Friend WithEvents btnSeach_Route As System.Windows.Forms.Button
    Friend WithEvents grbCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents txtCustomer_Shipping_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Shipping_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
    Friend WithEvents txtProvince As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents cboCity As System.Windows.Forms.ComboBox
    Friend WithEvents cboProvince As System.Windows.Forms.ComboBox
    Friend WithEvents txtZipcode As System.Windows.Forms.TextBox
    Friend WithEvents lblZipcode As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblProvince As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbDeliveryDate As System.Windows.Forms.GroupBox
    Friend WithEvents chk01 As System.Windows.Forms.CheckBox
    Friend WithEvents chk07 As System.Windows.Forms.CheckBox
    Friend WithEvents chk06 As System.Windows.Forms.CheckBox
    Friend WithEvents chk05 As System.Windows.Forms.CheckBox
    Friend WithEvents chk04 As System.Windows.Forms.CheckBox
    Friend WithEvents chk03 As System.Windows.Forms.CheckBox
    Friend WithEvents chk02 As System.Windows.Forms.CheckBox

End Class
