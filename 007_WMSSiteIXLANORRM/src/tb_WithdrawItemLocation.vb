' Holds the fields of one withdraw item location row and runs the SQL that reads and writes
' withdraw item locations, withdraw items and location balances. Each query method builds an SQL
' string, passes it to the inherited SetSQLString, opens the connection, runs the base class
' adapter or command, and closes the connection in a Finally block so it closes even when the
' query throws. Text arguments go through SqlText before being placed inside single quotes, while
' numeric arguments are concatenated as they are. Callers read results through DataTable after a
' call; the query methods take every value as a parameter and never read the instance properties.
Imports System
Imports System.Data
Imports System.Data.OleDb

Imports WMS_STD_Formula
Public Class tb_WithdrawItemLocation
Inherits DBType_SQLServer


    ''' <summary>
    ''' Starts as an empty table so DataTable is not Nothing before the first query; every query
    ''' method replaces it except delete_WithDrawItem, which leaves the previous result in place.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

#Region "Define variable"
    Private _withdrawItemLocation_Index, _TAG_Index As String

    ''' <summary>
    ''' Key fields are kept as strings, matching the way the SQL methods wrap index values in single
    ''' quotes.
    ''' </summary>
    Private _withdraw_Index As String
    Private _withdrawItem_Index As String
    Private _jobWithdraw_Index As String
    Private _order_Index As String
    Private _sku_Index As String
    Private _lot_No As String
    Private _plot As String
    Private _itemStatus_Index As String
    Private _orderItemLocation_Index As String
    Private _tag_No As String
    Private _location_Index As String
    Private _serial_No As String
    Private _qty As Double
    Private _weight As Double
    Private _volume As Double
    Private _status As Integer
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _locationBalance_Index As String
    Private _total_qty As Double
    Private _package_index As String

    Private _ratio As Double
    Private _Price As Double
    Private _Item_Qty As Double
    Private _Pallet_Qty As Double

    Private _TagOut_No As String

#End Region

#Region "Return results"

    ''' <summary>
    ''' Returns the table from the most recent adapter call, as the same object the base class
    ''' handed back through GetDataTable.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property


    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

#End Region

    Public Property TAG_Index() As String
        Get
            Return _TAG_Index
        End Get
        Set(ByVal Value As String)
            _TAG_Index = Value
        End Set
    End Property

    Public Property WithdrawItemLocation_Index() As String
        Get
            Return _withdrawItemLocation_Index
        End Get
        Set(ByVal Value As String)
            _withdrawItemLocation_Index = Value
        End Set
    End Property


    Public Property JobWithdraw_Index() As String
        Get
            Return _jobWithdraw_Index
        End Get
        Set(ByVal Value As String)
            _jobWithdraw_Index = Value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return _order_Index
        End Get
        Set(ByVal Value As String)
            _order_Index = Value
        End Set
    End Property

    Public Property Sku_Index() As String
        Get
            Return _sku_Index
        End Get
        Set(ByVal Value As String)
            _sku_Index = Value
        End Set
    End Property

    Public Property Lot_No() As String
        Get
            Return _lot_No
        End Get
        Set(ByVal Value As String)
            _lot_No = Value
        End Set
    End Property

    Public Property Plot() As String
        Get
            Return _plot
        End Get
        Set(ByVal Value As String)
            _plot = Value
        End Set
    End Property

    Public Property ItemStatus_Index() As String
        Get
            Return _itemStatus_Index
        End Get
        Set(ByVal Value As String)
            _itemStatus_Index = Value
        End Set
    End Property


    Public Property OrderItemLocation_Index() As String
        Get
            Return _orderItemLocation_Index
        End Get
        Set(ByVal Value As String)
            _orderItemLocation_Index = Value
        End Set
    End Property

    Public Property Tag_No() As String
        Get
            Return _tag_No
        End Get
        Set(ByVal Value As String)
            _tag_No = Value
        End Set
    End Property

    Public Property Location_Index() As String
        Get
            Return _location_Index
        End Get
        Set(ByVal Value As String)
            _location_Index = Value
        End Set
    End Property

    Public Property Serial_No() As String
        Get
            Return _serial_No
        End Get
        Set(ByVal Value As String)
            _serial_No = Value
        End Set
    End Property

    Public Property Qty() As Double
        Get
            Return _qty
        End Get
        Set(ByVal Value As Double)
            _qty = Value
        End Set
    End Property

    Public Property Weight() As Double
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

    Public Property Status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property


#Region "Propertie"

    Public Property Withdraw_Index() As String
        Get
            Return _withdraw_Index
        End Get
        Set(ByVal Value As String)
            _withdraw_Index = Value
        End Set
    End Property

    Public Property WithdrawItem_Index() As String
        Get
            Return _withdrawItem_Index
        End Get
        Set(ByVal Value As String)
            _withdrawItem_Index = Value
        End Set
    End Property

    Public Property LocationBalance_Index() As String
        Get
            Return _locationBalance_Index
        End Get
        Set(ByVal Value As String)
            _locationBalance_Index = Value
        End Set
    End Property
#End Region
    Public Property Package_Index() As String
        Get
            Return _package_index
        End Get
        Set(ByVal Value As String)
            _package_index = Value
        End Set
    End Property
    Public Property Total_Qty() As Double
        Get
            Return _total_qty
        End Get
        Set(ByVal Value As Double)
            _total_qty = Value
        End Set
    End Property

    Public Property Ratio() As Double
        Get
            Return _ratio
        End Get
        Set(ByVal Value As Double)
            _ratio = Value
        End Set
    End Property

    Public Property Pallet_Qty() As Double
        Get
            Return _Pallet_Qty
        End Get
        Set(ByVal Value As Double)
            _Pallet_Qty = Value
        End Set
    End Property
    Public Property Item_Qty() As Double
        Get
            Return _Item_Qty
        End Get
        Set(ByVal Value As Double)
            _Item_Qty = Value
        End Set
    End Property
    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal Value As Double)
            _Price = Value
        End Set
    End Property

    Public Property TagOut_No() As String
        Get
            Return _TagOut_No
        End Get
        Set(ByVal Value As String)
            _TagOut_No = Value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside an SQL string literal; for example
    ''' O'Neil becomes O''Neil, which SQL Server reads back as O'Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function


    ''' <summary>
    ''' Loads the rows of VIEW_WithDrawGroup_Sku for one withdraw into DataTable; an index that
    ''' matches nothing gives a table with no rows.
    ''' </summary>
    Public Sub selectGroupBy_Sku(ByVal WithDraw_Index As String)

        Dim strSQL As String = ""

        Try
            strSQL = " select  * From VIEW_WithDrawGroup_Sku "
            strSQL &= " WHERE Withdraw_Index = '" & SqlText(WithDraw_Index) & "'"

            SetSQLString = strSQL

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            ' Rethrowing passes the database error to the caller, and the Finally block below
            ' still closes the connection.
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Reads only the Plot column of tb_WithDrawItem rows that match both the withdraw and the SKU;
    ''' no location balance table is queried here.
    ''' </summary>
    Public Sub selectLocationBalance_WithDrawItemLocation(ByVal WithDraw_Index As String, ByVal Sku_Index As String)

        Dim strSQL As String = ""

        Try

            strSQL = " select  Plot From tb_WithDrawItem "
            strSQL &= " WHERE Withdraw_Index = '" & SqlText(WithDraw_Index) & "' and Sku_Index = '" & SqlText(Sku_Index) & "'"

            SetSQLString = strSQL

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' pstrWhere is appended verbatim after WHERE, so the caller supplies a complete condition
    ''' without the WHERE keyword and quotes any text itself; an empty string returns every joined
    ''' row.
    ''' </summary>
    Public Sub ChecKDataWithdraw(ByVal pstrWhere As String)

        Dim strSQL As String = ""

        Try

            strSQL = " select  * From tb_Withdraw W LEFT JOIN tb_WithdrawItemLocation WL ON "
            ' The Status <> -1 test sits in the ON clause of a LEFT JOIN, so withdraws with status
            ' -1 are still returned, only with NULL item location columns, rather than being
            ' filtered out.
            strSQL &= " W.Withdraw_Index = WL.Withdraw_Index AND W.Status <> -1"

            If pstrWhere <> "" Then

                strSQL = strSQL & " WHERE " & pstrWhere

            End If

            SetSQLString = strSQL

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' pstrVIEW is inserted as the object name exactly as given, and only pTagOut is quoted, so the
    ''' named view or table must have a TagOut_No column.
    ''' </summary>
    Public Sub get_View(ByVal pstrVIEW As String, ByVal pTagOut As String)

        Dim strSQL As String = ""

        Try
            strSQL = "SELECT * from " & pstrVIEW
            strSQL &= " WHERE TagOut_No = '" & SqlText(pTagOut) & "'"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Sends one batch that inserts a new location row under a freshly generated key, overwrites
    ''' the withdraw item's Qty and Total_Qty, and, when NewItem is 1, adds the reserved amounts to
    ''' the location balance. It returns True when the batch runs; a failure surfaces as an
    ''' exception, never as False.
    ''' </summary>
    Public Function SAVE_TB_WITHDRAWITEMLOCATION(ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal LocationBalance_Index As String, ByVal Qty_Recieve_Package As Double, ByVal Withdraw_Package_Index As String, ByVal Qty_Bal As Double, ByVal Weight_Bal As Double, ByVal Volume_Bal As Double _
   , ByVal Order_Index As String, ByVal Sku_Index As String, ByVal Lot_No As String, ByVal PLot As String, ByVal ItemStatus_Index As String, ByVal Tag_No As String, ByVal Location_Index As String, ByVal Serial_No As String, ByVal Pallet_Qty As Integer, ByVal ItemQty_Bal As Double, ByVal Price_Bal As Double, ByVal NewItem As Integer) As Boolean

        Dim SQL As String = ""
        Dim Identity_Code As String = ""
        Dim _Autonumber As WMS_STD_Formula.Sy_AutoNumber

        Dim IsComplete As Boolean = True
        Try
            _Autonumber = New WMS_STD_Formula.Sy_AutoNumber
            ' The new key comes from Sy_AutoNumber under the name WithdrawItemLocation_Index,
            ' fetched before the connection is opened and separately from the SQL batch below.
            Identity_Code = _Autonumber.getSys_Value("WithdrawItemLocation_Index")

            _Autonumber = Nothing

            ' Qty_Recieve_Package is stored as Qty and Qty_Bal as Total_Qty; Status is the literal
            ' -9, add_date is the server's getdate(), and the user name and branch come from the
            ' W_Module globals. Numbers are written unquoted using their default string form, so a
            ' Qty_Bal of 12.5 appears as 12.5 in the text.
            SQL = "Insert into tb_WithdrawItemLocation (WithdrawItemLocation_Index,Withdraw_Index,WithdrawItem_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Tag_No,LocationBalance_Index,Location_Index,Serial_No,Qty,Package_Index,Total_Qty,Weight,Volume,Status,add_by,add_date,add_branch,Pallet_Qty,Item_Qty,Price) " & _
 " values('" & SqlText(Identity_Code) & "','" & SqlText(Withdraw_Index) & "','" & SqlText(WithdrawItem_Index) & "','" & SqlText(Order_Index) & "','" & SqlText(Sku_Index) & "','" & SqlText(Lot_No) & "','" & SqlText(PLot) & "','" & SqlText(ItemStatus_Index) & "','" & SqlText(Tag_No) & "','" & SqlText(LocationBalance_Index) & "','" & SqlText(Location_Index) & "' ,'" & SqlText(Serial_No) & "'," & Qty_Recieve_Package & ",'" & SqlText(Withdraw_Package_Index) & "'," & Qty_Bal & "," & Weight_Bal & "," & Volume_Bal & ",-9,'" & SqlText(W_Module.WV_UserName) & "',getdate()," & WMS_STD_Formula.W_Module.WV_Branch_ID & "," & Pallet_Qty & "," & ItemQty_Bal & "," & Price_Bal & ")"

            ' The statements are joined with spaces and no semicolons, which SQL Server accepts as
            ' one batch. The item's quantities are replaced rather than added to, so saving 10 and
            ' then 4 for the same withdraw item leaves Qty at 4.
            SQL &= "  update tb_withdrawitem set qty =" & Qty_Recieve_Package & ",Total_Qty=" & Qty_Bal & "  where withdrawitem_index ='" & SqlText(WithdrawItem_Index) & "'"

            ' Only NewItem = 1 reserves stock; any other value skips the balance update, leaving
            ' the caller to decide whether the amounts were already reserved.
            If NewItem = 1 Then
                SQL &= " Update tb_LocationBalance "
                ' Reserve columns are incremented in place, so saving the same location twice with
                ' NewItem = 1 reserves the quantity twice; for example two calls with Qty_Bal 5
                ' raise ReserveQty by 10.
                SQL &= " SET ReserveQty = ReserveQty + " & Qty_Bal
                SQL &= " ,ReserveWeight = ReserveWeight + " & Weight_Bal
                SQL &= " ,ReserveVolume = ReserveVolume + " & Volume_Bal
                SQL &= " ,ReserveQty_Item = ReserveQty_Item + " & ItemQty_Bal
                ' Zero or negative prices are clamped to 0, so the reserved price total is never
                ' lowered by this call; a Price_Bal of -3 adds 0.
                If Val(Price_Bal) <= 0 Then Price_Bal = 0
                SQL &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price + " & Price_Bal
                SQL &= " where LocationBalance_Index='" & SqlText(LocationBalance_Index) & "'"
            End If

            SetSQLString = SQL
            connectDB()
            ' The insert and updates run through the same adapter path as the select methods, and
            ' whatever table the adapter returns is stored in DataTable.
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

        Return IsComplete
    End Function


    ''' <summary>
    ''' Deletes the withdraw item row and then its location rows in one non-query batch, returning
    ''' True or throwing. Location balance reservations added by SAVE_TB_WITHDRAWITEMLOCATION are
    ''' not released here.
    ''' </summary>
    Public Function delete_WithDrawItem(ByVal strWithdrawItem_Index As String) As Boolean

        Dim strSQL As String = ""

        ' The connection is opened before the Try, so a failure to connect propagates without
        ' reaching the Finally that calls disconnectDB.
        connectDB()
        Try

            strSQL = " delete  "
            strSQL &= " FROM  tb_WithdrawItem "
            strSQL &= " where WithdrawItem_Index = '" & SqlText(strWithdrawItem_Index) & "'"

            strSQL &= " delete  "
            strSQL &= " FROM  tb_WithdrawItemLocation "
            strSQL &= " where WithdrawItem_Index = '" & SqlText(strWithdrawItem_Index) & "'"

            SetSQLString = strSQL
            ' Runs as a plain text command through EXEC_Command instead of the data adapter, so no
            ' result table is read.
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.adCmdText
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.Non_Query

            EXEC_Command()

            Return True
        Catch exp As Exception
            Throw exp
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Sets the index strings and TagOut_No to empty and the ratio, price and quantity fields to 0;
    ''' other string fields such as Tag_No, Location_Index, Serial_No and the user names stay
    ''' Nothing, and the date fields keep the Date default.
    ''' </summary>
    Sub New()
        _withdraw_Index = ""
        _withdrawItem_Index = ""
        _jobWithdraw_Index = ""
        _order_Index = ""
        _sku_Index = ""
        _lot_No = ""
        _plot = ""
        _locationBalance_Index = ""
        _package_index = ""
        _ratio = 0
        _Price = 0
        _Item_Qty = 0
        _Pallet_Qty = 0

        _TagOut_No = ""
    End Sub

End Class
