<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZone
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnExit = New System.Windows.Forms.Button
        Me.txtID = New System.Windows.Forms.TextBox
        Me.grbDocumentType = New System.Windows.Forms.GroupBox
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.lbID = New System.Windows.Forms.Label
        Me.lblDes = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.grdLocation_In_Zone = New System.Windows.Forms.DataGridView
        Me.col_Loc_Index_In_Zone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_chk_In_Zone = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Loc_In_Zone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblCount_location_In_Zone = New System.Windows.Forms.Label
        Me.grdLocation_Out_Zone = New System.Windows.Forms.DataGridView
        Me.col_Loc_Index_Out_Zone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_chk_out_Zone = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Loc_Out_Zone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblCount_location_Out_Zone = New System.Windows.Forms.Label
        Me.grbSearch = New System.Windows.Forms.GroupBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtDepthE = New System.Windows.Forms.TextBox
        Me.txtDepthS = New System.Windows.Forms.TextBox
        Me.txtLevelE = New System.Windows.Forms.TextBox
        Me.txtLevelS = New System.Windows.Forms.TextBox
        Me.txtRowE = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtRowS = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRoom = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.txtLock = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chk_Out_Zone = New System.Windows.Forms.CheckBox
        Me.chk_In_Zone = New System.Windows.Forms.CheckBox
        Me.chk_ALL_Out_Zone = New System.Windows.Forms.CheckBox
        Me.chk_ALL_In_Zone = New System.Windows.Forms.CheckBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnAdd_Location = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnDelete_Location = New System.Windows.Forms.Button
        Me.grbDocumentType.SuspendLayout()
        CType(Me.grdLocation_In_Zone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLocation_Out_Zone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSearch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(574, 516)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(100, 19)
        Me.txtID.MaxLength = 50
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(151, 20)
        Me.txtID.TabIndex = 0
        '
        'grbDocumentType
        '
        Me.grbDocumentType.Controls.Add(Me.txtID)
        Me.grbDocumentType.Controls.Add(Me.txtDes)
        Me.grbDocumentType.Controls.Add(Me.lbID)
        Me.grbDocumentType.Controls.Add(Me.lblDes)
        Me.grbDocumentType.Location = New System.Drawing.Point(12, 12)
        Me.grbDocumentType.Name = "grbDocumentType"
        Me.grbDocumentType.Size = New System.Drawing.Size(662, 55)
        Me.grbDocumentType.TabIndex = 0
        Me.grbDocumentType.TabStop = False
        Me.grbDocumentType.Text = "ประเภทโซน"
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(376, 20)
        Me.txtDes.MaxLength = 100
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(270, 20)
        Me.txtDes.TabIndex = 1
        '
        'lbID
        '
        Me.lbID.AutoSize = True
        Me.lbID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbID.Location = New System.Drawing.Point(65, 23)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(29, 13)
        Me.lbID.TabIndex = 7
        Me.lbID.Text = "รหัส"
        '
        'lblDes
        '
        Me.lblDes.AutoSize = True
        Me.lblDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDes.Location = New System.Drawing.Point(300, 23)
        Me.lblDes.Name = "lblDes"
        Me.lblDes.Size = New System.Drawing.Size(70, 13)
        Me.lblDes.TabIndex = 6
        Me.lblDes.Text = "รายละเอียด"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(12, 516)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grdLocation_In_Zone
        '
        Me.grdLocation_In_Zone.AllowUserToAddRows = False
        Me.grdLocation_In_Zone.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdLocation_In_Zone.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdLocation_In_Zone.BackgroundColor = System.Drawing.Color.White
        Me.grdLocation_In_Zone.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLocation_In_Zone.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Loc_Index_In_Zone, Me.col_chk_In_Zone, Me.col_Loc_In_Zone})
        Me.grdLocation_In_Zone.Location = New System.Drawing.Point(13, 20)
        Me.grdLocation_In_Zone.Name = "grdLocation_In_Zone"
        Me.grdLocation_In_Zone.RowHeadersVisible = False
        Me.grdLocation_In_Zone.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLocation_In_Zone.Size = New System.Drawing.Size(231, 257)
        Me.grdLocation_In_Zone.TabIndex = 3
        '
        'col_Loc_Index_In_Zone
        '
        Me.col_Loc_Index_In_Zone.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Loc_Index_In_Zone.DataPropertyName = "Location_index"
        Me.col_Loc_Index_In_Zone.HeaderText = "Index"
        Me.col_Loc_Index_In_Zone.Name = "col_Loc_Index_In_Zone"
        Me.col_Loc_Index_In_Zone.ReadOnly = True
        Me.col_Loc_Index_In_Zone.Visible = False
        '
        'col_chk_In_Zone
        '
        Me.col_chk_In_Zone.DataPropertyName = "chk"
        Me.col_chk_In_Zone.HeaderText = ""
        Me.col_chk_In_Zone.Name = "col_chk_In_Zone"
        Me.col_chk_In_Zone.Width = 25
        '
        'col_Loc_In_Zone
        '
        Me.col_Loc_In_Zone.DataPropertyName = "Location_Alias"
        Me.col_Loc_In_Zone.HeaderText = "ตำแหน่ง"
        Me.col_Loc_In_Zone.Name = "col_Loc_In_Zone"
        Me.col_Loc_In_Zone.ReadOnly = True
        Me.col_Loc_In_Zone.Width = 200
        '
        'lblCount_location_In_Zone
        '
        Me.lblCount_location_In_Zone.AutoSize = True
        Me.lblCount_location_In_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCount_location_In_Zone.ForeColor = System.Drawing.Color.Blue
        Me.lblCount_location_In_Zone.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCount_location_In_Zone.Location = New System.Drawing.Point(10, 287)
        Me.lblCount_location_In_Zone.Name = "lblCount_location_In_Zone"
        Me.lblCount_location_In_Zone.Size = New System.Drawing.Size(45, 13)
        Me.lblCount_location_In_Zone.TabIndex = 8
        Me.lblCount_location_In_Zone.Text = "จำนวน"
        '
        'grdLocation_Out_Zone
        '
        Me.grdLocation_Out_Zone.AllowUserToAddRows = False
        Me.grdLocation_Out_Zone.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdLocation_Out_Zone.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdLocation_Out_Zone.BackgroundColor = System.Drawing.Color.White
        Me.grdLocation_Out_Zone.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLocation_Out_Zone.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Loc_Index_Out_Zone, Me.col_chk_out_Zone, Me.col_Loc_Out_Zone})
        Me.grdLocation_Out_Zone.Location = New System.Drawing.Point(6, 19)
        Me.grdLocation_Out_Zone.Name = "grdLocation_Out_Zone"
        Me.grdLocation_Out_Zone.RowHeadersVisible = False
        Me.grdLocation_Out_Zone.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLocation_Out_Zone.Size = New System.Drawing.Size(230, 257)
        Me.grdLocation_Out_Zone.TabIndex = 9
        '
        'col_Loc_Index_Out_Zone
        '
        Me.col_Loc_Index_Out_Zone.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Loc_Index_Out_Zone.DataPropertyName = "Location_index"
        Me.col_Loc_Index_Out_Zone.HeaderText = "Index"
        Me.col_Loc_Index_Out_Zone.Name = "col_Loc_Index_Out_Zone"
        Me.col_Loc_Index_Out_Zone.ReadOnly = True
        Me.col_Loc_Index_Out_Zone.Visible = False
        '
        'col_chk_out_Zone
        '
        Me.col_chk_out_Zone.DataPropertyName = "chk"
        Me.col_chk_out_Zone.HeaderText = ""
        Me.col_chk_out_Zone.Name = "col_chk_out_Zone"
        Me.col_chk_out_Zone.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_chk_out_Zone.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_chk_out_Zone.Width = 25
        '
        'col_Loc_Out_Zone
        '
        Me.col_Loc_Out_Zone.DataPropertyName = "Location_Alias"
        Me.col_Loc_Out_Zone.HeaderText = "ตำแหน่ง"
        Me.col_Loc_Out_Zone.Name = "col_Loc_Out_Zone"
        Me.col_Loc_Out_Zone.ReadOnly = True
        Me.col_Loc_Out_Zone.Width = 200
        '
        'lblCount_location_Out_Zone
        '
        Me.lblCount_location_Out_Zone.AutoSize = True
        Me.lblCount_location_Out_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCount_location_Out_Zone.ForeColor = System.Drawing.Color.Blue
        Me.lblCount_location_Out_Zone.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCount_location_Out_Zone.Location = New System.Drawing.Point(6, 286)
        Me.lblCount_location_Out_Zone.Name = "lblCount_location_Out_Zone"
        Me.lblCount_location_Out_Zone.Size = New System.Drawing.Size(45, 13)
        Me.lblCount_location_Out_Zone.TabIndex = 10
        Me.lblCount_location_Out_Zone.Text = "จำนวน"
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.btnSearch)
        Me.grbSearch.Controls.Add(Me.Label9)
        Me.grbSearch.Controls.Add(Me.chk_Out_Zone)
        Me.grbSearch.Controls.Add(Me.Label8)
        Me.grbSearch.Controls.Add(Me.chk_In_Zone)
        Me.grbSearch.Controls.Add(Me.txtDepthE)
        Me.grbSearch.Controls.Add(Me.txtDepthS)
        Me.grbSearch.Controls.Add(Me.txtLevelE)
        Me.grbSearch.Controls.Add(Me.txtLevelS)
        Me.grbSearch.Controls.Add(Me.txtRowE)
        Me.grbSearch.Controls.Add(Me.Label7)
        Me.grbSearch.Controls.Add(Me.Label6)
        Me.grbSearch.Controls.Add(Me.Label5)
        Me.grbSearch.Controls.Add(Me.txtRowS)
        Me.grbSearch.Controls.Add(Me.Label4)
        Me.grbSearch.Controls.Add(Me.txtRoom)
        Me.grbSearch.Controls.Add(Me.Label3)
        Me.grbSearch.Controls.Add(Me.txtLocation)
        Me.grbSearch.Controls.Add(Me.txtLock)
        Me.grbSearch.Controls.Add(Me.Label1)
        Me.grbSearch.Controls.Add(Me.Label2)
        Me.grbSearch.Location = New System.Drawing.Point(12, 73)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(662, 99)
        Me.grbSearch.TabIndex = 8
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "เงื่อนไขค้นหาตำแหน่ง"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(546, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 49)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(461, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(461, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "-"
        '
        'txtDepthE
        '
        Me.txtDepthE.Location = New System.Drawing.Point(478, 22)
        Me.txtDepthE.MaxLength = 100
        Me.txtDepthE.Name = "txtDepthE"
        Me.txtDepthE.Size = New System.Drawing.Size(50, 20)
        Me.txtDepthE.TabIndex = 21
        '
        'txtDepthS
        '
        Me.txtDepthS.Location = New System.Drawing.Point(405, 22)
        Me.txtDepthS.MaxLength = 100
        Me.txtDepthS.Name = "txtDepthS"
        Me.txtDepthS.Size = New System.Drawing.Size(50, 20)
        Me.txtDepthS.TabIndex = 20
        '
        'txtLevelE
        '
        Me.txtLevelE.Location = New System.Drawing.Point(478, 48)
        Me.txtLevelE.MaxLength = 100
        Me.txtLevelE.Name = "txtLevelE"
        Me.txtLevelE.Size = New System.Drawing.Size(50, 20)
        Me.txtLevelE.TabIndex = 19
        '
        'txtLevelS
        '
        Me.txtLevelS.Location = New System.Drawing.Point(405, 48)
        Me.txtLevelS.MaxLength = 100
        Me.txtLevelS.Name = "txtLevelS"
        Me.txtLevelS.Size = New System.Drawing.Size(50, 20)
        Me.txtLevelS.TabIndex = 18
        '
        'txtRowE
        '
        Me.txtRowE.Location = New System.Drawing.Point(305, 48)
        Me.txtRowE.MaxLength = 100
        Me.txtRowE.Name = "txtRowE"
        Me.txtRowE.Size = New System.Drawing.Size(50, 20)
        Me.txtRowE.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(288, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(375, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "ชั้น"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(375, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "ลึก"
        '
        'txtRowS
        '
        Me.txtRowS.Location = New System.Drawing.Point(232, 48)
        Me.txtRowS.MaxLength = 100
        Me.txtRowS.Name = "txtRowS"
        Me.txtRowS.Size = New System.Drawing.Size(50, 20)
        Me.txtRowS.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(187, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "แถว"
        '
        'txtRoom
        '
        Me.txtRoom.Location = New System.Drawing.Point(232, 22)
        Me.txtRoom.MaxLength = 100
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Size = New System.Drawing.Size(123, 20)
        Me.txtRoom.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(187, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "ห้อง"
        '
        'txtLocation
        '
        Me.txtLocation.BackColor = System.Drawing.SystemColors.Window
        Me.txtLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocation.Location = New System.Drawing.Point(72, 22)
        Me.txtLocation.MaxLength = 50
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(100, 20)
        Me.txtLocation.TabIndex = 0
        '
        'txtLock
        '
        Me.txtLock.Location = New System.Drawing.Point(72, 48)
        Me.txtLock.MaxLength = 100
        Me.txtLock.Name = "txtLock"
        Me.txtLock.Size = New System.Drawing.Size(100, 20)
        Me.txtLock.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(13, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "ตำแหน่ง"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(13, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "ล็อค"
        '
        'chk_Out_Zone
        '
        Me.chk_Out_Zone.AutoSize = True
        Me.chk_Out_Zone.Checked = True
        Me.chk_Out_Zone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Out_Zone.Location = New System.Drawing.Point(13, 76)
        Me.chk_Out_Zone.Name = "chk_Out_Zone"
        Me.chk_Out_Zone.Size = New System.Drawing.Size(154, 17)
        Me.chk_Out_Zone.TabIndex = 11
        Me.chk_Out_Zone.Text = "ค้นหาตำแหน่งที่อยู่นอกโซน"
        Me.chk_Out_Zone.UseVisualStyleBackColor = True
        '
        'chk_In_Zone
        '
        Me.chk_In_Zone.AutoSize = True
        Me.chk_In_Zone.Location = New System.Drawing.Point(422, 76)
        Me.chk_In_Zone.Name = "chk_In_Zone"
        Me.chk_In_Zone.Size = New System.Drawing.Size(147, 17)
        Me.chk_In_Zone.TabIndex = 12
        Me.chk_In_Zone.Text = "ค้นหาตำแหน่งที่อยู่ในโซน"
        Me.chk_In_Zone.UseVisualStyleBackColor = True
        '
        'chk_ALL_Out_Zone
        '
        Me.chk_ALL_Out_Zone.AutoSize = True
        Me.chk_ALL_Out_Zone.Location = New System.Drawing.Point(13, 24)
        Me.chk_ALL_Out_Zone.Name = "chk_ALL_Out_Zone"
        Me.chk_ALL_Out_Zone.Size = New System.Drawing.Size(15, 14)
        Me.chk_ALL_Out_Zone.TabIndex = 13
        Me.chk_ALL_Out_Zone.UseVisualStyleBackColor = True
        '
        'chk_ALL_In_Zone
        '
        Me.chk_ALL_In_Zone.AutoSize = True
        Me.chk_ALL_In_Zone.Location = New System.Drawing.Point(21, 24)
        Me.chk_ALL_In_Zone.Name = "chk_ALL_In_Zone"
        Me.chk_ALL_In_Zone.Size = New System.Drawing.Size(15, 14)
        Me.chk_ALL_In_Zone.TabIndex = 14
        Me.chk_ALL_In_Zone.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Location_index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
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
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Location_index"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn4.HeaderText = ""
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 25
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnAdd_Location)
        Me.GroupBox1.Controls.Add(Me.chk_ALL_Out_Zone)
        Me.GroupBox1.Controls.Add(Me.grdLocation_Out_Zone)
        Me.GroupBox1.Controls.Add(Me.lblCount_location_Out_Zone)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 179)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(251, 322)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ตำแหน่งที่ไม่อยู่ในโซน"
        '
        'btnAdd_Location
        '
        Me.btnAdd_Location.Image = My.Resources.Resources.แสดงรายการ
        Me.btnAdd_Location.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd_Location.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAdd_Location.Location = New System.Drawing.Point(126, 276)
        Me.btnAdd_Location.Name = "btnAdd_Location"
        Me.btnAdd_Location.Size = New System.Drawing.Size(110, 33)
        Me.btnAdd_Location.TabIndex = 18
        Me.btnAdd_Location.Text = "จัดเข้าโซน"
        Me.btnAdd_Location.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd_Location.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnDelete_Location)
        Me.GroupBox2.Controls.Add(Me.lblCount_location_In_Zone)
        Me.GroupBox2.Controls.Add(Me.chk_ALL_In_Zone)
        Me.GroupBox2.Controls.Add(Me.grdLocation_In_Zone)
        Me.GroupBox2.Location = New System.Drawing.Point(413, 179)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(261, 322)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ตำแหน่งที่อยู่ในโซน"
        '
        'btnDelete_Location
        '
        Me.btnDelete_Location.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete_Location.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete_Location.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelete_Location.Location = New System.Drawing.Point(134, 277)
        Me.btnDelete_Location.Name = "btnDelete_Location"
        Me.btnDelete_Location.Size = New System.Drawing.Size(110, 33)
        Me.btnDelete_Location.TabIndex = 17
        Me.btnDelete_Location.Text = "นำออกจากโซน"
        Me.btnDelete_Location.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete_Location.UseVisualStyleBackColor = True
        '
        'frmZone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 564)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grbSearch)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbDocumentType)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZone"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "โซน"
        Me.grbDocumentType.ResumeLayout(False)
        Me.grbDocumentType.PerformLayout()
        CType(Me.grdLocation_In_Zone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLocation_Out_Zone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents grbDocumentType As System.Windows.Forms.GroupBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grdLocation_In_Zone As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCount_location_In_Zone As System.Windows.Forms.Label
    Friend WithEvents grdLocation_Out_Zone As System.Windows.Forms.DataGridView
    Friend WithEvents lblCount_location_Out_Zone As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRowS As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRoom As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtLock As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDepthE As System.Windows.Forms.TextBox
    Friend WithEvents txtDepthS As System.Windows.Forms.TextBox
    Friend WithEvents txtLevelE As System.Windows.Forms.TextBox
    Friend WithEvents txtLevelS As System.Windows.Forms.TextBox
    Friend WithEvents txtRowE As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents chk_Out_Zone As System.Windows.Forms.CheckBox
    Friend WithEvents chk_In_Zone As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ALL_Out_Zone As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ALL_In_Zone As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents col_Loc_Index_In_Zone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_chk_In_Zone As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Loc_In_Zone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Loc_Index_Out_Zone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_chk_out_Zone As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Loc_Out_Zone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnDelete_Location As System.Windows.Forms.Button
    Friend WithEvents btnAdd_Location As System.Windows.Forms.Button
End Class
