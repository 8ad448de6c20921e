Partial Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnCalculateRate As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBegindate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents grdStorageCharge_Calculate As System.Windows.Forms.DataGridView
    Friend WithEvents lblCharge As System.Windows.Forms.Label
    Friend WithEvents txtOverflow_Charge As System.Windows.Forms.TextBox
    Friend WithEvents lblOverflow As System.Windows.Forms.Label
    Friend WithEvents txtStorage_Charge As System.Windows.Forms.TextBox
    Friend WithEvents lblStorage_Charge As System.Windows.Forms.Label
    Friend WithEvents txtCharge As System.Windows.Forms.TextBox
    Friend WithEvents lblOverflow_Charge As System.Windows.Forms.Label
    Friend WithEvents PanelOrderItemButton As System.Windows.Forms.Panel
    Friend WithEvents txtOverflow As System.Windows.Forms.TextBox
    Friend WithEvents txtSummaryCharge As System.Windows.Forms.TextBox
    Friend WithEvents lblSummaryCharge As System.Windows.Forms.Label
    Friend WithEvents lblRental_Fix As System.Windows.Forms.Label
    Friend WithEvents txtRental_Fix As System.Windows.Forms.TextBox
    Friend WithEvents txtCharge_Storage As System.Windows.Forms.TextBox
    Friend WithEvents lblCharge_Storage As System.Windows.Forms.Label
    Friend WithEvents txtCharge_Overflow As System.Windows.Forms.TextBox
    Friend WithEvents lblCharge_Overflow As System.Windows.Forms.Label
    Friend WithEvents cboServiceChargeGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblServiceChargeGroup As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboServiceCharge As System.Windows.Forms.ComboBox
    Friend WithEvents BntGridMng1 As System.Windows.Forms.Button
    Friend WithEvents btnLoadTransaction As System.Windows.Forms.Button
    Friend WithEvents grbDailyBalance As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpStockAt As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlProgressBar As System.Windows.Forms.Panel
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents chkCrossdocking As System.Windows.Forms.CheckBox
    Friend WithEvents col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents add_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    'Required by the Windows Form Designer: the form's controls and the columns of its daily storage-charge grid
    ' (DataPropertyName as the calculation's DataTable names them; the grid shows only these columns).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboServiceCharge = New System.Windows.Forms.ComboBox
        Me.lblServiceChargeGroup = New System.Windows.Forms.Label
        Me.cboServiceChargeGroup = New System.Windows.Forms.ComboBox
        Me.BntGridMng1 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpBegindate = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.chkCrossdocking = New System.Windows.Forms.CheckBox
        Me.btnLoadTransaction = New System.Windows.Forms.Button
        Me.grbDailyBalance = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpStockAt = New System.Windows.Forms.DateTimePicker
        Me.grdStorageCharge_Calculate = New System.Windows.Forms.DataGridView
        Me.col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.add_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StorageDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StorageGroupDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Storage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OverFlow_Rental_Unit_Charge_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Storage_Charge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Overflow_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Overflow_Value_StorageDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OverFlow_Rental_Unit_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Overflow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Overflow_Charge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RentalFix_Storage_Charge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelOrderItemButton = New System.Windows.Forms.Panel
        Me.lblCharge = New System.Windows.Forms.Label
        Me.txtCharge = New System.Windows.Forms.TextBox
        Me.lblCharge_Storage = New System.Windows.Forms.Label
        Me.txtCharge_Storage = New System.Windows.Forms.TextBox
        Me.lblStorage_Charge = New System.Windows.Forms.Label
        Me.txtStorage_Charge = New System.Windows.Forms.TextBox
        Me.lblOverflow = New System.Windows.Forms.Label
        Me.txtOverflow = New System.Windows.Forms.TextBox
        Me.lblCharge_Overflow = New System.Windows.Forms.Label
        Me.txtCharge_Overflow = New System.Windows.Forms.TextBox
        Me.lblOverflow_Charge = New System.Windows.Forms.Label
        Me.txtOverflow_Charge = New System.Windows.Forms.TextBox
        Me.lblRental_Fix = New System.Windows.Forms.Label
        Me.txtRental_Fix = New System.Windows.Forms.TextBox
        Me.lblSummaryCharge = New System.Windows.Forms.Label
        Me.txtSummaryCharge = New System.Windows.Forms.TextBox
        Me.btnCalculateRate = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.pnlProgressBar = New System.Windows.Forms.Panel
        Me.lblProgress = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        CType(Me.grdStorageCharge_Calculate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2: customer, service charge, group and the period to load
        '
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Height = 110
        Me.GroupBox2.Name = "GroupBox2"
        Place(Me.GroupBox2, Me.lblCustomer, "lblCustomer", "Customer", 10, 20, 110)
        Place(Me.GroupBox2, Me.txtCustomer_Id, "txtCustomer_Id", "", 125, 17, 100)
        Place(Me.GroupBox2, Me.txtCustomer_Name, "txtCustomer_Name", "", 230, 17, 260)
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Name.ReadOnly = True
        Place(Me.GroupBox2, Me.Label3, "Label3", "Service Charge", 10, 48, 110)
        Place(Me.GroupBox2, Me.cboServiceCharge, "cboServiceCharge", "", 125, 45, 200)
        Place(Me.GroupBox2, Me.lblServiceChargeGroup, "lblServiceChargeGroup", "Service Charge Group", 335, 48, 130)
        Place(Me.GroupBox2, Me.cboServiceChargeGroup, "cboServiceChargeGroup", "", 470, 45, 200)
        Place(Me.GroupBox2, Me.BntGridMng1, "BntGridMng1", "...", 675, 44, 30)
        Me.cboServiceCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceChargeGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Place(Me.GroupBox2, Me.Label4, "Label4", "Begin Date", 10, 78, 110)
        Place(Me.GroupBox2, Me.dtpBegindate, "dtpBegindate", "", 125, 75, 120)
        Place(Me.GroupBox2, Me.Label5, "Label5", "End Date", 255, 78, 70)
        Place(Me.GroupBox2, Me.dtpEndDate, "dtpEndDate", "", 330, 75, 120)
        Me.dtpBegindate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBegindate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Place(Me.GroupBox2, Me.chkCrossdocking, "chkCrossdocking", "Cross Docking", 460, 77, 120)
        Place(Me.GroupBox2, Me.btnLoadTransaction, "btnLoadTransaction", "Load (F2)", 590, 72, 115)
        '
        'grbDailyBalance
        '
        Me.grbDailyBalance.Location = New System.Drawing.Point(720, 10)
        Me.grbDailyBalance.Size = New System.Drawing.Size(200, 55)
        Me.grbDailyBalance.Name = "grbDailyBalance"
        Me.grbDailyBalance.Text = "Daily Balance"
        Me.grbDailyBalance.Visible = False
        Place(Me.grbDailyBalance, Me.Label2, "Label2", "Stock at", 8, 24, 60)
        Place(Me.grbDailyBalance, Me.dtpStockAt, "dtpStockAt", "", 70, 21, 120)
        Me.GroupBox2.Controls.Add(Me.grbDailyBalance)
        '
        'grdStorageCharge_Calculate
        '
        Me.grdStorageCharge_Calculate.AllowUserToAddRows = False
        Me.grdStorageCharge_Calculate.AllowUserToDeleteRows = False
        Me.grdStorageCharge_Calculate.AutoGenerateColumns = False
        Me.grdStorageCharge_Calculate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdStorageCharge_Calculate.Name = "grdStorageCharge_Calculate"
        Me.grdStorageCharge_Calculate.ReadOnly = True
        SetColumn(Me.col_Seq, "col_Seq", "Seq", "ลำดับ")
        SetColumn(Me.add_Date, "add_Date", "add_Date", "Charge Date.")
        SetColumn(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12", "Total_Qty_BF", "จำนวน(ยกมา)")
        SetColumn(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13", "Weight_BF", "น้ำหนัก(ยกมา)")
        SetColumn(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14", "Volume_BF", "ปริมาตร(ยกมา)")
        SetColumn(Me.Column9, "Column9", "RT_BF", "RT(ยกมา)")
        SetColumn(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15", "Pallet_BF", "Pallet(ยกมา)")
        SetColumn(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16", "Total_Qty_In", "จำนวน(เข้า)")
        SetColumn(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17", "Weight_In", "น้ำหนัก(เข้า)")
        SetColumn(Me.DataGridViewTextBoxColumn18, "DataGridViewTextBoxColumn18", "Volume_In", "ปริมาตร(เข้า)")
        SetColumn(Me.Column11, "Column11", "RT_In", "RT(เข้า)")
        SetColumn(Me.DataGridViewTextBoxColumn19, "DataGridViewTextBoxColumn19", "Pallet_In", "Pallet(เข้า)")
        SetColumn(Me.DataGridViewTextBoxColumn20, "DataGridViewTextBoxColumn20", "Total_Qty_Out", "จำนวน(ออก)")
        SetColumn(Me.DataGridViewTextBoxColumn21, "DataGridViewTextBoxColumn21", "Weight_Out", "น้ำหนัก(ออก)")
        SetColumn(Me.DataGridViewTextBoxColumn22, "DataGridViewTextBoxColumn22", "Volume_Out", "ปริมาตร(ออก)")
        SetColumn(Me.Column12, "Column12", "RT_Out", "RT(ออก)")
        SetColumn(Me.DataGridViewTextBoxColumn23, "DataGridViewTextBoxColumn23", "Pallet_Out", "Pallet(ออก)")
        SetColumn(Me.DataGridViewTextBoxColumn24, "DataGridViewTextBoxColumn24", "Total_Qty_Bal", "จำนวน(เหลือ)")
        SetColumn(Me.DataGridViewTextBoxColumn25, "DataGridViewTextBoxColumn25", "Weight_Bal", "น้ำหนัก(เหลือ)")
        SetColumn(Me.DataGridViewTextBoxColumn26, "DataGridViewTextBoxColumn26", "Volume_Bal", "ปริมาตร(เหลือ)")
        SetColumn(Me.Column13, "Column13", "RT_Bal", "RT(เหลือ)")
        SetColumn(Me.DataGridViewTextBoxColumn27, "DataGridViewTextBoxColumn27", "Pallet_Bal", "Pallet(เหลือ)")
        SetColumn(Me.Column1, "Column1", "", "T")
        SetColumn(Me.Column2, "Column2", "Total_Qty_Charge", "จำนวน(คิดเงิน)")
        SetColumn(Me.Column3, "Column3", "Weight_Charge", "น้ำหนัก(คิดเงิน)")
        SetColumn(Me.Column4, "Column4", "Volume_Charge", "ปริมาตร(คิดเงิน)")
        SetColumn(Me.Column14, "Column14", "RT_Charge", "RT(คิดเงิน)")
        SetColumn(Me.Column6, "Column6", "Pallet_Charge", "Pallet(คิดเงิน)")
        SetColumn(Me.Charge_Value, "Charge_Value", "Charge_Value", "Charge Value.")
        SetColumn(Me.Unit, "Unit", "Unit", "Unit.")
        SetColumn(Me.col_StorageDay, "col_StorageDay", "StorageDay", "คิดเงินทุก(วัน)")
        SetColumn(Me.col_StorageGroupDay, "col_StorageGroupDay", "StorageGroupDay", "คิดเงินชุดที่")
        SetColumn(Me.Column7, "Column7", "Charge_Value_IN_GroupCalendaDay", "ยอดเข้ารวม")
        SetColumn(Me.Column5, "Column5", "Charge_Value_BF", "ยอดยกมาชุดก่อน")
        SetColumn(Me.Column8, "Column8", "Charge_Value_StorageDay", "ยอดคิดเงิน")
        SetColumn(Me.Charge_Storage, "Charge_Storage", "Charge_Storage", "Price/Unit.")
        SetColumn(Me.OverFlow_Rental_Unit_Charge_desc, "OverFlow_Rental_Unit_Charge_desc", "OverFlow_Rental_Unit_Charge_desc", "Unit.")
        SetColumn(Me.Storage_Charge, "Storage_Charge", "Storage_Charge", "Storage Charge.")
        SetColumn(Me.Column10, "Column10", "", "T")
        SetColumn(Me.OverFlow, "OverFlow", "OverFlow", "OverFlow")
        SetColumn(Me.DataGridViewTextBoxColumn35, "DataGridViewTextBoxColumn35", "OverFlow_Rental", "Maximum")
        SetColumn(Me.DataGridViewTextBoxColumn36, "DataGridViewTextBoxColumn36", "OverFlow_Rental_Unit_desc", "Maximum Unit.")
        SetColumn(Me.Total_Qty_OverFlow_BF, "Total_Qty_OverFlow_BF", "Total_Qty_OverFlow_BF", "จำนวนเกิน(ยกมา)")
        SetColumn(Me.Total_Qty_OverFlow_IN, "Total_Qty_OverFlow_IN", "Total_Qty_OverFlow_IN", "จำนวนเกิน(เข้า)")
        SetColumn(Me.Total_Qty_OverFlow_OUT, "Total_Qty_OverFlow_OUT", "Total_Qty_OverFlow_OUT", "จำนวนเกิน(ออก)")
        SetColumn(Me.Total_Qty_OverFlow_BAL, "Total_Qty_OverFlow_BAL", "Total_Qty_OverFlow_BAL", "จำนวนเกิน(คงเหลือ)")
        SetColumn(Me.Total_Qty_OverFlow, "Total_Qty_OverFlow", "Total_Qty_OverFlow", "จำนวนเกิน(คิดเงิน)")
        SetColumn(Me.Weight_OverFlow_BF, "Weight_OverFlow_BF", "Weight_OverFlow_BF", "น้ำหนักเกิน(ยกมา)")
        SetColumn(Me.Weight_OverFlow_IN, "Weight_OverFlow_IN", "Weight_OverFlow_IN", "น้ำหนักเกิน(เข้า)")
        SetColumn(Me.Weight_OverFlow_OUT, "Weight_OverFlow_OUT", "Weight_OverFlow_OUT", "น้ำหนักเกิน(ออก)")
        SetColumn(Me.Weight_OverFlow_BAL, "Weight_OverFlow_BAL", "Weight_OverFlow_BAL", "น้ำหนักเกิน(คงเหลือ)")
        SetColumn(Me.Weight_OverFlow, "Weight_OverFlow", "Weight_OverFlow", "น้ำหนักเกิน(คิดเงิน)")
        SetColumn(Me.Volume_OverFlow_BF, "Volume_OverFlow_BF", "Volume_OverFlow_BF", "ปริมาตรเกิน(ยกมา)")
        SetColumn(Me.Volume_OverFlow_IN, "Volume_OverFlow_IN", "Volume_OverFlow_IN", "ปริมาตรเกิน(เข้า)")
        SetColumn(Me.Volume_OverFlow_OUT, "Volume_OverFlow_OUT", "Volume_OverFlow_OUT", "ปริมาตรเกิน(ออก)")
        SetColumn(Me.Volume_OverFlow_BAL, "Volume_OverFlow_BAL", "Volume_OverFlow_BAL", "ปริมาตรเกิน(คงเหลือ)")
        SetColumn(Me.Volume_OverFlow, "Volume_OverFlow", "Volume_OverFlow", "ปริมาตรเกิน(คิดเงิน)")
        SetColumn(Me.RT_OverFlow_BF, "RT_OverFlow_BF", "RT_OverFlow_BF", "RTเกิน(ยกมา)")
        SetColumn(Me.RT_OverFlow_IN, "RT_OverFlow_IN", "RT_OverFlow_IN", "RTเกิน(เข้า)")
        SetColumn(Me.RT_OverFlow_OUT, "RT_OverFlow_OUT", "RT_OverFlow_OUT", "RTเกิน(ออก)")
        SetColumn(Me.RT_OverFlow_BAL, "RT_OverFlow_BAL", "RT_OverFlow_BAL", "RTเกิน(คงเหลือ)")
        SetColumn(Me.RT_OverFlow, "RT_OverFlow", "RT_OverFlow", "RT(เกิน)")
        SetColumn(Me.Pallet_OverFlow_BF, "Pallet_OverFlow_BF", "Pallet_OverFlow_BF", "Palletเกิน(ยกมา)")
        SetColumn(Me.Pallet_OverFlow_IN, "Pallet_OverFlow_IN", "Pallet_OverFlow_IN", "Palletเกิน(เข้า)")
        SetColumn(Me.Pallet_OverFlow_OUT, "Pallet_OverFlow_OUT", "Pallet_OverFlow_OUT", "Palletเกิน(ออก)")
        SetColumn(Me.Pallet_OverFlow_BAL, "Pallet_OverFlow_BAL", "Pallet_OverFlow_BAL", "Palletเกิน(คงเหลือ)")
        SetColumn(Me.Pallet_OverFlow, "Pallet_OverFlow", "Pallet_OverFlow", "Palletเกิน(คิดเงิน)")
        SetColumn(Me.Overflow_Value, "Overflow_Value", "Overflow_Value", "Overflow Value.")
        SetColumn(Me.Overflow_Value_StorageDay, "Overflow_Value_StorageDay", "Overflow_Value_StorageDay", "ยอดคิดเงิน")
        SetColumn(Me.OverFlow_Rental_Unit_desc, "OverFlow_Rental_Unit_desc", "OverFlow_Rental_Unit_desc", "Unit.")
        SetColumn(Me.Charge_Overflow, "Charge_Overflow", "Charge_Overflow", "Price/Unit.")
        SetColumn(Me.Overflow_Charge, "Overflow_Charge", "Overflow_Charge", "Overflow Charge.")
        SetColumn(Me.DataGridViewTextBoxColumn37, "DataGridViewTextBoxColumn37", "Booking_Rental", "Booking")
        SetColumn(Me.DataGridViewTextBoxColumn38, "DataGridViewTextBoxColumn38", "Booking_Rental_Unit_desc", "หน่วย(Booking)")
        SetColumn(Me.RentalFix_Storage_Charge, "RentalFix_Storage_Charge", "RentalFix_Storage_Charge", "ราคาเหมา")
        SetColumn(Me.FreeDay, "FreeDay", "FreeDay", "FreeDay")
        SetColumn(Me.Total_Qty_FreeDay, "Total_Qty_FreeDay", "Total_Qty_FreeDay", "จำนวน(Free)")
        SetColumn(Me.Weight_FreeDay, "Weight_FreeDay", "Weight_FreeDay", "น้ำหนัก(Free)")
        SetColumn(Me.Volume_FreeDay, "Volume_FreeDay", "Volume_FreeDay", "ปริมาตร(Free)")
        SetColumn(Me.Pallet_FreeDay, "Pallet_FreeDay", "Pallet_FreeDay", "Pallet(Free)")
        SetColumn(Me.Description, "Description", "Description", "Description")
        '
        'PanelOrderItemButton: the totals and the buttons
        '
        Me.PanelOrderItemButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOrderItemButton.Height = 95
        Me.PanelOrderItemButton.Name = "PanelOrderItemButton"
        Place(Me.PanelOrderItemButton, Me.lblCharge, "lblCharge", "Charge", 10, 10, 90)
        Place(Me.PanelOrderItemButton, Me.txtCharge, "txtCharge", "", 100, 7, 100)
        Place(Me.PanelOrderItemButton, Me.lblCharge_Storage, "lblCharge_Storage", "Price/Unit", 210, 10, 90)
        Place(Me.PanelOrderItemButton, Me.txtCharge_Storage, "txtCharge_Storage", "", 300, 7, 100)
        Place(Me.PanelOrderItemButton, Me.lblStorage_Charge, "lblStorage_Charge", "Storage Charge", 410, 10, 100)
        Place(Me.PanelOrderItemButton, Me.txtStorage_Charge, "txtStorage_Charge", "", 510, 7, 100)
        Place(Me.PanelOrderItemButton, Me.lblOverflow, "lblOverflow", "Overflow", 10, 38, 90)
        Place(Me.PanelOrderItemButton, Me.txtOverflow, "txtOverflow", "", 100, 35, 100)
        Place(Me.PanelOrderItemButton, Me.lblCharge_Overflow, "lblCharge_Overflow", "Price/Unit", 210, 38, 90)
        Place(Me.PanelOrderItemButton, Me.txtCharge_Overflow, "txtCharge_Overflow", "", 300, 35, 100)
        Place(Me.PanelOrderItemButton, Me.lblOverflow_Charge, "lblOverflow_Charge", "Overflow Charge", 410, 38, 100)
        Place(Me.PanelOrderItemButton, Me.txtOverflow_Charge, "txtOverflow_Charge", "", 510, 35, 100)
        Place(Me.PanelOrderItemButton, Me.lblRental_Fix, "lblRental_Fix", "Rental Fix", 10, 66, 90)
        Place(Me.PanelOrderItemButton, Me.txtRental_Fix, "txtRental_Fix", "", 100, 63, 100)
        Place(Me.PanelOrderItemButton, Me.lblSummaryCharge, "lblSummaryCharge", "Summary Charge", 410, 66, 100)
        Place(Me.PanelOrderItemButton, Me.txtSummaryCharge, "txtSummaryCharge", "", 510, 63, 100)
        For Each txt As System.Windows.Forms.TextBox In New System.Windows.Forms.TextBox() {Me.txtCharge, Me.txtCharge_Storage, Me.txtStorage_Charge, Me.txtOverflow, Me.txtCharge_Overflow, Me.txtOverflow_Charge, Me.txtRental_Fix, Me.txtSummaryCharge}
            txt.ReadOnly = True
            txt.Text = "0.00"
            txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Next
        Place(Me.PanelOrderItemButton, Me.btnCalculateRate, "btnCalculateRate", "Calculate (F5)", 630, 58, 110)
        Place(Me.PanelOrderItemButton, Me.btnSave, "btnSave", "Save (F4)", 745, 58, 90)
        Place(Me.PanelOrderItemButton, Me.btnExit, "btnExit", "Exit", 840, 58, 80)
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        '
        'pnlProgressBar: shown while the transactions load
        '
        Me.pnlProgressBar.Size = New System.Drawing.Size(320, 60)
        Me.pnlProgressBar.Location = New System.Drawing.Point(300, 250)
        Me.pnlProgressBar.Name = "pnlProgressBar"
        Me.pnlProgressBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProgressBar.Visible = False
        Place(Me.pnlProgressBar, Me.lblProgress, "lblProgress", "Loading ...", 10, 6, 300)
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 28)
        Me.ProgressBar1.Size = New System.Drawing.Size(298, 20)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.MarqueeAnimationSpeed = 0
        Me.pnlProgressBar.Controls.Add(Me.ProgressBar1)
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'frmStorageChargeDaily_Calculate
        '
        Me.ClientSize = New System.Drawing.Size(940, 560)
        Me.Controls.Add(Me.pnlProgressBar)
        Me.Controls.Add(Me.grdStorageCharge_Calculate)
        Me.Controls.Add(Me.PanelOrderItemButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.KeyPreview = True
        Me.Name = "frmStorageChargeDaily_Calculate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Storage Charge Calculate"
        CType(Me.grdStorageCharge_Calculate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Private Sub SetColumn(ByVal col As System.Windows.Forms.DataGridViewTextBoxColumn, ByVal strName As String, ByVal strDataPropertyName As String, ByVal strHeaderText As String)
        col.Name = strName
        col.DataPropertyName = strDataPropertyName
        col.HeaderText = strHeaderText
        col.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.grdStorageCharge_Calculate.Columns.Add(col)
    End Sub

    Private Sub Place(ByVal parent As System.Windows.Forms.Control, ByVal ctl As System.Windows.Forms.Control, ByVal strName As String, ByVal strText As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer)
        ctl.Name = strName
        If strText <> "" Then ctl.Text = strText
        ctl.Location = New System.Drawing.Point(x, y)
        ctl.Width = width
        parent.Controls.Add(ctl)
    End Sub
End Class
