<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckStock_By_Age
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckStock_By_Age))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dtpToDate_Ex = New System.Windows.Forms.DateTimePicker()
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate_Ex = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate_M = New System.Windows.Forms.DateTimePicker()
        Me.cbRoom = New System.Windows.Forms.ComboBox()
        Me.lblTo2 = New System.Windows.Forms.Label()
        Me.lblRoom = New System.Windows.Forms.Label()
        Me.lblTo1 = New System.Windows.Forms.Label()
        Me.lblItemStatus = New System.Windows.Forms.Label()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.cbStore = New System.Windows.Forms.ComboBox()
        Me.cbProductType = New System.Windows.Forms.ComboBox()
        Me.cboOther1 = New System.Windows.Forms.ComboBox()
        Me.chkExpDate = New System.Windows.Forms.CheckBox()
        Me.chkMfgDate = New System.Windows.Forms.CheckBox()
        Me.cboItemStatus = New System.Windows.Forms.ComboBox()
        Me.txtOther1 = New System.Windows.Forms.TextBox()
        Me.chkOther1 = New System.Windows.Forms.CheckBox()
        Me.DateE = New System.Windows.Forms.DateTimePicker()
        Me.DateM = New System.Windows.Forms.DateTimePicker()
        Me.lblTo3 = New System.Windows.Forms.Label()
        Me.chkOrderDate = New System.Windows.Forms.CheckBox()
        Me.txtCustomer_name = New System.Windows.Forms.TextBox()
        Me.btn_popUp = New System.Windows.Forms.Button()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.cbAgeOperator2 = New System.Windows.Forms.ComboBox()
        Me.txtAgeRemain = New System.Windows.Forms.TextBox()
        Me.rdoAgeCompare = New System.Windows.Forms.RadioButton()
        Me.lblDay4 = New System.Windows.Forms.Label()
        Me.txtFromAge = New System.Windows.Forms.TextBox()
        Me.lblDay2 = New System.Windows.Forms.Label()
        Me.lblDay3 = New System.Windows.Forms.Label()
        Me.txtToAge1 = New System.Windows.Forms.TextBox()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.lblAgeTo2 = New System.Windows.Forms.Label()
        Me.lblAgeTo1 = New System.Windows.Forms.Label()
        Me.txtFromAge1 = New System.Windows.Forms.TextBox()
        Me.txtToAge = New System.Windows.Forms.TextBox()
        Me.lblStartAgeCondition = New System.Windows.Forms.Label()
        Me.rdoAgeRemainCompare = New System.Windows.Forms.RadioButton()
        Me.cbStartAgeCondition = New System.Windows.Forms.ComboBox()
        Me.lblDay1 = New System.Windows.Forms.Label()
        Me.rdoAgeBetween = New System.Windows.Forms.RadioButton()
        Me.rdoAgeRemainBetween = New System.Windows.Forms.RadioButton()
        Me.cbAgeOperator1 = New System.Windows.Forms.ComboBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.grdInventory = New System.Windows.Forms.DataGridView()
        Me.LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgeToDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgeRemain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Plot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product_Name_En = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pallet_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MfgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbGenericCondition = New System.Windows.Forms.GroupBox()
        Me.chkStore = New System.Windows.Forms.CheckBox()
        Me.gbAgeCondition = New System.Windows.Forms.GroupBox()
        Me.gbSortBy = New System.Windows.Forms.GroupBox()
        Me.chkSortOrder = New System.Windows.Forms.CheckBox()
        Me.lblSortBy = New System.Windows.Forms.Label()
        Me.cbSortBy = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbGenericCondition.SuspendLayout()
        Me.gbAgeCondition.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = Global.CaltaZo.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(909, 644)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 39
        Me.btnExit.Text = "   ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(893, 184)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 36
        Me.btnSearch.Text = "   ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'dtpToDate_Ex
        '
        Me.dtpToDate_Ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_Ex.Location = New System.Drawing.Point(295, 139)
        Me.dtpToDate_Ex.Name = "dtpToDate_Ex"
        Me.dtpToDate_Ex.Size = New System.Drawing.Size(125, 20)
        Me.dtpToDate_Ex.TabIndex = 14
        '
        'dtpToDate_M
        '
        Me.dtpToDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_M.Location = New System.Drawing.Point(295, 116)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpToDate_M.TabIndex = 11
        '
        'dtpFromDate_Ex
        '
        Me.dtpFromDate_Ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_Ex.Location = New System.Drawing.Point(102, 139)
        Me.dtpFromDate_Ex.Name = "dtpFromDate_Ex"
        Me.dtpFromDate_Ex.Size = New System.Drawing.Size(125, 20)
        Me.dtpFromDate_Ex.TabIndex = 13
        '
        'dtpFromDate_M
        '
        Me.dtpFromDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_M.Location = New System.Drawing.Point(102, 116)
        Me.dtpFromDate_M.Name = "dtpFromDate_M"
        Me.dtpFromDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpFromDate_M.TabIndex = 10
        '
        'cbRoom
        '
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbRoom.Location = New System.Drawing.Point(295, 92)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(125, 21)
        Me.cbRoom.TabIndex = 8
        '
        'lblTo2
        '
        Me.lblTo2.Location = New System.Drawing.Point(247, 142)
        Me.lblTo2.Name = "lblTo2"
        Me.lblTo2.Size = New System.Drawing.Size(31, 13)
        Me.lblTo2.TabIndex = 18
        Me.lblTo2.Text = "ถึง"
        Me.lblTo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRoom
        '
        Me.lblRoom.Location = New System.Drawing.Point(239, 96)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(48, 15)
        Me.lblRoom.TabIndex = 10
        Me.lblRoom.Text = "ห้อง"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTo1
        '
        Me.lblTo1.Location = New System.Drawing.Point(247, 120)
        Me.lblTo1.Name = "lblTo1"
        Me.lblTo1.Size = New System.Drawing.Size(31, 13)
        Me.lblTo1.TabIndex = 14
        Me.lblTo1.Text = "ถึง"
        Me.lblTo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblItemStatus
        '
        Me.lblItemStatus.Location = New System.Drawing.Point(23, 73)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(73, 13)
        Me.lblItemStatus.TabIndex = 6
        Me.lblItemStatus.Text = "สถานะสินค้า"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(23, 48)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(73, 13)
        Me.lblProductType.TabIndex = 4
        Me.lblProductType.Text = "ประเภทสินค้า"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbStore
        '
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbStore.Location = New System.Drawing.Point(102, 92)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(125, 21)
        Me.cbStore.TabIndex = 7
        '
        'cbProductType
        '
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(102, 44)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(176, 21)
        Me.cbProductType.TabIndex = 4
        '
        'cboOther1
        '
        Me.cboOther1.FormattingEnabled = True
        Me.cboOther1.Items.AddRange(New Object() {"Lot / Batch", "รหัส SKU", "ชื่อสินค้า (ไทย)", "ชื่อสินค้า (อังกฤษ)", "เลขที่ใบรับสินค้า", "รหัสตำแหน่ง"})
        Me.cboOther1.Location = New System.Drawing.Point(102, 187)
        Me.cboOther1.Name = "cboOther1"
        Me.cboOther1.Size = New System.Drawing.Size(125, 21)
        Me.cboOther1.TabIndex = 19
        '
        'chkExpDate
        '
        Me.chkExpDate.AutoSize = True
        Me.chkExpDate.Location = New System.Drawing.Point(13, 141)
        Me.chkExpDate.Name = "chkExpDate"
        Me.chkExpDate.Size = New System.Drawing.Size(79, 17)
        Me.chkExpDate.TabIndex = 12
        Me.chkExpDate.Text = "วันหมดอายุ"
        Me.chkExpDate.UseVisualStyleBackColor = True
        '
        'chkMfgDate
        '
        Me.chkMfgDate.AutoSize = True
        Me.chkMfgDate.Location = New System.Drawing.Point(13, 119)
        Me.chkMfgDate.Name = "chkMfgDate"
        Me.chkMfgDate.Size = New System.Drawing.Size(67, 17)
        Me.chkMfgDate.TabIndex = 9
        Me.chkMfgDate.Text = "วันที่ผลิต"
        Me.chkMfgDate.UseVisualStyleBackColor = True
        '
        'cboItemStatus
        '
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(102, 68)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(176, 21)
        Me.cboItemStatus.TabIndex = 5
        '
        'txtOther1
        '
        Me.txtOther1.Location = New System.Drawing.Point(233, 188)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(187, 20)
        Me.txtOther1.TabIndex = 20
        '
        'chkOther1
        '
        Me.chkOther1.AutoSize = True
        Me.chkOther1.Location = New System.Drawing.Point(13, 188)
        Me.chkOther1.Name = "chkOther1"
        Me.chkOther1.Size = New System.Drawing.Size(76, 17)
        Me.chkOther1.TabIndex = 18
        Me.chkOther1.Text = "เงื่อนไขอื่น"
        Me.chkOther1.UseVisualStyleBackColor = True
        '
        'DateE
        '
        Me.DateE.CustomFormat = "dd/MM/yyyy"
        Me.DateE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateE.Location = New System.Drawing.Point(295, 164)
        Me.DateE.Name = "DateE"
        Me.DateE.Size = New System.Drawing.Size(125, 20)
        Me.DateE.TabIndex = 17
        '
        'DateM
        '
        Me.DateM.CustomFormat = "dd/MM/yyyy"
        Me.DateM.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateM.Location = New System.Drawing.Point(102, 164)
        Me.DateM.Name = "DateM"
        Me.DateM.Size = New System.Drawing.Size(125, 20)
        Me.DateM.TabIndex = 16
        '
        'lblTo3
        '
        Me.lblTo3.Location = New System.Drawing.Point(247, 168)
        Me.lblTo3.Name = "lblTo3"
        Me.lblTo3.Size = New System.Drawing.Size(31, 13)
        Me.lblTo3.TabIndex = 22
        Me.lblTo3.Text = "ถึง"
        Me.lblTo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkOrderDate
        '
        Me.chkOrderDate.AutoSize = True
        Me.chkOrderDate.Location = New System.Drawing.Point(13, 166)
        Me.chkOrderDate.Name = "chkOrderDate"
        Me.chkOrderDate.Size = New System.Drawing.Size(79, 17)
        Me.chkOrderDate.TabIndex = 15
        Me.chkOrderDate.Text = "วันรับสินค้า"
        Me.chkOrderDate.UseVisualStyleBackColor = True
        '
        'txtCustomer_name
        '
        Me.txtCustomer_name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_name.Location = New System.Drawing.Point(219, 20)
        Me.txtCustomer_name.Name = "txtCustomer_name"
        Me.txtCustomer_name.ReadOnly = True
        Me.txtCustomer_name.Size = New System.Drawing.Size(201, 20)
        Me.txtCustomer_name.TabIndex = 3
        '
        'btn_popUp
        '
        Me.btn_popUp.Location = New System.Drawing.Point(190, 18)
        Me.btn_popUp.Name = "btn_popUp"
        Me.btn_popUp.Size = New System.Drawing.Size(24, 23)
        Me.btn_popUp.TabIndex = 2
        Me.btn_popUp.Text = "..."
        Me.btn_popUp.UseVisualStyleBackColor = True
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(102, 20)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(85, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(6, 23)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(88, 13)
        Me.lblCustomer.TabIndex = 0
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAgeOperator2
        '
        Me.cbAgeOperator2.FormattingEnabled = True
        Me.cbAgeOperator2.Items.AddRange(New Object() {">", "<"})
        Me.cbAgeOperator2.Location = New System.Drawing.Point(142, 114)
        Me.cbAgeOperator2.Name = "cbAgeOperator2"
        Me.cbAgeOperator2.Size = New System.Drawing.Size(66, 21)
        Me.cbAgeOperator2.TabIndex = 32
        '
        'txtAgeRemain
        '
        Me.txtAgeRemain.Location = New System.Drawing.Point(214, 114)
        Me.txtAgeRemain.Name = "txtAgeRemain"
        Me.txtAgeRemain.Size = New System.Drawing.Size(65, 20)
        Me.txtAgeRemain.TabIndex = 33
        '
        'rdoAgeCompare
        '
        Me.rdoAgeCompare.AutoSize = True
        Me.rdoAgeCompare.Location = New System.Drawing.Point(29, 91)
        Me.rdoAgeCompare.Name = "rdoAgeCompare"
        Me.rdoAgeCompare.Size = New System.Drawing.Size(76, 17)
        Me.rdoAgeCompare.TabIndex = 28
        Me.rdoAgeCompare.Text = "สินค้ามีอายุ"
        Me.rdoAgeCompare.UseVisualStyleBackColor = True
        '
        'lblDay4
        '
        Me.lblDay4.Location = New System.Drawing.Point(288, 116)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(38, 15)
        Me.lblDay4.TabIndex = 19
        Me.lblDay4.Text = "วัน"
        Me.lblDay4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFromAge
        '
        Me.txtFromAge.Location = New System.Drawing.Point(142, 40)
        Me.txtFromAge.Name = "txtFromAge"
        Me.txtFromAge.Size = New System.Drawing.Size(65, 20)
        Me.txtFromAge.TabIndex = 23
        '
        'lblDay2
        '
        Me.lblDay2.Location = New System.Drawing.Point(311, 68)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(40, 14)
        Me.lblDay2.TabIndex = 11
        Me.lblDay2.Text = "วัน"
        Me.lblDay2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay3
        '
        Me.lblDay3.Location = New System.Drawing.Point(288, 92)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(38, 15)
        Me.lblDay3.TabIndex = 15
        Me.lblDay3.Text = "วัน"
        Me.lblDay3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtToAge1
        '
        Me.txtToAge1.Location = New System.Drawing.Point(244, 64)
        Me.txtToAge1.Name = "txtToAge1"
        Me.txtToAge1.Size = New System.Drawing.Size(65, 20)
        Me.txtToAge1.TabIndex = 27
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(214, 89)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(65, 20)
        Me.txtAge.TabIndex = 30
        '
        'lblAgeTo2
        '
        Me.lblAgeTo2.Location = New System.Drawing.Point(218, 68)
        Me.lblAgeTo2.Name = "lblAgeTo2"
        Me.lblAgeTo2.Size = New System.Drawing.Size(21, 15)
        Me.lblAgeTo2.TabIndex = 9
        Me.lblAgeTo2.Text = "ถึง"
        Me.lblAgeTo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAgeTo1
        '
        Me.lblAgeTo1.Location = New System.Drawing.Point(217, 40)
        Me.lblAgeTo1.Name = "lblAgeTo1"
        Me.lblAgeTo1.Size = New System.Drawing.Size(24, 18)
        Me.lblAgeTo1.TabIndex = 4
        Me.lblAgeTo1.Text = "ถึง"
        Me.lblAgeTo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFromAge1
        '
        Me.txtFromAge1.Location = New System.Drawing.Point(142, 65)
        Me.txtFromAge1.Name = "txtFromAge1"
        Me.txtFromAge1.Size = New System.Drawing.Size(66, 20)
        Me.txtFromAge1.TabIndex = 26
        '
        'txtToAge
        '
        Me.txtToAge.Location = New System.Drawing.Point(244, 40)
        Me.txtToAge.Name = "txtToAge"
        Me.txtToAge.Size = New System.Drawing.Size(65, 20)
        Me.txtToAge.TabIndex = 24
        '
        'lblStartAgeCondition
        '
        Me.lblStartAgeCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStartAgeCondition.Location = New System.Drawing.Point(46, 20)
        Me.lblStartAgeCondition.Name = "lblStartAgeCondition"
        Me.lblStartAgeCondition.Size = New System.Drawing.Size(93, 14)
        Me.lblStartAgeCondition.TabIndex = 0
        Me.lblStartAgeCondition.Text = "เริ่มนับอายุจาก"
        Me.lblStartAgeCondition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoAgeRemainCompare
        '
        Me.rdoAgeRemainCompare.AutoSize = True
        Me.rdoAgeRemainCompare.Location = New System.Drawing.Point(29, 115)
        Me.rdoAgeRemainCompare.Name = "rdoAgeRemainCompare"
        Me.rdoAgeRemainCompare.Size = New System.Drawing.Size(104, 17)
        Me.rdoAgeRemainCompare.TabIndex = 31
        Me.rdoAgeRemainCompare.Text = "วันหมดอายุสินค้า"
        Me.rdoAgeRemainCompare.UseVisualStyleBackColor = True
        '
        'cbStartAgeCondition
        '
        Me.cbStartAgeCondition.FormattingEnabled = True
        Me.cbStartAgeCondition.Items.AddRange(New Object() {"วันผลิตสินค้า", "วันรับสินค้า"})
        Me.cbStartAgeCondition.Location = New System.Drawing.Point(142, 15)
        Me.cbStartAgeCondition.Name = "cbStartAgeCondition"
        Me.cbStartAgeCondition.Size = New System.Drawing.Size(149, 21)
        Me.cbStartAgeCondition.TabIndex = 21
        '
        'lblDay1
        '
        Me.lblDay1.Location = New System.Drawing.Point(311, 42)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(40, 14)
        Me.lblDay1.TabIndex = 6
        Me.lblDay1.Text = "วัน"
        Me.lblDay1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoAgeBetween
        '
        Me.rdoAgeBetween.AutoSize = True
        Me.rdoAgeBetween.Checked = True
        Me.rdoAgeBetween.Location = New System.Drawing.Point(29, 41)
        Me.rdoAgeBetween.Name = "rdoAgeBetween"
        Me.rdoAgeBetween.Size = New System.Drawing.Size(110, 17)
        Me.rdoAgeBetween.TabIndex = 22
        Me.rdoAgeBetween.TabStop = True
        Me.rdoAgeBetween.Text = "สินค้ามีอายุระหว่าง"
        Me.rdoAgeBetween.UseVisualStyleBackColor = True
        '
        'rdoAgeRemainBetween
        '
        Me.rdoAgeRemainBetween.AutoSize = True
        Me.rdoAgeRemainBetween.Location = New System.Drawing.Point(29, 65)
        Me.rdoAgeRemainBetween.Name = "rdoAgeRemainBetween"
        Me.rdoAgeRemainBetween.Size = New System.Drawing.Size(112, 17)
        Me.rdoAgeRemainBetween.TabIndex = 25
        Me.rdoAgeRemainBetween.Text = "สินค้ามีอายุคงเหลือ"
        Me.rdoAgeRemainBetween.UseVisualStyleBackColor = True
        '
        'cbAgeOperator1
        '
        Me.cbAgeOperator1.FormattingEnabled = True
        Me.cbAgeOperator1.Items.AddRange(New Object() {">", "<"})
        Me.cbAgeOperator1.Location = New System.Drawing.Point(142, 89)
        Me.cbAgeOperator1.Name = "cbAgeOperator1"
        Me.cbAgeOperator1.Size = New System.Drawing.Size(66, 21)
        Me.cbAgeOperator1.TabIndex = 29
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(796, 644)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 38)
        Me.btnPrint.TabIndex = 38
        Me.btnPrint.Text = "        พิมพ์รายงาน"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'grdInventory
        '
        Me.grdInventory.AllowUserToAddRows = False
        Me.grdInventory.AllowUserToDeleteRows = False
        Me.grdInventory.BackgroundColor = System.Drawing.Color.White
        Me.grdInventory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdInventory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LocationBalance_Index, Me.AgeToDate, Me.AgeRemain, Me.Tag_No, Me.Location_Alias, Me.Sku_id, Me.Product_Name_th, Me.Plot, Me.ItemStatus_Index, Me.Qty_Bal, Me.Sku_Package, Me.Product_Name_En, Me.Order_Date, Me.Order_No, Me.Pallet_No, Me.MfgDate, Me.ExpDate})
        Me.grdInventory.Location = New System.Drawing.Point(12, 237)
        Me.grdInventory.Name = "grdInventory"
        Me.grdInventory.RowHeadersWidth = 55
        Me.grdInventory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdInventory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdInventory.Size = New System.Drawing.Size(1004, 401)
        Me.grdInventory.TabIndex = 37
        '
        'LocationBalance_Index
        '
        Me.LocationBalance_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.LocationBalance_Index.Name = "LocationBalance_Index"
        Me.LocationBalance_Index.ReadOnly = True
        Me.LocationBalance_Index.Visible = False
        '
        'AgeToDate
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AgeToDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.AgeToDate.HeaderText = "อายุ (วัน)"
        Me.AgeToDate.Name = "AgeToDate"
        Me.AgeToDate.ReadOnly = True
        Me.AgeToDate.Width = 80
        '
        'AgeRemain
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AgeRemain.DefaultCellStyle = DataGridViewCellStyle2
        Me.AgeRemain.HeaderText = "อายุคงเหลือ"
        Me.AgeRemain.Name = "AgeRemain"
        Me.AgeRemain.ReadOnly = True
        Me.AgeRemain.Width = 90
        '
        'Tag_No
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tag_No.DefaultCellStyle = DataGridViewCellStyle3
        Me.Tag_No.HeaderText = "เลขที่ TAG"
        Me.Tag_No.Name = "Tag_No"
        Me.Tag_No.ReadOnly = True
        '
        'Location_Alias
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Location_Alias.DefaultCellStyle = DataGridViewCellStyle4
        Me.Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Location_Alias.Name = "Location_Alias"
        Me.Location_Alias.ReadOnly = True
        Me.Location_Alias.Width = 80
        '
        'Sku_id
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_id.DefaultCellStyle = DataGridViewCellStyle5
        Me.Sku_id.HeaderText = "รหัส SKU"
        Me.Sku_id.Name = "Sku_id"
        Me.Sku_id.ReadOnly = True
        '
        'Product_Name_th
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Product_Name_th.DefaultCellStyle = DataGridViewCellStyle6
        Me.Product_Name_th.FillWeight = 150.0!
        Me.Product_Name_th.HeaderText = "ชื่อสินค้า (ไทย)"
        Me.Product_Name_th.Name = "Product_Name_th"
        Me.Product_Name_th.ReadOnly = True
        Me.Product_Name_th.Width = 150
        '
        'Plot
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Plot.DefaultCellStyle = DataGridViewCellStyle7
        Me.Plot.HeaderText = "Lot / Batch"
        Me.Plot.Name = "Plot"
        Me.Plot.ReadOnly = True
        '
        'ItemStatus_Index
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ItemStatus_Index.DefaultCellStyle = DataGridViewCellStyle8
        Me.ItemStatus_Index.HeaderText = "สถานะ"
        Me.ItemStatus_Index.Name = "ItemStatus_Index"
        Me.ItemStatus_Index.ReadOnly = True
        Me.ItemStatus_Index.Width = 80
        '
        'Qty_Bal
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Qty_Bal.DefaultCellStyle = DataGridViewCellStyle9
        Me.Qty_Bal.HeaderText = "จน. คงเหลือ"
        Me.Qty_Bal.Name = "Qty_Bal"
        Me.Qty_Bal.ReadOnly = True
        Me.Qty_Bal.Width = 90
        '
        'Sku_Package
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_Package.DefaultCellStyle = DataGridViewCellStyle10
        Me.Sku_Package.HeaderText = "หน่วย"
        Me.Sku_Package.Name = "Sku_Package"
        Me.Sku_Package.ReadOnly = True
        Me.Sku_Package.Width = 80
        '
        'Product_Name_En
        '
        Me.Product_Name_En.FillWeight = 150.0!
        Me.Product_Name_En.HeaderText = "ชื่อสินค้า (อังกฤษ)"
        Me.Product_Name_En.Name = "Product_Name_En"
        Me.Product_Name_En.Width = 150
        '
        'Order_Date
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Order_Date.DefaultCellStyle = DataGridViewCellStyle11
        Me.Order_Date.HeaderText = "วันรับสินค้า"
        Me.Order_Date.Name = "Order_Date"
        Me.Order_Date.ReadOnly = True
        '
        'Order_No
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Order_No.DefaultCellStyle = DataGridViewCellStyle12
        Me.Order_No.HeaderText = "เลขที่ใบรับ"
        Me.Order_No.Name = "Order_No"
        '
        'Pallet_No
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Pallet_No.DefaultCellStyle = DataGridViewCellStyle13
        Me.Pallet_No.HeaderText = "เลขที่พาเลท"
        Me.Pallet_No.Name = "Pallet_No"
        '
        'MfgDate
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MfgDate.DefaultCellStyle = DataGridViewCellStyle14
        Me.MfgDate.HeaderText = "วันผลิต"
        Me.MfgDate.Name = "MfgDate"
        '
        'ExpDate
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExpDate.DefaultCellStyle = DataGridViewCellStyle15
        Me.ExpDate.HeaderText = "วันหมดอายุ"
        Me.ExpDate.Name = "ExpDate"
        '
        'gbGenericCondition
        '
        Me.gbGenericCondition.Controls.Add(Me.chkStore)
        Me.gbGenericCondition.Controls.Add(Me.cbProductType)
        Me.gbGenericCondition.Controls.Add(Me.lblCustomer)
        Me.gbGenericCondition.Controls.Add(Me.cbRoom)
        Me.gbGenericCondition.Controls.Add(Me.lblRoom)
        Me.gbGenericCondition.Controls.Add(Me.chkOther1)
        Me.gbGenericCondition.Controls.Add(Me.lblItemStatus)
        Me.gbGenericCondition.Controls.Add(Me.DateE)
        Me.gbGenericCondition.Controls.Add(Me.txtCustomer_name)
        Me.gbGenericCondition.Controls.Add(Me.chkMfgDate)
        Me.gbGenericCondition.Controls.Add(Me.lblProductType)
        Me.gbGenericCondition.Controls.Add(Me.txtOther1)
        Me.gbGenericCondition.Controls.Add(Me.cbStore)
        Me.gbGenericCondition.Controls.Add(Me.DateM)
        Me.gbGenericCondition.Controls.Add(Me.cboItemStatus)
        Me.gbGenericCondition.Controls.Add(Me.chkExpDate)
        Me.gbGenericCondition.Controls.Add(Me.txtCustomer_Id)
        Me.gbGenericCondition.Controls.Add(Me.lblTo3)
        Me.gbGenericCondition.Controls.Add(Me.btn_popUp)
        Me.gbGenericCondition.Controls.Add(Me.chkOrderDate)
        Me.gbGenericCondition.Controls.Add(Me.lblTo2)
        Me.gbGenericCondition.Controls.Add(Me.dtpToDate_Ex)
        Me.gbGenericCondition.Controls.Add(Me.dtpFromDate_M)
        Me.gbGenericCondition.Controls.Add(Me.dtpToDate_M)
        Me.gbGenericCondition.Controls.Add(Me.lblTo1)
        Me.gbGenericCondition.Controls.Add(Me.cboOther1)
        Me.gbGenericCondition.Controls.Add(Me.dtpFromDate_Ex)
        Me.gbGenericCondition.Location = New System.Drawing.Point(12, 3)
        Me.gbGenericCondition.Name = "gbGenericCondition"
        Me.gbGenericCondition.Size = New System.Drawing.Size(458, 219)
        Me.gbGenericCondition.TabIndex = 0
        Me.gbGenericCondition.TabStop = False
        Me.gbGenericCondition.Text = "เงื่อนไขทั่วไป"
        '
        'chkStore
        '
        Me.chkStore.AutoSize = True
        Me.chkStore.Location = New System.Drawing.Point(13, 96)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(44, 17)
        Me.chkStore.TabIndex = 6
        Me.chkStore.Text = "คลัง"
        Me.chkStore.UseVisualStyleBackColor = True
        '
        'gbAgeCondition
        '
        Me.gbAgeCondition.Controls.Add(Me.txtFromAge1)
        Me.gbAgeCondition.Controls.Add(Me.txtToAge)
        Me.gbAgeCondition.Controls.Add(Me.cbAgeOperator2)
        Me.gbAgeCondition.Controls.Add(Me.rdoAgeRemainCompare)
        Me.gbAgeCondition.Controls.Add(Me.cbStartAgeCondition)
        Me.gbAgeCondition.Controls.Add(Me.txtAgeRemain)
        Me.gbAgeCondition.Controls.Add(Me.lblAgeTo1)
        Me.gbAgeCondition.Controls.Add(Me.lblDay1)
        Me.gbAgeCondition.Controls.Add(Me.rdoAgeCompare)
        Me.gbAgeCondition.Controls.Add(Me.lblAgeTo2)
        Me.gbAgeCondition.Controls.Add(Me.rdoAgeBetween)
        Me.gbAgeCondition.Controls.Add(Me.lblDay4)
        Me.gbAgeCondition.Controls.Add(Me.txtAge)
        Me.gbAgeCondition.Controls.Add(Me.rdoAgeRemainBetween)
        Me.gbAgeCondition.Controls.Add(Me.txtToAge1)
        Me.gbAgeCondition.Controls.Add(Me.txtFromAge)
        Me.gbAgeCondition.Controls.Add(Me.cbAgeOperator1)
        Me.gbAgeCondition.Controls.Add(Me.lblDay3)
        Me.gbAgeCondition.Controls.Add(Me.lblStartAgeCondition)
        Me.gbAgeCondition.Controls.Add(Me.lblDay2)
        Me.gbAgeCondition.Location = New System.Drawing.Point(484, 3)
        Me.gbAgeCondition.Name = "gbAgeCondition"
        Me.gbAgeCondition.Size = New System.Drawing.Size(358, 145)
        Me.gbAgeCondition.TabIndex = 1
        Me.gbAgeCondition.TabStop = False
        Me.gbAgeCondition.Text = "เงื่อนไขอายุสินค้า"
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(484, 154)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(358, 68)
        Me.gbSortBy.TabIndex = 2
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(142, 44)
        Me.chkSortOrder.Name = "chkSortOrder"
        Me.chkSortOrder.Size = New System.Drawing.Size(145, 17)
        Me.chkSortOrder.TabIndex = 35
        Me.chkSortOrder.Text = "เรียงลำดับจากมากไปน้อย"
        Me.chkSortOrder.UseVisualStyleBackColor = True
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoSize = True
        Me.lblSortBy.Location = New System.Drawing.Point(59, 20)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.Size = New System.Drawing.Size(74, 13)
        Me.lblSortBy.TabIndex = 0
        Me.lblSortBy.Text = "เรียงลำดับตาม"
        '
        'cbSortBy
        '
        Me.cbSortBy.FormattingEnabled = True
        Me.cbSortBy.Items.AddRange(New Object() {"อายุ (วัน)", "อายุคงเหลือ (วัน)", "รหัส SKU", "ชื่อสินค้า (ไทย)", "ชื่อสินค้า (อังกฤษ)", "รหัสตำแหน่ง", "เลขที่ TAG", "วันที่รับสินค้า", "วันที่ผลิต", "วันหมดอายุ"})
        Me.cbSortBy.Location = New System.Drawing.Point(142, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(149, 21)
        Me.cbSortBy.TabIndex = 34
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ TAG"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn3.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn4.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn5.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn6.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn7.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn8.HeaderText = "จน. คงเหลือ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn9.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn10.HeaderText = "อายุ (วัน)"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn11.HeaderText = "อายุคงเหลือ"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 90
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn12.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "วันรับสินค้า"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 150
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn13.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn14.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn15.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn16.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn17.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'frmCheckStock_By_Age
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 746)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.gbAgeCondition)
        Me.Controls.Add(Me.gbGenericCondition)
        Me.Controls.Add(Me.grdInventory)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSearch)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheckStock_By_Age"
        Me.ShowInTaskbar = False
        Me.Text = "ตรวจสอบอายุสินค้า"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdInventory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbGenericCondition.ResumeLayout(False)
        Me.gbGenericCondition.PerformLayout()
        Me.gbAgeCondition.ResumeLayout(False)
        Me.gbAgeCondition.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateE As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateM As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo3 As System.Windows.Forms.Label
    Friend WithEvents chkOrderDate As System.Windows.Forms.CheckBox
    Friend WithEvents dtpToDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dtpToDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblTo2 As System.Windows.Forms.Label
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents lblTo1 As System.Windows.Forms.Label
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents cbStore As System.Windows.Forms.ComboBox
    Friend WithEvents cbProductType As System.Windows.Forms.ComboBox
    Friend WithEvents cboOther1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkExpDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkMfgDate As System.Windows.Forms.CheckBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtOther1 As System.Windows.Forms.TextBox
    Friend WithEvents chkOther1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCustomer_name As System.Windows.Forms.TextBox
    Friend WithEvents btn_popUp As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents rdoAgeBetween As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAgeRemainCompare As System.Windows.Forms.RadioButton
    Friend WithEvents lblDay3 As System.Windows.Forms.Label
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents rdoAgeCompare As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAgeRemainBetween As System.Windows.Forms.RadioButton
    Friend WithEvents lblDay1 As System.Windows.Forms.Label
    Friend WithEvents txtToAge As System.Windows.Forms.TextBox
    Friend WithEvents txtFromAge As System.Windows.Forms.TextBox
    Friend WithEvents lblAgeTo1 As System.Windows.Forms.Label
    Friend WithEvents cbAgeOperator1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents grdInventory As System.Windows.Forms.DataGridView
    Friend WithEvents lblStartAgeCondition As System.Windows.Forms.Label
    Friend WithEvents cbStartAgeCondition As System.Windows.Forms.ComboBox
    Friend WithEvents cbAgeOperator2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtAgeRemain As System.Windows.Forms.TextBox
    Friend WithEvents lblDay4 As System.Windows.Forms.Label
    Friend WithEvents lblDay2 As System.Windows.Forms.Label
    Friend WithEvents txtToAge1 As System.Windows.Forms.TextBox
    Friend WithEvents lblAgeTo2 As System.Windows.Forms.Label
    Friend WithEvents txtFromAge1 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents gbGenericCondition As System.Windows.Forms.GroupBox
    Friend WithEvents gbAgeCondition As System.Windows.Forms.GroupBox
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents LocationBalance_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgeToDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgeRemain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStatus_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name_En As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MfgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkStore As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
