' Reads and records pallet-type movement history in SQL Server through the inherited
' DBType_SQLServer command plumbing. Each get method builds a SELECT and passes it to
' SetSQLString. It runs the query between connectDB and disconnectDB, then replaces _dataTable
' with the result, which callers read through the DataTable property. The balance queries join
' ms_PalletType to tb_PalletType_History and derive PalletQTY as Pallet_Remain minus net movement.
' SaveData turns one transfer between two locations into one or two history rows, written in a
' single transaction, with "--" marking a side that has no location.
Imports WMS_STD_Formula
Public Class tb_PalletType_History
    Inherits DBType_SQLServer

#Region "Member Variable"
    ''' <summary>
    ''' Holds the result of whichever get method ran last; each one replaces the reference rather
    ''' than adding rows, and Dispose sets it to Nothing.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
#End Region

#Region "Attribute as Private Member Variable"
    Private _palletType_History_Index As String
    Private _palletType_Index As String = ""
    Private _process_Id As Integer
    Private _from_PalletType_Location_Index As String = ""
    Private _to_PalletType_Location_Index As String = ""
    Private _destination_PalletType_Location_Index As String = ""
    Private _tag_No As String = ""                           ' M-010
    Private _order_Index As String = ""                      'M- 011
    Private _qty_In As Double
    Private _qty_Out As Double
    Private _qty_Bal As Double
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
#End Region

#Region "Attribute Public Property"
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

    Public Property PalletType_History_Index() As String
        Get
            Return _palletType_History_Index
        End Get
        Set(ByVal value As String)
            _palletType_History_Index = value
        End Set
    End Property

    Public Property PalletType_Index() As String
        Get
            Return _palletType_Index
        End Get
        Set(ByVal value As String)
            _palletType_Index = value
        End Set
    End Property

    Public Property Process_Id() As Integer
        Get
            Return _process_Id
        End Get
        Set(ByVal value As Integer)
            _process_Id = value
        End Set
    End Property

    Public Property From_PalletType_Location_Index() As String
        Get
            Return _from_PalletType_Location_Index
        End Get
        Set(ByVal value As String)
            _from_PalletType_Location_Index = value
        End Set
    End Property

    Public Property To_PalletType_Location_Index() As String
        Get
            Return _to_PalletType_Location_Index
        End Get
        Set(ByVal value As String)
            _to_PalletType_Location_Index = value
        End Set
    End Property
    ''' <summary>
    ''' In rows written by SaveData, the destination is the location whose balance the row changes:
    ''' the To location for a Qty_In row and the From location for a Qty_Out row.
    ''' </summary>
    Public Property Destination_PalletType_Location_Index() As String
        Get
            Return _destination_PalletType_Location_Index
        End Get
        Set(ByVal value As String)
            _destination_PalletType_Location_Index = value
        End Set
    End Property

    Public Property Tag_No() As String
        Get
            Return _tag_No
        End Get
        Set(ByVal value As String)
            _tag_No = value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return _order_Index
        End Get
        Set(ByVal value As String)
            _order_Index = value
        End Set
    End Property

    Public Property Qty_In() As Double
        Get
            Return _qty_In
        End Get
        Set(ByVal value As Double)
            _qty_In = value
        End Set
    End Property

    Public Property Qty_Out() As Double
        Get
            Return _qty_Out
        End Get
        Set(ByVal value As Double)
            _qty_Out = value
        End Set
    End Property

    ''' <summary>
    ''' SaveData never assigns this field; the stored Qty_Bal is computed inside each INSERT by
    ''' dbo.udf_PalletType_Location_Balance.
    ''' </summary>
    Public Property Qty_Bal() As Double
        Get
            Return _qty_Bal
        End Get
        Set(ByVal value As Double)
            _qty_Bal = value
        End Set
    End Property

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

#End Region

#Region "Standard Function/Sub"

    ''' <summary>
    ''' After this call, DataTable returns Nothing and Clear would hit a null table until a get
    ''' method assigns a new result.
    ''' </summary>
    Public Overloads Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' Empties the rows of the current result table in place while keeping its columns, so a caller
    ''' already holding the same DataTable reference sees it emptied too.
    ''' </summary>
    Public Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""

    End Sub

    ''' <summary>
    ''' Returns one row per pallet type, including types with no history at all, because the LEFT
    ''' OUTER JOIN keeps every ms_PalletType row and GROUP BY folds its history into sums.
    ''' </summary>
    Public Sub getPalletType()
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT   "
            ' A type with no history joins to a single row of NULL history columns, so SUM gives
            ' NULL and the CASE reports 0 instead.
            strSQL = strSQL & " Qty_In =  CASE"
            strSQL = strSQL & " WHEN SUM(dbo.tb_PalletType_History.Qty_In)  IS NULL THEN 0"
            strSQL = strSQL & " ELSE SUM(dbo.tb_PalletType_History.Qty_In)"
            strSQL = strSQL & "         End"
            strSQL = strSQL & " ,Qty_Out = case "
            strSQL = strSQL & "	 WHEN  SUM(dbo.tb_PalletType_History.Qty_Out)  IS NULL THEN 0"
            strSQL = strSQL & " ELSE  SUM(dbo.tb_PalletType_History.Qty_Out)"
            strSQL = strSQL & "   End"
            strSQL = strSQL & " ,dbo.ms_PalletType.Pallet_Name, "
            strSQL = strSQL & "   dbo.ms_PalletType.Pallet_Remain, "
            strSQL = strSQL & " PalletQTY = case "
            ' PalletQTY = Pallet_Remain - (total in - total out); e.g. Pallet_Remain 100 with ins
            ' of 30 and outs of 10 gives 100 - 20 = 80. A NULL from either SUM makes the whole
            ' difference NULL, and the type then reports Pallet_Remain unchanged.
            strSQL = strSQL & " WHEN dbo.ms_PalletType.Pallet_Remain - (SUM(dbo.tb_PalletType_History.Qty_In)- SUM(dbo.tb_PalletType_History.Qty_Out)) IS NULL THEN dbo.ms_PalletType.Pallet_Remain"
            strSQL = strSQL & " ELSE dbo.ms_PalletType.Pallet_Remain - (SUM(dbo.tb_PalletType_History.Qty_In)- SUM(dbo.tb_PalletType_History.Qty_Out))"
            strSQL = strSQL & "  End"
            strSQL = strSQL & " , dbo.ms_PalletType.PalletType_Index"
            strSQL = strSQL & "  FROM          dbo.ms_PalletType LEFT OUTER JOIN"
            strSQL = strSQL & "         dbo.tb_PalletType_History   ON dbo.tb_PalletType_History.PalletType_Index = dbo.ms_PalletType.PalletType_Index"
            ' PalletType_Index is among the grouped columns, so each pallet type yields exactly
            ' one row.
            strSQL = strSQL & "      GROUP BY dbo.ms_PalletType.Pallet_Name, dbo.ms_PalletType.Pallet_Remain, dbo.ms_PalletType.PalletType_Index"

            ' The connection is opened only for this fill and is closed in Finally even when the
            ' query throws.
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
    ''' Lists the history rows of one order with their pallet type. The WHERE on a history column
    ''' drops types with no row for that order, so despite the LEFT JOIN only matched rows come
    ''' back.
    ''' </summary>
    Public Sub getpalletDetail(ByVal Order_Index As String)
        Dim strSQL As String = ""
        Dim strSQL_Where As String = ""
        Try
            strSQL = "    SELECT  "
            strSQL = strSQL & "   dbo.ms_PalletType.Pallet_Name,dbo.tb_PalletType_History.Qty_In,dbo.tb_PalletType_History.Qty_out,"
            strSQL = strSQL & "   dbo.ms_PalletType.Pallet_Remain,dbo.tb_PalletType_History.PalletType_History_Index,"
            strSQL = strSQL & "   PalletQTY = case"
            ' The GROUP BY also holds PalletType_History_Index, Qty_In and Qty_out, so each group
            ' is a single history row and PalletQTY is Pallet_Remain minus that row's own net
            ' movement; e.g. Remain 50, Qty_In 5, Qty_Out 0 gives 45.
            strSQL = strSQL & "   WHEN dbo.ms_PalletType.Pallet_Remain - (SUM(dbo.tb_PalletType_History.Qty_In)- SUM(dbo.tb_PalletType_History.Qty_Out)) IS NULL THEN dbo.ms_PalletType.Pallet_Remain"
            strSQL = strSQL & "   ELSE dbo.ms_PalletType.Pallet_Remain - (SUM(dbo.tb_PalletType_History.Qty_In)- SUM(dbo.tb_PalletType_History.Qty_Out))"
            strSQL = strSQL & "    End"
            strSQL = strSQL & "   , dbo.ms_PalletType.PalletType_Index ,dbo.tb_PalletType_History.Order_Index"
            strSQL = strSQL & "     FROM          dbo.ms_PalletType LEFT OUTER JOIN"
            strSQL = strSQL & "         dbo.tb_PalletType_History   ON dbo.tb_PalletType_History.PalletType_Index = dbo.ms_PalletType.PalletType_Index"
            ' Single quotes in the order index are doubled so that the value stays inside the SQL
            ' string literal.
            strSQL = strSQL & "   where dbo.tb_PalletType_History.Order_Index = '" & Replace(Order_Index, "'", "''") & "'"
            strSQL = strSQL & "   GROUP BY dbo.ms_PalletType.Pallet_Name, dbo.ms_PalletType.Pallet_Remain, dbo.ms_PalletType.PalletType_Index,dbo.tb_PalletType_History.Order_Index,dbo.tb_PalletType_History.Qty_In,dbo.tb_PalletType_History.Qty_out,dbo.tb_PalletType_History.PalletType_History_Index"
            strSQL = strSQL & strSQL_Where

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
    ''' Lists every pallet type with its history rows for one withdrawal, with no aggregation and no
    ''' PalletQTY column.
    ''' </summary>
    Public Sub getpalletWithdraw_Index(ByVal Withdraw_Index As String)
        Dim strSQL As String = ""
        Dim strSQL_Where As String = ""
        Try
            strSQL = "  SELECT  "
            strSQL = strSQL & "   dbo.ms_PalletType.Pallet_Name,dbo.tb_PalletType_History.Qty_In,dbo.tb_PalletType_History.Qty_out,"
            strSQL = strSQL & " dbo.ms_PalletType.Pallet_Remain, dbo.tb_PalletType_History.PalletType_History_Index"
            strSQL = strSQL & "  , dbo.ms_PalletType.PalletType_Index ,dbo.tb_PalletType_History.Withdraw_Index"
            strSQL = strSQL & " FROM          dbo.ms_PalletType LEFT OUTER JOIN "
            strSQL = strSQL & "    dbo.tb_PalletType_History   ON dbo.tb_PalletType_History.PalletType_Index = dbo.ms_PalletType.PalletType_Index"
            ' This filter sits in the ON clause rather than in a WHERE. Pallet types with no row
            ' for the withdrawal therefore still appear once, with NULL Qty_In, Qty_out,
            ' PalletType_History_Index and Withdraw_Index.
            strSQL = strSQL & " and dbo.tb_PalletType_History.Withdraw_Index = '" & Replace(Withdraw_Index, "'", "''") & "'"
            strSQL = strSQL & strSQL_Where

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
    ''' Applies the same per-type totals and PalletQTY rule as getPalletType, restricted to one
    ''' withdrawal; because the filter is in a WHERE, only types that have history rows for that
    ''' withdrawal are returned.
    ''' </summary>
    Public Sub getpalletDetail_Withdraw(ByVal _withdraw_index As String)
        Dim strSQL As String = ""
        Dim strSQL_Where As String = ""
        Try
            strSQL = "  SELECT  "
            strSQL = strSQL & " Qty_In =  CASE"
            strSQL = strSQL & "  WHEN SUM(dbo.tb_PalletType_History.Qty_In)  IS NULL THEN 0"
            strSQL = strSQL & "  ELSE SUM(dbo.tb_PalletType_History.Qty_In)"
            strSQL = strSQL & "   End"
            strSQL = strSQL & "  ,Qty_Out = case"
            strSQL = strSQL & "  WHEN  SUM(dbo.tb_PalletType_History.Qty_Out)  IS NULL THEN 0"
            strSQL = strSQL & " ELSE  SUM(dbo.tb_PalletType_History.Qty_Out)"
            strSQL = strSQL & "   End"
            strSQL = strSQL & "  ,dbo.ms_PalletType.Pallet_Name,"
            strSQL = strSQL & "  dbo.ms_PalletType.Pallet_Remain,"
            strSQL = strSQL & "  PalletQTY = case"
            strSQL = strSQL & "  WHEN dbo.ms_PalletType.Pallet_Remain - (SUM(dbo.tb_PalletType_History.Qty_In)- SUM(dbo.tb_PalletType_History.Qty_Out)) IS NULL THEN dbo.ms_PalletType.Pallet_Remain"
            strSQL = strSQL & "  ELSE dbo.ms_PalletType.Pallet_Remain - (SUM(dbo.tb_PalletType_History.Qty_In)- SUM(dbo.tb_PalletType_History.Qty_Out))"
            strSQL = strSQL & "  End"
            strSQL = strSQL & "  , dbo.ms_PalletType.PalletType_Index ,dbo.tb_PalletType_History.withdraw_index"
            strSQL = strSQL & "    FROM          dbo.ms_PalletType LEFT OUTER JOIN"
            strSQL = strSQL & "          dbo.tb_PalletType_History   ON dbo.tb_PalletType_History.PalletType_Index = dbo.ms_PalletType.PalletType_Index"
            strSQL = strSQL & "  where dbo.tb_PalletType_History.withdraw_index = '" & Replace(_withdraw_index, "'", "''") & "'"
            ' Grouping on withdraw_index as well still leaves one row per type, since the WHERE
            ' admits a single withdraw value.
            strSQL = strSQL & "    GROUP BY dbo.ms_PalletType.Pallet_Name, dbo.ms_PalletType.Pallet_Remain, dbo.ms_PalletType.PalletType_Index,dbo.tb_PalletType_History.withdraw_index"
            strSQL = strSQL & strSQL_Where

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
    ''' Reads display columns from VIEW_PalletType_History. Add_WhereString is appended unchanged
    ''' after WHERE 1=1, so it must be empty or start with a space and AND or OR followed by further
    ''' conditions.
    ''' </summary>
    Public Sub getPalletType_Histroy(ByVal Add_WhereString As String)
        Dim strSQL As String = ""
        Dim strSQL_Where As String = ""
        Try
            strSQL = "   SELECT  Add_date,Pallet_Name, Destination_PalletType_Location_Name,From_PalletType_Location_Name,To_PalletType_Location_Name , Qty_In,Qty_Out,Qty_Bal,Order_No"
            strSQL = strSQL & "  FROM    VIEW_PalletType_History "
            strSQL = strSQL & "  WHERE 1=1  "

            SetSQLString = strSQL & Add_WhereString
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
    ''' Records a transfer of Pallet_Qty pallets of one type from FromLocation to ToLocation and
    ''' returns True once committed. If From is "--", only an in row is written; if To is "--", only
    ''' an out row; with real locations on both sides, an out row for From and then an in row for
    ''' To. Equal locations write nothing but still commit and return True.
    ''' </summary>
    Public Function SaveData(ByVal PalletType_Index As String, ByVal FromLocation As String, ByVal ToLocation As String, ByVal Pallet_Qty As Double) As Boolean

        _palletType_Index = PalletType_Index
        _from_PalletType_Location_Index = FromLocation
        _to_PalletType_Location_Index = ToLocation
        ' Both quantity fields take the moved quantity, so the properties read afterwards show the
        ' same value whichever rows were written.
        _qty_In = Pallet_Qty
        _qty_Out = Pallet_Qty
        Dim mySQLTransaction As SqlClient.SqlTransaction
        Dim objA_N As Sy_AutoNumber = New Sy_AutoNumber
        Dim strHistory_Index As String = ""
        Dim strSQL_common As String = ""

        ' connectDB has to run first: BeginTransaction needs the open Connection, and every
        ' EXEC_Command below goes through SQLServerCommand bound to that transaction.
        connectDB()
        mySQLTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = mySQLTransaction
        Try
            ' Two "--" values would be equal and are excluded here, so exactly one of the three
            ' branches below writes rows.
            If Not (FromLocation = ToLocation) Then
                If FromLocation = "--" Then
                    'out Location
                    strSQL_common = "INSERT INTO tb_PalletType_History "
                    strSQL_common = strSQL_common & " (PalletType_History_Index,PalletType_Index,Process_Id,From_PalletType_Location_Index,To_PalletType_Location_Index,Destination_PalletType_Location_Index,Qty_In,Qty_Bal,add_by,add_branch)"
                    strSQL_common = strSQL_common & " Values "
                    ' Qty_Bal is computed in the INSERT itself by passing the type, the
                    ' destination location, the quantity in and 0 out to the balance function.
                    strSQL_common = strSQL_common & " (@PalletType_History_Index,@PalletType_Index,@Process_Id,@From_PalletType_Location_Index,@To_PalletType_Location_Index,@Destination_PalletType_Location_Index,@Qty_In,dbo.udf_PalletType_Location_Balance(@PalletType_Index,@Destination_PalletType_Location_Index,@Qty_In,0),@add_by,@add_branch)"
                    objA_N = New Sy_AutoNumber
                    ' Each row gets its own PalletType_History_Index from Sy_AutoNumber, fetched
                    ' just before its INSERT.
                    strHistory_Index = objA_N.getSys_Value("PalletType_History_Index")
                    objA_N = Nothing

                    With SQLServerCommand
                        ' The same command object serves every insert in this method, so its
                        ' parameters are cleared before each new set is added.
                        .Parameters.Clear()
                        .Parameters.Add("@PalletType_History_Index", SqlDbType.VarChar, 13).Value = strHistory_Index
                        .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = _palletType_Index
                        ' Every row written by SaveData carries Process_Id 0.
                        .Parameters.Add("@Process_Id", SqlDbType.Int).Value = 0
                        .Parameters.Add("@From_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _from_PalletType_Location_Index
                        .Parameters.Add("@To_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _to_PalletType_Location_Index
                        ' For an in row, the destination is ToLocation, the side receiving the
                        ' pallets.
                        .Parameters.Add("@Destination_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _to_PalletType_Location_Index
                        .Parameters.Add("@Qty_In", SqlDbType.Float).Value = Pallet_Qty
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                    End With
                    SetSQLString = strSQL_common
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                End If

                If ToLocation = "--" Then
                    'In Location
                    strSQL_common = "INSERT INTO tb_PalletType_History "
                    strSQL_common = strSQL_common & " (PalletType_History_Index,PalletType_Index,Process_Id,From_PalletType_Location_Index,To_PalletType_Location_Index,Destination_PalletType_Location_Index,Qty_Out,Qty_Bal,add_by,add_branch)"
                    strSQL_common = strSQL_common & " Values "
                    ' The out row passes 0 in and Pallet_Qty out to the balance function for its
                    ' destination location.
                    strSQL_common = strSQL_common & " (@PalletType_History_Index,@PalletType_Index,@Process_Id,@From_PalletType_Location_Index,@To_PalletType_Location_Index,@Destination_PalletType_Location_Index,@Qty_Out,dbo.udf_PalletType_Location_Balance(@PalletType_Index,@Destination_PalletType_Location_Index,0,@Qty_Out),@add_by,@add_branch)"
                    objA_N = New Sy_AutoNumber
                    strHistory_Index = objA_N.getSys_Value("PalletType_History_Index")
                    objA_N = Nothing

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@PalletType_History_Index", SqlDbType.VarChar, 13).Value = strHistory_Index
                        .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = _palletType_Index
                        .Parameters.Add("@Process_Id", SqlDbType.Int, 4).Value = 0
                        .Parameters.Add("@From_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _from_PalletType_Location_Index
                        .Parameters.Add("@To_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _to_PalletType_Location_Index
                        ' For an out row, the destination is FromLocation, the side losing the
                        ' pallets.
                        .Parameters.Add("@Destination_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _from_PalletType_Location_Index
                        .Parameters.Add("@Qty_Out", SqlDbType.Float).Value = Pallet_Qty
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                    End With
                    SetSQLString = strSQL_common
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                End If

                ' Example: moving 5 pallets from L1 to L2 writes a Qty_Out 5 row with destination
                ' L1, then a Qty_In 5 row with destination L2, each with its own index and
                ' balance.
                If Not (FromLocation = "--") And Not (ToLocation = "--") Then
                    'In Location
                    'Out Location
                    strSQL_common = "INSERT INTO tb_PalletType_History "
                    strSQL_common = strSQL_common & " (PalletType_History_Index,PalletType_Index,Process_Id,From_PalletType_Location_Index,To_PalletType_Location_Index,Destination_PalletType_Location_Index,Qty_Out,Qty_Bal,add_by,add_branch)"
                    strSQL_common = strSQL_common & " Values "
                    strSQL_common = strSQL_common & " (@PalletType_History_Index,@PalletType_Index,@Process_Id,@From_PalletType_Location_Index,@To_PalletType_Location_Index,@Destination_PalletType_Location_Index,@Qty_Out,dbo.udf_PalletType_Location_Balance(@PalletType_Index,@Destination_PalletType_Location_Index,0,@Qty_Out),@add_by,@add_branch)"
                    objA_N = New Sy_AutoNumber
                    strHistory_Index = objA_N.getSys_Value("PalletType_History_Index")
                    objA_N = Nothing

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@PalletType_History_Index", SqlDbType.VarChar, 13).Value = strHistory_Index
                        .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = _palletType_Index
                        .Parameters.Add("@Process_Id", SqlDbType.Int).Value = 0
                        .Parameters.Add("@From_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _from_PalletType_Location_Index
                        .Parameters.Add("@To_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _to_PalletType_Location_Index
                        .Parameters.Add("@Destination_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _from_PalletType_Location_Index
                        .Parameters.Add("@Qty_Out", SqlDbType.Float).Value = Pallet_Qty
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                    End With
                    SetSQLString = strSQL_common
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()

                    ' This second row keeps the same From and To values; only the destination, the
                    ' quantity column and the balance arguments differ from the out row above.
                    strSQL_common = "INSERT INTO tb_PalletType_History "
                    strSQL_common = strSQL_common & " (PalletType_History_Index,PalletType_Index,Process_Id,From_PalletType_Location_Index,To_PalletType_Location_Index,Destination_PalletType_Location_Index,Qty_In,Qty_Bal,add_by,add_branch)"
                    strSQL_common = strSQL_common & " Values "
                    strSQL_common = strSQL_common & " (@PalletType_History_Index,@PalletType_Index,@Process_Id,@From_PalletType_Location_Index,@To_PalletType_Location_Index,@Destination_PalletType_Location_Index,@Qty_In,dbo.udf_PalletType_Location_Balance(@PalletType_Index,@Destination_PalletType_Location_Index,@Qty_In,0),@add_by,@add_branch)"
                    objA_N = New Sy_AutoNumber
                    strHistory_Index = objA_N.getSys_Value("PalletType_History_Index")
                    objA_N = Nothing

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@PalletType_History_Index", SqlDbType.VarChar, 13).Value = strHistory_Index
                        .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = _palletType_Index
                        .Parameters.Add("@Process_Id", SqlDbType.Int).Value = 0
                        .Parameters.Add("@From_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _from_PalletType_Location_Index
                        .Parameters.Add("@To_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _to_PalletType_Location_Index
                        .Parameters.Add("@Destination_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _to_PalletType_Location_Index
                        .Parameters.Add("@Qty_In", SqlDbType.Float).Value = Pallet_Qty
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    End With
                    SetSQLString = strSQL_common
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()

                End If

            End If
            ' Commit runs only after every insert succeeds; if any EXEC_Command throws, the Catch
            ' rolls back all rows of this transfer so that none is kept alone.
            mySQLTransaction.Commit()

            Return True
        Catch ex As Exception
            mySQLTransaction.Rollback()
            Throw ex
        Finally
            ' disconnectDB runs after either commit or rollback.
            disconnectDB()
        End Try
    End Function

#End Region

End Class
