<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssignJobItem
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboProcess = New System.Windows.Forms.ComboBox
        Me.txtDoc = New System.Windows.Forms.TextBox
        Me.lblDoc = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.btnSaveAssignJob = New System.Windows.Forms.Button
        Me.pnlUser = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPriority2 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.btnClosepnl = New System.Windows.Forms.Button
        Me.btnSelectPnl = New System.Windows.Forms.Button
        Me.grdUser = New System.Windows.Forms.DataGridView
        Me.Col2_UserName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col2_GroupName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col2_User_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grdAssignJob = New System.Windows.Forms.DataGridView
        Me.Col_ChkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_UserName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_TAG_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocumentPlan_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Package_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Priority = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_User_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_AssignJob_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_AssignJobItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocumentPlanItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocumentPlan_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_TAG_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnAssignJob = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.chk2All = New System.Windows.Forms.CheckBox
        Me.btnDelAssignJob = New System.Windows.Forms.Button
        Me.grdAssignData = New System.Windows.Forms.DataGridView
        Me.Col3_ChkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col3_User_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_TAG_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_Package_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_DocumentPlan_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_AssignJob_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_AssignJobItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col3_Priority = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlUser.SuspendLayout()
        CType(Me.grdUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAssignJob, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.grdAssignData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(817, 480)
        Me.Panel1.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Image = Global.WMS_STD_Master.My.Resources.Resources.ลบรายการ
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(684, 435)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(122, 35)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "ปิด"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboProcess)
        Me.GroupBox1.Controls.Add(Me.txtDoc)
        Me.GroupBox1.Controls.Add(Me.lblDoc)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(811, 71)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เงื่อนไข"
        '
        'cboProcess
        '
        Me.cboProcess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProcess.FormattingEnabled = True
        Me.cboProcess.Items.AddRange(New Object() {"รับ", "เบิก", "โอน", "ผลิต", "ตรวจนับ"})
        Me.cboProcess.Location = New System.Drawing.Point(92, 16)
        Me.cboProcess.Name = "cboProcess"
        Me.cboProcess.Size = New System.Drawing.Size(63, 21)
        Me.cboProcess.TabIndex = 17
        '
        'txtDoc
        '
        Me.txtDoc.Location = New System.Drawing.Point(163, 16)
        Me.txtDoc.Name = "txtDoc"
        Me.txtDoc.Size = New System.Drawing.Size(167, 20)
        Me.txtDoc.TabIndex = 16
        '
        'lblDoc
        '
        Me.lblDoc.AutoSize = True
        Me.lblDoc.Location = New System.Drawing.Point(20, 19)
        Me.lblDoc.Name = "lblDoc"
        Me.lblDoc.Size = New System.Drawing.Size(66, 13)
        Me.lblDoc.TabIndex = 15
        Me.lblDoc.Text = "เลขที่เอกสาร"
        '
        'btnSearch
        '
        Me.btnSearch.Image = Global.WMS_STD_Master.My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(700, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(105, 47)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(811, 349)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายละเอียด"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(6, 19)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(805, 324)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkAll)
        Me.TabPage1.Controls.Add(Me.btnSaveAssignJob)
        Me.TabPage1.Controls.Add(Me.pnlUser)
        Me.TabPage1.Controls.Add(Me.grdAssignJob)
        Me.TabPage1.Controls.Add(Me.btnAssignJob)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(797, 298)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "มอบหมาย"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(27, 7)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(15, 14)
        Me.chkAll.TabIndex = 2
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'btnSaveAssignJob
        '
        Me.btnSaveAssignJob.Image = Global.WMS_STD_Master.My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSaveAssignJob.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveAssignJob.Location = New System.Drawing.Point(6, 252)
        Me.btnSaveAssignJob.Name = "btnSaveAssignJob"
        Me.btnSaveAssignJob.Size = New System.Drawing.Size(124, 40)
        Me.btnSaveAssignJob.TabIndex = 5
        Me.btnSaveAssignJob.Text = "ยืนยัน"
        Me.btnSaveAssignJob.UseVisualStyleBackColor = True
        '
        'pnlUser
        '
        Me.pnlUser.Controls.Add(Me.Label2)
        Me.pnlUser.Controls.Add(Me.cboPriority2)
        Me.pnlUser.Controls.Add(Me.TextBox1)
        Me.pnlUser.Controls.Add(Me.btnClosepnl)
        Me.pnlUser.Controls.Add(Me.btnSelectPnl)
        Me.pnlUser.Controls.Add(Me.grdUser)
        Me.pnlUser.Location = New System.Drawing.Point(217, 23)
        Me.pnlUser.Name = "pnlUser"
        Me.pnlUser.Size = New System.Drawing.Size(389, 234)
        Me.pnlUser.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(131, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "ระดับความสำคัญ"
        '
        'cboPriority2
        '
        Me.cboPriority2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPriority2.FormattingEnabled = True
        Me.cboPriority2.Items.AddRange(New Object() {"เร่งด่วนมาก", "เร่งด่วน", "ปกติ", "ไม่เร่งด่วน", "ระงับ"})
        Me.cboPriority2.Location = New System.Drawing.Point(221, 27)
        Me.cboPriority2.Name = "cboPriority2"
        Me.cboPriority2.Size = New System.Drawing.Size(153, 21)
        Me.cboPriority2.TabIndex = 7
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.MenuText
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.DarkOrange
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(383, 22)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "User"
        '
        'btnClosepnl
        '
        Me.btnClosepnl.Image = Global.WMS_STD_Master.My.Resources.Resources.ลบรายการ
        Me.btnClosepnl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClosepnl.Location = New System.Drawing.Point(284, 194)
        Me.btnClosepnl.Name = "btnClosepnl"
        Me.btnClosepnl.Size = New System.Drawing.Size(90, 32)
        Me.btnClosepnl.TabIndex = 2
        Me.btnClosepnl.Text = "ปิด"
        Me.btnClosepnl.UseVisualStyleBackColor = True
        '
        'btnSelectPnl
        '
        Me.btnSelectPnl.Image = Global.WMS_STD_Master.My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSelectPnl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectPnl.Location = New System.Drawing.Point(18, 194)
        Me.btnSelectPnl.Name = "btnSelectPnl"
        Me.btnSelectPnl.Size = New System.Drawing.Size(90, 32)
        Me.btnSelectPnl.TabIndex = 1
        Me.btnSelectPnl.Text = "เลือก"
        Me.btnSelectPnl.UseVisualStyleBackColor = True
        '
        'grdUser
        '
        Me.grdUser.AllowUserToAddRows = False
        Me.grdUser.AllowUserToDeleteRows = False
        Me.grdUser.BackgroundColor = System.Drawing.Color.White
        Me.grdUser.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdUser.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col2_UserName, Me.Col2_GroupName, Me.Col2_User_Index})
        Me.grdUser.Location = New System.Drawing.Point(18, 54)
        Me.grdUser.Name = "grdUser"
        Me.grdUser.ReadOnly = True
        Me.grdUser.RowHeadersVisible = False
        Me.grdUser.Size = New System.Drawing.Size(356, 134)
        Me.grdUser.TabIndex = 0
        '
        'Col2_UserName
        '
        Me.Col2_UserName.DataPropertyName = "userName"
        Me.Col2_UserName.HeaderText = "UserName"
        Me.Col2_UserName.Name = "Col2_UserName"
        Me.Col2_UserName.ReadOnly = True
        Me.Col2_UserName.Width = 200
        '
        'Col2_GroupName
        '
        Me.Col2_GroupName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col2_GroupName.DataPropertyName = "group_des"
        Me.Col2_GroupName.HeaderText = "GroupName"
        Me.Col2_GroupName.Name = "Col2_GroupName"
        Me.Col2_GroupName.ReadOnly = True
        '
        'Col2_User_Index
        '
        Me.Col2_User_Index.DataPropertyName = "user_index"
        Me.Col2_User_Index.HeaderText = "User_Index"
        Me.Col2_User_Index.Name = "Col2_User_Index"
        Me.Col2_User_Index.ReadOnly = True
        Me.Col2_User_Index.Visible = False
        '
        'grdAssignJob
        '
        Me.grdAssignJob.AllowUserToAddRows = False
        Me.grdAssignJob.AllowUserToDeleteRows = False
        Me.grdAssignJob.BackgroundColor = System.Drawing.Color.White
        Me.grdAssignJob.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAssignJob.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_ChkSelect, Me.Col_UserName, Me.Col_TAG_No, Me.Col_Location_Alias, Me.Col_Sku_ID, Me.Col_Total_Qty, Me.Col_Qty, Me.Col_Plot, Me.Col_DocumentPlan_No, Me.Col_Package_Name, Me.Col_Weight, Me.Col_Volume, Me.Col_Priority, Me.Col_User_Index, Me.Col_Sku_Index, Me.Col_AssignJob_Index, Me.Col_Location_Index, Me.Col_AssignJobItem_Index, Me.Col_DocumentPlanItem_Index, Me.Col_DocumentPlan_Index, Me.Col_Package_Index, Me.Col_TAG_Index})
        Me.grdAssignJob.Location = New System.Drawing.Point(6, 3)
        Me.grdAssignJob.Name = "grdAssignJob"
        Me.grdAssignJob.RowHeadersVisible = False
        Me.grdAssignJob.Size = New System.Drawing.Size(788, 247)
        Me.grdAssignJob.TabIndex = 0
        '
        'Col_ChkSelect
        '
        Me.Col_ChkSelect.DataPropertyName = "ChkSelect"
        Me.Col_ChkSelect.HeaderText = ""
        Me.Col_ChkSelect.Name = "Col_ChkSelect"
        Me.Col_ChkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_ChkSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_ChkSelect.Width = 50
        '
        'Col_UserName
        '
        Me.Col_UserName.DataPropertyName = "User_Name"
        Me.Col_UserName.HeaderText = "ผู้ใช้งาน"
        Me.Col_UserName.Name = "Col_UserName"
        Me.Col_UserName.ReadOnly = True
        Me.Col_UserName.Width = 120
        '
        'Col_TAG_No
        '
        Me.Col_TAG_No.DataPropertyName = "Tag_No"
        Me.Col_TAG_No.HeaderText = "Tag No"
        Me.Col_TAG_No.Name = "Col_TAG_No"
        Me.Col_TAG_No.ReadOnly = True
        Me.Col_TAG_No.Width = 120
        '
        'Col_Location_Alias
        '
        Me.Col_Location_Alias.DataPropertyName = "Location_Alias"
        Me.Col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Col_Location_Alias.Name = "Col_Location_Alias"
        Me.Col_Location_Alias.ReadOnly = True
        '
        'Col_Sku_ID
        '
        Me.Col_Sku_ID.DataPropertyName = "Sku_Id"
        Me.Col_Sku_ID.HeaderText = "รหัสสินค้า"
        Me.Col_Sku_ID.Name = "Col_Sku_ID"
        Me.Col_Sku_ID.ReadOnly = True
        Me.Col_Sku_ID.Width = 150
        '
        'Col_Total_Qty
        '
        Me.Col_Total_Qty.DataPropertyName = "Total_Qty"
        Me.Col_Total_Qty.HeaderText = "จำนวน"
        Me.Col_Total_Qty.Name = "Col_Total_Qty"
        Me.Col_Total_Qty.Visible = False
        '
        'Col_Qty
        '
        Me.Col_Qty.DataPropertyName = "Qty"
        Me.Col_Qty.HeaderText = "จำนวน"
        Me.Col_Qty.Name = "Col_Qty"
        Me.Col_Qty.ReadOnly = True
        '
        'Col_Plot
        '
        Me.Col_Plot.DataPropertyName = "PLot"
        Me.Col_Plot.HeaderText = "ล็อต"
        Me.Col_Plot.Name = "Col_Plot"
        Me.Col_Plot.ReadOnly = True
        Me.Col_Plot.Width = 120
        '
        'Col_DocumentPlan_No
        '
        Me.Col_DocumentPlan_No.DataPropertyName = "DocumentPlan_No"
        Me.Col_DocumentPlan_No.HeaderText = "เลขที่เอกสาร"
        Me.Col_DocumentPlan_No.Name = "Col_DocumentPlan_No"
        Me.Col_DocumentPlan_No.ReadOnly = True
        '
        'Col_Package_Name
        '
        Me.Col_Package_Name.DataPropertyName = "Package_Name"
        Me.Col_Package_Name.HeaderText = "หน่วย"
        Me.Col_Package_Name.Name = "Col_Package_Name"
        Me.Col_Package_Name.ReadOnly = True
        '
        'Col_Weight
        '
        Me.Col_Weight.DataPropertyName = "Weight"
        Me.Col_Weight.HeaderText = "น้ำหนัก"
        Me.Col_Weight.Name = "Col_Weight"
        Me.Col_Weight.ReadOnly = True
        '
        'Col_Volume
        '
        Me.Col_Volume.DataPropertyName = "Volume"
        Me.Col_Volume.HeaderText = "ปริมาตร"
        Me.Col_Volume.Name = "Col_Volume"
        Me.Col_Volume.ReadOnly = True
        '
        'Col_Priority
        '
        Me.Col_Priority.DataPropertyName = "Priority"
        Me.Col_Priority.HeaderText = "Priority"
        Me.Col_Priority.Name = "Col_Priority"
        Me.Col_Priority.Visible = False
        '
        'Col_User_Index
        '
        Me.Col_User_Index.DataPropertyName = "User_Index"
        Me.Col_User_Index.HeaderText = "User_Index"
        Me.Col_User_Index.Name = "Col_User_Index"
        Me.Col_User_Index.ReadOnly = True
        Me.Col_User_Index.Visible = False
        '
        'Col_Sku_Index
        '
        Me.Col_Sku_Index.DataPropertyName = "Sku_Index"
        Me.Col_Sku_Index.HeaderText = "Sku_Index"
        Me.Col_Sku_Index.Name = "Col_Sku_Index"
        Me.Col_Sku_Index.Visible = False
        '
        'Col_AssignJob_Index
        '
        Me.Col_AssignJob_Index.DataPropertyName = "AssignJob_Index"
        Me.Col_AssignJob_Index.HeaderText = "AssignJob_Index"
        Me.Col_AssignJob_Index.Name = "Col_AssignJob_Index"
        Me.Col_AssignJob_Index.ReadOnly = True
        Me.Col_AssignJob_Index.Visible = False
        '
        'Col_Location_Index
        '
        Me.Col_Location_Index.DataPropertyName = "Location_Index"
        Me.Col_Location_Index.HeaderText = "Location_Index"
        Me.Col_Location_Index.Name = "Col_Location_Index"
        Me.Col_Location_Index.ReadOnly = True
        Me.Col_Location_Index.Visible = False
        '
        'Col_AssignJobItem_Index
        '
        Me.Col_AssignJobItem_Index.DataPropertyName = "AssignJobItem_Index"
        Me.Col_AssignJobItem_Index.HeaderText = "AssignJobItem_Index"
        Me.Col_AssignJobItem_Index.Name = "Col_AssignJobItem_Index"
        Me.Col_AssignJobItem_Index.ReadOnly = True
        Me.Col_AssignJobItem_Index.Visible = False
        '
        'Col_DocumentPlanItem_Index
        '
        Me.Col_DocumentPlanItem_Index.DataPropertyName = "DocumentPlanItem_Index"
        Me.Col_DocumentPlanItem_Index.HeaderText = "DocumentPlanItem_Index"
        Me.Col_DocumentPlanItem_Index.Name = "Col_DocumentPlanItem_Index"
        Me.Col_DocumentPlanItem_Index.Visible = False
        '
        'Col_DocumentPlan_Index
        '
        Me.Col_DocumentPlan_Index.DataPropertyName = "DocumentPlan_Index"
        Me.Col_DocumentPlan_Index.HeaderText = "DocumentPlan_Index"
        Me.Col_DocumentPlan_Index.Name = "Col_DocumentPlan_Index"
        Me.Col_DocumentPlan_Index.Visible = False
        '
        'Col_Package_Index
        '
        Me.Col_Package_Index.DataPropertyName = "Package_Index"
        Me.Col_Package_Index.HeaderText = "Package_Index"
        Me.Col_Package_Index.Name = "Col_Package_Index"
        Me.Col_Package_Index.Visible = False
        '
        'Col_TAG_Index
        '
        Me.Col_TAG_Index.DataPropertyName = "TAG_Index"
        Me.Col_TAG_Index.HeaderText = "TAG_Index"
        Me.Col_TAG_Index.Name = "Col_TAG_Index"
        Me.Col_TAG_Index.Visible = False
        '
        'btnAssignJob
        '
        Me.btnAssignJob.Image = Global.WMS_STD_Master.My.Resources.Resources.แก้ไขรายการ
        Me.btnAssignJob.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssignJob.Location = New System.Drawing.Point(136, 252)
        Me.btnAssignJob.Name = "btnAssignJob"
        Me.btnAssignJob.Size = New System.Drawing.Size(124, 40)
        Me.btnAssignJob.TabIndex = 4
        Me.btnAssignJob.Text = "มอบหมายงาน"
        Me.btnAssignJob.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chk2All)
        Me.TabPage2.Controls.Add(Me.btnDelAssignJob)
        Me.TabPage2.Controls.Add(Me.grdAssignData)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(797, 298)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "มอบหมายงานแล้ว"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chk2All
        '
        Me.chk2All.AutoSize = True
        Me.chk2All.Location = New System.Drawing.Point(25, 10)
        Me.chk2All.Name = "chk2All"
        Me.chk2All.Size = New System.Drawing.Size(15, 14)
        Me.chk2All.TabIndex = 6
        Me.chk2All.UseVisualStyleBackColor = True
        '
        'btnDelAssignJob
        '
        Me.btnDelAssignJob.Image = Global.WMS_STD_Master.My.Resources.Resources.ลบรายการ
        Me.btnDelAssignJob.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelAssignJob.Location = New System.Drawing.Point(6, 257)
        Me.btnDelAssignJob.Name = "btnDelAssignJob"
        Me.btnDelAssignJob.Size = New System.Drawing.Size(122, 35)
        Me.btnDelAssignJob.TabIndex = 5
        Me.btnDelAssignJob.Text = "ลบรายการ"
        Me.btnDelAssignJob.UseVisualStyleBackColor = True
        '
        'grdAssignData
        '
        Me.grdAssignData.AllowUserToAddRows = False
        Me.grdAssignData.AllowUserToDeleteRows = False
        Me.grdAssignData.BackgroundColor = System.Drawing.Color.White
        Me.grdAssignData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAssignData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col3_ChkSelect, Me.Col3_User_Name, Me.Col3_TAG_No, Me.Col3_Location_Alias, Me.Col3_Sku_Id, Me.Col3_Qty, Me.Col3_Plot, Me.Col3_Package_Name, Me.Col3_DocumentPlan_No, Me.Col3_AssignJob_Index, Me.Col3_AssignJobItem_Index, Me.Col3_Priority})
        Me.grdAssignData.Location = New System.Drawing.Point(3, 6)
        Me.grdAssignData.Name = "grdAssignData"
        Me.grdAssignData.RowHeadersVisible = False
        Me.grdAssignData.Size = New System.Drawing.Size(788, 247)
        Me.grdAssignData.TabIndex = 1
        '
        'Col3_ChkSelect
        '
        Me.Col3_ChkSelect.DataPropertyName = "ChkSelect"
        Me.Col3_ChkSelect.HeaderText = ""
        Me.Col3_ChkSelect.Name = "Col3_ChkSelect"
        Me.Col3_ChkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col3_ChkSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col3_ChkSelect.Width = 50
        '
        'Col3_User_Name
        '
        Me.Col3_User_Name.DataPropertyName = "userName"
        Me.Col3_User_Name.HeaderText = "ผู้ใช้งาน"
        Me.Col3_User_Name.Name = "Col3_User_Name"
        Me.Col3_User_Name.ReadOnly = True
        Me.Col3_User_Name.Width = 120
        '
        'Col3_TAG_No
        '
        Me.Col3_TAG_No.DataPropertyName = "Tag_No"
        Me.Col3_TAG_No.HeaderText = "Tag No"
        Me.Col3_TAG_No.Name = "Col3_TAG_No"
        Me.Col3_TAG_No.ReadOnly = True
        Me.Col3_TAG_No.Width = 120
        '
        'Col3_Location_Alias
        '
        Me.Col3_Location_Alias.DataPropertyName = "Location_Alias"
        Me.Col3_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Col3_Location_Alias.Name = "Col3_Location_Alias"
        Me.Col3_Location_Alias.ReadOnly = True
        '
        'Col3_Sku_Id
        '
        Me.Col3_Sku_Id.DataPropertyName = "Sku_Id"
        Me.Col3_Sku_Id.HeaderText = "รหัสสินค้า"
        Me.Col3_Sku_Id.Name = "Col3_Sku_Id"
        Me.Col3_Sku_Id.ReadOnly = True
        Me.Col3_Sku_Id.Width = 150
        '
        'Col3_Qty
        '
        Me.Col3_Qty.DataPropertyName = "Qty"
        Me.Col3_Qty.HeaderText = "จำนวน"
        Me.Col3_Qty.Name = "Col3_Qty"
        Me.Col3_Qty.ReadOnly = True
        '
        'Col3_Plot
        '
        Me.Col3_Plot.DataPropertyName = "PLot"
        Me.Col3_Plot.HeaderText = "ล็อต"
        Me.Col3_Plot.Name = "Col3_Plot"
        Me.Col3_Plot.ReadOnly = True
        Me.Col3_Plot.Width = 120
        '
        'Col3_Package_Name
        '
        Me.Col3_Package_Name.DataPropertyName = "Package_Name"
        Me.Col3_Package_Name.HeaderText = "หน่วย"
        Me.Col3_Package_Name.Name = "Col3_Package_Name"
        Me.Col3_Package_Name.ReadOnly = True
        '
        'Col3_DocumentPlan_No
        '
        Me.Col3_DocumentPlan_No.DataPropertyName = "DocumentPlan_No"
        Me.Col3_DocumentPlan_No.HeaderText = "เลขที่เอกสาร"
        Me.Col3_DocumentPlan_No.Name = "Col3_DocumentPlan_No"
        Me.Col3_DocumentPlan_No.ReadOnly = True
        '
        'Col3_AssignJob_Index
        '
        Me.Col3_AssignJob_Index.DataPropertyName = "AssignJob_Index"
        Me.Col3_AssignJob_Index.HeaderText = "AssignJob_Index"
        Me.Col3_AssignJob_Index.Name = "Col3_AssignJob_Index"
        Me.Col3_AssignJob_Index.Visible = False
        '
        'Col3_AssignJobItem_Index
        '
        Me.Col3_AssignJobItem_Index.DataPropertyName = "AssignJobItem_Index"
        Me.Col3_AssignJobItem_Index.HeaderText = "AssignJobItem_Index"
        Me.Col3_AssignJobItem_Index.Name = "Col3_AssignJobItem_Index"
        Me.Col3_AssignJobItem_Index.Visible = False
        '
        'Col3_Priority
        '
        Me.Col3_Priority.DataPropertyName = "Priority"
        Me.Col3_Priority.HeaderText = "Priority"
        Me.Col3_Priority.Name = "Col3_Priority"
        Me.Col3_Priority.Visible = False
        '
        'frmAssignJobItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 484)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmAssignJobItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "มอบหมายงาน"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.pnlUser.ResumeLayout(False)
        Me.pnlUser.PerformLayout()
        CType(Me.grdUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAssignJob, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.grdAssignData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboProcess As System.Windows.Forms.ComboBox
    Friend WithEvents txtDoc As System.Windows.Forms.TextBox
    Friend WithEvents lblDoc As System.Windows.Forms.Label
    Friend WithEvents pnlUser As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnClosepnl As System.Windows.Forms.Button
    Friend WithEvents btnSelectPnl As System.Windows.Forms.Button
    Friend WithEvents grdUser As System.Windows.Forms.DataGridView
    Friend WithEvents grdAssignJob As System.Windows.Forms.DataGridView
    Friend WithEvents btnAssignJob As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPriority2 As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnSaveAssignJob As System.Windows.Forms.Button
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents grdAssignData As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelAssignJob As System.Windows.Forms.Button
    Friend WithEvents Col2_UserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col2_GroupName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col2_User_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chk2All As System.Windows.Forms.CheckBox
    Friend WithEvents Col_ChkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_UserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TAG_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocumentPlan_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Priority As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_User_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_AssignJob_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_AssignJobItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocumentPlanItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocumentPlan_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TAG_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_ChkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col3_User_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_TAG_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_Package_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_DocumentPlan_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_AssignJob_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_AssignJobItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3_Priority As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
