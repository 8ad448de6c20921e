' Holds the values of one order-item-location record as plain properties, and inherits a SQL
' Server base type from WMS_SM_Formula. Every property reads or writes its own backing field
' directly. None of them validates, converts or updates another field, so each value stays exactly
' as the caller set it. Two read-only members, DataTable and ScalarOutput, return fields that this
' class only initializes. The properties can be set in any order.
Imports System.Data.SqlClient
Imports WMS_SM_Formula
Namespace Global.WMS_STD_INB_Receive_Datalayer

Public Class tb_OrderItemLocation
    Inherits WMS_SM_Formula.DBType_SQLServer

    ''' <summary>
    ''' Created once with the object. The DataTable getter returns this same instance on every call,
    ''' so rows or columns a caller adds are seen by every other reader of this object.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' This field has no initializer, so ScalarOutput returns Nothing until the field is given a
    ''' value.
    ''' </summary>
    Private _scalarOutput As String

    Private _orderItemLocation_Index As String = ""
    ''' <summary>
    ''' Unlike the other key strings, this one has no initializer, so OrderItem_Index starts as
    ''' Nothing rather than "". VB's = operator treats Nothing and "" as equal, but calling a String
    ''' method such as Trim or Length on it throws NullReferenceException.
    ''' </summary>
    Private _orderItem_Index As String
    Private _tag_No As String = ""
    Private _order_Index As String = ""
    Private _sku_Index As String = ""
    Private _package_Index As String = ""
    Private _lot_No As String = ""
    Private _pLot As String = ""
    Private _itemStatus_Index As String = ""
    Private _location_Index As String = ""
    Private _serial_No As String = ""
    ''' <summary>
    ''' Qty, Weight and Total_Qty start at 0 as Doubles. Each value is stored on its own, so
    ''' changing Qty does not recompute Total_Qty, Weight, Volume or Ratio.
    ''' </summary>
    Private _qty As Double
    Private _weight As Double
    Private _volume As Double = 0
    Private _Qty_Item As Double = 0
    Private _OrderItem_Price As Double = 0
    ''' <summary>
    ''' The default is a single space, not an empty string. For a new object, PalletType_Index = ""
    ''' is False, but String.IsNullOrWhiteSpace(PalletType_Index) is True.
    ''' </summary>
    Private _palletType_Index As String = " "
    Private _pallet_Qty As Integer = 0
    ''' <summary>
    ''' Status and the two branch fields default to 0 as Integers.
    ''' </summary>
    Private _status As Integer
    ''' <summary>
    ''' Add_by and Update_by have no initializer and start as Nothing.
    ''' </summary>
    Private _add_by As String
    ''' <summary>
    ''' Add_date and Update_date default to DateTime.MinValue until set. That value is outside the
    ''' range of SQL Server's datetime type, so it cannot be stored in such a column unchanged.
    ''' </summary>
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _joborder_Index As String = ""
    Private _total_qty As Double
    Private _ratio As Double
    ''' <summary>
    ''' Defaults to False.
    ''' </summary>
    Private _MixPallet As Boolean

    ''' <summary>
    ''' Read-only. Callers can change the contents of the returned table but cannot replace the
    ''' instance.
    ''' </summary>
    Public ReadOnly Property DataTable As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property OrderItemLocation_Index As String
        Get
            Return _orderItemLocation_Index
        End Get
        Set(ByVal Value As String)
            _orderItemLocation_Index = Value
        End Set
    End Property

    Public Property OrderItem_Index As String
        Get
            Return _orderItem_Index
        End Get
        Set(ByVal Value As String)
            _orderItem_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' A stored flag only. Nothing here links it to Pallet_Qty or PalletType_Index.
    ''' </summary>
    Public Property MixPallet() As Boolean
        Get
            Return _MixPallet
        End Get
        Set(ByVal Value As Boolean)
            _MixPallet = Value
        End Set
    End Property
    Public Property Tag_No As String
        Get
            Return _tag_No
        End Get
        Set(ByVal Value As String)
            _tag_No = Value
        End Set
    End Property

    Public Property Order_Index As String
        Get
            Return _order_Index
        End Get
        Set(ByVal Value As String)
            _order_Index = Value
        End Set
    End Property

    Public Property Sku_Index As String
        Get
            Return _sku_Index
        End Get
        Set(ByVal Value As String)
            _sku_Index = Value
        End Set
    End Property

    Public Property Package_Index As String
        Get
            Return _package_Index
        End Get
        Set(ByVal Value As String)
            _package_Index = Value
        End Set
    End Property

    Public Property Lot_No As String
        Get
            Return _lot_No
        End Get
        Set(ByVal Value As String)
            _lot_No = Value
        End Set
    End Property

    Public Property PLot As String
        Get
            Return _pLot
        End Get
        Set(ByVal value As String)
            _pLot = value
        End Set
    End Property

    Public Property ItemStatus_Index As String
        Get
            Return _itemStatus_Index
        End Get
        Set(ByVal Value As String)
            _itemStatus_Index = Value
        End Set
    End Property

    Public Property Location_Index As String
        Get
            Return _location_Index
        End Get
        Set(ByVal Value As String)
            _location_Index = Value
        End Set
    End Property

    Public Property Serial_No As String
        Get
            Return _serial_No
        End Get
        Set(ByVal Value As String)
            _serial_No = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no check for negative or zero values.
    ''' </summary>
    Public Property Qty As Double
        Get
            Return _qty
        End Get
        Set(ByVal Value As Double)
            _qty = Value
        End Set
    End Property
    ''' <summary>
    ''' Kept apart from Qty. For example, setting Qty to 5 leaves Total_Qty at its earlier value,
    ''' which is 0 on a new object.
    ''' </summary>
    Public Property Total_Qty As Double
        Get
            Return _total_qty
        End Get
        Set(ByVal Value As Double)
            _total_qty = Value
        End Set
    End Property

    Public Property Weight As Double
        Get
            Return _weight
        End Get
        Set(ByVal Value As Double)
            _weight = Value
        End Set
    End Property

    Public Property Volume() As Double
        Get
            Return _volume
        End Get
        Set(ByVal Value As Double)
            _volume = Value
        End Set
    End Property

    Public Property Qty_Item() As Double
        Get
            Return _Qty_Item
        End Get
        Set(ByVal Value As Double)
            _Qty_Item = Value
        End Set
    End Property


    Public Property OrderItem_Price() As Double
        Get
            Return _OrderItem_Price
        End Get
        Set(ByVal Value As Double)
            _OrderItem_Price = Value
        End Set
    End Property


    Public Property PalletType_Index() As String
        Get
            Return _palletType_Index
        End Get
        Set(ByVal Value As String)
            _palletType_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' An Integer, unlike the Double quantities, so assigning a fractional Double here under Option
    ''' Strict Off rounds it to the nearest even integer (2.5 becomes 2).
    ''' </summary>
    Public Property Pallet_Qty() As Integer
        Get
            Return _pallet_Qty
        End Get
        Set(ByVal Value As Integer)
            _pallet_Qty = Value
        End Set
    End Property

    Public Property Status As Integer
        Get
            Return _status
        End Get
        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property

    Public Property Add_by As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property Add_date As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Public Property Add_branch As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property Update_by As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property Update_date As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Public Property Update_branch As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Public Property JobOrder_Index() As String
        Get
            Return _joborder_Index
        End Get
        Set(ByVal Value As String)
            _joborder_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Not derived from the quantities. Setting Qty to 5 and Total_Qty to 10 leaves Ratio at its
    ''' prior value rather than 0.5.
    ''' </summary>
    Public Property Ratio() As Double
        Get
            Return _ratio
        End Get
        Set(ByVal value As Double)
            _ratio = value
        End Set
    End Property


End Class
End Namespace
