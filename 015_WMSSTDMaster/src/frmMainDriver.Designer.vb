<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainDriver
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.grdDriver = New System.Windows.Forms.DataGridView
        Me.colIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Last_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Department = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Driver_Position = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_District = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Province = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Postcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Tel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Fax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_National_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Driver_License_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Birth_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Gender = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Attachment1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Attachment2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Attachment3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Recruit_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Recruit_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Department_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grpSearch = New System.Windows.Forms.GroupBox
        Me.lblSearchfrom = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboSearch = New System.Windows.Forms.ComboBox
        Me.txtSearchKey = New System.Windows.Forms.TextBox
        CType(Me.grdDriver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(853, 396)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelete.Location = New System.Drawing.Point(224, 397)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnUpdate.Location = New System.Drawing.Point(118, 396)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnUpdate.Size = New System.Drawing.Size(100, 38)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "แก้ไข"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAdd.Location = New System.Drawing.Point(12, 396)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'grdDriver
        '
        Me.grdDriver.AllowUserToAddRows = False
        Me.grdDriver.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdDriver.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdDriver.BackgroundColor = System.Drawing.Color.White
        Me.grdDriver.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDriver.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIndex, Me.colID, Me.ColName, Me.col_Last_name, Me.col_Department, Me.col_Driver_Position, Me.col_Address, Me.col_District, Me.col_Province, Me.col_Postcode, Me.col_Tel, Me.col_Fax, Me.col_Mobile, Me.col_Email, Me.col_National_Id, Me.col_Driver_License_No, Me.col_Birth_Date, Me.col_Gender, Me.col_Attachment1, Me.col_Attachment2, Me.col_Attachment3, Me.col_Recruit_Date, Me.col_Recruit_By, Me.col_Department_Id})
        Me.grdDriver.Location = New System.Drawing.Point(12, 6)
        Me.grdDriver.MultiSelect = False
        Me.grdDriver.Name = "grdDriver"
        Me.grdDriver.ReadOnly = True
        Me.grdDriver.RowHeadersVisible = False
        Me.grdDriver.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDriver.Size = New System.Drawing.Size(941, 374)
        Me.grdDriver.TabIndex = 0
        '
        'colIndex
        '
        Me.colIndex.DataPropertyName = "Driver_Index"
        Me.colIndex.HeaderText = "Index"
        Me.colIndex.Name = "colIndex"
        Me.colIndex.ReadOnly = True
        Me.colIndex.Visible = False
        '
        'colID
        '
        Me.colID.DataPropertyName = "Driver_Id"
        Me.colID.HeaderText = "รหัสคนขับ"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        '
        'ColName
        '
        Me.ColName.DataPropertyName = "Driver_Name"
        Me.ColName.HeaderText = "ชื่อ"
        Me.ColName.Name = "ColName"
        Me.ColName.ReadOnly = True
        '
        'col_Last_name
        '
        Me.col_Last_name.DataPropertyName = "Driver_lastname"
        Me.col_Last_name.HeaderText = "นามสกุล"
        Me.col_Last_name.Name = "col_Last_name"
        Me.col_Last_name.ReadOnly = True
        '
        'col_Department
        '
        Me.col_Department.DataPropertyName = "Department"
        Me.col_Department.HeaderText = "แผนก"
        Me.col_Department.Name = "col_Department"
        Me.col_Department.ReadOnly = True
        '
        'col_Driver_Position
        '
        Me.col_Driver_Position.DataPropertyName = "Driver_Position"
        Me.col_Driver_Position.HeaderText = "ตำแหน่ง"
        Me.col_Driver_Position.Name = "col_Driver_Position"
        Me.col_Driver_Position.ReadOnly = True
        Me.col_Driver_Position.Visible = False
        '
        'col_Address
        '
        Me.col_Address.DataPropertyName = "Address"
        Me.col_Address.HeaderText = "ที่อยู่"
        Me.col_Address.Name = "col_Address"
        Me.col_Address.ReadOnly = True
        Me.col_Address.Width = 150
        '
        'col_District
        '
        Me.col_District.DataPropertyName = "District"
        Me.col_District.HeaderText = "อำเภอ/เขต"
        Me.col_District.Name = "col_District"
        Me.col_District.ReadOnly = True
        '
        'col_Province
        '
        Me.col_Province.DataPropertyName = "Province"
        Me.col_Province.HeaderText = "จังหวัด"
        Me.col_Province.Name = "col_Province"
        Me.col_Province.ReadOnly = True
        '
        'col_Postcode
        '
        Me.col_Postcode.DataPropertyName = "Postcode"
        Me.col_Postcode.HeaderText = "รหัสไปรษณีย์"
        Me.col_Postcode.Name = "col_Postcode"
        Me.col_Postcode.ReadOnly = True
        Me.col_Postcode.Width = 120
        '
        'col_Tel
        '
        Me.col_Tel.DataPropertyName = "Tel"
        Me.col_Tel.HeaderText = "เบอร์โทรศัพท์"
        Me.col_Tel.Name = "col_Tel"
        Me.col_Tel.ReadOnly = True
        '
        'col_Fax
        '
        Me.col_Fax.DataPropertyName = "Fax"
        Me.col_Fax.HeaderText = "เบอร์แฟกซ์  "
        Me.col_Fax.Name = "col_Fax"
        Me.col_Fax.ReadOnly = True
        Me.col_Fax.Visible = False
        '
        'col_Mobile
        '
        Me.col_Mobile.DataPropertyName = "Mobile"
        Me.col_Mobile.HeaderText = "โทรศัพท์มือถือ"
        Me.col_Mobile.Name = "col_Mobile"
        Me.col_Mobile.ReadOnly = True
        Me.col_Mobile.Width = 150
        '
        'col_Email
        '
        Me.col_Email.DataPropertyName = "Email"
        Me.col_Email.HeaderText = "อีเมล์"
        Me.col_Email.Name = "col_Email"
        Me.col_Email.ReadOnly = True
        Me.col_Email.Visible = False
        '
        'col_National_Id
        '
        Me.col_National_Id.DataPropertyName = "National_Id"
        Me.col_National_Id.HeaderText = "เลขที่บัตรประชาชน"
        Me.col_National_Id.Name = "col_National_Id"
        Me.col_National_Id.ReadOnly = True
        Me.col_National_Id.Width = 150
        '
        'col_Driver_License_No
        '
        Me.col_Driver_License_No.DataPropertyName = "Driver_License_No"
        Me.col_Driver_License_No.HeaderText = "เลขที่ใบขับขี่"
        Me.col_Driver_License_No.Name = "col_Driver_License_No"
        Me.col_Driver_License_No.ReadOnly = True
        '
        'col_Birth_Date
        '
        Me.col_Birth_Date.DataPropertyName = "Birth_Date"
        Me.col_Birth_Date.HeaderText = "วันเกิด"
        Me.col_Birth_Date.Name = "col_Birth_Date"
        Me.col_Birth_Date.ReadOnly = True
        '
        'col_Gender
        '
        Me.col_Gender.DataPropertyName = "Gender"
        Me.col_Gender.HeaderText = "เพศ"
        Me.col_Gender.Name = "col_Gender"
        Me.col_Gender.ReadOnly = True
        '
        'col_Attachment1
        '
        Me.col_Attachment1.DataPropertyName = "Attachment1"
        Me.col_Attachment1.HeaderText = "Attachment1"
        Me.col_Attachment1.Name = "col_Attachment1"
        Me.col_Attachment1.ReadOnly = True
        Me.col_Attachment1.Visible = False
        '
        'col_Attachment2
        '
        Me.col_Attachment2.DataPropertyName = "Attachment2"
        Me.col_Attachment2.HeaderText = "Attachment2"
        Me.col_Attachment2.Name = "col_Attachment2"
        Me.col_Attachment2.ReadOnly = True
        Me.col_Attachment2.Visible = False
        '
        'col_Attachment3
        '
        Me.col_Attachment3.DataPropertyName = "Attachment3"
        Me.col_Attachment3.HeaderText = "Attachment3"
        Me.col_Attachment3.Name = "col_Attachment3"
        Me.col_Attachment3.ReadOnly = True
        Me.col_Attachment3.Visible = False
        '
        'col_Recruit_Date
        '
        Me.col_Recruit_Date.DataPropertyName = "Recruit_Date"
        Me.col_Recruit_Date.HeaderText = "Recruit_Date"
        Me.col_Recruit_Date.Name = "col_Recruit_Date"
        Me.col_Recruit_Date.ReadOnly = True
        Me.col_Recruit_Date.Visible = False
        '
        'col_Recruit_By
        '
        Me.col_Recruit_By.DataPropertyName = "Recruit_By"
        Me.col_Recruit_By.HeaderText = "Recruit_By"
        Me.col_Recruit_By.Name = "col_Recruit_By"
        Me.col_Recruit_By.ReadOnly = True
        Me.col_Recruit_By.Visible = False
        '
        'col_Department_Id
        '
        Me.col_Department_Id.DataPropertyName = "Department_Id"
        Me.col_Department_Id.HeaderText = "Department_Id"
        Me.col_Department_Id.Name = "col_Department_Id"
        Me.col_Department_Id.ReadOnly = True
        Me.col_Department_Id.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Driver_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Driver_Id"
        Me.DataGridViewTextBoxColumn2.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัส"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Driver_Name"
        Me.DataGridViewTextBoxColumn3.FillWeight = 98.47716!
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Department"
        Me.DataGridViewTextBoxColumn4.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "แผนก"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Department"
        Me.DataGridViewTextBoxColumn5.FillWeight = 15.46391!
        Me.DataGridViewTextBoxColumn5.HeaderText = "แผนก"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Driver_Position"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Province"
        Me.DataGridViewTextBoxColumn7.HeaderText = "จังหวัด"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Group_Name"
        Me.DataGridViewTextBoxColumn8.HeaderText = "กลุ่ม"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "District"
        Me.DataGridViewTextBoxColumn9.HeaderText = "เขต"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Province"
        Me.DataGridViewTextBoxColumn10.HeaderText = "จังหวัด"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Postcode"
        Me.DataGridViewTextBoxColumn11.HeaderText = "รหัสไปรษณีย์"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Tel"
        Me.DataGridViewTextBoxColumn12.HeaderText = "เบอร์ติดต่อ"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Fax"
        Me.DataGridViewTextBoxColumn13.HeaderText = "แฟกซ์  "
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Mobile"
        Me.DataGridViewTextBoxColumn14.HeaderText = "โทรศัพย์เคลื่อนที่"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Email"
        Me.DataGridViewTextBoxColumn15.HeaderText = "อีเมล์"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Str1"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Str1"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Str2"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Str2"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Str3"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Str3"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Str4"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Str4"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Str5"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Str5"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Str6"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Str6"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Str7"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Str7"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Str8"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Str8"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Str9"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Str9"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Str10"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Str10"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "add_by"
        Me.DataGridViewTextBoxColumn26.HeaderText = "add_by"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "add_date"
        Me.DataGridViewTextBoxColumn27.HeaderText = "add_date"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "add_branch"
        Me.DataGridViewTextBoxColumn28.HeaderText = "add_branch"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "update_by"
        Me.DataGridViewTextBoxColumn29.HeaderText = "update_by"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "update_date"
        Me.DataGridViewTextBoxColumn30.HeaderText = "update_date"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "update_branch"
        Me.DataGridViewTextBoxColumn31.HeaderText = "update_branch"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Image_Path"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Image_Path"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "National_Id"
        Me.DataGridViewTextBoxColumn33.HeaderText = "เลขบัตรประชาชน"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Driver_License_No"
        Me.DataGridViewTextBoxColumn34.HeaderText = "ใบขับขี่"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Birth_Date"
        Me.DataGridViewTextBoxColumn35.HeaderText = "วันที่เกิด"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "Black_List"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Black_List"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Gender"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Gender"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Attachment1"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Attachment1"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Attachment2"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Attachment2"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Attachment3"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Attachment3"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Recruit_Date"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Recruit_Date"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "Recruit_By"
        Me.DataGridViewTextBoxColumn42.HeaderText = "Recruit_By"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "Driver_Group_Id"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Driver_Group_Id"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "Department_Id"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Department_Id"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn45.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'grpSearch
        '
        Me.grpSearch.Controls.Add(Me.lblSearchfrom)
        Me.grpSearch.Controls.Add(Me.btnSearch)
        Me.grpSearch.Controls.Add(Me.cboSearch)
        Me.grpSearch.Controls.Add(Me.txtSearchKey)
        Me.grpSearch.Location = New System.Drawing.Point(333, 386)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(444, 53)
        Me.grpSearch.TabIndex = 4
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "ค้นหา"
        '
        'lblSearchfrom
        '
        Me.lblSearchfrom.AutoSize = True
        Me.lblSearchfrom.Location = New System.Drawing.Point(6, 24)
        Me.lblSearchfrom.Name = "lblSearchfrom"
        Me.lblSearchfrom.Size = New System.Drawing.Size(43, 13)
        Me.lblSearchfrom.TabIndex = 0
        Me.lblSearchfrom.Text = "เงื่อนไข"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(330, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboSearch
        '
        Me.cboSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"รหัส", "ชื่อ"})
        Me.cboSearch.Location = New System.Drawing.Point(55, 20)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(113, 21)
        Me.cboSearch.TabIndex = 1
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(174, 20)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(150, 20)
        Me.txtSearchKey.TabIndex = 2
        '
        'frmMainDriver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 447)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.grdDriver)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainDriver"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ทะเบียนคนขับรถ"
        CType(Me.grdDriver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdDriver As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents lblSearchfrom As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents colIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Last_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Department As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Driver_Position As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_District As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Province As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Postcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Tel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Fax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Mobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_National_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Driver_License_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Birth_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Gender As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Attachment1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Attachment2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Attachment3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Recruit_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Recruit_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Department_Id As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
