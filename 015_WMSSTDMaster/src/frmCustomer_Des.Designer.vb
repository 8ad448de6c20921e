Partial Class frmCustomer_Des
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomer_Des))
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.tabBilling = New System.Windows.Forms.TabPage
        Me.cboBilling_Type = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblPrice_Unit1 = New System.Windows.Forms.Label
        Me.lblPrice1 = New System.Windows.Forms.Label
        Me.lbltxtRemark = New System.Windows.Forms.Label
        Me.lblBilling_Date = New System.Windows.Forms.Label
        Me.lblVat_Inc = New System.Windows.Forms.Label
        Me.lblCredit_Term = New System.Windows.Forms.Label
        Me.lblBilling_Type = New System.Windows.Forms.Label
        Me.txtVat_Inc = New System.Windows.Forms.TextBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.txtPrice_Unit1 = New System.Windows.Forms.TextBox
        Me.txtPrice1 = New System.Windows.Forms.TextBox
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.txtBilling_Date = New System.Windows.Forms.TextBox
        Me.txtCredit_Term = New System.Windows.Forms.TextBox
        Me.tabCustomer = New System.Windows.Forms.TabPage
        Me.grbContact = New System.Windows.Forms.GroupBox
        Me.txtBilling_Location = New System.Windows.Forms.TextBox
        Me.txtProvince = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.cboCountry = New System.Windows.Forms.ComboBox
        Me.lblCountry = New System.Windows.Forms.Label
        Me.cboCity = New System.Windows.Forms.ComboBox
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.cboProvince = New System.Windows.Forms.ComboBox
        Me.txtZipcode = New System.Windows.Forms.TextBox
        Me.lblContactName2 = New System.Windows.Forms.Label
        Me.lblZipcode = New System.Windows.Forms.Label
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblProvince = New System.Windows.Forms.Label
        Me.lblContactName1 = New System.Windows.Forms.Label
        Me.lblContactName3 = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtContactName1 = New System.Windows.Forms.TextBox
        Me.txtContactName3 = New System.Windows.Forms.TextBox
        Me.txtContactName2 = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.lblMobile = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.grbCustomer = New System.Windows.Forms.GroupBox
        Me.txtName2 = New System.Windows.Forms.TextBox
        Me.lblName2 = New System.Windows.Forms.Label
        Me.txtBranch = New System.Windows.Forms.TextBox
        Me.txtTaxID = New System.Windows.Forms.TextBox
        Me.lblBranch = New System.Windows.Forms.Label
        Me.lblTaxID = New System.Windows.Forms.Label
        Me.cboCustomerType = New System.Windows.Forms.ComboBox
        Me.cboTitle = New System.Windows.Forms.ComboBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtCustomerID = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.lblCustomerType = New System.Windows.Forms.Label
        Me.lblCustomerID = New System.Windows.Forms.Label
        Me.btnDeleteCustomer_Shipp = New System.Windows.Forms.Button
        Me.grdCustomer = New System.Windows.Forms.DataGridView
        Me.ColumnCustomerID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnAddress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnThaidefinition = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCountry = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnTel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnMobileTel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtnEditCustomer_Shipp = New System.Windows.Forms.Button
        Me.btnAddCustomer_Shipp = New System.Windows.Forms.Button
        Me.tabCustomer_Info = New System.Windows.Forms.TabControl
        Me.tabCustomer_Receive_Location = New System.Windows.Forms.TabPage
        Me.tabCustomer_Shipping = New System.Windows.Forms.TabPage
        Me.btnDelete_CustomerShipping = New System.Windows.Forms.Button
        Me.btnUpdate_CustomerShipping = New System.Windows.Forms.Button
        Me.btnAdd_CustomerShipping = New System.Windows.Forms.Button
        Me.grdCustomer_Shipping = New System.Windows.Forms.DataGridView
        Me.ColCustomerID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Title = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColAddress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColThaidefinition = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CusShip_Country = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColTel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColMobileTel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabUserOnline = New System.Windows.Forms.TabPage
        Me.grbUser = New System.Windows.Forms.GroupBox
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.btnResetPassword = New System.Windows.Forms.Button
        Me.txtPasswdConfirm = New System.Windows.Forms.TextBox
        Me.lblPasswordConfirm = New System.Windows.Forms.Label
        Me.txtPasswd = New System.Windows.Forms.TextBox
        Me.lblPasswd = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblUserName = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tabBilling.SuspendLayout()
        Me.tabCustomer.SuspendLayout()
        Me.grbContact.SuspendLayout()
        Me.grbCustomer.SuspendLayout()
        CType(Me.grdCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCustomer_Info.SuspendLayout()
        Me.tabCustomer_Receive_Location.SuspendLayout()
        Me.tabCustomer_Shipping.SuspendLayout()
        CType(Me.grdCustomer_Shipping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUserOnline.SuspendLayout()
        Me.grbUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(7, 451)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(563, 451)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'tabBilling
        '
        Me.tabBilling.Controls.Add(Me.cboBilling_Type)
        Me.tabBilling.Controls.Add(Me.lblStatus)
        Me.tabBilling.Controls.Add(Me.lblPrice_Unit1)
        Me.tabBilling.Controls.Add(Me.lblPrice1)
        Me.tabBilling.Controls.Add(Me.lbltxtRemark)
        Me.tabBilling.Controls.Add(Me.lblBilling_Date)
        Me.tabBilling.Controls.Add(Me.lblVat_Inc)
        Me.tabBilling.Controls.Add(Me.lblCredit_Term)
        Me.tabBilling.Controls.Add(Me.lblBilling_Type)
        Me.tabBilling.Controls.Add(Me.txtVat_Inc)
        Me.tabBilling.Controls.Add(Me.txtStatus)
        Me.tabBilling.Controls.Add(Me.txtPrice_Unit1)
        Me.tabBilling.Controls.Add(Me.txtPrice1)
        Me.tabBilling.Controls.Add(Me.txtRemark)
        Me.tabBilling.Controls.Add(Me.txtBilling_Date)
        Me.tabBilling.Controls.Add(Me.txtCredit_Term)
        Me.tabBilling.Location = New System.Drawing.Point(4, 22)
        Me.tabBilling.Name = "tabBilling"
        Me.tabBilling.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBilling.Size = New System.Drawing.Size(663, 405)
        Me.tabBilling.TabIndex = 3
        Me.tabBilling.Text = "เงื่อนไขการคิดเงิน"
        Me.tabBilling.UseVisualStyleBackColor = True
        '
        'cboBilling_Type
        '
        Me.cboBilling_Type.FormattingEnabled = True
        Me.cboBilling_Type.Location = New System.Drawing.Point(125, 32)
        Me.cboBilling_Type.Name = "cboBilling_Type"
        Me.cboBilling_Type.Size = New System.Drawing.Size(151, 21)
        Me.cboBilling_Type.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(414, 126)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(38, 13)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Text = "สถานะ"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblStatus.Visible = False
        '
        'lblPrice_Unit1
        '
        Me.lblPrice_Unit1.AutoSize = True
        Me.lblPrice_Unit1.Location = New System.Drawing.Point(381, 155)
        Me.lblPrice_Unit1.Name = "lblPrice_Unit1"
        Me.lblPrice_Unit1.Size = New System.Drawing.Size(71, 13)
        Me.lblPrice_Unit1.TabIndex = 2
        Me.lblPrice_Unit1.Text = "ราคาต่อหน่วย"
        Me.lblPrice_Unit1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPrice_Unit1.Visible = False
        '
        'lblPrice1
        '
        Me.lblPrice1.AutoSize = True
        Me.lblPrice1.Location = New System.Drawing.Point(414, 100)
        Me.lblPrice1.Name = "lblPrice1"
        Me.lblPrice1.Size = New System.Drawing.Size(30, 13)
        Me.lblPrice1.TabIndex = 2
        Me.lblPrice1.Text = "ราคา"
        Me.lblPrice1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPrice1.Visible = False
        '
        'lbltxtRemark
        '
        Me.lbltxtRemark.AutoSize = True
        Me.lbltxtRemark.Location = New System.Drawing.Point(62, 135)
        Me.lbltxtRemark.Name = "lbltxtRemark"
        Me.lbltxtRemark.Size = New System.Drawing.Size(52, 13)
        Me.lbltxtRemark.TabIndex = 2
        Me.lbltxtRemark.Text = "หมายเหตุ"
        Me.lbltxtRemark.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBilling_Date
        '
        Me.lblBilling_Date.AutoSize = True
        Me.lblBilling_Date.Location = New System.Drawing.Point(42, 86)
        Me.lblBilling_Date.Name = "lblBilling_Date"
        Me.lblBilling_Date.Size = New System.Drawing.Size(71, 13)
        Me.lblBilling_Date.TabIndex = 2
        Me.lblBilling_Date.Text = "วางบิลทุกวันที่"
        Me.lblBilling_Date.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVat_Inc
        '
        Me.lblVat_Inc.AutoSize = True
        Me.lblVat_Inc.Location = New System.Drawing.Point(62, 109)
        Me.lblVat_Inc.Name = "lblVat_Inc"
        Me.lblVat_Inc.Size = New System.Drawing.Size(51, 13)
        Me.lblVat_Inc.TabIndex = 2
        Me.lblVat_Inc.Text = "อัตราภาษี"
        Me.lblVat_Inc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCredit_Term
        '
        Me.lblCredit_Term.AutoSize = True
        Me.lblCredit_Term.Location = New System.Drawing.Point(37, 61)
        Me.lblCredit_Term.Name = "lblCredit_Term"
        Me.lblCredit_Term.Size = New System.Drawing.Size(76, 13)
        Me.lblCredit_Term.TabIndex = 2
        Me.lblCredit_Term.Text = "รอบบิล/เครดิต"
        Me.lblCredit_Term.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBilling_Type
        '
        Me.lblBilling_Type.AutoSize = True
        Me.lblBilling_Type.Location = New System.Drawing.Point(25, 35)
        Me.lblBilling_Type.Name = "lblBilling_Type"
        Me.lblBilling_Type.Size = New System.Drawing.Size(94, 13)
        Me.lblBilling_Type.TabIndex = 1
        Me.lblBilling_Type.Text = "ประเภทการคิดเงิน"
        Me.lblBilling_Type.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtVat_Inc
        '
        Me.txtVat_Inc.Location = New System.Drawing.Point(125, 106)
        Me.txtVat_Inc.Name = "txtVat_Inc"
        Me.txtVat_Inc.Size = New System.Drawing.Size(151, 20)
        Me.txtVat_Inc.TabIndex = 3
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(458, 123)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(100, 20)
        Me.txtStatus.TabIndex = 6
        Me.txtStatus.Visible = False
        '
        'txtPrice_Unit1
        '
        Me.txtPrice_Unit1.Location = New System.Drawing.Point(458, 149)
        Me.txtPrice_Unit1.Name = "txtPrice_Unit1"
        Me.txtPrice_Unit1.Size = New System.Drawing.Size(100, 20)
        Me.txtPrice_Unit1.TabIndex = 7
        Me.txtPrice_Unit1.Visible = False
        '
        'txtPrice1
        '
        Me.txtPrice1.Location = New System.Drawing.Point(458, 97)
        Me.txtPrice1.Name = "txtPrice1"
        Me.txtPrice1.Size = New System.Drawing.Size(100, 20)
        Me.txtPrice1.TabIndex = 5
        Me.txtPrice1.Visible = False
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(125, 132)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(260, 20)
        Me.txtRemark.TabIndex = 4
        '
        'txtBilling_Date
        '
        Me.txtBilling_Date.Location = New System.Drawing.Point(125, 82)
        Me.txtBilling_Date.Name = "txtBilling_Date"
        Me.txtBilling_Date.Size = New System.Drawing.Size(151, 20)
        Me.txtBilling_Date.TabIndex = 2
        '
        'txtCredit_Term
        '
        Me.txtCredit_Term.Location = New System.Drawing.Point(125, 58)
        Me.txtCredit_Term.Name = "txtCredit_Term"
        Me.txtCredit_Term.Size = New System.Drawing.Size(151, 20)
        Me.txtCredit_Term.TabIndex = 1
        '
        'tabCustomer
        '
        Me.tabCustomer.BackColor = System.Drawing.Color.Transparent
        Me.tabCustomer.Controls.Add(Me.grbContact)
        Me.tabCustomer.Controls.Add(Me.grbCustomer)
        Me.tabCustomer.Location = New System.Drawing.Point(4, 22)
        Me.tabCustomer.Name = "tabCustomer"
        Me.tabCustomer.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCustomer.Size = New System.Drawing.Size(663, 405)
        Me.tabCustomer.TabIndex = 0
        Me.tabCustomer.Text = "ข้อมูลลูกค้า/เจ้าของสินค้า"
        Me.tabCustomer.UseVisualStyleBackColor = True
        '
        'grbContact
        '
        Me.grbContact.Controls.Add(Me.txtBilling_Location)
        Me.grbContact.Controls.Add(Me.txtProvince)
        Me.grbContact.Controls.Add(Me.txtCity)
        Me.grbContact.Controls.Add(Me.cboCountry)
        Me.grbContact.Controls.Add(Me.lblCountry)
        Me.grbContact.Controls.Add(Me.cboCity)
        Me.grbContact.Controls.Add(Me.txtBarcode)
        Me.grbContact.Controls.Add(Me.cboProvince)
        Me.grbContact.Controls.Add(Me.txtZipcode)
        Me.grbContact.Controls.Add(Me.lblContactName2)
        Me.grbContact.Controls.Add(Me.lblZipcode)
        Me.grbContact.Controls.Add(Me.lblBarcode)
        Me.grbContact.Controls.Add(Me.lblCity)
        Me.grbContact.Controls.Add(Me.txtAddress)
        Me.grbContact.Controls.Add(Me.lblProvince)
        Me.grbContact.Controls.Add(Me.lblContactName1)
        Me.grbContact.Controls.Add(Me.lblContactName3)
        Me.grbContact.Controls.Add(Me.lblAddress)
        Me.grbContact.Controls.Add(Me.txtContactName1)
        Me.grbContact.Controls.Add(Me.txtContactName3)
        Me.grbContact.Controls.Add(Me.txtContactName2)
        Me.grbContact.Controls.Add(Me.txtTel)
        Me.grbContact.Controls.Add(Me.lblTel)
        Me.grbContact.Controls.Add(Me.txtEmail)
        Me.grbContact.Controls.Add(Me.lblFax)
        Me.grbContact.Controls.Add(Me.txtFax)
        Me.grbContact.Controls.Add(Me.lblMobile)
        Me.grbContact.Controls.Add(Me.txtMobile)
        Me.grbContact.Controls.Add(Me.lblEmail)
        Me.grbContact.Location = New System.Drawing.Point(15, 146)
        Me.grbContact.Name = "grbContact"
        Me.grbContact.Size = New System.Drawing.Size(631, 238)
        Me.grbContact.TabIndex = 0
        Me.grbContact.TabStop = False
        Me.grbContact.Text = "ที่อยู่ / ข้อมูลการสื่อสาร"
        '
        'txtBilling_Location
        '
        Me.txtBilling_Location.Location = New System.Drawing.Point(375, 88)
        Me.txtBilling_Location.Name = "txtBilling_Location"
        Me.txtBilling_Location.Size = New System.Drawing.Size(147, 20)
        Me.txtBilling_Location.TabIndex = 3
        Me.txtBilling_Location.Visible = False
        '
        'txtProvince
        '
        Me.txtProvince.Location = New System.Drawing.Point(81, 92)
        Me.txtProvince.MaxLength = 100
        Me.txtProvince.Name = "txtProvince"
        Me.txtProvince.Size = New System.Drawing.Size(169, 20)
        Me.txtProvince.TabIndex = 3
        Me.txtProvince.Visible = False
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(82, 117)
        Me.txtCity.MaxLength = 100
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(168, 20)
        Me.txtCity.TabIndex = 5
        Me.txtCity.Visible = False
        '
        'cboCountry
        '
        Me.cboCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(81, 67)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(169, 21)
        Me.cboCountry.TabIndex = 1
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCountry.Location = New System.Drawing.Point(32, 70)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(45, 13)
        Me.lblCountry.TabIndex = 17
        Me.lblCountry.Text = "ประเทศ"
        '
        'cboCity
        '
        Me.cboCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCity.FormattingEnabled = True
        Me.cboCity.Location = New System.Drawing.Point(81, 116)
        Me.cboCity.Name = "cboCity"
        Me.cboCity.Size = New System.Drawing.Size(169, 21)
        Me.cboCity.TabIndex = 4
        '
        'txtBarcode
        '
        Me.txtBarcode.Location = New System.Drawing.Point(375, 212)
        Me.txtBarcode.MaxLength = 100
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(147, 20)
        Me.txtBarcode.TabIndex = 14
        '
        'cboProvince
        '
        Me.cboProvince.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvince.FormattingEnabled = True
        Me.cboProvince.Location = New System.Drawing.Point(81, 91)
        Me.cboProvince.Name = "cboProvince"
        Me.cboProvince.Size = New System.Drawing.Size(169, 21)
        Me.cboProvince.TabIndex = 2
        '
        'txtZipcode
        '
        Me.txtZipcode.Location = New System.Drawing.Point(81, 141)
        Me.txtZipcode.MaxLength = 50
        Me.txtZipcode.Name = "txtZipcode"
        Me.txtZipcode.Size = New System.Drawing.Size(169, 20)
        Me.txtZipcode.TabIndex = 6
        '
        'lblContactName2
        '
        Me.lblContactName2.AutoSize = True
        Me.lblContactName2.Location = New System.Drawing.Point(14, 191)
        Me.lblContactName2.Name = "lblContactName2"
        Me.lblContactName2.Size = New System.Drawing.Size(63, 13)
        Me.lblContactName2.TabIndex = 13
        Me.lblContactName2.Text = "ชื่อผู้ติดต่อ 2"
        '
        'lblZipcode
        '
        Me.lblZipcode.AutoSize = True
        Me.lblZipcode.Location = New System.Drawing.Point(8, 144)
        Me.lblZipcode.Name = "lblZipcode"
        Me.lblZipcode.Size = New System.Drawing.Size(69, 13)
        Me.lblZipcode.TabIndex = 2
        Me.lblZipcode.Text = "รหัสไปรษณีย์"
        '
        'lblBarcode
        '
        Me.lblBarcode.AutoSize = True
        Me.lblBarcode.Location = New System.Drawing.Point(309, 215)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(63, 13)
        Me.lblBarcode.TabIndex = 7
        Me.lblBarcode.Text = "รหัสบาร์โค๊ด"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCity.Location = New System.Drawing.Point(41, 119)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(36, 13)
        Me.lblCity.TabIndex = 2
        Me.lblCity.Text = "อำเภอ"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(81, 18)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(442, 42)
        Me.txtAddress.TabIndex = 0
        '
        'lblProvince
        '
        Me.lblProvince.AutoSize = True
        Me.lblProvince.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProvince.Location = New System.Drawing.Point(39, 95)
        Me.lblProvince.Name = "lblProvince"
        Me.lblProvince.Size = New System.Drawing.Size(38, 13)
        Me.lblProvince.TabIndex = 2
        Me.lblProvince.Text = "จังหวัด"
        '
        'lblContactName1
        '
        Me.lblContactName1.AutoSize = True
        Me.lblContactName1.Location = New System.Drawing.Point(14, 167)
        Me.lblContactName1.Name = "lblContactName1"
        Me.lblContactName1.Size = New System.Drawing.Size(63, 13)
        Me.lblContactName1.TabIndex = 12
        Me.lblContactName1.Text = "ชื่อผู้ติดต่อ 1"
        '
        'lblContactName3
        '
        Me.lblContactName3.AutoSize = True
        Me.lblContactName3.Location = New System.Drawing.Point(14, 215)
        Me.lblContactName3.Name = "lblContactName3"
        Me.lblContactName3.Size = New System.Drawing.Size(63, 13)
        Me.lblContactName3.TabIndex = 11
        Me.lblContactName3.Text = "ชื่อผู้ติดต่อ 3"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(50, 16)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(27, 13)
        Me.lblAddress.TabIndex = 2
        Me.lblAddress.Text = "ที่อยู่"
        '
        'txtContactName1
        '
        Me.txtContactName1.Location = New System.Drawing.Point(81, 164)
        Me.txtContactName1.MaxLength = 100
        Me.txtContactName1.Name = "txtContactName1"
        Me.txtContactName1.Size = New System.Drawing.Size(169, 20)
        Me.txtContactName1.TabIndex = 7
        '
        'txtContactName3
        '
        Me.txtContactName3.Location = New System.Drawing.Point(81, 212)
        Me.txtContactName3.MaxLength = 100
        Me.txtContactName3.Name = "txtContactName3"
        Me.txtContactName3.Size = New System.Drawing.Size(169, 20)
        Me.txtContactName3.TabIndex = 9
        '
        'txtContactName2
        '
        Me.txtContactName2.Location = New System.Drawing.Point(81, 188)
        Me.txtContactName2.MaxLength = 100
        Me.txtContactName2.Name = "txtContactName2"
        Me.txtContactName2.Size = New System.Drawing.Size(169, 20)
        Me.txtContactName2.TabIndex = 8
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(375, 117)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(147, 20)
        Me.txtTel.TabIndex = 10
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(296, 119)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(76, 13)
        Me.lblTel.TabIndex = 9
        Me.lblTel.Text = "เบอร์โทรติดต่อ"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(375, 164)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(147, 20)
        Me.txtEmail.TabIndex = 12
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(330, 191)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(42, 13)
        Me.lblFax.TabIndex = 8
        Me.lblFax.Text = "โทรสาร"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(375, 188)
        Me.txtFax.MaxLength = 100
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(147, 20)
        Me.txtFax.TabIndex = 13
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Location = New System.Drawing.Point(290, 144)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(82, 13)
        Me.lblMobile.TabIndex = 9
        Me.lblMobile.Text = "เบอร์โทรส่วนตัว"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(375, 141)
        Me.txtMobile.MaxLength = 100
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(147, 20)
        Me.txtMobile.TabIndex = 11
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(337, 167)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblEmail.TabIndex = 8
        Me.lblEmail.Text = "E-mail"
        '
        'grbCustomer
        '
        Me.grbCustomer.Controls.Add(Me.txtName2)
        Me.grbCustomer.Controls.Add(Me.lblName2)
        Me.grbCustomer.Controls.Add(Me.txtBranch)
        Me.grbCustomer.Controls.Add(Me.txtTaxID)
        Me.grbCustomer.Controls.Add(Me.lblBranch)
        Me.grbCustomer.Controls.Add(Me.lblTaxID)
        Me.grbCustomer.Controls.Add(Me.cboCustomerType)
        Me.grbCustomer.Controls.Add(Me.cboTitle)
        Me.grbCustomer.Controls.Add(Me.txtName)
        Me.grbCustomer.Controls.Add(Me.txtCustomerID)
        Me.grbCustomer.Controls.Add(Me.lblName)
        Me.grbCustomer.Controls.Add(Me.lblCustomerType)
        Me.grbCustomer.Controls.Add(Me.lblCustomerID)
        Me.grbCustomer.Location = New System.Drawing.Point(15, 8)
        Me.grbCustomer.Name = "grbCustomer"
        Me.grbCustomer.Size = New System.Drawing.Size(631, 132)
        Me.grbCustomer.TabIndex = 0
        Me.grbCustomer.TabStop = False
        Me.grbCustomer.Text = "ชื่อลูกค้า"
        '
        'txtName2
        '
        Me.txtName2.Location = New System.Drawing.Point(156, 73)
        Me.txtName2.MaxLength = 100
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Size = New System.Drawing.Size(366, 20)
        Me.txtName2.TabIndex = 3
        '
        'lblName2
        '
        Me.lblName2.AutoSize = True
        Me.lblName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblName2.Location = New System.Drawing.Point(522, 76)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(71, 13)
        Me.lblName2.TabIndex = 12
        Me.lblName2.Text = "[ภาษาอังกฤษ]"
        '
        'txtBranch
        '
        Me.txtBranch.Location = New System.Drawing.Point(394, 99)
        Me.txtBranch.MaxLength = 50
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.Size = New System.Drawing.Size(128, 20)
        Me.txtBranch.TabIndex = 5
        '
        'txtTaxID
        '
        Me.txtTaxID.Location = New System.Drawing.Point(156, 99)
        Me.txtTaxID.MaxLength = 50
        Me.txtTaxID.Name = "txtTaxID"
        Me.txtTaxID.Size = New System.Drawing.Size(128, 20)
        Me.txtTaxID.TabIndex = 4
        '
        'lblBranch
        '
        Me.lblBranch.AutoSize = True
        Me.lblBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBranch.Location = New System.Drawing.Point(332, 102)
        Me.lblBranch.Name = "lblBranch"
        Me.lblBranch.Size = New System.Drawing.Size(54, 13)
        Me.lblBranch.TabIndex = 6
        Me.lblBranch.Text = "ลำดับสาขา"
        '
        'lblTaxID
        '
        Me.lblTaxID.AutoSize = True
        Me.lblTaxID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTaxID.Location = New System.Drawing.Point(38, 102)
        Me.lblTaxID.Name = "lblTaxID"
        Me.lblTaxID.Size = New System.Drawing.Size(111, 13)
        Me.lblTaxID.TabIndex = 8
        Me.lblTaxID.Text = "เลขประจำตัวผู้เสียภาษี"
        '
        'cboCustomerType
        '
        Me.cboCustomerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomerType.FormattingEnabled = True
        Me.cboCustomerType.Location = New System.Drawing.Point(315, 20)
        Me.cboCustomerType.Name = "cboCustomerType"
        Me.cboCustomerType.Size = New System.Drawing.Size(207, 21)
        Me.cboCustomerType.TabIndex = 0
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.FormattingEnabled = True
        Me.cboTitle.Location = New System.Drawing.Point(81, 46)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(69, 21)
        Me.cboTitle.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(156, 46)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(366, 20)
        Me.txtName.TabIndex = 2
        '
        'txtCustomerID
        '
        Me.txtCustomerID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtCustomerID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCustomerID.Location = New System.Drawing.Point(81, 20)
        Me.txtCustomerID.MaxLength = 50
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.Size = New System.Drawing.Size(169, 20)
        Me.txtCustomerID.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblName.Location = New System.Drawing.Point(14, 49)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(61, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "ชื่อลูกค้า"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCustomerType
        '
        Me.lblCustomerType.AutoSize = True
        Me.lblCustomerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerType.Location = New System.Drawing.Point(262, 23)
        Me.lblCustomerType.Name = "lblCustomerType"
        Me.lblCustomerType.Size = New System.Drawing.Size(50, 13)
        Me.lblCustomerType.TabIndex = 0
        Me.lblCustomerType.Text = "ประเภท"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerID.Location = New System.Drawing.Point(7, 23)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(68, 13)
        Me.lblCustomerID.TabIndex = 0
        Me.lblCustomerID.Text = "รหัสลูกค้า"
        Me.lblCustomerID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDeleteCustomer_Shipp
        '
        Me.btnDeleteCustomer_Shipp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteCustomer_Shipp.Image = My.Resources.Resources.ลบรายการ
        Me.btnDeleteCustomer_Shipp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteCustomer_Shipp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeleteCustomer_Shipp.Location = New System.Drawing.Point(232, 361)
        Me.btnDeleteCustomer_Shipp.Name = "btnDeleteCustomer_Shipp"
        Me.btnDeleteCustomer_Shipp.Size = New System.Drawing.Size(107, 38)
        Me.btnDeleteCustomer_Shipp.TabIndex = 3
        Me.btnDeleteCustomer_Shipp.Text = "ลบ"
        Me.btnDeleteCustomer_Shipp.UseVisualStyleBackColor = True
        '
        'grdCustomer
        '
        Me.grdCustomer.AllowUserToAddRows = False
        Me.grdCustomer.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdCustomer.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdCustomer.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnCustomerID, Me.ColumnName, Me.ColumnAddress, Me.ColumnThaidefinition, Me.ColumnCity, Me.ColCountry, Me.ColumnTel, Me.ColumnMobileTel, Me.ColumnIndex})
        Me.grdCustomer.Location = New System.Drawing.Point(3, 3)
        Me.grdCustomer.Name = "grdCustomer"
        Me.grdCustomer.ReadOnly = True
        Me.grdCustomer.RowHeadersVisible = False
        Me.grdCustomer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomer.Size = New System.Drawing.Size(654, 352)
        Me.grdCustomer.TabIndex = 0
        '
        'ColumnCustomerID
        '
        Me.ColumnCustomerID.HeaderText = "รหัสผู้รับ"
        Me.ColumnCustomerID.MinimumWidth = 120
        Me.ColumnCustomerID.Name = "ColumnCustomerID"
        Me.ColumnCustomerID.ReadOnly = True
        Me.ColumnCustomerID.Width = 120
        '
        'ColumnName
        '
        Me.ColumnName.FillWeight = 150.0!
        Me.ColumnName.HeaderText = "ชื่อผู้รับ"
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.ReadOnly = True
        Me.ColumnName.Width = 150
        '
        'ColumnAddress
        '
        Me.ColumnAddress.HeaderText = "ที่อยู่"
        Me.ColumnAddress.Name = "ColumnAddress"
        Me.ColumnAddress.ReadOnly = True
        '
        'ColumnThaidefinition
        '
        Me.ColumnThaidefinition.HeaderText = "อำเภอ"
        Me.ColumnThaidefinition.Name = "ColumnThaidefinition"
        Me.ColumnThaidefinition.ReadOnly = True
        Me.ColumnThaidefinition.Width = 61
        '
        'ColumnCity
        '
        Me.ColumnCity.HeaderText = "จังหวัด"
        Me.ColumnCity.Name = "ColumnCity"
        Me.ColumnCity.ReadOnly = True
        '
        'ColCountry
        '
        Me.ColCountry.HeaderText = "ประเทศ"
        Me.ColCountry.Name = "ColCountry"
        Me.ColCountry.ReadOnly = True
        '
        'ColumnTel
        '
        Me.ColumnTel.HeaderText = "โทรศัพท์"
        Me.ColumnTel.Name = "ColumnTel"
        Me.ColumnTel.ReadOnly = True
        '
        'ColumnMobileTel
        '
        Me.ColumnMobileTel.HeaderText = "โทรศัพท์ส่วนตัว"
        Me.ColumnMobileTel.Name = "ColumnMobileTel"
        Me.ColumnMobileTel.ReadOnly = True
        Me.ColumnMobileTel.Width = 150
        '
        'ColumnIndex
        '
        Me.ColumnIndex.HeaderText = "Index"
        Me.ColumnIndex.Name = "ColumnIndex"
        Me.ColumnIndex.ReadOnly = True
        Me.ColumnIndex.Visible = False
        '
        'BtnEditCustomer_Shipp
        '
        Me.BtnEditCustomer_Shipp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnEditCustomer_Shipp.Image = My.Resources.Resources.แก้ไขรายการ
        Me.BtnEditCustomer_Shipp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEditCustomer_Shipp.Location = New System.Drawing.Point(119, 361)
        Me.BtnEditCustomer_Shipp.Name = "BtnEditCustomer_Shipp"
        Me.BtnEditCustomer_Shipp.Size = New System.Drawing.Size(107, 38)
        Me.BtnEditCustomer_Shipp.TabIndex = 2
        Me.BtnEditCustomer_Shipp.Text = "แก้ไข"
        Me.BtnEditCustomer_Shipp.UseVisualStyleBackColor = True
        '
        'btnAddCustomer_Shipp
        '
        Me.btnAddCustomer_Shipp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddCustomer_Shipp.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddCustomer_Shipp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddCustomer_Shipp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAddCustomer_Shipp.Location = New System.Drawing.Point(6, 361)
        Me.btnAddCustomer_Shipp.Name = "btnAddCustomer_Shipp"
        Me.btnAddCustomer_Shipp.Size = New System.Drawing.Size(107, 38)
        Me.btnAddCustomer_Shipp.TabIndex = 1
        Me.btnAddCustomer_Shipp.Text = "เพิ่ม"
        Me.btnAddCustomer_Shipp.UseVisualStyleBackColor = True
        '
        'tabCustomer_Info
        '
        Me.tabCustomer_Info.Controls.Add(Me.tabCustomer)
        Me.tabCustomer_Info.Controls.Add(Me.tabBilling)
        Me.tabCustomer_Info.Controls.Add(Me.tabCustomer_Receive_Location)
        Me.tabCustomer_Info.Controls.Add(Me.tabCustomer_Shipping)
        Me.tabCustomer_Info.Controls.Add(Me.tabUserOnline)
        Me.tabCustomer_Info.Location = New System.Drawing.Point(3, 5)
        Me.tabCustomer_Info.Name = "tabCustomer_Info"
        Me.tabCustomer_Info.SelectedIndex = 0
        Me.tabCustomer_Info.Size = New System.Drawing.Size(671, 431)
        Me.tabCustomer_Info.TabIndex = 0
        '
        'tabCustomer_Receive_Location
        '
        Me.tabCustomer_Receive_Location.Controls.Add(Me.btnDeleteCustomer_Shipp)
        Me.tabCustomer_Receive_Location.Controls.Add(Me.grdCustomer)
        Me.tabCustomer_Receive_Location.Controls.Add(Me.BtnEditCustomer_Shipp)
        Me.tabCustomer_Receive_Location.Controls.Add(Me.btnAddCustomer_Shipp)
        Me.tabCustomer_Receive_Location.Location = New System.Drawing.Point(4, 22)
        Me.tabCustomer_Receive_Location.Name = "tabCustomer_Receive_Location"
        Me.tabCustomer_Receive_Location.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCustomer_Receive_Location.Size = New System.Drawing.Size(663, 405)
        Me.tabCustomer_Receive_Location.TabIndex = 7
        Me.tabCustomer_Receive_Location.Text = "สถานที่รับของเข้า"
        Me.tabCustomer_Receive_Location.UseVisualStyleBackColor = True
        '
        'tabCustomer_Shipping
        '
        Me.tabCustomer_Shipping.BackColor = System.Drawing.Color.AntiqueWhite
        Me.tabCustomer_Shipping.Controls.Add(Me.btnDelete_CustomerShipping)
        Me.tabCustomer_Shipping.Controls.Add(Me.btnUpdate_CustomerShipping)
        Me.tabCustomer_Shipping.Controls.Add(Me.btnAdd_CustomerShipping)
        Me.tabCustomer_Shipping.Controls.Add(Me.grdCustomer_Shipping)
        Me.tabCustomer_Shipping.Location = New System.Drawing.Point(4, 22)
        Me.tabCustomer_Shipping.Name = "tabCustomer_Shipping"
        Me.tabCustomer_Shipping.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCustomer_Shipping.Size = New System.Drawing.Size(663, 405)
        Me.tabCustomer_Shipping.TabIndex = 5
        Me.tabCustomer_Shipping.Text = "ลูกค้าบริษัท/ผู้รับสินค้าปลายทาง"
        Me.tabCustomer_Shipping.UseVisualStyleBackColor = True
        '
        'btnDelete_CustomerShipping
        '
        Me.btnDelete_CustomerShipping.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete_CustomerShipping.Enabled = False
        Me.btnDelete_CustomerShipping.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete_CustomerShipping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete_CustomerShipping.Location = New System.Drawing.Point(219, 361)
        Me.btnDelete_CustomerShipping.Name = "btnDelete_CustomerShipping"
        Me.btnDelete_CustomerShipping.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete_CustomerShipping.TabIndex = 7
        Me.btnDelete_CustomerShipping.Text = "ลบ"
        Me.btnDelete_CustomerShipping.UseVisualStyleBackColor = True
        '
        'btnUpdate_CustomerShipping
        '
        Me.btnUpdate_CustomerShipping.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate_CustomerShipping.Enabled = False
        Me.btnUpdate_CustomerShipping.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate_CustomerShipping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate_CustomerShipping.Location = New System.Drawing.Point(113, 361)
        Me.btnUpdate_CustomerShipping.Name = "btnUpdate_CustomerShipping"
        Me.btnUpdate_CustomerShipping.Size = New System.Drawing.Size(100, 38)
        Me.btnUpdate_CustomerShipping.TabIndex = 6
        Me.btnUpdate_CustomerShipping.Text = "แก้ไข"
        Me.btnUpdate_CustomerShipping.UseVisualStyleBackColor = True
        '
        'btnAdd_CustomerShipping
        '
        Me.btnAdd_CustomerShipping.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAdd_CustomerShipping.Enabled = False
        Me.btnAdd_CustomerShipping.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd_CustomerShipping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd_CustomerShipping.Location = New System.Drawing.Point(7, 361)
        Me.btnAdd_CustomerShipping.Name = "btnAdd_CustomerShipping"
        Me.btnAdd_CustomerShipping.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd_CustomerShipping.TabIndex = 5
        Me.btnAdd_CustomerShipping.Text = "เพิ่ม"
        Me.btnAdd_CustomerShipping.UseVisualStyleBackColor = True
        '
        'grdCustomer_Shipping
        '
        Me.grdCustomer_Shipping.AllowUserToAddRows = False
        Me.grdCustomer_Shipping.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdCustomer_Shipping.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdCustomer_Shipping.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdCustomer_Shipping.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomer_Shipping.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomer_Shipping.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCustomerID, Me.col_Title, Me.ColName, Me.col_Str6, Me.ColAddress, Me.ColThaidefinition, Me.ColCity, Me.Col_CusShip_Country, Me.ColTel, Me.ColMobileTel, Me.ColIndex})
        Me.grdCustomer_Shipping.Location = New System.Drawing.Point(6, 6)
        Me.grdCustomer_Shipping.Name = "grdCustomer_Shipping"
        Me.grdCustomer_Shipping.ReadOnly = True
        Me.grdCustomer_Shipping.RowHeadersVisible = False
        Me.grdCustomer_Shipping.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomer_Shipping.Size = New System.Drawing.Size(651, 349)
        Me.grdCustomer_Shipping.TabIndex = 1
        '
        'ColCustomerID
        '
        Me.ColCustomerID.FillWeight = 120.0!
        Me.ColCustomerID.HeaderText = "รหัสลูกค้าบริษัท"
        Me.ColCustomerID.Name = "ColCustomerID"
        Me.ColCustomerID.ReadOnly = True
        Me.ColCustomerID.Width = 120
        '
        'col_Title
        '
        Me.col_Title.HeaderText = "คำนำหน้า"
        Me.col_Title.Name = "col_Title"
        Me.col_Title.ReadOnly = True
        '
        'ColName
        '
        Me.ColName.FillWeight = 134.0!
        Me.ColName.HeaderText = "ชื่อลูกค้าบริษัท (ไทย)"
        Me.ColName.Name = "ColName"
        Me.ColName.ReadOnly = True
        Me.ColName.Width = 147
        '
        'col_Str6
        '
        Me.col_Str6.HeaderText = "ชื่อลูกค้าบริษัท (อังกฤษ)"
        Me.col_Str6.Name = "col_Str6"
        Me.col_Str6.ReadOnly = True
        Me.col_Str6.Width = 150
        '
        'ColAddress
        '
        Me.ColAddress.FillWeight = 180.0!
        Me.ColAddress.HeaderText = "ที่อยู่"
        Me.ColAddress.Name = "ColAddress"
        Me.ColAddress.ReadOnly = True
        Me.ColAddress.Width = 180
        '
        'ColThaidefinition
        '
        Me.ColThaidefinition.HeaderText = "อำเภอ"
        Me.ColThaidefinition.Name = "ColThaidefinition"
        Me.ColThaidefinition.ReadOnly = True
        '
        'ColCity
        '
        Me.ColCity.HeaderText = "จังหวัด"
        Me.ColCity.Name = "ColCity"
        Me.ColCity.ReadOnly = True
        '
        'Col_CusShip_Country
        '
        Me.Col_CusShip_Country.HeaderText = "ประเทศ"
        Me.Col_CusShip_Country.Name = "Col_CusShip_Country"
        Me.Col_CusShip_Country.ReadOnly = True
        '
        'ColTel
        '
        Me.ColTel.HeaderText = "โทรศัพท์"
        Me.ColTel.Name = "ColTel"
        Me.ColTel.ReadOnly = True
        '
        'ColMobileTel
        '
        Me.ColMobileTel.HeaderText = "โทรศัพท์มือถือ"
        Me.ColMobileTel.Name = "ColMobileTel"
        Me.ColMobileTel.ReadOnly = True
        Me.ColMobileTel.Width = 120
        '
        'ColIndex
        '
        Me.ColIndex.HeaderText = "Index"
        Me.ColIndex.Name = "ColIndex"
        Me.ColIndex.ReadOnly = True
        Me.ColIndex.Visible = False
        '
        'tabUserOnline
        '
        Me.tabUserOnline.Controls.Add(Me.grbUser)
        Me.tabUserOnline.Location = New System.Drawing.Point(4, 22)
        Me.tabUserOnline.Name = "tabUserOnline"
        Me.tabUserOnline.Size = New System.Drawing.Size(663, 405)
        Me.tabUserOnline.TabIndex = 6
        Me.tabUserOnline.Text = "User Name/Password (3PL+)"
        Me.tabUserOnline.UseVisualStyleBackColor = True
        '
        'grbUser
        '
        Me.grbUser.Controls.Add(Me.chkStatus)
        Me.grbUser.Controls.Add(Me.btnResetPassword)
        Me.grbUser.Controls.Add(Me.txtPasswdConfirm)
        Me.grbUser.Controls.Add(Me.lblPasswordConfirm)
        Me.grbUser.Controls.Add(Me.txtPasswd)
        Me.grbUser.Controls.Add(Me.lblPasswd)
        Me.grbUser.Controls.Add(Me.txtUserName)
        Me.grbUser.Controls.Add(Me.Label7)
        Me.grbUser.Controls.Add(Me.lblUserName)
        Me.grbUser.Location = New System.Drawing.Point(13, 11)
        Me.grbUser.Name = "grbUser"
        Me.grbUser.Size = New System.Drawing.Size(644, 180)
        Me.grbUser.TabIndex = 0
        Me.grbUser.TabStop = False
        Me.grbUser.Text = "User Name / Password (3PL+)"
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Location = New System.Drawing.Point(203, 119)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(94, 17)
        Me.chkStatus.TabIndex = 7
        Me.chkStatus.Text = "เปิดการใช้งาน"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'btnResetPassword
        '
        Me.btnResetPassword.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnResetPassword.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResetPassword.Location = New System.Drawing.Point(373, 66)
        Me.btnResetPassword.Name = "btnResetPassword"
        Me.btnResetPassword.Size = New System.Drawing.Size(125, 38)
        Me.btnResetPassword.TabIndex = 6
        Me.btnResetPassword.Text = "Reset Password"
        Me.btnResetPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnResetPassword.UseVisualStyleBackColor = True
        '
        'txtPasswdConfirm
        '
        Me.txtPasswdConfirm.Location = New System.Drawing.Point(203, 84)
        Me.txtPasswdConfirm.Name = "txtPasswdConfirm"
        Me.txtPasswdConfirm.Size = New System.Drawing.Size(164, 20)
        Me.txtPasswdConfirm.TabIndex = 5
        Me.txtPasswdConfirm.Text = "123456"
        Me.txtPasswdConfirm.UseSystemPasswordChar = True
        '
        'lblPasswordConfirm
        '
        Me.lblPasswordConfirm.AutoSize = True
        Me.lblPasswordConfirm.Location = New System.Drawing.Point(106, 91)
        Me.lblPasswordConfirm.Name = "lblPasswordConfirm"
        Me.lblPasswordConfirm.Size = New System.Drawing.Size(89, 13)
        Me.lblPasswordConfirm.TabIndex = 4
        Me.lblPasswordConfirm.Text = "ยืนยัน Password "
        '
        'txtPasswd
        '
        Me.txtPasswd.Location = New System.Drawing.Point(203, 57)
        Me.txtPasswd.Name = "txtPasswd"
        Me.txtPasswd.Size = New System.Drawing.Size(164, 20)
        Me.txtPasswd.TabIndex = 3
        Me.txtPasswd.Text = "123456"
        Me.txtPasswd.UseSystemPasswordChar = True
        '
        'lblPasswd
        '
        Me.lblPasswd.AutoSize = True
        Me.lblPasswd.Location = New System.Drawing.Point(142, 60)
        Me.lblPasswd.Name = "lblPasswd"
        Me.lblPasswd.Size = New System.Drawing.Size(53, 13)
        Me.lblPasswd.TabIndex = 2
        Me.lblPasswd.Text = "Password"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(203, 28)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(164, 20)
        Me.txtUserName.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(6, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(319, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "* การทำ Reset Password จะทำให้ Password เปลี่ยนมาเป็น 123456"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(135, 31)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(60, 13)
        Me.lblUserName.TabIndex = 0
        Me.lblUserName.Text = "User Name"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสผู้จัดส่งสินค้า"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 120
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "ชื่อ-สกุล"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 67
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "ที่อยู่"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "อำเภอ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 61
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "จังหวัด"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 61
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "โทรศัพท์"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 61
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "โทรศัพท์มือถือ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "รหัสลูกค้าบริษัท"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.FillWeight = 134.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "ชื่อลูกค้าบริษัท (ไทย)"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 147
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "ที่อยู่"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 180
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "อำเภอ"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 150
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "จังหวัด"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 180
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "โทรศัพท์"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "โทรศัพท์มือถือ"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "โทรศัพท์มือถือ"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 120
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(156, 73)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(366, 20)
        Me.TextBox1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(522, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "[ภาษาอังกฤษ]"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(394, 99)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(128, 20)
        Me.TextBox2.TabIndex = 5
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(156, 99)
        Me.TextBox3.MaxLength = 50
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(128, 20)
        Me.TextBox3.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(332, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "ลำดับสาขา"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "เลขประจำตัวผู้เสียภาษี"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(315, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(207, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(81, 46)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(69, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(156, 46)
        Me.TextBox4.MaxLength = 100
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(366, 20)
        Me.TextBox4.TabIndex = 2
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox5.Location = New System.Drawing.Point(81, 20)
        Me.TextBox5.MaxLength = 50
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(169, 20)
        Me.TextBox5.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ชื่อลูกค้า"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(262, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ประเภท"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "รหัสลูกค้า"
        '
        'frmCustomer_Des
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 516)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.tabCustomer_Info)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer_Des"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายละเอียดลูกค้า/เจ้าของสินค้า"
        Me.tabBilling.ResumeLayout(False)
        Me.tabBilling.PerformLayout()
        Me.tabCustomer.ResumeLayout(False)
        Me.grbContact.ResumeLayout(False)
        Me.grbContact.PerformLayout()
        Me.grbCustomer.ResumeLayout(False)
        Me.grbCustomer.PerformLayout()
        CType(Me.grdCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCustomer_Info.ResumeLayout(False)
        Me.tabCustomer_Receive_Location.ResumeLayout(False)
        Me.tabCustomer_Shipping.ResumeLayout(False)
        CType(Me.grdCustomer_Shipping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUserOnline.ResumeLayout(False)
        Me.grbUser.ResumeLayout(False)
        Me.grbUser.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
