Partial Class frmTransportLoadDoc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransportLoadDoc))
        Me.dtpTransportManifest_Date = New System.Windows.Forms.DateTimePicker
        Me.lblTransportJobType = New System.Windows.Forms.Label
        Me.cboTransportJobType = New System.Windows.Forms.ComboBox
        Me.lblTransportManifestNo = New System.Windows.Forms.Label
        Me.lblSO_Date = New System.Windows.Forms.Label
        Me.btnSeachSupplier = New System.Windows.Forms.Button
        Me.lblVehicleID = New System.Windows.Forms.Label
        Me.lblVehicleNo = New System.Windows.Forms.Label
        Me.txtVehicleNo = New System.Windows.Forms.TextBox
        Me.txtVehicleID = New System.Windows.Forms.TextBox
        Me.lblVehicleType = New System.Windows.Forms.Label
        Me.lblTailLicense_No = New System.Windows.Forms.Label
        Me.txtlblTailLicense_No = New System.Windows.Forms.TextBox
        Me.btnSearchDriver = New System.Windows.Forms.Button
        Me.lblDriver = New System.Windows.Forms.Label
        Me.btnDelDriver = New System.Windows.Forms.Button
        Me.btnDelTruckStaff = New System.Windows.Forms.Button
        Me.btnSearchTruckStaff = New System.Windows.Forms.Button
        Me.lblTruckStaff = New System.Windows.Forms.Label
        Me.lblRoute = New System.Windows.Forms.Label
        Me.lblSubRoute = New System.Windows.Forms.Label
        Me.tbpOnTruck = New System.Windows.Forms.TabControl
        Me.tbpTruck_Detail = New System.Windows.Forms.TabPage
        Me.lblDocumentType = New System.Windows.Forms.Label
        Me.lblReservedLocation = New System.Windows.Forms.Label
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.btnCustomer_Shipping_Location = New System.Windows.Forms.Button
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.txtShipping_Location_ID = New System.Windows.Forms.TextBox
        Me.txtShipping_Location_Name = New System.Windows.Forms.TextBox
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.txtConsignee_Id = New System.Windows.Forms.TextBox
        Me.lblCarrier = New System.Windows.Forms.Label
        Me.btnCarrier = New System.Windows.Forms.Button
        Me.txtCarrier_Name = New System.Windows.Forms.TextBox
        Me.txtCarrier_ID = New System.Windows.Forms.TextBox
        Me.txtWorker = New System.Windows.Forms.TextBox
        Me.lblWorker = New System.Windows.Forms.Label
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.cboTruckStaff = New System.Windows.Forms.ComboBox
        Me.cboDriver = New System.Windows.Forms.ComboBox
        Me.chkTransportToDC = New System.Windows.Forms.CheckBox
        Me.txtTransportManifest_No = New System.Windows.Forms.TextBox
        Me.chkMultidrop = New System.Windows.Forms.CheckBox
        Me.cboDistributionCenter = New System.Windows.Forms.ComboBox
        Me.lblDistributionCenter = New System.Windows.Forms.Label
        Me.txtTrip_Description = New System.Windows.Forms.TextBox
        Me.chkContainerHaulage = New System.Windows.Forms.CheckBox
        Me.cboVehicleType = New System.Windows.Forms.ComboBox
        Me.cboTripSeq = New System.Windows.Forms.ComboBox
        Me.lblTripDesc = New System.Windows.Forms.Label
        Me.chkPickupReturnItem = New System.Windows.Forms.CheckBox
        Me.lblTripSeq = New System.Windows.Forms.Label
        Me.cboSubRoute = New System.Windows.Forms.ComboBox
        Me.cboRoute = New System.Windows.Forms.ComboBox
        Me.tbpContainer_Detail = New System.Windows.Forms.TabPage
        Me.lblHandlingType = New System.Windows.Forms.Label
        Me.cboHandlingType = New System.Windows.Forms.ComboBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.lblComment = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSeal_No2 = New System.Windows.Forms.TextBox
        Me.txtContainer_No2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboContainer_Size2 = New System.Windows.Forms.ComboBox
        Me.txtTrasport_To = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblTransportTo = New System.Windows.Forms.Label
        Me.txtSeal_No1 = New System.Windows.Forms.TextBox
        Me.txtTransport_From = New System.Windows.Forms.TextBox
        Me.lblTransport_From = New System.Windows.Forms.Label
        Me.txtContainer_No1 = New System.Windows.Forms.TextBox
        Me.lblBookingNo = New System.Windows.Forms.Label
        Me.lblContainer_No = New System.Windows.Forms.Label
        Me.lblContraine_Size = New System.Windows.Forms.Label
        Me.txtTruck_No = New System.Windows.Forms.TextBox
        Me.cboContainer_Size1 = New System.Windows.Forms.ComboBox
        Me.lbSumWeight = New System.Windows.Forms.Label
        Me.lblSumVolume = New System.Windows.Forms.Label
        Me.txtVolume_Limit = New System.Windows.Forms.TextBox
        Me.txtWeight_Limit = New System.Windows.Forms.TextBox
        Me.grbItem_OnTruck = New System.Windows.Forms.GroupBox
        Me.txtSumDoc_Sum = New System.Windows.Forms.TextBox
        Me.txtSumDoc_OnTruck = New System.Windows.Forms.TextBox
        Me.lblSumDoc = New System.Windows.Forms.Label
        Me.lblPercent = New System.Windows.Forms.Label
        Me.txtSumDoc_Plan = New System.Windows.Forms.TextBox
        Me.txtWeight_Percent = New System.Windows.Forms.TextBox
        Me.txtVolume_Percent = New System.Windows.Forms.TextBox
        Me.lblSum = New System.Windows.Forms.Label
        Me.txtWeight_Sum = New System.Windows.Forms.TextBox
        Me.txtVolume_Sum = New System.Windows.Forms.TextBox
        Me.txtWeight_OnTruck = New System.Windows.Forms.TextBox
        Me.txtVolume_OnTruck = New System.Windows.Forms.TextBox
        Me.txtWeight_Plan = New System.Windows.Forms.TextBox
        Me.txtVolume_Plan = New System.Windows.Forms.TextBox
        Me.lblOnTruck = New System.Windows.Forms.Label
        Me.lblPlan = New System.Windows.Forms.Label
        Me.lblLimit = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.tbpOnTruck.SuspendLayout()
        Me.tbpTruck_Detail.SuspendLayout()
        Me.tbpContainer_Detail.SuspendLayout()
        Me.grbItem_OnTruck.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtpTransportManifest_Date
        '
        Me.dtpTransportManifest_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpTransportManifest_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTransportManifest_Date.Location = New System.Drawing.Point(102, 50)
        Me.dtpTransportManifest_Date.Name = "dtpTransportManifest_Date"
        Me.dtpTransportManifest_Date.Size = New System.Drawing.Size(163, 20)
        Me.dtpTransportManifest_Date.TabIndex = 1
        '
        'lblTransportJobType
        '
        Me.lblTransportJobType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportJobType.Location = New System.Drawing.Point(23, 242)
        Me.lblTransportJobType.Name = "lblTransportJobType"
        Me.lblTransportJobType.Size = New System.Drawing.Size(73, 18)
        Me.lblTransportJobType.TabIndex = 258
        Me.lblTransportJobType.Text = "ประเภทงาน"
        Me.lblTransportJobType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTransportJobType
        '
        Me.cboTransportJobType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransportJobType.FormattingEnabled = True
        Me.cboTransportJobType.Location = New System.Drawing.Point(100, 242)
        Me.cboTransportJobType.Name = "cboTransportJobType"
        Me.cboTransportJobType.Size = New System.Drawing.Size(162, 21)
        Me.cboTransportJobType.TabIndex = 8
        '
        'lblTransportManifestNo
        '
        Me.lblTransportManifestNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportManifestNo.Location = New System.Drawing.Point(4, 32)
        Me.lblTransportManifestNo.Name = "lblTransportManifestNo"
        Me.lblTransportManifestNo.Size = New System.Drawing.Size(95, 13)
        Me.lblTransportManifestNo.TabIndex = 61
        Me.lblTransportManifestNo.Text = "เลขที่ใบคุมรถ"
        Me.lblTransportManifestNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSO_Date
        '
        Me.lblSO_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSO_Date.Location = New System.Drawing.Point(17, 54)
        Me.lblSO_Date.Name = "lblSO_Date"
        Me.lblSO_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblSO_Date.TabIndex = 60
        Me.lblSO_Date.Text = "วันที่จัดสินค้า"
        Me.lblSO_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSeachSupplier
        '
        Me.btnSeachSupplier.Location = New System.Drawing.Point(547, 46)
        Me.btnSeachSupplier.Name = "btnSeachSupplier"
        Me.btnSeachSupplier.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSupplier.TabIndex = 3
        Me.btnSeachSupplier.Text = "..."
        Me.btnSeachSupplier.UseVisualStyleBackColor = True
        '
        'lblVehicleID
        '
        Me.lblVehicleID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleID.Location = New System.Drawing.Point(290, 51)
        Me.lblVehicleID.Name = "lblVehicleID"
        Me.lblVehicleID.Size = New System.Drawing.Size(87, 13)
        Me.lblVehicleID.TabIndex = 86
        Me.lblVehicleID.Text = "หมายเลขรถ"
        Me.lblVehicleID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVehicleNo
        '
        Me.lblVehicleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleNo.Location = New System.Drawing.Point(14, 75)
        Me.lblVehicleNo.Name = "lblVehicleNo"
        Me.lblVehicleNo.Size = New System.Drawing.Size(83, 16)
        Me.lblVehicleNo.TabIndex = 262
        Me.lblVehicleNo.Text = "ทะเบียนรถ (หัว)"
        Me.lblVehicleNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVehicleNo
        '
        Me.txtVehicleNo.Location = New System.Drawing.Point(103, 74)
        Me.txtVehicleNo.Name = "txtVehicleNo"
        Me.txtVehicleNo.Size = New System.Drawing.Size(163, 20)
        Me.txtVehicleNo.TabIndex = 260
        '
        'txtVehicleID
        '
        Me.txtVehicleID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVehicleID.Location = New System.Drawing.Point(380, 48)
        Me.txtVehicleID.Name = "txtVehicleID"
        Me.txtVehicleID.ReadOnly = True
        Me.txtVehicleID.Size = New System.Drawing.Size(161, 20)
        Me.txtVehicleID.TabIndex = 259
        '
        'lblVehicleType
        '
        Me.lblVehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleType.Location = New System.Drawing.Point(286, 27)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(91, 17)
        Me.lblVehicleType.TabIndex = 264
        Me.lblVehicleType.Text = "ประเภทรถ"
        Me.lblVehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTailLicense_No
        '
        Me.lblTailLicense_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTailLicense_No.Location = New System.Drawing.Point(283, 72)
        Me.lblTailLicense_No.Name = "lblTailLicense_No"
        Me.lblTailLicense_No.Size = New System.Drawing.Size(92, 19)
        Me.lblTailLicense_No.TabIndex = 267
        Me.lblTailLicense_No.Text = "ทะเบียนรถ (หาง)"
        Me.lblTailLicense_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtlblTailLicense_No
        '
        Me.txtlblTailLicense_No.Location = New System.Drawing.Point(380, 72)
        Me.txtlblTailLicense_No.Name = "txtlblTailLicense_No"
        Me.txtlblTailLicense_No.Size = New System.Drawing.Size(161, 20)
        Me.txtlblTailLicense_No.TabIndex = 266
        '
        'btnSearchDriver
        '
        Me.btnSearchDriver.Location = New System.Drawing.Point(267, 192)
        Me.btnSearchDriver.Name = "btnSearchDriver"
        Me.btnSearchDriver.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchDriver.TabIndex = 269
        Me.btnSearchDriver.Text = "..."
        Me.btnSearchDriver.UseVisualStyleBackColor = True
        '
        'lblDriver
        '
        Me.lblDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDriver.Location = New System.Drawing.Point(10, 197)
        Me.lblDriver.Name = "lblDriver"
        Me.lblDriver.Size = New System.Drawing.Size(87, 13)
        Me.lblDriver.TabIndex = 271
        Me.lblDriver.Text = "พนักงานขับรถ"
        Me.lblDriver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDelDriver
        '
        Me.btnDelDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDelDriver.Location = New System.Drawing.Point(297, 192)
        Me.btnDelDriver.Name = "btnDelDriver"
        Me.btnDelDriver.Size = New System.Drawing.Size(24, 23)
        Me.btnDelDriver.TabIndex = 272
        Me.btnDelDriver.Text = "-"
        Me.btnDelDriver.UseVisualStyleBackColor = True
        '
        'btnDelTruckStaff
        '
        Me.btnDelTruckStaff.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDelTruckStaff.Location = New System.Drawing.Point(296, 216)
        Me.btnDelTruckStaff.Name = "btnDelTruckStaff"
        Me.btnDelTruckStaff.Size = New System.Drawing.Size(24, 23)
        Me.btnDelTruckStaff.TabIndex = 276
        Me.btnDelTruckStaff.Text = "-"
        Me.btnDelTruckStaff.UseVisualStyleBackColor = True
        '
        'btnSearchTruckStaff
        '
        Me.btnSearchTruckStaff.Location = New System.Drawing.Point(267, 216)
        Me.btnSearchTruckStaff.Name = "btnSearchTruckStaff"
        Me.btnSearchTruckStaff.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchTruckStaff.TabIndex = 273
        Me.btnSearchTruckStaff.Text = "..."
        Me.btnSearchTruckStaff.UseVisualStyleBackColor = True
        '
        'lblTruckStaff
        '
        Me.lblTruckStaff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTruckStaff.Location = New System.Drawing.Point(10, 221)
        Me.lblTruckStaff.Name = "lblTruckStaff"
        Me.lblTruckStaff.Size = New System.Drawing.Size(87, 13)
        Me.lblTruckStaff.TabIndex = 275
        Me.lblTruckStaff.Text = "เด็กรถ"
        Me.lblTruckStaff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRoute
        '
        Me.lblRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRoute.Location = New System.Drawing.Point(326, 221)
        Me.lblRoute.Name = "lblRoute"
        Me.lblRoute.Size = New System.Drawing.Size(79, 16)
        Me.lblRoute.TabIndex = 278
        Me.lblRoute.Text = "เส้นทางหลัก"
        Me.lblRoute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSubRoute
        '
        Me.lblSubRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSubRoute.Location = New System.Drawing.Point(329, 247)
        Me.lblSubRoute.Name = "lblSubRoute"
        Me.lblSubRoute.Size = New System.Drawing.Size(76, 15)
        Me.lblSubRoute.TabIndex = 278
        Me.lblSubRoute.Text = "เส้นทางย่อย"
        Me.lblSubRoute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbpOnTruck
        '
        Me.tbpOnTruck.Controls.Add(Me.tbpTruck_Detail)
        Me.tbpOnTruck.Controls.Add(Me.tbpContainer_Detail)
        Me.tbpOnTruck.Location = New System.Drawing.Point(6, 5)
        Me.tbpOnTruck.Name = "tbpOnTruck"
        Me.tbpOnTruck.SelectedIndex = 0
        Me.tbpOnTruck.Size = New System.Drawing.Size(593, 379)
        Me.tbpOnTruck.TabIndex = 281
        '
        'tbpTruck_Detail
        '
        Me.tbpTruck_Detail.Controls.Add(Me.lblDocumentType)
        Me.tbpTruck_Detail.Controls.Add(Me.lblReservedLocation)
        Me.tbpTruck_Detail.Controls.Add(Me.lblConsignee)
        Me.tbpTruck_Detail.Controls.Add(Me.cboDocumentType)
        Me.tbpTruck_Detail.Controls.Add(Me.btnCustomer_Shipping_Location)
        Me.tbpTruck_Detail.Controls.Add(Me.btnConsignee)
        Me.tbpTruck_Detail.Controls.Add(Me.txtShipping_Location_ID)
        Me.tbpTruck_Detail.Controls.Add(Me.txtShipping_Location_Name)
        Me.tbpTruck_Detail.Controls.Add(Me.txtConsignee_Name)
        Me.tbpTruck_Detail.Controls.Add(Me.txtConsignee_Id)
        Me.tbpTruck_Detail.Controls.Add(Me.lblCarrier)
        Me.tbpTruck_Detail.Controls.Add(Me.btnCarrier)
        Me.tbpTruck_Detail.Controls.Add(Me.txtCarrier_Name)
        Me.tbpTruck_Detail.Controls.Add(Me.txtCarrier_ID)
        Me.tbpTruck_Detail.Controls.Add(Me.txtWorker)
        Me.tbpTruck_Detail.Controls.Add(Me.lblWorker)
        Me.tbpTruck_Detail.Controls.Add(Me.btnSeachCustomer)
        Me.tbpTruck_Detail.Controls.Add(Me.lblCustomer)
        Me.tbpTruck_Detail.Controls.Add(Me.txtCustomer_Id)
        Me.tbpTruck_Detail.Controls.Add(Me.txtCustomer_Name)
        Me.tbpTruck_Detail.Controls.Add(Me.lblVehicleID)
        Me.tbpTruck_Detail.Controls.Add(Me.cboTruckStaff)
        Me.tbpTruck_Detail.Controls.Add(Me.txtVehicleID)
        Me.tbpTruck_Detail.Controls.Add(Me.btnSeachSupplier)
        Me.tbpTruck_Detail.Controls.Add(Me.cboDriver)
        Me.tbpTruck_Detail.Controls.Add(Me.lblVehicleType)
        Me.tbpTruck_Detail.Controls.Add(Me.chkTransportToDC)
        Me.tbpTruck_Detail.Controls.Add(Me.txtTransportManifest_No)
        Me.tbpTruck_Detail.Controls.Add(Me.chkMultidrop)
        Me.tbpTruck_Detail.Controls.Add(Me.cboDistributionCenter)
        Me.tbpTruck_Detail.Controls.Add(Me.lblDistributionCenter)
        Me.tbpTruck_Detail.Controls.Add(Me.txtTrip_Description)
        Me.tbpTruck_Detail.Controls.Add(Me.lblTransportManifestNo)
        Me.tbpTruck_Detail.Controls.Add(Me.chkContainerHaulage)
        Me.tbpTruck_Detail.Controls.Add(Me.cboVehicleType)
        Me.tbpTruck_Detail.Controls.Add(Me.cboTripSeq)
        Me.tbpTruck_Detail.Controls.Add(Me.lblTripDesc)
        Me.tbpTruck_Detail.Controls.Add(Me.lblTransportJobType)
        Me.tbpTruck_Detail.Controls.Add(Me.chkPickupReturnItem)
        Me.tbpTruck_Detail.Controls.Add(Me.cboTransportJobType)
        Me.tbpTruck_Detail.Controls.Add(Me.lblTripSeq)
        Me.tbpTruck_Detail.Controls.Add(Me.lblDriver)
        Me.tbpTruck_Detail.Controls.Add(Me.btnSearchDriver)
        Me.tbpTruck_Detail.Controls.Add(Me.lblTailLicense_No)
        Me.tbpTruck_Detail.Controls.Add(Me.cboSubRoute)
        Me.tbpTruck_Detail.Controls.Add(Me.txtlblTailLicense_No)
        Me.tbpTruck_Detail.Controls.Add(Me.btnDelDriver)
        Me.tbpTruck_Detail.Controls.Add(Me.lblTruckStaff)
        Me.tbpTruck_Detail.Controls.Add(Me.lblSO_Date)
        Me.tbpTruck_Detail.Controls.Add(Me.lblSubRoute)
        Me.tbpTruck_Detail.Controls.Add(Me.btnSearchTruckStaff)
        Me.tbpTruck_Detail.Controls.Add(Me.lblVehicleNo)
        Me.tbpTruck_Detail.Controls.Add(Me.cboRoute)
        Me.tbpTruck_Detail.Controls.Add(Me.dtpTransportManifest_Date)
        Me.tbpTruck_Detail.Controls.Add(Me.txtVehicleNo)
        Me.tbpTruck_Detail.Controls.Add(Me.lblRoute)
        Me.tbpTruck_Detail.Controls.Add(Me.btnDelTruckStaff)
        Me.tbpTruck_Detail.Location = New System.Drawing.Point(4, 22)
        Me.tbpTruck_Detail.Name = "tbpTruck_Detail"
        Me.tbpTruck_Detail.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpTruck_Detail.Size = New System.Drawing.Size(585, 353)
        Me.tbpTruck_Detail.TabIndex = 0
        Me.tbpTruck_Detail.Text = "รายละเอียดรถ/งาน"
        Me.tbpTruck_Detail.UseVisualStyleBackColor = True
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.Location = New System.Drawing.Point(6, 5)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(91, 17)
        Me.lblDocumentType.TabIndex = 290
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        Me.lblDocumentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblReservedLocation
        '
        Me.lblReservedLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblReservedLocation.Location = New System.Drawing.Point(12, 146)
        Me.lblReservedLocation.Name = "lblReservedLocation"
        Me.lblReservedLocation.Size = New System.Drawing.Size(87, 13)
        Me.lblReservedLocation.TabIndex = 290
        Me.lblReservedLocation.Text = "สถานที่จัดส่ง"
        Me.lblReservedLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblConsignee
        '
        Me.lblConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblConsignee.Location = New System.Drawing.Point(12, 123)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(87, 13)
        Me.lblConsignee.TabIndex = 305
        Me.lblConsignee.Text = "ร้านค้า"
        Me.lblConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(103, 4)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(163, 21)
        Me.cboDocumentType.TabIndex = 291
        '
        'btnCustomer_Shipping_Location
        '
        Me.btnCustomer_Shipping_Location.Location = New System.Drawing.Point(269, 142)
        Me.btnCustomer_Shipping_Location.Name = "btnCustomer_Shipping_Location"
        Me.btnCustomer_Shipping_Location.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer_Shipping_Location.TabIndex = 292
        Me.btnCustomer_Shipping_Location.Text = "..."
        Me.btnCustomer_Shipping_Location.UseVisualStyleBackColor = True
        Me.btnCustomer_Shipping_Location.Visible = False
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(268, 119)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 307
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        Me.btnConsignee.Visible = False
        '
        'txtShipping_Location_ID
        '
        Me.txtShipping_Location_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtShipping_Location_ID.Location = New System.Drawing.Point(102, 143)
        Me.txtShipping_Location_ID.Name = "txtShipping_Location_ID"
        Me.txtShipping_Location_ID.ReadOnly = True
        Me.txtShipping_Location_ID.Size = New System.Drawing.Size(164, 20)
        Me.txtShipping_Location_ID.TabIndex = 291
        '
        'txtShipping_Location_Name
        '
        Me.txtShipping_Location_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtShipping_Location_Name.Location = New System.Drawing.Point(298, 143)
        Me.txtShipping_Location_Name.Multiline = True
        Me.txtShipping_Location_Name.Name = "txtShipping_Location_Name"
        Me.txtShipping_Location_Name.Size = New System.Drawing.Size(243, 19)
        Me.txtShipping_Location_Name.TabIndex = 293
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Name.Location = New System.Drawing.Point(298, 120)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(243, 20)
        Me.txtConsignee_Name.TabIndex = 308
        '
        'txtConsignee_Id
        '
        Me.txtConsignee_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Id.Location = New System.Drawing.Point(102, 120)
        Me.txtConsignee_Id.Name = "txtConsignee_Id"
        Me.txtConsignee_Id.ReadOnly = True
        Me.txtConsignee_Id.Size = New System.Drawing.Size(164, 20)
        Me.txtConsignee_Id.TabIndex = 306
        '
        'lblCarrier
        '
        Me.lblCarrier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCarrier.Location = New System.Drawing.Point(12, 172)
        Me.lblCarrier.Name = "lblCarrier"
        Me.lblCarrier.Size = New System.Drawing.Size(87, 13)
        Me.lblCarrier.TabIndex = 301
        Me.lblCarrier.Text = "จัดส่งโดย"
        Me.lblCarrier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCarrier
        '
        Me.btnCarrier.Location = New System.Drawing.Point(269, 166)
        Me.btnCarrier.Name = "btnCarrier"
        Me.btnCarrier.Size = New System.Drawing.Size(24, 23)
        Me.btnCarrier.TabIndex = 303
        Me.btnCarrier.Text = "..."
        Me.btnCarrier.UseVisualStyleBackColor = True
        '
        'txtCarrier_Name
        '
        Me.txtCarrier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCarrier_Name.Location = New System.Drawing.Point(299, 166)
        Me.txtCarrier_Name.Name = "txtCarrier_Name"
        Me.txtCarrier_Name.ReadOnly = True
        Me.txtCarrier_Name.Size = New System.Drawing.Size(242, 20)
        Me.txtCarrier_Name.TabIndex = 304
        '
        'txtCarrier_ID
        '
        Me.txtCarrier_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCarrier_ID.Location = New System.Drawing.Point(102, 166)
        Me.txtCarrier_ID.Name = "txtCarrier_ID"
        Me.txtCarrier_ID.ReadOnly = True
        Me.txtCarrier_ID.Size = New System.Drawing.Size(163, 20)
        Me.txtCarrier_ID.TabIndex = 302
        '
        'txtWorker
        '
        Me.txtWorker.Location = New System.Drawing.Point(406, 327)
        Me.txtWorker.Name = "txtWorker"
        Me.txtWorker.Size = New System.Drawing.Size(56, 20)
        Me.txtWorker.TabIndex = 300
        Me.txtWorker.Text = "0"
        '
        'lblWorker
        '
        Me.lblWorker.AutoSize = True
        Me.lblWorker.Location = New System.Drawing.Point(324, 330)
        Me.lblWorker.Name = "lblWorker"
        Me.lblWorker.Size = New System.Drawing.Size(79, 13)
        Me.lblWorker.TabIndex = 299
        Me.lblWorker.Text = "จำนวนกรรมกร"
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(268, 96)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 298
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        Me.btnSeachCustomer.Visible = False
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(39, 101)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(58, 13)
        Me.lblCustomer.TabIndex = 295
        Me.lblCustomer.Text = "เจ้าของงาน"
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(103, 98)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(163, 20)
        Me.txtCustomer_Id.TabIndex = 296
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(298, 97)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(243, 20)
        Me.txtCustomer_Name.TabIndex = 297
        '
        'cboTruckStaff
        '
        Me.cboTruckStaff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTruckStaff.FormattingEnabled = True
        Me.cboTruckStaff.Location = New System.Drawing.Point(100, 216)
        Me.cboTruckStaff.Name = "cboTruckStaff"
        Me.cboTruckStaff.Size = New System.Drawing.Size(162, 21)
        Me.cboTruckStaff.TabIndex = 292
        '
        'cboDriver
        '
        Me.cboDriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDriver.FormattingEnabled = True
        Me.cboDriver.Location = New System.Drawing.Point(100, 192)
        Me.cboDriver.Name = "cboDriver"
        Me.cboDriver.Size = New System.Drawing.Size(162, 21)
        Me.cboDriver.TabIndex = 291
        '
        'chkTransportToDC
        '
        Me.chkTransportToDC.AutoSize = True
        Me.chkTransportToDC.Location = New System.Drawing.Point(100, 326)
        Me.chkTransportToDC.Name = "chkTransportToDC"
        Me.chkTransportToDC.Size = New System.Drawing.Size(122, 17)
        Me.chkTransportToDC.TabIndex = 290
        Me.chkTransportToDC.Text = "ส่งศูนย์กระจายสินค้า"
        Me.chkTransportToDC.UseVisualStyleBackColor = True
        '
        'txtTransportManifest_No
        '
        Me.txtTransportManifest_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtTransportManifest_No.Location = New System.Drawing.Point(102, 28)
        Me.txtTransportManifest_No.Name = "txtTransportManifest_No"
        Me.txtTransportManifest_No.Size = New System.Drawing.Size(163, 20)
        Me.txtTransportManifest_No.TabIndex = 290
        '
        'chkMultidrop
        '
        Me.chkMultidrop.AutoSize = True
        Me.chkMultidrop.Checked = True
        Me.chkMultidrop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMultidrop.Location = New System.Drawing.Point(100, 269)
        Me.chkMultidrop.Name = "chkMultidrop"
        Me.chkMultidrop.Size = New System.Drawing.Size(126, 17)
        Me.chkMultidrop.TabIndex = 290
        Me.chkMultidrop.Text = "ส่งหลายจุดใน 1 เที่ยว"
        Me.chkMultidrop.UseVisualStyleBackColor = True
        '
        'cboDistributionCenter
        '
        Me.cboDistributionCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistributionCenter.FormattingEnabled = True
        Me.cboDistributionCenter.Location = New System.Drawing.Point(406, 270)
        Me.cboDistributionCenter.Name = "cboDistributionCenter"
        Me.cboDistributionCenter.Size = New System.Drawing.Size(162, 21)
        Me.cboDistributionCenter.TabIndex = 288
        '
        'lblDistributionCenter
        '
        Me.lblDistributionCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDistributionCenter.Location = New System.Drawing.Point(312, 270)
        Me.lblDistributionCenter.Name = "lblDistributionCenter"
        Me.lblDistributionCenter.Size = New System.Drawing.Size(91, 18)
        Me.lblDistributionCenter.TabIndex = 289
        Me.lblDistributionCenter.Text = "ส่งศูนย์กระจาย"
        Me.lblDistributionCenter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTrip_Description
        '
        Me.txtTrip_Description.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrip_Description.Location = New System.Drawing.Point(406, 295)
        Me.txtTrip_Description.Multiline = True
        Me.txtTrip_Description.Name = "txtTrip_Description"
        Me.txtTrip_Description.Size = New System.Drawing.Size(162, 30)
        Me.txtTrip_Description.TabIndex = 286
        '
        'chkContainerHaulage
        '
        Me.chkContainerHaulage.AutoSize = True
        Me.chkContainerHaulage.Location = New System.Drawing.Point(100, 308)
        Me.chkContainerHaulage.Name = "chkContainerHaulage"
        Me.chkContainerHaulage.Size = New System.Drawing.Size(117, 17)
        Me.chkContainerHaulage.TabIndex = 283
        Me.chkContainerHaulage.Text = "งานตู้คอนเทนเนอร์"
        Me.chkContainerHaulage.UseVisualStyleBackColor = True
        '
        'cboVehicleType
        '
        Me.cboVehicleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVehicleType.FormattingEnabled = True
        Me.cboVehicleType.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboVehicleType.Location = New System.Drawing.Point(379, 25)
        Me.cboVehicleType.Name = "cboVehicleType"
        Me.cboVehicleType.Size = New System.Drawing.Size(162, 21)
        Me.cboVehicleType.TabIndex = 281
        '
        'cboTripSeq
        '
        Me.cboTripSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTripSeq.FormattingEnabled = True
        Me.cboTripSeq.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboTripSeq.Location = New System.Drawing.Point(406, 194)
        Me.cboTripSeq.Name = "cboTripSeq"
        Me.cboTripSeq.Size = New System.Drawing.Size(162, 21)
        Me.cboTripSeq.TabIndex = 281
        '
        'lblTripDesc
        '
        Me.lblTripDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTripDesc.Location = New System.Drawing.Point(309, 296)
        Me.lblTripDesc.Name = "lblTripDesc"
        Me.lblTripDesc.Size = New System.Drawing.Size(91, 32)
        Me.lblTripDesc.TabIndex = 287
        Me.lblTripDesc.Text = "คำอธิบายงาน/หมายเหตุ"
        Me.lblTripDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkPickupReturnItem
        '
        Me.chkPickupReturnItem.AutoSize = True
        Me.chkPickupReturnItem.Location = New System.Drawing.Point(100, 289)
        Me.chkPickupReturnItem.Name = "chkPickupReturnItem"
        Me.chkPickupReturnItem.Size = New System.Drawing.Size(125, 17)
        Me.chkPickupReturnItem.TabIndex = 285
        Me.chkPickupReturnItem.Text = "รับสินค้าจากปลายทาง"
        Me.chkPickupReturnItem.UseVisualStyleBackColor = True
        '
        'lblTripSeq
        '
        Me.lblTripSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTripSeq.Location = New System.Drawing.Point(339, 196)
        Me.lblTripSeq.Name = "lblTripSeq"
        Me.lblTripSeq.Size = New System.Drawing.Size(64, 17)
        Me.lblTripSeq.TabIndex = 282
        Me.lblTripSeq.Text = "รอบที่"
        Me.lblTripSeq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSubRoute
        '
        Me.cboSubRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubRoute.FormattingEnabled = True
        Me.cboSubRoute.Location = New System.Drawing.Point(406, 245)
        Me.cboSubRoute.Name = "cboSubRoute"
        Me.cboSubRoute.Size = New System.Drawing.Size(162, 21)
        Me.cboSubRoute.TabIndex = 277
        '
        'cboRoute
        '
        Me.cboRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoute.FormattingEnabled = True
        Me.cboRoute.Location = New System.Drawing.Point(406, 220)
        Me.cboRoute.Name = "cboRoute"
        Me.cboRoute.Size = New System.Drawing.Size(162, 21)
        Me.cboRoute.TabIndex = 277
        '
        'tbpContainer_Detail
        '
        Me.tbpContainer_Detail.Controls.Add(Me.lblHandlingType)
        Me.tbpContainer_Detail.Controls.Add(Me.cboHandlingType)
        Me.tbpContainer_Detail.Controls.Add(Me.txtComment)
        Me.tbpContainer_Detail.Controls.Add(Me.lblComment)
        Me.tbpContainer_Detail.Controls.Add(Me.Label7)
        Me.tbpContainer_Detail.Controls.Add(Me.txtSeal_No2)
        Me.tbpContainer_Detail.Controls.Add(Me.txtContainer_No2)
        Me.tbpContainer_Detail.Controls.Add(Me.Label8)
        Me.tbpContainer_Detail.Controls.Add(Me.Label9)
        Me.tbpContainer_Detail.Controls.Add(Me.cboContainer_Size2)
        Me.tbpContainer_Detail.Controls.Add(Me.txtTrasport_To)
        Me.tbpContainer_Detail.Controls.Add(Me.Label6)
        Me.tbpContainer_Detail.Controls.Add(Me.lblTransportTo)
        Me.tbpContainer_Detail.Controls.Add(Me.txtSeal_No1)
        Me.tbpContainer_Detail.Controls.Add(Me.txtTransport_From)
        Me.tbpContainer_Detail.Controls.Add(Me.lblTransport_From)
        Me.tbpContainer_Detail.Controls.Add(Me.txtContainer_No1)
        Me.tbpContainer_Detail.Controls.Add(Me.lblBookingNo)
        Me.tbpContainer_Detail.Controls.Add(Me.lblContainer_No)
        Me.tbpContainer_Detail.Controls.Add(Me.lblContraine_Size)
        Me.tbpContainer_Detail.Controls.Add(Me.txtTruck_No)
        Me.tbpContainer_Detail.Controls.Add(Me.cboContainer_Size1)
        Me.tbpContainer_Detail.Location = New System.Drawing.Point(4, 22)
        Me.tbpContainer_Detail.Name = "tbpContainer_Detail"
        Me.tbpContainer_Detail.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpContainer_Detail.Size = New System.Drawing.Size(585, 353)
        Me.tbpContainer_Detail.TabIndex = 1
        Me.tbpContainer_Detail.Text = "รายละเอียดตู้"
        Me.tbpContainer_Detail.UseVisualStyleBackColor = True
        '
        'lblHandlingType
        '
        Me.lblHandlingType.Location = New System.Drawing.Point(20, 186)
        Me.lblHandlingType.Name = "lblHandlingType"
        Me.lblHandlingType.Size = New System.Drawing.Size(92, 15)
        Me.lblHandlingType.TabIndex = 305
        Me.lblHandlingType.Text = "ประเภท Handling"
        Me.lblHandlingType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboHandlingType
        '
        Me.cboHandlingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHandlingType.FormattingEnabled = True
        Me.cboHandlingType.Location = New System.Drawing.Point(118, 183)
        Me.cboHandlingType.Name = "cboHandlingType"
        Me.cboHandlingType.Size = New System.Drawing.Size(133, 21)
        Me.cboHandlingType.TabIndex = 306
        '
        'txtComment
        '
        Me.txtComment.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment.Location = New System.Drawing.Point(118, 144)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(370, 33)
        Me.txtComment.TabIndex = 301
        '
        'lblComment
        '
        Me.lblComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblComment.Location = New System.Drawing.Point(24, 145)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(91, 19)
        Me.lblComment.TabIndex = 302
        Me.lblComment.Text = "คำอธิบาย"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(262, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 18)
        Me.Label7.TabIndex = 299
        Me.Label7.Text = "หมายเลข Seal 2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSeal_No2
        '
        Me.txtSeal_No2.Location = New System.Drawing.Point(355, 66)
        Me.txtSeal_No2.Name = "txtSeal_No2"
        Me.txtSeal_No2.Size = New System.Drawing.Size(133, 20)
        Me.txtSeal_No2.TabIndex = 300
        '
        'txtContainer_No2
        '
        Me.txtContainer_No2.Location = New System.Drawing.Point(355, 15)
        Me.txtContainer_No2.Name = "txtContainer_No2"
        Me.txtContainer_No2.Size = New System.Drawing.Size(133, 20)
        Me.txtContainer_No2.TabIndex = 296
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(271, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 19)
        Me.Label8.TabIndex = 295
        Me.Label8.Text = "หมายเลขตู้ 2"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(296, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 16)
        Me.Label9.TabIndex = 297
        Me.Label9.Text = "ขนาดตู้ 2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboContainer_Size2
        '
        Me.cboContainer_Size2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboContainer_Size2.FormattingEnabled = True
        Me.cboContainer_Size2.Location = New System.Drawing.Point(355, 40)
        Me.cboContainer_Size2.Name = "cboContainer_Size2"
        Me.cboContainer_Size2.Size = New System.Drawing.Size(133, 21)
        Me.cboContainer_Size2.TabIndex = 298
        '
        'txtTrasport_To
        '
        Me.txtTrasport_To.Location = New System.Drawing.Point(355, 93)
        Me.txtTrasport_To.Name = "txtTrasport_To"
        Me.txtTrasport_To.Size = New System.Drawing.Size(133, 20)
        Me.txtTrasport_To.TabIndex = 293
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 18)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "หมายเลข Seal 1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTransportTo
        '
        Me.lblTransportTo.Location = New System.Drawing.Point(279, 95)
        Me.lblTransportTo.Name = "lblTransportTo"
        Me.lblTransportTo.Size = New System.Drawing.Size(70, 14)
        Me.lblTransportTo.TabIndex = 292
        Me.lblTransportTo.Text = "ปลายทางส่ง"
        Me.lblTransportTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSeal_No1
        '
        Me.txtSeal_No1.Location = New System.Drawing.Point(118, 67)
        Me.txtSeal_No1.Name = "txtSeal_No1"
        Me.txtSeal_No1.Size = New System.Drawing.Size(133, 20)
        Me.txtSeal_No1.TabIndex = 13
        '
        'txtTransport_From
        '
        Me.txtTransport_From.Location = New System.Drawing.Point(118, 93)
        Me.txtTransport_From.Name = "txtTransport_From"
        Me.txtTransport_From.Size = New System.Drawing.Size(133, 20)
        Me.txtTransport_From.TabIndex = 291
        '
        'lblTransport_From
        '
        Me.lblTransport_From.Location = New System.Drawing.Point(43, 94)
        Me.lblTransport_From.Name = "lblTransport_From"
        Me.lblTransport_From.Size = New System.Drawing.Size(69, 15)
        Me.lblTransport_From.TabIndex = 290
        Me.lblTransport_From.Text = "รับสินค้าจาก"
        Me.lblTransport_From.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtContainer_No1
        '
        Me.txtContainer_No1.Location = New System.Drawing.Point(118, 16)
        Me.txtContainer_No1.Name = "txtContainer_No1"
        Me.txtContainer_No1.Size = New System.Drawing.Size(133, 20)
        Me.txtContainer_No1.TabIndex = 7
        '
        'lblBookingNo
        '
        Me.lblBookingNo.Location = New System.Drawing.Point(46, 120)
        Me.lblBookingNo.Name = "lblBookingNo"
        Me.lblBookingNo.Size = New System.Drawing.Size(70, 15)
        Me.lblBookingNo.TabIndex = 10
        Me.lblBookingNo.Text = "Booking No."
        Me.lblBookingNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContainer_No
        '
        Me.lblContainer_No.Location = New System.Drawing.Point(34, 16)
        Me.lblContainer_No.Name = "lblContainer_No"
        Me.lblContainer_No.Size = New System.Drawing.Size(78, 19)
        Me.lblContainer_No.TabIndex = 6
        Me.lblContainer_No.Text = "หมายเลขตู้ 1"
        Me.lblContainer_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContraine_Size
        '
        Me.lblContraine_Size.Location = New System.Drawing.Point(59, 42)
        Me.lblContraine_Size.Name = "lblContraine_Size"
        Me.lblContraine_Size.Size = New System.Drawing.Size(53, 16)
        Me.lblContraine_Size.TabIndex = 8
        Me.lblContraine_Size.Text = "ขนาดตู้ 1"
        Me.lblContraine_Size.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTruck_No
        '
        Me.txtTruck_No.Location = New System.Drawing.Point(118, 118)
        Me.txtTruck_No.Name = "txtTruck_No"
        Me.txtTruck_No.Size = New System.Drawing.Size(133, 20)
        Me.txtTruck_No.TabIndex = 11
        '
        'cboContainer_Size1
        '
        Me.cboContainer_Size1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboContainer_Size1.FormattingEnabled = True
        Me.cboContainer_Size1.Location = New System.Drawing.Point(118, 41)
        Me.cboContainer_Size1.Name = "cboContainer_Size1"
        Me.cboContainer_Size1.Size = New System.Drawing.Size(133, 21)
        Me.cboContainer_Size1.TabIndex = 9
        '
        'lbSumWeight
        '
        Me.lbSumWeight.AutoSize = True
        Me.lbSumWeight.Location = New System.Drawing.Point(424, 11)
        Me.lbSumWeight.Name = "lbSumWeight"
        Me.lbSumWeight.Size = New System.Drawing.Size(42, 13)
        Me.lbSumWeight.TabIndex = 285
        Me.lbSumWeight.Text = "น้ำหนัก"
        '
        'lblSumVolume
        '
        Me.lblSumVolume.AutoSize = True
        Me.lblSumVolume.Location = New System.Drawing.Point(316, 11)
        Me.lblSumVolume.Name = "lblSumVolume"
        Me.lblSumVolume.Size = New System.Drawing.Size(45, 13)
        Me.lblSumVolume.TabIndex = 286
        Me.lblSumVolume.Text = "ปริมาตร"
        '
        'txtVolume_Limit
        '
        Me.txtVolume_Limit.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtVolume_Limit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVolume_Limit.Location = New System.Drawing.Point(300, 105)
        Me.txtVolume_Limit.Name = "txtVolume_Limit"
        Me.txtVolume_Limit.ReadOnly = True
        Me.txtVolume_Limit.Size = New System.Drawing.Size(83, 20)
        Me.txtVolume_Limit.TabIndex = 284
        Me.txtVolume_Limit.Text = "0.0000"
        Me.txtVolume_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeight_Limit
        '
        Me.txtWeight_Limit.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtWeight_Limit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWeight_Limit.Location = New System.Drawing.Point(399, 105)
        Me.txtWeight_Limit.Name = "txtWeight_Limit"
        Me.txtWeight_Limit.ReadOnly = True
        Me.txtWeight_Limit.Size = New System.Drawing.Size(83, 20)
        Me.txtWeight_Limit.TabIndex = 283
        Me.txtWeight_Limit.Text = "0.0000"
        Me.txtWeight_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grbItem_OnTruck
        '
        Me.grbItem_OnTruck.Controls.Add(Me.txtSumDoc_Sum)
        Me.grbItem_OnTruck.Controls.Add(Me.txtSumDoc_OnTruck)
        Me.grbItem_OnTruck.Controls.Add(Me.lblSumDoc)
        Me.grbItem_OnTruck.Controls.Add(Me.lblPercent)
        Me.grbItem_OnTruck.Controls.Add(Me.txtSumDoc_Plan)
        Me.grbItem_OnTruck.Controls.Add(Me.txtWeight_Percent)
        Me.grbItem_OnTruck.Controls.Add(Me.txtVolume_Percent)
        Me.grbItem_OnTruck.Controls.Add(Me.lblSum)
        Me.grbItem_OnTruck.Controls.Add(Me.txtWeight_Sum)
        Me.grbItem_OnTruck.Controls.Add(Me.txtVolume_Sum)
        Me.grbItem_OnTruck.Controls.Add(Me.txtWeight_OnTruck)
        Me.grbItem_OnTruck.Controls.Add(Me.txtVolume_OnTruck)
        Me.grbItem_OnTruck.Controls.Add(Me.txtWeight_Plan)
        Me.grbItem_OnTruck.Controls.Add(Me.txtVolume_Plan)
        Me.grbItem_OnTruck.Controls.Add(Me.lblOnTruck)
        Me.grbItem_OnTruck.Controls.Add(Me.lblPlan)
        Me.grbItem_OnTruck.Controls.Add(Me.lblLimit)
        Me.grbItem_OnTruck.Controls.Add(Me.txtWeight_Limit)
        Me.grbItem_OnTruck.Controls.Add(Me.lbSumWeight)
        Me.grbItem_OnTruck.Controls.Add(Me.txtVolume_Limit)
        Me.grbItem_OnTruck.Controls.Add(Me.lblSumVolume)
        Me.grbItem_OnTruck.Location = New System.Drawing.Point(6, 390)
        Me.grbItem_OnTruck.Name = "grbItem_OnTruck"
        Me.grbItem_OnTruck.Size = New System.Drawing.Size(593, 154)
        Me.grbItem_OnTruck.TabIndex = 287
        Me.grbItem_OnTruck.TabStop = False
        Me.grbItem_OnTruck.Text = "รายการสินค้าบนรถ"
        '
        'txtSumDoc_Sum
        '
        Me.txtSumDoc_Sum.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumDoc_Sum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumDoc_Sum.Location = New System.Drawing.Point(201, 80)
        Me.txtSumDoc_Sum.Name = "txtSumDoc_Sum"
        Me.txtSumDoc_Sum.ReadOnly = True
        Me.txtSumDoc_Sum.Size = New System.Drawing.Size(83, 20)
        Me.txtSumDoc_Sum.TabIndex = 302
        Me.txtSumDoc_Sum.Text = "0"
        Me.txtSumDoc_Sum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumDoc_OnTruck
        '
        Me.txtSumDoc_OnTruck.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumDoc_OnTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumDoc_OnTruck.Location = New System.Drawing.Point(201, 54)
        Me.txtSumDoc_OnTruck.Name = "txtSumDoc_OnTruck"
        Me.txtSumDoc_OnTruck.ReadOnly = True
        Me.txtSumDoc_OnTruck.Size = New System.Drawing.Size(83, 20)
        Me.txtSumDoc_OnTruck.TabIndex = 301
        Me.txtSumDoc_OnTruck.Text = "0"
        Me.txtSumDoc_OnTruck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumDoc
        '
        Me.lblSumDoc.AutoSize = True
        Me.lblSumDoc.Location = New System.Drawing.Point(216, 11)
        Me.lblSumDoc.Name = "lblSumDoc"
        Me.lblSumDoc.Size = New System.Drawing.Size(53, 13)
        Me.lblSumDoc.TabIndex = 291
        Me.lblSumDoc.Text = "จำนวนบิล"
        '
        'lblPercent
        '
        Me.lblPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercent.Location = New System.Drawing.Point(67, 127)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(119, 20)
        Me.lblPercent.TabIndex = 300
        Me.lblPercent.Text = "% สินค้า/พิกัดบรรทุก"
        Me.lblPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSumDoc_Plan
        '
        Me.txtSumDoc_Plan.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumDoc_Plan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumDoc_Plan.Location = New System.Drawing.Point(201, 31)
        Me.txtSumDoc_Plan.Name = "txtSumDoc_Plan"
        Me.txtSumDoc_Plan.ReadOnly = True
        Me.txtSumDoc_Plan.Size = New System.Drawing.Size(83, 20)
        Me.txtSumDoc_Plan.TabIndex = 290
        Me.txtSumDoc_Plan.Text = "0"
        Me.txtSumDoc_Plan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeight_Percent
        '
        Me.txtWeight_Percent.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtWeight_Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWeight_Percent.Location = New System.Drawing.Point(399, 129)
        Me.txtWeight_Percent.Name = "txtWeight_Percent"
        Me.txtWeight_Percent.ReadOnly = True
        Me.txtWeight_Percent.Size = New System.Drawing.Size(83, 20)
        Me.txtWeight_Percent.TabIndex = 298
        Me.txtWeight_Percent.Text = "0.00"
        Me.txtWeight_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVolume_Percent
        '
        Me.txtVolume_Percent.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtVolume_Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVolume_Percent.Location = New System.Drawing.Point(300, 129)
        Me.txtVolume_Percent.Name = "txtVolume_Percent"
        Me.txtVolume_Percent.ReadOnly = True
        Me.txtVolume_Percent.Size = New System.Drawing.Size(83, 20)
        Me.txtVolume_Percent.TabIndex = 299
        Me.txtVolume_Percent.Text = "0.00"
        Me.txtVolume_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSum
        '
        Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSum.Location = New System.Drawing.Point(75, 79)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(111, 20)
        Me.lblSum.TabIndex = 297
        Me.lblSum.Text = "รวมปริมาณสินค้า"
        Me.lblSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWeight_Sum
        '
        Me.txtWeight_Sum.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtWeight_Sum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWeight_Sum.Location = New System.Drawing.Point(399, 81)
        Me.txtWeight_Sum.Name = "txtWeight_Sum"
        Me.txtWeight_Sum.ReadOnly = True
        Me.txtWeight_Sum.Size = New System.Drawing.Size(83, 20)
        Me.txtWeight_Sum.TabIndex = 295
        Me.txtWeight_Sum.Text = "0.0000"
        Me.txtWeight_Sum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVolume_Sum
        '
        Me.txtVolume_Sum.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtVolume_Sum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVolume_Sum.Location = New System.Drawing.Point(300, 81)
        Me.txtVolume_Sum.Name = "txtVolume_Sum"
        Me.txtVolume_Sum.ReadOnly = True
        Me.txtVolume_Sum.Size = New System.Drawing.Size(83, 20)
        Me.txtVolume_Sum.TabIndex = 296
        Me.txtVolume_Sum.Text = "0.0000"
        Me.txtVolume_Sum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeight_OnTruck
        '
        Me.txtWeight_OnTruck.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtWeight_OnTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWeight_OnTruck.Location = New System.Drawing.Point(399, 56)
        Me.txtWeight_OnTruck.Name = "txtWeight_OnTruck"
        Me.txtWeight_OnTruck.ReadOnly = True
        Me.txtWeight_OnTruck.Size = New System.Drawing.Size(83, 20)
        Me.txtWeight_OnTruck.TabIndex = 293
        Me.txtWeight_OnTruck.Text = "0.0000"
        Me.txtWeight_OnTruck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVolume_OnTruck
        '
        Me.txtVolume_OnTruck.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtVolume_OnTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVolume_OnTruck.Location = New System.Drawing.Point(300, 56)
        Me.txtVolume_OnTruck.Name = "txtVolume_OnTruck"
        Me.txtVolume_OnTruck.ReadOnly = True
        Me.txtVolume_OnTruck.Size = New System.Drawing.Size(83, 20)
        Me.txtVolume_OnTruck.TabIndex = 294
        Me.txtVolume_OnTruck.Text = "0.0000"
        Me.txtVolume_OnTruck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeight_Plan
        '
        Me.txtWeight_Plan.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtWeight_Plan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWeight_Plan.Location = New System.Drawing.Point(399, 31)
        Me.txtWeight_Plan.Name = "txtWeight_Plan"
        Me.txtWeight_Plan.ReadOnly = True
        Me.txtWeight_Plan.Size = New System.Drawing.Size(83, 20)
        Me.txtWeight_Plan.TabIndex = 291
        Me.txtWeight_Plan.Text = "0.0000"
        Me.txtWeight_Plan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVolume_Plan
        '
        Me.txtVolume_Plan.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtVolume_Plan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVolume_Plan.Location = New System.Drawing.Point(300, 31)
        Me.txtVolume_Plan.Name = "txtVolume_Plan"
        Me.txtVolume_Plan.ReadOnly = True
        Me.txtVolume_Plan.Size = New System.Drawing.Size(83, 20)
        Me.txtVolume_Plan.TabIndex = 292
        Me.txtVolume_Plan.Text = "0.0000"
        Me.txtVolume_Plan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOnTruck
        '
        Me.lblOnTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOnTruck.Location = New System.Drawing.Point(72, 57)
        Me.lblOnTruck.Name = "lblOnTruck"
        Me.lblOnTruck.Size = New System.Drawing.Size(114, 16)
        Me.lblOnTruck.TabIndex = 290
        Me.lblOnTruck.Text = "ปริมาณสินค้าบรรทุกอยู่แล้ว"
        Me.lblOnTruck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlan
        '
        Me.lblPlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPlan.Location = New System.Drawing.Point(72, 31)
        Me.lblPlan.Name = "lblPlan"
        Me.lblPlan.Size = New System.Drawing.Size(114, 16)
        Me.lblPlan.TabIndex = 289
        Me.lblPlan.Text = "ปริมาณสินค้าที่จัด"
        Me.lblPlan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimit
        '
        Me.lblLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLimit.Location = New System.Drawing.Point(95, 107)
        Me.lblLimit.Name = "lblLimit"
        Me.lblLimit.Size = New System.Drawing.Size(91, 17)
        Me.lblLimit.TabIndex = 288
        Me.lblLimit.Text = "พิกัดรถบรรทุกสูงสุด"
        Me.lblLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(10, 550)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 288
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(489, 550)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(110, 38)
        Me.btnExit.TabIndex = 289
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmTransportLoadDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 590)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbItem_OnTruck)
        Me.Controls.Add(Me.tbpOnTruck)
        Me.Name = "frmTransportLoadDoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "จัดสินค้าขึ้นรถ"
        Me.tbpOnTruck.ResumeLayout(False)
        Me.tbpTruck_Detail.ResumeLayout(False)
        Me.tbpTruck_Detail.PerformLayout()
        Me.tbpContainer_Detail.ResumeLayout(False)
        Me.tbpContainer_Detail.PerformLayout()
        Me.grbItem_OnTruck.ResumeLayout(False)
        Me.grbItem_OnTruck.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
