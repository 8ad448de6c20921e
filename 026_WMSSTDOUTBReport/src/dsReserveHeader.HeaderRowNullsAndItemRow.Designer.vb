Option Strict Off
Option Explicit On

Partial Public Class dsReserveHeader
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VIEW_RPT_ReserveHeaderRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTel_Shipping_LocationNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Tel_Shipping_LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFax_Shipping_LocationNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Fax_Shipping_LocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFax_Shipping_LocationNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Fax_Shipping_LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupIdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.SupIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupIdNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.SupIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupNameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.SupNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupNameNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.SupNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesDocNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.DesDocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesDocNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.DesDocColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCarrier_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Carrier_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCarrier_IdNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Carrier_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesCarNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.DesCarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesCarNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.DesCarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpr5Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Expr5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpr5Null()
            Me(Me.tableVIEW_RPT_ReserveHeader.Expr5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesProNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.DesProColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesProNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.DesProColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplier_AddressNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Supplier_AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplier_AddressNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplier_TelNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Supplier_TelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplier_TelNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplier_FaxNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Supplier_FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplier_FaxNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplier_MobileNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Supplier_MobileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplier_MobileNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_MobileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplier_EmailNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Supplier_EmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplier_EmailNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_EmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompany_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Company_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompany_NameNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Company_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompany_IDNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_ReserveHeader.Company_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompany_IDNull()
            Me(Me.tableVIEW_RPT_ReserveHeader.Company_IDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VIEW_RPT_ReserveItemRow
        Inherits Global.System.Data.DataRow
        
        Private tableVIEW_RPT_ReserveItem As VIEW_RPT_ReserveItemDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_RPT_ReserveItem = CType(Me.Table,VIEW_RPT_ReserveItemDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reserve_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Reserve_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reserve_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Reserve_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssetLocationBalance_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.AssetLocationBalance_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssetLocationBalance_Index' in table 'VIEW_RPT_ReserveItem' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.AssetLocationBalance_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Sku_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Sku_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Package_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Package_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Package_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Package_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Order_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Order_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderItem_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.OrderItem_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderItem_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.OrderItem_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lot_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Lot_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lot_No' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Lot_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plot() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.PlotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Plot' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.PlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tag_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Tag_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tag_No' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Tag_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_Qty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Total_QtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Qty' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Total_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeightOut() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.WeightOutColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeightOut' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.WeightOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.QtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ratio() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.RatioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ratio' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.RatioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeOut() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.VolumeOutColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeOut' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.VolumeOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price_Out() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Price_OutColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price_Out' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Price_OutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Item_Package_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Item_Package_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Item_Package_Index' in table 'VIEW_RPT_ReserveItem' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Item_Package_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.ItemStatus_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.ItemStatus_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Location_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Location_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PalletType_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.PalletType_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PalletType_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.PalletType_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pallet_Qty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Pallet_QtyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pallet_Qty' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Pallet_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HandlingType_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.HandlingType_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HandlingType_Index' in table 'VIEW_RPT_ReserveItem' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.HandlingType_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Sku_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Id' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Sku_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Id() As String
            Get
                Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Location_IdColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Location_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Alias() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Location_AliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Alias' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Location_AliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Id() As String
            Get
                Return CType(Me(Me.tableVIEW_RPT_ReserveItem.ItemStatus_IdColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.ItemStatus_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.ItemStatus_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus_Description' in table 'VIEW_RPT_ReserveItem' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.ItemStatus_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_Date() As Date
            Get
                Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Order_DateColumn),Date)
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Order_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_Time() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Order_TimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Time' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Order_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationBalance_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.LocationBalance_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationBalance_Index' in table 'VIEW_RPT_ReserveItem' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.LocationBalance_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveItem.Model_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model_Index' in table 'VIEW_RPT_ReserveItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveItem.Model_IndexColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
