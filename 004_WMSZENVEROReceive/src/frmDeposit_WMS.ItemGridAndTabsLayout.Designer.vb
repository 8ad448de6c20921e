Partial Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeposit_WMS))
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.NullValue = "..."
        Me.btn_SKU_Popup.DefaultCellStyle = DataGridViewCellStyle20
        Me.btn_SKU_Popup.HeaderText = ""
        Me.btn_SKU_Popup.Name = "btn_SKU_Popup"
        Me.btn_SKU_Popup.Width = 25
        Me.col_Group_No.HeaderText = "รหัสกลุ่ม"
        Me.col_Group_No.Name = "col_Group_No"
        Me.col_SkuItem.HeaderText = "กรอกรายการย่อย"
        Me.col_SkuItem.Name = "col_SkuItem"
        Me.col_SkuItem.Text = "รายการย่อย"
        Me.col_SkuItem.Width = 120
        Me.col_OrderItem_Index.HeaderText = "OrderItem_Index"
        Me.col_OrderItem_Index.Name = "col_OrderItem_Index"
        Me.col_OrderItem_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_OrderItem_Index.Visible = False
        Me.COL_Tag.HeaderText = "Tag"
        Me.COL_Tag.Name = "COL_Tag"
        Me.COL_Tag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.COL_Tag.Visible = False
        '
        'col_SKU_Description
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SKU_Description.DefaultCellStyle = DataGridViewCellStyle21
        Me.col_SKU_Description.HeaderText = "ชื่อรายการ"
        Me.col_SKU_Description.Name = "col_SKU_Description"
        Me.col_SKU_Description.ReadOnly = True
        Me.col_SKU_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_ProductName_th
        '
        Me.col_ProductName_th.HeaderText = "ชื่อสินค้า"
        Me.col_ProductName_th.Name = "col_ProductName_th"
        Me.col_ProductName_th.ReadOnly = True
        Me.col_ProductName_th.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ProductName_th.Visible = False
        '
        'col_HS_Code
        '
        Me.col_HS_Code.HeaderText = "ประเภทพิกัด"
        Me.col_HS_Code.Name = "col_HS_Code"
        '
        'col_ItemDescription
        '
        Me.col_ItemDescription.HeaderText = "รายการ"
        Me.col_ItemDescription.Name = "col_ItemDescription"
        '
        'col_Supplier_SKU_ID
        '
        Me.col_Supplier_SKU_ID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Supplier_SKU_ID.DefaultCellStyle = DataGridViewCellStyle22
        Me.col_Supplier_SKU_ID.HeaderText = "รหัสสินค้าผู้ขาย"
        Me.col_Supplier_SKU_ID.Name = "col_Supplier_SKU_ID"
        Me.col_Supplier_SKU_ID.ReadOnly = True
        Me.col_Supplier_SKU_ID.Width = 150
        '
        'col_Customer_SKU_ID
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Customer_SKU_ID.DefaultCellStyle = DataGridViewCellStyle23
        Me.col_Customer_SKU_ID.HeaderText = "รหัสสินค้าลูกค้า"
        Me.col_Customer_SKU_ID.Name = "col_Customer_SKU_ID"
        Me.col_Customer_SKU_ID.ReadOnly = True
        '
        'col_Brand
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Brand.DefaultCellStyle = DataGridViewCellStyle28
        Me.col_Brand.HeaderText = "ยี่ห้อ"
        Me.col_Brand.Name = "col_Brand"
        Me.col_Brand.ReadOnly = True
        '
        'col_Model
        '
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Model.DefaultCellStyle = DataGridViewCellStyle35
        Me.col_Model.HeaderText = "รุ่น"
        Me.col_Model.Name = "col_Model"
        Me.col_Model.ReadOnly = True
        '
        'col_SKU_Index
        '
        DataGridViewCellStyle24.NullValue = "..."
        Me.col_SKU_Index.DefaultCellStyle = DataGridViewCellStyle24
        Me.col_SKU_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.col_SKU_Index.Name = "col_SKU_Index"
        Me.col_SKU_Index.ReadOnly = True
        Me.col_SKU_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_SKU_Index.Visible = False
        '
        'btn_Serial_No
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.NullValue = "..."
        Me.btn_Serial_No.DefaultCellStyle = DataGridViewCellStyle25
        Me.btn_Serial_No.HeaderText = "Serial No"
        Me.btn_Serial_No.Name = "btn_Serial_No"
        Me.btn_Serial_No.Width = 60
        '
        'col_Plot
        '
        Me.col_Plot.HeaderText = "Lot / Batch"
        Me.col_Plot.Name = "col_Plot"
        Me.col_Plot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnPO_Item
        '
        Me.ColumnPO_Item.HeaderText = "PO_Item(Visible)"
        Me.ColumnPO_Item.Name = "ColumnPO_Item"
        Me.ColumnPO_Item.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnPO_Item.Visible = False
        '
        'col_PO_Number
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_PO_Number.DefaultCellStyle = DataGridViewCellStyle26
        Me.col_PO_Number.HeaderText = "เลขที่ เอกสาร"
        Me.col_PO_Number.Name = "col_PO_Number"
        Me.col_PO_Number.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_PO_Number.Width = 150
        '
        'btn_PO_Popup
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.NullValue = "..."
        Me.btn_PO_Popup.DefaultCellStyle = DataGridViewCellStyle27
        Me.btn_PO_Popup.HeaderText = ""
        Me.btn_PO_Popup.Name = "btn_PO_Popup"
        Me.btn_PO_Popup.Width = 25
        '
        'Col_Consignee
        '
        Me.Col_Consignee.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Consignee.HeaderText = "Consignee (ผู้รับ)"
        Me.Col_Consignee.Name = "Col_Consignee"
        Me.Col_Consignee.Width = 120
        '
        'btn_Consignee_Popup
        '
        Me.btn_Consignee_Popup.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.btn_Consignee_Popup.HeaderText = "..."
        Me.btn_Consignee_Popup.Name = "btn_Consignee_Popup"
        Me.btn_Consignee_Popup.Width = 25
        '
        'col_Plan_Qty
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle29.NullValue = "0"
        Me.col_Plan_Qty.DefaultCellStyle = DataGridViewCellStyle29
        Me.col_Plan_Qty.HeaderText = "ค้างรับจำนวน"
        Me.col_Plan_Qty.Name = "col_Plan_Qty"
        Me.col_Plan_Qty.ReadOnly = True
        Me.col_Plan_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Plan_Qty.Width = 90
        '
        'col_Plan_Package
        '
        Me.col_Plan_Package.HeaderText = "หน่วยค้างรับ"
        Me.col_Plan_Package.Name = "col_Plan_Package"
        Me.col_Plan_Package.ReadOnly = True
        Me.col_Plan_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Invoice
        '
        Me.col_Invoice.HeaderText = "Invoice"
        Me.col_Invoice.Name = "col_Invoice"
        Me.col_Invoice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Declaration_No
        '
        Me.col_Declaration_No.HeaderText = "Declaration No."
        Me.col_Declaration_No.Name = "col_Declaration_No"
        Me.col_Declaration_No.Width = 150
        '
        'col_Serial_No
        '
        Me.col_Serial_No.HeaderText = "เลขที่ Serial_No"
        Me.col_Serial_No.Name = "col_Serial_No"
        Me.col_Serial_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnSplit
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = "..."
        Me.btnSplit.DefaultCellStyle = DataGridViewCellStyle1
        Me.btnSplit.HeaderText = "แยก LOT"
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Width = 60
        '
        'btnSplit_Qty
        '
        Me.btnSplit_Qty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = "..."
        Me.btnSplit_Qty.DefaultCellStyle = DataGridViewCellStyle2
        Me.btnSplit_Qty.HeaderText = "Split_Qty"
        Me.btnSplit_Qty.Name = "btnSplit_Qty"
        Me.btnSplit_Qty.Width = 60
        '
        'col_Item_Qty
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.NullValue = "0"
        Me.col_Item_Qty.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Item_Qty.HeaderText = "จำนวนชิ้นรวม"
        Me.col_Item_Qty.Name = "col_Item_Qty"
        '
        'cbo_Package_ItemQty
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.cbo_Package_ItemQty.DefaultCellStyle = DataGridViewCellStyle4
        Me.cbo_Package_ItemQty.HeaderText = "หน่วย (ภายใน)"
        Me.cbo_Package_ItemQty.Name = "cbo_Package_ItemQty"
        Me.cbo_Package_ItemQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'col_Qty
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.NullValue = "0"
        Me.col_Qty.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_Qty.HeaderText = "รับเข้าจำนวน"
        Me.col_Qty.Name = "col_Qty"
        Me.col_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Qty.Width = 120
        '
        'col_Qty_PerPackage
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.NullValue = "0"
        Me.col_Qty_PerPackage.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Qty_PerPackage.HeaderText = "จำนวน/หีบห่อ"
        Me.col_Qty_PerPackage.Name = "col_Qty_PerPackage"
        '
        'cbo_Receive_Package
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.cbo_Receive_Package.DefaultCellStyle = DataGridViewCellStyle7
        Me.cbo_Receive_Package.HeaderText = "หน่วยที่รับเข้า"
        Me.cbo_Receive_Package.Name = "cbo_Receive_Package"
        '
        'col_SKU_Package
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SKU_Package.DefaultCellStyle = DataGridViewCellStyle8
        Me.col_SKU_Package.HeaderText = "หน่วยย่อยสินค้า"
        Me.col_SKU_Package.Name = "col_SKU_Package"
        Me.col_SKU_Package.ReadOnly = True
        Me.col_SKU_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_SKU_Package.Visible = False
        Me.col_SKU_Package.Width = 120
        '
        'Col_location
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Col_location.DefaultCellStyle = DataGridViewCellStyle9
        Me.Col_location.HeaderText = "ตำแหน่ง"
        Me.Col_location.Name = "Col_location"
        Me.Col_location.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cbo_ItemStatus
        '
        Me.cbo_ItemStatus.HeaderText = "สถานะสินค้า"
        Me.cbo_ItemStatus.Name = "cbo_ItemStatus"
        '
        'col_Width_PerPackage
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle10.NullValue = "0"
        Me.col_Width_PerPackage.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_Width_PerPackage.HeaderText = "กว้าง"
        Me.col_Width_PerPackage.Name = "col_Width_PerPackage"
        Me.col_Width_PerPackage.Width = 50
        '
        'col_Long_PerPackage
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.NullValue = "0"
        Me.col_Long_PerPackage.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_Long_PerPackage.HeaderText = "ยาว"
        Me.col_Long_PerPackage.Name = "col_Long_PerPackage"
        Me.col_Long_PerPackage.Width = 50
        '
        'col_Height_PerPackage
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.NullValue = "0"
        Me.col_Height_PerPackage.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_Height_PerPackage.HeaderText = "สูง"
        Me.col_Height_PerPackage.Name = "col_Height_PerPackage"
        Me.col_Height_PerPackage.Width = 50
        '
        'Col_DimensionType_Id
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Col_DimensionType_Id.DefaultCellStyle = DataGridViewCellStyle13
        Me.Col_DimensionType_Id.HeaderText = "หน่วย"
        Me.Col_DimensionType_Id.Name = "Col_DimensionType_Id"
        Me.Col_DimensionType_Id.ReadOnly = True
        Me.Col_DimensionType_Id.Width = 50
        '
        'Col_DimensionRatio
        '
        Me.Col_DimensionRatio.HeaderText = "DimensionRatio"
        Me.Col_DimensionRatio.Name = "Col_DimensionRatio"
        Me.Col_DimensionRatio.Visible = False
        '
        'col_Volume_PerPackage
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.NullValue = "0"
        Me.col_Volume_PerPackage.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_Volume_PerPackage.HeaderText = "ปริมาตร(M3)/หีบห่อ"
        Me.col_Volume_PerPackage.Name = "col_Volume_PerPackage"
        Me.col_Volume_PerPackage.Width = 125
        '
        'col_Volume
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.NullValue = "0"
        Me.col_Volume.DefaultCellStyle = DataGridViewCellStyle15
        Me.col_Volume.HeaderText = "ปริมาตร(M3)"
        Me.col_Volume.Name = "col_Volume"
        Me.col_Volume.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Volume.Width = 70
        '
        'col_Weight_PerPackage
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle16.NullValue = "0"
        Me.col_Weight_PerPackage.DefaultCellStyle = DataGridViewCellStyle16
        Me.col_Weight_PerPackage.HeaderText = "น้ำหนัก/หีบห่อ"
        Me.col_Weight_PerPackage.Name = "col_Weight_PerPackage"
        '
        'col_Weight
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle17.NullValue = "0"
        Me.col_Weight.DefaultCellStyle = DataGridViewCellStyle17
        Me.col_Weight.HeaderText = "น้ำหนัก"
        Me.col_Weight.Name = "col_Weight"
        Me.col_Weight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Weight.Width = 50
        '
        'col_Net_Weight
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle18.NullValue = "0"
        Me.col_Net_Weight.DefaultCellStyle = DataGridViewCellStyle18
        Me.col_Net_Weight.HeaderText = "Net Weight (Kg)"
        Me.col_Net_Weight.Name = "col_Net_Weight"
        Me.col_Net_Weight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Net_Weight.Width = 120
        '
        'col_ItemPrice_PerPackage
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle19.NullValue = "0"
        Me.col_ItemPrice_PerPackage.DefaultCellStyle = DataGridViewCellStyle19
        Me.col_ItemPrice_PerPackage.HeaderText = "มูลค่า/หีบห่อ"
        Me.col_ItemPrice_PerPackage.Name = "col_ItemPrice_PerPackage"
        '
        'col_ItemPrice
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle31.NullValue = "0"
        Me.col_ItemPrice.DefaultCellStyle = DataGridViewCellStyle31
        Me.col_ItemPrice.HeaderText = "มูลค่าสินค้า"
        Me.col_ItemPrice.Name = "col_ItemPrice"
        '
        'cbo_PalletType
        '
        Me.cbo_PalletType.HeaderText = "ประเภทพาเลท"
        Me.cbo_PalletType.Name = "cbo_PalletType"
        '
        'col_Pallet_No
        '
        Me.col_Pallet_No.HeaderText = "รหัสพาเลท "
        Me.col_Pallet_No.Name = "col_Pallet_No"
        Me.col_Pallet_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Pallet_No.Width = 80
        '
        'col_Pallet_Qty
        '
        DataGridViewCellStyle36.NullValue = "0"
        Me.col_Pallet_Qty.DefaultCellStyle = DataGridViewCellStyle36
        Me.col_Pallet_Qty.HeaderText = "จำนวนพาเลท"
        Me.col_Pallet_Qty.Name = "col_Pallet_Qty"
        Me.col_Pallet_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Pallet_Qty.Visible = False
        '
        'Col_Tax1
        '
        DataGridViewCellStyle37.NullValue = "0"
        Me.Col_Tax1.DefaultCellStyle = DataGridViewCellStyle37
        Me.Col_Tax1.HeaderText = "ภาษีศุลกากร"
        Me.Col_Tax1.Name = "Col_Tax1"
        Me.Col_Tax1.Width = 120
        '
        'Col_Tax2
        '
        DataGridViewCellStyle38.NullValue = "0"
        Me.Col_Tax2.DefaultCellStyle = DataGridViewCellStyle38
        Me.Col_Tax2.HeaderText = "ภาษีมูลค่าเพิ่ม"
        Me.Col_Tax2.Name = "Col_Tax2"
        Me.Col_Tax2.Width = 120
        '
        'Col_Tax3
        '
        DataGridViewCellStyle39.NullValue = "0"
        Me.Col_Tax3.DefaultCellStyle = DataGridViewCellStyle39
        Me.Col_Tax3.HeaderText = "ภาษีสรรพสามิต"
        Me.Col_Tax3.Name = "Col_Tax3"
        Me.Col_Tax3.Width = 120
        '
        'Col_Tax4
        '
        DataGridViewCellStyle40.NullValue = "0"
        Me.Col_Tax4.DefaultCellStyle = DataGridViewCellStyle40
        Me.Col_Tax4.HeaderText = "ภาษีมหาดไทย"
        Me.Col_Tax4.Name = "Col_Tax4"
        Me.Col_Tax4.Width = 120
        '
        'Col_Tax5
        '
        DataGridViewCellStyle41.NullValue = "0"
        Me.Col_Tax5.DefaultCellStyle = DataGridViewCellStyle41
        Me.Col_Tax5.HeaderText = "ภาษีอื่นๆ"
        Me.Col_Tax5.Name = "Col_Tax5"
        Me.Col_Tax5.Width = 120
        '
        'col_str6
        '
        Me.col_str6.DataPropertyName = "str6"
        Me.col_str6.HeaderText = "เลขที่ชำระภาษีอากร"
        Me.col_str6.Name = "col_str6"
        Me.col_str6.Width = 150
        '
        'col_ItemDefinition
        '
        Me.col_ItemDefinition.HeaderText = "ประเภทการรับ"
        Me.col_ItemDefinition.Name = "col_ItemDefinition"
        Me.col_ItemDefinition.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ItemDefinition.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ItemDefinition.Width = 120
        '
        'btn_ItemDefinition
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.NullValue = "..."
        Me.btn_ItemDefinition.DefaultCellStyle = DataGridViewCellStyle30
        Me.btn_ItemDefinition.HeaderText = ""
        Me.btn_ItemDefinition.Name = "btn_ItemDefinition"
        Me.btn_ItemDefinition.Width = 25
        '
        'cbo_HandlingType
        '
        Me.cbo_HandlingType.HeaderText = "ประเภท Handling"
        Me.cbo_HandlingType.Name = "cbo_HandlingType"
        '
        'chk_Mfg_Date
        '
        Me.chk_Mfg_Date.HeaderText = ""
        Me.chk_Mfg_Date.Name = "chk_Mfg_Date"
        Me.chk_Mfg_Date.Width = 20
        '
        'Col_Mfg_Date
        '
        Me.Col_Mfg_Date.HeaderText = "วันผลิต"
        Me.Col_Mfg_Date.Name = "Col_Mfg_Date"
        '
        'chkExp_date
        '
        Me.chkExp_date.HeaderText = ""
        Me.chkExp_date.Name = "chkExp_date"
        Me.chkExp_date.Visible = False
        Me.chkExp_date.Width = 20
        '
        'col_Exp_Date
        '
        Me.col_Exp_Date.HeaderText = "วันหมดอายุ"
        Me.col_Exp_Date.Name = "col_Exp_Date"
        '
        'col_Reference
        '
        Me.col_Reference.HeaderText = "Reference"
        Me.col_Reference.Name = "col_Reference"
        Me.col_Reference.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Reference2
        '
        Me.col_Reference2.HeaderText = "Reference 2"
        Me.col_Reference2.Name = "col_Reference2"
        Me.col_Reference2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Coment
        '
        Me.col_Coment.HeaderText = "หมายเหตุ"
        Me.col_Coment.Name = "col_Coment"
        Me.col_Coment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Order_Index
        '
        Me.col_Order_Index.HeaderText = "col_Order"
        Me.col_Order_Index.Name = "col_Order_Index"
        Me.col_Order_Index.Visible = False
        '
        'col_Plan_Process
        '
        DataGridViewCellStyle32.NullValue = "-9"
        Me.col_Plan_Process.DefaultCellStyle = DataGridViewCellStyle32
        Me.col_Plan_Process.HeaderText = "Plan_Process"
        Me.col_Plan_Process.Name = "col_Plan_Process"
        Me.col_Plan_Process.Visible = False
        '
        'col_DocumentPlan_No
        '
        Me.col_DocumentPlan_No.HeaderText = "DocumentPlan_No"
        Me.col_DocumentPlan_No.Name = "col_DocumentPlan_No"
        Me.col_DocumentPlan_No.Visible = False
        '
        'col_DocumentPlan_Index
        '
        Me.col_DocumentPlan_Index.HeaderText = "DocumentPlan_Index"
        Me.col_DocumentPlan_Index.Name = "col_DocumentPlan_Index"
        Me.col_DocumentPlan_Index.Visible = False
        '
        'col_DocumentPlanItem_Index
        '
        Me.col_DocumentPlanItem_Index.HeaderText = "DocumentPlanItem_Index"
        Me.col_DocumentPlanItem_Index.Name = "col_DocumentPlanItem_Index"
        Me.col_DocumentPlanItem_Index.Visible = False
        '
        'col_Ratio
        '
        Me.col_Ratio.HeaderText = "Ratio"
        Me.col_Ratio.Name = "col_Ratio"
        Me.col_Ratio.Visible = False
        '
        'PanelOrderItemButton
        '
        Me.PanelOrderItemButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelOrderItemButton.Controls.Add(Me.btnBarCode)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSum_Rate)
        Me.PanelOrderItemButton.Controls.Add(Me.btnDelete)
        Me.PanelOrderItemButton.Controls.Add(Me.txtRate)
        Me.PanelOrderItemButton.Controls.Add(Me.btnCopy)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumPck)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumVolume)
        Me.PanelOrderItemButton.Controls.Add(Me.lbSumQty)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumNet_Wt)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumNet)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumGrs_Wt)
        Me.PanelOrderItemButton.Controls.Add(Me.lbSumGrs_Wt)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumQty)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumVolume)
        Me.PanelOrderItemButton.Controls.Add(Me.txtPackage)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumAll)
        Me.PanelOrderItemButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOrderItemButton.Location = New System.Drawing.Point(3, 299)
        Me.PanelOrderItemButton.Name = "PanelOrderItemButton"
        Me.PanelOrderItemButton.Size = New System.Drawing.Size(970, 44)
        Me.PanelOrderItemButton.TabIndex = 0
        '
        'btnBarCode
        '
        Me.btnBarCode.Image = My.Resources.Resources.Barcode
        Me.btnBarCode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBarCode.Location = New System.Drawing.Point(229, 3)
        Me.btnBarCode.Name = "btnBarCode"
        Me.btnBarCode.Size = New System.Drawing.Size(95, 38)
        Me.btnBarCode.TabIndex = 2
        Me.btnBarCode.Text = "บาร์โค้ด"
        Me.btnBarCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBarCode.UseVisualStyleBackColor = True
        '
        'lblSum_Rate
        '
        Me.lblSum_Rate.AutoSize = True
        Me.lblSum_Rate.Location = New System.Drawing.Point(832, 6)
        Me.lblSum_Rate.Name = "lblSum_Rate"
        Me.lblSum_Rate.Size = New System.Drawing.Size(30, 13)
        Me.lblSum_Rate.TabIndex = 74
        Me.lblSum_Rate.Text = "ราคา"
        '
        'btnDelete
        '
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(3, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(107, 38)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "       ลบรายการ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'txtRate
        '
        Me.txtRate.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRate.Location = New System.Drawing.Point(828, 20)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.ReadOnly = True
        Me.txtRate.Size = New System.Drawing.Size(83, 20)
        Me.txtRate.TabIndex = 67
        Me.txtRate.Text = "0.00"
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCopy
        '
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopy.Location = New System.Drawing.Point(116, 2)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(107, 38)
        Me.btnCopy.TabIndex = 1
        Me.btnCopy.Text = "    คัดลอก"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'lblSumPck
        '
        Me.lblSumPck.AutoSize = True
        Me.lblSumPck.Location = New System.Drawing.Point(384, 6)
        Me.lblSumPck.Name = "lblSumPck"
        Me.lblSumPck.Size = New System.Drawing.Size(59, 13)
        Me.lblSumPck.TabIndex = 70
        Me.lblSumPck.Text = "จำนวนรวม"
        '
        'txtSumVolume
        '
        Me.txtSumVolume.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumVolume.Location = New System.Drawing.Point(735, 20)
        Me.txtSumVolume.Name = "txtSumVolume"
        Me.txtSumVolume.ReadOnly = True
        Me.txtSumVolume.Size = New System.Drawing.Size(83, 20)
        Me.txtSumVolume.TabIndex = 66
        Me.txtSumVolume.Text = "0.0000"
        Me.txtSumVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbSumQty
        '
        Me.lbSumQty.AutoSize = True
        Me.lbSumQty.Location = New System.Drawing.Point(465, 6)
        Me.lbSumQty.Name = "lbSumQty"
        Me.lbSumQty.Size = New System.Drawing.Size(79, 13)
        Me.lbSumQty.TabIndex = 69
        Me.lbSumQty.Text = "จำนวนย่อยรวม"
        '
        'txtSumNet_Wt
        '
        Me.txtSumNet_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumNet_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumNet_Wt.Location = New System.Drawing.Point(553, 20)
        Me.txtSumNet_Wt.Name = "txtSumNet_Wt"
        Me.txtSumNet_Wt.ReadOnly = True
        Me.txtSumNet_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtSumNet_Wt.TabIndex = 64
        Me.txtSumNet_Wt.Text = "0.0000"
        Me.txtSumNet_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumNet
        '
        Me.lblSumNet.AutoSize = True
        Me.lblSumNet.Location = New System.Drawing.Point(559, 6)
        Me.lblSumNet.Name = "lblSumNet"
        Me.lblSumNet.Size = New System.Drawing.Size(66, 13)
        Me.lblSumNet.TabIndex = 71
        Me.lblSumNet.Text = "Net.Wt. (Kg)"
        '
        'txtSumGrs_Wt
        '
        Me.txtSumGrs_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumGrs_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumGrs_Wt.Location = New System.Drawing.Point(645, 20)
        Me.txtSumGrs_Wt.Name = "txtSumGrs_Wt"
        Me.txtSumGrs_Wt.ReadOnly = True
        Me.txtSumGrs_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtSumGrs_Wt.TabIndex = 65
        Me.txtSumGrs_Wt.Text = "0.0000"
        Me.txtSumGrs_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbSumGrs_Wt
        '
        Me.lbSumGrs_Wt.AutoSize = True
        Me.lbSumGrs_Wt.Location = New System.Drawing.Point(653, 6)
        Me.lbSumGrs_Wt.Name = "lbSumGrs_Wt"
        Me.lbSumGrs_Wt.Size = New System.Drawing.Size(65, 13)
        Me.lbSumGrs_Wt.TabIndex = 73
        Me.lbSumGrs_Wt.Text = "Grs.Wt. (Kg)"
        '
        'txtSumQty
        '
        Me.txtSumQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumQty.Location = New System.Drawing.Point(371, 20)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.ReadOnly = True
        Me.txtSumQty.Size = New System.Drawing.Size(83, 20)
        Me.txtSumQty.TabIndex = 62
        Me.txtSumQty.Text = "0"
        Me.txtSumQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumVolume
        '
        Me.lblSumVolume.AutoSize = True
        Me.lblSumVolume.Location = New System.Drawing.Point(739, 6)
        Me.lblSumVolume.Name = "lblSumVolume"
        Me.lblSumVolume.Size = New System.Drawing.Size(69, 13)
        Me.lblSumVolume.TabIndex = 72
        Me.lblSumVolume.Text = "ปริมาตร (M3)"
        '
        'txtPackage
        '
        Me.txtPackage.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPackage.Location = New System.Drawing.Point(462, 20)
        Me.txtPackage.Name = "txtPackage"
        Me.txtPackage.ReadOnly = True
        Me.txtPackage.Size = New System.Drawing.Size(83, 20)
        Me.txtPackage.TabIndex = 63
        Me.txtPackage.Text = "0.00"
        Me.txtPackage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumAll
        '
        Me.lblSumAll.AutoSize = True
        Me.lblSumAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSumAll.Location = New System.Drawing.Point(333, 20)
        Me.lblSumAll.Name = "lblSumAll"
        Me.lblSumAll.Size = New System.Drawing.Size(30, 16)
        Me.lblSumAll.TabIndex = 68
        Me.lblSumAll.Text = "รวม"
        '
        'btn_Print
        '
        Me.btn_Print.Enabled = False
        Me.btn_Print.Image = My.Resources.Resources.print
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btn_Print.Location = New System.Drawing.Point(154, 180)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(107, 38)
        Me.btn_Print.TabIndex = 45
        Me.btn_Print.Text = "ใบรับสินค้า"
        Me.btn_Print.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Print.UseVisualStyleBackColor = True
        Me.btn_Print.Visible = False
        '
        'tbpPallet
        '
        Me.tbpPallet.Controls.Add(Me.grdPallet)
        Me.tbpPallet.Location = New System.Drawing.Point(4, 22)
        Me.tbpPallet.Name = "tbpPallet"
        Me.tbpPallet.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPallet.Size = New System.Drawing.Size(976, 346)
        Me.tbpPallet.TabIndex = 1
        Me.tbpPallet.Text = "รายการพาเลทที่ใช้"
        Me.tbpPallet.UseVisualStyleBackColor = True
        '
        'grdPallet
        '
        Me.grdPallet.AllowUserToAddRows = False
        Me.grdPallet.AllowUserToDeleteRows = False
        Me.grdPallet.BackgroundColor = System.Drawing.Color.White
        Me.grdPallet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPallet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Palletindex, Me.col_PalletType, Me.col_Palletqty, Me.col_UsePallet, Me.col_B4EditValue, Me.col_PalletType_History_Index})
        Me.grdPallet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPallet.Location = New System.Drawing.Point(3, 3)
        Me.grdPallet.Name = "grdPallet"
        Me.grdPallet.Size = New System.Drawing.Size(970, 340)
        Me.grdPallet.TabIndex = 2
        '
        'col_Palletindex
        '
        Me.col_Palletindex.HeaderText = "Palletindex"
        Me.col_Palletindex.Name = "col_Palletindex"
        Me.col_Palletindex.Visible = False
        '
        'col_PalletType
        '
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_PalletType.DefaultCellStyle = DataGridViewCellStyle42
        Me.col_PalletType.HeaderText = "ชนิดพาเลท"
        Me.col_PalletType.Name = "col_PalletType"
        Me.col_PalletType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_PalletType.Width = 150
        '
        'col_Palletqty
        '
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Palletqty.DefaultCellStyle = DataGridViewCellStyle43
        Me.col_Palletqty.HeaderText = "พาเลทคงเหลือ"
        Me.col_Palletqty.Name = "col_Palletqty"
        '
        'col_UsePallet
        '
        DataGridViewCellStyle44.NullValue = "0"
        Me.col_UsePallet.DefaultCellStyle = DataGridViewCellStyle44
        Me.col_UsePallet.HeaderText = "จำนวนที่ใช้"
        Me.col_UsePallet.Name = "col_UsePallet"
        '
        'col_B4EditValue
        '
        Me.col_B4EditValue.HeaderText = "ค่าก่อน Edit"
        Me.col_B4EditValue.Name = "col_B4EditValue"
        Me.col_B4EditValue.Visible = False
        '
        'col_PalletType_History_Index
        '
        Me.col_PalletType_History_Index.HeaderText = "PalletType_History_Index"
        Me.col_PalletType_History_Index.Name = "col_PalletType_History_Index"
        Me.col_PalletType_History_Index.Visible = False
        '
        'tbpAsset
        '
        Me.tbpAsset.Controls.Add(Me.grdSerial)
        Me.tbpAsset.Location = New System.Drawing.Point(4, 22)
        Me.tbpAsset.Name = "tbpAsset"
        Me.tbpAsset.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAsset.Size = New System.Drawing.Size(976, 346)
        Me.tbpAsset.TabIndex = 2
        Me.tbpAsset.Text = "รายการ Serial Number"
        Me.tbpAsset.UseVisualStyleBackColor = True
        '
        'grdSerial
        '
        Me.grdSerial.AllowUserToAddRows = False
        Me.grdSerial.BackgroundColor = System.Drawing.Color.White
        Me.grdSerial.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSerial.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.col_SKUIndex, Me.col_SKUID, Me.col_SKU_Name, Me.Col_Serial_No2, Me.Col_Asset_No, Me.col_Description})
        Me.grdSerial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSerial.Location = New System.Drawing.Point(3, 3)
        Me.grdSerial.Name = "grdSerial"
        Me.grdSerial.RowHeadersVisible = False
        Me.grdSerial.Size = New System.Drawing.Size(970, 340)
        Me.grdSerial.TabIndex = 0
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Serial_No"
        DataGridViewCellStyle45.NullValue = "0"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn17.HeaderText = "S/N"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 120
        '
        'col_SKUIndex
        '
        Me.col_SKUIndex.DataPropertyName = "SKU_Index"
        Me.col_SKUIndex.HeaderText = "SKU_Index"
        Me.col_SKUIndex.Name = "col_SKUIndex"
        Me.col_SKUIndex.Visible = False
        '
        'col_SKUID
        '
        Me.col_SKUID.DataPropertyName = "SKU_ID"
        Me.col_SKUID.HeaderText = "รหัส SKU"
        Me.col_SKUID.Name = "col_SKUID"
        Me.col_SKUID.ReadOnly = True
        '
        'col_SKU_Name
        '
        Me.col_SKU_Name.DataPropertyName = "Str1"
        Me.col_SKU_Name.HeaderText = "ชื่อรายการ"
        Me.col_SKU_Name.Name = "col_SKU_Name"
        Me.col_SKU_Name.ReadOnly = True
        Me.col_SKU_Name.Width = 200
        '
        'Col_Serial_No2
        '
        Me.Col_Serial_No2.DataPropertyName = "Serial_No"
        Me.Col_Serial_No2.HeaderText = "Serial Number"
        Me.Col_Serial_No2.Name = "Col_Serial_No2"
        Me.Col_Serial_No2.Width = 150
        '
        'Col_Asset_No
        '
        Me.Col_Asset_No.DataPropertyName = "Asset_No"
        Me.Col_Asset_No.HeaderText = "A/N"
        Me.Col_Asset_No.Name = "Col_Asset_No"
        Me.Col_Asset_No.ReadOnly = True
        '
        'col_Description
        '
        Me.col_Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Description.DataPropertyName = "Description"
        Me.col_Description.FillWeight = 400.0!
        Me.col_Description.HeaderText = "คำอธิบาย / รายละเอียด"
        Me.col_Description.Name = "col_Description"
        Me.col_Description.ReadOnly = True
        '
        'tbpImage
        '
        Me.tbpImage.Controls.Add(Me.gbImagePreview)
        Me.tbpImage.Controls.Add(Me.gbImageList)
        Me.tbpImage.Location = New System.Drawing.Point(4, 22)
        Me.tbpImage.Name = "tbpImage"
        Me.tbpImage.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpImage.Size = New System.Drawing.Size(976, 346)
        Me.tbpImage.TabIndex = 3
        Me.tbpImage.Text = "รายการรูปภาพ"
        Me.tbpImage.UseVisualStyleBackColor = True
        '
        'gbImagePreview
        '
        Me.gbImagePreview.Controls.Add(Me.btn_swap)
        Me.gbImagePreview.Controls.Add(Me.Panel1)
        Me.gbImagePreview.Controls.Add(Me.btnRotatePic)
        Me.gbImagePreview.Location = New System.Drawing.Point(333, 7)
        Me.gbImagePreview.Name = "gbImagePreview"
        Me.gbImagePreview.Size = New System.Drawing.Size(639, 331)
        Me.gbImagePreview.TabIndex = 1
        Me.gbImagePreview.TabStop = False
        Me.gbImagePreview.Text = "ตัวอย่างรูปภาพ"
        '
        'btn_swap
        '
        Me.btn_swap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_swap.Image = My.Resources.Resources.ค้นหา
        Me.btn_swap.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_swap.Location = New System.Drawing.Point(6, 287)
        Me.btn_swap.Name = "btn_swap"
        Me.btn_swap.Size = New System.Drawing.Size(107, 38)
        Me.btn_swap.TabIndex = 25
        Me.btn_swap.Text = "ดูภาพจริง"
        Me.btn_swap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_swap.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.imgPreview)
        Me.Panel1.Location = New System.Drawing.Point(6, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(627, 264)
        Me.Panel1.TabIndex = 24
        '
        'imgPreview
        '
        Me.imgPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgPreview.Location = New System.Drawing.Point(0, 0)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(627, 264)
        Me.imgPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgPreview.TabIndex = 23
        Me.imgPreview.TabStop = False
        '
        'btnRotatePic
        '
        Me.btnRotatePic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnRotatePic.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnRotatePic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRotatePic.Location = New System.Drawing.Point(526, 287)
        Me.btnRotatePic.Name = "btnRotatePic"
        Me.btnRotatePic.Size = New System.Drawing.Size(107, 38)
        Me.btnRotatePic.TabIndex = 0
        Me.btnRotatePic.Text = "หมุนภาพ"
        Me.btnRotatePic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRotatePic.UseVisualStyleBackColor = True
        '
        'gbImageList
        '
        Me.gbImageList.Controls.Add(Me.grdOrderImage)
        Me.gbImageList.Controls.Add(Me.btnAddPic)
        Me.gbImageList.Controls.Add(Me.btnRemovePic)
        Me.gbImageList.Location = New System.Drawing.Point(6, 7)
        Me.gbImageList.Name = "gbImageList"
        Me.gbImageList.Size = New System.Drawing.Size(321, 331)
        Me.gbImageList.TabIndex = 0
        Me.gbImageList.TabStop = False
        Me.gbImageList.Text = "รายการรูปภาพ"
        '
        'grdOrderImage
        '
        Me.grdOrderImage.AllowUserToAddRows = False
        Me.grdOrderImage.AllowUserToDeleteRows = False
        Me.grdOrderImage.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderImage.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderImage.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Order_Image_Index, Me.Col_Image_Path, Me.Col_Image_Name, Me.Col_Comment})
        Me.grdOrderImage.Location = New System.Drawing.Point(6, 17)
        Me.grdOrderImage.Name = "grdOrderImage"
        Me.grdOrderImage.RowHeadersVisible = False
        Me.grdOrderImage.Size = New System.Drawing.Size(309, 264)
        Me.grdOrderImage.TabIndex = 0
        '
        'Col_Order_Image_Index
        '
        Me.Col_Order_Image_Index.DataPropertyName = "Order_Image_Index"
        Me.Col_Order_Image_Index.HeaderText = "Col_Image_Index"
        Me.Col_Order_Image_Index.Name = "Col_Order_Image_Index"
        Me.Col_Order_Image_Index.Visible = False
        '
        'Col_Image_Path
        '
        Me.Col_Image_Path.DataPropertyName = "Image_Path"
        Me.Col_Image_Path.HeaderText = "Col_Image_Path"
        Me.Col_Image_Path.Name = "Col_Image_Path"
        Me.Col_Image_Path.Visible = False
        '
        'Col_Image_Name
        '
        Me.Col_Image_Name.DataPropertyName = "Order_Image_Index"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Image_Name.DefaultCellStyle = DataGridViewCellStyle46
        Me.Col_Image_Name.HeaderText = "ชื่อรูปภาพ"
        Me.Col_Image_Name.Name = "Col_Image_Name"
        Me.Col_Image_Name.ReadOnly = True
        '
        'Col_Comment
        '
        Me.Col_Comment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_Comment.DataPropertyName = "Comment"
        Me.Col_Comment.HeaderText = "คำอธิบาย"
        Me.Col_Comment.Name = "Col_Comment"
        '
        'btnAddPic
        '
        Me.btnAddPic.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddPic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddPic.Location = New System.Drawing.Point(6, 287)
        Me.btnAddPic.Name = "btnAddPic"
        Me.btnAddPic.Size = New System.Drawing.Size(95, 38)
        Me.btnAddPic.TabIndex = 1
        Me.btnAddPic.Text = "เพิ่มรูป"
        Me.btnAddPic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddPic.UseVisualStyleBackColor = True
        '
        'btnRemovePic
        '
        Me.btnRemovePic.Image = My.Resources.Resources.ลบรายการ
        Me.btnRemovePic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemovePic.Location = New System.Drawing.Point(109, 287)
        Me.btnRemovePic.Name = "btnRemovePic"
        Me.btnRemovePic.Size = New System.Drawing.Size(95, 38)
        Me.btnRemovePic.TabIndex = 2
        Me.btnRemovePic.Text = "ลบรูป"
        Me.btnRemovePic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRemovePic.UseVisualStyleBackColor = True
        '
        'tbpDelivery
        '
        Me.tbpDelivery.Controls.Add(Me.btnEdit_TruckIn)
        Me.tbpDelivery.Controls.Add(Me.grdOrderTruckIn)
        Me.tbpDelivery.Controls.Add(Me.btnDelete_TruckIn)
        Me.tbpDelivery.Controls.Add(Me.btnAdd_TruckIn)
        Me.tbpDelivery.Location = New System.Drawing.Point(4, 22)
        Me.tbpDelivery.Name = "tbpDelivery"
        Me.tbpDelivery.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpDelivery.Size = New System.Drawing.Size(976, 346)
        Me.tbpDelivery.TabIndex = 4
        Me.tbpDelivery.Text = "ข้อมูลการจัดส่ง"
        Me.tbpDelivery.UseVisualStyleBackColor = True
        '
        'btnEdit_TruckIn
        '
        Me.btnEdit_TruckIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit_TruckIn.Image = CType(resources.GetObject("btnEdit_TruckIn.Image"), System.Drawing.Image)
        Me.btnEdit_TruckIn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit_TruckIn.Location = New System.Drawing.Point(752, 300)
        Me.btnEdit_TruckIn.Name = "btnEdit_TruckIn"
        Me.btnEdit_TruckIn.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit_TruckIn.TabIndex = 2
        Me.btnEdit_TruckIn.Text = "แก้ไขรายการ"
        Me.btnEdit_TruckIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit_TruckIn.UseVisualStyleBackColor = True
        '
        'grdOrderTruckIn
        '
        Me.grdOrderTruckIn.AllowUserToAddRows = False
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdOrderTruckIn.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle33
        Me.grdOrderTruckIn.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderTruckIn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderTruckIn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOrderTruckIn_Index, Me.ColContainer_No, Me.ColContainer_Size, Me.ColVehicle_No, Me.ColVehicle_Type, Me.ColDriver_Name, Me.ColTransport_From, Me.ColTransport_To, Me.ColTime_InGate, Me.ColTime_OutGate, Me.ColTime_Start, Me.ColTime_Finish})
        Me.grdOrderTruckIn.Location = New System.Drawing.Point(6, 6)
        Me.grdOrderTruckIn.Name = "grdOrderTruckIn"
        Me.grdOrderTruckIn.RowHeadersVisible = False
        Me.grdOrderTruckIn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOrderTruckIn.Size = New System.Drawing.Size(966, 288)
        Me.grdOrderTruckIn.TabIndex = 0
        '
        'ColOrderTruckIn_Index
        '
        Me.ColOrderTruckIn_Index.HeaderText = "OrderTruckIn_Index"
        Me.ColOrderTruckIn_Index.Name = "ColOrderTruckIn_Index"
        Me.ColOrderTruckIn_Index.ReadOnly = True
        Me.ColOrderTruckIn_Index.Visible = False
        '
        'ColContainer_No
        '
        Me.ColContainer_No.HeaderText = "หมายเลขตู้"
        Me.ColContainer_No.Name = "ColContainer_No"
        Me.ColContainer_No.ReadOnly = True
        '
        'ColContainer_Size
        '
        Me.ColContainer_Size.HeaderText = "ขนาดตู้"
        Me.ColContainer_Size.Name = "ColContainer_Size"
        Me.ColContainer_Size.ReadOnly = True
        '
        'ColVehicle_No
        '
        Me.ColVehicle_No.HeaderText = "หมายเลขรถ"
        Me.ColVehicle_No.Name = "ColVehicle_No"
        Me.ColVehicle_No.ReadOnly = True
        '
        'ColVehicle_Type
        '
        Me.ColVehicle_Type.HeaderText = "ประเภทรถ"
        Me.ColVehicle_Type.Name = "ColVehicle_Type"
        Me.ColVehicle_Type.ReadOnly = True
        '
        'ColDriver_Name
        '
        Me.ColDriver_Name.HeaderText = "ชื่อคนขับ"
        Me.ColDriver_Name.Name = "ColDriver_Name"
        Me.ColDriver_Name.ReadOnly = True
        '
        'ColTransport_From
        '
        Me.ColTransport_From.HeaderText = "รับสินค้าจาก"
        Me.ColTransport_From.Name = "ColTransport_From"
        Me.ColTransport_From.ReadOnly = True
        '
        'ColTransport_To
        '
        Me.ColTransport_To.HeaderText = "ปลายทางส่ง"
        Me.ColTransport_To.Name = "ColTransport_To"
        Me.ColTransport_To.ReadOnly = True
        '
        'ColTime_InGate
        '
        Me.ColTime_InGate.HeaderText = "เวลา In Gate"
        Me.ColTime_InGate.Name = "ColTime_InGate"
        Me.ColTime_InGate.ReadOnly = True
        '
        'ColTime_OutGate
        '
        Me.ColTime_OutGate.HeaderText = "เวลา Out Gate"
        Me.ColTime_OutGate.Name = "ColTime_OutGate"
        Me.ColTime_OutGate.ReadOnly = True
        '
        'ColTime_Start
        '
        Me.ColTime_Start.HeaderText = "เวลา Start"
        Me.ColTime_Start.Name = "ColTime_Start"
        Me.ColTime_Start.ReadOnly = True
        '
        'ColTime_Finish
        '
        Me.ColTime_Finish.HeaderText = "เวลา Finish"
        Me.ColTime_Finish.Name = "ColTime_Finish"
        Me.ColTime_Finish.ReadOnly = True
        '
        'btnDelete_TruckIn
        '
        Me.btnDelete_TruckIn.Image = CType(resources.GetObject("btnDelete_TruckIn.Image"), System.Drawing.Image)
        Me.btnDelete_TruckIn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete_TruckIn.Location = New System.Drawing.Point(865, 300)
        Me.btnDelete_TruckIn.Name = "btnDelete_TruckIn"
        Me.btnDelete_TruckIn.Size = New System.Drawing.Size(107, 38)
        Me.btnDelete_TruckIn.TabIndex = 3
        Me.btnDelete_TruckIn.Text = "       ลบรายการ"
        Me.btnDelete_TruckIn.UseVisualStyleBackColor = True
        '
        'btnAdd_TruckIn
        '
        Me.btnAdd_TruckIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd_TruckIn.Image = CType(resources.GetObject("btnAdd_TruckIn.Image"), System.Drawing.Image)
        Me.btnAdd_TruckIn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd_TruckIn.Location = New System.Drawing.Point(639, 300)
        Me.btnAdd_TruckIn.Name = "btnAdd_TruckIn"
        Me.btnAdd_TruckIn.Size = New System.Drawing.Size(107, 38)
        Me.btnAdd_TruckIn.TabIndex = 1
        Me.btnAdd_TruckIn.Text = "เพิ่มรายการ"
        Me.btnAdd_TruckIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd_TruckIn.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(373, 271)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(123, 38)
        Me.Button3.TabIndex = 53
        Me.Button3.Text = "ใบส่งตรวจสินค้า "
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'txtStr2
        '
        Me.txtStr2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtStr2.FormattingEnabled = True
        Me.txtStr2.Items.AddRange(New Object() {"20'", "40'", "40'HC", "45'"})
        Me.txtStr2.Location = New System.Drawing.Point(784, 31)
        Me.txtStr2.Name = "txtStr2"
        Me.txtStr2.Size = New System.Drawing.Size(133, 21)
        Me.txtStr2.TabIndex = 38
        '
        'txtPlanReceive
        '
        Me.txtPlanReceive.Location = New System.Drawing.Point(254, 71)
        Me.txtPlanReceive.MaxLength = 50
        Me.txtPlanReceive.Name = "txtPlanReceive"
        Me.txtPlanReceive.Size = New System.Drawing.Size(188, 20)
        Me.txtPlanReceive.TabIndex = 15
        '
        'lblPO_No_Head
        '
        Me.lblPO_No_Head.Location = New System.Drawing.Point(46, 72)
        Me.lblPO_No_Head.Name = "lblPO_No_Head"
        Me.lblPO_No_Head.Size = New System.Drawing.Size(66, 13)
        Me.lblPO_No_Head.TabIndex = 12
        Me.lblPO_No_Head.Text = "เลขที่เอกสาร"
        Me.lblPO_No_Head.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvoice_No
        '
        Me.txtInvoice_No.Location = New System.Drawing.Point(784, 107)
        Me.txtInvoice_No.MaxLength = 50
        Me.txtInvoice_No.Name = "txtInvoice_No"
        Me.txtInvoice_No.Size = New System.Drawing.Size(133, 20)
        Me.txtInvoice_No.TabIndex = 44
        '
        'lblInvoice_No
        '
        Me.lblInvoice_No.Location = New System.Drawing.Point(714, 107)
        Me.lblInvoice_No.Name = "lblInvoice_No"
        Me.lblInvoice_No.Size = New System.Drawing.Size(69, 21)
        Me.lblInvoice_No.TabIndex = 43
        Me.lblInvoice_No.Text = "เลขที่ Invoice"
        Me.lblInvoice_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtASN_No
        '
        Me.txtASN_No.Location = New System.Drawing.Point(577, 107)
        Me.txtASN_No.MaxLength = 50
        Me.txtASN_No.Name = "txtASN_No"
        Me.txtASN_No.Size = New System.Drawing.Size(133, 20)
        Me.txtASN_No.TabIndex = 30
        '
        'lblASN_No
        '
        Me.lblASN_No.Location = New System.Drawing.Point(479, 110)
        Me.lblASN_No.Name = "lblASN_No"
        Me.lblASN_No.Size = New System.Drawing.Size(92, 15)
        Me.lblASN_No.TabIndex = 29
        Me.lblASN_No.Text = "เลขที่ ASN"
        Me.lblASN_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    End Sub

End Class
