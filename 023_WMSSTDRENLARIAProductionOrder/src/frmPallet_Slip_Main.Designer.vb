Partial Class frmPallet_Slip_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPallet_Slip_Main))
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.pnLeftmenu = New System.Windows.Forms.Panel
        Me.gbFilter = New System.Windows.Forms.GroupBox
        Me.lblFilterStatus = New System.Windows.Forms.Label
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.cboLine = New System.Windows.Forms.ComboBox
        Me.rdbLine = New System.Windows.Forms.RadioButton
        Me.cboPlant = New System.Windows.Forms.ComboBox
        Me.cboMachinery = New System.Windows.Forms.ComboBox
        Me.cboShift = New System.Windows.Forms.ComboBox
        Me.rdbPlant = New System.Windows.Forms.RadioButton
        Me.rdbBatch = New System.Windows.Forms.RadioButton
        Me.rdbMachinery = New System.Windows.Forms.RadioButton
        Me.rdbShift = New System.Windows.Forms.RadioButton
        Me.lb_to = New System.Windows.Forms.Label
        Me.dateEnd = New System.Windows.Forms.DateTimePicker
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.rdbProductionOrderTAG_No = New System.Windows.Forms.RadioButton
        Me.rdbOrder_Date = New System.Windows.Forms.RadioButton
        Me.rdbOrder_No = New System.Windows.Forms.RadioButton
        Me.rdbReferent = New System.Windows.Forms.RadioButton
        Me.txtProductionOrder_date = New System.Windows.Forms.TextBox
        Me.txtProductionOrder_No = New System.Windows.Forms.TextBox
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.lblOrderNo = New System.Windows.Forms.Label
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblOrderDate = New System.Windows.Forms.Label
        Me.txtTAGCount = New System.Windows.Forms.TextBox
        Me.lblTAGCount = New System.Windows.Forms.Label
        Me.txtSupplier = New System.Windows.Forms.TextBox
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.ChkAll = New System.Windows.Forms.CheckBox
        Me.grbOrder = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtRef = New System.Windows.Forms.TextBox
        Me.grbTag = New System.Windows.Forms.GroupBox
        Me.grdProductionOrderTAG = New System.Windows.Forms.DataGridView
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbPrint = New System.Windows.Forms.ComboBox
        Me.txtBarcodeForSelect = New System.Windows.Forms.TextBox
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_TAG_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Location_Alias_Line = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Print_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TAG_NO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TAG_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_str1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ProductLine = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Machinery_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Line_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Plant = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Shift = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_QTY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_QtyBaseUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_OrderStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PO_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_JobNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref_No3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CCR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Location = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Suggest_Location = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PurchaseOrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Print = New System.Windows.Forms.Button
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnResetPrint = New System.Windows.Forms.Button
        Me.btnPrintSticker = New System.Windows.Forms.Button
        Me.btnPalletQC = New System.Windows.Forms.Button
        Me.btnprint_pallet = New System.Windows.Forms.Button
        Me.btnSaveTag = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnNewTAG = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnLeftmenu.SuspendLayout()
        Me.gbFilter.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        Me.grbOrder.SuspendLayout()
        Me.grbTag.SuspendLayout()
        CType(Me.grdProductionOrderTAG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(153, 556)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 20
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.gbFilter)
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Controls.Add(Me.rdbReferent)
        Me.pnLeftmenu.Location = New System.Drawing.Point(7, 5)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(143, 364)
        Me.pnLeftmenu.TabIndex = 16
        '
        'gbFilter
        '
        Me.gbFilter.Controls.Add(Me.lblFilterStatus)
        Me.gbFilter.Controls.Add(Me.cboDocumentStatus)
        Me.gbFilter.Location = New System.Drawing.Point(6, 302)
        Me.gbFilter.Name = "gbFilter"
        Me.gbFilter.Size = New System.Drawing.Size(131, 57)
        Me.gbFilter.TabIndex = 80
        Me.gbFilter.TabStop = False
        Me.gbFilter.Text = "กรองรายการ"
        Me.gbFilter.Visible = False
        '
        'lblFilterStatus
        '
        Me.lblFilterStatus.AutoSize = True
        Me.lblFilterStatus.Location = New System.Drawing.Point(11, 15)
        Me.lblFilterStatus.Name = "lblFilterStatus"
        Me.lblFilterStatus.Size = New System.Drawing.Size(73, 13)
        Me.lblFilterStatus.TabIndex = 3
        Me.lblFilterStatus.Text = "สถานะเอกสาร"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(15, 31)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(100, 21)
        Me.cboDocumentStatus.TabIndex = 4
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.cboLine)
        Me.gbCondition.Controls.Add(Me.rdbLine)
        Me.gbCondition.Controls.Add(Me.cboPlant)
        Me.gbCondition.Controls.Add(Me.cboMachinery)
        Me.gbCondition.Controls.Add(Me.cboShift)
        Me.gbCondition.Controls.Add(Me.rdbPlant)
        Me.gbCondition.Controls.Add(Me.rdbBatch)
        Me.gbCondition.Controls.Add(Me.rdbMachinery)
        Me.gbCondition.Controls.Add(Me.rdbShift)
        Me.gbCondition.Controls.Add(Me.lb_to)
        Me.gbCondition.Controls.Add(Me.dateEnd)
        Me.gbCondition.Controls.Add(Me.dtpDate)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.rdbProductionOrderTAG_No)
        Me.gbCondition.Controls.Add(Me.rdbOrder_Date)
        Me.gbCondition.Controls.Add(Me.rdbOrder_No)
        Me.gbCondition.Location = New System.Drawing.Point(6, 4)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(131, 297)
        Me.gbCondition.TabIndex = 1
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'cboLine
        '
        Me.cboLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLine.FormattingEnabled = True
        Me.cboLine.Location = New System.Drawing.Point(13, 181)
        Me.cboLine.Name = "cboLine"
        Me.cboLine.Size = New System.Drawing.Size(107, 21)
        Me.cboLine.TabIndex = 98
        '
        'rdbLine
        '
        Me.rdbLine.AutoSize = True
        Me.rdbLine.Location = New System.Drawing.Point(13, 157)
        Me.rdbLine.Name = "rdbLine"
        Me.rdbLine.Size = New System.Drawing.Size(68, 17)
        Me.rdbLine.TabIndex = 97
        Me.rdbLine.Text = "Line ผลิต"
        Me.rdbLine.UseVisualStyleBackColor = True
        '
        'cboPlant
        '
        Me.cboPlant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlant.FormattingEnabled = True
        Me.cboPlant.Location = New System.Drawing.Point(13, 181)
        Me.cboPlant.Name = "cboPlant"
        Me.cboPlant.Size = New System.Drawing.Size(107, 21)
        Me.cboPlant.TabIndex = 94
        '
        'cboMachinery
        '
        Me.cboMachinery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMachinery.FormattingEnabled = True
        Me.cboMachinery.Location = New System.Drawing.Point(13, 181)
        Me.cboMachinery.Name = "cboMachinery"
        Me.cboMachinery.Size = New System.Drawing.Size(107, 21)
        Me.cboMachinery.TabIndex = 95
        '
        'cboShift
        '
        Me.cboShift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShift.FormattingEnabled = True
        Me.cboShift.Location = New System.Drawing.Point(13, 181)
        Me.cboShift.Name = "cboShift"
        Me.cboShift.Size = New System.Drawing.Size(107, 21)
        Me.cboShift.TabIndex = 96
        '
        'rdbPlant
        '
        Me.rdbPlant.AutoSize = True
        Me.rdbPlant.BackColor = System.Drawing.SystemColors.Control
        Me.rdbPlant.Location = New System.Drawing.Point(13, 111)
        Me.rdbPlant.Name = "rdbPlant"
        Me.rdbPlant.Size = New System.Drawing.Size(59, 17)
        Me.rdbPlant.TabIndex = 33
        Me.rdbPlant.Text = "โรงงาน"
        Me.rdbPlant.UseVisualStyleBackColor = False
        '
        'rdbBatch
        '
        Me.rdbBatch.AutoSize = True
        Me.rdbBatch.Location = New System.Drawing.Point(13, 65)
        Me.rdbBatch.Name = "rdbBatch"
        Me.rdbBatch.Size = New System.Drawing.Size(79, 17)
        Me.rdbBatch.TabIndex = 32
        Me.rdbBatch.Text = "Lot / Batch"
        Me.rdbBatch.UseVisualStyleBackColor = True
        '
        'rdbMachinery
        '
        Me.rdbMachinery.AutoSize = True
        Me.rdbMachinery.Location = New System.Drawing.Point(13, 134)
        Me.rdbMachinery.Name = "rdbMachinery"
        Me.rdbMachinery.Size = New System.Drawing.Size(73, 17)
        Me.rdbMachinery.TabIndex = 30
        Me.rdbMachinery.Text = "เครื่องจักร"
        Me.rdbMachinery.UseVisualStyleBackColor = True
        '
        'rdbShift
        '
        Me.rdbShift.AutoSize = True
        Me.rdbShift.Location = New System.Drawing.Point(13, 88)
        Me.rdbShift.Name = "rdbShift"
        Me.rdbShift.Size = New System.Drawing.Size(37, 17)
        Me.rdbShift.TabIndex = 31
        Me.rdbShift.Text = "กะ"
        Me.rdbShift.UseVisualStyleBackColor = True
        '
        'lb_to
        '
        Me.lb_to.AutoSize = True
        Me.lb_to.Location = New System.Drawing.Point(50, 204)
        Me.lb_to.Name = "lb_to"
        Me.lb_to.Size = New System.Drawing.Size(19, 13)
        Me.lb_to.TabIndex = 14
        Me.lb_to.Text = "ถึง"
        Me.lb_to.Visible = False
        '
        'dateEnd
        '
        Me.dateEnd.CustomFormat = "dd/MM/yyy"
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateEnd.Location = New System.Drawing.Point(13, 220)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(100, 20)
        Me.dateEnd.TabIndex = 7
        Me.dateEnd.Visible = False
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(14, 181)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpDate.TabIndex = 7
        Me.dtpDate.Visible = False
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(13, 181)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'rdbProductionOrderTAG_No
        '
        Me.rdbProductionOrderTAG_No.AutoSize = True
        Me.rdbProductionOrderTAG_No.Location = New System.Drawing.Point(13, 43)
        Me.rdbProductionOrderTAG_No.Name = "rdbProductionOrderTAG_No"
        Me.rdbProductionOrderTAG_No.Size = New System.Drawing.Size(65, 17)
        Me.rdbProductionOrderTAG_No.TabIndex = 3
        Me.rdbProductionOrderTAG_No.Text = "Pallet ID"
        Me.rdbProductionOrderTAG_No.UseVisualStyleBackColor = True
        '
        'rdbOrder_Date
        '
        Me.rdbOrder_Date.AutoSize = True
        Me.rdbOrder_Date.Checked = True
        Me.rdbOrder_Date.Location = New System.Drawing.Point(13, 19)
        Me.rdbOrder_Date.Name = "rdbOrder_Date"
        Me.rdbOrder_Date.Size = New System.Drawing.Size(81, 17)
        Me.rdbOrder_Date.TabIndex = 3
        Me.rdbOrder_Date.TabStop = True
        Me.rdbOrder_Date.Text = "วันที่เอกสาร"
        Me.rdbOrder_Date.UseVisualStyleBackColor = True
        '
        'rdbOrder_No
        '
        Me.rdbOrder_No.AutoSize = True
        Me.rdbOrder_No.Location = New System.Drawing.Point(14, 19)
        Me.rdbOrder_No.Name = "rdbOrder_No"
        Me.rdbOrder_No.Size = New System.Drawing.Size(123, 17)
        Me.rdbOrder_No.TabIndex = 4
        Me.rdbOrder_No.Text = "เลขที่ใบแผนการผลิต"
        Me.rdbOrder_No.UseVisualStyleBackColor = True
        Me.rdbOrder_No.Visible = False
        '
        'rdbReferent
        '
        Me.rdbReferent.AutoSize = True
        Me.rdbReferent.Location = New System.Drawing.Point(21, 259)
        Me.rdbReferent.Name = "rdbReferent"
        Me.rdbReferent.Size = New System.Drawing.Size(111, 17)
        Me.rdbReferent.TabIndex = 4
        Me.rdbReferent.Text = "เลขที่เอกสารอ้างอิง"
        Me.rdbReferent.UseVisualStyleBackColor = True
        '
        'txtProductionOrder_date
        '
        Me.txtProductionOrder_date.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProductionOrder_date.Location = New System.Drawing.Point(103, 43)
        Me.txtProductionOrder_date.Name = "txtProductionOrder_date"
        Me.txtProductionOrder_date.ReadOnly = True
        Me.txtProductionOrder_date.Size = New System.Drawing.Size(155, 20)
        Me.txtProductionOrder_date.TabIndex = 70
        '
        'txtProductionOrder_No
        '
        Me.txtProductionOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProductionOrder_No.Location = New System.Drawing.Point(103, 19)
        Me.txtProductionOrder_No.Name = "txtProductionOrder_No"
        Me.txtProductionOrder_No.ReadOnly = True
        Me.txtProductionOrder_No.Size = New System.Drawing.Size(155, 20)
        Me.txtProductionOrder_No.TabIndex = 67
        '
        'txtCustomer
        '
        Me.txtCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer.Location = New System.Drawing.Point(347, 19)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(240, 20)
        Me.txtCustomer.TabIndex = 71
        '
        'lblOrderNo
        '
        Me.lblOrderNo.Location = New System.Drawing.Point(-6, 20)
        Me.lblOrderNo.Name = "lblOrderNo"
        Me.lblOrderNo.Size = New System.Drawing.Size(110, 18)
        Me.lblOrderNo.TabIndex = 72
        Me.lblOrderNo.Text = "เลขที่ใบแผนการผลิต"
        Me.lblOrderNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCustomer
        '
        Me.lblCustomer.Location = New System.Drawing.Point(284, 21)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(57, 17)
        Me.lblCustomer.TabIndex = 68
        Me.lblCustomer.Text = "ชื่อเจ้าของ"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrderDate
        '
        Me.lblOrderDate.Location = New System.Drawing.Point(21, 44)
        Me.lblOrderDate.Name = "lblOrderDate"
        Me.lblOrderDate.Size = New System.Drawing.Size(76, 16)
        Me.lblOrderDate.TabIndex = 69
        Me.lblOrderDate.Text = "วันที่เอกสาร"
        Me.lblOrderDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTAGCount
        '
        Me.txtTAGCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTAGCount.Location = New System.Drawing.Point(348, 42)
        Me.txtTAGCount.Name = "txtTAGCount"
        Me.txtTAGCount.ReadOnly = True
        Me.txtTAGCount.Size = New System.Drawing.Size(85, 20)
        Me.txtTAGCount.TabIndex = 74
        '
        'lblTAGCount
        '
        Me.lblTAGCount.Location = New System.Drawing.Point(262, 46)
        Me.lblTAGCount.Name = "lblTAGCount"
        Me.lblTAGCount.Size = New System.Drawing.Size(79, 13)
        Me.lblTAGCount.TabIndex = 73
        Me.lblTAGCount.Text = "จำนวน "
        Me.lblTAGCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSupplier
        '
        Me.txtSupplier.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier.Location = New System.Drawing.Point(584, 40)
        Me.txtSupplier.Name = "txtSupplier"
        Me.txtSupplier.ReadOnly = True
        Me.txtSupplier.Size = New System.Drawing.Size(238, 20)
        Me.txtSupplier.TabIndex = 77
        Me.txtSupplier.Visible = False
        '
        'lblSupplier
        '
        Me.lblSupplier.Location = New System.Drawing.Point(536, 42)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(41, 16)
        Me.lblSupplier.TabIndex = 76
        Me.lblSupplier.Text = "ผู้ขาย"
        Me.lblSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSupplier.Visible = False
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(9, 46)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(15, 14)
        Me.ChkAll.TabIndex = 78
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'grbOrder
        '
        Me.grbOrder.Controls.Add(Me.Label1)
        Me.grbOrder.Controls.Add(Me.txtRef)
        Me.grbOrder.Controls.Add(Me.txtProductionOrder_No)
        Me.grbOrder.Controls.Add(Me.lblOrderDate)
        Me.grbOrder.Controls.Add(Me.txtSupplier)
        Me.grbOrder.Controls.Add(Me.txtTAGCount)
        Me.grbOrder.Controls.Add(Me.lblCustomer)
        Me.grbOrder.Controls.Add(Me.lblTAGCount)
        Me.grbOrder.Controls.Add(Me.lblSupplier)
        Me.grbOrder.Controls.Add(Me.lblOrderNo)
        Me.grbOrder.Controls.Add(Me.txtCustomer)
        Me.grbOrder.Controls.Add(Me.txtProductionOrder_date)
        Me.grbOrder.Location = New System.Drawing.Point(156, 5)
        Me.grbOrder.Name = "grbOrder"
        Me.grbOrder.Size = New System.Drawing.Size(852, 69)
        Me.grbOrder.TabIndex = 79
        Me.grbOrder.TabStop = False
        Me.grbOrder.Text = "ข้อมูลใบแผนการผลิต"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(611, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Prd. Order No."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'txtRef
        '
        Me.txtRef.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRef.Location = New System.Drawing.Point(697, 13)
        Me.txtRef.Name = "txtRef"
        Me.txtRef.ReadOnly = True
        Me.txtRef.Size = New System.Drawing.Size(155, 20)
        Me.txtRef.TabIndex = 78
        Me.txtRef.Visible = False
        '
        'grbTag
        '
        Me.grbTag.Controls.Add(Me.Label2)
        Me.grbTag.Controls.Add(Me.txtBarcodeForSelect)
        Me.grbTag.Controls.Add(Me.ChkAll)
        Me.grbTag.Controls.Add(Me.grdProductionOrderTAG)
        Me.grbTag.Location = New System.Drawing.Point(156, 78)
        Me.grbTag.Name = "grbTag"
        Me.grbTag.Size = New System.Drawing.Size(852, 475)
        Me.grbTag.TabIndex = 80
        Me.grbTag.TabStop = False
        Me.grbTag.Text = "รายการ Pallet Slip"
        '
        'grdProductionOrderTAG
        '
        Me.grdProductionOrderTAG.AllowUserToAddRows = False
        Me.grdProductionOrderTAG.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdProductionOrderTAG.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductionOrderTAG.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProductionOrderTAG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdProductionOrderTAG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductionOrderTAG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.Col_TAG_Status, Me.Col_Location_Alias_Line, Me.col_OrderItem_Index, Me.Col_Print_Status, Me.col_TAG_NO, Me.col_TAG_Index, Me.col_sku_ID, Me.col_str1, Me.Col_Plot, Me.Pallet_No, Me.Col_ProductLine, Me.col_Machinery_Des, Me.col_Line_Des, Me.Col_Plant, Me.Col_Shift, Me.col_QTY, Me.Col_QtyBaseUnit, Me.col_ItemStatus, Me.col_Status, Me.col_weight, Me.col_volume, Me.col_Order_No, Me.Col_Order_Date, Me.col_Order_Index, Me.Col_Customer_Name, Me.Col_Supplier, Me.Col_Ref_2, Me.col_OrderStatus, Me.Col_PO_No, Me.Col_JobNo, Me.Col_Ref_No3, Me.Col_CCR, Me.Col_Location, Me.col_Suggest_Location, Me.Col_PurchaseOrderItem_Index})
        Me.grdProductionOrderTAG.Location = New System.Drawing.Point(3, 41)
        Me.grdProductionOrderTAG.MultiSelect = False
        Me.grdProductionOrderTAG.Name = "grdProductionOrderTAG"
        Me.grdProductionOrderTAG.RowHeadersVisible = False
        Me.grdProductionOrderTAG.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdProductionOrderTAG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdProductionOrderTAG.Size = New System.Drawing.Size(846, 431)
        Me.grdProductionOrderTAG.TabIndex = 0
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TAG_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "TAG_NO"
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ใบรับสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Order_date"
        Me.DataGridViewTextBoxColumn3.HeaderText = "วันที่รับสินค้า "
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Order_No"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อลูกค้า "
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "sku_ID"
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "ผู้ออกใบรับรับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Plot"
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้ออกใบรับรับสินค้า"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "str1"
        Me.DataGridViewTextBoxColumn7.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Qty_per_TAG"
        Me.DataGridViewTextBoxColumn8.Frozen = True
        Me.DataGridViewTextBoxColumn8.HeaderText = "เอกสารอ้างอิง"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 110
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Weight_per_TAG"
        Me.DataGridViewTextBoxColumn9.HeaderText = "ผู้ออกใบรับ"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 220
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Volume_per_TAG"
        Me.DataGridViewTextBoxColumn10.HeaderText = ""
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 10
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ชื่อลูกค้า "
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Supplier_Name"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ชื่อผู้ขาย"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn13.HeaderText = "เอกสารอ้างอิงที่ 2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn14.HeaderText = "ชื่อลูกค้า "
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 150
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Supplier_Name"
        Me.DataGridViewTextBoxColumn15.HeaderText = "ชื่อผู้ขาย"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn16.HeaderText = "เอกสารอ้างอิงที่ 2"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn17.HeaderText = "หมายเลขพาเลท"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 120
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Order Status"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "PO_No"
        Me.DataGridViewTextBoxColumn19.HeaderText = "PO Number"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "JobNo"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Job Number"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 120
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Order_Index"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Ref_No3"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "CCR"
        Me.DataGridViewTextBoxColumn22.HeaderText = "CCR"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 150
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Supplier_Name"
        Me.DataGridViewTextBoxColumn23.HeaderText = "ชื่อผู้ขาย"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Product Line"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Order Status"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "PO_No"
        Me.DataGridViewTextBoxColumn26.HeaderText = "หมายเลข PO"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "JobNo"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Job Number"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Ref_No3"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "CCR"
        Me.DataGridViewTextBoxColumn29.HeaderText = "CCR"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn30.HeaderText = "ตำแหน่งจัดเก็บ"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 120
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_Print)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbPrint)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 427)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(131, 123)
        Me.GroupBox1.TabIndex = 93
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "พิมพ์เอกสาร"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ประเภทเอกสาร"
        '
        'cbPrint
        '
        Me.cbPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrint.FormattingEnabled = True
        Me.cbPrint.Location = New System.Drawing.Point(14, 33)
        Me.cbPrint.Name = "cbPrint"
        Me.cbPrint.Size = New System.Drawing.Size(100, 21)
        Me.cbPrint.TabIndex = 1
        '
        'txtBarcodeForSelect
        '
        Me.txtBarcodeForSelect.Location = New System.Drawing.Point(60, 18)
        Me.txtBarcodeForSelect.Name = "txtBarcodeForSelect"
        Me.txtBarcodeForSelect.Size = New System.Drawing.Size(107, 20)
        Me.txtBarcodeForSelect.TabIndex = 94
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Width = 25
        '
        'Col_TAG_Status
        '
        Me.Col_TAG_Status.DataPropertyName = "TAG_Status"
        Me.Col_TAG_Status.Frozen = True
        Me.Col_TAG_Status.HeaderText = "TAG_Status"
        Me.Col_TAG_Status.Name = "Col_TAG_Status"
        Me.Col_TAG_Status.Visible = False
        Me.Col_TAG_Status.Width = 90
        '
        'Col_Location_Alias_Line
        '
        Me.Col_Location_Alias_Line.DataPropertyName = "Location_Alias_Line"
        Me.Col_Location_Alias_Line.HeaderText = "Location_Alias_Line"
        Me.Col_Location_Alias_Line.Name = "Col_Location_Alias_Line"
        Me.Col_Location_Alias_Line.Visible = False
        Me.Col_Location_Alias_Line.Width = 150
        '
        'col_OrderItem_Index
        '
        Me.col_OrderItem_Index.DataPropertyName = "OrderItem_Index"
        Me.col_OrderItem_Index.HeaderText = "OrderItem_Index"
        Me.col_OrderItem_Index.Name = "col_OrderItem_Index"
        Me.col_OrderItem_Index.Visible = False
        Me.col_OrderItem_Index.Width = 110
        '
        'Col_Print_Status
        '
        Me.Col_Print_Status.DataPropertyName = "Print_Status"
        Me.Col_Print_Status.HeaderText = "Print_Status"
        Me.Col_Print_Status.Name = "Col_Print_Status"
        Me.Col_Print_Status.Visible = False
        Me.Col_Print_Status.Width = 89
        '
        'col_TAG_NO
        '
        Me.col_TAG_NO.DataPropertyName = "ProductionOrderTAG_No"
        Me.col_TAG_NO.HeaderText = "Pallet ID"
        Me.col_TAG_NO.Name = "col_TAG_NO"
        Me.col_TAG_NO.ReadOnly = True
        Me.col_TAG_NO.Width = 80
        '
        'col_TAG_Index
        '
        Me.col_TAG_Index.DataPropertyName = "ProductionOrderTAG_Index"
        Me.col_TAG_Index.HeaderText = "TAG_Index"
        Me.col_TAG_Index.Name = "col_TAG_Index"
        Me.col_TAG_Index.ReadOnly = True
        Me.col_TAG_Index.Visible = False
        Me.col_TAG_Index.Width = 86
        '
        'col_sku_ID
        '
        Me.col_sku_ID.DataPropertyName = "sku_ID"
        Me.col_sku_ID.HeaderText = "รหัส SKU"
        Me.col_sku_ID.Name = "col_sku_ID"
        Me.col_sku_ID.ReadOnly = True
        Me.col_sku_ID.Width = 76
        '
        'col_str1
        '
        Me.col_str1.DataPropertyName = "str1"
        Me.col_str1.HeaderText = "ชื่อรายการ"
        Me.col_str1.Name = "col_str1"
        Me.col_str1.ReadOnly = True
        Me.col_str1.Width = 81
        '
        'Col_Plot
        '
        Me.Col_Plot.DataPropertyName = "Batch"
        Me.Col_Plot.HeaderText = "Lot / Batch"
        Me.Col_Plot.Name = "Col_Plot"
        Me.Col_Plot.ReadOnly = True
        Me.Col_Plot.Width = 86
        '
        'Pallet_No
        '
        Me.Pallet_No.DataPropertyName = "Pallet_No"
        Me.Pallet_No.HeaderText = "Pallet Seq"
        Me.Pallet_No.Name = "Pallet_No"
        Me.Pallet_No.ReadOnly = True
        Me.Pallet_No.Width = 80
        '
        'Col_ProductLine
        '
        Me.Col_ProductLine.DataPropertyName = "ProductLine"
        Me.Col_ProductLine.HeaderText = "Line ผลิต"
        Me.Col_ProductLine.Name = "Col_ProductLine"
        Me.Col_ProductLine.ReadOnly = True
        Me.Col_ProductLine.Visible = False
        Me.Col_ProductLine.Width = 75
        '
        'col_Machinery_Des
        '
        Me.col_Machinery_Des.DataPropertyName = "Machinery_Des"
        Me.col_Machinery_Des.HeaderText = "เครื่องจักร"
        Me.col_Machinery_Des.Name = "col_Machinery_Des"
        '
        'col_Line_Des
        '
        Me.col_Line_Des.DataPropertyName = "Line_Des"
        Me.col_Line_Des.HeaderText = "Line ผลิต"
        Me.col_Line_Des.Name = "col_Line_Des"
        '
        'Col_Plant
        '
        Me.Col_Plant.DataPropertyName = "Plant_Des"
        Me.Col_Plant.HeaderText = "โรงงาน"
        Me.Col_Plant.Name = "Col_Plant"
        Me.Col_Plant.ReadOnly = True
        Me.Col_Plant.Width = 66
        '
        'Col_Shift
        '
        Me.Col_Shift.DataPropertyName = "Shift_Des"
        Me.Col_Shift.HeaderText = "กะ"
        Me.Col_Shift.Name = "Col_Shift"
        Me.Col_Shift.ReadOnly = True
        Me.Col_Shift.Width = 44
        '
        'col_QTY
        '
        Me.col_QTY.DataPropertyName = "Qty"
        Me.col_QTY.HeaderText = "จำนวน/Pallet"
        Me.col_QTY.Name = "col_QTY"
        Me.col_QTY.ReadOnly = True
        Me.col_QTY.Width = 96
        '
        'Col_QtyBaseUnit
        '
        Me.Col_QtyBaseUnit.DataPropertyName = "Qty"
        Me.Col_QtyBaseUnit.HeaderText = "QtyBaseUnit"
        Me.Col_QtyBaseUnit.Name = "Col_QtyBaseUnit"
        Me.Col_QtyBaseUnit.Visible = False
        Me.Col_QtyBaseUnit.Width = 91
        '
        'col_ItemStatus
        '
        Me.col_ItemStatus.DataPropertyName = "Description"
        Me.col_ItemStatus.HeaderText = "สถานะสินค้า"
        Me.col_ItemStatus.Name = "col_ItemStatus"
        Me.col_ItemStatus.ReadOnly = True
        Me.col_ItemStatus.Width = 89
        '
        'col_Status
        '
        Me.col_Status.DataPropertyName = "ProcessStatus"
        Me.col_Status.HeaderText = "สถานะจัดเก็บ"
        Me.col_Status.Name = "col_Status"
        Me.col_Status.ReadOnly = True
        Me.col_Status.Visible = False
        Me.col_Status.Width = 95
        '
        'col_weight
        '
        Me.col_weight.DataPropertyName = "Weight_per_TAG"
        Me.col_weight.HeaderText = "น้ำหนัก/Pallet"
        Me.col_weight.Name = "col_weight"
        Me.col_weight.ReadOnly = True
        Me.col_weight.Visible = False
        Me.col_weight.Width = 98
        '
        'col_volume
        '
        Me.col_volume.DataPropertyName = "Volume_per_TAG"
        Me.col_volume.HeaderText = "ปริมาตร/Pallet"
        Me.col_volume.Name = "col_volume"
        Me.col_volume.ReadOnly = True
        Me.col_volume.Visible = False
        Me.col_volume.Width = 101
        '
        'col_Order_No
        '
        Me.col_Order_No.DataPropertyName = "Order_No"
        Me.col_Order_No.HeaderText = "เลขที่ใบรับสินค้า"
        Me.col_Order_No.Name = "col_Order_No"
        Me.col_Order_No.ReadOnly = True
        Me.col_Order_No.Visible = False
        Me.col_Order_No.Width = 108
        '
        'Col_Order_Date
        '
        Me.Col_Order_Date.DataPropertyName = "Order_date"
        Me.Col_Order_Date.HeaderText = "วันที่เอกสาร"
        Me.Col_Order_Date.Name = "Col_Order_Date"
        Me.Col_Order_Date.ReadOnly = True
        Me.Col_Order_Date.Visible = False
        Me.Col_Order_Date.Width = 88
        '
        'col_Order_Index
        '
        Me.col_Order_Index.DataPropertyName = "Order_Index"
        Me.col_Order_Index.HeaderText = "Order_Index"
        Me.col_Order_Index.Name = "col_Order_Index"
        Me.col_Order_Index.ReadOnly = True
        Me.col_Order_Index.Visible = False
        Me.col_Order_Index.Width = 90
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.Col_Customer_Name.HeaderText = "ชื่อลูกค้า "
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        Me.Col_Customer_Name.ReadOnly = True
        Me.Col_Customer_Name.Visible = False
        Me.Col_Customer_Name.Width = 73
        '
        'Col_Supplier
        '
        Me.Col_Supplier.DataPropertyName = "Supplier_Name"
        Me.Col_Supplier.HeaderText = "ชื่อผู้ขาย"
        Me.Col_Supplier.Name = "Col_Supplier"
        Me.Col_Supplier.ReadOnly = True
        Me.Col_Supplier.Visible = False
        Me.Col_Supplier.Width = 70
        '
        'Col_Ref_2
        '
        Me.Col_Ref_2.DataPropertyName = "Ref_No2"
        Me.Col_Ref_2.HeaderText = "Product Line"
        Me.Col_Ref_2.Name = "Col_Ref_2"
        Me.Col_Ref_2.ReadOnly = True
        Me.Col_Ref_2.Visible = False
        Me.Col_Ref_2.Width = 92
        '
        'col_OrderStatus
        '
        Me.col_OrderStatus.DataPropertyName = "Status"
        Me.col_OrderStatus.HeaderText = "Order Status"
        Me.col_OrderStatus.Name = "col_OrderStatus"
        Me.col_OrderStatus.ReadOnly = True
        Me.col_OrderStatus.Visible = False
        Me.col_OrderStatus.Width = 91
        '
        'Col_PO_No
        '
        Me.Col_PO_No.DataPropertyName = "PO_No"
        Me.Col_PO_No.HeaderText = "หมายเลข PO"
        Me.Col_PO_No.Name = "Col_PO_No"
        Me.Col_PO_No.Visible = False
        Me.Col_PO_No.Width = 93
        '
        'Col_JobNo
        '
        Me.Col_JobNo.DataPropertyName = "JobNo"
        Me.Col_JobNo.HeaderText = "Job Number"
        Me.Col_JobNo.Name = "Col_JobNo"
        Me.Col_JobNo.Visible = False
        Me.Col_JobNo.Width = 89
        '
        'Col_Ref_No3
        '
        Me.Col_Ref_No3.HeaderText = "Ref_No3"
        Me.Col_Ref_No3.Name = "Col_Ref_No3"
        Me.Col_Ref_No3.Visible = False
        Me.Col_Ref_No3.Width = 75
        '
        'Col_CCR
        '
        Me.Col_CCR.DataPropertyName = "CCR"
        Me.Col_CCR.HeaderText = "CCR"
        Me.Col_CCR.Name = "Col_CCR"
        Me.Col_CCR.ReadOnly = True
        Me.Col_CCR.Visible = False
        Me.Col_CCR.Width = 54
        '
        'Col_Location
        '
        Me.Col_Location.DataPropertyName = "Location_Alias"
        Me.Col_Location.HeaderText = "ตำแหน่งจัดเก็บ"
        Me.Col_Location.Name = "Col_Location"
        Me.Col_Location.ReadOnly = True
        Me.Col_Location.Visible = False
        Me.Col_Location.Width = 150
        '
        'col_Suggest_Location
        '
        Me.col_Suggest_Location.DataPropertyName = "Suggest_Location"
        Me.col_Suggest_Location.HeaderText = "ตำแหน่งแนะนำ"
        Me.col_Suggest_Location.Name = "col_Suggest_Location"
        Me.col_Suggest_Location.Visible = False
        Me.col_Suggest_Location.Width = 150
        '
        'Col_PurchaseOrderItem_Index
        '
        Me.Col_PurchaseOrderItem_Index.DataPropertyName = "DocumentPlanItem_Index"
        Me.Col_PurchaseOrderItem_Index.HeaderText = "DocumentPlanItem_Index"
        Me.Col_PurchaseOrderItem_Index.Name = "Col_PurchaseOrderItem_Index"
        Me.Col_PurchaseOrderItem_Index.Visible = False
        Me.Col_PurchaseOrderItem_Index.Width = 200
        '
        'btn_Print
        '
        Me.btn_Print.Image = CType(resources.GetObject("btn_Print.Image"), System.Drawing.Image)
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(14, 66)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(100, 38)
        Me.btn_Print.TabIndex = 2
        Me.btn_Print.Text = "พิมพ์"
        Me.btn_Print.UseVisualStyleBackColor = True
        '
        'btnConfirm
        '
        Me.btnConfirm.Image = My.Resources.Resources.ยืนยันรายการ
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(801, 573)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(107, 38)
        Me.btnConfirm.TabIndex = 92
        Me.btnConfirm.Text = "ยืนยันรายการ"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        Me.btnConfirm.Visible = False
        '
        'btnResetPrint
        '
        Me.btnResetPrint.BackgroundImage = My.Resources.Resources.ล้างหน้าจอ
        Me.btnResetPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnResetPrint.Location = New System.Drawing.Point(34, 553)
        Me.btnResetPrint.Name = "btnResetPrint"
        Me.btnResetPrint.Size = New System.Drawing.Size(99, 38)
        Me.btnResetPrint.TabIndex = 91
        Me.btnResetPrint.Text = "ResetPrint"
        Me.btnResetPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnResetPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnResetPrint.UseVisualStyleBackColor = True
        Me.btnResetPrint.Visible = False
        '
        'btnPrintSticker
        '
        Me.btnPrintSticker.Image = CType(resources.GetObject("btnPrintSticker.Image"), System.Drawing.Image)
        Me.btnPrintSticker.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintSticker.Location = New System.Drawing.Point(34, 597)
        Me.btnPrintSticker.Name = "btnPrintSticker"
        Me.btnPrintSticker.Size = New System.Drawing.Size(100, 38)
        Me.btnPrintSticker.TabIndex = 86
        Me.btnPrintSticker.Text = "พิมพ์ใหม่"
        Me.btnPrintSticker.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintSticker.UseVisualStyleBackColor = True
        Me.btnPrintSticker.Visible = False
        '
        'btnPalletQC
        '
        Me.btnPalletQC.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnPalletQC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPalletQC.Location = New System.Drawing.Point(556, 573)
        Me.btnPalletQC.Name = "btnPalletQC"
        Me.btnPalletQC.Size = New System.Drawing.Size(126, 38)
        Me.btnPalletQC.TabIndex = 90
        Me.btnPalletQC.Text = "สร้าง Pallet Slip QC"
        Me.btnPalletQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPalletQC.UseVisualStyleBackColor = True
        Me.btnPalletQC.Visible = False
        '
        'btnprint_pallet
        '
        Me.btnprint_pallet.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnprint_pallet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnprint_pallet.Location = New System.Drawing.Point(156, 573)
        Me.btnprint_pallet.Name = "btnprint_pallet"
        Me.btnprint_pallet.Size = New System.Drawing.Size(127, 38)
        Me.btnprint_pallet.TabIndex = 66
        Me.btnprint_pallet.Text = "สร้าง Pallet Slip"
        Me.btnprint_pallet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnprint_pallet.UseVisualStyleBackColor = True
        '
        'btnSaveTag
        '
        Me.btnSaveTag.Image = My.Resources.Resources.จัดเก็บเข้าคลัง
        Me.btnSaveTag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveTag.Location = New System.Drawing.Point(688, 572)
        Me.btnSaveTag.Name = "btnSaveTag"
        Me.btnSaveTag.Size = New System.Drawing.Size(107, 38)
        Me.btnSaveTag.TabIndex = 88
        Me.btnSaveTag.Text = "จัดเก็บ"
        Me.btnSaveTag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveTag.UseVisualStyleBackColor = True
        Me.btnSaveTag.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(914, 573)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(94, 38)
        Me.btnExit.TabIndex = 24
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(13, 246)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(289, 573)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnNewTAG
        '
        Me.btnNewTAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnNewTAG.Image = CType(resources.GetObject("btnNewTAG.Image"), System.Drawing.Image)
        Me.btnNewTAG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewTAG.Location = New System.Drawing.Point(402, 573)
        Me.btnNewTAG.Name = "btnNewTAG"
        Me.btnNewTAG.Size = New System.Drawing.Size(148, 38)
        Me.btnNewTAG.TabIndex = 23
        Me.btnNewTAG.Text = "สร้าง Pallet Slip เป็นชุด"
        Me.btnNewTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNewTAG.UseVisualStyleBackColor = True
        Me.btnNewTAG.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Pallet No "
        '
        'frmPallet_Slip_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 622)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnResetPrint)
        Me.Controls.Add(Me.btnPrintSticker)
        Me.Controls.Add(Me.btnPalletQC)
        Me.Controls.Add(Me.btnprint_pallet)
        Me.Controls.Add(Me.btnSaveTag)
        Me.Controls.Add(Me.grbTag)
        Me.Controls.Add(Me.grbOrder)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNewTAG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPallet_Slip_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการ Pallet Slip"
        Me.pnLeftmenu.ResumeLayout(False)
        Me.pnLeftmenu.PerformLayout()
        Me.gbFilter.ResumeLayout(False)
        Me.gbFilter.PerformLayout()
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.grbOrder.ResumeLayout(False)
        Me.grbOrder.PerformLayout()
        Me.grbTag.ResumeLayout(False)
        Me.grbTag.PerformLayout()
        CType(Me.grdProductionOrderTAG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
