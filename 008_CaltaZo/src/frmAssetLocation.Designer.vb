<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssetLocation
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.grdInventory = New System.Windows.Forms.DataGridView
        Me.Col_ProductType_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemStatus_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Remain_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Reserve_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Serial_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Weight_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Volume_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pall = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Mfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Exp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ref1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ref2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PanelOrderItemButton = New System.Windows.Forms.Panel
        Me.gbQty = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtSumQty = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtSumGrs_Wt = New System.Windows.Forms.TextBox
        Me.txtSumVolume = New System.Windows.Forms.TextBox
        Me.gbQtySerial = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSumVolume_Sreial = New System.Windows.Forms.TextBox
        Me.txtSumQtySerial = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtSumGrs_Wt_Serial = New System.Windows.Forms.TextBox
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkSku = New System.Windows.Forms.CheckBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.lblSerial_No = New System.Windows.Forms.Label
        Me.txtSerial_No = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtSku_Des_Thai = New System.Windows.Forms.TextBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.lbProductType = New System.Windows.Forms.Label
        Me.cboProductType = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtOther1 = New System.Windows.Forms.TextBox
        Me.btnSeachSKU = New System.Windows.Forms.Button
        Me.cboOther1 = New System.Windows.Forms.ComboBox
        Me.dtpToOrder_date = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpFromOrder_date = New System.Windows.Forms.DateTimePicker
        Me.dtpToDate_Ex = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpFromDate_Ex = New System.Windows.Forms.DateTimePicker
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpFromDate_M = New System.Windows.Forms.DateTimePicker
        Me.ch_Other = New System.Windows.Forms.CheckBox
        Me.chbExOrder = New System.Windows.Forms.CheckBox
        Me.chbExDate = New System.Windows.Forms.CheckBox
        Me.chbMdate = New System.Windows.Forms.CheckBox
        Me.cboRoom = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboStore = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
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
        CType(Me.grdInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.PanelOrderItemButton.SuspendLayout()
        Me.gbQty.SuspendLayout()
        Me.gbQtySerial.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(136, 117)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(232, 21)
        Me.cboItemStatus.TabIndex = 10
        '
        'grdInventory
        '
        Me.grdInventory.AllowUserToAddRows = False
        Me.grdInventory.AllowUserToDeleteRows = False
        Me.grdInventory.BackgroundColor = System.Drawing.Color.White
        Me.grdInventory.CausesValidation = False
        Me.grdInventory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdInventory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_ProductType_Des, Me.Col_Sku_Id, Me.Col_Product_Name_th, Me.Col_Tag_No, Me.Col_Plot, Me.Col_Serial_No, Me.Col_Location_Alias, Me.Col_ItemStatus_Des, Me.Col_Remain_Qty, Me.Col_Reserve_Qty, Me.Col_Serial_Qty, Me.Col_Sku_Package, Me.Col_Weight_Bal, Me.Col_Volume_Bal, Me.Col_Pallet_Name, Me.Col_Pall, Me.Col_Pallet_Qty, Me.Col_Order_No, Me.Col_Order_Date, Me.Col_Customer_Name, Me.Col_Mfg_Date, Me.Col_Exp_Date, Me.Col_ref1, Me.Col_ref2, Me.Col_LocationBalance_Index})
        Me.grdInventory.Location = New System.Drawing.Point(6, 33)
        Me.grdInventory.MultiSelect = False
        Me.grdInventory.Name = "grdInventory"
        Me.grdInventory.ReadOnly = True
        Me.grdInventory.RowHeadersVisible = False
        Me.grdInventory.RowHeadersWidth = 55
        Me.grdInventory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdInventory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdInventory.Size = New System.Drawing.Size(912, 341)
        Me.grdInventory.TabIndex = 27
        '
        'Col_ProductType_Des
        '
        Me.Col_ProductType_Des.DataPropertyName = "ProductType_Des"
        Me.Col_ProductType_Des.HeaderText = "ประเภทสินค้า"
        Me.Col_ProductType_Des.Name = "Col_ProductType_Des"
        Me.Col_ProductType_Des.ReadOnly = True
        '
        'Col_Sku_Id
        '
        Me.Col_Sku_Id.DataPropertyName = "Sku_Id"
        Me.Col_Sku_Id.HeaderText = "รหัส SKU"
        Me.Col_Sku_Id.Name = "Col_Sku_Id"
        Me.Col_Sku_Id.ReadOnly = True
        '
        'Col_Product_Name_th
        '
        Me.Col_Product_Name_th.DataPropertyName = "Product_Name_th"
        Me.Col_Product_Name_th.HeaderText = "ชื่อสินค้า"
        Me.Col_Product_Name_th.Name = "Col_Product_Name_th"
        Me.Col_Product_Name_th.ReadOnly = True
        '
        'Col_Tag_No
        '
        Me.Col_Tag_No.DataPropertyName = "Tag_No"
        Me.Col_Tag_No.HeaderText = "เลขที่ Tag"
        Me.Col_Tag_No.Name = "Col_Tag_No"
        Me.Col_Tag_No.ReadOnly = True
        '
        'Col_Plot
        '
        Me.Col_Plot.DataPropertyName = "Plot"
        Me.Col_Plot.HeaderText = "Lot/Batch"
        Me.Col_Plot.Name = "Col_Plot"
        Me.Col_Plot.ReadOnly = True
        '
        'Col_Serial_No
        '
        Me.Col_Serial_No.DataPropertyName = "Serial_No"
        Me.Col_Serial_No.HeaderText = "Serial No"
        Me.Col_Serial_No.Name = "Col_Serial_No"
        Me.Col_Serial_No.ReadOnly = True
        '
        'Col_Location_Alias
        '
        Me.Col_Location_Alias.DataPropertyName = "Location_Alias"
        Me.Col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Col_Location_Alias.Name = "Col_Location_Alias"
        Me.Col_Location_Alias.ReadOnly = True
        Me.Col_Location_Alias.Width = 110
        '
        'Col_ItemStatus_Des
        '
        Me.Col_ItemStatus_Des.DataPropertyName = "ItemStatus_Des"
        Me.Col_ItemStatus_Des.HeaderText = "สถานะ"
        Me.Col_ItemStatus_Des.Name = "Col_ItemStatus_Des"
        Me.Col_ItemStatus_Des.ReadOnly = True
        Me.Col_ItemStatus_Des.Width = 110
        '
        'Col_Remain_Qty
        '
        Me.Col_Remain_Qty.DataPropertyName = "Qty_Bal"
        Me.Col_Remain_Qty.HeaderText = "จำนวน"
        Me.Col_Remain_Qty.Name = "Col_Remain_Qty"
        Me.Col_Remain_Qty.ReadOnly = True
        Me.Col_Remain_Qty.Width = 80
        '
        'Col_Reserve_Qty
        '
        Me.Col_Reserve_Qty.DataPropertyName = "ReserveQty"
        Me.Col_Reserve_Qty.HeaderText = "จำนวนจอง"
        Me.Col_Reserve_Qty.Name = "Col_Reserve_Qty"
        Me.Col_Reserve_Qty.ReadOnly = True
        Me.Col_Reserve_Qty.Visible = False
        '
        'Col_Serial_Qty
        '
        Me.Col_Serial_Qty.DataPropertyName = "SumAsset_Qty"
        Me.Col_Serial_Qty.HeaderText = "จำนวน Serial"
        Me.Col_Serial_Qty.Name = "Col_Serial_Qty"
        Me.Col_Serial_Qty.ReadOnly = True
        '
        'Col_Sku_Package
        '
        Me.Col_Sku_Package.DataPropertyName = "Package_sku"
        Me.Col_Sku_Package.HeaderText = "หน่วย"
        Me.Col_Sku_Package.Name = "Col_Sku_Package"
        Me.Col_Sku_Package.ReadOnly = True
        '
        'Col_Weight_Bal
        '
        Me.Col_Weight_Bal.DataPropertyName = "Weight_Bal"
        Me.Col_Weight_Bal.HeaderText = "น้ำหนัก"
        Me.Col_Weight_Bal.Name = "Col_Weight_Bal"
        Me.Col_Weight_Bal.ReadOnly = True
        Me.Col_Weight_Bal.Width = 110
        '
        'Col_Volume_Bal
        '
        Me.Col_Volume_Bal.DataPropertyName = "Volume_Bal"
        Me.Col_Volume_Bal.HeaderText = "ปริมาตร"
        Me.Col_Volume_Bal.Name = "Col_Volume_Bal"
        Me.Col_Volume_Bal.ReadOnly = True
        Me.Col_Volume_Bal.Width = 120
        '
        'Col_Pallet_Name
        '
        Me.Col_Pallet_Name.DataPropertyName = "Pallet_Name"
        Me.Col_Pallet_Name.HeaderText = "พาเลท"
        Me.Col_Pallet_Name.Name = "Col_Pallet_Name"
        Me.Col_Pallet_Name.ReadOnly = True
        '
        'Col_Pall
        '
        Me.Col_Pall.DataPropertyName = "str5"
        Me.Col_Pall.HeaderText = "เลขที่พาเลท"
        Me.Col_Pall.Name = "Col_Pall"
        Me.Col_Pall.ReadOnly = True
        '
        'Col_Pallet_Qty
        '
        Me.Col_Pallet_Qty.DataPropertyName = "Pallet_Qty"
        Me.Col_Pallet_Qty.HeaderText = "จำนวนพาเลท"
        Me.Col_Pallet_Qty.Name = "Col_Pallet_Qty"
        Me.Col_Pallet_Qty.ReadOnly = True
        '
        'Col_Order_No
        '
        Me.Col_Order_No.DataPropertyName = "Order_No"
        Me.Col_Order_No.HeaderText = "เลขที่รับสินค้า"
        Me.Col_Order_No.Name = "Col_Order_No"
        Me.Col_Order_No.ReadOnly = True
        '
        'Col_Order_Date
        '
        Me.Col_Order_Date.DataPropertyName = "Order_Date"
        Me.Col_Order_Date.HeaderText = "วันที่รับสินค้า"
        Me.Col_Order_Date.Name = "Col_Order_Date"
        Me.Col_Order_Date.ReadOnly = True
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.Col_Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        Me.Col_Customer_Name.ReadOnly = True
        '
        'Col_Mfg_Date
        '
        Me.Col_Mfg_Date.DataPropertyName = "Mfg_Date"
        Me.Col_Mfg_Date.HeaderText = "วันผลิต"
        Me.Col_Mfg_Date.Name = "Col_Mfg_Date"
        Me.Col_Mfg_Date.ReadOnly = True
        '
        'Col_Exp_Date
        '
        Me.Col_Exp_Date.DataPropertyName = "Exp_Date"
        Me.Col_Exp_Date.HeaderText = "วันที่หมดอายุ"
        Me.Col_Exp_Date.Name = "Col_Exp_Date"
        Me.Col_Exp_Date.ReadOnly = True
        '
        'Col_ref1
        '
        Me.Col_ref1.DataPropertyName = "Ref_No1"
        Me.Col_ref1.HeaderText = "เอกสารอ้างอิง1"
        Me.Col_ref1.Name = "Col_ref1"
        Me.Col_ref1.ReadOnly = True
        Me.Col_ref1.Width = 120
        '
        'Col_ref2
        '
        Me.Col_ref2.DataPropertyName = "Ref_No2"
        Me.Col_ref2.HeaderText = "เอกสารอ้างอิง 2"
        Me.Col_ref2.Name = "Col_ref2"
        Me.Col_ref2.ReadOnly = True
        Me.Col_ref2.Width = 120
        '
        'Col_LocationBalance_Index
        '
        Me.Col_LocationBalance_Index.DataPropertyName = "LocationBalance_Index"
        Me.Col_LocationBalance_Index.HeaderText = "Col_LocationBalance_Index"
        Me.Col_LocationBalance_Index.Name = "Col_LocationBalance_Index"
        Me.Col_LocationBalance_Index.ReadOnly = True
        Me.Col_LocationBalance_Index.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelOrderItemButton)
        Me.GroupBox2.Controls.Add(Me.grdInventory)
        Me.GroupBox2.Controls.Add(Me.lbCountRows)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(924, 433)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายการสินค้าในคลัง"
        '
        'PanelOrderItemButton
        '
        Me.PanelOrderItemButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelOrderItemButton.Controls.Add(Me.gbQty)
        Me.PanelOrderItemButton.Controls.Add(Me.gbQtySerial)
        Me.PanelOrderItemButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOrderItemButton.Location = New System.Drawing.Point(3, 378)
        Me.PanelOrderItemButton.Name = "PanelOrderItemButton"
        Me.PanelOrderItemButton.Size = New System.Drawing.Size(918, 52)
        Me.PanelOrderItemButton.TabIndex = 90
        '
        'gbQty
        '
        Me.gbQty.Controls.Add(Me.Label14)
        Me.gbQty.Controls.Add(Me.txtSumQty)
        Me.gbQty.Controls.Add(Me.Label15)
        Me.gbQty.Controls.Add(Me.Label16)
        Me.gbQty.Controls.Add(Me.Label17)
        Me.gbQty.Controls.Add(Me.txtSumGrs_Wt)
        Me.gbQty.Controls.Add(Me.txtSumVolume)
        Me.gbQty.Location = New System.Drawing.Point(465, 2)
        Me.gbQty.Name = "gbQty"
        Me.gbQty.Size = New System.Drawing.Size(439, 47)
        Me.gbQty.TabIndex = 84
        Me.gbQty.TabStop = False
        Me.gbQty.Text = "จำนวน "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(76, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 81
        Me.Label14.Text = "จำนวนชิ้น (QTY)"
        '
        'txtSumQty
        '
        Me.txtSumQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumQty.Location = New System.Drawing.Point(76, 24)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.ReadOnly = True
        Me.txtSumQty.Size = New System.Drawing.Size(83, 20)
        Me.txtSumQty.TabIndex = 78
        Me.txtSumQty.Text = "0.00"
        Me.txtSumQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(192, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 13)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "Grs.Wt. (Kg)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 16)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "รวม"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(296, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "ปริมาตร (M3)"
        '
        'txtSumGrs_Wt
        '
        Me.txtSumGrs_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumGrs_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumGrs_Wt.Location = New System.Drawing.Point(181, 24)
        Me.txtSumGrs_Wt.Name = "txtSumGrs_Wt"
        Me.txtSumGrs_Wt.ReadOnly = True
        Me.txtSumGrs_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtSumGrs_Wt.TabIndex = 74
        Me.txtSumGrs_Wt.Text = "0.0000"
        Me.txtSumGrs_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumVolume
        '
        Me.txtSumVolume.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumVolume.Location = New System.Drawing.Point(287, 24)
        Me.txtSumVolume.Name = "txtSumVolume"
        Me.txtSumVolume.ReadOnly = True
        Me.txtSumVolume.Size = New System.Drawing.Size(83, 20)
        Me.txtSumVolume.TabIndex = 75
        Me.txtSumVolume.Text = "0.0000"
        Me.txtSumVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbQtySerial
        '
        Me.gbQtySerial.Controls.Add(Me.Label11)
        Me.gbQtySerial.Controls.Add(Me.txtSumVolume_Sreial)
        Me.gbQtySerial.Controls.Add(Me.txtSumQtySerial)
        Me.gbQtySerial.Controls.Add(Me.Label12)
        Me.gbQtySerial.Controls.Add(Me.Label1)
        Me.gbQtySerial.Controls.Add(Me.Label13)
        Me.gbQtySerial.Controls.Add(Me.txtSumGrs_Wt_Serial)
        Me.gbQtySerial.Location = New System.Drawing.Point(18, 2)
        Me.gbQtySerial.Name = "gbQtySerial"
        Me.gbQtySerial.Size = New System.Drawing.Size(441, 47)
        Me.gbQtySerial.TabIndex = 80
        Me.gbQtySerial.TabStop = False
        Me.gbQtySerial.Text = "จำนวน Serial"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(76, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "จำนวนชิ้น (QTY)"
        '
        'txtSumVolume_Sreial
        '
        Me.txtSumVolume_Sreial.BackColor = System.Drawing.Color.LightCyan
        Me.txtSumVolume_Sreial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumVolume_Sreial.Location = New System.Drawing.Point(289, 24)
        Me.txtSumVolume_Sreial.Name = "txtSumVolume_Sreial"
        Me.txtSumVolume_Sreial.ReadOnly = True
        Me.txtSumVolume_Sreial.Size = New System.Drawing.Size(83, 20)
        Me.txtSumVolume_Sreial.TabIndex = 66
        Me.txtSumVolume_Sreial.Text = "0.0000"
        Me.txtSumVolume_Sreial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumQtySerial
        '
        Me.txtSumQtySerial.BackColor = System.Drawing.Color.LightCyan
        Me.txtSumQtySerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumQtySerial.Location = New System.Drawing.Point(78, 24)
        Me.txtSumQtySerial.Name = "txtSumQtySerial"
        Me.txtSumQtySerial.ReadOnly = True
        Me.txtSumQtySerial.Size = New System.Drawing.Size(83, 20)
        Me.txtSumQtySerial.TabIndex = 73
        Me.txtSumQtySerial.Text = "0.00"
        Me.txtSumQtySerial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(192, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 83
        Me.Label12.Text = "Grs.Wt. (Kg)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 16)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "รวม"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(296, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 82
        Me.Label13.Text = "ปริมาตร (M3)"
        '
        'txtSumGrs_Wt_Serial
        '
        Me.txtSumGrs_Wt_Serial.BackColor = System.Drawing.Color.LightCyan
        Me.txtSumGrs_Wt_Serial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumGrs_Wt_Serial.Location = New System.Drawing.Point(183, 24)
        Me.txtSumGrs_Wt_Serial.Name = "txtSumGrs_Wt_Serial"
        Me.txtSumGrs_Wt_Serial.ReadOnly = True
        Me.txtSumGrs_Wt_Serial.Size = New System.Drawing.Size(83, 20)
        Me.txtSumGrs_Wt_Serial.TabIndex = 65
        Me.txtSumGrs_Wt_Serial.Text = "0.0000"
        Me.txtSumGrs_Wt_Serial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCountRows
        '
        Me.lbCountRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(547, 16)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(371, 13)
        Me.lbCountRows.TabIndex = 27
        Me.lbCountRows.Text = "ไม่พบรายการ"
        Me.lbCountRows.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(826, 602)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 29
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSelect.Location = New System.Drawing.Point(12, 602)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(124, 38)
        Me.btnSelect.TabIndex = 28
        Me.btnSelect.Text = "แสดงสินค้ารายชิ้น"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkSku)
        Me.GroupBox1.Controls.Add(Me.chkCustomer)
        Me.GroupBox1.Controls.Add(Me.lblSerial_No)
        Me.GroupBox1.Controls.Add(Me.txtSerial_No)
        Me.GroupBox1.Controls.Add(Me.btnSeachCustomer)
        Me.GroupBox1.Controls.Add(Me.txtSku_Des_Thai)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.Controls.Add(Me.txtSKU_ID)
        Me.GroupBox1.Controls.Add(Me.lbProductType)
        Me.GroupBox1.Controls.Add(Me.cboProductType)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtOther1)
        Me.GroupBox1.Controls.Add(Me.btnSeachSKU)
        Me.GroupBox1.Controls.Add(Me.cboOther1)
        Me.GroupBox1.Controls.Add(Me.dtpToOrder_date)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.dtpFromOrder_date)
        Me.GroupBox1.Controls.Add(Me.dtpToDate_Ex)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dtpFromDate_Ex)
        Me.GroupBox1.Controls.Add(Me.dtpToDate_M)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtpFromDate_M)
        Me.GroupBox1.Controls.Add(Me.ch_Other)
        Me.GroupBox1.Controls.Add(Me.chbExOrder)
        Me.GroupBox1.Controls.Add(Me.chbExDate)
        Me.GroupBox1.Controls.Add(Me.chbMdate)
        Me.GroupBox1.Controls.Add(Me.cboRoom)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cboStore)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.cboItemStatus)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(924, 146)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหาสินค้า"
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(78, 46)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(52, 17)
        Me.chkSku.TabIndex = 4
        Me.chkSku.Text = "สินค้า"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(79, 22)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'lblSerial_No
        '
        Me.lblSerial_No.Location = New System.Drawing.Point(57, 72)
        Me.lblSerial_No.Name = "lblSerial_No"
        Me.lblSerial_No.Size = New System.Drawing.Size(73, 13)
        Me.lblSerial_No.TabIndex = 178
        Me.lblSerial_No.Text = "Serial No"
        Me.lblSerial_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSerial_No
        '
        Me.txtSerial_No.Location = New System.Drawing.Point(136, 69)
        Me.txtSerial_No.Name = "txtSerial_No"
        Me.txtSerial_No.Size = New System.Drawing.Size(232, 20)
        Me.txtSerial_No.TabIndex = 8
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(344, 16)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 3
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtSku_Des_Thai
        '
        Me.txtSku_Des_Thai.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Des_Thai.Location = New System.Drawing.Point(226, 43)
        Me.txtSku_Des_Thai.Name = "txtSku_Des_Thai"
        Me.txtSku_Des_Thai.ReadOnly = True
        Me.txtSku_Des_Thai.Size = New System.Drawing.Size(112, 20)
        Me.txtSku_Des_Thai.TabIndex = 6
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(136, 19)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(85, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(226, 19)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(112, 20)
        Me.txtCustomer_Name.TabIndex = 2
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.Location = New System.Drawing.Point(136, 43)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(85, 20)
        Me.txtSKU_ID.TabIndex = 5
        '
        'lbProductType
        '
        Me.lbProductType.Location = New System.Drawing.Point(57, 97)
        Me.lbProductType.Name = "lbProductType"
        Me.lbProductType.Size = New System.Drawing.Size(73, 13)
        Me.lbProductType.TabIndex = 172
        Me.lbProductType.Text = "ประเภทสินค้า"
        Me.lbProductType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboProductType
        '
        Me.cboProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProductType.FormattingEnabled = True
        Me.cboProductType.Location = New System.Drawing.Point(136, 93)
        Me.cboProductType.Name = "cboProductType"
        Me.cboProductType.Size = New System.Drawing.Size(232, 21)
        Me.cboProductType.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(66, 121)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 170
        Me.Label9.Text = "สถานะสินค้า"
        '
        'txtOther1
        '
        Me.txtOther1.Location = New System.Drawing.Point(610, 118)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(135, 20)
        Me.txtOther1.TabIndex = 25
        '
        'btnSeachSKU
        '
        Me.btnSeachSKU.Location = New System.Drawing.Point(344, 41)
        Me.btnSeachSKU.Name = "btnSeachSKU"
        Me.btnSeachSKU.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSKU.TabIndex = 7
        Me.btnSeachSKU.Text = "..."
        Me.btnSeachSKU.UseVisualStyleBackColor = True
        '
        'cboOther1
        '
        Me.cboOther1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther1.FormattingEnabled = True
        Me.cboOther1.Items.AddRange(New Object() {"เลขที่ Tag", "เลขที่ Lot", "เลขที่ใบรับสินค้า", "ตำแหน่ง"})
        Me.cboOther1.Location = New System.Drawing.Point(504, 117)
        Me.cboOther1.Name = "cboOther1"
        Me.cboOther1.Size = New System.Drawing.Size(100, 21)
        Me.cboOther1.TabIndex = 24
        '
        'dtpToOrder_date
        '
        Me.dtpToOrder_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToOrder_date.Location = New System.Drawing.Point(645, 92)
        Me.dtpToOrder_date.Name = "dtpToOrder_date"
        Me.dtpToOrder_date.Size = New System.Drawing.Size(100, 20)
        Me.dtpToOrder_date.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(614, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 160
        Me.Label7.Text = "ถึง"
        '
        'dtpFromOrder_date
        '
        Me.dtpFromOrder_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromOrder_date.Location = New System.Drawing.Point(504, 92)
        Me.dtpFromOrder_date.Name = "dtpFromOrder_date"
        Me.dtpFromOrder_date.Size = New System.Drawing.Size(100, 20)
        Me.dtpFromOrder_date.TabIndex = 20
        '
        'dtpToDate_Ex
        '
        Me.dtpToDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate_Ex.Location = New System.Drawing.Point(645, 66)
        Me.dtpToDate_Ex.Name = "dtpToDate_Ex"
        Me.dtpToDate_Ex.Size = New System.Drawing.Size(100, 20)
        Me.dtpToDate_Ex.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(614, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 157
        Me.Label6.Text = "ถึง"
        '
        'dtpFromDate_Ex
        '
        Me.dtpFromDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate_Ex.Location = New System.Drawing.Point(504, 66)
        Me.dtpFromDate_Ex.Name = "dtpFromDate_Ex"
        Me.dtpFromDate_Ex.Size = New System.Drawing.Size(100, 20)
        Me.dtpFromDate_Ex.TabIndex = 17
        '
        'dtpToDate_M
        '
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate_M.Location = New System.Drawing.Point(645, 40)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(100, 20)
        Me.dtpToDate_M.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(614, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 154
        Me.Label5.Text = "ถึง"
        '
        'dtpFromDate_M
        '
        Me.dtpFromDate_M.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate_M.Location = New System.Drawing.Point(504, 41)
        Me.dtpFromDate_M.Name = "dtpFromDate_M"
        Me.dtpFromDate_M.Size = New System.Drawing.Size(100, 20)
        Me.dtpFromDate_M.TabIndex = 14
        '
        'ch_Other
        '
        Me.ch_Other.AutoSize = True
        Me.ch_Other.Location = New System.Drawing.Point(415, 119)
        Me.ch_Other.Name = "ch_Other"
        Me.ch_Other.Size = New System.Drawing.Size(76, 17)
        Me.ch_Other.TabIndex = 23
        Me.ch_Other.Text = "เงือนไขอื่น"
        Me.ch_Other.UseVisualStyleBackColor = True
        '
        'chbExOrder
        '
        Me.chbExOrder.AutoSize = True
        Me.chbExOrder.Location = New System.Drawing.Point(415, 93)
        Me.chbExOrder.Name = "chbExOrder"
        Me.chbExOrder.Size = New System.Drawing.Size(86, 17)
        Me.chbExOrder.TabIndex = 19
        Me.chbExOrder.Text = "วันที่รับสินค้า"
        Me.chbExOrder.UseVisualStyleBackColor = True
        '
        'chbExDate
        '
        Me.chbExDate.AutoSize = True
        Me.chbExDate.Location = New System.Drawing.Point(415, 67)
        Me.chbExDate.Name = "chbExDate"
        Me.chbExDate.Size = New System.Drawing.Size(79, 17)
        Me.chbExDate.TabIndex = 16
        Me.chbExDate.Text = "วันหมดอายุ"
        Me.chbExDate.UseVisualStyleBackColor = True
        '
        'chbMdate
        '
        Me.chbMdate.AutoSize = True
        Me.chbMdate.Location = New System.Drawing.Point(415, 42)
        Me.chbMdate.Name = "chbMdate"
        Me.chbMdate.Size = New System.Drawing.Size(67, 17)
        Me.chbMdate.TabIndex = 13
        Me.chbMdate.Text = "วันที่ผลิต"
        Me.chbMdate.UseVisualStyleBackColor = True
        '
        'cboRoom
        '
        Me.cboRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.Location = New System.Drawing.Point(645, 14)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.Size = New System.Drawing.Size(100, 21)
        Me.cboRoom.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(614, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "ห้อง"
        '
        'cboStore
        '
        Me.cboStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStore.FormattingEnabled = True
        Me.cboStore.Location = New System.Drawing.Point(502, 14)
        Me.cboStore.Name = "cboStore"
        Me.cboStore.Size = New System.Drawing.Size(102, 21)
        Me.cboStore.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(471, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "คลัง"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSearch.Location = New System.Drawing.Point(793, 97)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 41)
        Me.btnSearch.TabIndex = 26
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "LocationBalance_Index"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Tag_No"
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tag No."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Order_No"
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "เลขที่รับสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Order_Index"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Order_Date"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 110
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 110
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Sku_Index"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn8.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 110
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn9.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 110
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn10.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 110
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Plot"
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn11.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 130
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Lot_No"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn12.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 110
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "ItemStatus_Des"
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn13.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "ItemStatus_Index"
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn14.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Serial_No"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn15.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 130
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Qty_Bal"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn16.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Move_Total_Qty"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn17.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 130
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Package_sku"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn18.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 120
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Weight_Bal"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn19.HeaderText = "น้ำหนักที่ย้าย"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Volume_Bal"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn20.HeaderText = "ปริมาตรที่ย้าย"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 120
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "To_Location_Index"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn21.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Move_Weight"
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn22.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 150
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Move_Volume"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn23.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "ColPall"
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn24.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Pallet_Name"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn25.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Pallet_Qty"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn26.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Move_with_Pallet_Qty"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn27.HeaderText = "จ.น. พาเลทที่ย้ายสินค้า"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 150
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn28.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 120
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn29.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 150
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn30.HeaderText = "วันที่หมดอายุ"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 120
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn31.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 150
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn32.HeaderText = "วันที่หมดอายุ"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Ref_No1"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn33.HeaderText = "เอกสารอ้างอิง1"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 120
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Ref_No2"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn34.HeaderText = "เอกสารอ้างอิง 2"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 120
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Ref_No1"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn35.HeaderText = "เอกสารอ้างอิง1"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 120
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "Ref_No2"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn36.HeaderText = "เอกสารอ้างอิง 2"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 120
        '
        'frmAssetLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 644)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSelect)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssetLocation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตำแหน่งจัดเก็บสินค้าในคลัง"
        CType(Me.grdInventory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelOrderItemButton.ResumeLayout(False)
        Me.gbQty.ResumeLayout(False)
        Me.gbQty.PerformLayout()
        Me.gbQtySerial.ResumeLayout(False)
        Me.gbQtySerial.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents grdInventory As System.Windows.Forms.DataGridView
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpToOrder_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpFromOrder_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents ch_Other As System.Windows.Forms.CheckBox
    Friend WithEvents chbExOrder As System.Windows.Forms.CheckBox
    Friend WithEvents chbExDate As System.Windows.Forms.CheckBox
    Friend WithEvents chbMdate As System.Windows.Forms.CheckBox
    Friend WithEvents cboRoom As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboStore As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboOther1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnSeachSKU As System.Windows.Forms.Button
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtOther1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbProductType As System.Windows.Forms.Label
    Friend WithEvents cboProductType As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtSku_Des_Thai As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents lblSerial_No As System.Windows.Forms.Label
    Friend WithEvents txtSerial_No As System.Windows.Forms.TextBox
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents chkSku As System.Windows.Forms.CheckBox
    Friend WithEvents txtSumVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtSumGrs_Wt As System.Windows.Forms.TextBox
    Friend WithEvents txtSumQtySerial As System.Windows.Forms.TextBox
    Friend WithEvents txtSumQty As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents PanelOrderItemButton As System.Windows.Forms.Panel
    Friend WithEvents txtSumVolume_Sreial As System.Windows.Forms.TextBox
    Friend WithEvents txtSumGrs_Wt_Serial As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbQtySerial As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents gbQty As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Col_ProductType_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Product_Name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Serial_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ItemStatus_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Remain_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Reserve_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Serial_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Weight_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Volume_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pallet_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pall As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pallet_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Mfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Exp_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ref1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ref2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_LocationBalance_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
