<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportCalFuelPrice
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboGetDataReport = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.chkToCustomerActuality_Date = New System.Windows.Forms.CheckBox()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEnd_Date_Customer_Actuality = New System.Windows.Forms.DateTimePicker()
        Me.dtpStart_Date_Customer_Actuality = New System.Windows.Forms.DateTimePicker()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.chkSODate = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTransportCalType = New System.Windows.Forms.Label()
        Me.cboTransportCalType = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSeachCustomer = New System.Windows.Forms.Button()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.grdViewTransportCalServiceFuelPrice = New System.Windows.Forms.DataGridView()
        Me.col_TransportJobType_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DO_NO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Manifest_NO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Customer_Receive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Province_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Date_Document = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_VehicleType_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TransportFuelPriceGap = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TransportServicePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CBM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CalServicePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Date_Transport_Real = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DateReturnBill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TransportCalType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Vehicle_NO_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Route = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TransportChargeGroup_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblSumService = New System.Windows.Forms.Label()
        Me.lblBath = New System.Windows.Forms.Label()
        Me.lblBillCount = New System.Windows.Forms.Label()
        Me.lblList = New System.Windows.Forms.Label()
        Me.btnPrintReport = New System.Windows.Forms.Button()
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
        Me.txtSumService = New System.Windows.Forms.TextBox()
        Me.txtSumBill = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdViewTransportCalServiceFuelPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboGetDataReport)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.chkToCustomerActuality_Date)
        Me.GroupBox1.Controls.Add(Me.dtpEndDate)
        Me.GroupBox1.Controls.Add(Me.dtpEnd_Date_Customer_Actuality)
        Me.GroupBox1.Controls.Add(Me.dtpStart_Date_Customer_Actuality)
        Me.GroupBox1.Controls.Add(Me.dtpStartDate)
        Me.GroupBox1.Controls.Add(Me.chkSODate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblTransportCalType)
        Me.GroupBox1.Controls.Add(Me.cboTransportCalType)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(901, 144)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เงื่อนไขการคำนวน"
        '
        'cboGetDataReport
        '
        Me.cboGetDataReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGetDataReport.FormattingEnabled = True
        Me.cboGetDataReport.Location = New System.Drawing.Point(120, 77)
        Me.cboGetDataReport.Name = "cboGetDataReport"
        Me.cboGetDataReport.Size = New System.Drawing.Size(121, 21)
        Me.cboGetDataReport.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "ประเภทข้อมูล"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(669, 80)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(115, 46)
        Me.btnSearch.TabIndex = 14
        Me.btnSearch.Text = "ค้นหารายการ"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'chkToCustomerActuality_Date
        '
        Me.chkToCustomerActuality_Date.AutoSize = True
        Me.chkToCustomerActuality_Date.Location = New System.Drawing.Point(266, 108)
        Me.chkToCustomerActuality_Date.Name = "chkToCustomerActuality_Date"
        Me.chkToCustomerActuality_Date.Size = New System.Drawing.Size(75, 17)
        Me.chkToCustomerActuality_Date.TabIndex = 13
        Me.chkToCustomerActuality_Date.Text = "วันที่ส่งจริง"
        Me.chkToCustomerActuality_Date.UseVisualStyleBackColor = True
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(541, 80)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(122, 20)
        Me.dtpEndDate.TabIndex = 12
        '
        'dtpEnd_Date_Customer_Actuality
        '
        Me.dtpEnd_Date_Customer_Actuality.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEnd_Date_Customer_Actuality.Location = New System.Drawing.Point(541, 105)
        Me.dtpEnd_Date_Customer_Actuality.Name = "dtpEnd_Date_Customer_Actuality"
        Me.dtpEnd_Date_Customer_Actuality.Size = New System.Drawing.Size(122, 20)
        Me.dtpEnd_Date_Customer_Actuality.TabIndex = 12
        '
        'dtpStart_Date_Customer_Actuality
        '
        Me.dtpStart_Date_Customer_Actuality.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStart_Date_Customer_Actuality.Location = New System.Drawing.Point(354, 105)
        Me.dtpStart_Date_Customer_Actuality.Name = "dtpStart_Date_Customer_Actuality"
        Me.dtpStart_Date_Customer_Actuality.Size = New System.Drawing.Size(122, 20)
        Me.dtpStart_Date_Customer_Actuality.TabIndex = 12
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartDate.Location = New System.Drawing.Point(354, 81)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(122, 20)
        Me.dtpStartDate.TabIndex = 12
        '
        'chkSODate
        '
        Me.chkSODate.AutoSize = True
        Me.chkSODate.Location = New System.Drawing.Point(266, 85)
        Me.chkSODate.Name = "chkSODate"
        Me.chkSODate.Size = New System.Drawing.Size(82, 17)
        Me.chkSODate.TabIndex = 11
        Me.chkSODate.Text = "วันที่เอกสาร"
        Me.chkSODate.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(495, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "ถึงวันที่"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(495, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "ถึงวันที่"
        '
        'lblTransportCalType
        '
        Me.lblTransportCalType.AutoSize = True
        Me.lblTransportCalType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportCalType.Location = New System.Drawing.Point(28, 109)
        Me.lblTransportCalType.Name = "lblTransportCalType"
        Me.lblTransportCalType.Size = New System.Drawing.Size(87, 13)
        Me.lblTransportCalType.TabIndex = 9
        Me.lblTransportCalType.Text = "ประเภทการคิด"
        '
        'cboTransportCalType
        '
        Me.cboTransportCalType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransportCalType.FormattingEnabled = True
        Me.cboTransportCalType.Location = New System.Drawing.Point(120, 106)
        Me.cboTransportCalType.Name = "cboTransportCalType"
        Me.cboTransportCalType.Size = New System.Drawing.Size(121, 21)
        Me.cboTransportCalType.TabIndex = 8
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnSeachCustomer)
        Me.GroupBox2.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox2.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(18, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(530, 49)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ลูกค้า/เจ้าของงาน"
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(231, 14)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 5
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(43, 15)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(186, 20)
        Me.txtCustomer_Id.TabIndex = 4
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(257, 16)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(243, 20)
        Me.txtCustomer_Name.TabIndex = 6
        '
        'grdViewTransportCalServiceFuelPrice
        '
        Me.grdViewTransportCalServiceFuelPrice.AllowUserToAddRows = False
        Me.grdViewTransportCalServiceFuelPrice.AllowUserToDeleteRows = False
        Me.grdViewTransportCalServiceFuelPrice.AllowUserToResizeColumns = False
        Me.grdViewTransportCalServiceFuelPrice.AllowUserToResizeRows = False
        Me.grdViewTransportCalServiceFuelPrice.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdViewTransportCalServiceFuelPrice.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdViewTransportCalServiceFuelPrice.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewTransportCalServiceFuelPrice.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_TransportJobType_Desc, Me.col_DO_NO, Me.col_Manifest_NO, Me.col_Customer_Receive, Me.col_Province_Desc, Me.col_Date_Document, Me.col_VehicleType_Desc, Me.col_TransportFuelPriceGap, Me.col_TransportServicePrice, Me.col_CBM, Me.col_CalServicePrice, Me.col_Date_Transport_Real, Me.col_DateReturnBill, Me.col_TransportCalType, Me.col_Vehicle_NO_Desc, Me.col_Route, Me.col_TransportChargeGroup_Id})
        Me.grdViewTransportCalServiceFuelPrice.Location = New System.Drawing.Point(14, 168)
        Me.grdViewTransportCalServiceFuelPrice.Name = "grdViewTransportCalServiceFuelPrice"
        Me.grdViewTransportCalServiceFuelPrice.Size = New System.Drawing.Size(901, 291)
        Me.grdViewTransportCalServiceFuelPrice.TabIndex = 1
        '
        'col_TransportJobType_Desc
        '
        Me.col_TransportJobType_Desc.DataPropertyName = "TransportJobType_Desc"
        Me.col_TransportJobType_Desc.HeaderText = "ประเภทงาน"
        Me.col_TransportJobType_Desc.Name = "col_TransportJobType_Desc"
        Me.col_TransportJobType_Desc.ReadOnly = True
        '
        'col_DO_NO
        '
        Me.col_DO_NO.DataPropertyName = "SalesOrder_No"
        Me.col_DO_NO.HeaderText = "เลขที่บิล (DO)"
        Me.col_DO_NO.Name = "col_DO_NO"
        Me.col_DO_NO.ReadOnly = True
        '
        'col_Manifest_NO
        '
        Me.col_Manifest_NO.DataPropertyName = "TransportManifest_No"
        Me.col_Manifest_NO.HeaderText = "เลขที่ใบคุมรถ"
        Me.col_Manifest_NO.Name = "col_Manifest_NO"
        Me.col_Manifest_NO.ReadOnly = True
        '
        'col_Customer_Receive
        '
        Me.col_Customer_Receive.DataPropertyName = "Company_Name"
        Me.col_Customer_Receive.HeaderText = "ชื่อร้านค้า/ผู้รับ"
        Me.col_Customer_Receive.Name = "col_Customer_Receive"
        Me.col_Customer_Receive.ReadOnly = True
        Me.col_Customer_Receive.Width = 120
        '
        'col_Province_Desc
        '
        Me.col_Province_Desc.DataPropertyName = "Province_Desc"
        Me.col_Province_Desc.HeaderText = "จังหวัด"
        Me.col_Province_Desc.Name = "col_Province_Desc"
        Me.col_Province_Desc.ReadOnly = True
        '
        'col_Date_Document
        '
        Me.col_Date_Document.DataPropertyName = "SalesOrder_Date"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.col_Date_Document.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Date_Document.HeaderText = "วันที่เอกสาร"
        Me.col_Date_Document.Name = "col_Date_Document"
        Me.col_Date_Document.ReadOnly = True
        '
        'col_VehicleType_Desc
        '
        Me.col_VehicleType_Desc.DataPropertyName = "VehicleType_Desc"
        Me.col_VehicleType_Desc.HeaderText = "ประเภทรถ"
        Me.col_VehicleType_Desc.Name = "col_VehicleType_Desc"
        Me.col_VehicleType_Desc.ReadOnly = True
        '
        'col_TransportFuelPriceGap
        '
        Me.col_TransportFuelPriceGap.DataPropertyName = "RateFuelPrice"
        Me.col_TransportFuelPriceGap.HeaderText = "อัตราน้ำมัน"
        Me.col_TransportFuelPriceGap.Name = "col_TransportFuelPriceGap"
        Me.col_TransportFuelPriceGap.ReadOnly = True
        '
        'col_TransportServicePrice
        '
        Me.col_TransportServicePrice.DataPropertyName = "RatePerUnit"
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.col_TransportServicePrice.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_TransportServicePrice.HeaderText = "อัตราค่าบริการ"
        Me.col_TransportServicePrice.Name = "col_TransportServicePrice"
        Me.col_TransportServicePrice.ReadOnly = True
        '
        'col_CBM
        '
        Me.col_CBM.DataPropertyName = "Total_Volume"
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.col_CBM.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_CBM.HeaderText = "ปริมาตรสินค้า (m3)"
        Me.col_CBM.Name = "col_CBM"
        Me.col_CBM.ReadOnly = True
        Me.col_CBM.Width = 120
        '
        'col_CalServicePrice
        '
        Me.col_CalServicePrice.DataPropertyName = "Total_Charge"
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.col_CalServicePrice.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_CalServicePrice.HeaderText = "ค่าบริการ"
        Me.col_CalServicePrice.Name = "col_CalServicePrice"
        Me.col_CalServicePrice.ReadOnly = True
        '
        'col_Date_Transport_Real
        '
        Me.col_Date_Transport_Real.DataPropertyName = "Time_DeliveryToDestination"
        Me.col_Date_Transport_Real.HeaderText = "วันที่ส่งจริง"
        Me.col_Date_Transport_Real.Name = "col_Date_Transport_Real"
        Me.col_Date_Transport_Real.ReadOnly = True
        '
        'col_DateReturnBill
        '
        Me.col_DateReturnBill.DataPropertyName = "Time_DocReturnedToSource"
        Me.col_DateReturnBill.HeaderText = "วันที่คืนบิล"
        Me.col_DateReturnBill.Name = "col_DateReturnBill"
        Me.col_DateReturnBill.ReadOnly = True
        '
        'col_TransportCalType
        '
        Me.col_TransportCalType.HeaderText = "ประเภทการคิดเงิน"
        Me.col_TransportCalType.Name = "col_TransportCalType"
        Me.col_TransportCalType.Visible = False
        Me.col_TransportCalType.Width = 120
        '
        'col_Vehicle_NO_Desc
        '
        Me.col_Vehicle_NO_Desc.DataPropertyName = "Vehicle_No"
        Me.col_Vehicle_NO_Desc.HeaderText = "ทะเบียนรถ"
        Me.col_Vehicle_NO_Desc.Name = "col_Vehicle_NO_Desc"
        Me.col_Vehicle_NO_Desc.Visible = False
        '
        'col_Route
        '
        Me.col_Route.DataPropertyName = "SubRoute_Desc"
        Me.col_Route.HeaderText = "สายจัดส่ง"
        Me.col_Route.Name = "col_Route"
        Me.col_Route.Visible = False
        '
        'col_TransportChargeGroup_Id
        '
        Me.col_TransportChargeGroup_Id.DataPropertyName = "TransportChargeGroup_Id"
        Me.col_TransportChargeGroup_Id.HeaderText = "TransportChargeGroup_Id"
        Me.col_TransportChargeGroup_Id.Name = "col_TransportChargeGroup_Id"
        Me.col_TransportChargeGroup_Id.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(798, 485)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(117, 41)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "ออกจากหน้าจอ"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblSumService
        '
        Me.lblSumService.AutoSize = True
        Me.lblSumService.Location = New System.Drawing.Point(12, 473)
        Me.lblSumService.Name = "lblSumService"
        Me.lblSumService.Size = New System.Drawing.Size(69, 13)
        Me.lblSumService.TabIndex = 3
        Me.lblSumService.Text = "รวมค่าบริการ"
        '
        'lblBath
        '
        Me.lblBath.AutoSize = True
        Me.lblBath.Location = New System.Drawing.Point(262, 473)
        Me.lblBath.Name = "lblBath"
        Me.lblBath.Size = New System.Drawing.Size(26, 13)
        Me.lblBath.TabIndex = 3
        Me.lblBath.Text = "บาท"
        '
        'lblBillCount
        '
        Me.lblBillCount.AutoSize = True
        Me.lblBillCount.Location = New System.Drawing.Point(11, 499)
        Me.lblBillCount.Name = "lblBillCount"
        Me.lblBillCount.Size = New System.Drawing.Size(94, 13)
        Me.lblBillCount.TabIndex = 3
        Me.lblBillCount.Text = "รวมจำนวนเอกสาร"
        '
        'lblList
        '
        Me.lblList.AutoSize = True
        Me.lblList.Location = New System.Drawing.Point(261, 503)
        Me.lblList.Name = "lblList"
        Me.lblList.Size = New System.Drawing.Size(43, 13)
        Me.lblList.TabIndex = 3
        Me.lblList.Text = "รายการ"
        '
        'btnPrintReport
        '
        Me.btnPrintReport.Image = My.Resources.Resources.print
        Me.btnPrintReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintReport.Location = New System.Drawing.Point(684, 485)
        Me.btnPrintReport.Name = "btnPrintReport"
        Me.btnPrintReport.Size = New System.Drawing.Size(108, 41)
        Me.btnPrintReport.TabIndex = 4
        Me.btnPrintReport.Text = "พิมพ์รายงาน"
        Me.btnPrintReport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintReport.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "SalesOrder_No"
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่บิล (DO)"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Customer_Shipping_Name"
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "ชื่อร้านค้า/ผู้รับ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Province_Desc"
        Me.DataGridViewTextBoxColumn3.HeaderText = "จังหวัด"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "SalesOrder_Date"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "วันที่เอกสาร"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่ส่งจริง"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ประเภทการคิดเงิน"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TransportJobType_Desc"
        Me.DataGridViewTextBoxColumn7.HeaderText = "ประเภทงาน"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Vehicle_Desc"
        Me.DataGridViewTextBoxColumn8.HeaderText = "ประเภทรถ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "RateFuelPrice"
        Me.DataGridViewTextBoxColumn9.HeaderText = "อัตราน้ำมัน"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "RatePerUnit"
        Me.DataGridViewTextBoxColumn10.HeaderText = "อัตราค่าบริการ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Total_Volume"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ปริมาตรสินค้า (m3)"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Result_Cal"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ค่าบริการ"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Vehicle_No"
        Me.DataGridViewTextBoxColumn13.HeaderText = "ทะเบียนรถ"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "วันที่คืนบิล"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "TransportManifest_No"
        Me.DataGridViewTextBoxColumn15.HeaderText = "เลขที่ใบคุมรถ"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "SubRoute_Desc"
        Me.DataGridViewTextBoxColumn16.HeaderText = "สายจัดส่ง"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "TransportChargeGroup_Id"
        Me.DataGridViewTextBoxColumn17.HeaderText = "TransportChargeGroup_Id"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'txtSumService
        '
        Me.txtSumService.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSumService.Location = New System.Drawing.Point(119, 470)
        Me.txtSumService.Name = "txtSumService"
        Me.txtSumService.ReadOnly = True
        Me.txtSumService.Size = New System.Drawing.Size(137, 20)
        Me.txtSumService.TabIndex = 5
        Me.txtSumService.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumBill
        '
        Me.txtSumBill.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSumBill.Location = New System.Drawing.Point(119, 498)
        Me.txtSumBill.Name = "txtSumBill"
        Me.txtSumBill.ReadOnly = True
        Me.txtSumBill.Size = New System.Drawing.Size(136, 20)
        Me.txtSumBill.TabIndex = 5
        Me.txtSumBill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmReportCalFuelPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 538)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtSumBill)
        Me.Controls.Add(Me.txtSumService)
        Me.Controls.Add(Me.btnPrintReport)
        Me.Controls.Add(Me.lblList)
        Me.Controls.Add(Me.lblBath)
        Me.Controls.Add(Me.lblBillCount)
        Me.Controls.Add(Me.lblSumService)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grdViewTransportCalServiceFuelPrice)
        Me.Controls.Add(Me.GroupBox1)
        Me.KeyPreview = True
        Me.Name = "frmReportCalFuelPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปการคิดค่าบริการขนส่ง"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdViewTransportCalServiceFuelPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblTransportCalType As System.Windows.Forms.Label
    Friend WithEvents cboTransportCalType As System.Windows.Forms.ComboBox
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkSODate As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkToCustomerActuality_Date As System.Windows.Forms.CheckBox
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd_Date_Customer_Actuality As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStart_Date_Customer_Actuality As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents grdViewTransportCalServiceFuelPrice As System.Windows.Forms.DataGridView
    Friend WithEvents btnClose As System.Windows.Forms.Button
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
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSumService As System.Windows.Forms.Label
    Friend WithEvents lblBath As System.Windows.Forms.Label
    Friend WithEvents lblBillCount As System.Windows.Forms.Label
    Friend WithEvents lblList As System.Windows.Forms.Label
    Friend WithEvents btnPrintReport As System.Windows.Forms.Button
    Friend WithEvents txtSumService As System.Windows.Forms.TextBox
    Friend WithEvents txtSumBill As System.Windows.Forms.TextBox
    Friend WithEvents col_TransportJobType_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DO_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Manifest_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Receive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Province_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Date_Document As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_VehicleType_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportFuelPriceGap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportServicePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CalServicePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Date_Transport_Real As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DateReturnBill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportCalType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Vehicle_NO_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Route As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportChargeGroup_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboGetDataReport As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
