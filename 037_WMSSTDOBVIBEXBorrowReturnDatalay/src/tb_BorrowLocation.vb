''' <summary>
''' One line of a borrow document (tb_BorrowLocation): the stock moved from one location balance.
''' </summary>
Public Class tb_BorrowLocation
    Inherits DBType_SQLServer

#Region "Property Variables"
    ''' <summary>
    ''' Every string field starts as "", so a line that is never filled in reads back empty text
    ''' rather than Nothing. The properties below store and return their field exactly as given,
    ''' with no checks or conversions.
    ''' </summary>
    Private _BorrowLocation_Index As String = ""
    Private _Sku_Index As String = ""
    Private _Order_Index As String = ""
    ''' <summary>
    ''' Order_Index and OrderItem_Index are stored separately, and nothing in this class checks that
    ''' the item belongs to the order.
    ''' </summary>
    Private _OrderItem_Index As String = ""
    ''' <summary>
    ''' The old and new item status indexes are two independent values. The class never compares
    ''' them, so equal values are accepted.
    ''' </summary>
    Private _Old_ItemStatus_Index As String = ""
    Private _New_ItemStatus_Index As String = ""
    Private _Lot_No As String = ""
    Private _Plot As String = ""
    Private _Serial_No As String = ""
    Private _Tag_No As String = ""
    ''' <summary>
    ''' Numeric fields start at 0, so quantities, weight, volume and price read as zero until set.
    ''' Nothing here derives Total_Qty from Item_Qty or from the package fields.
    ''' </summary>
    Private _Total_Qty As Double
    Private _Weight As Double
    Private _Volume As Double
    ''' <summary>
    ''' From_Location_Index and To_Location_Index hold location keys, while
    ''' From_LocationBalance_Index and To_LocationBalance_Index further down hold balance-row keys.
    ''' The class keeps the two pairs apart and does not check that they agree.
    ''' </summary>
    Private _From_Location_Index As String = ""
    Private _To_Location_Index As String = ""
    Private _Item_Qty As Double
    Private _Price As Double
    Private _Package_Index As String = ""
    Private _Item_Package_Index As String = ""
    ''' <summary>
    ''' Str1 to Str5 and Flo1 to Flo5 are stored and returned unchanged. Beyond the "" and 0
    ''' defaults, this class gives them no rules.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    ''' <summary>
    ''' Status defaults to 0 and is kept as given. No value has a meaning inside this class.
    ''' </summary>
    Private _Status As Integer
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _PalletType_Index As String = ""
    ''' <summary>
    ''' Pallet_Qty is an Integer, unlike the Double quantities above.
    ''' </summary>
    Private _Pallet_Qty As Integer
    Private _AssetLocationBalance_Index As String = ""
    Private _From_LocationBalance_Index As String = ""
    Private _To_LocationBalance_Index As String = ""
    ''' <summary>
    ''' MfgDate and ExpDate default to Now, taken when the object is built, rather than to an empty
    ''' date. A line whose dates are never set therefore reports its creation time for both.
    ''' </summary>
    Private _MfgDate As Date = Now
    Private _ExpDate As Date = Now
    Private _PallNo As String = ""
    Private _Asset_No As String = ""
#End Region

#Region "PropertySet"
    Public Property BorrowLocation_Index() As String
        Get
            Return _BorrowLocation_Index
        End Get
        Set(ByVal value As String)
            _BorrowLocation_Index = value
        End Set
    End Property

    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal value As String)
            _Order_Index = value
        End Set
    End Property

    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal value As String)
            _OrderItem_Index = value
        End Set
    End Property

    Public Property Old_ItemStatus_Index() As String
        Get
            Return _Old_ItemStatus_Index
        End Get
        Set(ByVal value As String)
            _Old_ItemStatus_Index = value
        End Set
    End Property

    Public Property New_ItemStatus_Index() As String
        Get
            Return _New_ItemStatus_Index
        End Get
        Set(ByVal value As String)
            _New_ItemStatus_Index = value
        End Set
    End Property

    Public Property Lot_No() As String
        Get
            Return _Lot_No
        End Get
        Set(ByVal value As String)
            _Lot_No = value
        End Set
    End Property

    Public Property Plot() As String
        Get
            Return _Plot
        End Get
        Set(ByVal value As String)
            _Plot = value
        End Set
    End Property

    Public Property Serial_No() As String
        Get
            Return _Serial_No
        End Get
        Set(ByVal value As String)
            _Serial_No = value
        End Set
    End Property

    Public Property Tag_No() As String
        Get
            Return _Tag_No
        End Get
        Set(ByVal value As String)
            _Tag_No = value
        End Set
    End Property

    Public Property Total_Qty() As Double
        Get
            Return _Total_Qty
        End Get
        Set(ByVal value As Double)
            _Total_Qty = value
        End Set
    End Property

    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal value As Double)
            _Weight = value
        End Set
    End Property

    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal value As Double)
            _Volume = value
        End Set
    End Property

    Public Property From_Location_Index() As String
        Get
            Return _From_Location_Index
        End Get
        Set(ByVal value As String)
            _From_Location_Index = value
        End Set
    End Property

    Public Property To_Location_Index() As String
        Get
            Return _To_Location_Index
        End Get
        Set(ByVal value As String)
            _To_Location_Index = value
        End Set
    End Property

    Public Property Item_Qty() As Double
        Get
            Return _Item_Qty
        End Get
        Set(ByVal value As Double)
            _Item_Qty = value
        End Set
    End Property

    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal value As Double)
            _Price = value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property

    Public Property Item_Package_Index() As String
        Get
            Return _Item_Package_Index
        End Get
        Set(ByVal value As String)
            _Item_Package_Index = value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal value As Double)
            _Flo3 = value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal value As Double)
            _Flo4 = value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal value As Double)
            _Flo5 = value
        End Set
    End Property

    Public Property PalletType_Index() As String
        Get
            Return _PalletType_Index
        End Get
        Set(ByVal value As String)
            _PalletType_Index = value
        End Set
    End Property

    Public Property Pallet_Qty() As Integer
        Get
            Return _Pallet_Qty
        End Get
        Set(ByVal value As Integer)
            _Pallet_Qty = value
        End Set
    End Property

    Public Property AssetLocationBalance_Index() As String
        Get
            Return _AssetLocationBalance_Index
        End Get
        Set(ByVal value As String)
            _AssetLocationBalance_Index = value
        End Set
    End Property

    Public Property From_LocationBalance_Index() As String
        Get
            Return _From_LocationBalance_Index
        End Get
        Set(ByVal value As String)
            _From_LocationBalance_Index = value
        End Set
    End Property

    Public Property To_LocationBalance_Index() As String
        Get
            Return _To_LocationBalance_Index
        End Get
        Set(ByVal value As String)
            _To_LocationBalance_Index = value
        End Set
    End Property

    Public Property MfgDate() As Date
        Get
            Return _MfgDate
        End Get
        Set(ByVal value As Date)
            _MfgDate = value
        End Set
    End Property

    Public Property ExpDate() As Date
        Get
            Return _ExpDate
        End Get
        Set(ByVal value As Date)
            _ExpDate = value
        End Set
    End Property

    Public Property PallNo() As String
        Get
            Return _PallNo
        End Get
        Set(ByVal value As String)
            _PallNo = value
        End Set
    End Property

    Public Property Asset_No() As String
        Get
            Return _Asset_No
        End Get
        Set(ByVal value As String)
            _Asset_No = value
        End Set
    End Property

#End Region

    ''' <summary>The settings table of this document's item grid.</summary>
    Protected Overridable ReadOnly Property ConfigTable() As String
        Get
            ' config_Borrow is the settings table for borrow lines. tb_BorrowReturnLocation
            ' overrides this property to return config_BorrowReturn, and getFieldConfig reads the
            ' name through it, so the same query serves both kinds of line.
            Return "config_Borrow"
        End Get
    End Property

    ''' <summary>
    ''' The grid columns (Controls_Name) that the settings hide: rows of ConfigTable with IsUse = 0.
    ''' </summary>
    Public Function getFieldConfig() As DataTable
        ' SetSQLString, connectDB, EXEC_DataAdapter, GetDataTable and disconnectDB come from
        ' DBType_SQLServer. This method calls them in that order: set the text, open, fill, read,
        ' close.
        Try
            ' The table name is joined into the text because an SQL parameter cannot stand for a
            ' table name. With IsUse=0 only the rows for hidden columns come back, so an empty
            ' table means no column is hidden.
            SetSQLString = " SELECT *    FROM   " & ConfigTable & "  WHERE IsUse=0 "
            ' The command text must be set before the adapter runs, because EXEC_DataAdapter
            ' executes whatever SetSQLString last received.
            connectDB()
            EXEC_DataAdapter()
            ' The filled table is taken as the return value first, and only then does the Finally
            ' block run.
            Return GetDataTable
        Catch ex As Exception
            ' A failure from opening or filling passes on to the caller. It is not swallowed, and
            ' the Finally block still closes the connection first.
            Throw ex
        Finally
            ' This runs on both the return path and the rethrow path, so the connection opened
            ' above is closed whichever way the function leaves.
            disconnectDB()
        End Try
    End Function
End Class
