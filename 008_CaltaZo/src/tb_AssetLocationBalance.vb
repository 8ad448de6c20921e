' Reads and writes asset rows in tb_AssetLocationBalance, keyed by AssetLocationBalance_Index,
' along with the matching rows in tb_AssetTransaction. It uses the command, connection and
' data-adapter helpers inherited from DBType_SQLServer. Callers either fill the public properties
' and call an insert or update method, or call a query method that fills _dataTable with the
' result. Most methods follow one order: set SetSQLString (and, for commands, SetCommandType and
' SetEXEC_TYPE), call connectDB, run EXEC_Command or EXEC_DataAdapter, and call disconnectDB in
' Finally. InsertAssetLocationBal, Insert_AssetManagement, UpdateAssetReserveQty and UpdateBal
' attach one SqlTransaction to SQLServerCommand, so their statements commit or roll back together.
' The ReserveQty column is set to 1 only by UpdateAssetReserveQty; the insert, the balance update
' and both reserve-clearing methods write 0.
Imports System.Data.SqlClient
Imports WMS_SM_Formula.DBType_SQLServer
Imports Microsoft.VisualBasic
Imports WMS_SM_Formula

''' <summary>
''' Builds SQL text and parameters for the inherited helpers and takes the user name and branch for
''' audit columns from W_Module.
''' </summary>
Public Class tb_AssetLocationBalance
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Holds the table filled by the most recent query method; the DataTable property returns this
    ''' field.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    '----------------------

    Private _AssetLocationBalance_Index As String
    ''' <summary>
    ''' These row fields mirror tb_AssetLocationBalance columns; InsertAssetLocationBal, Update and
    ''' Update_AssetManagement send them as parameters.
    ''' </summary>
    Private _Asset_No As String
    Private _Serial_No As String
    Private _SKU_Index As String
    Private _Order_Index As String
    Private _OrderItem_Index As String
    Private _LocationBalance_Index As String
    Private _Location_Index As String
    Private _PLot As String
    Private _Tag_No As String
    Private _Description As String
    Private _Status As Integer

    ''' <summary>
    ''' The insert methods and Update_AssetManagement take user and branch from W_Module instead of
    ''' these fields, but Update sends update_by, update_date and update_branch from them, so
    ''' callers of Update must set all three first.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _update_by As String
    Private _update_date As Date
    Private _add_branch As Integer
    Private _update_branch As Integer
    Private _ItemStatus_Index As String
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double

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

    Property AssetLocationBalance_Index() As String
        Get
            Return _AssetLocationBalance_Index
        End Get
        Set(ByVal value As String)
            _AssetLocationBalance_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Set by InsertAssetLocationBal to the key of the tb_AssetTransaction row it writes.
    ''' </summary>
    Private _AssetTransaction_Index As String = ""
    ''' <summary>
    ''' Read only by InsertAssetLocationBal, which writes it as Qty_In of the new transaction row.
    ''' </summary>
    Private _Qty_In As Double

    Property Qty_In() As Double
        Get
            Return _Qty_In
        End Get
        Set(ByVal value As Double)
            _Qty_In = value
        End Set
    End Property
    Property Asset_No() As String
        Get
            Return _Asset_No
        End Get
        Set(ByVal value As String)
            _Asset_No = value
        End Set
    End Property
    Property Serial_No() As String
        Get
            Return _Serial_No
        End Get
        Set(ByVal value As String)
            _Serial_No = value
        End Set
    End Property

    Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal value As String)
            _SKU_Index = value
        End Set
    End Property

    Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal value As String)
            _Order_Index = value
        End Set
    End Property

    Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal value As String)
            _OrderItem_Index = value
        End Set
    End Property

    Property LocationBalance_Index() As String
        Get
            Return _LocationBalance_Index
        End Get
        Set(ByVal value As String)
            _LocationBalance_Index = value
        End Set
    End Property

    Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal value As String)
            _ItemStatus_Index = value
        End Set
    End Property

    Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As String)
            _Location_Index = value
        End Set
    End Property

    Property PLot() As String
        Get
            Return _PLot
        End Get
        Set(ByVal value As String)
            _PLot = value
        End Set
    End Property

    Property Tag_No() As String
        Get
            Return _Tag_No
        End Get
        Set(ByVal value As String)
            _Tag_No = value
        End Set
    End Property

    Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property

    Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property


    ''' <summary>
    ''' Insert_AssetManagement and Update_AssetManagement write Str1 to Str5 as free-text columns;
    ''' UpdateBal writes only Str1 and Str2.
    ''' </summary>
    Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value

        End Set
    End Property

    Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property

    Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
        End Set
    End Property

    Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = value
        End Set
    End Property

    Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = value
        End Set
    End Property

    Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property

    Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property

    Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal value As Double)
            _Flo3 = value
        End Set
    End Property

    Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal value As Double)
            _Flo4 = value
        End Set
    End Property

    Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal value As Double)
            _Flo5 = value
        End Set
    End Property


    ''' <summary>
    ''' Loads every row whose status is exactly 0 into _dataTable.
    ''' </summary>
    Public Overloads Sub GetAllAsDataTable()
        Dim Str As String = " "
        Try
            Str = " SELECT     *  FROM tb_AssetLocationBalance " _
                    & " WHERE    status = 0 "

            ' The SQL is set before connectDB and EXEC_DataAdapter run, and GetDataTable is read
            ' after the fill; keep this order.
            SetSQLString = Str
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' disconnectDB runs in Finally, so the connection is released whether the query
            ' succeeds or throws.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' StrAnd is appended right after the status filter, so it must be empty or start with a space
    ''' and AND. For example, " AND Asset_No = 'A1'" gives WHERE status &lt;&gt; -1 AND Asset_No =
    ''' 'A1'.
    ''' </summary>
    Public Overloads Sub GetAllAsDataTable(ByVal StrAnd As String)
        Dim Str As String = " "
        Try
            Str = " SELECT     * " _
                    & " FROM tb_AssetLocationBalance " _
                    & " WHERE status <> -1 "

            SetSQLString = Str & StrAnd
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
    ''' Joins each asset row to its order to add Order_No, leaving out rows with status -1 or -2.
    ''' The INNER JOIN drops assets whose Order_Index has no tb_Order row.
    ''' </summary>
    Public Sub GetAsset_For_Order(ByVal StrAnd As String)

        Dim Str As String = " "

        Try
            Str = " SELECT     tb_AssetLocationBalance.*,tb_Order.Order_No " _
                    & " FROM tb_AssetLocationBalance  INNER JOIN tb_Order ON " _
                    & " tb_Order.Order_Index = tb_AssetLocationBalance.Order_Index" _
                    & " WHERE tb_AssetLocationBalance.status Not in (-1,-2) "
            ' Both joined tables have an Order_Index column, so any column StrAnd names must be
            ' qualified with its table name to avoid an ambiguous-column error.
            SetSQLString = Str & StrAnd
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns asset number, serial, description and SKU key, plus the SKU's Id and Str1.
    ''' </summary>
    Public Overloads Sub GetAsset(ByVal StrAnd As String)

        Dim Str As String = " "

        Try
            Str = " SELECT    Asset.Asset_No,Asset.Serial_No,Asset.Description,Asset.SKU_Index,SKU.SKU_Id,SKU.Str1"
            Str = Str & " FROM tb_AssetLocationBalance  Asset INNER JOIN ms_SKU SKU ON"
            Str = Str & " Asset.SKU_Index = SKU.SKU_Index"
            ' WHERE 1=1 lets every StrAnd start with AND, and StrAnd must use the aliases Asset
            ' and SKU, not the table names.
            Str = Str & " WHERE 1=1"

            SetSQLString = Str & StrAnd
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' StrSelect is inserted as the column list, for example "Asset_No, Serial_No"; StrAnd follows
    ''' the fixed filter and starts with AND.
    ''' </summary>
    Public Overloads Sub GetSelectDataTable(ByVal StrSelect As String, ByVal StrAnd As String)
        Dim Str As String = " "
        Try
            Str = " SELECT   " & StrSelect & " FROM tb_AssetLocationBalance " _
                    & " WHERE    status_id = 0 "

            SetSQLString = Str & StrAnd
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    '==============================  VIEW_AssetLocationBalance ========================
    Public Sub getAssetData(ByVal StrWhere As String)
        ' No WHERE is written here, so StrWhere must be empty or bring its own WHERE keyword.
        ' Is_SN = 1 uses SQL Server's alias = expression form to add a constant column Is_SN
        ' holding 1 on every row.
        Dim Str As String = " "
        Try
            Str = " SELECT     * ,Is_SN = 1"
            Str = Str & " FROM VIEW_AssetLocationBalance "

            SetSQLString = Str & StrWhere
            connectDB()
            EXEC_DataAdapter()


            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same view and constant column as getAssetData, but fixed to Status = 1, so StrAnd must start
    ''' with AND.
    ''' </summary>
    Public Sub getAssetStatusActive(ByVal StrAnd As String)
        Dim Str As String = " "
        Try
            Str = " SELECT     * ,Is_SN = 1"
            Str = Str & " FROM VIEW_AssetLocationBalance "
            Str = Str & " WHERE Status = 1  "
            SetSQLString = Str & StrAnd
            connectDB()
            EXEC_DataAdapter()


            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' StrSElect is placed straight after SELECT *, so it must be empty or begin with a comma to
    ''' add columns. StrWHERE must carry its own WHERE keyword.
    ''' </summary>
    Public Sub getSkuData(ByVal StrSElect As String, ByVal StrWHERE As String)
        Dim Str As String = " "
        Try
            Str = " SELECT     * " & StrSElect
            Str = Str & " FROM VIEW_Asset "

            SetSQLString = Str & StrWHERE
            connectDB()
            EXEC_DataAdapter()


            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    '-------------------- Insert Asset From PO ----------------------------
    Public Sub InsertAssetLocationBal()
        '-------------------- AssetLocationBalance -----------------
        Dim trans As SqlTransaction
        ' Writes a balance row and its first transaction row as one unit.
        Dim Str As String = ""
        connectDB()
        ' The transaction is begun on the inherited Connection and attached to SQLServerCommand
        ' before either statement runs, so both INSERTs share it.
        trans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = trans
        Try
            Dim objsys As Sy_AutoNumber = New Sy_AutoNumber
            ' The key is kept in the field, not a local. The AssetLocationBalance_Index property
            ' therefore returns it after the call, and the transaction row below reuses it as its
            ' link.
            _AssetLocationBalance_Index = objsys.getSys_Value("AssetLocationBalance_Index")
            Str = " INSERT INTO tb_AssetLocationBalance(AssetLocationBalance_Index,Asset_No,Serial_No,SKU_Index,Order_Index,OrderItem_Index,Description,Status,add_by,add_date,add_branch) " _
              & "      VALUES(@AssetLocationBalance_Index,@Asset_No,@Serial_No,@SKU_Index,@Order_Index,@OrderItem_Index,@Description,@Status,@add_by,@add_date,@add_branch)"
            With SQLServerCommand.Parameters
                ' SQLServerCommand is reused across statements, so clearing it makes sure only
                ' this statement's parameters are sent.
                .Clear()
                ' SqlClient cuts VarChar input longer than the declared size, so a key over 13
                ' characters is stored truncated.
                .Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = _AssetLocationBalance_Index
                .Add(New SqlParameter("@Asset_No", SqlDbType.VarChar, 50)).Value = _Asset_No
                .Add(New SqlParameter("@Serial_No", SqlDbType.VarChar, 50)).Value = _Serial_No
                .Add(New SqlParameter("@SKU_Index", SqlDbType.VarChar, 13)).Value = _SKU_Index
                .Add(New SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = _Order_Index
                .Add(New SqlParameter("@OrderItem_Index", SqlDbType.VarChar, 13)).Value = _OrderItem_Index
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 255)).Value = _Description
                .Add(New SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
                ' add_by and add_branch come from W_Module's session values; the add_by and
                ' add_branch properties are not read here.
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                ' add_date is sent as SmallDateTime, whose range starts in 1900. An unset Date
                ' (year 1) makes this INSERT fail, and the Catch rolls the transaction back.
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date

                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 4)).Value = W_Module.WV_Branch_ID
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
            '-------------------- AssetTransaction -----------------
            _AssetTransaction_Index = objsys.getSys_Value("AssetTransaction_Index")
            ' The transaction row stores the server's getdate() as add_date but the caller's
            ' add_date as Transation_Date. It also records Qty_In and links back through the
            ' balance key fetched above.
            Str = " INSERT INTO tb_AssetTransaction(AssetTransaction_Index,Asset_No,Serial_No,SKU_Index,Order_Index,OrderItem_Index,Description,add_by,add_date,add_branch,Qty_In,AssetLocationBalance_Index,Transation_Date) " _
              & "      VALUES(@AssetTransaction_Index,@Asset_No,@Serial_No,@SKU_Index,@Order_Index,@OrderItem_Index,@Description,@add_by,getdate(),@add_branch,@Qty_In,@AssetLocationBalance_Index,@Transation_Date)"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@AssetTransaction_Index", SqlDbType.VarChar, 13)).Value = _AssetTransaction_Index
                .Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = _AssetLocationBalance_Index
                .Add(New SqlParameter("@Transation_Date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                ' Qty_In is sent as an 8-byte Float, matching the Double property.
                .Add(New SqlParameter("@Qty_In", SqlDbType.Float, 8)).Value = _Qty_In
                .Add(New SqlParameter("@Asset_No", SqlDbType.VarChar, 50)).Value = _Asset_No
                .Add(New SqlParameter("@Serial_No", SqlDbType.VarChar, 50)).Value = _Serial_No
                .Add(New SqlParameter("@SKU_Index", SqlDbType.VarChar, 13)).Value = _SKU_Index
                .Add(New SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = _Order_Index
                .Add(New SqlParameter("@OrderItem_Index", SqlDbType.VarChar, 13)).Value = _OrderItem_Index
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 255)).Value = _Description
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 4)).Value = W_Module.WV_Branch_ID
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
            ' Commit runs only after both INSERTs succeed; any earlier exception goes to the
            ' Catch, which rolls back both rows and rethrows.
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            Throw ex
        Finally

            disconnectDB()
        End Try
    End Sub
    '-------------------- Insert ASset Management From PO ----------------------------
    Public Function Insert_AssetManagement() As String
        ' Creates a balance row by copying location, SKU, order, lot, item status, weight, volume,
        ' date and package columns from the tb_LocationBalance row named by LocationBalance_Index.
        ' Returns the new key.
        connectDB()
        Dim trans As SqlTransaction = Connection.BeginTransaction
        Try
            SQLServerCommand.Transaction = trans
            Dim Str As String

            Dim objsys As Sy_AutoNumber = New Sy_AutoNumber


            ' Keys are fetched before the statement is built, so the same value is written into
            ' the row and returned to the caller.
            Dim AssetLocationBalance_Index As String = objsys.getSys_Value("AssetLocationBalance_Index")
            Dim AssetTransaction_Index As String = objsys.getSys_Value("AssetTransaction_Index")
            ' Only the key strings are needed from here on, so the helper reference is dropped.
            objsys = Nothing



            '************************************* Insert ********************************
            Str = " INSERT INTO tb_AssetLocationBalance    "
            Str = Str & " (AssetLocationBalance_Index,Serial_No,Asset_No,str1,str2,str3,str4,str5,Description"
            Str = Str & ",LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,PLot,ItemStatus_Index,Status,Qty_Bal,Weight_Bal,Volume_Bal,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index"
            Str = Str & ",add_by,add_branch,ReserveQty) "
            ' Caller text is placed inline as SQL literals. Each ' is doubled, so O'Neil becomes
            ' 'O''Neil' and stays one literal. A Nothing property becomes an empty string instead
            ' of failing on Replace.
            Str &= "SELECT '" & AssetLocationBalance_Index & "'"
            Str &= " ,'" & If(Serial_No, "").Replace("'", "''") & "'"
            Str &= " ,'" & If(Asset_No, "").Replace("'", "''") & "'"
            Str &= " ,'" & If(Str1, "").Replace("'", "''") & "'"
            Str &= " ,'" & If(Str2, "").Replace("'", "''") & "'"
            Str &= " ,'" & If(Str3, "").Replace("'", "''") & "'"
            Str &= " ,'" & If(Str4, "").Replace("'", "''") & "'"
            Str &= " ,'" & If(Str5, "").Replace("'", "''") & "'"
            Str &= " ,'" & If(Description, "").Replace("'", "''") & "'"
            ' The unquoted names here are read from tb_LocationBalance. The literals 1 and 1 fill
            ' Status and Qty_Bal by position, so every row created here starts with Status 1 and
            ' Qty_Bal 1.
            Str &= ",LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,PLot,ItemStatus_Index,1,1,Weight_Bal,Volume_Bal,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index"
            Str &= ",'" & W_Module.WV_UserName.Trim.Replace("'", "''") & "'"
            ' The branch id is numeric, so it goes unquoted; the trailing 0 fills ReserveQty, the
            ' last column of the list.
            Str &= "," & W_Module.WV_Branch_ID & ",0"
            Str &= " FROM tb_LocationBalance"

            ' Only the source key is bound as a parameter. If no tb_LocationBalance row matches,
            ' INSERT ... SELECT adds nothing, yet the method still commits and returns the new
            ' key.
            Str = Str & " WHERE LocationBalance_Index = @LocationBalance_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' A Nothing LocationBalance_Index is sent as an empty string, which selects only
                ' rows whose key is empty.
                .Add(New SqlParameter("@LocationBalance_Index", SqlDbType.VarChar, 13)).Value = If(LocationBalance_Index, "")
            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            EXEC_Command()

            ' After a successful commit the transaction is disposed and the key returned; Finally
            ' still runs disconnectDB.
            trans.Commit()
            trans.Dispose()
            trans = Nothing
            Return AssetLocationBalance_Index
        Catch ex As Exception
            ' A SqlException from Rollback is rethrown only while trans.Connection is set.
            ' SqlTransaction clears Connection once the transaction has ended, and in that case
            ' the original exception is rethrown below.
            Try
                trans.Rollback()
            Catch sqlErr As SqlException
                If Not (trans.Connection Is Nothing) Then
                    Throw sqlErr
                End If
            End Try
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return ""
    End Function

    '-------------------- Update -----------------------------
    Public Sub Update()

        ' Changes only the order links, status and update audit columns of the row named by
        ' AssetLocationBalance_Index. Every value comes from a property, so all of them, including
        ' a SmallDateTime-range update_date, must be set first.
        Dim Str As String = " "
        Try
            Str = " UPDATE tb_AssetLocationBalance SET" _
                                & " Order_Index=@Order_Index," _
                                & "     OrderItem_Index=@OrderItem_Index," _
                                & "     Status=@Status," _
                                & "     update_by=@update_by," _
                                & "     update_date=@update_date," _
                                & "     update_branch=@update_branch " _
                                & "          WHERE     " _
                                & "     AssetLocationBalance_Index = @AssetLocationBalance_Index"

            With SQLServerCommand.Parameters

                .Clear()

                ' The key appears only in the WHERE clause, so a wrong key updates zero rows
                ' without raising an error.
                .Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = _AssetLocationBalance_Index
                .Add(New SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = _Order_Index
                .Add(New SqlParameter("@OrderItem_Index", SqlDbType.VarChar, 13)).Value = _OrderItem_Index
                .Add(New SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch

            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing

            disconnectDB()
        End Try
    End Sub

    '------------------------------------------- UpdateSKU ------------------------------------------
    Public Sub UpdateSKU(ByVal pOrderItem_Index As String, ByVal pSKU_Index_New As String, ByVal pOrder_Index As String)

        ' Moves the balance rows and transaction rows of one order line to a new SKU, matching on
        ' both Order_Index and OrderItem_Index.
        Dim Str As String = " "
        Try
            Str = " UPDATE tb_AssetLocationBalance SET  "

            Str = Str & " SKU_Index=@SKU_Index_New"
            Str = Str & " WHERE Order_Index=@Order_Index AND OrderItem_Index = @OrderItem_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' A Nothing argument becomes an empty string, so the filter then matches only rows
                ' whose key is empty.
                .Add(New SqlParameter("@SKU_Index_New", SqlDbType.VarChar, 13)).Value = If(pSKU_Index_New, "")
                .Add(New SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = If(pOrder_Index, "")
                .Add(New SqlParameter("@OrderItem_Index", SqlDbType.VarChar, 13)).Value = If(pOrderItem_Index, "")
            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()


            ' The same filter and new SKU are applied to tb_AssetTransaction, so the history rows
            ' keep the SKU of their balance row.
            Str = " UPDATE tb_AssetTransaction SET  "

            Str = Str & " SKU_Index=@SKU_Index_New"
            Str = Str & " WHERE Order_Index=@Order_Index AND OrderItem_Index = @OrderItem_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@SKU_Index_New", SqlDbType.VarChar, 13)).Value = If(pSKU_Index_New, "")
                .Add(New SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = If(pOrder_Index, "")
                .Add(New SqlParameter("@OrderItem_Index", SqlDbType.VarChar, 13)).Value = If(pOrderItem_Index, "")
            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing

            disconnectDB()
        End Try
    End Sub

    '-------------------- Update Reserve Qty-----------------------------
    Public Function UpdateReserveQty(ByVal pstrAssetLocationBalance_Index As String) As Boolean

        ' Sets ReserveQty back to 0 on one row. Returns True after the commit, or False when the
        ' update fails and the rollback succeeds.
        Dim Str As String = ""
        connectDB()
        Dim trans As SqlTransaction
        trans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = trans

        Try
            Str = " UPDATE tb_AssetLocationBalance"
            Str &= " Set ReserveQty = 0"
            Str = Str & " WHERE  AssetLocationBalance_Index = @AssetLocationBalance_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' The key is the only input; a key that matches nothing still commits and returns
                ' True.
                .Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = If(pstrAssetLocationBalance_Index, "")
            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
            trans.Commit()

            Return True
        Catch ex As Exception
            Try
                trans.Rollback()
                Return False
            Catch sqlex As SqlException
                If Not (trans.Connection Is Nothing) Then
                    ' This rethrows only when rolling back fails while the transaction is still
                    ' attached to its connection.
                    Throw sqlex
                End If
            End Try

        Finally
            disconnectDB()
        End Try
        Return True
    End Function

    '-------------------- UpdateReserveQty-----------------------------
    Public Function UpdateAssetReserveQty(ByVal objAssetLocationBalance() As tb_AssetLocationBalance) As Boolean

        ' Marks each given row reserved (ReserveQty = 1) and overwrites its Asset_No, all in one
        ' transaction. If any row fails, every row in the array rolls back and False is returned.
        Dim Str As String = ""
        connectDB()
        Dim trans As SqlTransaction
        trans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = trans

        Try
            ' Only AssetLocationBalance_Index and Asset_No are read from each element. An empty
            ' array commits with no change and returns True; a Nothing array throws inside Try and
            ' so returns False after the rollback.
            For Each objALB As tb_AssetLocationBalance In objAssetLocationBalance
                Str = " UPDATE tb_AssetLocationBalance"
                Str &= " Set ReserveQty = 1"
                Str &= ",Asset_No = @Asset_No"
                Str = Str & " WHERE  AssetLocationBalance_Index = @AssetLocationBalance_Index"
                With SQLServerCommand.Parameters
                    ' Parameters are cleared on each pass because the same command object runs
                    ' every element's UPDATE.
                    .Clear()
                    .Add(New SqlParameter("@Asset_No", SqlDbType.VarChar, 50)).Value = If(objALB.Asset_No, "")
                    .Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = If(objALB.AssetLocationBalance_Index, "")
                End With

                SetSQLString = Str
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.Command
                connectDB()
                EXEC_Command()
            Next
            ' The commit happens once, after the loop, so a partial array is never saved.
            trans.Commit()

            Return True
        Catch ex As Exception
            Try
                trans.Rollback()
                Return False
            Catch sqlex As SqlException
                If Not (trans.Connection Is Nothing) Then
                    Throw sqlex
                End If
            End Try

        Finally
            disconnectDB()
        End Try
        Return True
    End Function
    '-------------------- Update -----------------------------
    Public Function UpdateBal(ByVal ptb_AssetLocationBalance() As tb_AssetLocationBalance) As Boolean

        ' Moves each given row to its new location and balance and sets its item status and
        ' Asset_No. It also clears ReserveQty and sets Status to 1, all in one transaction that
        ' returns False after rolling back if any row fails.
        Dim Str As String = ""
        connectDB()
        Dim trans As SqlTransaction
        trans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = trans

        Try
            For Each ptAlb As tb_AssetLocationBalance In ptb_AssetLocationBalance
                With ptAlb
                    Str = " UPDATE tb_AssetLocationBalance Set "
                    Str = Str & " Location_Index = @Location_Index"
                    Str = Str & " ,LocationBalance_Index = @LocationBalance_Index"
                    Str = Str & " ,Asset_No = @Asset_No"
                    Str = Str & " ,ItemStatus_Index = @ItemStatus_Index"
                    Str &= " ,ReserveQty = 0"
                    Str &= " ,Status =1"
                    ' Str1 and Str2 are inlined with ' doubled rather than bound, following the
                    ' same quoting rule as Insert_AssetManagement.
                    Str = Str & " ,Str1 = '" & If(.Str1, "").Replace("'", "''") & "'"
                    Str = Str & " ,Str2 = '" & If(.Str2, "").Replace("'", "''") & "'"
                    Str = Str & " WHERE  AssetLocationBalance_Index = @AssetLocationBalance_Index"
                    SQLServerCommand.Parameters.Clear()
                    SQLServerCommand.Parameters.Add(New SqlParameter("@Location_Index", SqlDbType.VarChar, 13)).Value = If(.Location_Index, "")
                    SQLServerCommand.Parameters.Add(New SqlParameter("@LocationBalance_Index", SqlDbType.VarChar, 13)).Value = If(.LocationBalance_Index, "")
                    SQLServerCommand.Parameters.Add(New SqlParameter("@Asset_No", SqlDbType.VarChar, 50)).Value = If(.Asset_No, "")
                    SQLServerCommand.Parameters.Add(New SqlParameter("@ItemStatus_Index", SqlDbType.VarChar, 13)).Value = If(.ItemStatus_Index, "")
                    ' Nothing values become empty strings, so an element without a key matches
                    ' only rows whose key is empty.
                    SQLServerCommand.Parameters.Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = If(.AssetLocationBalance_Index, "")
                End With

                SetSQLString = Str
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.Command
                connectDB()
                EXEC_Command()
            Next
            trans.Commit()

            Return True
        Catch ex As Exception
            Try
                trans.Rollback()
                Return False
            Catch sqlex As SqlException
                If Not (trans.Connection Is Nothing) Then
                    Throw sqlex
                End If
            End Try

        Finally
            disconnectDB()
        End Try
        Return True
    End Function
    '-------------------- Update -----------------------------
    Public Sub Update_AssetManagement()

        Dim Str As String = " "
        Try
            ' Overwrites the serial, asset number, Str1 to Str5 and description of one row.
            ' update_date comes from the server's Getdate(), and user and branch come from
            ' W_Module.
            Str = " UPDATE tb_AssetLocationBalance SET" _
                                & " Serial_No = @Serial_No," _
                                & "    Asset_No=@Asset_No," _
                                & "    str1=@str1," _
                                & "    str2=@str2," _
                                & "    str3=@str3," _
                                & "    str4=@str4," _
                                & "    str5=@str5," _
                                & "    Description=@Description," _
                                & "    update_by=@update_by," _
                                & "    update_date=Getdate()," _
                                & "    update_branch=@update_branch" _
                                & " WHERE" _
                                & "    AssetLocationBalance_Index = @AssetLocationBalance_Index"


            With SQLServerCommand.Parameters

                .Clear()

                ' These parameters take the property values directly. A Nothing value leaves the
                ' parameter unsupplied, which SQL Server rejects, so every field must be set, even
                ' if only to an empty string.
                .Add(New SqlParameter("@Serial_No", SqlDbType.VarChar, 50)).Value = Serial_No
                .Add(New SqlParameter("@Asset_No", SqlDbType.VarChar, 50)).Value = Asset_No
                .Add(New SqlParameter("@str1", SqlDbType.VarChar, 100)).Value = Str1
                .Add(New SqlParameter("@str2", SqlDbType.VarChar, 100)).Value = Str2
                .Add(New SqlParameter("@str3", SqlDbType.VarChar, 100)).Value = Str3
                .Add(New SqlParameter("@str4", SqlDbType.VarChar, 100)).Value = Str4
                .Add(New SqlParameter("@str5", SqlDbType.VarChar, 100)).Value = Str5
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 255)).Value = Description
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
                ' The row is chosen by the AssetLocationBalance_Index property, which
                ' InsertAssetLocationBal also fills.
                .Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = AssetLocationBalance_Index

            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing

            disconnectDB()
        End Try
    End Sub

    Public Sub DELETE_RESERV_ASSET(ByVal pstrAssetLocationBalance_Index)
        ' Deletes no row: it sets ReserveQty to 0 on one row, as UpdateReserveQty does, but
        ' rethrows the error instead of returning False.
        Dim trans As SqlTransaction
        Dim Str As String = ""
        connectDB()
        trans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = trans
        Try
            Str = " UPDATE tb_AssetLocationBalance SET"
            Str &= " ReserveQty = 0 "
            Str = Str + " WHERE  AssetLocationBalance_Index = @AssetLocationBalance_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' The parameter is untyped, so any non-Nothing argument is passed through as the
                ' value, and Nothing becomes an empty string.
                .Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = If(pstrAssetLocationBalance_Index, "")
            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
            trans.Commit()


        Catch ex As Exception
            Try
                trans.Rollback()
            Catch sqlex As SqlException
                If Not (trans.Connection Is Nothing) Then
                    Throw sqlex
                End If
            End Try
            ' The original exception is rethrown after a successful rollback, so callers see the
            ' update's error.
            Throw ex

        Finally
            disconnectDB()
        End Try
    End Sub

    '-------------------- Delete -----------------------------
    Public Overloads Sub Delete()
        Dim Str As String = ""

        Try
            ' Marks one row by writing -1 to Status_Id; the row stays in the table.
            Str = " UPDATE tb_AssetLocationBalance SET Status_Id=-1 WHERE AssetLocationBalance_Index=@AssetLocationBalance_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@AssetLocationBalance_Index", SqlDbType.VarChar, 13)).Value = If(_AssetLocationBalance_Index, "")
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Removes rows from tb_AssetLocationBalance and then from tb_AssetTransaction using the same
    ''' StrWhere. StrWhere must include the WHERE keyword and name only columns both tables have,
    ''' such as Order_Index; an empty StrWhere deletes every row in both tables.
    ''' </summary>
    Public Overloads Sub DeleteAsset(ByVal StrWhere As String)
        Dim Str As String = ""

        Try
            Str = "  Delete  "
            Str = Str & " From tb_AssetLocationBalance "

            SetSQLString = Str & StrWhere
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

            Str = "  Delete  "
            Str = Str & " From tb_AssetTransaction "

            ' The second DELETE reuses the command with the new text; no parameters are involved,
            ' because StrWhere carries all the filter text.
            SetSQLString = Str & StrWhere
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    '-------------------- Delete -----------------------------
    Public Function Delete_Asset(ByVal pOrder_Index As String, ByVal pOrderItem_Index As String) As Boolean
        ' Removes balance rows by matching Order_Index to the first argument and Serial_No to the
        ' second. Returns True whenever the command runs, even if no row matched, and rethrows on
        ' error.
        Dim Str As String = ""

        Try
            Str = "DELETE FROM tb_AssetLocationBalance "
            Str = Str & " WHERE Order_Index =@Order_Index "
            Str = Str & " AND Serial_No =@Serial_No "
            connectDB()
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = If(pOrder_Index, "")
                ' The second argument is compared with Serial_No as a VarChar of up to 50
                ' characters.
                .Add(New SqlParameter("@Serial_No", SqlDbType.VarChar, 50)).Value = If(pOrderItem_Index, "")
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Returns the config_AssetTransferLocation rows with IsUse = 0 and also leaves them in
    ''' _dataTable, so DataTable returns the same object afterwards.
    ''' </summary>
    Public Function getFieldConfig() As DataTable
        Dim Str As String
        Try
            Str = " SELECT *    FROM   config_AssetTransferLocation " _
                & " WHERE IsUse=0 "
            SetSQLString = Str
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
End Class
