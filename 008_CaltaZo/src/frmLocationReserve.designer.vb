Partial Class frmLocationReserve
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.chkWithdrawType = New System.Windows.Forms.CheckBox
        Me.txtChecker_Name = New System.Windows.Forms.TextBox
        Me.lblApprovede_By = New System.Windows.Forms.Label
        Me.txtApprovede_By = New System.Windows.Forms.TextBox
        Me.lblChecker_Name = New System.Windows.Forms.Label
        Me.lblNote = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.lblASN_No = New System.Windows.Forms.Label
        Me.txtASN_No = New System.Windows.Forms.TextBox
        Me.lblInvoice_No = New System.Windows.Forms.Label
        Me.txtInvoice_No = New System.Windows.Forms.TextBox
        Me.lblSo_No = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.cboContact_Name = New System.Windows.Forms.ComboBox
        Me.btnSeachDepartment = New System.Windows.Forms.Button
        Me.lblHandling_Type = New System.Windows.Forms.Label
        Me.txt201 = New System.Windows.Forms.TextBox
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.txt200 = New System.Windows.Forms.TextBox
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.lblRef_No5 = New System.Windows.Forms.Label
        Me.lblWithDraw_no = New System.Windows.Forms.Label
        Me.lblWithDraw_Date = New System.Windows.Forms.Label
        Me.btnselectWithdraw = New System.Windows.Forms.Button
        Me.btnShipper = New System.Windows.Forms.Button
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.lblWithDraw_Type = New System.Windows.Forms.Label
        Me.txtShipper_Name = New System.Windows.Forms.TextBox
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.txtFromwithdraw = New System.Windows.Forms.TextBox
        Me.txtWithdraw_No = New System.Windows.Forms.TextBox
        Me.txtShipper_ID = New System.Windows.Forms.TextBox
        Me.lblfromWitdraw = New System.Windows.Forms.Label
        Me.txtConsignee_ID = New System.Windows.Forms.TextBox
        Me.lblShipper = New System.Windows.Forms.Label
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.dtpWithdraw_Date = New System.Windows.Forms.DateTimePicker
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.txt100 = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txt101 = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.lblComment = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.txtSku_Name = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.btnSeachSku = New System.Windows.Forms.Button
        Me.lblSku = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox
        Me.txtRef_No3 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtRef_No4 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtReserve_No = New System.Windows.Forms.TextBox
        Me.dtpReserve = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtRef_No5 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtRef_No2 = New System.Windows.Forms.TextBox
        Me.txtRef_No1 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtDepth_End = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtLevel_End = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRow_End = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkWarehouse = New System.Windows.Forms.CheckBox
        Me.chkRoom = New System.Windows.Forms.CheckBox
        Me.chkZone = New System.Windows.Forms.CheckBox
        Me.chkLocationType = New System.Windows.Forms.CheckBox
        Me.chkLock = New System.Windows.Forms.CheckBox
        Me.chkDepth = New System.Windows.Forms.CheckBox
        Me.chkLevel = New System.Windows.Forms.CheckBox
        Me.chkRow = New System.Windows.Forms.CheckBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cbLocationType = New System.Windows.Forms.ComboBox
        Me.txtDepth = New System.Windows.Forms.TextBox
        Me.txtLevel = New System.Windows.Forms.TextBox
        Me.cbWarehouse = New System.Windows.Forms.ComboBox
        Me.txtRow = New System.Windows.Forms.TextBox
        Me.cbRoom = New System.Windows.Forms.ComboBox
        Me.cbZone = New System.Windows.Forms.ComboBox
        Me.txtLock = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.grdLocation_R = New System.Windows.Forms.DataGridView
        Me.col_Location_Index_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Alias_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Warehouse_Index_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Warehouse_des_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Room_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Lock_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Row_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Depth_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Zone_des_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Action_Id_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_LocationType_des_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblcount_R = New System.Windows.Forms.Label
        Me.lblcount_L = New System.Windows.Forms.Label
        Me.btnLocationShift_L = New System.Windows.Forms.Button
        Me.btnLocationShiftAll_R = New System.Windows.Forms.Button
        Me.btnLocationShift_R = New System.Windows.Forms.Button
        Me.btnLocationShiftAll_L = New System.Windows.Forms.Button
        Me.grdLocation_L = New System.Windows.Forms.DataGridView
        Me.col_Location_Index_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Alias_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Warehouse_Index_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Warehouse_des_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Room_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Lock_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Row_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Depth_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Zone_des_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Action_Id_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_LocationType_des_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSave = New System.Windows.Forms.Button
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
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grdLocation_R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLocation_L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Image = My.Resources.Resources.ออกจากระบบ
        Me.Btn_Exit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Exit.Location = New System.Drawing.Point(882, 652)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(107, 37)
        Me.Btn_Exit.TabIndex = 3
        Me.Btn_Exit.Text = "ออก"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'chkWithdrawType
        '
        Me.chkWithdrawType.AutoSize = True
        Me.chkWithdrawType.Location = New System.Drawing.Point(115, 185)
        Me.chkWithdrawType.Name = "chkWithdrawType"
        Me.chkWithdrawType.Size = New System.Drawing.Size(136, 17)
        Me.chkWithdrawType.TabIndex = 30
        Me.chkWithdrawType.Text = "เบิกปรับ Stock ส่วนต่าง"
        Me.chkWithdrawType.UseVisualStyleBackColor = True
        Me.chkWithdrawType.Visible = False
        '
        'txtChecker_Name
        '
        Me.txtChecker_Name.Location = New System.Drawing.Point(115, 154)
        Me.txtChecker_Name.Name = "txtChecker_Name"
        Me.txtChecker_Name.Size = New System.Drawing.Size(133, 20)
        Me.txtChecker_Name.TabIndex = 25
        '
        'lblApprovede_By
        '
        Me.lblApprovede_By.Location = New System.Drawing.Point(271, 155)
        Me.lblApprovede_By.Name = "lblApprovede_By"
        Me.lblApprovede_By.Size = New System.Drawing.Size(75, 15)
        Me.lblApprovede_By.TabIndex = 26
        Me.lblApprovede_By.Text = "อนุมัติโดย"
        Me.lblApprovede_By.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtApprovede_By
        '
        Me.txtApprovede_By.Location = New System.Drawing.Point(347, 154)
        Me.txtApprovede_By.Name = "txtApprovede_By"
        Me.txtApprovede_By.Size = New System.Drawing.Size(140, 20)
        Me.txtApprovede_By.TabIndex = 27
        '
        'lblChecker_Name
        '
        Me.lblChecker_Name.Location = New System.Drawing.Point(11, 153)
        Me.lblChecker_Name.Name = "lblChecker_Name"
        Me.lblChecker_Name.Size = New System.Drawing.Size(98, 18)
        Me.lblChecker_Name.TabIndex = 24
        Me.lblChecker_Name.Text = "ผู้ตรวจ (Checker)"
        Me.lblChecker_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(559, 108)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(47, 14)
        Me.lblNote.TabIndex = 47
        Me.lblNote.Text = "Note"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(615, 106)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(355, 20)
        Me.txtNote.TabIndex = 48
        '
        'lblASN_No
        '
        Me.lblASN_No.Location = New System.Drawing.Point(251, 185)
        Me.lblASN_No.Name = "lblASN_No"
        Me.lblASN_No.Size = New System.Drawing.Size(90, 13)
        Me.lblASN_No.TabIndex = 28
        Me.lblASN_No.Text = "เลขที่ ASN"
        Me.lblASN_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblASN_No.Visible = False
        '
        'txtASN_No
        '
        Me.txtASN_No.Location = New System.Drawing.Point(347, 182)
        Me.txtASN_No.Multiline = True
        Me.txtASN_No.Name = "txtASN_No"
        Me.txtASN_No.Size = New System.Drawing.Size(140, 20)
        Me.txtASN_No.TabIndex = 29
        Me.txtASN_No.Visible = False
        '
        'lblInvoice_No
        '
        Me.lblInvoice_No.Location = New System.Drawing.Point(736, 83)
        Me.lblInvoice_No.Name = "lblInvoice_No"
        Me.lblInvoice_No.Size = New System.Drawing.Size(117, 13)
        Me.lblInvoice_No.TabIndex = 45
        Me.lblInvoice_No.Text = "เลขที่ Invoice"
        Me.lblInvoice_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvoice_No
        '
        Me.txtInvoice_No.Location = New System.Drawing.Point(858, 80)
        Me.txtInvoice_No.Multiline = True
        Me.txtInvoice_No.Name = "txtInvoice_No"
        Me.txtInvoice_No.Size = New System.Drawing.Size(112, 20)
        Me.txtInvoice_No.TabIndex = 46
        '
        'lblSo_No
        '
        Me.lblSo_No.Location = New System.Drawing.Point(493, 84)
        Me.lblSo_No.Name = "lblSo_No"
        Me.lblSo_No.Size = New System.Drawing.Size(117, 13)
        Me.lblSo_No.TabIndex = 37
        Me.lblSo_No.Text = "เลขที่ SO"
        Me.lblSo_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContact
        '
        Me.lblContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblContact.Location = New System.Drawing.Point(267, 34)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(79, 13)
        Me.lblContact.TabIndex = 6
        Me.lblContact.Text = "ผู้ติดต่อ"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboContact_Name
        '
        Me.cboContact_Name.FormattingEnabled = True
        Me.cboContact_Name.Location = New System.Drawing.Point(347, 32)
        Me.cboContact_Name.Name = "cboContact_Name"
        Me.cboContact_Name.Size = New System.Drawing.Size(140, 21)
        Me.cboContact_Name.TabIndex = 7
        '
        'btnSeachDepartment
        '
        Me.btnSeachDepartment.Location = New System.Drawing.Point(198, 104)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachDepartment.TabIndex = 18
        Me.btnSeachDepartment.Text = "..."
        Me.btnSeachDepartment.UseVisualStyleBackColor = True
        '
        'lblHandling_Type
        '
        Me.lblHandling_Type.AutoSize = True
        Me.lblHandling_Type.Location = New System.Drawing.Point(763, 58)
        Me.lblHandling_Type.Name = "lblHandling_Type"
        Me.lblHandling_Type.Size = New System.Drawing.Size(89, 13)
        Me.lblHandling_Type.TabIndex = 43
        Me.lblHandling_Type.Text = "ประเภท Handling"
        '
        'txt201
        '
        Me.txt201.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txt201.Location = New System.Drawing.Point(225, 105)
        Me.txt201.Name = "txt201"
        Me.txt201.ReadOnly = True
        Me.txt201.Size = New System.Drawing.Size(262, 20)
        Me.txt201.TabIndex = 19
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(858, 54)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(112, 21)
        Me.cboType.TabIndex = 44
        '
        'txt200
        '
        Me.txt200.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txt200.Location = New System.Drawing.Point(115, 105)
        Me.txt200.Name = "txt200"
        Me.txt200.ReadOnly = True
        Me.txt200.Size = New System.Drawing.Size(81, 20)
        Me.txt200.TabIndex = 17
        '
        'lblDepartment
        '
        Me.lblDepartment.Location = New System.Drawing.Point(25, 109)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(87, 13)
        Me.lblDepartment.TabIndex = 16
        Me.lblDepartment.Text = "แผนก"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No5
        '
        Me.lblRef_No5.Location = New System.Drawing.Point(737, 32)
        Me.lblRef_No5.Name = "lblRef_No5"
        Me.lblRef_No5.Size = New System.Drawing.Size(115, 13)
        Me.lblRef_No5.TabIndex = 41
        Me.lblRef_No5.Text = "เลขที่ใบคุมรถ"
        Me.lblRef_No5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWithDraw_no
        '
        Me.lblWithDraw_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWithDraw_no.Location = New System.Drawing.Point(30, 12)
        Me.lblWithDraw_no.Name = "lblWithDraw_no"
        Me.lblWithDraw_no.Size = New System.Drawing.Size(79, 13)
        Me.lblWithDraw_no.TabIndex = 0
        Me.lblWithDraw_no.Text = "เลขที่ใบเบิก" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblWithDraw_no.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWithDraw_Date
        '
        Me.lblWithDraw_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWithDraw_Date.Location = New System.Drawing.Point(30, 37)
        Me.lblWithDraw_Date.Name = "lblWithDraw_Date"
        Me.lblWithDraw_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblWithDraw_Date.TabIndex = 4
        Me.lblWithDraw_Date.Text = "วันที่เบิก"
        Me.lblWithDraw_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnselectWithdraw
        '
        Me.btnselectWithdraw.Location = New System.Drawing.Point(698, 187)
        Me.btnselectWithdraw.Name = "btnselectWithdraw"
        Me.btnselectWithdraw.Size = New System.Drawing.Size(24, 23)
        Me.btnselectWithdraw.TabIndex = 22
        Me.btnselectWithdraw.Text = "..."
        Me.btnselectWithdraw.UseVisualStyleBackColor = True
        Me.btnselectWithdraw.Visible = False
        '
        'btnShipper
        '
        Me.btnShipper.Location = New System.Drawing.Point(198, 127)
        Me.btnShipper.Name = "btnShipper"
        Me.btnShipper.Size = New System.Drawing.Size(24, 23)
        Me.btnShipper.TabIndex = 22
        Me.btnShipper.Text = "..."
        Me.btnShipper.UseVisualStyleBackColor = True
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(198, 81)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 14
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'lblWithDraw_Type
        '
        Me.lblWithDraw_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWithDraw_Type.Location = New System.Drawing.Point(248, 10)
        Me.lblWithDraw_Type.Name = "lblWithDraw_Type"
        Me.lblWithDraw_Type.Size = New System.Drawing.Size(98, 15)
        Me.lblWithDraw_Type.TabIndex = 2
        Me.lblWithDraw_Type.Text = "ประเภทการเบิก"
        Me.lblWithDraw_Type.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShipper_Name
        '
        Me.txtShipper_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtShipper_Name.Location = New System.Drawing.Point(225, 129)
        Me.txtShipper_Name.Name = "txtShipper_Name"
        Me.txtShipper_Name.ReadOnly = True
        Me.txtShipper_Name.Size = New System.Drawing.Size(262, 20)
        Me.txtShipper_Name.TabIndex = 23
        Me.txtShipper_Name.TabStop = False
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Name.Location = New System.Drawing.Point(225, 82)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(262, 20)
        Me.txtConsignee_Name.TabIndex = 15
        Me.txtConsignee_Name.TabStop = False
        '
        'txtFromwithdraw
        '
        Me.txtFromwithdraw.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFromwithdraw.Location = New System.Drawing.Point(615, 189)
        Me.txtFromwithdraw.Name = "txtFromwithdraw"
        Me.txtFromwithdraw.ReadOnly = True
        Me.txtFromwithdraw.Size = New System.Drawing.Size(81, 20)
        Me.txtFromwithdraw.TabIndex = 21
        Me.txtFromwithdraw.TabStop = False
        Me.txtFromwithdraw.Visible = False
        '
        'txtWithdraw_No
        '
        Me.txtWithdraw_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtWithdraw_No.ForeColor = System.Drawing.Color.White
        Me.txtWithdraw_No.Location = New System.Drawing.Point(115, 8)
        Me.txtWithdraw_No.Name = "txtWithdraw_No"
        Me.txtWithdraw_No.Size = New System.Drawing.Size(133, 20)
        Me.txtWithdraw_No.TabIndex = 1
        '
        'txtShipper_ID
        '
        Me.txtShipper_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtShipper_ID.Location = New System.Drawing.Point(115, 129)
        Me.txtShipper_ID.Name = "txtShipper_ID"
        Me.txtShipper_ID.ReadOnly = True
        Me.txtShipper_ID.Size = New System.Drawing.Size(81, 20)
        Me.txtShipper_ID.TabIndex = 21
        Me.txtShipper_ID.TabStop = False
        '
        'lblfromWitdraw
        '
        Me.lblfromWitdraw.Location = New System.Drawing.Point(528, 191)
        Me.lblfromWitdraw.Name = "lblfromWitdraw"
        Me.lblfromWitdraw.Size = New System.Drawing.Size(83, 17)
        Me.lblfromWitdraw.TabIndex = 20
        Me.lblfromWitdraw.Text = "จากใบเบิกเลขที่"
        Me.lblfromWitdraw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblfromWitdraw.Visible = False
        '
        'txtConsignee_ID
        '
        Me.txtConsignee_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_ID.Location = New System.Drawing.Point(115, 82)
        Me.txtConsignee_ID.Name = "txtConsignee_ID"
        Me.txtConsignee_ID.ReadOnly = True
        Me.txtConsignee_ID.Size = New System.Drawing.Size(81, 20)
        Me.txtConsignee_ID.TabIndex = 13
        Me.txtConsignee_ID.TabStop = False
        '
        'lblShipper
        '
        Me.lblShipper.Location = New System.Drawing.Point(28, 131)
        Me.lblShipper.Name = "lblShipper"
        Me.lblShipper.Size = New System.Drawing.Size(83, 17)
        Me.lblShipper.TabIndex = 20
        Me.lblShipper.Text = "Shipper (ผู้ขาย)"
        Me.lblShipper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblConsignee
        '
        Me.lblConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblConsignee.Location = New System.Drawing.Point(0, 82)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(111, 18)
        Me.lblConsignee.TabIndex = 12
        Me.lblConsignee.Text = "ผู้รับ "
        Me.lblConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpWithdraw_Date
        '
        Me.dtpWithdraw_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpWithdraw_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWithdraw_Date.Location = New System.Drawing.Point(115, 33)
        Me.dtpWithdraw_Date.Name = "dtpWithdraw_Date"
        Me.dtpWithdraw_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpWithdraw_Date.TabIndex = 5
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(24, 61)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomer.TabIndex = 8
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(347, 8)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(140, 21)
        Me.cboDocumentType.TabIndex = 3
        '
        'txt100
        '
        Me.txt100.BackColor = System.Drawing.Color.Yellow
        Me.txt100.Location = New System.Drawing.Point(115, 58)
        Me.txt100.Name = "txt100"
        Me.txt100.ReadOnly = True
        Me.txt100.Size = New System.Drawing.Size(81, 20)
        Me.txt100.TabIndex = 9
        Me.txt100.TabStop = False
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(615, 129)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(355, 58)
        Me.txtComment.TabIndex = 50
        '
        'txt101
        '
        Me.txt101.BackColor = System.Drawing.Color.Yellow
        Me.txt101.Location = New System.Drawing.Point(225, 58)
        Me.txt101.Name = "txt101"
        Me.txt101.ReadOnly = True
        Me.txt101.Size = New System.Drawing.Size(262, 20)
        Me.txt101.TabIndex = 11
        Me.txt101.TabStop = False
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(198, 57)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 10
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(531, 131)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(79, 13)
        Me.lblComment.TabIndex = 49
        Me.lblComment.Text = "หมายเหตุ"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtLot)
        Me.GroupBox1.Controls.Add(Me.txtSku_Name)
        Me.GroupBox1.Controls.Add(Me.txtSKU_ID)
        Me.GroupBox1.Controls.Add(Me.btnSeachSku)
        Me.GroupBox1.Controls.Add(Me.lblSku)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txtDepartment_Name)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtDepartment_Id)
        Me.GroupBox1.Controls.Add(Me.txtRef_No3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtRef_No4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtReserve_No)
        Me.GroupBox1.Controls.Add(Me.dtpReserve)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox1.Controls.Add(Me.txtRemark)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.txtRef_No5)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txtRef_No2)
        Me.GroupBox1.Controls.Add(Me.txtRef_No1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(969, 181)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "รายละเอียดใบจองตำแหน่ง"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Batch"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(97, 128)
        Me.txtLot.Multiline = True
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(196, 20)
        Me.txtLot.TabIndex = 6
        '
        'txtSku_Name
        '
        Me.txtSku_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Name.Location = New System.Drawing.Point(208, 102)
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.ReadOnly = True
        Me.txtSku_Name.Size = New System.Drawing.Size(261, 20)
        Me.txtSku_Name.TabIndex = 101
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.White
        Me.txtSKU_ID.Location = New System.Drawing.Point(97, 102)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(82, 20)
        Me.txtSKU_ID.TabIndex = 4
        '
        'btnSeachSku
        '
        Me.btnSeachSku.Location = New System.Drawing.Point(181, 100)
        Me.btnSeachSku.Name = "btnSeachSku"
        Me.btnSeachSku.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSku.TabIndex = 5
        Me.btnSeachSku.Text = "..."
        Me.btnSeachSku.UseVisualStyleBackColor = True
        '
        'lblSku
        '
        Me.lblSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSku.Location = New System.Drawing.Point(23, 105)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(68, 13)
        Me.lblSku.TabIndex = 99
        Me.lblSku.Text = "สินค้า/SKU"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(181, 155)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_Name.Location = New System.Drawing.Point(207, 155)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.ReadOnly = True
        Me.txtDepartment_Name.Size = New System.Drawing.Size(262, 20)
        Me.txtDepartment_Name.TabIndex = 70
        Me.txtDepartment_Name.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(475, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 13)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "เอกสารอ้างอิง3"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDepartment_Id
        '
        Me.txtDepartment_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_Id.Location = New System.Drawing.Point(97, 155)
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.ReadOnly = True
        Me.txtDepartment_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtDepartment_Id.TabIndex = 7
        Me.txtDepartment_Id.Visible = False
        '
        'txtRef_No3
        '
        Me.txtRef_No3.Location = New System.Drawing.Point(598, 73)
        Me.txtRef_No3.Multiline = True
        Me.txtRef_No3.Name = "txtRef_No3"
        Me.txtRef_No3.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No3.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(7, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "แผนก"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(724, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 14)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "เอกสารอ้างอิง4"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No4
        '
        Me.txtRef_No4.Location = New System.Drawing.Point(841, 20)
        Me.txtRef_No4.Multiline = True
        Me.txtRef_No4.Name = "txtRef_No4"
        Me.txtRef_No4.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No4.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(473, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(119, 13)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "เอกสารอ้างอิง1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(473, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(119, 13)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "เอกสารอ้างอิง2"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(720, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 13)
        Me.Label13.TabIndex = 89
        Me.Label13.Text = "เอกสารอ้างอิง5"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 13)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "เลขที่ใบจอง"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 13)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "วันจอง"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReserve_No
        '
        Me.txtReserve_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtReserve_No.ForeColor = System.Drawing.Color.White
        Me.txtReserve_No.Location = New System.Drawing.Point(98, 23)
        Me.txtReserve_No.Name = "txtReserve_No"
        Me.txtReserve_No.Size = New System.Drawing.Size(195, 20)
        Me.txtReserve_No.TabIndex = 0
        '
        'dtpReserve
        '
        Me.dtpReserve.CustomFormat = "dd/MM/yyyy"
        Me.dtpReserve.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserve.Location = New System.Drawing.Point(98, 48)
        Me.dtpReserve.Name = "dtpReserve"
        Me.dtpReserve.Size = New System.Drawing.Size(195, 20)
        Me.dtpReserve.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(7, 76)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 13)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "ลูกค้า"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(98, 73)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtCustomer_Id.TabIndex = 2
        Me.txtCustomer_Id.TabStop = False
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(598, 99)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(355, 78)
        Me.txtRemark.TabIndex = 14
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(208, 73)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(261, 20)
        Me.txtCustomer_Name.TabIndex = 62
        Me.txtCustomer_Name.TabStop = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(181, 72)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 23)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txtRef_No5
        '
        Me.txtRef_No5.Location = New System.Drawing.Point(841, 43)
        Me.txtRef_No5.Name = "txtRef_No5"
        Me.txtRef_No5.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No5.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(513, 102)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 13)
        Me.Label20.TabIndex = 97
        Me.Label20.Text = "หมายเหตุ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No2
        '
        Me.txtRef_No2.Location = New System.Drawing.Point(598, 48)
        Me.txtRef_No2.Name = "txtRef_No2"
        Me.txtRef_No2.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No2.TabIndex = 10
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Location = New System.Drawing.Point(598, 23)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No1.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtDepth_End)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtLevel_End)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtRow_End)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.chkWarehouse)
        Me.GroupBox2.Controls.Add(Me.chkRoom)
        Me.GroupBox2.Controls.Add(Me.chkZone)
        Me.GroupBox2.Controls.Add(Me.chkLocationType)
        Me.GroupBox2.Controls.Add(Me.chkLock)
        Me.GroupBox2.Controls.Add(Me.chkDepth)
        Me.GroupBox2.Controls.Add(Me.chkLevel)
        Me.GroupBox2.Controls.Add(Me.chkRow)
        Me.GroupBox2.Controls.Add(Me.btnSearch)
        Me.GroupBox2.Controls.Add(Me.cbLocationType)
        Me.GroupBox2.Controls.Add(Me.txtDepth)
        Me.GroupBox2.Controls.Add(Me.txtLevel)
        Me.GroupBox2.Controls.Add(Me.cbWarehouse)
        Me.GroupBox2.Controls.Add(Me.txtRow)
        Me.GroupBox2.Controls.Add(Me.cbRoom)
        Me.GroupBox2.Controls.Add(Me.cbZone)
        Me.GroupBox2.Controls.Add(Me.txtLock)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 199)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(969, 131)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ค้นหาตำแหน่ง"
        '
        'txtDepth_End
        '
        Me.txtDepth_End.Enabled = False
        Me.txtDepth_End.Location = New System.Drawing.Point(633, 71)
        Me.txtDepth_End.MaxLength = 100
        Me.txtDepth_End.Name = "txtDepth_End"
        Me.txtDepth_End.Size = New System.Drawing.Size(47, 20)
        Me.txtDepth_End.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(608, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "ถึง"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLevel_End
        '
        Me.txtLevel_End.Enabled = False
        Me.txtLevel_End.Location = New System.Drawing.Point(633, 46)
        Me.txtLevel_End.MaxLength = 100
        Me.txtLevel_End.Name = "txtLevel_End"
        Me.txtLevel_End.Size = New System.Drawing.Size(47, 20)
        Me.txtLevel_End.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(608, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "ถึง"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRow_End
        '
        Me.txtRow_End.Enabled = False
        Me.txtRow_End.Location = New System.Drawing.Point(633, 19)
        Me.txtRow_End.MaxLength = 100
        Me.txtRow_End.Name = "txtRow_End"
        Me.txtRow_End.Size = New System.Drawing.Size(47, 20)
        Me.txtRow_End.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(608, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "ถึง"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkWarehouse
        '
        Me.chkWarehouse.AutoSize = True
        Me.chkWarehouse.Location = New System.Drawing.Point(24, 22)
        Me.chkWarehouse.Name = "chkWarehouse"
        Me.chkWarehouse.Size = New System.Drawing.Size(70, 17)
        Me.chkWarehouse.TabIndex = 0
        Me.chkWarehouse.Text = "คลังสินค้า"
        Me.chkWarehouse.UseVisualStyleBackColor = True
        '
        'chkRoom
        '
        Me.chkRoom.AutoSize = True
        Me.chkRoom.Location = New System.Drawing.Point(24, 48)
        Me.chkRoom.Name = "chkRoom"
        Me.chkRoom.Size = New System.Drawing.Size(44, 17)
        Me.chkRoom.TabIndex = 2
        Me.chkRoom.Text = "ห้อง"
        Me.chkRoom.UseVisualStyleBackColor = True
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.Location = New System.Drawing.Point(24, 73)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(46, 17)
        Me.chkZone.TabIndex = 4
        Me.chkZone.Text = "โซน"
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'chkLocationType
        '
        Me.chkLocationType.AutoSize = True
        Me.chkLocationType.Location = New System.Drawing.Point(24, 99)
        Me.chkLocationType.Name = "chkLocationType"
        Me.chkLocationType.Size = New System.Drawing.Size(108, 17)
        Me.chkLocationType.TabIndex = 6
        Me.chkLocationType.Text = "ประเภทตำาแหน่ง"
        Me.chkLocationType.UseVisualStyleBackColor = True
        '
        'chkLock
        '
        Me.chkLock.AutoSize = True
        Me.chkLock.Location = New System.Drawing.Point(495, 98)
        Me.chkLock.Name = "chkLock"
        Me.chkLock.Size = New System.Drawing.Size(45, 17)
        Me.chkLock.TabIndex = 17
        Me.chkLock.Text = "ล๊อค"
        Me.chkLock.UseVisualStyleBackColor = True
        '
        'chkDepth
        '
        Me.chkDepth.AutoSize = True
        Me.chkDepth.Location = New System.Drawing.Point(495, 72)
        Me.chkDepth.Name = "chkDepth"
        Me.chkDepth.Size = New System.Drawing.Size(39, 17)
        Me.chkDepth.TabIndex = 14
        Me.chkDepth.Text = "ลึก"
        Me.chkDepth.UseVisualStyleBackColor = True
        '
        'chkLevel
        '
        Me.chkLevel.AutoSize = True
        Me.chkLevel.Location = New System.Drawing.Point(495, 48)
        Me.chkLevel.Name = "chkLevel"
        Me.chkLevel.Size = New System.Drawing.Size(48, 17)
        Me.chkLevel.TabIndex = 11
        Me.chkLevel.Text = "ชั้นที่"
        Me.chkLevel.UseVisualStyleBackColor = True
        '
        'chkRow
        '
        Me.chkRow.AutoSize = True
        Me.chkRow.Location = New System.Drawing.Point(495, 22)
        Me.chkRow.Name = "chkRow"
        Me.chkRow.Size = New System.Drawing.Size(54, 17)
        Me.chkRow.TabIndex = 8
        Me.chkRow.Text = "แถวที่"
        Me.chkRow.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(863, 15)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 19
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cbLocationType
        '
        Me.cbLocationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocationType.Enabled = False
        Me.cbLocationType.FormattingEnabled = True
        Me.cbLocationType.Location = New System.Drawing.Point(145, 96)
        Me.cbLocationType.Name = "cbLocationType"
        Me.cbLocationType.Size = New System.Drawing.Size(248, 21)
        Me.cbLocationType.TabIndex = 7
        '
        'txtDepth
        '
        Me.txtDepth.Enabled = False
        Me.txtDepth.Location = New System.Drawing.Point(555, 71)
        Me.txtDepth.MaxLength = 100
        Me.txtDepth.Name = "txtDepth"
        Me.txtDepth.Size = New System.Drawing.Size(47, 20)
        Me.txtDepth.TabIndex = 15
        '
        'txtLevel
        '
        Me.txtLevel.Enabled = False
        Me.txtLevel.Location = New System.Drawing.Point(555, 45)
        Me.txtLevel.MaxLength = 100
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.Size = New System.Drawing.Size(47, 20)
        Me.txtLevel.TabIndex = 12
        '
        'cbWarehouse
        '
        Me.cbWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWarehouse.Enabled = False
        Me.cbWarehouse.FormattingEnabled = True
        Me.cbWarehouse.Location = New System.Drawing.Point(145, 19)
        Me.cbWarehouse.Name = "cbWarehouse"
        Me.cbWarehouse.Size = New System.Drawing.Size(248, 21)
        Me.cbWarehouse.TabIndex = 1
        '
        'txtRow
        '
        Me.txtRow.Enabled = False
        Me.txtRow.Location = New System.Drawing.Point(555, 19)
        Me.txtRow.MaxLength = 100
        Me.txtRow.Name = "txtRow"
        Me.txtRow.Size = New System.Drawing.Size(47, 20)
        Me.txtRow.TabIndex = 9
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.Enabled = False
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Location = New System.Drawing.Point(145, 46)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(248, 21)
        Me.cbRoom.TabIndex = 3
        '
        'cbZone
        '
        Me.cbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZone.Enabled = False
        Me.cbZone.FormattingEnabled = True
        Me.cbZone.Location = New System.Drawing.Point(145, 70)
        Me.cbZone.Name = "cbZone"
        Me.cbZone.Size = New System.Drawing.Size(248, 21)
        Me.cbZone.TabIndex = 5
        '
        'txtLock
        '
        Me.txtLock.Enabled = False
        Me.txtLock.Location = New System.Drawing.Point(555, 97)
        Me.txtLock.MaxLength = 100
        Me.txtLock.Name = "txtLock"
        Me.txtLock.Size = New System.Drawing.Size(248, 20)
        Me.txtLock.TabIndex = 18
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.grdLocation_R)
        Me.GroupBox3.Controls.Add(Me.lblcount_R)
        Me.GroupBox3.Controls.Add(Me.lblcount_L)
        Me.GroupBox3.Controls.Add(Me.btnLocationShift_L)
        Me.GroupBox3.Controls.Add(Me.btnLocationShiftAll_R)
        Me.GroupBox3.Controls.Add(Me.btnLocationShift_R)
        Me.GroupBox3.Controls.Add(Me.btnLocationShiftAll_L)
        Me.GroupBox3.Controls.Add(Me.grdLocation_L)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 336)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(969, 310)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "รายการตำแหน่งจอง"
        '
        'grdLocation_R
        '
        Me.grdLocation_R.AllowUserToAddRows = False
        Me.grdLocation_R.BackgroundColor = System.Drawing.Color.White
        Me.grdLocation_R.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLocation_R.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Location_Index_R, Me.col_Location_Alias_R, Me.col_Warehouse_Index_R, Me.col_Warehouse_des_R, Me.col_Room_R, Me.col_Lock_R, Me.col_Row_R, Me.col_Depth_R, Me.col_Zone_des_R, Me.col_Action_Id_R, Me.col_LocationType_des_R})
        Me.grdLocation_R.Location = New System.Drawing.Point(541, 19)
        Me.grdLocation_R.Name = "grdLocation_R"
        Me.grdLocation_R.ReadOnly = True
        Me.grdLocation_R.Size = New System.Drawing.Size(399, 268)
        Me.grdLocation_R.TabIndex = 62
        '
        'col_Location_Index_R
        '
        Me.col_Location_Index_R.DataPropertyName = "Location_Index"
        Me.col_Location_Index_R.HeaderText = "Location_Index_R"
        Me.col_Location_Index_R.Name = "col_Location_Index_R"
        Me.col_Location_Index_R.ReadOnly = True
        Me.col_Location_Index_R.Visible = False
        '
        'col_Location_Alias_R
        '
        Me.col_Location_Alias_R.DataPropertyName = "Location_Alias"
        Me.col_Location_Alias_R.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias_R.Name = "col_Location_Alias_R"
        Me.col_Location_Alias_R.ReadOnly = True
        '
        'col_Warehouse_Index_R
        '
        Me.col_Warehouse_Index_R.DataPropertyName = "Warehouse_Index"
        Me.col_Warehouse_Index_R.HeaderText = "Warehouse_Index"
        Me.col_Warehouse_Index_R.Name = "col_Warehouse_Index_R"
        Me.col_Warehouse_Index_R.ReadOnly = True
        Me.col_Warehouse_Index_R.Visible = False
        '
        'col_Warehouse_des_R
        '
        Me.col_Warehouse_des_R.DataPropertyName = "Warehouse_des"
        Me.col_Warehouse_des_R.HeaderText = "Warehouse"
        Me.col_Warehouse_des_R.Name = "col_Warehouse_des_R"
        Me.col_Warehouse_des_R.ReadOnly = True
        '
        'col_Room_R
        '
        Me.col_Room_R.DataPropertyName = "Room"
        Me.col_Room_R.HeaderText = "ห้อง"
        Me.col_Room_R.Name = "col_Room_R"
        Me.col_Room_R.ReadOnly = True
        Me.col_Room_R.Visible = False
        '
        'col_Lock_R
        '
        Me.col_Lock_R.DataPropertyName = "Lock"
        Me.col_Lock_R.HeaderText = "Lock"
        Me.col_Lock_R.Name = "col_Lock_R"
        Me.col_Lock_R.ReadOnly = True
        '
        'col_Row_R
        '
        Me.col_Row_R.DataPropertyName = "Row"
        Me.col_Row_R.HeaderText = "Row_R"
        Me.col_Row_R.Name = "col_Row_R"
        Me.col_Row_R.ReadOnly = True
        Me.col_Row_R.Visible = False
        '
        'col_Depth_R
        '
        Me.col_Depth_R.DataPropertyName = "Depth"
        Me.col_Depth_R.HeaderText = "Depth_R"
        Me.col_Depth_R.Name = "col_Depth_R"
        Me.col_Depth_R.ReadOnly = True
        Me.col_Depth_R.Visible = False
        '
        'col_Zone_des_R
        '
        Me.col_Zone_des_R.DataPropertyName = "Zone_des"
        Me.col_Zone_des_R.HeaderText = "Zone"
        Me.col_Zone_des_R.Name = "col_Zone_des_R"
        Me.col_Zone_des_R.ReadOnly = True
        '
        'col_Action_Id_R
        '
        Me.col_Action_Id_R.DataPropertyName = "Action_Id"
        Me.col_Action_Id_R.HeaderText = "Action_Id_R"
        Me.col_Action_Id_R.Name = "col_Action_Id_R"
        Me.col_Action_Id_R.ReadOnly = True
        Me.col_Action_Id_R.Visible = False
        '
        'col_LocationType_des_R
        '
        Me.col_LocationType_des_R.DataPropertyName = "LocationType_des"
        Me.col_LocationType_des_R.HeaderText = "ประเภท"
        Me.col_LocationType_des_R.Name = "col_LocationType_des_R"
        Me.col_LocationType_des_R.ReadOnly = True
        '
        'lblcount_R
        '
        Me.lblcount_R.AutoSize = True
        Me.lblcount_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblcount_R.Location = New System.Drawing.Point(538, 290)
        Me.lblcount_R.Name = "lblcount_R"
        Me.lblcount_R.Size = New System.Drawing.Size(106, 13)
        Me.lblcount_R.TabIndex = 61
        Me.lblcount_R.Text = "จำนวน 0 ตำแหน่ง"
        Me.lblcount_R.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblcount_L
        '
        Me.lblcount_L.AutoSize = True
        Me.lblcount_L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblcount_L.Location = New System.Drawing.Point(21, 290)
        Me.lblcount_L.Name = "lblcount_L"
        Me.lblcount_L.Size = New System.Drawing.Size(106, 13)
        Me.lblcount_L.TabIndex = 60
        Me.lblcount_L.Text = "จำนวน 0 ตำแหน่ง"
        Me.lblcount_L.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLocationShift_L
        '
        Me.btnLocationShift_L.Location = New System.Drawing.Point(463, 192)
        Me.btnLocationShift_L.Name = "btnLocationShift_L"
        Me.btnLocationShift_L.Size = New System.Drawing.Size(41, 23)
        Me.btnLocationShift_L.TabIndex = 3
        Me.btnLocationShift_L.Text = "<"
        Me.btnLocationShift_L.UseVisualStyleBackColor = True
        '
        'btnLocationShiftAll_R
        '
        Me.btnLocationShiftAll_R.Location = New System.Drawing.Point(464, 80)
        Me.btnLocationShiftAll_R.Name = "btnLocationShiftAll_R"
        Me.btnLocationShiftAll_R.Size = New System.Drawing.Size(41, 23)
        Me.btnLocationShiftAll_R.TabIndex = 0
        Me.btnLocationShiftAll_R.Text = ">>"
        Me.btnLocationShiftAll_R.UseVisualStyleBackColor = True
        '
        'btnLocationShift_R
        '
        Me.btnLocationShift_R.Location = New System.Drawing.Point(463, 109)
        Me.btnLocationShift_R.Name = "btnLocationShift_R"
        Me.btnLocationShift_R.Size = New System.Drawing.Size(41, 23)
        Me.btnLocationShift_R.TabIndex = 1
        Me.btnLocationShift_R.Text = ">"
        Me.btnLocationShift_R.UseVisualStyleBackColor = True
        '
        'btnLocationShiftAll_L
        '
        Me.btnLocationShiftAll_L.Location = New System.Drawing.Point(463, 163)
        Me.btnLocationShiftAll_L.Name = "btnLocationShiftAll_L"
        Me.btnLocationShiftAll_L.Size = New System.Drawing.Size(41, 23)
        Me.btnLocationShiftAll_L.TabIndex = 2
        Me.btnLocationShiftAll_L.Text = "<<"
        Me.btnLocationShiftAll_L.UseVisualStyleBackColor = True
        '
        'grdLocation_L
        '
        Me.grdLocation_L.AllowUserToAddRows = False
        Me.grdLocation_L.BackgroundColor = System.Drawing.Color.White
        Me.grdLocation_L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLocation_L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Location_Index_L, Me.col_Location_Alias_L, Me.col_Warehouse_Index_L, Me.col_Warehouse_des_L, Me.col_Room_L, Me.col_Lock_L, Me.col_Row_L, Me.col_Depth_L, Me.col_Zone_des_L, Me.col_Action_Id_L, Me.col_LocationType_des_L})
        Me.grdLocation_L.Location = New System.Drawing.Point(24, 19)
        Me.grdLocation_L.Name = "grdLocation_L"
        Me.grdLocation_L.ReadOnly = True
        Me.grdLocation_L.Size = New System.Drawing.Size(399, 268)
        Me.grdLocation_L.TabIndex = 0
        '
        'col_Location_Index_L
        '
        Me.col_Location_Index_L.DataPropertyName = "Location_Index"
        Me.col_Location_Index_L.HeaderText = "Location_Index_L"
        Me.col_Location_Index_L.Name = "col_Location_Index_L"
        Me.col_Location_Index_L.ReadOnly = True
        Me.col_Location_Index_L.Visible = False
        '
        'col_Location_Alias_L
        '
        Me.col_Location_Alias_L.DataPropertyName = "Location_Alias"
        Me.col_Location_Alias_L.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias_L.Name = "col_Location_Alias_L"
        Me.col_Location_Alias_L.ReadOnly = True
        '
        'col_Warehouse_Index_L
        '
        Me.col_Warehouse_Index_L.DataPropertyName = "Warehouse_Index"
        Me.col_Warehouse_Index_L.HeaderText = "Warehouse_Index"
        Me.col_Warehouse_Index_L.Name = "col_Warehouse_Index_L"
        Me.col_Warehouse_Index_L.ReadOnly = True
        Me.col_Warehouse_Index_L.Visible = False
        '
        'col_Warehouse_des_L
        '
        Me.col_Warehouse_des_L.DataPropertyName = "Warehouse_des"
        Me.col_Warehouse_des_L.HeaderText = "Warehouse"
        Me.col_Warehouse_des_L.Name = "col_Warehouse_des_L"
        Me.col_Warehouse_des_L.ReadOnly = True
        '
        'col_Room_L
        '
        Me.col_Room_L.DataPropertyName = "Room"
        Me.col_Room_L.HeaderText = "ห้อง"
        Me.col_Room_L.Name = "col_Room_L"
        Me.col_Room_L.ReadOnly = True
        Me.col_Room_L.Visible = False
        '
        'col_Lock_L
        '
        Me.col_Lock_L.DataPropertyName = "Lock"
        Me.col_Lock_L.HeaderText = "Lock"
        Me.col_Lock_L.Name = "col_Lock_L"
        Me.col_Lock_L.ReadOnly = True
        '
        'col_Row_L
        '
        Me.col_Row_L.DataPropertyName = "Row"
        Me.col_Row_L.HeaderText = "Row_L"
        Me.col_Row_L.Name = "col_Row_L"
        Me.col_Row_L.ReadOnly = True
        Me.col_Row_L.Visible = False
        '
        'col_Depth_L
        '
        Me.col_Depth_L.DataPropertyName = "Depth"
        Me.col_Depth_L.HeaderText = "Depth_L"
        Me.col_Depth_L.Name = "col_Depth_L"
        Me.col_Depth_L.ReadOnly = True
        Me.col_Depth_L.Visible = False
        '
        'col_Zone_des_L
        '
        Me.col_Zone_des_L.DataPropertyName = "Zone_des"
        Me.col_Zone_des_L.HeaderText = "Zone"
        Me.col_Zone_des_L.Name = "col_Zone_des_L"
        Me.col_Zone_des_L.ReadOnly = True
        '
        'col_Action_Id_L
        '
        Me.col_Action_Id_L.DataPropertyName = "Action_Id"
        Me.col_Action_Id_L.HeaderText = "Action_Id_L"
        Me.col_Action_Id_L.Name = "col_Action_Id_L"
        Me.col_Action_Id_L.ReadOnly = True
        Me.col_Action_Id_L.Visible = False
        '
        'col_LocationType_des_L
        '
        Me.col_LocationType_des_L.DataPropertyName = "LocationType_des"
        Me.col_LocationType_des_L.HeaderText = "ประเภท"
        Me.col_LocationType_des_L.Name = "col_LocationType_des_L"
        Me.col_LocationType_des_L.ReadOnly = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 652)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "ตกลง"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Location_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Location_Index_R"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Warehouse_Index"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Warehouse"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Room"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ห้อง"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Lock"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Lock"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Row"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Row_R"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Depth"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Depth_R"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Zone_des"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Zone"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Action_Id"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Action_Id_R"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Location_Index"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Location_Index_L"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Warehouse_Index"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Warehouse"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Room"
        Me.DataGridViewTextBoxColumn13.HeaderText = "ห้อง"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Lock"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Lock"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Row"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Row_L"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Depth"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Depth_L"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Zone_des"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Zone"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Action_Id"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Action_Id_L"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Zone_des"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Zone"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Action_Id"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Action_Id_L"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Action_Id"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Action_Id_L"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "LocationType_des"
        Me.DataGridViewTextBoxColumn22.HeaderText = "ประเภท"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'frmLocationReserve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 701)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Name = "frmLocationReserve"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "จองพื้นที่ให้สินค้าเฉพาะ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.grdLocation_R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLocation_L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
