Option Strict Off
Option Explicit On

Partial Public Class dsReserveHeader
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VIEW_RPT_ReserveItemRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Brand_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Brand_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Brand_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Brand_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Brand() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.BrandColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Brand' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.BrandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mfg_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Mfg_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mfg_Date' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Mfg_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Exp_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp_Date' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Exp_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PallNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.PallNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PallNo' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.PallNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Index() As String
            Get
                Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Product_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Product_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductType() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.ProductTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.ProductTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductType_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.ProductType_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType_Index' in table 'VIEW_RPT_ReserveItem' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.ProductType_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Sku_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Description' in table 'VIEW_RPT_ReserveItem' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Sku_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReserveLocation_Index() As String
            Get
                Return CType(Me(Me.tableVIEW_RPT_ReserveItem.ReserveLocation_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.ReserveLocation_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Package_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Sku_Package_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Package_Index' in table 'VIEW_RPT_ReserveItem' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Sku_Package_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_PackageDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Sku_PackageDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_PackageDescription' in table 'VIEW_RPT_ReserveItem' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Sku_PackageDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyItemOut() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.QtyItemOutColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyItemOut' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.QtyItemOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReserve_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Reserve_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReserve_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Reserve_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssetLocationBalance_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.AssetLocationBalance_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssetLocationBalance_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.AssetLocationBalance_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Sku_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Sku_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackage_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Package_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackage_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Package_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrder_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Order_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrder_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Order_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderItem_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.OrderItem_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderItem_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.OrderItem_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLot_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Lot_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLot_NoNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Lot_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlotNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.PlotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlotNull()
            Me(Me.tableVIEW_RPT_ReserveItem.PlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTag_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Tag_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTag_NoNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Tag_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_QtyNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Total_QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_QtyNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Total_QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeightOutNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.WeightOutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeightOutNull()
            Me(Me.tableVIEW_RPT_ReserveItem.WeightOutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tableVIEW_RPT_ReserveItem.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRatioNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.RatioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRatioNull()
            Me(Me.tableVIEW_RPT_ReserveItem.RatioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeOutNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.VolumeOutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeOutNull()
            Me(Me.tableVIEW_RPT_ReserveItem.VolumeOutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice_OutNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Price_OutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice_OutNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Price_OutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItem_Package_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Item_Package_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItem_Package_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Item_Package_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatus_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.ItemStatus_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatus_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.ItemStatus_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Location_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Location_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPalletType_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.PalletType_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPalletType_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.PalletType_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPallet_QtyNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Pallet_QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPallet_QtyNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Pallet_QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHandlingType_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.HandlingType_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHandlingType_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.HandlingType_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableVIEW_RPT_ReserveItem.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Sku_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IdNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Sku_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_AliasNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Location_AliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_AliasNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Location_AliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatus_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.ItemStatus_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatus_DescriptionNull()
            Me(Me.tableVIEW_RPT_ReserveItem.ItemStatus_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrder_TimeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Order_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrder_TimeNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Order_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationBalance_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.LocationBalance_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationBalance_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.LocationBalance_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModel_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Model_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModel_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Model_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableVIEW_RPT_ReserveItem.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBrand_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Brand_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBrand_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Brand_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBrandNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.BrandColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBrandNull()
            Me(Me.tableVIEW_RPT_ReserveItem.BrandColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMfg_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Mfg_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMfg_DateNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Mfg_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExp_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Exp_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExp_DateNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Exp_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPallNoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.PallNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPallNoNull()
            Me(Me.tableVIEW_RPT_ReserveItem.PallNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductTypeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.ProductTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductTypeNull()
            Me(Me.tableVIEW_RPT_ReserveItem.ProductTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductType_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.ProductType_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductType_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.ProductType_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Sku_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_DescriptionNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Sku_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_Package_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Sku_Package_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_Package_IndexNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Sku_Package_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_PackageDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.Sku_PackageDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_PackageDescriptionNull()
            Me(Me.tableVIEW_RPT_ReserveItem.Sku_PackageDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyItemOutNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveItem.QtyItemOutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyItemOutNull()
            Me(Me.tableVIEW_RPT_ReserveItem.QtyItemOutColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_RPT_ReserveHeaderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VIEW_RPT_ReserveHeaderRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VIEW_RPT_ReserveHeaderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VIEW_RPT_ReserveHeaderRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VIEW_RPT_ReserveItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VIEW_RPT_ReserveItemRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VIEW_RPT_ReserveItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VIEW_RPT_ReserveItemRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
    End Class
End Class
