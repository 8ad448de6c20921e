' Holds the fields of a location balance record and runs read-only searches against
' VIEW_LocationBalance through the members inherited from DBType_SQLServer. Each search builds its
' SQL by string concatenation, doubling single quotes in most caller text. It then passes the text
' to SetSQLString, connects, runs the data adapter, copies GetDataTable into the DataTable
' property, and disconnects in Finally. Neither search reads the balance properties, and no method
' in this class writes a row.
Option Strict On
Imports System.Data.SqlClient
Imports WMS_SM_Formula

Public Class tb_LocationBalance
    Inherits WMS_SM_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first search. Each
    ''' successful search replaces it with the new result.
    ''' </summary>
    Private _dataTable As New DataTable

    Private _scalarOutput As String

    '================ Field ======================
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
#Region "MEMBER PRIVATE VAIRABLE"
    '=========================================================
    Private _locationBalance_Index As String
    '=========================================================
    Private _location_Index As String
    '=========================================================
    Private _tag_No As String
    '=========================================================
    Private _sku_Index As String
    '=========================================================
    Private _order_Index As String
    '=========================================================
    Private _orderItem_Index As String
    '=========================================================
    Private _lot_No As String
    '=========================================================
    Private _pLot As String
    '=========================================================
    Private _itemStatus_Index As String
    '=========================================================
    Private _serial_No As String
    '=========================================================
    Private _qty_Bal As Double
    '=========================================================
    Private _weight_Bal As Double
    '=========================================================
    Private _volume_Bal As Double
    '=========================================================
    Private _location_Index_Begin As String
    '=========================================================
    Private _qty_Bal_Begin As Double
    '=========================================================
    Private _weight_Bal_Begin As Double
    '=========================================================
    Private _volume_Bal_Begin As Double
    '=========================================================
    Private _palletType_Index As String
    '=========================================================
    Private _pallet_Qty As Int32
    '=========================================================
    Private _status As Int32
    '=========================================================
    Private _add_by As String
    '=========================================================
    Private _add_date As Date
    '=========================================================
    Private _add_branch As Int32
    '=========================================================
    Private _update_by As String
    '=========================================================
    Private _update_date As Date
    '=========================================================
    Private _update_branch As Int32
    '=========================================================

#End Region

    '============================================================================
    Private objStatus As enuOperation_Type
    '===================================================

#Region "MEMBER PUBLIC PROPERTIES (GET-SET VALUES)"

    '=========================================================
    Public Property LocationBalance_Index() As String
        Get
            Return Me._locationBalance_Index
        End Get
        Set(ByVal Value As String)
            Me._locationBalance_Index = Value
        End Set
    End Property

    '=========================================================
    Public Property Location_Index() As String
        Get
            Return Me._location_Index
        End Get
        Set(ByVal Value As String)
            Me._location_Index = Value
        End Set
    End Property

    '=========================================================
    Public Property Tag_No() As String
        Get
            Return Me._tag_No
        End Get
        Set(ByVal Value As String)
            Me._tag_No = Value
        End Set
    End Property

    '=========================================================
    Public Property Sku_Index() As String
        Get
            Return Me._sku_Index
        End Get
        Set(ByVal Value As String)
            Me._sku_Index = Value
        End Set
    End Property

    '=========================================================
    Public Property Order_Index() As String
        Get
            Return Me._order_Index
        End Get
        Set(ByVal Value As String)
            Me._order_Index = Value
        End Set
    End Property

    '=========================================================
    Public Property OrderItem_Index() As String
        Get
            Return Me._orderItem_Index
        End Get
        Set(ByVal Value As String)
            Me._orderItem_Index = Value
        End Set
    End Property

    '=========================================================
    Public Property Lot_No() As String
        Get
            Return Me._lot_No
        End Get
        Set(ByVal Value As String)
            Me._lot_No = Value
        End Set
    End Property

    '=========================================================
    Public Property PLot() As String
        Get
            Return Me._pLot
        End Get
        Set(ByVal Value As String)
            Me._pLot = Value
        End Set
    End Property

    '=========================================================
    Public Property ItemStatus_Index() As String
        Get
            Return Me._itemStatus_Index
        End Get
        Set(ByVal Value As String)
            Me._itemStatus_Index = Value
        End Set
    End Property

    '=========================================================
    Public Property Serial_No() As String
        Get
            Return Me._serial_No
        End Get
        Set(ByVal Value As String)
            Me._serial_No = Value
        End Set
    End Property

    '=========================================================
    Public Property Qty_Bal() As Double
        Get
            Return Me._qty_Bal
        End Get
        Set(ByVal Value As Double)
            Me._qty_Bal = Value
        End Set
    End Property

    '=========================================================
    Public Property Weight_Bal() As Double
        Get
            Return Me._weight_Bal
        End Get
        Set(ByVal Value As Double)
            Me._weight_Bal = Value
        End Set
    End Property

    '=========================================================
    Public Property Volume_Bal() As Double
        Get
            Return Me._volume_Bal
        End Get
        Set(ByVal Value As Double)
            Me._volume_Bal = Value
        End Set
    End Property

    '=========================================================
    Public Property Location_Index_Begin() As String
        Get
            Return Me._location_Index_Begin
        End Get
        Set(ByVal Value As String)
            Me._location_Index_Begin = Value
        End Set
    End Property

    '=========================================================
    Public Property Qty_Bal_Begin() As Double
        Get
            Return Me._qty_Bal_Begin
        End Get
        Set(ByVal Value As Double)
            Me._qty_Bal_Begin = Value
        End Set
    End Property

    '=========================================================
    Public Property Weight_Bal_Begin() As Double
        Get
            Return Me._weight_Bal_Begin
        End Get
        Set(ByVal Value As Double)
            Me._weight_Bal_Begin = Value
        End Set
    End Property

    '=========================================================
    Public Property Volume_Bal_Begin() As Double
        Get
            Return Me._volume_Bal_Begin
        End Get
        Set(ByVal Value As Double)
            Me._volume_Bal_Begin = Value
        End Set
    End Property

    '=========================================================
    Public Property PalletType_Index() As String
        Get
            Return Me._palletType_Index
        End Get
        Set(ByVal Value As String)
            Me._palletType_Index = Value
        End Set
    End Property

    '=========================================================
    Public Property Pallet_Qty() As Int32
        Get
            Return Me._pallet_Qty
        End Get
        Set(ByVal Value As Int32)
            Me._pallet_Qty = Value
        End Set
    End Property

    '=========================================================
    Public Property Status() As Int32
        Get
            Return Me._status
        End Get
        Set(ByVal Value As Int32)
            Me._status = Value
        End Set
    End Property

    '=========================================================
    Public Property Add_by() As String
        Get
            Return Me._add_by
        End Get
        Set(ByVal Value As String)
            Me._add_by = Value
        End Set
    End Property

    '=========================================================
    Public Property Add_date() As Date
        Get
            Return Me._add_date
        End Get
        Set(ByVal Value As Date)
            Me._add_date = Value
        End Set
    End Property

    '=========================================================
    Public Property Add_branch() As Int32
        Get
            Return Me._add_branch
        End Get
        Set(ByVal Value As Int32)
            Me._add_branch = Value
        End Set
    End Property

    '=========================================================
    Public Property Update_by() As String
        Get
            Return Me._update_by
        End Get
        Set(ByVal Value As String)
            Me._update_by = Value
        End Set
    End Property

    '=========================================================
    Public Property Update_date() As Date
        Get
            Return Me._update_date
        End Get
        Set(ByVal Value As Date)
            Me._update_date = Value
        End Set
    End Property

    '=========================================================
    Public Property Update_branch() As Int32
        Get
            Return Me._update_branch
        End Get
        Set(ByVal Value As Int32)
            Me._update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the table from the last successful search, or the empty table created with the
    ''' object if no search has completed.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property


#End Region

#Region "MEMBER METHOD AND FUNCTION"

    ''' <summary>
    ''' This is the only constructor, so the class has no parameterless one and every caller must
    ''' pass an operation type. The value is kept in objStatus; neither search reads it.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Finds the locations in one warehouse and room that hold stock, optionally narrowed by
    ''' CastType and keyWord. It then returns the ms_Location rows for those locations that also
    ''' show Current_Qty &gt; 0.
    ''' </summary>
    Public Sub SearchCellRoom(ByVal CastType As Integer, ByVal keyWord As String, ByVal wareHouse As String, ByVal room As String)
        Dim SQLStr As String = ""
        Dim SqlSub As String = ""
        Dim where As String = ""
        Try

            ' Builds the inner query. The doubled quotes make a room value A'1 arrive as the
            ' literal 'A''1', matched exactly. Qty_Bal > 0 leaves out empty balances, and the
            ' vbTab after Where is only whitespace to SQL.
            SQLStr = "SELECT Location_Index"
            SQLStr &= " FROM VIEW_LocationBalance"
            SQLStr &= " Where" & vbTab & "warehouse_index = '" & Replace(wareHouse, "'", "''") & "' and "
            SQLStr &= " Room_Des = '" & Replace(room, "'", "''") & "' and Qty_Bal > 0 "
            ' CastType selects the extra filter. 0, or any value outside 1–6, adds nothing. Cases
            ' 1, 2, 3 and 5 are prefix matches, so keyWord AB matches AB and ABC. Case 6 appends
            ' no %, so it behaves as an exact match unless keyWord itself contains LIKE wildcards.
            Select Case CastType
                Case 0
                Case 1 ' Customer
                    where = " and Customer_Id like '" & Replace(keyWord, "'", "''") & "%'"
                Case 2
                    where = " and  Sku_Id like '" & Replace(keyWord, "'", "''") & "%'"
                Case 3
                    where = " and  PLot like '" & Replace(keyWord, "'", "''") & "%'"
                Case 4
                    ' keyWord is appended unchanged and must carry its own comparison operator.
                    ' For example, "> GETDATE()" yields " and Exp_Date > GETDATE()".
                    where = " and Exp_Date " & keyWord
                Case 5
                    where = " and zone like '" & Replace(keyWord, "'", "''") & "%'"
                Case 6
                    where = " and locationType like '" & Replace(keyWord, "'", "''") & "'"
            End Select



            ' The filter joins only the inner query, so it limits which Location_Index values the
            ' outer query accepts.
            SQLStr &= where

            SqlSub = "SELECT     Lock+ Row, Depth,level "
            SqlSub &= " FROM       ms_Location "
            ' The whole balance query becomes an IN subquery. A location with several qualifying
            ' balance rows therefore still yields a single ms_Location row, and it must separately
            ' pass Current_Qty > 0.
            SqlSub &= " where Location_Index in (" & SQLStr & ") and Current_Qty > 0 "
            ' The outer query replaces SQLStr and then follows the same hand-off as every search:
            ' set the text, connect, run the adapter, copy the table.
            SQLStr = SqlSub
            SetSQLString = SQLStr
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' Closes the connection whether the search succeeded or threw.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads every VIEW_LocationBalance column for rows whose Tag_No exactly equals pTAG_INDEX.
    ''' </summary>
    Public Sub SearchLocationBalance_TAG(ByVal pTAG_INDEX As String)

        Dim SQLStr As String = ""
        Try


            SQLStr = "SELECT *"
            SQLStr &= " FROM VIEW_LocationBalance"
            ' Quotes are doubled, so a tag A'7 is sent as 'A''7'. No quantity filter applies here,
            ' unlike SearchCellRoom, so zero-balance rows are returned as well.
            SQLStr &= " Where" & vbTab & "Tag_No = '" & Replace(pTAG_INDEX, "'", "''") & "' "

            SQLStr = SQLStr
            SetSQLString = SQLStr
            connectDB()
            EXEC_DataAdapter()
            ' Replaces the previous result only when the query succeeds; if it throws, the earlier
            ' table is kept because this assignment is skipped.
            Me._dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' Closes the connection on both the success and the failure path.
            disconnectDB()
        End Try

    End Sub

#End Region

End Class
