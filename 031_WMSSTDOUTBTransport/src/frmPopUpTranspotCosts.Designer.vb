<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUpTranspotCosts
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
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopUpTranspotCosts))
        Me.grdShippingCostsItem = New System.Windows.Forms.DataGridView
        Me.Col_ShippingCost_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Btn_GetCost = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Col_ShippingCostDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Total = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_CarWash = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_comment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportManifestItemCost_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkSpecialCase = New System.Windows.Forms.CheckBox
        Me.chkTransportPaid = New System.Windows.Forms.CheckBox
        Me.chkTransportCharged = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDriverPaidAmount = New System.Windows.Forms.TextBox
        Me.lblDriverPaidAmount = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSumPrice_Out = New System.Windows.Forms.TextBox
        Me.txtSumPrice_In = New System.Windows.Forms.TextBox
        Me.lblDocumentType = New System.Windows.Forms.Label
        Me.cboVehicleType = New System.Windows.Forms.ComboBox
        Me.cboTruckStaff = New System.Windows.Forms.ComboBox
        Me.cboDriver = New System.Windows.Forms.ComboBox
        Me.btnSearchDriver = New System.Windows.Forms.Button
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.btnDelDriver = New System.Windows.Forms.Button
        Me.btnSearchTruckStaff = New System.Windows.Forms.Button
        Me.btnDelTruckStaff = New System.Windows.Forms.Button
        Me.lblRefNo1 = New System.Windows.Forms.Label
        Me.txtRefNo1 = New System.Windows.Forms.TextBox
        Me.gbTaskInfo = New System.Windows.Forms.GroupBox
        Me.cboTransportJobType = New System.Windows.Forms.ComboBox
        Me.chkTransportToDC = New System.Windows.Forms.CheckBox
        Me.chkPickupReturnItem = New System.Windows.Forms.CheckBox
        Me.lblTransportJobType = New System.Windows.Forms.Label
        Me.chkContainerHaulage = New System.Windows.Forms.CheckBox
        Me.chkMultidrop = New System.Windows.Forms.CheckBox
        Me.txtTrip_Description = New System.Windows.Forms.TextBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblTripDesc = New System.Windows.Forms.Label
        Me.txtVehicleID = New System.Windows.Forms.TextBox
        Me.btnSeachSupplier = New System.Windows.Forms.Button
        Me.txtTransportManifest_No = New System.Windows.Forms.TextBox
        Me.lblVehicleID = New System.Windows.Forms.Label
        Me.cboDistributionCenter = New System.Windows.Forms.ComboBox
        Me.lblVehicleType = New System.Windows.Forms.Label
        Me.lblDistributionCenter = New System.Windows.Forms.Label
        Me.lblTransportManifestNo = New System.Windows.Forms.Label
        Me.cboTripSeq = New System.Windows.Forms.ComboBox
        Me.lblTripSeq = New System.Windows.Forms.Label
        Me.lblDriver = New System.Windows.Forms.Label
        Me.lblTailLicense_No = New System.Windows.Forms.Label
        Me.cboSubRoute = New System.Windows.Forms.ComboBox
        Me.txtlblTailLicense_No = New System.Windows.Forms.TextBox
        Me.lblTruckStaff = New System.Windows.Forms.Label
        Me.lblSO_Date = New System.Windows.Forms.Label
        Me.lblSubRoute = New System.Windows.Forms.Label
        Me.lblVehicleNo = New System.Windows.Forms.Label
        Me.cboRoute = New System.Windows.Forms.ComboBox
        Me.dtpTransportManifest_Date = New System.Windows.Forms.DateTimePicker
        Me.txtVehicleNo = New System.Windows.Forms.TextBox
        Me.lblRoute = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        CType(Me.grdShippingCostsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTaskInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdShippingCostsItem
        '
        Me.grdShippingCostsItem.AllowUserToDeleteRows = False
        Me.grdShippingCostsItem.AllowUserToResizeRows = False
        Me.grdShippingCostsItem.BackgroundColor = System.Drawing.Color.White
        Me.grdShippingCostsItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdShippingCostsItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_ShippingCost_ID, Me.Col_Btn_GetCost, Me.Col_ShippingCostDesc, Me.Col_Qty, Me.col_Price, Me.col_Total, Me.col_CarWash, Me.col_comment, Me.col_index, Me.col_TransportManifestItemCost_Index})
        Me.grdShippingCostsItem.Location = New System.Drawing.Point(12, 159)
        Me.grdShippingCostsItem.Name = "grdShippingCostsItem"
        Me.grdShippingCostsItem.RowHeadersVisible = False
        Me.grdShippingCostsItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdShippingCostsItem.Size = New System.Drawing.Size(849, 221)
        Me.grdShippingCostsItem.TabIndex = 18
        '
        'Col_ShippingCost_ID
        '
        Me.Col_ShippingCost_ID.DataPropertyName = "ShippingCosts_ID"
        Me.Col_ShippingCost_ID.HeaderText = "รหัสค่าใช้จ่าย"
        Me.Col_ShippingCost_ID.Name = "Col_ShippingCost_ID"
        Me.Col_ShippingCost_ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Btn_GetCost
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.NullValue = "..."
        Me.Col_Btn_GetCost.DefaultCellStyle = DataGridViewCellStyle20
        Me.Col_Btn_GetCost.HeaderText = ""
        Me.Col_Btn_GetCost.Name = "Col_Btn_GetCost"
        Me.Col_Btn_GetCost.Width = 25
        '
        'Col_ShippingCostDesc
        '
        Me.Col_ShippingCostDesc.DataPropertyName = "ShippingCosts_Name"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_ShippingCostDesc.DefaultCellStyle = DataGridViewCellStyle21
        Me.Col_ShippingCostDesc.FillWeight = 150.0!
        Me.Col_ShippingCostDesc.HeaderText = "รายละเอียด"
        Me.Col_ShippingCostDesc.Name = "Col_ShippingCostDesc"
        Me.Col_ShippingCostDesc.ReadOnly = True
        Me.Col_ShippingCostDesc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_ShippingCostDesc.Width = 200
        '
        'Col_Qty
        '
        DataGridViewCellStyle22.NullValue = "0"
        Me.Col_Qty.DefaultCellStyle = DataGridViewCellStyle22
        Me.Col_Qty.HeaderText = "จำนวน"
        Me.Col_Qty.Name = "Col_Qty"
        Me.Col_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Qty.Width = 120
        '
        'col_Price
        '
        Me.col_Price.DataPropertyName = "Price"
        Me.col_Price.HeaderText = "ราคา"
        Me.col_Price.Name = "col_Price"
        '
        'col_Total
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Total.DefaultCellStyle = DataGridViewCellStyle23
        Me.col_Total.HeaderText = "รวม"
        Me.col_Total.Name = "col_Total"
        Me.col_Total.ReadOnly = True
        '
        'col_CarWash
        '
        Me.col_CarWash.HeaderText = "พนักงานล้างรถ"
        Me.col_CarWash.Items.AddRange(New Object() {"- ไม่ระบุ -"})
        Me.col_CarWash.Name = "col_CarWash"
        '
        'col_comment
        '
        Me.col_comment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_comment.HeaderText = "หมายเหตุ"
        Me.col_comment.Name = "col_comment"
        '
        'col_index
        '
        Me.col_index.DataPropertyName = "ShippingCosts_Index"
        Me.col_index.HeaderText = "ShippingCost_Index"
        Me.col_index.Name = "col_index"
        Me.col_index.Visible = False
        '
        'col_TransportManifestItemCost_Index
        '
        Me.col_TransportManifestItemCost_Index.HeaderText = "TransportManifestItemCost_Index"
        Me.col_TransportManifestItemCost_Index.Name = "col_TransportManifestItemCost_Index"
        Me.col_TransportManifestItemCost_Index.Visible = False
        '
        'chkSpecialCase
        '
        Me.chkSpecialCase.AutoSize = True
        Me.chkSpecialCase.Location = New System.Drawing.Point(596, 156)
        Me.chkSpecialCase.Name = "chkSpecialCase"
        Me.chkSpecialCase.Size = New System.Drawing.Size(88, 17)
        Me.chkSpecialCase.TabIndex = 353
        Me.chkSpecialCase.Text = "Special Case"
        Me.chkSpecialCase.UseVisualStyleBackColor = True
        Me.chkSpecialCase.Visible = False
        '
        'chkTransportPaid
        '
        Me.chkTransportPaid.AutoSize = True
        Me.chkTransportPaid.Location = New System.Drawing.Point(773, 136)
        Me.chkTransportPaid.Name = "chkTransportPaid"
        Me.chkTransportPaid.Size = New System.Drawing.Size(76, 17)
        Me.chkTransportPaid.TabIndex = 352
        Me.chkTransportPaid.Text = "คิดเงินจ่าย"
        Me.chkTransportPaid.UseVisualStyleBackColor = True
        Me.chkTransportPaid.Visible = False
        '
        'chkTransportCharged
        '
        Me.chkTransportCharged.AutoSize = True
        Me.chkTransportCharged.Location = New System.Drawing.Point(596, 135)
        Me.chkTransportCharged.Name = "chkTransportCharged"
        Me.chkTransportCharged.Size = New System.Drawing.Size(71, 17)
        Me.chkTransportCharged.TabIndex = 352
        Me.chkTransportCharged.Text = "คิดเงินรับ"
        Me.chkTransportCharged.UseVisualStyleBackColor = True
        Me.chkTransportCharged.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(923, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 351
        Me.Label2.Text = "บาท"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'txtDriverPaidAmount
        '
        Me.txtDriverPaidAmount.Location = New System.Drawing.Point(855, 156)
        Me.txtDriverPaidAmount.Name = "txtDriverPaidAmount"
        Me.txtDriverPaidAmount.Size = New System.Drawing.Size(60, 20)
        Me.txtDriverPaidAmount.TabIndex = 350
        Me.txtDriverPaidAmount.Text = "0"
        Me.txtDriverPaidAmount.Visible = False
        '
        'lblDriverPaidAmount
        '
        Me.lblDriverPaidAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDriverPaidAmount.Location = New System.Drawing.Point(739, 158)
        Me.lblDriverPaidAmount.Name = "lblDriverPaidAmount"
        Me.lblDriverPaidAmount.Size = New System.Drawing.Size(110, 16)
        Me.lblDriverPaidAmount.TabIndex = 349
        Me.lblDriverPaidAmount.Text = "หักเงินคนขับ"
        Me.lblDriverPaidAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDriverPaidAmount.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(923, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 348
        Me.Label4.Text = "บาท"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(736, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 347
        Me.Label3.Text = "บาท"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'txtSumPrice_Out
        '
        Me.txtSumPrice_Out.Location = New System.Drawing.Point(855, 134)
        Me.txtSumPrice_Out.Name = "txtSumPrice_Out"
        Me.txtSumPrice_Out.Size = New System.Drawing.Size(60, 20)
        Me.txtSumPrice_Out.TabIndex = 345
        Me.txtSumPrice_Out.Text = "0"
        Me.txtSumPrice_Out.Visible = False
        '
        'txtSumPrice_In
        '
        Me.txtSumPrice_In.Location = New System.Drawing.Point(670, 134)
        Me.txtSumPrice_In.Name = "txtSumPrice_In"
        Me.txtSumPrice_In.Size = New System.Drawing.Size(60, 20)
        Me.txtSumPrice_In.TabIndex = 343
        Me.txtSumPrice_In.Text = "0"
        Me.txtSumPrice_In.Visible = False
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.Location = New System.Drawing.Point(15, 152)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(91, 17)
        Me.lblDocumentType.TabIndex = 341
        Me.lblDocumentType.Text = "ประเภทใบคุมรถ"
        Me.lblDocumentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboVehicleType
        '
        Me.cboVehicleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVehicleType.FormattingEnabled = True
        Me.cboVehicleType.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboVehicleType.Location = New System.Drawing.Point(428, 30)
        Me.cboVehicleType.Name = "cboVehicleType"
        Me.cboVehicleType.Size = New System.Drawing.Size(154, 21)
        Me.cboVehicleType.TabIndex = 340
        '
        'cboTruckStaff
        '
        Me.cboTruckStaff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTruckStaff.FormattingEnabled = True
        Me.cboTruckStaff.Location = New System.Drawing.Point(113, 103)
        Me.cboTruckStaff.Name = "cboTruckStaff"
        Me.cboTruckStaff.Size = New System.Drawing.Size(164, 21)
        Me.cboTruckStaff.TabIndex = 339
        '
        'cboDriver
        '
        Me.cboDriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDriver.FormattingEnabled = True
        Me.cboDriver.Location = New System.Drawing.Point(113, 79)
        Me.cboDriver.Name = "cboDriver"
        Me.cboDriver.Size = New System.Drawing.Size(164, 21)
        Me.cboDriver.TabIndex = 338
        '
        'btnSearchDriver
        '
        Me.btnSearchDriver.Location = New System.Drawing.Point(283, 79)
        Me.btnSearchDriver.Name = "btnSearchDriver"
        Me.btnSearchDriver.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchDriver.TabIndex = 334
        Me.btnSearchDriver.Text = "..."
        Me.btnSearchDriver.UseVisualStyleBackColor = True
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(113, 151)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(165, 21)
        Me.cboDocumentType.TabIndex = 342
        '
        'btnDelDriver
        '
        Me.btnDelDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDelDriver.Location = New System.Drawing.Point(312, 79)
        Me.btnDelDriver.Name = "btnDelDriver"
        Me.btnDelDriver.Size = New System.Drawing.Size(24, 23)
        Me.btnDelDriver.TabIndex = 335
        Me.btnDelDriver.Text = "-"
        Me.btnDelDriver.UseVisualStyleBackColor = True
        '
        'btnSearchTruckStaff
        '
        Me.btnSearchTruckStaff.Location = New System.Drawing.Point(283, 103)
        Me.btnSearchTruckStaff.Name = "btnSearchTruckStaff"
        Me.btnSearchTruckStaff.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchTruckStaff.TabIndex = 336
        Me.btnSearchTruckStaff.Text = "..."
        Me.btnSearchTruckStaff.UseVisualStyleBackColor = True
        '
        'btnDelTruckStaff
        '
        Me.btnDelTruckStaff.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDelTruckStaff.Location = New System.Drawing.Point(312, 103)
        Me.btnDelTruckStaff.Name = "btnDelTruckStaff"
        Me.btnDelTruckStaff.Size = New System.Drawing.Size(24, 23)
        Me.btnDelTruckStaff.TabIndex = 337
        Me.btnDelTruckStaff.Text = "-"
        Me.btnDelTruckStaff.UseVisualStyleBackColor = True
        '
        'lblRefNo1
        '
        Me.lblRefNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRefNo1.Location = New System.Drawing.Point(312, 156)
        Me.lblRefNo1.Name = "lblRefNo1"
        Me.lblRefNo1.Size = New System.Drawing.Size(113, 16)
        Me.lblRefNo1.TabIndex = 330
        Me.lblRefNo1.Text = "เลขที่เอกสารอ้างอิง"
        Me.lblRefNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRefNo1
        '
        Me.txtRefNo1.Location = New System.Drawing.Point(428, 155)
        Me.txtRefNo1.Name = "txtRefNo1"
        Me.txtRefNo1.Size = New System.Drawing.Size(154, 20)
        Me.txtRefNo1.TabIndex = 329
        '
        'gbTaskInfo
        '
        Me.gbTaskInfo.Controls.Add(Me.cboTransportJobType)
        Me.gbTaskInfo.Controls.Add(Me.chkTransportToDC)
        Me.gbTaskInfo.Controls.Add(Me.chkPickupReturnItem)
        Me.gbTaskInfo.Controls.Add(Me.lblTransportJobType)
        Me.gbTaskInfo.Controls.Add(Me.chkContainerHaulage)
        Me.gbTaskInfo.Controls.Add(Me.chkMultidrop)
        Me.gbTaskInfo.Controls.Add(Me.txtTrip_Description)
        Me.gbTaskInfo.Controls.Add(Me.txtStatus)
        Me.gbTaskInfo.Controls.Add(Me.lblStatus)
        Me.gbTaskInfo.Controls.Add(Me.lblTripDesc)
        Me.gbTaskInfo.Location = New System.Drawing.Point(596, 3)
        Me.gbTaskInfo.Name = "gbTaskInfo"
        Me.gbTaskInfo.Size = New System.Drawing.Size(354, 130)
        Me.gbTaskInfo.TabIndex = 328
        Me.gbTaskInfo.TabStop = False
        Me.gbTaskInfo.Text = "รายละเอียดงาน"
        '
        'cboTransportJobType
        '
        Me.cboTransportJobType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransportJobType.FormattingEnabled = True
        Me.cboTransportJobType.Location = New System.Drawing.Point(93, 18)
        Me.cboTransportJobType.Name = "cboTransportJobType"
        Me.cboTransportJobType.Size = New System.Drawing.Size(162, 21)
        Me.cboTransportJobType.TabIndex = 293
        '
        'chkTransportToDC
        '
        Me.chkTransportToDC.AutoSize = True
        Me.chkTransportToDC.Location = New System.Drawing.Point(202, 65)
        Me.chkTransportToDC.Name = "chkTransportToDC"
        Me.chkTransportToDC.Size = New System.Drawing.Size(122, 17)
        Me.chkTransportToDC.TabIndex = 325
        Me.chkTransportToDC.Text = "ส่งศูนย์กระจายสินค้า"
        Me.chkTransportToDC.UseVisualStyleBackColor = True
        '
        'chkPickupReturnItem
        '
        Me.chkPickupReturnItem.AutoSize = True
        Me.chkPickupReturnItem.Location = New System.Drawing.Point(31, 65)
        Me.chkPickupReturnItem.Name = "chkPickupReturnItem"
        Me.chkPickupReturnItem.Size = New System.Drawing.Size(140, 17)
        Me.chkPickupReturnItem.TabIndex = 320
        Me.chkPickupReturnItem.Text = "รับสินค้าคืนจากปลายทาง"
        Me.chkPickupReturnItem.UseVisualStyleBackColor = True
        '
        'lblTransportJobType
        '
        Me.lblTransportJobType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportJobType.Location = New System.Drawing.Point(16, 18)
        Me.lblTransportJobType.Name = "lblTransportJobType"
        Me.lblTransportJobType.Size = New System.Drawing.Size(73, 18)
        Me.lblTransportJobType.TabIndex = 297
        Me.lblTransportJobType.Text = "ประเภทงาน"
        Me.lblTransportJobType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkContainerHaulage
        '
        Me.chkContainerHaulage.AutoSize = True
        Me.chkContainerHaulage.Location = New System.Drawing.Point(202, 47)
        Me.chkContainerHaulage.Name = "chkContainerHaulage"
        Me.chkContainerHaulage.Size = New System.Drawing.Size(117, 17)
        Me.chkContainerHaulage.TabIndex = 319
        Me.chkContainerHaulage.Text = "งานตู้คอนเทนเนอร์"
        Me.chkContainerHaulage.UseVisualStyleBackColor = True
        '
        'chkMultidrop
        '
        Me.chkMultidrop.AutoSize = True
        Me.chkMultidrop.Checked = True
        Me.chkMultidrop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMultidrop.Location = New System.Drawing.Point(31, 45)
        Me.chkMultidrop.Name = "chkMultidrop"
        Me.chkMultidrop.Size = New System.Drawing.Size(126, 17)
        Me.chkMultidrop.TabIndex = 326
        Me.chkMultidrop.Text = "ส่งหลายจุดใน 1 เที่ยว"
        Me.chkMultidrop.UseVisualStyleBackColor = True
        '
        'txtTrip_Description
        '
        Me.txtTrip_Description.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrip_Description.Location = New System.Drawing.Point(93, 92)
        Me.txtTrip_Description.Multiline = True
        Me.txtTrip_Description.Name = "txtTrip_Description"
        Me.txtTrip_Description.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrip_Description.Size = New System.Drawing.Size(235, 28)
        Me.txtTrip_Description.TabIndex = 321
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStatus.Location = New System.Drawing.Point(149, 132)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(133, 20)
        Me.txtStatus.TabIndex = 333
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(52, 127)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(92, 19)
        Me.lblStatus.TabIndex = 332
        Me.lblStatus.Text = "สถานะ"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTripDesc
        '
        Me.lblTripDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTripDesc.Location = New System.Drawing.Point(6, 86)
        Me.lblTripDesc.Name = "lblTripDesc"
        Me.lblTripDesc.Size = New System.Drawing.Size(81, 32)
        Me.lblTripDesc.TabIndex = 322
        Me.lblTripDesc.Text = "หมายเหตุ"
        Me.lblTripDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVehicleID
        '
        Me.txtVehicleID.Location = New System.Drawing.Point(113, 32)
        Me.txtVehicleID.Name = "txtVehicleID"
        Me.txtVehicleID.ReadOnly = True
        Me.txtVehicleID.Size = New System.Drawing.Size(164, 20)
        Me.txtVehicleID.TabIndex = 298
        '
        'btnSeachSupplier
        '
        Me.btnSeachSupplier.Location = New System.Drawing.Point(283, 32)
        Me.btnSeachSupplier.Name = "btnSeachSupplier"
        Me.btnSeachSupplier.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSupplier.TabIndex = 292
        Me.btnSeachSupplier.Text = "..."
        Me.btnSeachSupplier.UseVisualStyleBackColor = True
        '
        'txtTransportManifest_No
        '
        Me.txtTransportManifest_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtTransportManifest_No.Location = New System.Drawing.Point(113, 9)
        Me.txtTransportManifest_No.Name = "txtTransportManifest_No"
        Me.txtTransportManifest_No.Size = New System.Drawing.Size(164, 20)
        Me.txtTransportManifest_No.TabIndex = 327
        '
        'lblVehicleID
        '
        Me.lblVehicleID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleID.Location = New System.Drawing.Point(23, 35)
        Me.lblVehicleID.Name = "lblVehicleID"
        Me.lblVehicleID.Size = New System.Drawing.Size(87, 13)
        Me.lblVehicleID.TabIndex = 296
        Me.lblVehicleID.Text = "หมายเลขรถ"
        Me.lblVehicleID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDistributionCenter
        '
        Me.cboDistributionCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistributionCenter.FormattingEnabled = True
        Me.cboDistributionCenter.Location = New System.Drawing.Point(428, 129)
        Me.cboDistributionCenter.Name = "cboDistributionCenter"
        Me.cboDistributionCenter.Size = New System.Drawing.Size(154, 21)
        Me.cboDistributionCenter.TabIndex = 323
        '
        'lblVehicleType
        '
        Me.lblVehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleType.Location = New System.Drawing.Point(346, 32)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(79, 19)
        Me.lblVehicleType.TabIndex = 301
        Me.lblVehicleType.Text = "ประเภทรถ"
        Me.lblVehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDistributionCenter
        '
        Me.lblDistributionCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDistributionCenter.Location = New System.Drawing.Point(334, 129)
        Me.lblDistributionCenter.Name = "lblDistributionCenter"
        Me.lblDistributionCenter.Size = New System.Drawing.Size(91, 18)
        Me.lblDistributionCenter.TabIndex = 324
        Me.lblDistributionCenter.Text = "ส่งศูนย์กระจาย"
        Me.lblDistributionCenter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTransportManifestNo
        '
        Me.lblTransportManifestNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportManifestNo.Location = New System.Drawing.Point(15, 12)
        Me.lblTransportManifestNo.Name = "lblTransportManifestNo"
        Me.lblTransportManifestNo.Size = New System.Drawing.Size(95, 13)
        Me.lblTransportManifestNo.TabIndex = 295
        Me.lblTransportManifestNo.Text = "เลขที่ใบคุมรถ"
        Me.lblTransportManifestNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTripSeq
        '
        Me.cboTripSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTripSeq.FormattingEnabled = True
        Me.cboTripSeq.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboTripSeq.Location = New System.Drawing.Point(113, 127)
        Me.cboTripSeq.Name = "cboTripSeq"
        Me.cboTripSeq.Size = New System.Drawing.Size(164, 21)
        Me.cboTripSeq.TabIndex = 317
        '
        'lblTripSeq
        '
        Me.lblTripSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTripSeq.Location = New System.Drawing.Point(46, 129)
        Me.lblTripSeq.Name = "lblTripSeq"
        Me.lblTripSeq.Size = New System.Drawing.Size(64, 17)
        Me.lblTripSeq.TabIndex = 318
        Me.lblTripSeq.Text = "รอบที่"
        Me.lblTripSeq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDriver
        '
        Me.lblDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDriver.Location = New System.Drawing.Point(23, 83)
        Me.lblDriver.Name = "lblDriver"
        Me.lblDriver.Size = New System.Drawing.Size(87, 13)
        Me.lblDriver.TabIndex = 307
        Me.lblDriver.Text = "พนักงานขับรถ"
        Me.lblDriver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTailLicense_No
        '
        Me.lblTailLicense_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTailLicense_No.Location = New System.Drawing.Point(331, 54)
        Me.lblTailLicense_No.Name = "lblTailLicense_No"
        Me.lblTailLicense_No.Size = New System.Drawing.Size(92, 19)
        Me.lblTailLicense_No.TabIndex = 304
        Me.lblTailLicense_No.Text = "ทะเบียนรถ (หาง)"
        Me.lblTailLicense_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSubRoute
        '
        Me.cboSubRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubRoute.FormattingEnabled = True
        Me.cboSubRoute.Location = New System.Drawing.Point(428, 104)
        Me.cboSubRoute.Name = "cboSubRoute"
        Me.cboSubRoute.Size = New System.Drawing.Size(154, 21)
        Me.cboSubRoute.TabIndex = 314
        '
        'txtlblTailLicense_No
        '
        Me.txtlblTailLicense_No.Location = New System.Drawing.Point(428, 54)
        Me.txtlblTailLicense_No.Name = "txtlblTailLicense_No"
        Me.txtlblTailLicense_No.Size = New System.Drawing.Size(154, 20)
        Me.txtlblTailLicense_No.TabIndex = 303
        '
        'lblTruckStaff
        '
        Me.lblTruckStaff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTruckStaff.Location = New System.Drawing.Point(23, 107)
        Me.lblTruckStaff.Name = "lblTruckStaff"
        Me.lblTruckStaff.Size = New System.Drawing.Size(87, 13)
        Me.lblTruckStaff.TabIndex = 311
        Me.lblTruckStaff.Text = "เด็กรถ"
        Me.lblTruckStaff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSO_Date
        '
        Me.lblSO_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSO_Date.Location = New System.Drawing.Point(345, 12)
        Me.lblSO_Date.Name = "lblSO_Date"
        Me.lblSO_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblSO_Date.TabIndex = 294
        Me.lblSO_Date.Text = "วันที่จัดสินค้า"
        Me.lblSO_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSubRoute
        '
        Me.lblSubRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSubRoute.Location = New System.Drawing.Point(351, 106)
        Me.lblSubRoute.Name = "lblSubRoute"
        Me.lblSubRoute.Size = New System.Drawing.Size(76, 15)
        Me.lblSubRoute.TabIndex = 315
        Me.lblSubRoute.Text = "เส้นทางย่อย"
        Me.lblSubRoute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVehicleNo
        '
        Me.lblVehicleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleNo.Location = New System.Drawing.Point(24, 56)
        Me.lblVehicleNo.Name = "lblVehicleNo"
        Me.lblVehicleNo.Size = New System.Drawing.Size(83, 16)
        Me.lblVehicleNo.TabIndex = 300
        Me.lblVehicleNo.Text = "ทะเบียนรถ (หัว)"
        Me.lblVehicleNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboRoute
        '
        Me.cboRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoute.FormattingEnabled = True
        Me.cboRoute.Location = New System.Drawing.Point(428, 79)
        Me.cboRoute.Name = "cboRoute"
        Me.cboRoute.Size = New System.Drawing.Size(154, 21)
        Me.cboRoute.TabIndex = 313
        '
        'dtpTransportManifest_Date
        '
        Me.dtpTransportManifest_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpTransportManifest_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTransportManifest_Date.Location = New System.Drawing.Point(428, 8)
        Me.dtpTransportManifest_Date.Name = "dtpTransportManifest_Date"
        Me.dtpTransportManifest_Date.Size = New System.Drawing.Size(154, 20)
        Me.dtpTransportManifest_Date.TabIndex = 291
        '
        'txtVehicleNo
        '
        Me.txtVehicleNo.Location = New System.Drawing.Point(113, 55)
        Me.txtVehicleNo.Name = "txtVehicleNo"
        Me.txtVehicleNo.Size = New System.Drawing.Size(164, 20)
        Me.txtVehicleNo.TabIndex = 299
        '
        'lblRoute
        '
        Me.lblRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRoute.Location = New System.Drawing.Point(348, 80)
        Me.lblRoute.Name = "lblRoute"
        Me.lblRoute.Size = New System.Drawing.Size(79, 16)
        Me.lblRoute.TabIndex = 316
        Me.lblRoute.Text = "เส้นทางหลัก"
        Me.lblRoute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(324, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 17)
        Me.Label8.TabIndex = 386
        Me.Label8.Text = "ประเภทใบคุมรถ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.ComboBox1.Location = New System.Drawing.Point(422, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox1.TabIndex = 385
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(107, 108)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(164, 21)
        Me.ComboBox2.TabIndex = 384
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(107, 84)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(164, 21)
        Me.ComboBox3.TabIndex = 383
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(277, 84)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 23)
        Me.Button2.TabIndex = 379
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(422, 131)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox4.TabIndex = 387
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button3.Location = New System.Drawing.Point(306, 84)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 23)
        Me.Button3.TabIndex = 380
        Me.Button3.Text = "-"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(277, 108)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 23)
        Me.Button4.TabIndex = 381
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button5.Location = New System.Drawing.Point(306, 108)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 23)
        Me.Button5.TabIndex = 382
        Me.Button5.Text = "-"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(306, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 16)
        Me.Label9.TabIndex = 378
        Me.Label9.Text = "เลขที่เอกสารอ้างอิง"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(422, 108)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(154, 20)
        Me.TextBox4.TabIndex = 377
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(107, 37)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(164, 20)
        Me.TextBox7.TabIndex = 359
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(277, 37)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 23)
        Me.Button6.TabIndex = 355
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox8.Location = New System.Drawing.Point(107, 14)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(164, 20)
        Me.TextBox8.TabIndex = 375
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(17, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 13)
        Me.Label13.TabIndex = 358
        Me.Label13.Text = "หมายเลขรถ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(340, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 19)
        Me.Label14.TabIndex = 362
        Me.Label14.Text = "ประเภทรถ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(9, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.TabIndex = 357
        Me.Label16.Text = "เลขที่ใบคุมรถ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.ComboBox7.Location = New System.Drawing.Point(107, 132)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(164, 21)
        Me.ComboBox7.TabIndex = 371
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(40, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 17)
        Me.Label17.TabIndex = 372
        Me.Label17.Text = "รอบที่"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(17, 88)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 13)
        Me.Label18.TabIndex = 365
        Me.Label18.Text = "พนักงานขับรถ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(325, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, 19)
        Me.Label19.TabIndex = 364
        Me.Label19.Text = "ทะเบียนรถ (หาง)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(422, 59)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(154, 20)
        Me.TextBox9.TabIndex = 363
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(17, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 13)
        Me.Label20.TabIndex = 366
        Me.Label20.Text = "เด็กรถ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(339, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 13)
        Me.Label21.TabIndex = 356
        Me.Label21.Text = "วันที่จัดสินค้า"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.Location = New System.Drawing.Point(18, 61)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 16)
        Me.Label23.TabIndex = 361
        Me.Label23.Text = "ทะเบียนรถ (หัว)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(422, 84)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox9.TabIndex = 367
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(422, 13)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(154, 20)
        Me.DateTimePicker1.TabIndex = 354
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(107, 60)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(164, 20)
        Me.TextBox10.TabIndex = 360
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.Location = New System.Drawing.Point(342, 85)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 16)
        Me.Label24.TabIndex = 370
        Me.Label24.Text = "เส้นทางหลัก"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(130, 386)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit.TabIndex = 391
        Me.btnEdit.Text = "แก้ไขรายการ"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(242, 386)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 390
        Me.btnCancel.Text = "ยกเลิก       "
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(17, 386)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 388
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(751, 386)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(110, 38)
        Me.btnExit.TabIndex = 389
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmPopUpTranspotCosts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 440)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.grdShippingCostsItem)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopUpTranspotCosts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ค่าใช้จ่ายขนส่ง"
        CType(Me.grdShippingCostsItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTaskInfo.ResumeLayout(False)
        Me.gbTaskInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdShippingCostsItem As System.Windows.Forms.DataGridView
    Friend WithEvents Col_ShippingCost_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Btn_GetCost As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Col_ShippingCostDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CarWash As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_comment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifestItemCost_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkSpecialCase As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportPaid As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportCharged As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDriverPaidAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblDriverPaidAmount As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSumPrice_Out As System.Windows.Forms.TextBox
    Friend WithEvents txtSumPrice_In As System.Windows.Forms.TextBox
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents cboVehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents cboTruckStaff As System.Windows.Forms.ComboBox
    Friend WithEvents cboDriver As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearchDriver As System.Windows.Forms.Button
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelDriver As System.Windows.Forms.Button
    Friend WithEvents btnSearchTruckStaff As System.Windows.Forms.Button
    Friend WithEvents btnDelTruckStaff As System.Windows.Forms.Button
    Friend WithEvents lblRefNo1 As System.Windows.Forms.Label
    Friend WithEvents txtRefNo1 As System.Windows.Forms.TextBox
    Friend WithEvents gbTaskInfo As System.Windows.Forms.GroupBox
    Friend WithEvents cboTransportJobType As System.Windows.Forms.ComboBox
    Friend WithEvents chkTransportToDC As System.Windows.Forms.CheckBox
    Friend WithEvents chkPickupReturnItem As System.Windows.Forms.CheckBox
    Friend WithEvents lblTransportJobType As System.Windows.Forms.Label
    Friend WithEvents chkContainerHaulage As System.Windows.Forms.CheckBox
    Friend WithEvents chkMultidrop As System.Windows.Forms.CheckBox
    Friend WithEvents txtTrip_Description As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblTripDesc As System.Windows.Forms.Label
    Friend WithEvents txtVehicleID As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachSupplier As System.Windows.Forms.Button
    Friend WithEvents txtTransportManifest_No As System.Windows.Forms.TextBox
    Friend WithEvents lblVehicleID As System.Windows.Forms.Label
    Friend WithEvents cboDistributionCenter As System.Windows.Forms.ComboBox
    Friend WithEvents lblVehicleType As System.Windows.Forms.Label
    Friend WithEvents lblDistributionCenter As System.Windows.Forms.Label
    Friend WithEvents lblTransportManifestNo As System.Windows.Forms.Label
    Friend WithEvents cboTripSeq As System.Windows.Forms.ComboBox
    Friend WithEvents lblTripSeq As System.Windows.Forms.Label
    Friend WithEvents lblDriver As System.Windows.Forms.Label
    Friend WithEvents lblTailLicense_No As System.Windows.Forms.Label
    Friend WithEvents cboSubRoute As System.Windows.Forms.ComboBox
    Friend WithEvents txtlblTailLicense_No As System.Windows.Forms.TextBox
    Friend WithEvents lblTruckStaff As System.Windows.Forms.Label
    Friend WithEvents lblSO_Date As System.Windows.Forms.Label
    Friend WithEvents lblSubRoute As System.Windows.Forms.Label
    Friend WithEvents lblVehicleNo As System.Windows.Forms.Label
    Friend WithEvents cboRoute As System.Windows.Forms.ComboBox
    Friend WithEvents dtpTransportManifest_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtVehicleNo As System.Windows.Forms.TextBox
    Friend WithEvents lblRoute As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Public WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
