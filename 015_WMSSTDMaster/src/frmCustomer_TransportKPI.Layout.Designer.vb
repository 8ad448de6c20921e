Partial Class frmCustomer_TransportKPI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tcTransportKPI = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gbDeliveryAdditionalInfo = New System.Windows.Forms.GroupBox
        Me.txtDeliveryRemark2 = New System.Windows.Forms.TextBox
        Me.txtDeliveryRemark1 = New System.Windows.Forms.TextBox
        Me.lblDeliveryRemark2 = New System.Windows.Forms.Label
        Me.lblDeliveryRemark1 = New System.Windows.Forms.Label
        Me.gbDeliveryHolidayOption = New System.Windows.Forms.GroupBox
        Me.rdoDeliveryHoliday_CustomerConfig1 = New System.Windows.Forms.RadioButton
        Me.rdoDeliveryHoliday_CustomerConfig0 = New System.Windows.Forms.RadioButton
        Me.chkDeliveryHoliday_Special = New System.Windows.Forms.CheckBox
        Me.chkDeliveryHoliday_Sunday = New System.Windows.Forms.CheckBox
        Me.chkDeliveryHoliday_Saturday = New System.Windows.Forms.CheckBox
        Me.gbDeliveryDayStartOption = New System.Windows.Forms.GroupBox
        Me.rdoDelivery_DayStart1 = New System.Windows.Forms.RadioButton
        Me.rdoDelivery_DayStart0 = New System.Windows.Forms.RadioButton
        Me.grdTransportDeliveryKPI = New System.Windows.Forms.DataGridView
        Me.col_DeliveryKPI_SubRoute_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_CustomerTransportKPI_Delivery_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DeliveryKPI_Time_Value_Option1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DeliveryKPI_Time_Value_Option2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DeliveryKPI_Time_UrgentJob = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DeliveryKPI_KPI_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DeliveryKPI_Province = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_DeliveryKPI_Province = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_DeliveryKPI_Province_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DeliveryKPI_SubRoute_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.grdTransportPODKPI = New System.Windows.Forms.DataGridView
        Me.col_PODKPI_SubRoute_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_CustomerTransportKPI_POD_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PODKPI_Time_Value_Option1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PODKPI_Time_Value_Option2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PODKPI_Time_UrgentJob = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PODKPI_KPI_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PODKPI_Province = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_PODKPI_Province = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_PODKPI_Province_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PODKPI_SubRoute_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbPODAdditionalInfo = New System.Windows.Forms.GroupBox
        Me.txtPODDoc_Copy3 = New System.Windows.Forms.TextBox
        Me.txtPODDoc_Copy2 = New System.Windows.Forms.TextBox
        Me.lxlPODDoc_Description1 = New System.Windows.Forms.Label
        Me.txtPODDoc_Copy1 = New System.Windows.Forms.TextBox
        Me.txtPODRemark1 = New System.Windows.Forms.TextBox
        Me.lblPODDoc_Copy3 = New System.Windows.Forms.Label
        Me.lblPODDoc_Copy2 = New System.Windows.Forms.Label
        Me.lblPODDoc_Copy1 = New System.Windows.Forms.Label
        Me.lblPODRemark1 = New System.Windows.Forms.Label
        Me.gbPODHolidayOption = New System.Windows.Forms.GroupBox
        Me.rdoPODHoliday_CustomerConfig1 = New System.Windows.Forms.RadioButton
        Me.rdoPODHoliday_CustomerConfig0 = New System.Windows.Forms.RadioButton
        Me.chkPODHoliday_Special = New System.Windows.Forms.CheckBox
        Me.chkPODHoliday_Sunday = New System.Windows.Forms.CheckBox
        Me.chkPODHoliday_Saturday = New System.Windows.Forms.CheckBox
        Me.gbPODDayStartOption = New System.Windows.Forms.GroupBox
        Me.rdoPOD_DayStart1 = New System.Windows.Forms.RadioButton
        Me.rdoPOD_DayStart0 = New System.Windows.Forms.RadioButton
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.gbIODAdditionalInfo = New System.Windows.Forms.GroupBox
        Me.txtIODRemark1 = New System.Windows.Forms.TextBox
        Me.lblIODRemark1 = New System.Windows.Forms.Label
        Me.grdTransportIODKPI = New System.Windows.Forms.DataGridView
        Me.col_IODKPI_SubRoute_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_CustomerTransportKPI_IOD_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_IODKPI_Time_Value_Option1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_IODKPI_Time_Value_Option2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_IODKPI_Time_UrgentJob = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_IODKPI_KPI_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_IODKPI_Province = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_IODKPI_Province = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_IODKPI_Province_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_IODKPI_SubRoute_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbIODHolidayOption = New System.Windows.Forms.GroupBox
        Me.rdoIODHoliday_CustomerConfig1 = New System.Windows.Forms.RadioButton
        Me.rdoIODHoliday_CustomerConfig0 = New System.Windows.Forms.RadioButton
        Me.chkIODHoliday_Special = New System.Windows.Forms.CheckBox
        Me.chkIODHoliday_Sunday = New System.Windows.Forms.CheckBox
        Me.chkIODHoliday_Saturday = New System.Windows.Forms.CheckBox
        Me.gbIODDayStartOption = New System.Windows.Forms.GroupBox
        Me.rdoIOD_DayStart1 = New System.Windows.Forms.RadioButton
        Me.rdoIOD_DayStart0 = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.gbGRAdditionalInfo = New System.Windows.Forms.GroupBox
        Me.rdoGR_Pickup_Rule2 = New System.Windows.Forms.RadioButton
        Me.rdoGR_Pickup_Rule1 = New System.Windows.Forms.RadioButton
        Me.rdoGR_Pickup_Rule0 = New System.Windows.Forms.RadioButton
        Me.txtGRDoc_Copy3 = New System.Windows.Forms.TextBox
        Me.txtGRDoc_Copy2 = New System.Windows.Forms.TextBox
        Me.txtGRDoc_Copy1 = New System.Windows.Forms.TextBox
        Me.txtGRRemark1 = New System.Windows.Forms.TextBox
        Me.lblGRDoc_Copy3 = New System.Windows.Forms.Label
        Me.lblGRDoc_Copy2 = New System.Windows.Forms.Label
        Me.lblGRDoc_Copy1 = New System.Windows.Forms.Label
        Me.lblGRRemark1 = New System.Windows.Forms.Label
        Me.gbHolidayOption = New System.Windows.Forms.GroupBox
        Me.rdoGRHoliday_CustomerConfig1 = New System.Windows.Forms.RadioButton
        Me.rdoGRHoliday_CustomerConfig0 = New System.Windows.Forms.RadioButton
        Me.chkGRHoliday_Special = New System.Windows.Forms.CheckBox
        Me.chkGRHoliday_Sunday = New System.Windows.Forms.CheckBox
        Me.chkGRHoliday_Saturday = New System.Windows.Forms.CheckBox
        Me.gbGRDayStartOption = New System.Windows.Forms.GroupBox
        Me.cbGR_DayStart1 = New System.Windows.Forms.ComboBox
        Me.cbGR_DayStart0 = New System.Windows.Forms.ComboBox
        Me.rdoGR_DayStart1 = New System.Windows.Forms.RadioButton
        Me.rdoGR_DayStart0 = New System.Windows.Forms.RadioButton
        Me.grdTransportGRKPI = New System.Windows.Forms.DataGridView
        Me.col_GRKPI_SubRoute_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_CustomerTransportKPI_GR_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_GRKPI_Time_Value_Option1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_GRKPI_Time_Value_Option2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_GRKPI_Time_UrgentJob = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_GRKPI_KPI_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_GRKPI_Province = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_GRKPI_Province = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_GRKPI_Province_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_GRKPI_SubRoute_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.gbKPIRemark = New System.Windows.Forms.GroupBox
        Me.txtRemark_ProductLost = New System.Windows.Forms.TextBox
        Me.lblRemark_ProductLost = New System.Windows.Forms.Label
        Me.txtRemark_ProductDamage = New System.Windows.Forms.TextBox
        Me.lblRemark_ProductDamage = New System.Windows.Forms.Label
        Me.gbMainKPI = New System.Windows.Forms.GroupBox
        Me.lblLessThan5 = New System.Windows.Forms.Label
        Me.lblLessThan4 = New System.Windows.Forms.Label
        Me.lblLessThan3 = New System.Windows.Forms.Label
        Me.lblLessThan2 = New System.Windows.Forms.Label
        Me.lblLessThan1 = New System.Windows.Forms.Label
        Me.cbKPI_Complaintnt = New System.Windows.Forms.ComboBox
        Me.cbKPI_BillLost = New System.Windows.Forms.ComboBox
        Me.cbKPI_BillDamage = New System.Windows.Forms.ComboBox
        Me.cbKPI_ProductLost = New System.Windows.Forms.ComboBox
        Me.cbKPI_ProductDamage = New System.Windows.Forms.ComboBox
        Me.cbKPI_IOD_Unit = New System.Windows.Forms.ComboBox
        Me.cbKPI_GR_Unit = New System.Windows.Forms.ComboBox
        Me.cbKPI_POD_Unit = New System.Windows.Forms.ComboBox
        Me.cbKPI_Delivery_Unit = New System.Windows.Forms.ComboBox
        Me.lblKPI_BillLost = New System.Windows.Forms.Label
        Me.txtKPI_BillLost = New System.Windows.Forms.TextBox
        Me.lblPercentOf4 = New System.Windows.Forms.Label
        Me.lblKPI_IOD = New System.Windows.Forms.Label
        Me.txtKPI_IOD = New System.Windows.Forms.TextBox
        Me.lblKPI_Complaint = New System.Windows.Forms.Label
        Me.lblPercentOf3 = New System.Windows.Forms.Label
        Me.txtKPI_Complaint = New System.Windows.Forms.TextBox
        Me.lblPercentOf2 = New System.Windows.Forms.Label
        Me.lblPercentOf1 = New System.Windows.Forms.Label
        Me.lblKPI_ProductLost = New System.Windows.Forms.Label
        Me.lblKPI_POD = New System.Windows.Forms.Label
        Me.lblKPI_ProductDamage = New System.Windows.Forms.Label
        Me.lblKPI_BillDamage = New System.Windows.Forms.Label
        Me.lblKPI_Delivery = New System.Windows.Forms.Label
        Me.txtKPIProductDamage = New System.Windows.Forms.TextBox
        Me.lblKPI_GR = New System.Windows.Forms.Label
        Me.txtKPI_BillDamage = New System.Windows.Forms.TextBox
        Me.txtKPI_Delivery = New System.Windows.Forms.TextBox
        Me.txtKPI_ProductLost = New System.Windows.Forms.TextBox
        Me.txtKPI_GR = New System.Windows.Forms.TextBox
        Me.txtKPI_POD = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnCreateHoliday = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.grpSearch = New System.Windows.Forms.GroupBox
        Me.lblSearchfrom = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboSearchHoliday = New System.Windows.Forms.ComboBox
        Me.txtSearchKey = New System.Windows.Forms.TextBox
        Me.grdHoliday = New System.Windows.Forms.DataGridView
        Me.col_holiday_cus_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblCustomerID = New System.Windows.Forms.Label
        Me.txtCustomerName = New System.Windows.Forms.TextBox
        Me.txtCustomerID = New System.Windows.Forms.TextBox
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
        Me.tcTransportKPI.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gbDeliveryAdditionalInfo.SuspendLayout()
        Me.gbDeliveryHolidayOption.SuspendLayout()
        Me.gbDeliveryDayStartOption.SuspendLayout()
        CType(Me.grdTransportDeliveryKPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.grdTransportPODKPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPODAdditionalInfo.SuspendLayout()
        Me.gbPODHolidayOption.SuspendLayout()
        Me.gbPODDayStartOption.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.gbIODAdditionalInfo.SuspendLayout()
        CType(Me.grdTransportIODKPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbIODHolidayOption.SuspendLayout()
        Me.gbIODDayStartOption.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbGRAdditionalInfo.SuspendLayout()
        Me.gbHolidayOption.SuspendLayout()
        Me.gbGRDayStartOption.SuspendLayout()
        CType(Me.grdTransportGRKPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.gbKPIRemark.SuspendLayout()
        Me.gbMainKPI.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.grpSearch.SuspendLayout()
        CType(Me.grdHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcTransportKPI
        '
        Me.tcTransportKPI.Controls.Add(Me.TabPage1)
        Me.tcTransportKPI.Controls.Add(Me.TabPage2)
        Me.tcTransportKPI.Controls.Add(Me.TabPage5)
        Me.tcTransportKPI.Controls.Add(Me.TabPage3)
        Me.tcTransportKPI.Controls.Add(Me.TabPage4)
        Me.tcTransportKPI.Controls.Add(Me.TabPage6)
        Me.tcTransportKPI.Location = New System.Drawing.Point(7, 45)
        Me.tcTransportKPI.Name = "tcTransportKPI"
        Me.tcTransportKPI.SelectedIndex = 0
        Me.tcTransportKPI.Size = New System.Drawing.Size(641, 422)
        Me.tcTransportKPI.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gbDeliveryAdditionalInfo)
        Me.TabPage1.Controls.Add(Me.gbDeliveryHolidayOption)
        Me.TabPage1.Controls.Add(Me.gbDeliveryDayStartOption)
        Me.TabPage1.Controls.Add(Me.grdTransportDeliveryKPI)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(633, 396)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "การจัดส่งสินค้า"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gbDeliveryAdditionalInfo
        '
        Me.gbDeliveryAdditionalInfo.Controls.Add(Me.txtDeliveryRemark2)
        Me.gbDeliveryAdditionalInfo.Controls.Add(Me.txtDeliveryRemark1)
        Me.gbDeliveryAdditionalInfo.Controls.Add(Me.lblDeliveryRemark2)
        Me.gbDeliveryAdditionalInfo.Controls.Add(Me.lblDeliveryRemark1)
        Me.gbDeliveryAdditionalInfo.Location = New System.Drawing.Point(6, 279)
        Me.gbDeliveryAdditionalInfo.Name = "gbDeliveryAdditionalInfo"
        Me.gbDeliveryAdditionalInfo.Size = New System.Drawing.Size(618, 101)
        Me.gbDeliveryAdditionalInfo.TabIndex = 3
        Me.gbDeliveryAdditionalInfo.TabStop = False
        Me.gbDeliveryAdditionalInfo.Text = "รายละเอียดเพิ่มเติม"
        '
        'txtDeliveryRemark2
        '
        Me.txtDeliveryRemark2.Location = New System.Drawing.Point(309, 40)
        Me.txtDeliveryRemark2.MaxLength = 255
        Me.txtDeliveryRemark2.Multiline = True
        Me.txtDeliveryRemark2.Name = "txtDeliveryRemark2"
        Me.txtDeliveryRemark2.Size = New System.Drawing.Size(295, 50)
        Me.txtDeliveryRemark2.TabIndex = 3
        '
        'txtDeliveryRemark1
        '
        Me.txtDeliveryRemark1.Location = New System.Drawing.Point(13, 40)
        Me.txtDeliveryRemark1.MaxLength = 255
        Me.txtDeliveryRemark1.Multiline = True
        Me.txtDeliveryRemark1.Name = "txtDeliveryRemark1"
        Me.txtDeliveryRemark1.Size = New System.Drawing.Size(290, 50)
        Me.txtDeliveryRemark1.TabIndex = 1
        '
        'lblDeliveryRemark2
        '
        Me.lblDeliveryRemark2.AutoSize = True
        Me.lblDeliveryRemark2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDeliveryRemark2.Location = New System.Drawing.Point(306, 20)
        Me.lblDeliveryRemark2.Name = "lblDeliveryRemark2"
        Me.lblDeliveryRemark2.Size = New System.Drawing.Size(164, 13)
        Me.lblDeliveryRemark2.TabIndex = 2
        Me.lblDeliveryRemark2.Text = "ข้อกำนดการจัดส่งอื่นๆ / หมายเหตุ"
        '
        'lblDeliveryRemark1
        '
        Me.lblDeliveryRemark1.AutoSize = True
        Me.lblDeliveryRemark1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDeliveryRemark1.Location = New System.Drawing.Point(12, 20)
        Me.lblDeliveryRemark1.Name = "lblDeliveryRemark1"
        Me.lblDeliveryRemark1.Size = New System.Drawing.Size(111, 13)
        Me.lblDeliveryRemark1.TabIndex = 0
        Me.lblDeliveryRemark1.Text = "คำอธิบายลักษณะสินค้า"
        '
        'gbDeliveryHolidayOption
        '
        Me.gbDeliveryHolidayOption.Controls.Add(Me.rdoDeliveryHoliday_CustomerConfig1)
        Me.gbDeliveryHolidayOption.Controls.Add(Me.rdoDeliveryHoliday_CustomerConfig0)
        Me.gbDeliveryHolidayOption.Controls.Add(Me.chkDeliveryHoliday_Special)
        Me.gbDeliveryHolidayOption.Controls.Add(Me.chkDeliveryHoliday_Sunday)
        Me.gbDeliveryHolidayOption.Controls.Add(Me.chkDeliveryHoliday_Saturday)
        Me.gbDeliveryHolidayOption.Location = New System.Drawing.Point(218, 179)
        Me.gbDeliveryHolidayOption.Name = "gbDeliveryHolidayOption"
        Me.gbDeliveryHolidayOption.Size = New System.Drawing.Size(406, 94)
        Me.gbDeliveryHolidayOption.TabIndex = 2
        Me.gbDeliveryHolidayOption.TabStop = False
        Me.gbDeliveryHolidayOption.Text = "การนับวันหยุด"
        '
        'rdoDeliveryHoliday_CustomerConfig1
        '
        Me.rdoDeliveryHoliday_CustomerConfig1.AutoSize = True
        Me.rdoDeliveryHoliday_CustomerConfig1.Location = New System.Drawing.Point(298, 19)
        Me.rdoDeliveryHoliday_CustomerConfig1.Name = "rdoDeliveryHoliday_CustomerConfig1"
        Me.rdoDeliveryHoliday_CustomerConfig1.Size = New System.Drawing.Size(61, 17)
        Me.rdoDeliveryHoliday_CustomerConfig1.TabIndex = 2
        Me.rdoDeliveryHoliday_CustomerConfig1.Text = "ทุกกรณี"
        Me.rdoDeliveryHoliday_CustomerConfig1.UseVisualStyleBackColor = True
        '
        'rdoDeliveryHoliday_CustomerConfig0
        '
        Me.rdoDeliveryHoliday_CustomerConfig0.AutoSize = True
        Me.rdoDeliveryHoliday_CustomerConfig0.Checked = True
        Me.rdoDeliveryHoliday_CustomerConfig0.Location = New System.Drawing.Point(122, 19)
        Me.rdoDeliveryHoliday_CustomerConfig0.Name = "rdoDeliveryHoliday_CustomerConfig0"
        Me.rdoDeliveryHoliday_CustomerConfig0.Size = New System.Drawing.Size(170, 17)
        Me.rdoDeliveryHoliday_CustomerConfig0.TabIndex = 1
        Me.rdoDeliveryHoliday_CustomerConfig0.TabStop = True
        Me.rdoDeliveryHoliday_CustomerConfig0.Text = "ดูตามผู้รับ/ร้านค้า (เปิด-ไม่เปิด)"
        Me.rdoDeliveryHoliday_CustomerConfig0.UseVisualStyleBackColor = True
        '
        'chkDeliveryHoliday_Special
        '
        Me.chkDeliveryHoliday_Special.AutoSize = True
        Me.chkDeliveryHoliday_Special.Location = New System.Drawing.Point(18, 65)
        Me.chkDeliveryHoliday_Special.Name = "chkDeliveryHoliday_Special"
        Me.chkDeliveryHoliday_Special.Size = New System.Drawing.Size(130, 17)
        Me.chkDeliveryHoliday_Special.TabIndex = 4
        Me.chkDeliveryHoliday_Special.Text = "รวมวันหยุดนักขัตฤกษ์"
        Me.chkDeliveryHoliday_Special.UseVisualStyleBackColor = True
        '
        'chkDeliveryHoliday_Sunday
        '
        Me.chkDeliveryHoliday_Sunday.AutoSize = True
        Me.chkDeliveryHoliday_Sunday.Location = New System.Drawing.Point(18, 42)
        Me.chkDeliveryHoliday_Sunday.Name = "chkDeliveryHoliday_Sunday"
        Me.chkDeliveryHoliday_Sunday.Size = New System.Drawing.Size(91, 17)
        Me.chkDeliveryHoliday_Sunday.TabIndex = 3
        Me.chkDeliveryHoliday_Sunday.Text = "รวมวันอาทิตย์"
        Me.chkDeliveryHoliday_Sunday.UseVisualStyleBackColor = True
        '
        'chkDeliveryHoliday_Saturday
        '
        Me.chkDeliveryHoliday_Saturday.AutoSize = True
        Me.chkDeliveryHoliday_Saturday.Checked = True
        Me.chkDeliveryHoliday_Saturday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDeliveryHoliday_Saturday.Location = New System.Drawing.Point(18, 20)
        Me.chkDeliveryHoliday_Saturday.Name = "chkDeliveryHoliday_Saturday"
        Me.chkDeliveryHoliday_Saturday.Size = New System.Drawing.Size(102, 17)
        Me.chkDeliveryHoliday_Saturday.TabIndex = 0
        Me.chkDeliveryHoliday_Saturday.Text = "รวมวันเสาร์......."
        Me.chkDeliveryHoliday_Saturday.UseVisualStyleBackColor = True
        '
        'gbDeliveryDayStartOption
        '
        Me.gbDeliveryDayStartOption.Controls.Add(Me.rdoDelivery_DayStart1)
        Me.gbDeliveryDayStartOption.Controls.Add(Me.rdoDelivery_DayStart0)
        Me.gbDeliveryDayStartOption.Location = New System.Drawing.Point(6, 179)
        Me.gbDeliveryDayStartOption.Name = "gbDeliveryDayStartOption"
        Me.gbDeliveryDayStartOption.Size = New System.Drawing.Size(206, 94)
        Me.gbDeliveryDayStartOption.TabIndex = 1
        Me.gbDeliveryDayStartOption.TabStop = False
        Me.gbDeliveryDayStartOption.Text = "การนับวันเริ่มต้นการจัดส่ง"
        '
        'rdoDelivery_DayStart1
        '
        Me.rdoDelivery_DayStart1.AutoSize = True
        Me.rdoDelivery_DayStart1.Location = New System.Drawing.Point(37, 42)
        Me.rdoDelivery_DayStart1.Name = "rdoDelivery_DayStart1"
        Me.rdoDelivery_DayStart1.Size = New System.Drawing.Size(70, 17)
        Me.rdoDelivery_DayStart1.TabIndex = 1
        Me.rdoDelivery_DayStart1.Text = "นับวันที่ 1"
        Me.rdoDelivery_DayStart1.UseVisualStyleBackColor = True
        '
        'rdoDelivery_DayStart0
        '
        Me.rdoDelivery_DayStart0.AutoSize = True
        Me.rdoDelivery_DayStart0.Checked = True
        Me.rdoDelivery_DayStart0.Location = New System.Drawing.Point(37, 19)
        Me.rdoDelivery_DayStart0.Name = "rdoDelivery_DayStart0"
        Me.rdoDelivery_DayStart0.Size = New System.Drawing.Size(70, 17)
        Me.rdoDelivery_DayStart0.TabIndex = 0
        Me.rdoDelivery_DayStart0.TabStop = True
        Me.rdoDelivery_DayStart0.Text = "นับวันที่ 0"
        Me.rdoDelivery_DayStart0.UseVisualStyleBackColor = True
        '
        'grdTransportDeliveryKPI
        '
        Me.grdTransportDeliveryKPI.AllowUserToAddRows = False
        Me.grdTransportDeliveryKPI.AllowUserToDeleteRows = False
        Me.grdTransportDeliveryKPI.BackgroundColor = System.Drawing.Color.White
        Me.grdTransportDeliveryKPI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdTransportDeliveryKPI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_DeliveryKPI_SubRoute_Des, Me.col_CustomerTransportKPI_Delivery_Index, Me.col_DeliveryKPI_Time_Value_Option1, Me.col_DeliveryKPI_Time_Value_Option2, Me.col_DeliveryKPI_Time_UrgentJob, Me.col_DeliveryKPI_KPI_Value, Me.col_DeliveryKPI_Province, Me.btn_DeliveryKPI_Province, Me.col_DeliveryKPI_Province_index, Me.col_DeliveryKPI_SubRoute_Index})
        Me.grdTransportDeliveryKPI.Location = New System.Drawing.Point(6, 6)
        Me.grdTransportDeliveryKPI.Name = "grdTransportDeliveryKPI"
        Me.grdTransportDeliveryKPI.RowHeadersWidth = 25
        Me.grdTransportDeliveryKPI.Size = New System.Drawing.Size(618, 170)
        Me.grdTransportDeliveryKPI.TabIndex = 0
        '
        'col_DeliveryKPI_SubRoute_Des
        '
        Me.col_DeliveryKPI_SubRoute_Des.DataPropertyName = "Description"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_DeliveryKPI_SubRoute_Des.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_DeliveryKPI_SubRoute_Des.HeaderText = "ภาค/เขตพื้นที่"
        Me.col_DeliveryKPI_SubRoute_Des.Name = "col_DeliveryKPI_SubRoute_Des"
        Me.col_DeliveryKPI_SubRoute_Des.ReadOnly = True
        Me.col_DeliveryKPI_SubRoute_Des.Width = 115
        '
        'col_CustomerTransportKPI_Delivery_Index
        '
        Me.col_CustomerTransportKPI_Delivery_Index.DataPropertyName = "CustomerTransportKPI_Delivery_Index"
        Me.col_CustomerTransportKPI_Delivery_Index.HeaderText = "CustomerTransportKPI_Delivery_Index"
        Me.col_CustomerTransportKPI_Delivery_Index.Name = "col_CustomerTransportKPI_Delivery_Index"
        Me.col_CustomerTransportKPI_Delivery_Index.Visible = False
        '
        'col_DeliveryKPI_Time_Value_Option1
        '
        Me.col_DeliveryKPI_Time_Value_Option1.DataPropertyName = "Time_Value_Option1"
        Me.col_DeliveryKPI_Time_Value_Option1.HeaderText = "ส่งอำเภอเมือง"
        Me.col_DeliveryKPI_Time_Value_Option1.Name = "col_DeliveryKPI_Time_Value_Option1"
        '
        'col_DeliveryKPI_Time_Value_Option2
        '
        Me.col_DeliveryKPI_Time_Value_Option2.DataPropertyName = "Time_Value_Option2"
        Me.col_DeliveryKPI_Time_Value_Option2.FillWeight = 115.0!
        Me.col_DeliveryKPI_Time_Value_Option2.HeaderText = "ส่งนอกอำเภอเมือง"
        Me.col_DeliveryKPI_Time_Value_Option2.Name = "col_DeliveryKPI_Time_Value_Option2"
        Me.col_DeliveryKPI_Time_Value_Option2.Width = 115
        '
        'col_DeliveryKPI_Time_UrgentJob
        '
        Me.col_DeliveryKPI_Time_UrgentJob.DataPropertyName = "Time_UrgentJob"
        Me.col_DeliveryKPI_Time_UrgentJob.HeaderText = "ส่งงานด่วน"
        Me.col_DeliveryKPI_Time_UrgentJob.Name = "col_DeliveryKPI_Time_UrgentJob"
        Me.col_DeliveryKPI_Time_UrgentJob.Width = 80
        '
        'col_DeliveryKPI_KPI_Value
        '
        Me.col_DeliveryKPI_KPI_Value.DataPropertyName = "KPI_Value"
        Me.col_DeliveryKPI_KPI_Value.FillWeight = 80.0!
        Me.col_DeliveryKPI_KPI_Value.HeaderText = "% KPI"
        Me.col_DeliveryKPI_KPI_Value.Name = "col_DeliveryKPI_KPI_Value"
        Me.col_DeliveryKPI_KPI_Value.Width = 60
        '
        'col_DeliveryKPI_Province
        '
        Me.col_DeliveryKPI_Province.DataPropertyName = "Province_Name"
        Me.col_DeliveryKPI_Province.HeaderText = "กำหนดจังหวัด"
        Me.col_DeliveryKPI_Province.Name = "col_DeliveryKPI_Province"
        Me.col_DeliveryKPI_Province.ReadOnly = True
        '
        'btn_DeliveryKPI_Province
        '
        Me.btn_DeliveryKPI_Province.FillWeight = 85.0!
        Me.btn_DeliveryKPI_Province.HeaderText = ""
        Me.btn_DeliveryKPI_Province.Name = "btn_DeliveryKPI_Province"
        Me.btn_DeliveryKPI_Province.ReadOnly = True
        Me.btn_DeliveryKPI_Province.Width = 25
        '
        'col_DeliveryKPI_Province_index
        '
        Me.col_DeliveryKPI_Province_index.DataPropertyName = "Province_index"
        Me.col_DeliveryKPI_Province_index.HeaderText = "Province_index"
        Me.col_DeliveryKPI_Province_index.Name = "col_DeliveryKPI_Province_index"
        Me.col_DeliveryKPI_Province_index.ReadOnly = True
        Me.col_DeliveryKPI_Province_index.Visible = False
        '
        'col_DeliveryKPI_SubRoute_Index
        '
        Me.col_DeliveryKPI_SubRoute_Index.DataPropertyName = "Route_Index"
        Me.col_DeliveryKPI_SubRoute_Index.HeaderText = "SubRoute_Index"
        Me.col_DeliveryKPI_SubRoute_Index.Name = "col_DeliveryKPI_SubRoute_Index"
        Me.col_DeliveryKPI_SubRoute_Index.ReadOnly = True
        Me.col_DeliveryKPI_SubRoute_Index.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grdTransportPODKPI)
        Me.TabPage2.Controls.Add(Me.gbPODAdditionalInfo)
        Me.TabPage2.Controls.Add(Me.gbPODHolidayOption)
        Me.TabPage2.Controls.Add(Me.gbPODDayStartOption)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(633, 396)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ข้อมูลการคืนบิล (POD)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grdTransportPODKPI
        '
        Me.grdTransportPODKPI.AllowUserToAddRows = False
        Me.grdTransportPODKPI.AllowUserToDeleteRows = False
        Me.grdTransportPODKPI.BackgroundColor = System.Drawing.Color.White
        Me.grdTransportPODKPI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransportPODKPI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_PODKPI_SubRoute_Des, Me.col_CustomerTransportKPI_POD_Index, Me.col_PODKPI_Time_Value_Option1, Me.col_PODKPI_Time_Value_Option2, Me.col_PODKPI_Time_UrgentJob, Me.col_PODKPI_KPI_Value, Me.col_PODKPI_Province, Me.btn_PODKPI_Province, Me.col_PODKPI_Province_Index, Me.col_PODKPI_SubRoute_Index})
        Me.grdTransportPODKPI.Location = New System.Drawing.Point(6, 6)
        Me.grdTransportPODKPI.Name = "grdTransportPODKPI"
        Me.grdTransportPODKPI.RowHeadersWidth = 25
        Me.grdTransportPODKPI.Size = New System.Drawing.Size(618, 170)
        Me.grdTransportPODKPI.TabIndex = 0
        '
        'col_PODKPI_SubRoute_Des
        '
        Me.col_PODKPI_SubRoute_Des.DataPropertyName = "Description"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_PODKPI_SubRoute_Des.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_PODKPI_SubRoute_Des.FillWeight = 135.0!
        Me.col_PODKPI_SubRoute_Des.HeaderText = "ภาค/เขตพื้นที่"
        Me.col_PODKPI_SubRoute_Des.Name = "col_PODKPI_SubRoute_Des"
        Me.col_PODKPI_SubRoute_Des.ReadOnly = True
        Me.col_PODKPI_SubRoute_Des.Width = 115
        '
        'col_CustomerTransportKPI_POD_Index
        '
        Me.col_CustomerTransportKPI_POD_Index.DataPropertyName = "CustomerTransportKPI_POD_Index"
        Me.col_CustomerTransportKPI_POD_Index.HeaderText = "CustomerTransportKPI_POD_Index"
        Me.col_CustomerTransportKPI_POD_Index.Name = "col_CustomerTransportKPI_POD_Index"
        Me.col_CustomerTransportKPI_POD_Index.Visible = False
        '
        'col_PODKPI_Time_Value_Option1
        '
        Me.col_PODKPI_Time_Value_Option1.DataPropertyName = "Time_Value_Option1"
        Me.col_PODKPI_Time_Value_Option1.HeaderText = "ส่งอำเภอเมือง"
        Me.col_PODKPI_Time_Value_Option1.Name = "col_PODKPI_Time_Value_Option1"
        '
        'col_PODKPI_Time_Value_Option2
        '
        Me.col_PODKPI_Time_Value_Option2.DataPropertyName = "Time_Value_Option2"
        Me.col_PODKPI_Time_Value_Option2.FillWeight = 115.0!
        Me.col_PODKPI_Time_Value_Option2.HeaderText = "ส่งนอกอำเภอเมือง"
        Me.col_PODKPI_Time_Value_Option2.Name = "col_PODKPI_Time_Value_Option2"
        Me.col_PODKPI_Time_Value_Option2.Width = 115
        '
        'col_PODKPI_Time_UrgentJob
        '
        Me.col_PODKPI_Time_UrgentJob.DataPropertyName = "Time_UrgentJob"
        Me.col_PODKPI_Time_UrgentJob.FillWeight = 80.0!
        Me.col_PODKPI_Time_UrgentJob.HeaderText = "ส่งงานด่วน"
        Me.col_PODKPI_Time_UrgentJob.Name = "col_PODKPI_Time_UrgentJob"
        Me.col_PODKPI_Time_UrgentJob.Width = 80
        '
        'col_PODKPI_KPI_Value
        '
        Me.col_PODKPI_KPI_Value.DataPropertyName = "KPI_Value"
        Me.col_PODKPI_KPI_Value.FillWeight = 80.0!
        Me.col_PODKPI_KPI_Value.HeaderText = "% KPI"
        Me.col_PODKPI_KPI_Value.Name = "col_PODKPI_KPI_Value"
        Me.col_PODKPI_KPI_Value.Width = 60
        '
        'col_PODKPI_Province
        '
        Me.col_PODKPI_Province.DataPropertyName = "Province_name"
        Me.col_PODKPI_Province.HeaderText = "กำหนดจังหวัด"
        Me.col_PODKPI_Province.Name = "col_PODKPI_Province"
        Me.col_PODKPI_Province.ReadOnly = True
        '
        'btn_PODKPI_Province
        '
        Me.btn_PODKPI_Province.FillWeight = 85.0!
        Me.btn_PODKPI_Province.HeaderText = ""
        Me.btn_PODKPI_Province.Name = "btn_PODKPI_Province"
        Me.btn_PODKPI_Province.ReadOnly = True
        Me.btn_PODKPI_Province.Width = 25
        '
        'col_PODKPI_Province_Index
        '
        Me.col_PODKPI_Province_Index.DataPropertyName = "Province_Index"
        Me.col_PODKPI_Province_Index.HeaderText = "Province_Index"
        Me.col_PODKPI_Province_Index.Name = "col_PODKPI_Province_Index"
        Me.col_PODKPI_Province_Index.ReadOnly = True
        Me.col_PODKPI_Province_Index.Visible = False
        '
        'col_PODKPI_SubRoute_Index
        '
        Me.col_PODKPI_SubRoute_Index.DataPropertyName = "Route_Index"
        Me.col_PODKPI_SubRoute_Index.HeaderText = "SubRoute_Index"
        Me.col_PODKPI_SubRoute_Index.Name = "col_PODKPI_SubRoute_Index"
        Me.col_PODKPI_SubRoute_Index.ReadOnly = True
        Me.col_PODKPI_SubRoute_Index.Visible = False
        '
        'gbPODAdditionalInfo
        '
        Me.gbPODAdditionalInfo.Controls.Add(Me.txtPODDoc_Copy3)
        Me.gbPODAdditionalInfo.Controls.Add(Me.txtPODDoc_Copy2)
        Me.gbPODAdditionalInfo.Controls.Add(Me.lxlPODDoc_Description1)
        Me.gbPODAdditionalInfo.Controls.Add(Me.txtPODDoc_Copy1)
        Me.gbPODAdditionalInfo.Controls.Add(Me.txtPODRemark1)
        Me.gbPODAdditionalInfo.Controls.Add(Me.lblPODDoc_Copy3)
        Me.gbPODAdditionalInfo.Controls.Add(Me.lblPODDoc_Copy2)
        Me.gbPODAdditionalInfo.Controls.Add(Me.lblPODDoc_Copy1)
        Me.gbPODAdditionalInfo.Controls.Add(Me.lblPODRemark1)
        Me.gbPODAdditionalInfo.Location = New System.Drawing.Point(6, 279)
        Me.gbPODAdditionalInfo.Name = "gbPODAdditionalInfo"
        Me.gbPODAdditionalInfo.Size = New System.Drawing.Size(618, 101)
        Me.gbPODAdditionalInfo.TabIndex = 3
        Me.gbPODAdditionalInfo.TabStop = False
        Me.gbPODAdditionalInfo.Text = "เอกสารการจัดส่ง"
        '
        'txtPODDoc_Copy3
        '
        Me.txtPODDoc_Copy3.Location = New System.Drawing.Point(332, 65)
        Me.txtPODDoc_Copy3.MaxLength = 50
        Me.txtPODDoc_Copy3.Name = "txtPODDoc_Copy3"
        Me.txtPODDoc_Copy3.Size = New System.Drawing.Size(172, 20)
        Me.txtPODDoc_Copy3.TabIndex = 8
        '
        'txtPODDoc_Copy2
        '
        Me.txtPODDoc_Copy2.Location = New System.Drawing.Point(332, 41)
        Me.txtPODDoc_Copy2.MaxLength = 50
        Me.txtPODDoc_Copy2.Name = "txtPODDoc_Copy2"
        Me.txtPODDoc_Copy2.Size = New System.Drawing.Size(172, 20)
        Me.txtPODDoc_Copy2.TabIndex = 6
        '
        'lxlPODDoc_Description1
        '
        Me.lxlPODDoc_Description1.AutoSize = True
        Me.lxlPODDoc_Description1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lxlPODDoc_Description1.Location = New System.Drawing.Point(511, 21)
        Me.lxlPODDoc_Description1.Name = "lxlPODDoc_Description1"
        Me.lxlPODDoc_Description1.Size = New System.Drawing.Size(99, 13)
        Me.lxlPODDoc_Description1.TabIndex = 4
        Me.lxlPODDoc_Description1.Text = "(เช่น สี / จน.สำเนา)"
        '
        'txtPODDoc_Copy1
        '
        Me.txtPODDoc_Copy1.Location = New System.Drawing.Point(332, 18)
        Me.txtPODDoc_Copy1.MaxLength = 50
        Me.txtPODDoc_Copy1.Name = "txtPODDoc_Copy1"
        Me.txtPODDoc_Copy1.Size = New System.Drawing.Size(172, 20)
        Me.txtPODDoc_Copy1.TabIndex = 3
        '
        'txtPODRemark1
        '
        Me.txtPODRemark1.Location = New System.Drawing.Point(11, 44)
        Me.txtPODRemark1.MaxLength = 255
        Me.txtPODRemark1.Multiline = True
        Me.txtPODRemark1.Name = "txtPODRemark1"
        Me.txtPODRemark1.Size = New System.Drawing.Size(207, 41)
        Me.txtPODRemark1.TabIndex = 1
        '
        'lblPODDoc_Copy3
        '
        Me.lblPODDoc_Copy3.AutoSize = True
        Me.lblPODDoc_Copy3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPODDoc_Copy3.Location = New System.Drawing.Point(244, 66)
        Me.lblPODDoc_Copy3.Name = "lblPODDoc_Copy3"
        Me.lblPODDoc_Copy3.Size = New System.Drawing.Size(82, 13)
        Me.lblPODDoc_Copy3.TabIndex = 7
        Me.lblPODDoc_Copy3.Text = "เอกสารคืนลูกค้า"
        '
        'lblPODDoc_Copy2
        '
        Me.lblPODDoc_Copy2.AutoSize = True
        Me.lblPODDoc_Copy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPODDoc_Copy2.Location = New System.Drawing.Point(241, 44)
        Me.lblPODDoc_Copy2.Name = "lblPODDoc_Copy2"
        Me.lblPODDoc_Copy2.Size = New System.Drawing.Size(86, 13)
        Me.lblPODDoc_Copy2.TabIndex = 5
        Me.lblPODDoc_Copy2.Text = "เอกสารขนส่งเก็บ"
        '
        'lblPODDoc_Copy1
        '
        Me.lblPODDoc_Copy1.AutoSize = True
        Me.lblPODDoc_Copy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPODDoc_Copy1.Location = New System.Drawing.Point(251, 21)
        Me.lblPODDoc_Copy1.Name = "lblPODDoc_Copy1"
        Me.lblPODDoc_Copy1.Size = New System.Drawing.Size(75, 13)
        Me.lblPODDoc_Copy1.TabIndex = 2
        Me.lblPODDoc_Copy1.Text = "เอกสารให้ผู้รับ"
        '
        'lblPODRemark1
        '
        Me.lblPODRemark1.AutoSize = True
        Me.lblPODRemark1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPODRemark1.Location = New System.Drawing.Point(10, 21)
        Me.lblPODRemark1.Name = "lblPODRemark1"
        Me.lblPODRemark1.Size = New System.Drawing.Size(196, 13)
        Me.lblPODRemark1.TabIndex = 0
        Me.lblPODRemark1.Text = "คำอธิบายบิล/เอกสารจัดส่ง (สี/จน. สำเนา)"
        '
        'gbPODHolidayOption
        '
        Me.gbPODHolidayOption.Controls.Add(Me.rdoPODHoliday_CustomerConfig1)
        Me.gbPODHolidayOption.Controls.Add(Me.rdoPODHoliday_CustomerConfig0)
        Me.gbPODHolidayOption.Controls.Add(Me.chkPODHoliday_Special)
        Me.gbPODHolidayOption.Controls.Add(Me.chkPODHoliday_Sunday)
        Me.gbPODHolidayOption.Controls.Add(Me.chkPODHoliday_Saturday)
        Me.gbPODHolidayOption.Location = New System.Drawing.Point(218, 179)
        Me.gbPODHolidayOption.Name = "gbPODHolidayOption"
        Me.gbPODHolidayOption.Size = New System.Drawing.Size(406, 94)
        Me.gbPODHolidayOption.TabIndex = 2
        Me.gbPODHolidayOption.TabStop = False
        Me.gbPODHolidayOption.Text = "การนับวันหยุด"
        '
        'rdoPODHoliday_CustomerConfig1
        '
        Me.rdoPODHoliday_CustomerConfig1.AutoSize = True
        Me.rdoPODHoliday_CustomerConfig1.Location = New System.Drawing.Point(298, 19)
        Me.rdoPODHoliday_CustomerConfig1.Name = "rdoPODHoliday_CustomerConfig1"
        Me.rdoPODHoliday_CustomerConfig1.Size = New System.Drawing.Size(61, 17)
        Me.rdoPODHoliday_CustomerConfig1.TabIndex = 2
        Me.rdoPODHoliday_CustomerConfig1.Text = "ทุกกรณี"
        Me.rdoPODHoliday_CustomerConfig1.UseVisualStyleBackColor = True
        '
        'rdoPODHoliday_CustomerConfig0
        '
        Me.rdoPODHoliday_CustomerConfig0.AutoSize = True
        Me.rdoPODHoliday_CustomerConfig0.Checked = True
        Me.rdoPODHoliday_CustomerConfig0.Location = New System.Drawing.Point(122, 19)
        Me.rdoPODHoliday_CustomerConfig0.Name = "rdoPODHoliday_CustomerConfig0"
        Me.rdoPODHoliday_CustomerConfig0.Size = New System.Drawing.Size(170, 17)
        Me.rdoPODHoliday_CustomerConfig0.TabIndex = 1
        Me.rdoPODHoliday_CustomerConfig0.TabStop = True
        Me.rdoPODHoliday_CustomerConfig0.Text = "ดูตามผู้รับ/ร้านค้า (เปิด-ไม่เปิด)"
        Me.rdoPODHoliday_CustomerConfig0.UseVisualStyleBackColor = True
        '
        'chkPODHoliday_Special
        '
        Me.chkPODHoliday_Special.AutoSize = True
        Me.chkPODHoliday_Special.Location = New System.Drawing.Point(18, 65)
        Me.chkPODHoliday_Special.Name = "chkPODHoliday_Special"
        Me.chkPODHoliday_Special.Size = New System.Drawing.Size(130, 17)
        Me.chkPODHoliday_Special.TabIndex = 4
        Me.chkPODHoliday_Special.Text = "รวมวันหยุดนักขัตฤกษ์"
        Me.chkPODHoliday_Special.UseVisualStyleBackColor = True
        '
        'chkPODHoliday_Sunday
        '
        Me.chkPODHoliday_Sunday.AutoSize = True
        Me.chkPODHoliday_Sunday.Location = New System.Drawing.Point(18, 42)
        Me.chkPODHoliday_Sunday.Name = "chkPODHoliday_Sunday"
        Me.chkPODHoliday_Sunday.Size = New System.Drawing.Size(91, 17)
        Me.chkPODHoliday_Sunday.TabIndex = 3
        Me.chkPODHoliday_Sunday.Text = "รวมวันอาทิตย์"
        Me.chkPODHoliday_Sunday.UseVisualStyleBackColor = True
        '
        'chkPODHoliday_Saturday
        '
        Me.chkPODHoliday_Saturday.AutoSize = True
        Me.chkPODHoliday_Saturday.Checked = True
        Me.chkPODHoliday_Saturday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPODHoliday_Saturday.Location = New System.Drawing.Point(18, 20)
        Me.chkPODHoliday_Saturday.Name = "chkPODHoliday_Saturday"
        Me.chkPODHoliday_Saturday.Size = New System.Drawing.Size(102, 17)
        Me.chkPODHoliday_Saturday.TabIndex = 0
        Me.chkPODHoliday_Saturday.Text = "รวมวันเสาร์......."
        Me.chkPODHoliday_Saturday.UseVisualStyleBackColor = True
        '
        'gbPODDayStartOption
        '
        Me.gbPODDayStartOption.Controls.Add(Me.rdoPOD_DayStart1)
        Me.gbPODDayStartOption.Controls.Add(Me.rdoPOD_DayStart0)
        Me.gbPODDayStartOption.Location = New System.Drawing.Point(6, 179)
        Me.gbPODDayStartOption.Name = "gbPODDayStartOption"
        Me.gbPODDayStartOption.Size = New System.Drawing.Size(206, 94)
        Me.gbPODDayStartOption.TabIndex = 1
        Me.gbPODDayStartOption.TabStop = False
        Me.gbPODDayStartOption.Text = "การนับวันคืนบิล"
        '
        'rdoPOD_DayStart1
        '
        Me.rdoPOD_DayStart1.AutoSize = True
        Me.rdoPOD_DayStart1.Location = New System.Drawing.Point(24, 42)
        Me.rdoPOD_DayStart1.Name = "rdoPOD_DayStart1"
        Me.rdoPOD_DayStart1.Size = New System.Drawing.Size(169, 17)
        Me.rdoPOD_DayStart1.TabIndex = 1
        Me.rdoPOD_DayStart1.Text = "นับวันที่ผู้รับ/ร้านค้าได้รับสินค้า"
        Me.rdoPOD_DayStart1.UseVisualStyleBackColor = True
        '
        'rdoPOD_DayStart0
        '
        Me.rdoPOD_DayStart0.AutoSize = True
        Me.rdoPOD_DayStart0.Checked = True
        Me.rdoPOD_DayStart0.Location = New System.Drawing.Point(24, 19)
        Me.rdoPOD_DayStart0.Name = "rdoPOD_DayStart0"
        Me.rdoPOD_DayStart0.Size = New System.Drawing.Size(100, 17)
        Me.rdoPOD_DayStart0.TabIndex = 0
        Me.rdoPOD_DayStart0.TabStop = True
        Me.rdoPOD_DayStart0.Text = "นับวันที่รับสินค้า"
        Me.rdoPOD_DayStart0.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.gbIODAdditionalInfo)
        Me.TabPage5.Controls.Add(Me.grdTransportIODKPI)
        Me.TabPage5.Controls.Add(Me.gbIODHolidayOption)
        Me.TabPage5.Controls.Add(Me.gbIODDayStartOption)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(633, 396)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "การแจ้งผลการส่งสินค้า (IOD)"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'gbIODAdditionalInfo
        '
        Me.gbIODAdditionalInfo.Controls.Add(Me.txtIODRemark1)
        Me.gbIODAdditionalInfo.Controls.Add(Me.lblIODRemark1)
        Me.gbIODAdditionalInfo.Location = New System.Drawing.Point(6, 279)
        Me.gbIODAdditionalInfo.Name = "gbIODAdditionalInfo"
        Me.gbIODAdditionalInfo.Size = New System.Drawing.Size(618, 101)
        Me.gbIODAdditionalInfo.TabIndex = 3
        Me.gbIODAdditionalInfo.TabStop = False
        Me.gbIODAdditionalInfo.Text = "รายละเอียดเพิ่มเติม"
        '
        'txtIODRemark1
        '
        Me.txtIODRemark1.Location = New System.Drawing.Point(13, 40)
        Me.txtIODRemark1.MaxLength = 255
        Me.txtIODRemark1.Multiline = True
        Me.txtIODRemark1.Name = "txtIODRemark1"
        Me.txtIODRemark1.Size = New System.Drawing.Size(591, 39)
        Me.txtIODRemark1.TabIndex = 1
        '
        'lblIODRemark1
        '
        Me.lblIODRemark1.AutoSize = True
        Me.lblIODRemark1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblIODRemark1.Location = New System.Drawing.Point(12, 20)
        Me.lblIODRemark1.Name = "lblIODRemark1"
        Me.lblIODRemark1.Size = New System.Drawing.Size(52, 13)
        Me.lblIODRemark1.TabIndex = 0
        Me.lblIODRemark1.Text = "หมายเหตุ"
        '
        'grdTransportIODKPI
        '
        Me.grdTransportIODKPI.AllowUserToAddRows = False
        Me.grdTransportIODKPI.AllowUserToDeleteRows = False
        Me.grdTransportIODKPI.BackgroundColor = System.Drawing.Color.White
        Me.grdTransportIODKPI.ColumnHeadersHeight = 21
        Me.grdTransportIODKPI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IODKPI_SubRoute_Des, Me.col_CustomerTransportKPI_IOD_Index, Me.col_IODKPI_Time_Value_Option1, Me.col_IODKPI_Time_Value_Option2, Me.col_IODKPI_Time_UrgentJob, Me.col_IODKPI_KPI_Value, Me.col_IODKPI_Province, Me.btn_IODKPI_Province, Me.col_IODKPI_Province_index, Me.col_IODKPI_SubRoute_Index})
        Me.grdTransportIODKPI.Location = New System.Drawing.Point(6, 6)
        Me.grdTransportIODKPI.Name = "grdTransportIODKPI"
        Me.grdTransportIODKPI.RowHeadersWidth = 25
        Me.grdTransportIODKPI.Size = New System.Drawing.Size(618, 170)
        Me.grdTransportIODKPI.TabIndex = 0
        '
        'col_IODKPI_SubRoute_Des
        '
        Me.col_IODKPI_SubRoute_Des.DataPropertyName = "Description"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_IODKPI_SubRoute_Des.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_IODKPI_SubRoute_Des.FillWeight = 135.0!
        Me.col_IODKPI_SubRoute_Des.HeaderText = "ภาค/เขตพื้นที่"
        Me.col_IODKPI_SubRoute_Des.Name = "col_IODKPI_SubRoute_Des"
        Me.col_IODKPI_SubRoute_Des.ReadOnly = True
        Me.col_IODKPI_SubRoute_Des.Width = 115
        '
        'col_CustomerTransportKPI_IOD_Index
        '
        Me.col_CustomerTransportKPI_IOD_Index.DataPropertyName = "CustomerTransportKPI_IOD_Index"
        Me.col_CustomerTransportKPI_IOD_Index.HeaderText = "CustomerTransportKPI_IOD_Index"
        Me.col_CustomerTransportKPI_IOD_Index.Name = "col_CustomerTransportKPI_IOD_Index"
        Me.col_CustomerTransportKPI_IOD_Index.Visible = False
        '
        'col_IODKPI_Time_Value_Option1
        '
        Me.col_IODKPI_Time_Value_Option1.DataPropertyName = "Time_Value_Option1"
        Me.col_IODKPI_Time_Value_Option1.HeaderText = "ส่งอำเภอเมือง"
        Me.col_IODKPI_Time_Value_Option1.Name = "col_IODKPI_Time_Value_Option1"
        '
        'col_IODKPI_Time_Value_Option2
        '
        Me.col_IODKPI_Time_Value_Option2.DataPropertyName = "Time_Value_Option2"
        Me.col_IODKPI_Time_Value_Option2.FillWeight = 115.0!
        Me.col_IODKPI_Time_Value_Option2.HeaderText = "ส่งนอกอำเภอเมือง"
        Me.col_IODKPI_Time_Value_Option2.Name = "col_IODKPI_Time_Value_Option2"
        Me.col_IODKPI_Time_Value_Option2.Width = 115
        '
        'col_IODKPI_Time_UrgentJob
        '
        Me.col_IODKPI_Time_UrgentJob.DataPropertyName = "Time_UrgentJob"
        Me.col_IODKPI_Time_UrgentJob.HeaderText = "ส่งงานด่วน"
        Me.col_IODKPI_Time_UrgentJob.Name = "col_IODKPI_Time_UrgentJob"
        Me.col_IODKPI_Time_UrgentJob.Width = 80
        '
        'col_IODKPI_KPI_Value
        '
        Me.col_IODKPI_KPI_Value.DataPropertyName = "KPI_Value"
        Me.col_IODKPI_KPI_Value.FillWeight = 80.0!
        Me.col_IODKPI_KPI_Value.HeaderText = "% KPI"
        Me.col_IODKPI_KPI_Value.Name = "col_IODKPI_KPI_Value"
        Me.col_IODKPI_KPI_Value.Width = 60
        '
        'col_IODKPI_Province
        '
        Me.col_IODKPI_Province.DataPropertyName = "Province_name"
        Me.col_IODKPI_Province.HeaderText = "กำหนดจังหวัด"
        Me.col_IODKPI_Province.Name = "col_IODKPI_Province"
        Me.col_IODKPI_Province.ReadOnly = True
        '
        'btn_IODKPI_Province
        '
        Me.btn_IODKPI_Province.FillWeight = 85.0!
        Me.btn_IODKPI_Province.HeaderText = ""
        Me.btn_IODKPI_Province.Name = "btn_IODKPI_Province"
        Me.btn_IODKPI_Province.ReadOnly = True
        Me.btn_IODKPI_Province.Width = 25
        '
        'col_IODKPI_Province_index
        '
        Me.col_IODKPI_Province_index.DataPropertyName = "Province_index"
        Me.col_IODKPI_Province_index.HeaderText = "Province_index"
        Me.col_IODKPI_Province_index.Name = "col_IODKPI_Province_index"
        Me.col_IODKPI_Province_index.ReadOnly = True
        Me.col_IODKPI_Province_index.Visible = False
        '
        'col_IODKPI_SubRoute_Index
        '
        Me.col_IODKPI_SubRoute_Index.DataPropertyName = "Route_Index"
        Me.col_IODKPI_SubRoute_Index.HeaderText = "SubRoute_Index"
        Me.col_IODKPI_SubRoute_Index.Name = "col_IODKPI_SubRoute_Index"
        Me.col_IODKPI_SubRoute_Index.ReadOnly = True
        Me.col_IODKPI_SubRoute_Index.Visible = False
        '
        'gbIODHolidayOption
        '
        Me.gbIODHolidayOption.Controls.Add(Me.rdoIODHoliday_CustomerConfig1)
        Me.gbIODHolidayOption.Controls.Add(Me.rdoIODHoliday_CustomerConfig0)
        Me.gbIODHolidayOption.Controls.Add(Me.chkIODHoliday_Special)
        Me.gbIODHolidayOption.Controls.Add(Me.chkIODHoliday_Sunday)
        Me.gbIODHolidayOption.Controls.Add(Me.chkIODHoliday_Saturday)
        Me.gbIODHolidayOption.Location = New System.Drawing.Point(218, 179)
        Me.gbIODHolidayOption.Name = "gbIODHolidayOption"
        Me.gbIODHolidayOption.Size = New System.Drawing.Size(406, 94)
        Me.gbIODHolidayOption.TabIndex = 2
        Me.gbIODHolidayOption.TabStop = False
        Me.gbIODHolidayOption.Text = "การนับวันหยุด"
        '
        'rdoIODHoliday_CustomerConfig1
        '
        Me.rdoIODHoliday_CustomerConfig1.AutoSize = True
        Me.rdoIODHoliday_CustomerConfig1.Location = New System.Drawing.Point(298, 19)
        Me.rdoIODHoliday_CustomerConfig1.Name = "rdoIODHoliday_CustomerConfig1"
        Me.rdoIODHoliday_CustomerConfig1.Size = New System.Drawing.Size(61, 17)
        Me.rdoIODHoliday_CustomerConfig1.TabIndex = 2
        Me.rdoIODHoliday_CustomerConfig1.Text = "ทุกกรณี"
        Me.rdoIODHoliday_CustomerConfig1.UseVisualStyleBackColor = True
        '
        'rdoIODHoliday_CustomerConfig0
        '
        Me.rdoIODHoliday_CustomerConfig0.AutoSize = True
        Me.rdoIODHoliday_CustomerConfig0.Checked = True
        Me.rdoIODHoliday_CustomerConfig0.Location = New System.Drawing.Point(122, 19)
        Me.rdoIODHoliday_CustomerConfig0.Name = "rdoIODHoliday_CustomerConfig0"
        Me.rdoIODHoliday_CustomerConfig0.Size = New System.Drawing.Size(170, 17)
        Me.rdoIODHoliday_CustomerConfig0.TabIndex = 1
        Me.rdoIODHoliday_CustomerConfig0.TabStop = True
        Me.rdoIODHoliday_CustomerConfig0.Text = "ดูตามผู้รับ/ร้านค้า (เปิด-ไม่เปิด)"
        Me.rdoIODHoliday_CustomerConfig0.UseVisualStyleBackColor = True
        '
        'chkIODHoliday_Special
        '
        Me.chkIODHoliday_Special.AutoSize = True
        Me.chkIODHoliday_Special.Location = New System.Drawing.Point(18, 65)
        Me.chkIODHoliday_Special.Name = "chkIODHoliday_Special"
        Me.chkIODHoliday_Special.Size = New System.Drawing.Size(130, 17)
        Me.chkIODHoliday_Special.TabIndex = 4
        Me.chkIODHoliday_Special.Text = "รวมวันหยุดนักขัตฤกษ์"
        Me.chkIODHoliday_Special.UseVisualStyleBackColor = True
        '
        'chkIODHoliday_Sunday
        '
        Me.chkIODHoliday_Sunday.AutoSize = True
        Me.chkIODHoliday_Sunday.Location = New System.Drawing.Point(18, 42)
        Me.chkIODHoliday_Sunday.Name = "chkIODHoliday_Sunday"
        Me.chkIODHoliday_Sunday.Size = New System.Drawing.Size(91, 17)
        Me.chkIODHoliday_Sunday.TabIndex = 3
        Me.chkIODHoliday_Sunday.Text = "รวมวันอาทิตย์"
        Me.chkIODHoliday_Sunday.UseVisualStyleBackColor = True
        '
        'chkIODHoliday_Saturday
        '
        Me.chkIODHoliday_Saturday.AutoSize = True
        Me.chkIODHoliday_Saturday.Checked = True
        Me.chkIODHoliday_Saturday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIODHoliday_Saturday.Location = New System.Drawing.Point(18, 20)
        Me.chkIODHoliday_Saturday.Name = "chkIODHoliday_Saturday"
        Me.chkIODHoliday_Saturday.Size = New System.Drawing.Size(102, 17)
        Me.chkIODHoliday_Saturday.TabIndex = 0
        Me.chkIODHoliday_Saturday.Text = "รวมวันเสาร์......."
        Me.chkIODHoliday_Saturday.UseVisualStyleBackColor = True
        '
        'gbIODDayStartOption
        '
        Me.gbIODDayStartOption.Controls.Add(Me.rdoIOD_DayStart1)
        Me.gbIODDayStartOption.Controls.Add(Me.rdoIOD_DayStart0)
        Me.gbIODDayStartOption.Location = New System.Drawing.Point(6, 179)
        Me.gbIODDayStartOption.Name = "gbIODDayStartOption"
        Me.gbIODDayStartOption.Size = New System.Drawing.Size(206, 94)
        Me.gbIODDayStartOption.TabIndex = 1
        Me.gbIODDayStartOption.TabStop = False
        Me.gbIODDayStartOption.Text = "การนับวันแจ้งผล"
        '
        'rdoIOD_DayStart1
        '
        Me.rdoIOD_DayStart1.AutoSize = True
        Me.rdoIOD_DayStart1.Location = New System.Drawing.Point(24, 42)
        Me.rdoIOD_DayStart1.Name = "rdoIOD_DayStart1"
        Me.rdoIOD_DayStart1.Size = New System.Drawing.Size(169, 17)
        Me.rdoIOD_DayStart1.TabIndex = 1
        Me.rdoIOD_DayStart1.Text = "นับวันที่ผู้รับ/ร้านค้าได้รับสินค้า"
        Me.rdoIOD_DayStart1.UseVisualStyleBackColor = True
        '
        'rdoIOD_DayStart0
        '
        Me.rdoIOD_DayStart0.AutoSize = True
        Me.rdoIOD_DayStart0.Checked = True
        Me.rdoIOD_DayStart0.Location = New System.Drawing.Point(24, 19)
        Me.rdoIOD_DayStart0.Name = "rdoIOD_DayStart0"
        Me.rdoIOD_DayStart0.Size = New System.Drawing.Size(100, 17)
        Me.rdoIOD_DayStart0.TabIndex = 0
        Me.rdoIOD_DayStart0.TabStop = True
        Me.rdoIOD_DayStart0.Text = "นับวันที่รับสินค้า"
        Me.rdoIOD_DayStart0.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gbGRAdditionalInfo)
        Me.TabPage3.Controls.Add(Me.gbHolidayOption)
        Me.TabPage3.Controls.Add(Me.gbGRDayStartOption)
        Me.TabPage3.Controls.Add(Me.grdTransportGRKPI)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(633, 396)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "การรับสินค้าคืน (GR)"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gbGRAdditionalInfo
        '
        Me.gbGRAdditionalInfo.Controls.Add(Me.rdoGR_Pickup_Rule2)
        Me.gbGRAdditionalInfo.Controls.Add(Me.rdoGR_Pickup_Rule1)
        Me.gbGRAdditionalInfo.Controls.Add(Me.rdoGR_Pickup_Rule0)
        Me.gbGRAdditionalInfo.Controls.Add(Me.txtGRDoc_Copy3)
        Me.gbGRAdditionalInfo.Controls.Add(Me.txtGRDoc_Copy2)
        Me.gbGRAdditionalInfo.Controls.Add(Me.txtGRDoc_Copy1)
        Me.gbGRAdditionalInfo.Controls.Add(Me.txtGRRemark1)
        Me.gbGRAdditionalInfo.Controls.Add(Me.lblGRDoc_Copy3)
        Me.gbGRAdditionalInfo.Controls.Add(Me.lblGRDoc_Copy2)
        Me.gbGRAdditionalInfo.Controls.Add(Me.lblGRDoc_Copy1)
        Me.gbGRAdditionalInfo.Controls.Add(Me.lblGRRemark1)
        Me.gbGRAdditionalInfo.Location = New System.Drawing.Point(6, 279)
        Me.gbGRAdditionalInfo.Name = "gbGRAdditionalInfo"
        Me.gbGRAdditionalInfo.Size = New System.Drawing.Size(618, 101)
        Me.gbGRAdditionalInfo.TabIndex = 2
        Me.gbGRAdditionalInfo.TabStop = False
        Me.gbGRAdditionalInfo.Text = "เอกสารใบคืนสินค้า"
        '
        'rdoGR_Pickup_Rule2
        '
        Me.rdoGR_Pickup_Rule2.AutoSize = True
        Me.rdoGR_Pickup_Rule2.Location = New System.Drawing.Point(455, 66)
        Me.rdoGR_Pickup_Rule2.Name = "rdoGR_Pickup_Rule2"
        Me.rdoGR_Pickup_Rule2.Size = New System.Drawing.Size(117, 17)
        Me.rdoGR_Pickup_Rule2.TabIndex = 0
        Me.rdoGR_Pickup_Rule2.Text = "รับได้ไม่ต้องมีใบคืน"
        Me.rdoGR_Pickup_Rule2.UseVisualStyleBackColor = True
        '
        'rdoGR_Pickup_Rule1
        '
        Me.rdoGR_Pickup_Rule1.AutoSize = True
        Me.rdoGR_Pickup_Rule1.Location = New System.Drawing.Point(455, 43)
        Me.rdoGR_Pickup_Rule1.Name = "rdoGR_Pickup_Rule1"
        Me.rdoGR_Pickup_Rule1.Size = New System.Drawing.Size(157, 17)
        Me.rdoGR_Pickup_Rule1.TabIndex = 8
        Me.rdoGR_Pickup_Rule1.Text = "รับได้ทั้งมีหรือไม่มีใบคืนก็ได้"
        Me.rdoGR_Pickup_Rule1.UseVisualStyleBackColor = True
        '
        'rdoGR_Pickup_Rule0
        '
        Me.rdoGR_Pickup_Rule0.AutoSize = True
        Me.rdoGR_Pickup_Rule0.Checked = True
        Me.rdoGR_Pickup_Rule0.Location = New System.Drawing.Point(455, 19)
        Me.rdoGR_Pickup_Rule0.Name = "rdoGR_Pickup_Rule0"
        Me.rdoGR_Pickup_Rule0.Size = New System.Drawing.Size(117, 17)
        Me.rdoGR_Pickup_Rule0.TabIndex = 5
        Me.rdoGR_Pickup_Rule0.TabStop = True
        Me.rdoGR_Pickup_Rule0.Text = "รับได้เฉพาะมีใบคืน"
        Me.rdoGR_Pickup_Rule0.UseVisualStyleBackColor = True
        '
        'txtGRDoc_Copy3
        '
        Me.txtGRDoc_Copy3.Location = New System.Drawing.Point(304, 65)
        Me.txtGRDoc_Copy3.MaxLength = 50
        Me.txtGRDoc_Copy3.Name = "txtGRDoc_Copy3"
        Me.txtGRDoc_Copy3.Size = New System.Drawing.Size(122, 20)
        Me.txtGRDoc_Copy3.TabIndex = 10
        '
        'txtGRDoc_Copy2
        '
        Me.txtGRDoc_Copy2.Location = New System.Drawing.Point(304, 41)
        Me.txtGRDoc_Copy2.MaxLength = 50
        Me.txtGRDoc_Copy2.Name = "txtGRDoc_Copy2"
        Me.txtGRDoc_Copy2.Size = New System.Drawing.Size(122, 20)
        Me.txtGRDoc_Copy2.TabIndex = 7
        '
        'txtGRDoc_Copy1
        '
        Me.txtGRDoc_Copy1.Location = New System.Drawing.Point(304, 18)
        Me.txtGRDoc_Copy1.MaxLength = 50
        Me.txtGRDoc_Copy1.Name = "txtGRDoc_Copy1"
        Me.txtGRDoc_Copy1.Size = New System.Drawing.Size(122, 20)
        Me.txtGRDoc_Copy1.TabIndex = 4
        '
        'txtGRRemark1
        '
        Me.txtGRRemark1.Location = New System.Drawing.Point(11, 44)
        Me.txtGRRemark1.MaxLength = 255
        Me.txtGRRemark1.Multiline = True
        Me.txtGRRemark1.Name = "txtGRRemark1"
        Me.txtGRRemark1.Size = New System.Drawing.Size(190, 41)
        Me.txtGRRemark1.TabIndex = 2
        '
        'lblGRDoc_Copy3
        '
        Me.lblGRDoc_Copy3.AutoSize = True
        Me.lblGRDoc_Copy3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGRDoc_Copy3.Location = New System.Drawing.Point(216, 66)
        Me.lblGRDoc_Copy3.Name = "lblGRDoc_Copy3"
        Me.lblGRDoc_Copy3.Size = New System.Drawing.Size(82, 13)
        Me.lblGRDoc_Copy3.TabIndex = 9
        Me.lblGRDoc_Copy3.Text = "เอกสารคืนลูกค้า"
        '
        'lblGRDoc_Copy2
        '
        Me.lblGRDoc_Copy2.AutoSize = True
        Me.lblGRDoc_Copy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGRDoc_Copy2.Location = New System.Drawing.Point(213, 44)
        Me.lblGRDoc_Copy2.Name = "lblGRDoc_Copy2"
        Me.lblGRDoc_Copy2.Size = New System.Drawing.Size(86, 13)
        Me.lblGRDoc_Copy2.TabIndex = 6
        Me.lblGRDoc_Copy2.Text = "เอกสารขนส่งเก็บ"
        '
        'lblGRDoc_Copy1
        '
        Me.lblGRDoc_Copy1.AutoSize = True
        Me.lblGRDoc_Copy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGRDoc_Copy1.Location = New System.Drawing.Point(212, 21)
        Me.lblGRDoc_Copy1.Name = "lblGRDoc_Copy1"
        Me.lblGRDoc_Copy1.Size = New System.Drawing.Size(86, 13)
        Me.lblGRDoc_Copy1.TabIndex = 3
        Me.lblGRDoc_Copy1.Text = "เอกสารให้ร้านค้า"
        '
        'lblGRRemark1
        '
        Me.lblGRRemark1.AutoSize = True
        Me.lblGRRemark1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGRRemark1.Location = New System.Drawing.Point(10, 21)
        Me.lblGRRemark1.Name = "lblGRRemark1"
        Me.lblGRRemark1.Size = New System.Drawing.Size(172, 13)
        Me.lblGRRemark1.TabIndex = 1
        Me.lblGRRemark1.Text = "คำอธิบายบิล/เอกสาร (สี/จน. สำเนา)"
        '
        'gbHolidayOption
        '
        Me.gbHolidayOption.Controls.Add(Me.rdoGRHoliday_CustomerConfig1)
        Me.gbHolidayOption.Controls.Add(Me.rdoGRHoliday_CustomerConfig0)
        Me.gbHolidayOption.Controls.Add(Me.chkGRHoliday_Special)
        Me.gbHolidayOption.Controls.Add(Me.chkGRHoliday_Sunday)
        Me.gbHolidayOption.Controls.Add(Me.chkGRHoliday_Saturday)
        Me.gbHolidayOption.Location = New System.Drawing.Point(253, 179)
        Me.gbHolidayOption.Name = "gbHolidayOption"
        Me.gbHolidayOption.Size = New System.Drawing.Size(371, 94)
        Me.gbHolidayOption.TabIndex = 3
        Me.gbHolidayOption.TabStop = False
        Me.gbHolidayOption.Text = "การนับวันหยุด"
        '
        'rdoGRHoliday_CustomerConfig1
        '
        Me.rdoGRHoliday_CustomerConfig1.AutoSize = True
        Me.rdoGRHoliday_CustomerConfig1.Location = New System.Drawing.Point(297, 18)
        Me.rdoGRHoliday_CustomerConfig1.Name = "rdoGRHoliday_CustomerConfig1"
        Me.rdoGRHoliday_CustomerConfig1.Size = New System.Drawing.Size(61, 17)
        Me.rdoGRHoliday_CustomerConfig1.TabIndex = 2
        Me.rdoGRHoliday_CustomerConfig1.Text = "ทุกกรณี"
        Me.rdoGRHoliday_CustomerConfig1.UseVisualStyleBackColor = True
        '
        'rdoGRHoliday_CustomerConfig0
        '
        Me.rdoGRHoliday_CustomerConfig0.AutoSize = True
        Me.rdoGRHoliday_CustomerConfig0.Checked = True
        Me.rdoGRHoliday_CustomerConfig0.Location = New System.Drawing.Point(121, 18)
        Me.rdoGRHoliday_CustomerConfig0.Name = "rdoGRHoliday_CustomerConfig0"
        Me.rdoGRHoliday_CustomerConfig0.Size = New System.Drawing.Size(170, 17)
        Me.rdoGRHoliday_CustomerConfig0.TabIndex = 1
        Me.rdoGRHoliday_CustomerConfig0.TabStop = True
        Me.rdoGRHoliday_CustomerConfig0.Text = "ดูตามผู้รับ/ร้านค้า (เปิด-ไม่เปิด)"
        Me.rdoGRHoliday_CustomerConfig0.UseVisualStyleBackColor = True
        '
        'chkGRHoliday_Special
        '
        Me.chkGRHoliday_Special.AutoSize = True
        Me.chkGRHoliday_Special.Location = New System.Drawing.Point(17, 64)
        Me.chkGRHoliday_Special.Name = "chkGRHoliday_Special"
        Me.chkGRHoliday_Special.Size = New System.Drawing.Size(130, 17)
        Me.chkGRHoliday_Special.TabIndex = 4
        Me.chkGRHoliday_Special.Text = "รวมวันหยุดนักขัตฤกษ์"
        Me.chkGRHoliday_Special.UseVisualStyleBackColor = True
        '
        'chkGRHoliday_Sunday
        '
        Me.chkGRHoliday_Sunday.AutoSize = True
        Me.chkGRHoliday_Sunday.Location = New System.Drawing.Point(17, 41)
        Me.chkGRHoliday_Sunday.Name = "chkGRHoliday_Sunday"
        Me.chkGRHoliday_Sunday.Size = New System.Drawing.Size(91, 17)
        Me.chkGRHoliday_Sunday.TabIndex = 3
        Me.chkGRHoliday_Sunday.Text = "รวมวันอาทิตย์"
        Me.chkGRHoliday_Sunday.UseVisualStyleBackColor = True
        '
        'chkGRHoliday_Saturday
        '
        Me.chkGRHoliday_Saturday.AutoSize = True
        Me.chkGRHoliday_Saturday.Checked = True
        Me.chkGRHoliday_Saturday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGRHoliday_Saturday.Location = New System.Drawing.Point(17, 19)
        Me.chkGRHoliday_Saturday.Name = "chkGRHoliday_Saturday"
        Me.chkGRHoliday_Saturday.Size = New System.Drawing.Size(102, 17)
        Me.chkGRHoliday_Saturday.TabIndex = 0
        Me.chkGRHoliday_Saturday.Text = "รวมวันเสาร์......."
        Me.chkGRHoliday_Saturday.UseVisualStyleBackColor = True
        '
        'gbGRDayStartOption
        '
        Me.gbGRDayStartOption.Controls.Add(Me.cbGR_DayStart1)
        Me.gbGRDayStartOption.Controls.Add(Me.cbGR_DayStart0)
        Me.gbGRDayStartOption.Controls.Add(Me.rdoGR_DayStart1)
        Me.gbGRDayStartOption.Controls.Add(Me.rdoGR_DayStart0)
        Me.gbGRDayStartOption.Location = New System.Drawing.Point(6, 179)
        Me.gbGRDayStartOption.Name = "gbGRDayStartOption"
        Me.gbGRDayStartOption.Size = New System.Drawing.Size(241, 94)
        Me.gbGRDayStartOption.TabIndex = 1
        Me.gbGRDayStartOption.TabStop = False
        Me.gbGRDayStartOption.Text = "การนับวันเริ่มต้นการรับสินค้าคืน"
        '
        'cbGR_DayStart1
        '
        Me.cbGR_DayStart1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGR_DayStart1.FormattingEnabled = True
        Me.cbGR_DayStart1.Items.AddRange(New Object() {"0", "1"})
        Me.cbGR_DayStart1.Location = New System.Drawing.Point(188, 44)
        Me.cbGR_DayStart1.Name = "cbGR_DayStart1"
        Me.cbGR_DayStart1.Size = New System.Drawing.Size(31, 21)
        Me.cbGR_DayStart1.TabIndex = 3
        '
        'cbGR_DayStart0
        '
        Me.cbGR_DayStart0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGR_DayStart0.FormattingEnabled = True
        Me.cbGR_DayStart0.Items.AddRange(New Object() {"0", "1"})
        Me.cbGR_DayStart0.Location = New System.Drawing.Point(188, 19)
        Me.cbGR_DayStart0.Name = "cbGR_DayStart0"
        Me.cbGR_DayStart0.Size = New System.Drawing.Size(31, 21)
        Me.cbGR_DayStart0.TabIndex = 1
        '
        'rdoGR_DayStart1
        '
        Me.rdoGR_DayStart1.AutoSize = True
        Me.rdoGR_DayStart1.Location = New System.Drawing.Point(14, 45)
        Me.rdoGR_DayStart1.Name = "rdoGR_DayStart1"
        Me.rdoGR_DayStart1.Size = New System.Drawing.Size(174, 17)
        Me.rdoGR_DayStart1.TabIndex = 2
        Me.rdoGR_DayStart1.Text = "นับจากวันที่รับสินค้าคืนเป็นวันที่"
        Me.rdoGR_DayStart1.UseVisualStyleBackColor = True
        '
        'rdoGR_DayStart0
        '
        Me.rdoGR_DayStart0.AutoSize = True
        Me.rdoGR_DayStart0.Checked = True
        Me.rdoGR_DayStart0.Location = New System.Drawing.Point(13, 20)
        Me.rdoGR_DayStart0.Name = "rdoGR_DayStart0"
        Me.rdoGR_DayStart0.Size = New System.Drawing.Size(158, 17)
        Me.rdoGR_DayStart0.TabIndex = 0
        Me.rdoGR_DayStart0.TabStop = True
        Me.rdoGR_DayStart0.Text = "นับวันที่เปิดบิลคืนเป็นวันที่..."
        Me.rdoGR_DayStart0.UseVisualStyleBackColor = True
        '
        'grdTransportGRKPI
        '
        Me.grdTransportGRKPI.AllowUserToAddRows = False
        Me.grdTransportGRKPI.AllowUserToDeleteRows = False
        Me.grdTransportGRKPI.BackgroundColor = System.Drawing.Color.White
        Me.grdTransportGRKPI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransportGRKPI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_GRKPI_SubRoute_Des, Me.col_CustomerTransportKPI_GR_Index, Me.col_GRKPI_Time_Value_Option1, Me.col_GRKPI_Time_Value_Option2, Me.col_GRKPI_Time_UrgentJob, Me.col_GRKPI_KPI_Value, Me.col_GRKPI_Province, Me.btn_GRKPI_Province, Me.col_GRKPI_Province_Index, Me.col_GRKPI_SubRoute_Index})
        Me.grdTransportGRKPI.Location = New System.Drawing.Point(6, 6)
        Me.grdTransportGRKPI.Name = "grdTransportGRKPI"
        Me.grdTransportGRKPI.RowHeadersWidth = 25
        Me.grdTransportGRKPI.Size = New System.Drawing.Size(618, 170)
        Me.grdTransportGRKPI.TabIndex = 0
        '
        'col_GRKPI_SubRoute_Des
        '
        Me.col_GRKPI_SubRoute_Des.DataPropertyName = "Description"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_GRKPI_SubRoute_Des.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_GRKPI_SubRoute_Des.FillWeight = 135.0!
        Me.col_GRKPI_SubRoute_Des.HeaderText = "ภาค/เขตพื้นที่"
        Me.col_GRKPI_SubRoute_Des.Name = "col_GRKPI_SubRoute_Des"
        Me.col_GRKPI_SubRoute_Des.ReadOnly = True
        Me.col_GRKPI_SubRoute_Des.Width = 115
        '
        'col_CustomerTransportKPI_GR_Index
        '
        Me.col_CustomerTransportKPI_GR_Index.DataPropertyName = "CustomerTransportKPI_GR_Index"
        Me.col_CustomerTransportKPI_GR_Index.HeaderText = "CustomerTransportKPI_GR_Index"
        Me.col_CustomerTransportKPI_GR_Index.Name = "col_CustomerTransportKPI_GR_Index"
        Me.col_CustomerTransportKPI_GR_Index.Visible = False
        '
        'col_GRKPI_Time_Value_Option1
        '
        Me.col_GRKPI_Time_Value_Option1.DataPropertyName = "Time_Value_Option1"
        Me.col_GRKPI_Time_Value_Option1.HeaderText = "มีสินค้าส่ง"
        Me.col_GRKPI_Time_Value_Option1.Name = "col_GRKPI_Time_Value_Option1"
        '
        'col_GRKPI_Time_Value_Option2
        '
        Me.col_GRKPI_Time_Value_Option2.DataPropertyName = "Time_Value_Option2"
        Me.col_GRKPI_Time_Value_Option2.FillWeight = 115.0!
        Me.col_GRKPI_Time_Value_Option2.HeaderText = "ไม่มีสินค้าส่ง"
        Me.col_GRKPI_Time_Value_Option2.Name = "col_GRKPI_Time_Value_Option2"
        Me.col_GRKPI_Time_Value_Option2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_GRKPI_Time_Value_Option2.Width = 115
        '
        'col_GRKPI_Time_UrgentJob
        '
        Me.col_GRKPI_Time_UrgentJob.DataPropertyName = "Time_UrgentJob"
        Me.col_GRKPI_Time_UrgentJob.FillWeight = 80.0!
        Me.col_GRKPI_Time_UrgentJob.HeaderText = "งานด่วน"
        Me.col_GRKPI_Time_UrgentJob.Name = "col_GRKPI_Time_UrgentJob"
        Me.col_GRKPI_Time_UrgentJob.Width = 80
        '
        'col_GRKPI_KPI_Value
        '
        Me.col_GRKPI_KPI_Value.DataPropertyName = "KPI_Value"
        Me.col_GRKPI_KPI_Value.FillWeight = 80.0!
        Me.col_GRKPI_KPI_Value.HeaderText = "% KPI"
        Me.col_GRKPI_KPI_Value.Name = "col_GRKPI_KPI_Value"
        Me.col_GRKPI_KPI_Value.Width = 60
        '
        'col_GRKPI_Province
        '
        Me.col_GRKPI_Province.DataPropertyName = "Province_name"
        Me.col_GRKPI_Province.HeaderText = "กำหนดจังหวัด"
        Me.col_GRKPI_Province.Name = "col_GRKPI_Province"
        Me.col_GRKPI_Province.ReadOnly = True
        '
        'btn_GRKPI_Province
        '
        Me.btn_GRKPI_Province.FillWeight = 85.0!
        Me.btn_GRKPI_Province.HeaderText = ""
        Me.btn_GRKPI_Province.Name = "btn_GRKPI_Province"
        Me.btn_GRKPI_Province.ReadOnly = True
        Me.btn_GRKPI_Province.Width = 25
        '
        'col_GRKPI_Province_Index
        '
        Me.col_GRKPI_Province_Index.DataPropertyName = "Province_Index"
        Me.col_GRKPI_Province_Index.HeaderText = "Province_Index"
        Me.col_GRKPI_Province_Index.Name = "col_GRKPI_Province_Index"
        Me.col_GRKPI_Province_Index.ReadOnly = True
        Me.col_GRKPI_Province_Index.Visible = False
        '
        'col_GRKPI_SubRoute_Index
        '
        Me.col_GRKPI_SubRoute_Index.DataPropertyName = "Route_Index"
        Me.col_GRKPI_SubRoute_Index.HeaderText = "SubRoute_Index"
        Me.col_GRKPI_SubRoute_Index.Name = "col_GRKPI_SubRoute_Index"
        Me.col_GRKPI_SubRoute_Index.ReadOnly = True
        Me.col_GRKPI_SubRoute_Index.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gbKPIRemark)
        Me.TabPage4.Controls.Add(Me.gbMainKPI)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(633, 396)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ข้อกำหนด KPI รวม"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gbKPIRemark
        '
        Me.gbKPIRemark.Controls.Add(Me.txtRemark_ProductLost)
        Me.gbKPIRemark.Controls.Add(Me.lblRemark_ProductLost)
        Me.gbKPIRemark.Controls.Add(Me.txtRemark_ProductDamage)
        Me.gbKPIRemark.Controls.Add(Me.lblRemark_ProductDamage)
        Me.gbKPIRemark.Location = New System.Drawing.Point(10, 264)
        Me.gbKPIRemark.Name = "gbKPIRemark"
        Me.gbKPIRemark.Size = New System.Drawing.Size(605, 124)
        Me.gbKPIRemark.TabIndex = 1
        Me.gbKPIRemark.TabStop = False
        Me.gbKPIRemark.Text = "ข้อกำหนดกรณีสินค้าเสียหาย/สูญหาย"
        '
        'txtRemark_ProductLost
        '
        Me.txtRemark_ProductLost.Location = New System.Drawing.Point(144, 67)
        Me.txtRemark_ProductLost.MaxLength = 255
        Me.txtRemark_ProductLost.Multiline = True
        Me.txtRemark_ProductLost.Name = "txtRemark_ProductLost"
        Me.txtRemark_ProductLost.Size = New System.Drawing.Size(422, 42)
        Me.txtRemark_ProductLost.TabIndex = 3
        '
        'lblRemark_ProductLost
        '
        Me.lblRemark_ProductLost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRemark_ProductLost.Location = New System.Drawing.Point(33, 71)
        Me.lblRemark_ProductLost.Name = "lblRemark_ProductLost"
        Me.lblRemark_ProductLost.Size = New System.Drawing.Size(105, 31)
        Me.lblRemark_ProductLost.TabIndex = 2
        Me.lblRemark_ProductLost.Text = "ความรับผิดชอบต่อสินค้าสูญหาย"
        '
        'txtRemark_ProductDamage
        '
        Me.txtRemark_ProductDamage.Location = New System.Drawing.Point(144, 19)
        Me.txtRemark_ProductDamage.MaxLength = 255
        Me.txtRemark_ProductDamage.Multiline = True
        Me.txtRemark_ProductDamage.Name = "txtRemark_ProductDamage"
        Me.txtRemark_ProductDamage.Size = New System.Drawing.Size(422, 42)
        Me.txtRemark_ProductDamage.TabIndex = 1
        '
        'lblRemark_ProductDamage
        '
        Me.lblRemark_ProductDamage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRemark_ProductDamage.Location = New System.Drawing.Point(33, 24)
        Me.lblRemark_ProductDamage.Name = "lblRemark_ProductDamage"
        Me.lblRemark_ProductDamage.Size = New System.Drawing.Size(105, 31)
        Me.lblRemark_ProductDamage.TabIndex = 0
        Me.lblRemark_ProductDamage.Text = "ความรับผิดชอบต่อสินค้าเสียหาย/ชำรุด"
        '
        'gbMainKPI
        '
        Me.gbMainKPI.Controls.Add(Me.lblLessThan5)
        Me.gbMainKPI.Controls.Add(Me.lblLessThan4)
        Me.gbMainKPI.Controls.Add(Me.lblLessThan3)
        Me.gbMainKPI.Controls.Add(Me.lblLessThan2)
        Me.gbMainKPI.Controls.Add(Me.lblLessThan1)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_Complaintnt)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_BillLost)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_BillDamage)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_ProductLost)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_ProductDamage)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_IOD_Unit)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_GR_Unit)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_POD_Unit)
        Me.gbMainKPI.Controls.Add(Me.cbKPI_Delivery_Unit)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_BillLost)
        Me.gbMainKPI.Controls.Add(Me.txtKPI_BillLost)
        Me.gbMainKPI.Controls.Add(Me.lblPercentOf4)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_IOD)
        Me.gbMainKPI.Controls.Add(Me.txtKPI_IOD)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_Complaint)
        Me.gbMainKPI.Controls.Add(Me.lblPercentOf3)
        Me.gbMainKPI.Controls.Add(Me.txtKPI_Complaint)
        Me.gbMainKPI.Controls.Add(Me.lblPercentOf2)
        Me.gbMainKPI.Controls.Add(Me.lblPercentOf1)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_ProductLost)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_POD)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_ProductDamage)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_BillDamage)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_Delivery)
        Me.gbMainKPI.Controls.Add(Me.txtKPIProductDamage)
        Me.gbMainKPI.Controls.Add(Me.lblKPI_GR)
        Me.gbMainKPI.Controls.Add(Me.txtKPI_BillDamage)
        Me.gbMainKPI.Controls.Add(Me.txtKPI_Delivery)
        Me.gbMainKPI.Controls.Add(Me.txtKPI_ProductLost)
        Me.gbMainKPI.Controls.Add(Me.txtKPI_GR)
        Me.gbMainKPI.Controls.Add(Me.txtKPI_POD)
        Me.gbMainKPI.Location = New System.Drawing.Point(10, 6)
        Me.gbMainKPI.Name = "gbMainKPI"
        Me.gbMainKPI.Size = New System.Drawing.Size(605, 254)
        Me.gbMainKPI.TabIndex = 0
        Me.gbMainKPI.TabStop = False
        Me.gbMainKPI.Text = "ข้อกำหนด KPI รวม"
        '
        'lblLessThan5
        '
        Me.lblLessThan5.AutoSize = True
        Me.lblLessThan5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLessThan5.Location = New System.Drawing.Point(346, 222)
        Me.lblLessThan5.Name = "lblLessThan5"
        Me.lblLessThan5.Size = New System.Drawing.Size(58, 13)
        Me.lblLessThan5.TabIndex = 34
        Me.lblLessThan5.Text = "ต้องไม่เกิน"
        '
        'lblLessThan4
        '
        Me.lblLessThan4.AutoSize = True
        Me.lblLessThan4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLessThan4.Location = New System.Drawing.Point(346, 200)
        Me.lblLessThan4.Name = "lblLessThan4"
        Me.lblLessThan4.Size = New System.Drawing.Size(58, 13)
        Me.lblLessThan4.TabIndex = 30
        Me.lblLessThan4.Text = "ต้องไม่เกิน"
        '
        'lblLessThan3
        '
        Me.lblLessThan3.AutoSize = True
        Me.lblLessThan3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLessThan3.Location = New System.Drawing.Point(346, 175)
        Me.lblLessThan3.Name = "lblLessThan3"
        Me.lblLessThan3.Size = New System.Drawing.Size(58, 13)
        Me.lblLessThan3.TabIndex = 26
        Me.lblLessThan3.Text = "ต้องไม่เกิน"
        '
        'lblLessThan2
        '
        Me.lblLessThan2.AutoSize = True
        Me.lblLessThan2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLessThan2.Location = New System.Drawing.Point(344, 148)
        Me.lblLessThan2.Name = "lblLessThan2"
        Me.lblLessThan2.Size = New System.Drawing.Size(58, 13)
        Me.lblLessThan2.TabIndex = 22
        Me.lblLessThan2.Text = "ต้องไม่เกิน"
        '
        'lblLessThan1
        '
        Me.lblLessThan1.AutoSize = True
        Me.lblLessThan1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLessThan1.Location = New System.Drawing.Point(343, 125)
        Me.lblLessThan1.Name = "lblLessThan1"
        Me.lblLessThan1.Size = New System.Drawing.Size(58, 13)
        Me.lblLessThan1.TabIndex = 18
        Me.lblLessThan1.Text = "ต้องไม่เกิน"
        '
        'cbKPI_Complaintnt
        '
        Me.cbKPI_Complaintnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_Complaintnt.FormattingEnabled = True
        Me.cbKPI_Complaintnt.Items.AddRange(New Object() {"จำนวนครั้ง"})
        Me.cbKPI_Complaintnt.Location = New System.Drawing.Point(234, 219)
        Me.cbKPI_Complaintnt.Name = "cbKPI_Complaintnt"
        Me.cbKPI_Complaintnt.Size = New System.Drawing.Size(97, 21)
        Me.cbKPI_Complaintnt.TabIndex = 33
        '
        'cbKPI_BillLost
        '
        Me.cbKPI_BillLost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_BillLost.FormattingEnabled = True
        Me.cbKPI_BillLost.Items.AddRange(New Object() {"จำนวนบิล", "% ของจำนวนบิล"})
        Me.cbKPI_BillLost.Location = New System.Drawing.Point(234, 196)
        Me.cbKPI_BillLost.Name = "cbKPI_BillLost"
        Me.cbKPI_BillLost.Size = New System.Drawing.Size(97, 21)
        Me.cbKPI_BillLost.TabIndex = 29
        '
        'cbKPI_BillDamage
        '
        Me.cbKPI_BillDamage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_BillDamage.FormattingEnabled = True
        Me.cbKPI_BillDamage.Items.AddRange(New Object() {"จำนวนบิล", "% ของจำนวนบิล"})
        Me.cbKPI_BillDamage.Location = New System.Drawing.Point(234, 171)
        Me.cbKPI_BillDamage.Name = "cbKPI_BillDamage"
        Me.cbKPI_BillDamage.Size = New System.Drawing.Size(97, 21)
        Me.cbKPI_BillDamage.TabIndex = 25
        '
        'cbKPI_ProductLost
        '
        Me.cbKPI_ProductLost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_ProductLost.FormattingEnabled = True
        Me.cbKPI_ProductLost.Items.AddRange(New Object() {"จำนวนครั้ง", "% ของจำนวนครั้ง", "จำนวนชิ้น", "มูลค่าสินค้า"})
        Me.cbKPI_ProductLost.Location = New System.Drawing.Point(234, 147)
        Me.cbKPI_ProductLost.Name = "cbKPI_ProductLost"
        Me.cbKPI_ProductLost.Size = New System.Drawing.Size(97, 21)
        Me.cbKPI_ProductLost.TabIndex = 21
        '
        'cbKPI_ProductDamage
        '
        Me.cbKPI_ProductDamage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_ProductDamage.FormattingEnabled = True
        Me.cbKPI_ProductDamage.Items.AddRange(New Object() {"จำนวนครั้ง", "% ของจำนวนครั้ง", "จำนวนชิ้น", "มูลค่าสินค้า"})
        Me.cbKPI_ProductDamage.Location = New System.Drawing.Point(234, 122)
        Me.cbKPI_ProductDamage.Name = "cbKPI_ProductDamage"
        Me.cbKPI_ProductDamage.Size = New System.Drawing.Size(97, 21)
        Me.cbKPI_ProductDamage.TabIndex = 17
        '
        'cbKPI_IOD_Unit
        '
        Me.cbKPI_IOD_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_IOD_Unit.FormattingEnabled = True
        Me.cbKPI_IOD_Unit.Items.AddRange(New Object() {"จำนวนบิล", "จำนวนชิ้น/กล่อง", "มูลค่าสินค้า"})
        Me.cbKPI_IOD_Unit.Location = New System.Drawing.Point(347, 93)
        Me.cbKPI_IOD_Unit.Name = "cbKPI_IOD_Unit"
        Me.cbKPI_IOD_Unit.Size = New System.Drawing.Size(84, 21)
        Me.cbKPI_IOD_Unit.TabIndex = 15
        '
        'cbKPI_GR_Unit
        '
        Me.cbKPI_GR_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_GR_Unit.FormattingEnabled = True
        Me.cbKPI_GR_Unit.Items.AddRange(New Object() {"จำนวนบิล", "จำนวนชิ้น/กล่อง", "มูลค่าสินค้า"})
        Me.cbKPI_GR_Unit.Location = New System.Drawing.Point(347, 69)
        Me.cbKPI_GR_Unit.Name = "cbKPI_GR_Unit"
        Me.cbKPI_GR_Unit.Size = New System.Drawing.Size(84, 21)
        Me.cbKPI_GR_Unit.TabIndex = 11
        '
        'cbKPI_POD_Unit
        '
        Me.cbKPI_POD_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_POD_Unit.FormattingEnabled = True
        Me.cbKPI_POD_Unit.Items.AddRange(New Object() {"จำนวนบิล", "จำนวนชิ้น/กล่อง", "มูลค่าสินค้า"})
        Me.cbKPI_POD_Unit.Location = New System.Drawing.Point(347, 46)
        Me.cbKPI_POD_Unit.Name = "cbKPI_POD_Unit"
        Me.cbKPI_POD_Unit.Size = New System.Drawing.Size(84, 21)
        Me.cbKPI_POD_Unit.TabIndex = 6
        '
        'cbKPI_Delivery_Unit
        '
        Me.cbKPI_Delivery_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKPI_Delivery_Unit.FormattingEnabled = True
        Me.cbKPI_Delivery_Unit.Items.AddRange(New Object() {"จำนวนบิล", "จำนวนชิ้น/กล่อง", "มูลค่าสินค้า"})
        Me.cbKPI_Delivery_Unit.Location = New System.Drawing.Point(347, 22)
        Me.cbKPI_Delivery_Unit.Name = "cbKPI_Delivery_Unit"
        Me.cbKPI_Delivery_Unit.Size = New System.Drawing.Size(84, 21)
        Me.cbKPI_Delivery_Unit.TabIndex = 3
        '
        'lblKPI_BillLost
        '
        Me.lblKPI_BillLost.AutoSize = True
        Me.lblKPI_BillLost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_BillLost.Location = New System.Drawing.Point(28, 197)
        Me.lblKPI_BillLost.Name = "lblKPI_BillLost"
        Me.lblKPI_BillLost.Size = New System.Drawing.Size(94, 13)
        Me.lblKPI_BillLost.TabIndex = 28
        Me.lblKPI_BillLost.Text = "KPI บิลหาย คิดจาก"
        '
        'txtKPI_BillLost
        '
        Me.txtKPI_BillLost.Location = New System.Drawing.Point(407, 195)
        Me.txtKPI_BillLost.MaxLength = 50
        Me.txtKPI_BillLost.Name = "txtKPI_BillLost"
        Me.txtKPI_BillLost.Size = New System.Drawing.Size(66, 20)
        Me.txtKPI_BillLost.TabIndex = 31
        Me.txtKPI_BillLost.Text = "0.00"
        Me.txtKPI_BillLost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPercentOf4
        '
        Me.lblPercentOf4.AutoSize = True
        Me.lblPercentOf4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercentOf4.Location = New System.Drawing.Point(306, 94)
        Me.lblPercentOf4.Name = "lblPercentOf4"
        Me.lblPercentOf4.Size = New System.Drawing.Size(35, 13)
        Me.lblPercentOf4.TabIndex = 14
        Me.lblPercentOf4.Text = "% ของ"
        '
        'lblKPI_IOD
        '
        Me.lblKPI_IOD.AutoSize = True
        Me.lblKPI_IOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_IOD.Location = New System.Drawing.Point(28, 93)
        Me.lblKPI_IOD.Name = "lblKPI_IOD"
        Me.lblKPI_IOD.Size = New System.Drawing.Size(149, 13)
        Me.lblKPI_IOD.TabIndex = 12
        Me.lblKPI_IOD.Text = "KPI การแจ้งผลการส่ง (IOD) >="
        '
        'txtKPI_IOD
        '
        Me.txtKPI_IOD.Location = New System.Drawing.Point(234, 93)
        Me.txtKPI_IOD.MaxLength = 50
        Me.txtKPI_IOD.Name = "txtKPI_IOD"
        Me.txtKPI_IOD.Size = New System.Drawing.Size(66, 20)
        Me.txtKPI_IOD.TabIndex = 13
        Me.txtKPI_IOD.Text = "0.00"
        Me.txtKPI_IOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKPI_Complaint
        '
        Me.lblKPI_Complaint.AutoSize = True
        Me.lblKPI_Complaint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_Complaint.Location = New System.Drawing.Point(28, 221)
        Me.lblKPI_Complaint.Name = "lblKPI_Complaint"
        Me.lblKPI_Complaint.Size = New System.Drawing.Size(200, 13)
        Me.lblKPI_Complaint.TabIndex = 32
        Me.lblKPI_Complaint.Text = "KPI ผู้รับ/ร้านค้าตำหนิ (Complaint) คิดจาก"
        '
        'lblPercentOf3
        '
        Me.lblPercentOf3.AutoSize = True
        Me.lblPercentOf3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercentOf3.Location = New System.Drawing.Point(306, 73)
        Me.lblPercentOf3.Name = "lblPercentOf3"
        Me.lblPercentOf3.Size = New System.Drawing.Size(35, 13)
        Me.lblPercentOf3.TabIndex = 10
        Me.lblPercentOf3.Text = "% ของ"
        '
        'txtKPI_Complaint
        '
        Me.txtKPI_Complaint.Location = New System.Drawing.Point(407, 219)
        Me.txtKPI_Complaint.MaxLength = 50
        Me.txtKPI_Complaint.Name = "txtKPI_Complaint"
        Me.txtKPI_Complaint.Size = New System.Drawing.Size(66, 20)
        Me.txtKPI_Complaint.TabIndex = 35
        Me.txtKPI_Complaint.Text = "0.00"
        Me.txtKPI_Complaint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPercentOf2
        '
        Me.lblPercentOf2.AutoSize = True
        Me.lblPercentOf2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercentOf2.Location = New System.Drawing.Point(306, 49)
        Me.lblPercentOf2.Name = "lblPercentOf2"
        Me.lblPercentOf2.Size = New System.Drawing.Size(35, 13)
        Me.lblPercentOf2.TabIndex = 7
        Me.lblPercentOf2.Text = "% ของ"
        '
        'lblPercentOf1
        '
        Me.lblPercentOf1.AutoSize = True
        Me.lblPercentOf1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercentOf1.Location = New System.Drawing.Point(306, 27)
        Me.lblPercentOf1.Name = "lblPercentOf1"
        Me.lblPercentOf1.Size = New System.Drawing.Size(35, 13)
        Me.lblPercentOf1.TabIndex = 2
        Me.lblPercentOf1.Text = "% ของ"
        '
        'lblKPI_ProductLost
        '
        Me.lblKPI_ProductLost.AutoSize = True
        Me.lblKPI_ProductLost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_ProductLost.Location = New System.Drawing.Point(28, 149)
        Me.lblKPI_ProductLost.Name = "lblKPI_ProductLost"
        Me.lblKPI_ProductLost.Size = New System.Drawing.Size(122, 13)
        Me.lblKPI_ProductLost.TabIndex = 20
        Me.lblKPI_ProductLost.Text = "KPI สินค้าสูญหาย คิดจาก"
        '
        'lblKPI_POD
        '
        Me.lblKPI_POD.AutoSize = True
        Me.lblKPI_POD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_POD.Location = New System.Drawing.Point(28, 48)
        Me.lblKPI_POD.Name = "lblKPI_POD"
        Me.lblKPI_POD.Size = New System.Drawing.Size(139, 13)
        Me.lblKPI_POD.TabIndex = 4
        Me.lblKPI_POD.Text = "KPI รวมการคืนบิล (POD) >="
        '
        'lblKPI_ProductDamage
        '
        Me.lblKPI_ProductDamage.AutoSize = True
        Me.lblKPI_ProductDamage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_ProductDamage.Location = New System.Drawing.Point(28, 125)
        Me.lblKPI_ProductDamage.Name = "lblKPI_ProductDamage"
        Me.lblKPI_ProductDamage.Size = New System.Drawing.Size(155, 13)
        Me.lblKPI_ProductDamage.TabIndex = 16
        Me.lblKPI_ProductDamage.Text = "KPI สินค้าเสียหาย/ชำรุด คิดจาก"
        '
        'lblKPI_BillDamage
        '
        Me.lblKPI_BillDamage.AutoSize = True
        Me.lblKPI_BillDamage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_BillDamage.Location = New System.Drawing.Point(28, 173)
        Me.lblKPI_BillDamage.Name = "lblKPI_BillDamage"
        Me.lblKPI_BillDamage.Size = New System.Drawing.Size(142, 13)
        Me.lblKPI_BillDamage.TabIndex = 24
        Me.lblKPI_BillDamage.Text = "KPI บิลเสียหาย/ชำรุด คิดจาก"
        '
        'lblKPI_Delivery
        '
        Me.lblKPI_Delivery.AutoSize = True
        Me.lblKPI_Delivery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_Delivery.Location = New System.Drawing.Point(28, 25)
        Me.lblKPI_Delivery.Name = "lblKPI_Delivery"
        Me.lblKPI_Delivery.Size = New System.Drawing.Size(106, 13)
        Me.lblKPI_Delivery.TabIndex = 0
        Me.lblKPI_Delivery.Text = "KPI รวมการจัดส่ง >= "
        '
        'txtKPIProductDamage
        '
        Me.txtKPIProductDamage.Location = New System.Drawing.Point(407, 125)
        Me.txtKPIProductDamage.MaxLength = 50
        Me.txtKPIProductDamage.Name = "txtKPIProductDamage"
        Me.txtKPIProductDamage.Size = New System.Drawing.Size(66, 20)
        Me.txtKPIProductDamage.TabIndex = 19
        Me.txtKPIProductDamage.Text = "0.00"
        Me.txtKPIProductDamage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKPI_GR
        '
        Me.lblKPI_GR.AutoSize = True
        Me.lblKPI_GR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblKPI_GR.Location = New System.Drawing.Point(28, 70)
        Me.lblKPI_GR.Name = "lblKPI_GR"
        Me.lblKPI_GR.Size = New System.Drawing.Size(158, 13)
        Me.lblKPI_GR.TabIndex = 8
        Me.lblKPI_GR.Text = "KPI รวมการรับสินค้าคืน (GR) >="
        '
        'txtKPI_BillDamage
        '
        Me.txtKPI_BillDamage.Location = New System.Drawing.Point(407, 172)
        Me.txtKPI_BillDamage.MaxLength = 50
        Me.txtKPI_BillDamage.Name = "txtKPI_BillDamage"
        Me.txtKPI_BillDamage.Size = New System.Drawing.Size(66, 20)
        Me.txtKPI_BillDamage.TabIndex = 27
        Me.txtKPI_BillDamage.Text = "0.00"
        Me.txtKPI_BillDamage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKPI_Delivery
        '
        Me.txtKPI_Delivery.Location = New System.Drawing.Point(234, 23)
        Me.txtKPI_Delivery.MaxLength = 50
        Me.txtKPI_Delivery.Name = "txtKPI_Delivery"
        Me.txtKPI_Delivery.Size = New System.Drawing.Size(66, 20)
        Me.txtKPI_Delivery.TabIndex = 1
        Me.txtKPI_Delivery.Text = "0.00"
        Me.txtKPI_Delivery.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKPI_ProductLost
        '
        Me.txtKPI_ProductLost.Location = New System.Drawing.Point(407, 148)
        Me.txtKPI_ProductLost.MaxLength = 50
        Me.txtKPI_ProductLost.Name = "txtKPI_ProductLost"
        Me.txtKPI_ProductLost.Size = New System.Drawing.Size(66, 20)
        Me.txtKPI_ProductLost.TabIndex = 23
        Me.txtKPI_ProductLost.Text = "0.00"
        Me.txtKPI_ProductLost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKPI_GR
        '
        Me.txtKPI_GR.Location = New System.Drawing.Point(234, 70)
        Me.txtKPI_GR.MaxLength = 50
        Me.txtKPI_GR.Name = "txtKPI_GR"
        Me.txtKPI_GR.Size = New System.Drawing.Size(66, 20)
        Me.txtKPI_GR.TabIndex = 9
        Me.txtKPI_GR.Text = "0.00"
        Me.txtKPI_GR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKPI_POD
        '
        Me.txtKPI_POD.Location = New System.Drawing.Point(234, 46)
        Me.txtKPI_POD.MaxLength = 50
        Me.txtKPI_POD.Name = "txtKPI_POD"
        Me.txtKPI_POD.Size = New System.Drawing.Size(66, 20)
        Me.txtKPI_POD.TabIndex = 5
        Me.txtKPI_POD.Text = "0.00"
        Me.txtKPI_POD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.btnUpdate)
        Me.TabPage6.Controls.Add(Me.btnCreateHoliday)
        Me.TabPage6.Controls.Add(Me.btnDelete)
        Me.TabPage6.Controls.Add(Me.Button2)
        Me.TabPage6.Controls.Add(Me.grpSearch)
        Me.TabPage6.Controls.Add(Me.grdHoliday)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(633, 396)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "วันหยุด"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(489, 301)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(104, 38)
        Me.btnUpdate.TabIndex = 8
        Me.btnUpdate.Text = "แก้ไข   "
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnCreateHoliday
        '
        Me.btnCreateHoliday.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnCreateHoliday.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreateHoliday.Location = New System.Drawing.Point(379, 301)
        Me.btnCreateHoliday.Name = "btnCreateHoliday"
        Me.btnCreateHoliday.Size = New System.Drawing.Size(104, 38)
        Me.btnCreateHoliday.TabIndex = 7
        Me.btnCreateHoliday.Text = "สร้าง   "
        Me.btnCreateHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreateHoliday.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(489, 345)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(104, 38)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "ลบ   "
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.เพิ่มรายการ
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(379, 345)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 38)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "เพิ่ม   "
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'grpSearch
        '
        Me.grpSearch.Controls.Add(Me.lblSearchfrom)
        Me.grpSearch.Controls.Add(Me.btnSearch)
        Me.grpSearch.Controls.Add(Me.cboSearchHoliday)
        Me.grpSearch.Controls.Add(Me.txtSearchKey)
        Me.grpSearch.Location = New System.Drawing.Point(379, 152)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(231, 143)
        Me.grpSearch.TabIndex = 1
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "ค้นหา"
        '
        'lblSearchfrom
        '
        Me.lblSearchfrom.AutoSize = True
        Me.lblSearchfrom.Location = New System.Drawing.Point(6, 22)
        Me.lblSearchfrom.Name = "lblSearchfrom"
        Me.lblSearchfrom.Size = New System.Drawing.Size(43, 13)
        Me.lblSearchfrom.TabIndex = 3
        Me.lblSearchfrom.Text = "เงื่อนไข"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(110, 72)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboSearchHoliday
        '
        Me.cboSearchHoliday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchHoliday.FormattingEnabled = True
        Me.cboSearchHoliday.Items.AddRange(New Object() {"รหัส", "ชื่อ", "วันที่(dd/mm/yyyy)", "อักษรย่อ"})
        Me.cboSearchHoliday.Location = New System.Drawing.Point(65, 19)
        Me.cboSearchHoliday.Name = "cboSearchHoliday"
        Me.cboSearchHoliday.Size = New System.Drawing.Size(145, 21)
        Me.cboSearchHoliday.TabIndex = 0
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(65, 46)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(145, 20)
        Me.txtSearchKey.TabIndex = 1
        '
        'grdHoliday
        '
        Me.grdHoliday.AllowUserToAddRows = False
        Me.grdHoliday.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdHoliday.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdHoliday.BackgroundColor = System.Drawing.Color.White
        Me.grdHoliday.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdHoliday.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_holiday_cus_index, Me.col_Index, Me.col_des, Me.col_date, Me.col_ID})
        Me.grdHoliday.Location = New System.Drawing.Point(16, 12)
        Me.grdHoliday.Name = "grdHoliday"
        Me.grdHoliday.ReadOnly = True
        Me.grdHoliday.RowHeadersVisible = False
        Me.grdHoliday.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdHoliday.Size = New System.Drawing.Size(315, 371)
        Me.grdHoliday.TabIndex = 0
        '
        'col_holiday_cus_index
        '
        Me.col_holiday_cus_index.DataPropertyName = "Holiday_customer_index"
        Me.col_holiday_cus_index.HeaderText = "H_C_index"
        Me.col_holiday_cus_index.Name = "col_holiday_cus_index"
        Me.col_holiday_cus_index.ReadOnly = True
        Me.col_holiday_cus_index.Visible = False
        '
        'col_Index
        '
        Me.col_Index.DataPropertyName = "Holiday_index"
        Me.col_Index.HeaderText = "Index"
        Me.col_Index.Name = "col_Index"
        Me.col_Index.ReadOnly = True
        Me.col_Index.Visible = False
        '
        'col_des
        '
        Me.col_des.DataPropertyName = "Description"
        Me.col_des.HeaderText = "ชื่อ"
        Me.col_des.Name = "col_des"
        Me.col_des.ReadOnly = True
        '
        'col_date
        '
        Me.col_date.DataPropertyName = "Holiday_date"
        Me.col_date.HeaderText = "วันที่"
        Me.col_date.Name = "col_date"
        Me.col_date.ReadOnly = True
        '
        'col_ID
        '
        Me.col_ID.DataPropertyName = "Holiday_ID"
        Me.col_ID.HeaderText = "ตัวย่อ"
        Me.col_ID.Name = "col_ID"
        Me.col_ID.ReadOnly = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(7, 477)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(538, 477)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(332, 65)
        Me.TextBox7.MaxLength = 50
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(172, 20)
        Me.TextBox7.TabIndex = 26
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(332, 41)
        Me.TextBox8.MaxLength = 50
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(172, 20)
        Me.TextBox8.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(511, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "(เช่น สี / จน.สำเนา)"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(332, 18)
        Me.TextBox9.MaxLength = 50
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(172, 20)
        Me.TextBox9.TabIndex = 23
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(61, 44)
        Me.TextBox10.MaxLength = 255
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(145, 41)
        Me.TextBox10.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 35)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "คำอธิบาย เพิ่มเติม"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(244, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "เอกสารคืนลูกค้า"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(241, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "เอกสารขนส่งเก็บ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(251, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "เอกสารให้ผู้รับ"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(132, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "จำนวนสำเนาเอกสารในชุด"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(148, 18)
        Me.TextBox11.MaxLength = 50
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(58, 20)
        Me.TextBox11.TabIndex = 9
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(332, 65)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(172, 20)
        Me.TextBox2.TabIndex = 26
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(332, 41)
        Me.TextBox15.MaxLength = 50
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(172, 20)
        Me.TextBox15.TabIndex = 25
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(511, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "(เช่น สี / จน.สำเนา)"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(332, 18)
        Me.TextBox16.MaxLength = 50
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(172, 20)
        Me.TextBox16.TabIndex = 23
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(11, 44)
        Me.TextBox19.MaxLength = 255
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(207, 41)
        Me.TextBox19.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(244, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "เอกสารคืนลูกค้า"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(241, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "เอกสารขนส่งเก็บ"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(251, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 13)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "เอกสารให้ผู้รับ"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(196, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "คำอธิบายบิล/เอกสารจัดส่ง (สี/จน. สำเนา)"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerID.Location = New System.Drawing.Point(13, 13)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(111, 13)
        Me.lblCustomerID.TabIndex = 0
        Me.lblCustomerID.Text = "ลูกค้า/เจ้าของสินค้า"
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Location = New System.Drawing.Point(274, 10)
        Me.txtCustomerName.MaxLength = 100
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.ReadOnly = True
        Me.txtCustomerName.Size = New System.Drawing.Size(347, 20)
        Me.txtCustomerName.TabIndex = 2
        '
        'txtCustomerID
        '
        Me.txtCustomerID.Location = New System.Drawing.Point(130, 10)
        Me.txtCustomerID.MaxLength = 100
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.ReadOnly = True
        Me.txtCustomerID.Size = New System.Drawing.Size(138, 20)
        Me.txtCustomerID.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Description"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn1.FillWeight = 135.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "ภาค/เขตพื้นที่"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 135
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Time_Value_Option1"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ส่งอำเภอเมือง"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Time_Value_Option2"
        Me.DataGridViewTextBoxColumn3.FillWeight = 115.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "ส่งนอกอำเภอเมือง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 115
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Time_UrgentJob"
        Me.DataGridViewTextBoxColumn4.FillWeight = 115.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "ส่งงานด่วน"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "KPI_Value"
        Me.DataGridViewTextBoxColumn5.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "% KPI"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn6.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Province_Name_index"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Province_index"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn8.HeaderText = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn9.FillWeight = 135.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "ภาค/เขตพื้นที่"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 135
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Time_Value_Option1"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn10.FillWeight = 135.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "ส่งอำเภอเมือง"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 135
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Time_Value_Option2"
        Me.DataGridViewTextBoxColumn11.FillWeight = 115.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "ส่งนอกอำเภอเมือง"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 115
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn12.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn13.FillWeight = 135.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "ภาค/เขตพื้นที่"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 135
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn14.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "ส่งอำเภอเมือง"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn15.FillWeight = 115.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "ส่งนอกอำเภอเมือง"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 115
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn16.HeaderText = "ส่งงานด่วน"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn17.FillWeight = 135.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "ภาค/เขตพื้นที่"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 135
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn18.HeaderText = "มีสินค้าส่ง"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Description"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn19.FillWeight = 115.0!
        Me.DataGridViewTextBoxColumn19.HeaderText = "ไม่มีสินค้าส่ง"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 115
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn20.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn20.HeaderText = "งานด่วน"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn21.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn21.HeaderText = "% KPI"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn22.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "งานด่วน"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn23.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "% KPI"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn24.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn24.HeaderText = "งานด่วน"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 60
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn25.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn25.HeaderText = "% KPI"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Time_Value_Option1"
        Me.DataGridViewTextBoxColumn26.HeaderText = "มีสินค้าส่ง"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Time_Value_Option2"
        Me.DataGridViewTextBoxColumn27.FillWeight = 115.0!
        Me.DataGridViewTextBoxColumn27.HeaderText = "ไม่มีสินค้าส่ง"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 115
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Time_UrgentJob"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn28.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn28.HeaderText = "งานด่วน"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "KPI_Value"
        Me.DataGridViewTextBoxColumn29.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "% KPI"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 60
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Province_name"
        Me.DataGridViewTextBoxColumn30.HeaderText = "กำหนดจังหวัด"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Province_Index"
        Me.DataGridViewTextBoxColumn31.FillWeight = 115.0!
        Me.DataGridViewTextBoxColumn31.HeaderText = "Province_Index"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 115
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn32.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 80
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "KPI_Value"
        Me.DataGridViewTextBoxColumn33.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn33.HeaderText = "% KPI"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Width = 60
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Province_name"
        Me.DataGridViewTextBoxColumn34.HeaderText = "กำหนดจังหวัด"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Province_Index"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Province_Index"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn36.HeaderText = "SubRoute_Index"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Holiday_customer_index"
        Me.DataGridViewTextBoxColumn37.HeaderText = "H_C_index"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Holiday_index"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn39.HeaderText = "ชื่อ"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Holiday_date"
        Me.DataGridViewTextBoxColumn40.HeaderText = "วันที่"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Holiday_ID"
        Me.DataGridViewTextBoxColumn41.HeaderText = "ตัวย่อ"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'frmCustomer_TransportKPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 522)
        Me.Controls.Add(Me.txtCustomerID)
        Me.Controls.Add(Me.tcTransportKPI)
        Me.Controls.Add(Me.txtCustomerName)
        Me.Controls.Add(Me.lblCustomerID)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmCustomer_TransportKPI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กำหนด KPI ขนส่งตามลูกค้า"
        Me.tcTransportKPI.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.gbDeliveryAdditionalInfo.ResumeLayout(False)
        Me.gbDeliveryAdditionalInfo.PerformLayout()
        Me.gbDeliveryHolidayOption.ResumeLayout(False)
        Me.gbDeliveryHolidayOption.PerformLayout()
        Me.gbDeliveryDayStartOption.ResumeLayout(False)
        Me.gbDeliveryDayStartOption.PerformLayout()
        CType(Me.grdTransportDeliveryKPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.grdTransportPODKPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPODAdditionalInfo.ResumeLayout(False)
        Me.gbPODAdditionalInfo.PerformLayout()
        Me.gbPODHolidayOption.ResumeLayout(False)
        Me.gbPODHolidayOption.PerformLayout()
        Me.gbPODDayStartOption.ResumeLayout(False)
        Me.gbPODDayStartOption.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.gbIODAdditionalInfo.ResumeLayout(False)
        Me.gbIODAdditionalInfo.PerformLayout()
        CType(Me.grdTransportIODKPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbIODHolidayOption.ResumeLayout(False)
        Me.gbIODHolidayOption.PerformLayout()
        Me.gbIODDayStartOption.ResumeLayout(False)
        Me.gbIODDayStartOption.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.gbGRAdditionalInfo.ResumeLayout(False)
        Me.gbGRAdditionalInfo.PerformLayout()
        Me.gbHolidayOption.ResumeLayout(False)
        Me.gbHolidayOption.PerformLayout()
        Me.gbGRDayStartOption.ResumeLayout(False)
        Me.gbGRDayStartOption.PerformLayout()
        CType(Me.grdTransportGRKPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.gbKPIRemark.ResumeLayout(False)
        Me.gbKPIRemark.PerformLayout()
        Me.gbMainKPI.ResumeLayout(False)
        Me.gbMainKPI.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        CType(Me.grdHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
