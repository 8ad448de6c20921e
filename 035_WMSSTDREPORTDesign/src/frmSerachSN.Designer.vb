<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSerachSN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSerachSN))
        Me.gbConditionSearch = New System.Windows.Forms.GroupBox()
        Me.cboProducttype = New System.Windows.Forms.ComboBox()
        Me.chkProductType = New System.Windows.Forms.CheckBox()
        Me.btnSku_Popup = New System.Windows.Forms.Button()
        Me.txtSku_Name = New System.Windows.Forms.TextBox()
        Me.txtSKU_ID = New System.Windows.Forms.TextBox()
        Me.chkSN = New System.Windows.Forms.CheckBox()
        Me.chkSalesOrder = New System.Windows.Forms.CheckBox()
        Me.chkSku = New System.Windows.Forms.CheckBox()
        Me.txtSalesOrder = New System.Windows.Forms.TextBox()
        Me.txtSN = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnCustomer_shipping = New System.Windows.Forms.Button()
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox()
        Me.txtConsignee_Id = New System.Windows.Forms.TextBox()
        Me.chkCustomer_Shipping_Index = New System.Windows.Forms.CheckBox()
        Me.chkCustomer = New System.Windows.Forms.CheckBox()
        Me.btnSeachCustomer = New System.Windows.Forms.Button()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.txtCustomerID = New System.Windows.Forms.TextBox()
        Me.gbItemIn = New System.Windows.Forms.GroupBox()
        Me.grdSNItem = New System.Windows.Forms.DataGridView()
        Me.Col_SalesOrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Company_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Employee_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Truck_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Time_DocTripConfirmed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.lbCountRows = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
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
        Me.gbConditionSearch.SuspendLayout()
        Me.gbItemIn.SuspendLayout()
        CType(Me.grdSNItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbConditionSearch
        '
        Me.gbConditionSearch.Controls.Add(Me.cboProducttype)
        Me.gbConditionSearch.Controls.Add(Me.chkProductType)
        Me.gbConditionSearch.Controls.Add(Me.btnSku_Popup)
        Me.gbConditionSearch.Controls.Add(Me.txtSku_Name)
        Me.gbConditionSearch.Controls.Add(Me.txtSKU_ID)
        Me.gbConditionSearch.Controls.Add(Me.chkSN)
        Me.gbConditionSearch.Controls.Add(Me.chkSalesOrder)
        Me.gbConditionSearch.Controls.Add(Me.chkSku)
        Me.gbConditionSearch.Controls.Add(Me.txtSalesOrder)
        Me.gbConditionSearch.Controls.Add(Me.txtSN)
        Me.gbConditionSearch.Controls.Add(Me.btnSearch)
        Me.gbConditionSearch.Controls.Add(Me.btnCustomer_shipping)
        Me.gbConditionSearch.Controls.Add(Me.txtConsignee_Name)
        Me.gbConditionSearch.Controls.Add(Me.txtConsignee_Id)
        Me.gbConditionSearch.Controls.Add(Me.chkCustomer_Shipping_Index)
        Me.gbConditionSearch.Controls.Add(Me.chkCustomer)
        Me.gbConditionSearch.Controls.Add(Me.btnSeachCustomer)
        Me.gbConditionSearch.Controls.Add(Me.txtCustomer_Name)
        Me.gbConditionSearch.Controls.Add(Me.txtCustomerID)
        Me.gbConditionSearch.Location = New System.Drawing.Point(6, 2)
        Me.gbConditionSearch.Name = "gbConditionSearch"
        Me.gbConditionSearch.Size = New System.Drawing.Size(856, 100)
        Me.gbConditionSearch.TabIndex = 2
        Me.gbConditionSearch.TabStop = False
        Me.gbConditionSearch.Text = "เงื่อนไขการค้นหา"
        '
        'cboProducttype
        '
        Me.cboProducttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProducttype.FormattingEnabled = True
        Me.cboProducttype.Location = New System.Drawing.Point(107, 71)
        Me.cboProducttype.Name = "cboProducttype"
        Me.cboProducttype.Size = New System.Drawing.Size(191, 21)
        Me.cboProducttype.TabIndex = 52
        '
        'chkProductType
        '
        Me.chkProductType.AutoSize = True
        Me.chkProductType.Location = New System.Drawing.Point(9, 69)
        Me.chkProductType.Name = "chkProductType"
        Me.chkProductType.Size = New System.Drawing.Size(89, 17)
        Me.chkProductType.TabIndex = 51
        Me.chkProductType.Text = "ประเภทสินค้า"
        Me.chkProductType.UseVisualStyleBackColor = True
        '
        'btnSku_Popup
        '
        Me.btnSku_Popup.Enabled = False
        Me.btnSku_Popup.Location = New System.Drawing.Point(496, 19)
        Me.btnSku_Popup.Name = "btnSku_Popup"
        Me.btnSku_Popup.Size = New System.Drawing.Size(24, 23)
        Me.btnSku_Popup.TabIndex = 49
        Me.btnSku_Popup.Text = "..."
        Me.btnSku_Popup.UseVisualStyleBackColor = True
        '
        'txtSku_Name
        '
        Me.txtSku_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Name.Location = New System.Drawing.Point(524, 19)
        Me.txtSku_Name.MaxLength = 100
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.ReadOnly = True
        Me.txtSku_Name.Size = New System.Drawing.Size(172, 20)
        Me.txtSku_Name.TabIndex = 50
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSKU_ID.Location = New System.Drawing.Point(395, 19)
        Me.txtSKU_ID.MaxLength = 50
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(99, 20)
        Me.txtSKU_ID.TabIndex = 48
        '
        'chkSN
        '
        Me.chkSN.AutoSize = True
        Me.chkSN.Location = New System.Drawing.Point(9, 21)
        Me.chkSN.Name = "chkSN"
        Me.chkSN.Size = New System.Drawing.Size(92, 17)
        Me.chkSN.TabIndex = 44
        Me.chkSN.Text = "หมายเลข S/N"
        Me.chkSN.UseVisualStyleBackColor = True
        '
        'chkSalesOrder
        '
        Me.chkSalesOrder.AutoSize = True
        Me.chkSalesOrder.Location = New System.Drawing.Point(9, 45)
        Me.chkSalesOrder.Name = "chkSalesOrder"
        Me.chkSalesOrder.Size = New System.Drawing.Size(92, 17)
        Me.chkSalesOrder.TabIndex = 42
        Me.chkSalesOrder.Text = "เลขที่ใบสั่งขาย"
        Me.chkSalesOrder.UseVisualStyleBackColor = True
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(310, 19)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(48, 17)
        Me.chkSku.TabIndex = 47
        Me.chkSku.Text = "SKU"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'txtSalesOrder
        '
        Me.txtSalesOrder.BackColor = System.Drawing.Color.White
        Me.txtSalesOrder.Enabled = False
        Me.txtSalesOrder.Location = New System.Drawing.Point(107, 45)
        Me.txtSalesOrder.Name = "txtSalesOrder"
        Me.txtSalesOrder.Size = New System.Drawing.Size(191, 20)
        Me.txtSalesOrder.TabIndex = 43
        '
        'txtSN
        '
        Me.txtSN.BackColor = System.Drawing.Color.White
        Me.txtSN.Enabled = False
        Me.txtSN.Location = New System.Drawing.Point(107, 19)
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(191, 20)
        Me.txtSN.TabIndex = 40
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(709, 29)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(141, 47)
        Me.btnSearch.TabIndex = 33
        Me.btnSearch.Text = "   ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnCustomer_shipping
        '
        Me.btnCustomer_shipping.Enabled = False
        Me.btnCustomer_shipping.Location = New System.Drawing.Point(496, 74)
        Me.btnCustomer_shipping.Name = "btnCustomer_shipping"
        Me.btnCustomer_shipping.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer_shipping.TabIndex = 37
        Me.btnCustomer_shipping.Text = "..."
        Me.btnCustomer_shipping.UseVisualStyleBackColor = True
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Name.Location = New System.Drawing.Point(524, 74)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(172, 20)
        Me.txtConsignee_Name.TabIndex = 38
        '
        'txtConsignee_Id
        '
        Me.txtConsignee_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Id.Location = New System.Drawing.Point(395, 74)
        Me.txtConsignee_Id.Name = "txtConsignee_Id"
        Me.txtConsignee_Id.ReadOnly = True
        Me.txtConsignee_Id.Size = New System.Drawing.Size(99, 20)
        Me.txtConsignee_Id.TabIndex = 36
        '
        'chkCustomer_Shipping_Index
        '
        Me.chkCustomer_Shipping_Index.AutoSize = True
        Me.chkCustomer_Shipping_Index.Location = New System.Drawing.Point(310, 74)
        Me.chkCustomer_Shipping_Index.Name = "chkCustomer_Shipping_Index"
        Me.chkCustomer_Shipping_Index.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer_Shipping_Index.TabIndex = 4
        Me.chkCustomer_Shipping_Index.Text = "ลูกค้า"
        Me.chkCustomer_Shipping_Index.UseVisualStyleBackColor = True
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Checked = True
        Me.chkCustomer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomer.Location = New System.Drawing.Point(310, 45)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(85, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "เจ้าของสินค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(496, 45)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(524, 45)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(172, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'txtCustomerID
        '
        Me.txtCustomerID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomerID.Location = New System.Drawing.Point(395, 45)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.ReadOnly = True
        Me.txtCustomerID.Size = New System.Drawing.Size(99, 20)
        Me.txtCustomerID.TabIndex = 1
        '
        'gbItemIn
        '
        Me.gbItemIn.Controls.Add(Me.grdSNItem)
        Me.gbItemIn.Controls.Add(Me.dtpDate)
        Me.gbItemIn.Controls.Add(Me.chkDate)
        Me.gbItemIn.Location = New System.Drawing.Point(6, 108)
        Me.gbItemIn.Name = "gbItemIn"
        Me.gbItemIn.Size = New System.Drawing.Size(856, 382)
        Me.gbItemIn.TabIndex = 3
        Me.gbItemIn.TabStop = False
        Me.gbItemIn.Text = "รายละเอียด S/N"
        '
        'grdSNItem
        '
        Me.grdSNItem.AllowUserToAddRows = False
        Me.grdSNItem.AllowUserToDeleteRows = False
        Me.grdSNItem.AllowUserToOrderColumns = True
        Me.grdSNItem.BackgroundColor = System.Drawing.Color.White
        Me.grdSNItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSNItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SalesOrderNo, Me.Col_Company_Name, Me.Col_Serial_No, Me.Sku_Id, Me.SKU_Description, Me.Col_Employee_name, Me.col_Truck_No, Me.col_Time_DocTripConfirmed})
        Me.grdSNItem.Location = New System.Drawing.Point(6, 19)
        Me.grdSNItem.Name = "grdSNItem"
        Me.grdSNItem.RowHeadersVisible = False
        Me.grdSNItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSNItem.Size = New System.Drawing.Size(844, 357)
        Me.grdSNItem.TabIndex = 0
        '
        'Col_SalesOrderNo
        '
        Me.Col_SalesOrderNo.DataPropertyName = "SalesOrder_No"
        Me.Col_SalesOrderNo.HeaderText = "เลขที่ใบสั่งขาย"
        Me.Col_SalesOrderNo.Name = "Col_SalesOrderNo"
        '
        'Col_Company_Name
        '
        Me.Col_Company_Name.DataPropertyName = "Company_Name"
        Me.Col_Company_Name.HeaderText = "ผู้รับสินค้า"
        Me.Col_Company_Name.Name = "Col_Company_Name"
        Me.Col_Company_Name.Width = 150
        '
        'Col_Serial_No
        '
        Me.Col_Serial_No.DataPropertyName = "Serial_No"
        Me.Col_Serial_No.HeaderText = "หมายเลข S/N"
        Me.Col_Serial_No.Name = "Col_Serial_No"
        '
        'Sku_Id
        '
        Me.Sku_Id.DataPropertyName = "Sku_Id"
        Me.Sku_Id.HeaderText = "รหัส SKU"
        Me.Sku_Id.Name = "Sku_Id"
        Me.Sku_Id.ReadOnly = True
        Me.Sku_Id.Width = 110
        '
        'SKU_Description
        '
        Me.SKU_Description.DataPropertyName = "Str1"
        Me.SKU_Description.FillWeight = 150.0!
        Me.SKU_Description.HeaderText = "ชื่อรายการ"
        Me.SKU_Description.Name = "SKU_Description"
        Me.SKU_Description.ReadOnly = True
        Me.SKU_Description.Width = 160
        '
        'Col_Employee_name
        '
        Me.Col_Employee_name.DataPropertyName = "Employee_name"
        Me.Col_Employee_name.HeaderText = "คนขับรถ"
        Me.Col_Employee_name.Name = "Col_Employee_name"
        '
        'col_Truck_No
        '
        Me.col_Truck_No.DataPropertyName = "Truck_No"
        Me.col_Truck_No.HeaderText = "ทะเบียน"
        Me.col_Truck_No.Name = "col_Truck_No"
        '
        'col_Time_DocTripConfirmed
        '
        Me.col_Time_DocTripConfirmed.DataPropertyName = "Time_DocTripConfirmed"
        Me.col_Time_DocTripConfirmed.HeaderText = "วันที่ปล่อยรถ"
        Me.col_Time_DocTripConfirmed.Name = "col_Time_DocTripConfirmed"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(679, 119)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(55, 20)
        Me.dtpDate.TabIndex = 34
        Me.dtpDate.Visible = False
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(594, 119)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(47, 17)
        Me.chkDate.TabIndex = 35
        Me.chkDate.Text = "วันที่"
        Me.chkDate.UseVisualStyleBackColor = True
        Me.chkDate.Visible = False
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(141, 508)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(70, 16)
        Me.lbCountRows.TabIndex = 0
        Me.lbCountRows.Text = "พบ 0 รายการ"
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(755, 496)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 40)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.Image = CType(resources.GetObject("btnExport.Image"), System.Drawing.Image)
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(6, 496)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(107, 40)
        Me.btnExport.TabIndex = 14
        Me.btnExport.Text = "Export"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "หมายเลข S/N"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "SalesOrder_No"
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ใบสั่งขาย"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Withdraw_No"
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "เลขที่ใบเบิก"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Company_Name"
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "ผู้รับสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Str1"
        Me.DataGridViewTextBoxColumn6.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 160
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Total_Qty"
        Me.DataGridViewTextBoxColumn7.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Withdraw_Date"
        Me.DataGridViewTextBoxColumn8.HeaderText = "วันที่เบิก"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Time_DocTripConfirmed"
        Me.DataGridViewTextBoxColumn9.HeaderText = "วันที่ปล่อยรถ"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Truck_No"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ทะเบียน"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Employee_name"
        Me.DataGridViewTextBoxColumn11.HeaderText = "คนขับรถ"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'frmSerachSN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 543)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbItemIn)
        Me.Controls.Add(Me.gbConditionSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSerachSN"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ค้นหา S/N ย้อนหลัง"
        Me.gbConditionSearch.ResumeLayout(False)
        Me.gbConditionSearch.PerformLayout()
        Me.gbItemIn.ResumeLayout(False)
        Me.gbItemIn.PerformLayout()
        CType(Me.grdSNItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbConditionSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnCustomer_shipping As System.Windows.Forms.Button
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_Id As System.Windows.Forms.TextBox
    Friend WithEvents chkCustomer_Shipping_Index As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents gbItemIn As System.Windows.Forms.GroupBox
    Friend WithEvents grdSNItem As System.Windows.Forms.DataGridView
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents chkSN As System.Windows.Forms.CheckBox
    Friend WithEvents chkSalesOrder As System.Windows.Forms.CheckBox
    Friend WithEvents txtSalesOrder As System.Windows.Forms.TextBox
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSku_Popup As System.Windows.Forms.Button
    Friend WithEvents txtSku_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents chkSku As System.Windows.Forms.CheckBox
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
    Friend WithEvents Col_SalesOrderNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Company_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Serial_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Employee_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Truck_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Time_DocTripConfirmed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkProductType As System.Windows.Forms.CheckBox
    Friend WithEvents cboProducttype As System.Windows.Forms.ComboBox
End Class
