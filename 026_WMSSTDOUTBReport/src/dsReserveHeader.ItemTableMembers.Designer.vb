Option Strict Off
Option Explicit On

Partial Public Class dsReserveHeader
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VIEW_RPT_ReserveItemDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RatioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price_OutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice_Out
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Item_Package_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItem_Package_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStatus_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatus_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PalletType_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPalletType_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pallet_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPallet_Qty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HandlingType_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHandlingType_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_AliasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Alias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStatus_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatus_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStatus_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatus_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationBalance_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationBalance_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Model_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModel_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Brand_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBrand_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BrandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBrand
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mfg_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMfg_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Exp_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExp_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PallNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPallNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductType_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReserveLocation_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReserveLocation_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_Package_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Package_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_PackageDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_PackageDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyItemOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyItemOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_RPT_ReserveItemRow
            Get
                Return CType(Me.Rows(index),VIEW_RPT_ReserveItemRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVIEW_RPT_ReserveItemRow(ByVal row As VIEW_RPT_ReserveItemRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVIEW_RPT_ReserveItemRow( _
                    ByVal Reserve_Index As String,  _
                    ByVal AssetLocationBalance_Index As String,  _
                    ByVal Sku_Index As String,  _
                    ByVal Package_Index As String,  _
                    ByVal Order_Index As String,  _
                    ByVal OrderItem_Index As String,  _
                    ByVal Lot_No As String,  _
                    ByVal Plot As String,  _
                    ByVal Tag_No As String,  _
                    ByVal Total_Qty As Double,  _
                    ByVal WeightOut As Double,  _
                    ByVal Qty As Double,  _
                    ByVal Ratio As Double,  _
                    ByVal VolumeOut As Double,  _
                    ByVal Price_Out As Double,  _
                    ByVal Item_Package_Index As String,  _
                    ByVal ItemStatus_Index As String,  _
                    ByVal Location_Index As String,  _
                    ByVal PalletType_Index As String,  _
                    ByVal Pallet_Qty As Integer,  _
                    ByVal HandlingType_Index As String,  _
                    ByVal Description As String,  _
                    ByVal Sku_Id As String,  _
                    ByVal Location_Id As String,  _
                    ByVal Location_Alias As String,  _
                    ByVal ItemStatus_Id As String,  _
                    ByVal ItemStatus_Description As String,  _
                    ByVal Order_Date As Date,  _
                    ByVal Order_Time As String,  _
                    ByVal LocationBalance_Index As String,  _
                    ByVal Model_Index As String,  _
                    ByVal Model As String,  _
                    ByVal Brand_Index As String,  _
                    ByVal Brand As String,  _
                    ByVal Mfg_Date As Date,  _
                    ByVal Exp_Date As Date,  _
                    ByVal PallNo As String,  _
                    ByVal Product_Index As String,  _
                    ByVal ProductType As String,  _
                    ByVal ProductType_Index As String,  _
                    ByVal Sku_Description As String,  _
                    ByVal ReserveLocation_Index As String,  _
                    ByVal Sku_Package_Index As String,  _
                    ByVal Sku_PackageDescription As String,  _
                    ByVal QtyItemOut As Double) As VIEW_RPT_ReserveItemRow
            Dim rowVIEW_RPT_ReserveItemRow As VIEW_RPT_ReserveItemRow = CType(Me.NewRow,VIEW_RPT_ReserveItemRow)
            Dim columnValuesArray() As Object = New Object() {Reserve_Index, AssetLocationBalance_Index, Sku_Index, Package_Index, Order_Index, OrderItem_Index, Lot_No, Plot, Tag_No, Total_Qty, WeightOut, Qty, Ratio, VolumeOut, Price_Out, Item_Package_Index, ItemStatus_Index, Location_Index, PalletType_Index, Pallet_Qty, HandlingType_Index, Description, Sku_Id, Location_Id, Location_Alias, ItemStatus_Id, ItemStatus_Description, Order_Date, Order_Time, LocationBalance_Index, Model_Index, Model, Brand_Index, Brand, Mfg_Date, Exp_Date, PallNo, Product_Index, ProductType, ProductType_Index, Sku_Description, ReserveLocation_Index, Sku_Package_Index, Sku_PackageDescription, QtyItemOut}
            rowVIEW_RPT_ReserveItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIEW_RPT_ReserveItemRow)
            Return rowVIEW_RPT_ReserveItemRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_RPT_ReserveItemDataTable = CType(MyBase.Clone,VIEW_RPT_ReserveItemDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_RPT_ReserveItemDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnReserve_Index = MyBase.Columns("Reserve_Index")
            Me.columnAssetLocationBalance_Index = MyBase.Columns("AssetLocationBalance_Index")
            Me.columnSku_Index = MyBase.Columns("Sku_Index")
            Me.columnPackage_Index = MyBase.Columns("Package_Index")
            Me.columnOrder_Index = MyBase.Columns("Order_Index")
            Me.columnOrderItem_Index = MyBase.Columns("OrderItem_Index")
            Me.columnLot_No = MyBase.Columns("Lot_No")
            Me.columnPlot = MyBase.Columns("Plot")
            Me.columnTag_No = MyBase.Columns("Tag_No")
            Me.columnTotal_Qty = MyBase.Columns("Total_Qty")
            Me.columnWeightOut = MyBase.Columns("WeightOut")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnRatio = MyBase.Columns("Ratio")
            Me.columnVolumeOut = MyBase.Columns("VolumeOut")
            Me.columnPrice_Out = MyBase.Columns("Price_Out")
            Me.columnItem_Package_Index = MyBase.Columns("Item_Package_Index")
            Me.columnItemStatus_Index = MyBase.Columns("ItemStatus_Index")
            Me.columnLocation_Index = MyBase.Columns("Location_Index")
            Me.columnPalletType_Index = MyBase.Columns("PalletType_Index")
            Me.columnPallet_Qty = MyBase.Columns("Pallet_Qty")
            Me.columnHandlingType_Index = MyBase.Columns("HandlingType_Index")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnSku_Id = MyBase.Columns("Sku_Id")
            Me.columnLocation_Id = MyBase.Columns("Location_Id")
            Me.columnLocation_Alias = MyBase.Columns("Location_Alias")
            Me.columnItemStatus_Id = MyBase.Columns("ItemStatus_Id")
            Me.columnItemStatus_Description = MyBase.Columns("ItemStatus_Description")
            Me.columnOrder_Date = MyBase.Columns("Order_Date")
            Me.columnOrder_Time = MyBase.Columns("Order_Time")
            Me.columnLocationBalance_Index = MyBase.Columns("LocationBalance_Index")
            Me.columnModel_Index = MyBase.Columns("Model_Index")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnBrand_Index = MyBase.Columns("Brand_Index")
            Me.columnBrand = MyBase.Columns("Brand")
            Me.columnMfg_Date = MyBase.Columns("Mfg_Date")
            Me.columnExp_Date = MyBase.Columns("Exp_Date")
            Me.columnPallNo = MyBase.Columns("PallNo")
            Me.columnProduct_Index = MyBase.Columns("Product_Index")
            Me.columnProductType = MyBase.Columns("ProductType")
            Me.columnProductType_Index = MyBase.Columns("ProductType_Index")
            Me.columnSku_Description = MyBase.Columns("Sku_Description")
            Me.columnReserveLocation_Index = MyBase.Columns("ReserveLocation_Index")
            Me.columnSku_Package_Index = MyBase.Columns("Sku_Package_Index")
            Me.columnSku_PackageDescription = MyBase.Columns("Sku_PackageDescription")
            Me.columnQtyItemOut = MyBase.Columns("QtyItemOut")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnReserve_Index = New Global.System.Data.DataColumn("Reserve_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReserve_Index)
            Me.columnAssetLocationBalance_Index = New Global.System.Data.DataColumn("AssetLocationBalance_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssetLocationBalance_Index)
            Me.columnSku_Index = New Global.System.Data.DataColumn("Sku_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Index)
            Me.columnPackage_Index = New Global.System.Data.DataColumn("Package_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackage_Index)
            Me.columnOrder_Index = New Global.System.Data.DataColumn("Order_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Index)
            Me.columnOrderItem_Index = New Global.System.Data.DataColumn("OrderItem_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderItem_Index)
            Me.columnLot_No = New Global.System.Data.DataColumn("Lot_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLot_No)
            Me.columnPlot = New Global.System.Data.DataColumn("Plot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlot)
            Me.columnTag_No = New Global.System.Data.DataColumn("Tag_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTag_No)
            Me.columnTotal_Qty = New Global.System.Data.DataColumn("Total_Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Qty)
            Me.columnWeightOut = New Global.System.Data.DataColumn("WeightOut", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeightOut)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnRatio = New Global.System.Data.DataColumn("Ratio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio)
            Me.columnVolumeOut = New Global.System.Data.DataColumn("VolumeOut", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeOut)
            Me.columnPrice_Out = New Global.System.Data.DataColumn("Price_Out", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice_Out)
            Me.columnItem_Package_Index = New Global.System.Data.DataColumn("Item_Package_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItem_Package_Index)
            Me.columnItemStatus_Index = New Global.System.Data.DataColumn("ItemStatus_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Index)
            Me.columnLocation_Index = New Global.System.Data.DataColumn("Location_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Index)
            Me.columnPalletType_Index = New Global.System.Data.DataColumn("PalletType_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPalletType_Index)
            Me.columnPallet_Qty = New Global.System.Data.DataColumn("Pallet_Qty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPallet_Qty)
            Me.columnHandlingType_Index = New Global.System.Data.DataColumn("HandlingType_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHandlingType_Index)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnSku_Id = New Global.System.Data.DataColumn("Sku_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Id)
            Me.columnLocation_Id = New Global.System.Data.DataColumn("Location_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Id)
            Me.columnLocation_Alias = New Global.System.Data.DataColumn("Location_Alias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Alias)
            Me.columnItemStatus_Id = New Global.System.Data.DataColumn("ItemStatus_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Id)
            Me.columnItemStatus_Description = New Global.System.Data.DataColumn("ItemStatus_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Description)
            Me.columnOrder_Date = New Global.System.Data.DataColumn("Order_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Date)
            Me.columnOrder_Time = New Global.System.Data.DataColumn("Order_Time", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Time)
            Me.columnLocationBalance_Index = New Global.System.Data.DataColumn("LocationBalance_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationBalance_Index)
            Me.columnModel_Index = New Global.System.Data.DataColumn("Model_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel_Index)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnBrand_Index = New Global.System.Data.DataColumn("Brand_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBrand_Index)
            Me.columnBrand = New Global.System.Data.DataColumn("Brand", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBrand)
            Me.columnMfg_Date = New Global.System.Data.DataColumn("Mfg_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMfg_Date)
            Me.columnExp_Date = New Global.System.Data.DataColumn("Exp_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExp_Date)
            Me.columnPallNo = New Global.System.Data.DataColumn("PallNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPallNo)
            Me.columnProduct_Index = New Global.System.Data.DataColumn("Product_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Index)
            Me.columnProductType = New Global.System.Data.DataColumn("ProductType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType)
            Me.columnProductType_Index = New Global.System.Data.DataColumn("ProductType_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType_Index)
            Me.columnSku_Description = New Global.System.Data.DataColumn("Sku_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Description)
            Me.columnReserveLocation_Index = New Global.System.Data.DataColumn("ReserveLocation_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReserveLocation_Index)
            Me.columnSku_Package_Index = New Global.System.Data.DataColumn("Sku_Package_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Package_Index)
            Me.columnSku_PackageDescription = New Global.System.Data.DataColumn("Sku_PackageDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_PackageDescription)
            Me.columnQtyItemOut = New Global.System.Data.DataColumn("QtyItemOut", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyItemOut)
            Me.columnReserve_Index.MaxLength = 13
            Me.columnAssetLocationBalance_Index.MaxLength = 13
            Me.columnSku_Index.MaxLength = 13
            Me.columnPackage_Index.MaxLength = 13
            Me.columnOrder_Index.MaxLength = 13
            Me.columnOrderItem_Index.MaxLength = 13
            Me.columnLot_No.MaxLength = 50
            Me.columnPlot.MaxLength = 50
            Me.columnTag_No.MaxLength = 50
            Me.columnItem_Package_Index.MaxLength = 13
            Me.columnItemStatus_Index.MaxLength = 13
            Me.columnLocation_Index.MaxLength = 13
            Me.columnPalletType_Index.MaxLength = 13
            Me.columnHandlingType_Index.MaxLength = 13
            Me.columnDescription.MaxLength = 100
            Me.columnSku_Id.MaxLength = 50
            Me.columnLocation_Id.AllowDBNull = false
            Me.columnLocation_Id.MaxLength = 50
            Me.columnLocation_Alias.MaxLength = 50
            Me.columnItemStatus_Id.AllowDBNull = false
            Me.columnItemStatus_Id.MaxLength = 15
            Me.columnItemStatus_Description.MaxLength = 100
            Me.columnOrder_Date.AllowDBNull = false
            Me.columnOrder_Time.MaxLength = 50
            Me.columnLocationBalance_Index.MaxLength = 13
            Me.columnModel_Index.MaxLength = 13
            Me.columnModel.MaxLength = 100
            Me.columnBrand_Index.MaxLength = 13
            Me.columnBrand.MaxLength = 100
            Me.columnPallNo.MaxLength = 100
            Me.columnProduct_Index.AllowDBNull = false
            Me.columnProduct_Index.MaxLength = 13
            Me.columnProductType.MaxLength = 100
            Me.columnProductType_Index.MaxLength = 50
            Me.columnSku_Description.MaxLength = 255
            Me.columnReserveLocation_Index.AllowDBNull = false
            Me.columnReserveLocation_Index.MaxLength = 13
            Me.columnSku_Package_Index.MaxLength = 13
            Me.columnSku_PackageDescription.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVIEW_RPT_ReserveItemRow() As VIEW_RPT_ReserveItemRow
            Return CType(Me.NewRow,VIEW_RPT_ReserveItemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_RPT_ReserveItemRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_RPT_ReserveItemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VIEW_RPT_ReserveItemRowChanged(Me, New VIEW_RPT_ReserveItemRowChangeEvent(CType(e.Row,VIEW_RPT_ReserveItemRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VIEW_RPT_ReserveItemRowChanging(Me, New VIEW_RPT_ReserveItemRowChangeEvent(CType(e.Row,VIEW_RPT_ReserveItemRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VIEW_RPT_ReserveItemRowDeleted(Me, New VIEW_RPT_ReserveItemRowChangeEvent(CType(e.Row,VIEW_RPT_ReserveItemRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VIEW_RPT_ReserveItemRowDeleting(Me, New VIEW_RPT_ReserveItemRowChangeEvent(CType(e.Row,VIEW_RPT_ReserveItemRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVIEW_RPT_ReserveItemRow(ByVal row As VIEW_RPT_ReserveItemRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
