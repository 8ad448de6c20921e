<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckStock_By_Order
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
        Me.pnSearchCondition = New System.Windows.Forms.Panel
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtCondition = New System.Windows.Forms.TextBox
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.lblCondition = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.gbItemIn = New System.Windows.Forms.GroupBox
        Me.grdOrderItem = New System.Windows.Forms.DataGridView
        Me.OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PackageRecieve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PackageSku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Plan_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColPallNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PalletType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PLot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OrderItem_Add_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColMfg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbItemOut = New System.Windows.Forms.GroupBox
        Me.grdWithdrawItemLocation = New System.Windows.Forms.DataGridView
        Me.OutOrder_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdrawItemLocation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdraw_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdraw_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutPallet_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutTag_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutLocation_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutSKU_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutSKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdraw_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutTotalQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutSKU_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutVolume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutPlot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutItemStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdrawItemLocation_Add_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutMfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutExp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Withdraw_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Withdraw_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WithdrawItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WithdrawItem_Add_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnSearchCondition.SuspendLayout()
        Me.gbItemIn.SuspendLayout()
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbItemOut.SuspendLayout()
        CType(Me.grdWithdrawItemLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnSearchCondition
        '
        Me.pnSearchCondition.BackColor = System.Drawing.SystemColors.Control
        Me.pnSearchCondition.Controls.Add(Me.btnSearch)
        Me.pnSearchCondition.Controls.Add(Me.txtCondition)
        Me.pnSearchCondition.Controls.Add(Me.cboCondition)
        Me.pnSearchCondition.Controls.Add(Me.lblCondition)
        Me.pnSearchCondition.Location = New System.Drawing.Point(12, 5)
        Me.pnSearchCondition.Name = "pnSearchCondition"
        Me.pnSearchCondition.Size = New System.Drawing.Size(965, 46)
        Me.pnSearchCondition.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(432, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(231, 12)
        Me.txtCondition.MaxLength = 100
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(195, 20)
        Me.txtCondition.TabIndex = 2
        '
        'cboCondition
        '
        Me.cboCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Location = New System.Drawing.Point(93, 12)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(132, 21)
        Me.cboCondition.TabIndex = 1
        '
        'lblCondition
        '
        Me.lblCondition.Location = New System.Drawing.Point(6, 12)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.Size = New System.Drawing.Size(81, 18)
        Me.lblCondition.TabIndex = 0
        Me.lblCondition.Text = "เงื่อนไข"
        Me.lblCondition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(899, 629)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'gbItemIn
        '
        Me.gbItemIn.Controls.Add(Me.grdOrderItem)
        Me.gbItemIn.Location = New System.Drawing.Point(12, 54)
        Me.gbItemIn.Name = "gbItemIn"
        Me.gbItemIn.Size = New System.Drawing.Size(994, 256)
        Me.gbItemIn.TabIndex = 1
        Me.gbItemIn.TabStop = False
        Me.gbItemIn.Text = "รายการสินค้าเข้า"
        '
        'grdOrderItem
        '
        Me.grdOrderItem.AllowUserToAddRows = False
        Me.grdOrderItem.AllowUserToDeleteRows = False
        Me.grdOrderItem.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OrderItem_Index, Me.Order_Index, Me.Order_No, Me.Sku_Index, Me.Sku_Id, Me.SKU_Description, Me.Product_Name_th, Me.Qty, Me.PackageRecieve, Me.Total_Qty, Me.PackageSku, Me.Weight, Me.Volume, Me.Plan_Qty, Me.ColPallNo, Me.PalletType_Index, Me.Pallet_Quantity, Me.PLot, Me.ItemStatus_Index, Me.Serial_No, Me.OrderItem_Add_By, Me.ColMfg, Me.ColExp})
        Me.grdOrderItem.Location = New System.Drawing.Point(6, 19)
        Me.grdOrderItem.Name = "grdOrderItem"
        Me.grdOrderItem.RowHeadersVisible = False
        Me.grdOrderItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOrderItem.Size = New System.Drawing.Size(982, 231)
        Me.grdOrderItem.TabIndex = 4
        '
        'OrderItem_Index
        '
        Me.OrderItem_Index.HeaderText = "OrderItem_Index"
        Me.OrderItem_Index.Name = "OrderItem_Index"
        Me.OrderItem_Index.ReadOnly = True
        Me.OrderItem_Index.Visible = False
        '
        'Order_Index
        '
        Me.Order_Index.HeaderText = "เลขที่ใบรับระบบ"
        Me.Order_Index.Name = "Order_Index"
        Me.Order_Index.ReadOnly = True
        Me.Order_Index.Visible = False
        Me.Order_Index.Width = 120
        '
        'Order_No
        '
        Me.Order_No.HeaderText = "เลขที่ใบรับสินค้า"
        Me.Order_No.Name = "Order_No"
        Me.Order_No.ReadOnly = True
        Me.Order_No.Width = 120
        '
        'Sku_Index
        '
        Me.Sku_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.Sku_Index.Name = "Sku_Index"
        Me.Sku_Index.ReadOnly = True
        Me.Sku_Index.Visible = False
        '
        'Sku_Id
        '
        Me.Sku_Id.HeaderText = "รหัส SKU"
        Me.Sku_Id.Name = "Sku_Id"
        Me.Sku_Id.ReadOnly = True
        '
        'SKU_Description
        '
        Me.SKU_Description.FillWeight = 150.0!
        Me.SKU_Description.HeaderText = "ชื่อรายการ"
        Me.SKU_Description.Name = "SKU_Description"
        Me.SKU_Description.ReadOnly = True
        Me.SKU_Description.Width = 150
        '
        'Product_Name_th
        '
        Me.Product_Name_th.HeaderText = "ชื่อสินค้า"
        Me.Product_Name_th.Name = "Product_Name_th"
        Me.Product_Name_th.ReadOnly = True
        Me.Product_Name_th.Visible = False
        '
        'Qty
        '
        Me.Qty.HeaderText = "จำนวนที่รับ"
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        '
        'PackageRecieve
        '
        Me.PackageRecieve.HeaderText = "หน่วยที่รับเข้า"
        Me.PackageRecieve.Name = "PackageRecieve"
        Me.PackageRecieve.ReadOnly = True
        Me.PackageRecieve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Total_Qty
        '
        Me.Total_Qty.FillWeight = 125.0!
        Me.Total_Qty.HeaderText = "จำนวนหน่วยหลัก"
        Me.Total_Qty.Name = "Total_Qty"
        Me.Total_Qty.ReadOnly = True
        Me.Total_Qty.Width = 125
        '
        'PackageSku
        '
        Me.PackageSku.HeaderText = "หน่วยหลัก"
        Me.PackageSku.Name = "PackageSku"
        Me.PackageSku.ReadOnly = True
        '
        'Weight
        '
        Me.Weight.HeaderText = "น้ำหนัก (kg.)"
        Me.Weight.Name = "Weight"
        Me.Weight.ReadOnly = True
        '
        'Volume
        '
        Me.Volume.HeaderText = "ปริมาตร (m3)"
        Me.Volume.Name = "Volume"
        Me.Volume.ReadOnly = True
        '
        'Plan_Qty
        '
        Me.Plan_Qty.HeaderText = "Plan Qty"
        Me.Plan_Qty.Name = "Plan_Qty"
        Me.Plan_Qty.ReadOnly = True
        Me.Plan_Qty.Visible = False
        '
        'ColPallNo
        '
        Me.ColPallNo.HeaderText = "เลขที่พาเลท"
        Me.ColPallNo.Name = "ColPallNo"
        '
        'PalletType_Index
        '
        Me.PalletType_Index.HeaderText = "ประเภทพาเลท"
        Me.PalletType_Index.Name = "PalletType_Index"
        Me.PalletType_Index.ReadOnly = True
        Me.PalletType_Index.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PalletType_Index.Visible = False
        '
        'Pallet_Quantity
        '
        Me.Pallet_Quantity.HeaderText = "จำนวนพาเลท"
        Me.Pallet_Quantity.Name = "Pallet_Quantity"
        Me.Pallet_Quantity.ReadOnly = True
        Me.Pallet_Quantity.Visible = False
        '
        'PLot
        '
        Me.PLot.HeaderText = "Lot / Batch"
        Me.PLot.Name = "PLot"
        Me.PLot.ReadOnly = True
        '
        'ItemStatus_Index
        '
        Me.ItemStatus_Index.HeaderText = "สถานะสินค้า"
        Me.ItemStatus_Index.Name = "ItemStatus_Index"
        Me.ItemStatus_Index.ReadOnly = True
        Me.ItemStatus_Index.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Serial_No
        '
        Me.Serial_No.HeaderText = "Serial No."
        Me.Serial_No.Name = "Serial_No"
        Me.Serial_No.ReadOnly = True
        Me.Serial_No.Visible = False
        '
        'OrderItem_Add_By
        '
        Me.OrderItem_Add_By.HeaderText = "ผู้ทำรายการ"
        Me.OrderItem_Add_By.Name = "OrderItem_Add_By"
        '
        'ColMfg
        '
        Me.ColMfg.HeaderText = "วันผลิต"
        Me.ColMfg.Name = "ColMfg"
        '
        'ColExp
        '
        Me.ColExp.HeaderText = "วันหมดอายุ"
        Me.ColExp.Name = "ColExp"
        '
        'gbItemOut
        '
        Me.gbItemOut.Controls.Add(Me.grdWithdrawItemLocation)
        Me.gbItemOut.Location = New System.Drawing.Point(12, 316)
        Me.gbItemOut.Name = "gbItemOut"
        Me.gbItemOut.Size = New System.Drawing.Size(994, 307)
        Me.gbItemOut.TabIndex = 2
        Me.gbItemOut.TabStop = False
        Me.gbItemOut.Text = "รายการสินค้าออก"
        '
        'grdWithdrawItemLocation
        '
        Me.grdWithdrawItemLocation.AllowUserToAddRows = False
        Me.grdWithdrawItemLocation.AllowUserToDeleteRows = False
        Me.grdWithdrawItemLocation.BackgroundColor = System.Drawing.Color.White
        Me.grdWithdrawItemLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdWithdrawItemLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OutOrder_Index, Me.OutWithdrawItemLocation_Index, Me.OutWithdraw_Date, Me.OutWithdraw_No, Me.OutPallet_No, Me.OutStatus, Me.OutTag_No, Me.OutLocation_Alias, Me.OutSKU_Id, Me.OutSKU_Description, Me.OutQty, Me.OutWithdraw_Package, Me.OutTotalQty, Me.OutSKU_Package, Me.OutWeight, Me.OutVolume, Me.OutPlot, Me.OutItemStatus, Me.OutWithdrawItemLocation_Add_By, Me.OutMfg_Date, Me.OutExp_Date})
        Me.grdWithdrawItemLocation.Location = New System.Drawing.Point(6, 19)
        Me.grdWithdrawItemLocation.Name = "grdWithdrawItemLocation"
        Me.grdWithdrawItemLocation.RowHeadersVisible = False
        Me.grdWithdrawItemLocation.Size = New System.Drawing.Size(982, 281)
        Me.grdWithdrawItemLocation.TabIndex = 5
        '
        'OutOrder_Index
        '
        Me.OutOrder_Index.HeaderText = "Order_Index"
        Me.OutOrder_Index.Name = "OutOrder_Index"
        Me.OutOrder_Index.Visible = False
        '
        'OutWithdrawItemLocation_Index
        '
        Me.OutWithdrawItemLocation_Index.HeaderText = "WithdrawItemLocation_Index"
        Me.OutWithdrawItemLocation_Index.Name = "OutWithdrawItemLocation_Index"
        Me.OutWithdrawItemLocation_Index.Visible = False
        '
        'OutWithdraw_Date
        '
        Me.OutWithdraw_Date.HeaderText = "วันที่ใบเบิก"
        Me.OutWithdraw_Date.Name = "OutWithdraw_Date"
        '
        'OutWithdraw_No
        '
        Me.OutWithdraw_No.HeaderText = "เลขที่ใบเบิก"
        Me.OutWithdraw_No.Name = "OutWithdraw_No"
        '
        'OutPallet_No
        '
        Me.OutPallet_No.HeaderText = "เลขที่พาเลท"
        Me.OutPallet_No.Name = "OutPallet_No"
        Me.OutPallet_No.Visible = False
        '
        'OutStatus
        '
        Me.OutStatus.FillWeight = 140.0!
        Me.OutStatus.HeaderText = "สถานะเอกสาร"
        Me.OutStatus.Name = "OutStatus"
        Me.OutStatus.Width = 140
        '
        'OutTag_No
        '
        Me.OutTag_No.FillWeight = 120.0!
        Me.OutTag_No.HeaderText = "เลขที่ TAG"
        Me.OutTag_No.Name = "OutTag_No"
        Me.OutTag_No.Width = 120
        '
        'OutLocation_Alias
        '
        Me.OutLocation_Alias.HeaderText = "ตำแหน่ง"
        Me.OutLocation_Alias.Name = "OutLocation_Alias"
        '
        'OutSKU_Id
        '
        Me.OutSKU_Id.HeaderText = "รหัส SKU"
        Me.OutSKU_Id.Name = "OutSKU_Id"
        '
        'OutSKU_Description
        '
        Me.OutSKU_Description.FillWeight = 150.0!
        Me.OutSKU_Description.HeaderText = "ชื่อรายการ"
        Me.OutSKU_Description.Name = "OutSKU_Description"
        Me.OutSKU_Description.Width = 150
        '
        'OutQty
        '
        Me.OutQty.FillWeight = 120.0!
        Me.OutQty.HeaderText = "จำนวนเบิก"
        Me.OutQty.Name = "OutQty"
        Me.OutQty.Width = 120
        '
        'OutWithdraw_Package
        '
        Me.OutWithdraw_Package.HeaderText = "หน่วยเบิก"
        Me.OutWithdraw_Package.Name = "OutWithdraw_Package"
        '
        'OutTotalQty
        '
        Me.OutTotalQty.FillWeight = 120.0!
        Me.OutTotalQty.HeaderText = "จำนวนหน่วยหลัก"
        Me.OutTotalQty.Name = "OutTotalQty"
        Me.OutTotalQty.Width = 120
        '
        'OutSKU_Package
        '
        Me.OutSKU_Package.HeaderText = "หน่วยหลัก"
        Me.OutSKU_Package.Name = "OutSKU_Package"
        '
        'OutWeight
        '
        Me.OutWeight.HeaderText = "น้ำหนัก (kg.)"
        Me.OutWeight.Name = "OutWeight"
        '
        'OutVolume
        '
        Me.OutVolume.HeaderText = "ปริมาตร (m3)"
        Me.OutVolume.Name = "OutVolume"
        '
        'OutPlot
        '
        Me.OutPlot.HeaderText = "Lot / Batch"
        Me.OutPlot.Name = "OutPlot"
        '
        'OutItemStatus
        '
        Me.OutItemStatus.HeaderText = "สถานะสินค้า"
        Me.OutItemStatus.Name = "OutItemStatus"
        '
        'OutWithdrawItemLocation_Add_By
        '
        Me.OutWithdrawItemLocation_Add_By.HeaderText = "ผู้ทำรายการ"
        Me.OutWithdrawItemLocation_Add_By.Name = "OutWithdrawItemLocation_Add_By"
        '
        'OutMfg_Date
        '
        Me.OutMfg_Date.HeaderText = "วันผลิต"
        Me.OutMfg_Date.Name = "OutMfg_Date"
        Me.OutMfg_Date.Visible = False
        '
        'OutExp_Date
        '
        Me.OutExp_Date.HeaderText = "วันหมดอายุ"
        Me.OutExp_Date.Name = "OutExp_Date"
        Me.OutExp_Date.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "SKU"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อ SKU"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "จำนวนที่รับ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "หน่วยที่รับเข้า"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "จำนวนรวม"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "หน่วย SKU"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.FillWeight = 125.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Plan Qty"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "ประเภทพาเลท"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "จำนวนสินค้าที่เก็บ"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "หน่วยสินค้าที่จัดเก็บ"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "รหัสระบบ SKU"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 140
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn30.HeaderText = "Tag No."
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 120
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "WithdrawItemLocation_Index"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn33.HeaderText = "SKU ระบบ"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 120
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn34.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 120
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn36.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 120
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Visible = False
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "ใบรับสินค้า"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "ใบรับสินค้า"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "ผู้ทำรายการ"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'Withdraw_Date
        '
        Me.Withdraw_Date.HeaderText = "วันที่ใบเบิก"
        Me.Withdraw_Date.Name = "Withdraw_Date"
        '
        'Withdraw_No
        '
        Me.Withdraw_No.HeaderText = "เลขที่ใบเบิก"
        Me.Withdraw_No.Name = "Withdraw_No"
        '
        'WithdrawItem_Index
        '
        Me.WithdrawItem_Index.HeaderText = "รหัสระบบ"
        Me.WithdrawItem_Index.Name = "WithdrawItem_Index"
        Me.WithdrawItem_Index.ReadOnly = True
        Me.WithdrawItem_Index.Visible = False
        '
        'Sku_Package
        '
        Me.Sku_Package.HeaderText = "หน่วยย่อยสินค้า"
        Me.Sku_Package.Name = "Sku_Package"
        Me.Sku_Package.ReadOnly = True
        Me.Sku_Package.Width = 120
        '
        'Package_Index
        '
        Me.Package_Index.HeaderText = "หน่วย"
        Me.Package_Index.Name = "Package_Index"
        Me.Package_Index.ReadOnly = True
        Me.Package_Index.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'WithdrawItem_Add_By
        '
        Me.WithdrawItem_Add_By.HeaderText = "ผู้ทำรายการ"
        Me.WithdrawItem_Add_By.Name = "WithdrawItem_Add_By"
        '
        'frmCheckStock_By_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 746)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbItemOut)
        Me.Controls.Add(Me.gbItemIn)
        Me.Controls.Add(Me.pnSearchCondition)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheckStock_By_Order"
        Me.ShowInTaskbar = False
        Me.Text = "ตรวจสอบสินค้าเข้า-ออก ตามใบรับสินค้า"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnSearchCondition.ResumeLayout(False)
        Me.pnSearchCondition.PerformLayout()
        Me.gbItemIn.ResumeLayout(False)
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbItemOut.ResumeLayout(False)
        CType(Me.grdWithdrawItemLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnSearchCondition As System.Windows.Forms.Panel
    Friend WithEvents lblCondition As System.Windows.Forms.Label
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents gbItemIn As System.Windows.Forms.GroupBox
    Friend WithEvents grdOrderItem As System.Windows.Forms.DataGridView
    Friend WithEvents gbItemOut As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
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
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Withdraw_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Withdraw_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WithdrawItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WithdrawItem_Add_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdWithdrawItemLocation As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackageRecieve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackageSku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Plan_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPallNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PalletType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStatus_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Serial_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderItem_Add_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMfg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutOrder_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdrawItemLocation_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdraw_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdraw_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutPallet_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutTag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutLocation_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutSKU_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutSKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdraw_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutTotalQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutSKU_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutPlot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutItemStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdrawItemLocation_Add_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutMfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutExp_Date As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
