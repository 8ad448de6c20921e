Partial Class frmAdjust_Update
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdjust_Update))
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.lblStr1 = New System.Windows.Forms.Label
        Me.txtStr1 = New System.Windows.Forms.TextBox
        Me.txtStr2 = New System.Windows.Forms.TextBox
        Me.lblStr2 = New System.Windows.Forms.Label
        Me.txtRef_No1 = New System.Windows.Forms.TextBox
        Me.lblRef_No1 = New System.Windows.Forms.Label
        Me.txtTimes = New System.Windows.Forms.TextBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.dtpAdjust_Date = New System.Windows.Forms.DateTimePicker
        Me.txtAdjust_No = New System.Windows.Forms.TextBox
        Me.lblAdjust_Date = New System.Windows.Forms.Label
        Me.lblAdjust_No = New System.Windows.Forms.Label
        Me.grbSearch = New System.Windows.Forms.GroupBox
        Me.chkGroupSKU = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtsLev = New System.Windows.Forms.TextBox
        Me.txtLocAliasEnd = New System.Windows.Forms.TextBox
        Me.btnADD_Search = New System.Windows.Forms.Button
        Me.txtLocAliasStart = New System.Windows.Forms.TextBox
        Me.btnSeachSku = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblSku = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.lblProductType = New System.Windows.Forms.Label
        Me.cbProductType = New System.Windows.Forms.ComboBox
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.DateWithF = New System.Windows.Forms.DateTimePicker
        Me.DateE = New System.Windows.Forms.DateTimePicker
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.txtSku_Name = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.lblTo5 = New System.Windows.Forms.Label
        Me.lblrow = New System.Windows.Forms.Label
        Me.lblTo4 = New System.Windows.Forms.Label
        Me.lblTo3 = New System.Windows.Forms.Label
        Me.txtToRow = New System.Windows.Forms.TextBox
        Me.txtFromRow = New System.Windows.Forms.TextBox
        Me.DateWithB = New System.Windows.Forms.DateTimePicker
        Me.DateM = New System.Windows.Forms.DateTimePicker
        Me.dtpToDate_Ex = New System.Windows.Forms.DateTimePicker
        Me.lblTo2 = New System.Windows.Forms.Label
        Me.dtpFromDate_Ex = New System.Windows.Forms.DateTimePicker
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker
        Me.btnSearch = New System.Windows.Forms.Button
        Me.lblTo1 = New System.Windows.Forms.Label
        Me.dtpFromDate_M = New System.Windows.Forms.DateTimePicker
        Me.chbLock = New System.Windows.Forms.CheckBox
        Me.chkWithdrawDate = New System.Windows.Forms.CheckBox
        Me.chkOrderDate = New System.Windows.Forms.CheckBox
        Me.chkExpDate = New System.Windows.Forms.CheckBox
        Me.chkMfgDate = New System.Windows.Forms.CheckBox
        Me.cbLock = New System.Windows.Forms.ComboBox
        Me.cbRoom = New System.Windows.Forms.ComboBox
        Me.lblRoom = New System.Windows.Forms.Label
        Me.cbStore = New System.Windows.Forms.ComboBox
        Me.lblWarehouse = New System.Windows.Forms.Label
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblRemark = New System.Windows.Forms.Label
        Me.grdAdjustItem = New System.Windows.Forms.DataGridView
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.grbPrintReport = New System.Windows.Forms.GroupBox
        Me.lblReportType = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cbPrint = New System.Windows.Forms.ComboBox
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.lblDocument_Type = New System.Windows.Forms.Label
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.txtChkStart = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtChkEnd = New System.Windows.Forms.TextBox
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
        Me.Col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdjustItemLocation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_Name_en = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemStatus_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProductType_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Mfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Exp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_1st_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_2nd_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_3rd_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_1st_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_2nd_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_3rd_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_1st_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_2nd_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Count_3rd_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Adjust_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clReference1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clReference2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemComment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Action = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Action_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ERP_Location = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbSearch.SuspendLayout()
        CType(Me.grdAdjustItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbPrintReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(715, 5)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(221, 45)
        Me.txtComment.TabIndex = 15
        '
        'lblStr1
        '
        Me.lblStr1.Location = New System.Drawing.Point(449, 8)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(59, 15)
        Me.lblStr1.TabIndex = 10
        Me.lblStr1.Text = "ผู้ตรวจนับ"
        Me.lblStr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr1
        '
        Me.txtStr1.Location = New System.Drawing.Point(511, 6)
        Me.txtStr1.Name = "txtStr1"
        Me.txtStr1.Size = New System.Drawing.Size(133, 20)
        Me.txtStr1.TabIndex = 11
        '
        'txtStr2
        '
        Me.txtStr2.Location = New System.Drawing.Point(511, 30)
        Me.txtStr2.Name = "txtStr2"
        Me.txtStr2.Size = New System.Drawing.Size(133, 20)
        Me.txtStr2.TabIndex = 13
        '
        'lblStr2
        '
        Me.lblStr2.Location = New System.Drawing.Point(446, 31)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(62, 15)
        Me.lblStr2.TabIndex = 12
        Me.lblStr2.Text = "ผู้อนุมัติ"
        Me.lblStr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Location = New System.Drawing.Point(322, 8)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(117, 20)
        Me.txtRef_No1.TabIndex = 7
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(252, 11)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(69, 17)
        Me.lblRef_No1.TabIndex = 6
        Me.lblRef_No1.Text = "เอกสารอ้างอิง"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimes
        '
        Me.txtTimes.Location = New System.Drawing.Point(322, 30)
        Me.txtTimes.Name = "txtTimes"
        Me.txtTimes.Size = New System.Drawing.Size(117, 20)
        Me.txtTimes.TabIndex = 9
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(282, 33)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(36, 14)
        Me.lblTime.TabIndex = 8
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpAdjust_Date
        '
        Me.dtpAdjust_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpAdjust_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAdjust_Date.Location = New System.Drawing.Point(105, 30)
        Me.dtpAdjust_Date.Name = "dtpAdjust_Date"
        Me.dtpAdjust_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpAdjust_Date.TabIndex = 3
        '
        'txtAdjust_No
        '
        Me.txtAdjust_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtAdjust_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAdjust_No.ForeColor = System.Drawing.Color.Black
        Me.txtAdjust_No.Location = New System.Drawing.Point(105, 8)
        Me.txtAdjust_No.Name = "txtAdjust_No"
        Me.txtAdjust_No.Size = New System.Drawing.Size(133, 20)
        Me.txtAdjust_No.TabIndex = 1
        '
        'lblAdjust_Date
        '
        Me.lblAdjust_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblAdjust_Date.Location = New System.Drawing.Point(21, 32)
        Me.lblAdjust_Date.Name = "lblAdjust_Date"
        Me.lblAdjust_Date.Size = New System.Drawing.Size(75, 16)
        Me.lblAdjust_Date.TabIndex = 2
        Me.lblAdjust_Date.Text = "วันที่"
        Me.lblAdjust_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAdjust_No
        '
        Me.lblAdjust_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblAdjust_No.Location = New System.Drawing.Point(3, 7)
        Me.lblAdjust_No.Name = "lblAdjust_No"
        Me.lblAdjust_No.Size = New System.Drawing.Size(97, 19)
        Me.lblAdjust_No.TabIndex = 0
        Me.lblAdjust_No.Text = "เลขที่ใบตรวจนับ"
        Me.lblAdjust_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.chkGroupSKU)
        Me.grbSearch.Controls.Add(Me.Label4)
        Me.grbSearch.Controls.Add(Me.txtsLev)
        Me.grbSearch.Controls.Add(Me.txtLocAliasEnd)
        Me.grbSearch.Controls.Add(Me.btnADD_Search)
        Me.grbSearch.Controls.Add(Me.txtLocAliasStart)
        Me.grbSearch.Controls.Add(Me.btnSeachSku)
        Me.grbSearch.Controls.Add(Me.Label2)
        Me.grbSearch.Controls.Add(Me.lblSku)
        Me.grbSearch.Controls.Add(Me.txtCustomer_Id)
        Me.grbSearch.Controls.Add(Me.lblProductType)
        Me.grbSearch.Controls.Add(Me.cbProductType)
        Me.grbSearch.Controls.Add(Me.lblItemStatus)
        Me.grbSearch.Controls.Add(Me.btnSeachCustomer)
        Me.grbSearch.Controls.Add(Me.DateWithF)
        Me.grbSearch.Controls.Add(Me.DateE)
        Me.grbSearch.Controls.Add(Me.txtSKU_ID)
        Me.grbSearch.Controls.Add(Me.txtSku_Name)
        Me.grbSearch.Controls.Add(Me.txtCustomer_Name)
        Me.grbSearch.Controls.Add(Me.lblTo5)
        Me.grbSearch.Controls.Add(Me.lblrow)
        Me.grbSearch.Controls.Add(Me.lblTo4)
        Me.grbSearch.Controls.Add(Me.lblTo3)
        Me.grbSearch.Controls.Add(Me.txtToRow)
        Me.grbSearch.Controls.Add(Me.txtFromRow)
        Me.grbSearch.Controls.Add(Me.DateWithB)
        Me.grbSearch.Controls.Add(Me.DateM)
        Me.grbSearch.Controls.Add(Me.dtpToDate_Ex)
        Me.grbSearch.Controls.Add(Me.lblTo2)
        Me.grbSearch.Controls.Add(Me.dtpFromDate_Ex)
        Me.grbSearch.Controls.Add(Me.dtpToDate_M)
        Me.grbSearch.Controls.Add(Me.btnSearch)
        Me.grbSearch.Controls.Add(Me.lblTo1)
        Me.grbSearch.Controls.Add(Me.dtpFromDate_M)
        Me.grbSearch.Controls.Add(Me.chbLock)
        Me.grbSearch.Controls.Add(Me.chkWithdrawDate)
        Me.grbSearch.Controls.Add(Me.chkOrderDate)
        Me.grbSearch.Controls.Add(Me.chkExpDate)
        Me.grbSearch.Controls.Add(Me.chkMfgDate)
        Me.grbSearch.Controls.Add(Me.cbLock)
        Me.grbSearch.Controls.Add(Me.cbRoom)
        Me.grbSearch.Controls.Add(Me.lblRoom)
        Me.grbSearch.Controls.Add(Me.cbStore)
        Me.grbSearch.Controls.Add(Me.lblWarehouse)
        Me.grbSearch.Controls.Add(Me.lblCustomer)
        Me.grbSearch.Controls.Add(Me.cboItemStatus)
        Me.grbSearch.Location = New System.Drawing.Point(12, 80)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(924, 168)
        Me.grbSearch.TabIndex = 16
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "เงื่อนไขการค้นหาสินค้า"
        '
        'chkGroupSKU
        '
        Me.chkGroupSKU.AutoSize = True
        Me.chkGroupSKU.Checked = True
        Me.chkGroupSKU.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGroupSKU.Location = New System.Drawing.Point(811, 20)
        Me.chkGroupSKU.Name = "chkGroupSKU"
        Me.chkGroupSKU.Size = New System.Drawing.Size(77, 17)
        Me.chkGroupSKU.TabIndex = 27
        Me.chkGroupSKU.Text = "GroupSKU"
        Me.chkGroupSKU.UseVisualStyleBackColor = True
        Me.chkGroupSKU.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(469, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Level"
        '
        'txtsLev
        '
        Me.txtsLev.Location = New System.Drawing.Point(508, 139)
        Me.txtsLev.Name = "txtsLev"
        Me.txtsLev.Size = New System.Drawing.Size(43, 20)
        Me.txtsLev.TabIndex = 36
        '
        'txtLocAliasEnd
        '
        Me.txtLocAliasEnd.Location = New System.Drawing.Point(646, 116)
        Me.txtLocAliasEnd.Name = "txtLocAliasEnd"
        Me.txtLocAliasEnd.Size = New System.Drawing.Size(91, 20)
        Me.txtLocAliasEnd.TabIndex = 34
        '
        'btnADD_Search
        '
        Me.btnADD_Search.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnADD_Search.Location = New System.Drawing.Point(811, 96)
        Me.btnADD_Search.Name = "btnADD_Search"
        Me.btnADD_Search.Size = New System.Drawing.Size(107, 38)
        Me.btnADD_Search.TabIndex = 33
        Me.btnADD_Search.Text = "ค้นหา เพิ่ม"
        Me.btnADD_Search.UseVisualStyleBackColor = True
        Me.btnADD_Search.Visible = False
        '
        'txtLocAliasStart
        '
        Me.txtLocAliasStart.Location = New System.Drawing.Point(509, 116)
        Me.txtLocAliasStart.Name = "txtLocAliasStart"
        Me.txtLocAliasStart.Size = New System.Drawing.Size(90, 20)
        Me.txtLocAliasStart.TabIndex = 34
        '
        'btnSeachSku
        '
        Me.btnSeachSku.Location = New System.Drawing.Point(190, 40)
        Me.btnSeachSku.Name = "btnSeachSku"
        Me.btnSeachSku.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSku.TabIndex = 6
        Me.btnSeachSku.Text = "..."
        Me.btnSeachSku.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(614, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "ถึง"
        '
        'lblSku
        '
        Me.lblSku.Location = New System.Drawing.Point(1, 46)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(106, 15)
        Me.lblSku.TabIndex = 4
        Me.lblSku.Text = "สินค้า/SKU"
        Me.lblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(114, 19)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(71, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(12, 69)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(97, 15)
        Me.lblProductType.TabIndex = 8
        Me.lblProductType.Text = "ประเภทสินค้า"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbProductType
        '
        Me.cbProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(114, 67)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(260, 21)
        Me.cbProductType.TabIndex = 9
        '
        'lblItemStatus
        '
        Me.lblItemStatus.Location = New System.Drawing.Point(12, 92)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(97, 17)
        Me.lblItemStatus.TabIndex = 10
        Me.lblItemStatus.Text = "สถานะสินค้า"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(190, 17)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'DateWithF
        '
        Me.DateWithF.CustomFormat = "dd/MM/yyy"
        Me.DateWithF.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateWithF.Location = New System.Drawing.Point(646, 92)
        Me.DateWithF.Name = "DateWithF"
        Me.DateWithF.Size = New System.Drawing.Size(91, 20)
        Me.DateWithF.TabIndex = 31
        '
        'DateE
        '
        Me.DateE.CustomFormat = "dd/MM/yyy"
        Me.DateE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateE.Location = New System.Drawing.Point(646, 67)
        Me.DateE.Name = "DateE"
        Me.DateE.Size = New System.Drawing.Size(91, 20)
        Me.DateE.TabIndex = 27
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.Location = New System.Drawing.Point(114, 43)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(71, 20)
        Me.txtSKU_ID.TabIndex = 5
        '
        'txtSku_Name
        '
        Me.txtSku_Name.Location = New System.Drawing.Point(218, 43)
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.ReadOnly = True
        Me.txtSku_Name.Size = New System.Drawing.Size(156, 20)
        Me.txtSku_Name.TabIndex = 7
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(218, 19)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(156, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'lblTo5
        '
        Me.lblTo5.AutoSize = True
        Me.lblTo5.Location = New System.Drawing.Point(696, 143)
        Me.lblTo5.Name = "lblTo5"
        Me.lblTo5.Size = New System.Drawing.Size(10, 13)
        Me.lblTo5.TabIndex = 30
        Me.lblTo5.Text = "-"
        '
        'lblrow
        '
        Me.lblrow.AutoSize = True
        Me.lblrow.Location = New System.Drawing.Point(628, 142)
        Me.lblrow.Name = "lblrow"
        Me.lblrow.Size = New System.Drawing.Size(29, 13)
        Me.lblrow.TabIndex = 30
        Me.lblrow.Text = "Row"
        '
        'lblTo4
        '
        Me.lblTo4.AutoSize = True
        Me.lblTo4.Location = New System.Drawing.Point(613, 98)
        Me.lblTo4.Name = "lblTo4"
        Me.lblTo4.Size = New System.Drawing.Size(19, 13)
        Me.lblTo4.TabIndex = 30
        Me.lblTo4.Text = "ถึง"
        '
        'lblTo3
        '
        Me.lblTo3.AutoSize = True
        Me.lblTo3.Location = New System.Drawing.Point(613, 73)
        Me.lblTo3.Name = "lblTo3"
        Me.lblTo3.Size = New System.Drawing.Size(19, 13)
        Me.lblTo3.TabIndex = 26
        Me.lblTo3.Text = "ถึง"
        '
        'txtToRow
        '
        Me.txtToRow.Location = New System.Drawing.Point(712, 139)
        Me.txtToRow.Name = "txtToRow"
        Me.txtToRow.Size = New System.Drawing.Size(29, 20)
        Me.txtToRow.TabIndex = 13
        '
        'txtFromRow
        '
        Me.txtFromRow.Location = New System.Drawing.Point(661, 139)
        Me.txtFromRow.Name = "txtFromRow"
        Me.txtFromRow.Size = New System.Drawing.Size(29, 20)
        Me.txtFromRow.TabIndex = 13
        '
        'DateWithB
        '
        Me.DateWithB.CustomFormat = "dd/MM/yyy"
        Me.DateWithB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateWithB.Location = New System.Drawing.Point(509, 92)
        Me.DateWithB.Name = "DateWithB"
        Me.DateWithB.Size = New System.Drawing.Size(90, 20)
        Me.DateWithB.TabIndex = 29
        '
        'DateM
        '
        Me.DateM.CustomFormat = "dd/MM/yyy"
        Me.DateM.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateM.Location = New System.Drawing.Point(509, 67)
        Me.DateM.Name = "DateM"
        Me.DateM.Size = New System.Drawing.Size(90, 20)
        Me.DateM.TabIndex = 25
        '
        'dtpToDate_Ex
        '
        Me.dtpToDate_Ex.CustomFormat = "dd/MM/yyy"
        Me.dtpToDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_Ex.Location = New System.Drawing.Point(646, 42)
        Me.dtpToDate_Ex.Name = "dtpToDate_Ex"
        Me.dtpToDate_Ex.Size = New System.Drawing.Size(91, 20)
        Me.dtpToDate_Ex.TabIndex = 23
        '
        'lblTo2
        '
        Me.lblTo2.AutoSize = True
        Me.lblTo2.Location = New System.Drawing.Point(613, 47)
        Me.lblTo2.Name = "lblTo2"
        Me.lblTo2.Size = New System.Drawing.Size(19, 13)
        Me.lblTo2.TabIndex = 22
        Me.lblTo2.Text = "ถึง"
        '
        'dtpFromDate_Ex
        '
        Me.dtpFromDate_Ex.CustomFormat = "dd/MM/yyy"
        Me.dtpFromDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_Ex.Location = New System.Drawing.Point(509, 43)
        Me.dtpFromDate_Ex.Name = "dtpFromDate_Ex"
        Me.dtpFromDate_Ex.Size = New System.Drawing.Size(90, 20)
        Me.dtpFromDate_Ex.TabIndex = 21
        '
        'dtpToDate_M
        '
        Me.dtpToDate_M.CustomFormat = "dd/MM/yyy"
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_M.Location = New System.Drawing.Point(646, 18)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(91, 20)
        Me.dtpToDate_M.TabIndex = 19
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(811, 43)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 32
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lblTo1
        '
        Me.lblTo1.AutoSize = True
        Me.lblTo1.Location = New System.Drawing.Point(613, 22)
        Me.lblTo1.Name = "lblTo1"
        Me.lblTo1.Size = New System.Drawing.Size(19, 13)
        Me.lblTo1.TabIndex = 18
        Me.lblTo1.Text = "ถึง"
        '
        'dtpFromDate_M
        '
        Me.dtpFromDate_M.CustomFormat = "dd/MM/yyy"
        Me.dtpFromDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_M.Location = New System.Drawing.Point(509, 19)
        Me.dtpFromDate_M.Name = "dtpFromDate_M"
        Me.dtpFromDate_M.Size = New System.Drawing.Size(90, 20)
        Me.dtpFromDate_M.TabIndex = 17
        '
        'chbLock
        '
        Me.chbLock.AutoSize = True
        Me.chbLock.Location = New System.Drawing.Point(417, 117)
        Me.chbLock.Name = "chbLock"
        Me.chbLock.Size = New System.Drawing.Size(50, 17)
        Me.chbLock.TabIndex = 28
        Me.chbLock.Text = "Lock"
        Me.chbLock.UseVisualStyleBackColor = True
        '
        'chkWithdrawDate
        '
        Me.chkWithdrawDate.AutoSize = True
        Me.chkWithdrawDate.Location = New System.Drawing.Point(417, 94)
        Me.chkWithdrawDate.Name = "chkWithdrawDate"
        Me.chkWithdrawDate.Size = New System.Drawing.Size(92, 17)
        Me.chkWithdrawDate.TabIndex = 28
        Me.chkWithdrawDate.Text = "วันที่เบิกสินค้า"
        Me.chkWithdrawDate.UseVisualStyleBackColor = True
        '
        'chkOrderDate
        '
        Me.chkOrderDate.AutoSize = True
        Me.chkOrderDate.Location = New System.Drawing.Point(417, 69)
        Me.chkOrderDate.Name = "chkOrderDate"
        Me.chkOrderDate.Size = New System.Drawing.Size(86, 17)
        Me.chkOrderDate.TabIndex = 24
        Me.chkOrderDate.Text = "วันที่รับสินค้า"
        Me.chkOrderDate.UseVisualStyleBackColor = True
        '
        'chkExpDate
        '
        Me.chkExpDate.AutoSize = True
        Me.chkExpDate.Location = New System.Drawing.Point(417, 46)
        Me.chkExpDate.Name = "chkExpDate"
        Me.chkExpDate.Size = New System.Drawing.Size(79, 17)
        Me.chkExpDate.TabIndex = 20
        Me.chkExpDate.Text = "วันหมดอายุ"
        Me.chkExpDate.UseVisualStyleBackColor = True
        '
        'chkMfgDate
        '
        Me.chkMfgDate.AutoSize = True
        Me.chkMfgDate.Location = New System.Drawing.Point(417, 23)
        Me.chkMfgDate.Name = "chkMfgDate"
        Me.chkMfgDate.Size = New System.Drawing.Size(67, 17)
        Me.chkMfgDate.TabIndex = 16
        Me.chkMfgDate.Text = "วันที่ผลิต"
        Me.chkMfgDate.UseVisualStyleBackColor = True
        '
        'cbLock
        '
        Me.cbLock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLock.FormattingEnabled = True
        Me.cbLock.Location = New System.Drawing.Point(509, 116)
        Me.cbLock.Name = "cbLock"
        Me.cbLock.Size = New System.Drawing.Size(90, 21)
        Me.cbLock.TabIndex = 15
        Me.cbLock.Visible = False
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Location = New System.Drawing.Point(273, 116)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(101, 21)
        Me.cbRoom.TabIndex = 15
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Location = New System.Drawing.Point(240, 119)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblRoom.TabIndex = 14
        Me.lblRoom.Text = "ห้อง"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbStore
        '
        Me.cbStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Location = New System.Drawing.Point(114, 116)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(100, 21)
        Me.cbStore.TabIndex = 13
        '
        'lblWarehouse
        '
        Me.lblWarehouse.AutoSize = True
        Me.lblWarehouse.Location = New System.Drawing.Point(84, 119)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(25, 13)
        Me.lblWarehouse.TabIndex = 12
        Me.lblWarehouse.Text = "คลัง"
        Me.lblWarehouse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(28, 23)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(80, 13)
        Me.lblCustomer.TabIndex = 0
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(114, 91)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(260, 21)
        Me.cboItemStatus.TabIndex = 11
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(9, 613)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 19
        Me.btnSave.Text = "บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(829, 613)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 21
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(651, 6)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(60, 16)
        Me.lblRemark.TabIndex = 14
        Me.lblRemark.Text = "หมายเหตุ"
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grdAdjustItem
        '
        Me.grdAdjustItem.AllowUserToAddRows = False
        Me.grdAdjustItem.AllowUserToDeleteRows = False
        Me.grdAdjustItem.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAdjustItem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdAdjustItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAdjustItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Seq, Me.chkSelect, Me.AdjustItemLocation_Index, Me.ItemStatus_Index, Me.Sku_Index, Me.Order_Index, Me.Location_Index, Me.Tag_No, Me.Location_Alias, Me.LocationBalance_Index, Me.Sku_Id, Me.Sku_Description, Me.Product_Name_en, Me.ItemStatus_Description, Me.ProductType_Description, Me.Order_Date, Me.Order_No, Me.Mfg_Date, Me.Exp_Date, Me.Plot, Me.Serial_No, Me.Qty_Bal, Me.Sku_Package, Me.Weight_Bal, Me.Volume_Bal, Me.Count_1st_Total_Qty, Me.Count_2nd_Total_Qty, Me.Count_3rd_Total_Qty, Me.Count_1st_Weight, Me.Count_2nd_Weight, Me.Count_3rd_Weight, Me.Count_1st_Volume, Me.Count_2nd_Volume, Me.Count_3rd_Volume, Me.Adjust_Qty, Me.Customer_Name, Me.clReference1, Me.clReference2, Me.ItemComment, Me.Col_Action, Me.Col_Action_Id, Me.Col_ERP_Location})
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdAdjustItem.DefaultCellStyle = DataGridViewCellStyle18
        Me.grdAdjustItem.Location = New System.Drawing.Point(12, 277)
        Me.grdAdjustItem.Name = "grdAdjustItem"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAdjustItem.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.grdAdjustItem.RowHeadersVisible = False
        Me.grdAdjustItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdAdjustItem.Size = New System.Drawing.Size(924, 317)
        Me.grdAdjustItem.TabIndex = 18
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.FalseValue = "0"
        Me.chkSelect.HeaderText = "เลือก"
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.TrueValue = "1"
        Me.chkSelect.Width = 40
        '
        'grbPrintReport
        '
        Me.grbPrintReport.Controls.Add(Me.lblReportType)
        Me.grbPrintReport.Controls.Add(Me.btnPrint)
        Me.grbPrintReport.Controls.Add(Me.cbPrint)
        Me.grbPrintReport.Location = New System.Drawing.Point(285, 600)
        Me.grbPrintReport.Name = "grbPrintReport"
        Me.grbPrintReport.Size = New System.Drawing.Size(374, 51)
        Me.grbPrintReport.TabIndex = 20
        Me.grbPrintReport.TabStop = False
        Me.grbPrintReport.Text = "พิมพ์เอกสาร"
        '
        'lblReportType
        '
        Me.lblReportType.AutoSize = True
        Me.lblReportType.Location = New System.Drawing.Point(12, 19)
        Me.lblReportType.Name = "lblReportType"
        Me.lblReportType.Size = New System.Drawing.Size(79, 13)
        Me.lblReportType.TabIndex = 0
        Me.lblReportType.Text = "ประเภทเอกสาร"
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(270, 10)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(97, 35)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "พิมพ์รายงาน"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cbPrint
        '
        Me.cbPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrint.Enabled = False
        Me.cbPrint.FormattingEnabled = True
        Me.cbPrint.Location = New System.Drawing.Point(99, 16)
        Me.cbPrint.Name = "cbPrint"
        Me.cbPrint.Size = New System.Drawing.Size(165, 21)
        Me.cbPrint.TabIndex = 1
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(13, 256)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(83, 17)
        Me.chkSelectAll.TabIndex = 17
        Me.chkSelectAll.Text = "เลือกทั้งหมด"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'lblDocument_Type
        '
        Me.lblDocument_Type.Location = New System.Drawing.Point(6, 56)
        Me.lblDocument_Type.Name = "lblDocument_Type"
        Me.lblDocument_Type.Size = New System.Drawing.Size(94, 13)
        Me.lblDocument_Type.TabIndex = 4
        Me.lblDocument_Type.Text = "ประเภทเอกสาร"
        Me.lblDocument_Type.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(105, 53)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(133, 21)
        Me.cboDocumentType.TabIndex = 5
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(9, 598)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 22
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Location = New System.Drawing.Point(99, 256)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(81, 17)
        Me.chk1.TabIndex = 23
        Me.chk1.Text = "เลือกเฉพาะ"
        Me.chk1.UseVisualStyleBackColor = True
        '
        'txtChkStart
        '
        Me.txtChkStart.Location = New System.Drawing.Point(177, 254)
        Me.txtChkStart.Name = "txtChkStart"
        Me.txtChkStart.Size = New System.Drawing.Size(28, 20)
        Me.txtChkStart.TabIndex = 24
        Me.txtChkStart.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(208, 257)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "ถึง"
        '
        'txtChkEnd
        '
        Me.txtChkEnd.Location = New System.Drawing.Point(230, 254)
        Me.txtChkEnd.Name = "txtChkEnd"
        Me.txtChkEnd.Size = New System.Drawing.Size(28, 20)
        Me.txtChkEnd.TabIndex = 26
        Me.txtChkEnd.Text = "0"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "AdjustItemLocation_Index"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Tag_No"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tag No."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Location_Index"
        Me.DataGridViewTextBoxColumn4.HeaderText = "เลขที่รับสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "LocationBalance_Index"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Sku_Index"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn7.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Sku_Description"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ItemStatus_Description"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn10.HeaderText = "Lot No."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ItemStatus_Index"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn11.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ProductType_Description"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn12.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Order_Date"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn13.HeaderText = "จำนวนคงเหลือ"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Order_No"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn14.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Order_Index"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn15.HeaderText = "น้ำหนักคงเหลือ"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn16.HeaderText = "ปริมาตรคงเหลือ"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn17.HeaderText = "ตำแหน่งใหม่"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Plot"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn18.HeaderText = "จำนวนที่นับได้"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Lot_No"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn19.HeaderText = "น้ำหนักที่นับได้"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Serial_No"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn20.HeaderText = "ปริมาตรที่ย้ายนับได้"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Qty_Bal"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn21.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 120
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Sku_Package"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn22.HeaderText = "นับครั้งที่ 3 จำนวน"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 120
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Weight_Bal"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn23.HeaderText = "นับครั้งที่ 1 น้ำหนัก"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 120
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Volume_Bal"
        Me.DataGridViewTextBoxColumn24.HeaderText = "นับครั้งที่ 2 น้ำหนัก"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Count_1st_Total_Qty"
        Me.DataGridViewTextBoxColumn25.HeaderText = "นับครั้งที่ 3 น้ำหนัก"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Count_2nd_Total_Qty"
        Me.DataGridViewTextBoxColumn26.HeaderText = "นับครั้งที่ 1 ปริมาตร"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 120
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Count_3rd_Total_Qty"
        Me.DataGridViewTextBoxColumn27.HeaderText = "นับครั้งที่ 2 ปริมาตร"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 120
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Count_1st_Weight"
        Me.DataGridViewTextBoxColumn28.HeaderText = "นับครั้งที่ 1 ปริมาตร"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 150
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Count_2nd_Weight"
        Me.DataGridViewTextBoxColumn29.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 150
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Count_3rd_Weight"
        Me.DataGridViewTextBoxColumn30.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 150
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Count_1st_Volume"
        Me.DataGridViewTextBoxColumn31.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn31.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 150
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Count_2nd_Volume"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn32.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 150
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Count_3rd_Volume"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn33.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 150
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Adjust_Qty"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn34.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn34.HeaderText = "Reference2"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 150
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn35.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn35.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 150
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "str1"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn36.HeaderText = "Reference1"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "str2"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn37.HeaderText = "Reference2"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "ItemComment"
        Me.DataGridViewTextBoxColumn38.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Status_Th"
        Me.DataGridViewTextBoxColumn39.HeaderText = "สถานะ Action"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Action_Id"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Action_Id"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 50
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "ERP_Location"
        Me.DataGridViewTextBoxColumn41.HeaderText = "ERP_Location"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'Col_Seq
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Col_Seq.DefaultCellStyle = DataGridViewCellStyle41
        Me.Col_Seq.HeaderText = "ลำดับ"
        Me.Col_Seq.Name = "Col_Seq"
        Me.Col_Seq.Width = 50
        '
        'AdjustItemLocation_Index
        '
        Me.AdjustItemLocation_Index.DataPropertyName = "AdjustItemLocation_Index"
        Me.AdjustItemLocation_Index.HeaderText = "AdjustItemLocation_Index"
        Me.AdjustItemLocation_Index.Name = "AdjustItemLocation_Index"
        Me.AdjustItemLocation_Index.Visible = False
        '
        'ItemStatus_Index
        '
        Me.ItemStatus_Index.DataPropertyName = "ItemStatus_Index"
        Me.ItemStatus_Index.HeaderText = "ItemStatus_Index"
        Me.ItemStatus_Index.Name = "ItemStatus_Index"
        Me.ItemStatus_Index.Visible = False
        '
        'Sku_Index
        '
        Me.Sku_Index.DataPropertyName = "Sku_Index"
        Me.Sku_Index.HeaderText = "Sku_Index"
        Me.Sku_Index.Name = "Sku_Index"
        Me.Sku_Index.Visible = False
        '
        'Order_Index
        '
        Me.Order_Index.DataPropertyName = "Order_Index"
        Me.Order_Index.HeaderText = "Order_Index"
        Me.Order_Index.Name = "Order_Index"
        Me.Order_Index.Visible = False
        '
        'Location_Index
        '
        Me.Location_Index.DataPropertyName = "Location_Index"
        Me.Location_Index.HeaderText = "Location_Index"
        Me.Location_Index.Name = "Location_Index"
        Me.Location_Index.Visible = False
        '
        'Tag_No
        '
        Me.Tag_No.DataPropertyName = "Tag_No"
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tag_No.DefaultCellStyle = DataGridViewCellStyle42
        Me.Tag_No.HeaderText = "Pallet_ID"
        Me.Tag_No.Name = "Tag_No"
        '
        'Location_Alias
        '
        Me.Location_Alias.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Location_Alias.DefaultCellStyle = DataGridViewCellStyle43
        Me.Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Location_Alias.Name = "Location_Alias"
        Me.Location_Alias.ReadOnly = True
        '
        'LocationBalance_Index
        '
        Me.LocationBalance_Index.DataPropertyName = "LocationBalance_Index"
        Me.LocationBalance_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.LocationBalance_Index.Name = "LocationBalance_Index"
        Me.LocationBalance_Index.Visible = False
        '
        'Sku_Id
        '
        Me.Sku_Id.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_Id.DefaultCellStyle = DataGridViewCellStyle44
        Me.Sku_Id.HeaderText = "รหัส SKU"
        Me.Sku_Id.Name = "Sku_Id"
        Me.Sku_Id.ReadOnly = True
        '
        'Sku_Description
        '
        Me.Sku_Description.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_Description.DefaultCellStyle = DataGridViewCellStyle45
        Me.Sku_Description.HeaderText = "ชื่อรายการ"
        Me.Sku_Description.Name = "Sku_Description"
        Me.Sku_Description.ReadOnly = True
        Me.Sku_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Sku_Description.Width = 150
        '
        'Product_Name_en
        '
        Me.Product_Name_en.DataPropertyName = "Product_Name_en"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Product_Name_en.DefaultCellStyle = DataGridViewCellStyle46
        Me.Product_Name_en.HeaderText = "ชื่อรายการ(อังกฤษ)"
        Me.Product_Name_en.Name = "Product_Name_en"
        Me.Product_Name_en.Visible = False
        Me.Product_Name_en.Width = 150
        '
        'ItemStatus_Description
        '
        Me.ItemStatus_Description.DataPropertyName = "ItemStatus_Des"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ItemStatus_Description.DefaultCellStyle = DataGridViewCellStyle32
        Me.ItemStatus_Description.HeaderText = "สถานะ"
        Me.ItemStatus_Description.Name = "ItemStatus_Description"
        Me.ItemStatus_Description.ReadOnly = True
        Me.ItemStatus_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ItemStatus_Description.Width = 80
        '
        'ProductType_Description
        '
        Me.ProductType_Description.DataPropertyName = "ProductType_Des"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProductType_Description.DefaultCellStyle = DataGridViewCellStyle33
        Me.ProductType_Description.HeaderText = "ประเภทสินค้า"
        Me.ProductType_Description.Name = "ProductType_Description"
        Me.ProductType_Description.ReadOnly = True
        Me.ProductType_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Order_Date
        '
        Me.Order_Date.DataPropertyName = "Order_Date"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Order_Date.DefaultCellStyle = DataGridViewCellStyle34
        Me.Order_Date.HeaderText = "วันที่รับสินค้า"
        Me.Order_Date.Name = "Order_Date"
        Me.Order_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Order_Date.Visible = False
        '
        'Order_No
        '
        Me.Order_No.DataPropertyName = "Order_No"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Order_No.DefaultCellStyle = DataGridViewCellStyle35
        Me.Order_No.HeaderText = "เลขที่รับสินค้า"
        Me.Order_No.Name = "Order_No"
        Me.Order_No.Visible = False
        '
        'Mfg_Date
        '
        Me.Mfg_Date.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Mfg_Date.DefaultCellStyle = DataGridViewCellStyle36
        Me.Mfg_Date.HeaderText = "วันที่ผลิต"
        Me.Mfg_Date.Name = "Mfg_Date"
        Me.Mfg_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Mfg_Date.Visible = False
        '
        'Exp_Date
        '
        Me.Exp_Date.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Exp_Date.DefaultCellStyle = DataGridViewCellStyle37
        Me.Exp_Date.HeaderText = "วันที่หมดอายุ"
        Me.Exp_Date.Name = "Exp_Date"
        Me.Exp_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Exp_Date.Visible = False
        '
        'Plot
        '
        Me.Plot.DataPropertyName = "Plot"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Plot.DefaultCellStyle = DataGridViewCellStyle38
        Me.Plot.HeaderText = "Lot / Batch"
        Me.Plot.Name = "Plot"
        Me.Plot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Serial_No
        '
        Me.Serial_No.DataPropertyName = "Serial_No"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Serial_No.DefaultCellStyle = DataGridViewCellStyle39
        Me.Serial_No.HeaderText = "Certificate"
        Me.Serial_No.Name = "Serial_No"
        Me.Serial_No.Visible = False
        '
        'Qty_Bal
        '
        Me.Qty_Bal.DataPropertyName = "SUM_QTY"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Qty_Bal.DefaultCellStyle = DataGridViewCellStyle40
        Me.Qty_Bal.HeaderText = "จำนวนในคลัง"
        Me.Qty_Bal.Name = "Qty_Bal"
        Me.Qty_Bal.ReadOnly = True
        Me.Qty_Bal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Sku_Package
        '
        Me.Sku_Package.DataPropertyName = "Package_sku"
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_Package.DefaultCellStyle = DataGridViewCellStyle47
        Me.Sku_Package.HeaderText = "หน่วย"
        Me.Sku_Package.Name = "Sku_Package"
        Me.Sku_Package.ReadOnly = True
        Me.Sku_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Weight_Bal
        '
        Me.Weight_Bal.DataPropertyName = "SUM_Weight"
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Weight_Bal.DefaultCellStyle = DataGridViewCellStyle48
        Me.Weight_Bal.HeaderText = "น้ำหนักในคลัง"
        Me.Weight_Bal.Name = "Weight_Bal"
        Me.Weight_Bal.Visible = False
        '
        'Volume_Bal
        '
        Me.Volume_Bal.DataPropertyName = "SUM_Volume"
        Me.Volume_Bal.HeaderText = "ปริมาตรในคลัง"
        Me.Volume_Bal.Name = "Volume_Bal"
        Me.Volume_Bal.Visible = False
        '
        'Count_1st_Total_Qty
        '
        Me.Count_1st_Total_Qty.DataPropertyName = "Count_1st_Total_Qty"
        Me.Count_1st_Total_Qty.HeaderText = "นับครั้งที่ 1"
        Me.Count_1st_Total_Qty.Name = "Count_1st_Total_Qty"
        Me.Count_1st_Total_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Count_1st_Total_Qty.Visible = False
        Me.Count_1st_Total_Qty.Width = 120
        '
        'Count_2nd_Total_Qty
        '
        Me.Count_2nd_Total_Qty.DataPropertyName = "Count_2nd_Total_Qty"
        Me.Count_2nd_Total_Qty.HeaderText = "นับครั้งที่ 2"
        Me.Count_2nd_Total_Qty.Name = "Count_2nd_Total_Qty"
        Me.Count_2nd_Total_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Count_2nd_Total_Qty.Visible = False
        Me.Count_2nd_Total_Qty.Width = 120
        '
        'Count_3rd_Total_Qty
        '
        Me.Count_3rd_Total_Qty.DataPropertyName = "Count_3rd_Total_Qty"
        Me.Count_3rd_Total_Qty.HeaderText = "นับครั้งที่ 3"
        Me.Count_3rd_Total_Qty.Name = "Count_3rd_Total_Qty"
        Me.Count_3rd_Total_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Count_3rd_Total_Qty.Visible = False
        Me.Count_3rd_Total_Qty.Width = 120
        '
        'Count_1st_Weight
        '
        Me.Count_1st_Weight.DataPropertyName = "Count_1st_Weight"
        Me.Count_1st_Weight.HeaderText = "นับครั้งที่ 1 น้ำหนัก"
        Me.Count_1st_Weight.Name = "Count_1st_Weight"
        Me.Count_1st_Weight.Visible = False
        Me.Count_1st_Weight.Width = 150
        '
        'Count_2nd_Weight
        '
        Me.Count_2nd_Weight.DataPropertyName = "Count_2nd_Weight"
        Me.Count_2nd_Weight.HeaderText = "นับครั้งที่ 2 น้ำหนัก"
        Me.Count_2nd_Weight.Name = "Count_2nd_Weight"
        Me.Count_2nd_Weight.Visible = False
        Me.Count_2nd_Weight.Width = 150
        '
        'Count_3rd_Weight
        '
        Me.Count_3rd_Weight.DataPropertyName = "Count_3rd_Weight"
        Me.Count_3rd_Weight.HeaderText = "นับครั้งที่ 3 น้ำหนัก"
        Me.Count_3rd_Weight.Name = "Count_3rd_Weight"
        Me.Count_3rd_Weight.Visible = False
        Me.Count_3rd_Weight.Width = 150
        '
        'Count_1st_Volume
        '
        Me.Count_1st_Volume.DataPropertyName = "Count_1st_Volume"
        Me.Count_1st_Volume.HeaderText = "นับครั้งที่ 1 ปริมาตร"
        Me.Count_1st_Volume.Name = "Count_1st_Volume"
        Me.Count_1st_Volume.Visible = False
        Me.Count_1st_Volume.Width = 150
        '
        'Count_2nd_Volume
        '
        Me.Count_2nd_Volume.DataPropertyName = "Count_2nd_Volume"
        Me.Count_2nd_Volume.HeaderText = "นับครั้งที่ 2 ปริมาตร"
        Me.Count_2nd_Volume.Name = "Count_2nd_Volume"
        Me.Count_2nd_Volume.Visible = False
        Me.Count_2nd_Volume.Width = 150
        '
        'Count_3rd_Volume
        '
        Me.Count_3rd_Volume.DataPropertyName = "Count_3rd_Volume"
        Me.Count_3rd_Volume.HeaderText = "นับครั้งที่ 3 ปริมาตร"
        Me.Count_3rd_Volume.Name = "Count_3rd_Volume"
        Me.Count_3rd_Volume.Visible = False
        Me.Count_3rd_Volume.Width = 150
        '
        'Adjust_Qty
        '
        Me.Adjust_Qty.DataPropertyName = "Adjust_Qty"
        Me.Adjust_Qty.HeaderText = "ปรับจำนวนสินค้า"
        Me.Adjust_Qty.Name = "Adjust_Qty"
        Me.Adjust_Qty.Visible = False
        Me.Adjust_Qty.Width = 150
        '
        'Customer_Name
        '
        Me.Customer_Name.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Customer_Name.DefaultCellStyle = DataGridViewCellStyle49
        Me.Customer_Name.FillWeight = 150.0!
        Me.Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.Customer_Name.Name = "Customer_Name"
        Me.Customer_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Customer_Name.Visible = False
        Me.Customer_Name.Width = 150
        '
        'clReference1
        '
        Me.clReference1.DataPropertyName = "Reference1"
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.White
        Me.clReference1.DefaultCellStyle = DataGridViewCellStyle50
        Me.clReference1.HeaderText = "Reference 1"
        Me.clReference1.Name = "clReference1"
        Me.clReference1.Visible = False
        '
        'clReference2
        '
        Me.clReference2.DataPropertyName = "Reference2"
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.White
        Me.clReference2.DefaultCellStyle = DataGridViewCellStyle51
        Me.clReference2.HeaderText = "Reference 2"
        Me.clReference2.Name = "clReference2"
        Me.clReference2.Visible = False
        '
        'ItemComment
        '
        Me.ItemComment.DataPropertyName = "ItemComment"
        Me.ItemComment.HeaderText = "หมายเหตุ"
        Me.ItemComment.Name = "ItemComment"
        Me.ItemComment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Action
        '
        Me.Col_Action.DataPropertyName = "Status_Th"
        Me.Col_Action.HeaderText = "สถานะ Action"
        Me.Col_Action.Name = "Col_Action"
        '
        'Col_Action_Id
        '
        Me.Col_Action_Id.DataPropertyName = "Action_Id"
        Me.Col_Action_Id.HeaderText = "Action_Id"
        Me.Col_Action_Id.Name = "Col_Action_Id"
        Me.Col_Action_Id.Visible = False
        Me.Col_Action_Id.Width = 50
        '
        'Col_ERP_Location
        '
        Me.Col_ERP_Location.DataPropertyName = "ERP_Location"
        Me.Col_ERP_Location.HeaderText = "ERP_Location"
        Me.Col_ERP_Location.Name = "Col_ERP_Location"
        Me.Col_ERP_Location.Visible = False
        '
        'frmAdjust_Update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 655)
        Me.Controls.Add(Me.txtChkEnd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtChkStart)
        Me.Controls.Add(Me.chk1)
        Me.Controls.Add(Me.grdAdjustItem)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.lblDocument_Type)
        Me.Controls.Add(Me.cboDocumentType)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.grbPrintReport)
        Me.Controls.Add(Me.grbSearch)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.txtRef_No1)
        Me.Controls.Add(Me.lblRef_No1)
        Me.Controls.Add(Me.lblRemark)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblStr1)
        Me.Controls.Add(Me.txtStr1)
        Me.Controls.Add(Me.txtStr2)
        Me.Controls.Add(Me.lblStr2)
        Me.Controls.Add(Me.txtTimes)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.dtpAdjust_Date)
        Me.Controls.Add(Me.txtAdjust_No)
        Me.Controls.Add(Me.lblAdjust_Date)
        Me.Controls.Add(Me.lblAdjust_No)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdjust_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ใบตรวจนับสินค้า"
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        CType(Me.grdAdjustItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbPrintReport.ResumeLayout(False)
        Me.grbPrintReport.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
