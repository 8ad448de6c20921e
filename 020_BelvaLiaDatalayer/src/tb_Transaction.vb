' Data access for tb_Transaction stock movements and for the daily-balance snapshot tables built
' from them, running on the inherited SQL Server helper. An instance carries one transaction's
' column values as properties for Insert. Reads of tb_Transaction, svar_DailyBalance,
' svar_DailyBalanceBy_Location and svar_LastRecalculate leave their result in the DataTable or
' ScalarOutput property, so a caller runs a method and then reads that property. The query methods
' set the SQL text on the one shared command, connect, execute, rethrow any error and disconnect
' in Finally. Several methods work together in recalculation: finding the dates to redo, netting
' balances, deleting later snapshots and rebuilding the last-recalculation copy.
Imports System
Imports System.Data
Imports System.Text
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer

''' <summary>
''' Inherits the connection, the shared SQLServerCommand and the execution settings from
''' DBType_SQLServer, and every method works through that single command object, so parameters added
''' by one call stay on it until a later call runs Parameters.Clear.
''' </summary>
Public Class tb_Transaction
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Source of the values UpdateData writes. Only the two-argument constructor sets it; with the
    ''' one-argument constructor it stays Nothing.
    ''' </summary>
    Private _objTr As tb_Transaction
#Region "Define Variable"
    ''' <summary>
    ''' Holds the result of the row-returning reads and is replaced on each such call. Insert,
    ''' UpdateData, Delete, DeleteDailyBal and SetLastRecal set it to Nothing in their Finally
    ''' block, so read DataTable right after the query that filled it.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Text of the last scalar result taken from GetScalarOutput. UpdateData's return value also
    ''' lands here when SaveData runs an update.
    ''' </summary>
    Private _scalarOutput As String

    '// Set Default Value

    Private _Transaction_Index As String
    Private _Transaction_Id As String
    Private _Customer_Index As String
    Private _Order_Index As String
    Private _Order_date As Date
    Private _OrderItem_Index As String
    Private _Product_Index As String
    Private _ProductType_Index As String
    Private _DocumentType_Index As String
    Private _Description As String
    Private _ItemDefinition_Index As String
    Private _Sku_Index As String
    Private _Lot_No As String
    Private _PLot As String
    Private _ItemStatus_Index As String
    Private _New_ItemStatus_Index As String
    Private _Process_Id As Integer
    Private _Transation_Date As Date
    Private _Tag_No As String
    Private _From_Location_Index As String
    Private _To_Location_Index As String
    Private _Location_Alias_To As String
    Private _Location_Alias_From As String
    Private _Qty_In As Double
    ''' <summary>
    ''' ItemQty_In, ItemQty_Out and ItemQty_Bal are written to the columns Qty_Item_In, Qty_Item_Out
    ''' and Qty_Item_Bal; the property and column names differ.
    ''' </summary>
    Private _ItemQty_In As Double
    Private _ItemQty_Out As Double
    Private _ItemQty_Bal As Double
    Private _Weight_In As Double
    Private _Volume_In As Double
    Private _Qty_Out As Double
    Private _Weight_Out As Double
    Private _Volume_Out As Double
    Private _Qty_Sku_Bal As Double
    Private _Weight_Sku_Bal As Double
    Private _Volume_Sku_Bal As Double
    Private _Qty_PLot_Bal As Double
    Private _Weight_PLot_Bal As Double
    Private _Volume_PLot_Bal As Double
    Private _Qty_ItemStatus_Bal As Double
    Private _Weight_ItemStatus_Bal As Double
    Private _Volume_ItemStatus_Bal As Double
    Private _Move_Qty As Double
    Private _Qty_Variance As Double
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _Referent_1 As String
    Private _Referent_2 As String
    Private _OrderItem_Price_In As Double
    Private _OrderItem_Price_Out As Double
    Private _OrderItem_Price_Bal As Double
    ''' <summary>
    ''' Insert and UpdateData write none of the tax fields. The tax balances in this class come back
    ''' only as Tax1_Bal to Tax5_Bal columns of the summing queries' DataTable.
    ''' </summary>
    Private _Tax1_In As Double
    Private _Tax2_In As Double
    Private _Tax3_In As Double
    Private _Tax4_In As Double
    Private _Tax5_In As Double
    Private _Tax1_Out As Double
    Private _Tax2_Out As Double
    Private _Tax3_Out As Double
    Private _Tax4_Out As Double
    Private _Tax5_Out As Double
    Private _Tax1_Bal As Double
    Private _Tax2_Bal As Double
    Private _Tax3_Bal As Double
    Private _Tax4_Bal As Double
    Private _Tax5_Bal As Double


    ''' <summary>
    ''' Set once by a constructor and read only by SaveData to choose its branch.
    ''' </summary>
    Private objStatus As enuOperation_Type

#End Region

#Region " Contructor "
    ''' <summary>
    ''' Leaves _objTr as Nothing. That suits Insert, Delete and the query methods, but not an UPDATE
    ''' through SaveData.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.new()
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Stores objTr for UpdateData. The update copies its quantities from objTr, not from this
    ''' instance's own properties.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objTr As tb_Transaction)
        MyBase.new()
        objStatus = Operation_Type
        _objTr = objTr
    End Sub

    ''' <summary>
    ''' ADDNEW through NULL take the values 0 to 4. The later names are aliases with the same
    ''' values, so SaveData treats ListView, C_Operation_Retrieve_By_SQL_Text and Selectforajax
    ''' exactly as SEARCH, C_Operation_Save as ADDNEW and C_Operation_Update as UPDATE.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        ListView = SEARCH
        C_Operation_Retrieve_By_SQL_Text = SEARCH
        Selectforajax = SEARCH
        C_Operation_Save = ADDNEW
        C_Operation_Update = UPDATE
    End Enum
#End Region

#Region "Define Property"

    ''' <summary>
    ''' Read this after a row-returning method. It is Nothing after the write methods that clear it
    ''' in their Finally block.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Value left by the most recent scalar query, or by SaveData after an update.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property Transaction_Index() As String
        Get
            Return _Transaction_Index
        End Get
        Set(ByVal Value As String)
            _Transaction_Index = Value
        End Set
    End Property

    Public Property Transaction_Id() As String
        Get
            Return _Transaction_Id
        End Get
        Set(ByVal Value As String)
            _Transaction_Id = Value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
        End Set
    End Property

    Public Property Order_date() As Date
        Get
            Return _Order_date
        End Get
        Set(ByVal Value As Date)
            _Order_date = Value
        End Set
    End Property

    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal Value As String)
            _OrderItem_Index = Value
        End Set
    End Property

    Public Property Product_Index() As String
        Get
            Return _Product_Index
        End Get
        Set(ByVal Value As String)
            _Product_Index = Value
        End Set
    End Property

    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal Value As String)
            _ProductType_Index = Value
        End Set
    End Property

    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

    Public Property ItemDefinition_Index() As String
        Get
            Return _ItemDefinition_Index
        End Get
        Set(ByVal Value As String)
            _ItemDefinition_Index = Value
        End Set
    End Property

    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
        End Set
    End Property

    Public Property Lot_No() As String
        Get
            Return _Lot_No
        End Get
        Set(ByVal Value As String)
            _Lot_No = Value
        End Set
    End Property

    Public Property PLot() As String
        Get
            Return _PLot
        End Get
        Set(ByVal Value As String)
            _PLot = Value
        End Set
    End Property

    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _ItemStatus_Index = Value
        End Set
    End Property

    Public Property New_ItemStatus_Index() As String
        Get
            Return _New_ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _New_ItemStatus_Index = Value
        End Set
    End Property

    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal Value As Integer)
            _Process_Id = Value
        End Set
    End Property

    ''' <summary>
    ''' Written to the Transation_Date column, which the date-range, same-day and cumulative queries
    ''' below filter on.
    ''' </summary>
    Public Property Transation_Date() As Date
        Get
            Return _Transation_Date
        End Get
        Set(ByVal Value As Date)
            _Transation_Date = Value
        End Set
    End Property

    Public Property Tag_No() As String
        Get
            Return _Tag_No
        End Get
        Set(ByVal Value As String)
            _Tag_No = Value
        End Set
    End Property

    Public Property From_Location_Index() As String
        Get
            Return _From_Location_Index
        End Get
        Set(ByVal Value As String)
            _From_Location_Index = Value
        End Set
    End Property

    Public Property To_Location_Index() As String
        Get
            Return _To_Location_Index
        End Get
        Set(ByVal Value As String)
            _To_Location_Index = Value
        End Set
    End Property

    Public Property Location_Alias_To() As String
        Get
            Return _Location_Alias_To
        End Get
        Set(ByVal Value As String)
            _Location_Alias_To = Value
        End Set
    End Property

    Public Property Location_Alias_From() As String
        Get
            Return _Location_Alias_From
        End Get
        Set(ByVal Value As String)
            _Location_Alias_From = Value
        End Set
    End Property

    Public Property Qty_In() As Double
        Get
            Return _Qty_In
        End Get
        Set(ByVal Value As Double)
            _Qty_In = Value
        End Set
    End Property
    Public Property ItemQty_In() As Double
        Get
            Return _ItemQty_In
        End Get
        Set(ByVal Value As Double)
            _ItemQty_In = Value
        End Set
    End Property
    Public Property ItemQty_Out() As Double
        Get
            Return _ItemQty_Out
        End Get
        Set(ByVal Value As Double)
            _ItemQty_Out = Value
        End Set
    End Property
    Public Property ItemQty_Bal() As Double
        Get
            Return _ItemQty_Bal
        End Get
        Set(ByVal Value As Double)
            _ItemQty_Bal = Value
        End Set
    End Property

    Public Property Weight_In() As Double
        Get
            Return _Weight_In
        End Get
        Set(ByVal Value As Double)
            _Weight_In = Value
        End Set
    End Property

    Public Property Volume_In() As Double
        Get
            Return _Volume_In
        End Get
        Set(ByVal Value As Double)
            _Volume_In = Value
        End Set
    End Property

    Public Property Qty_Out() As Double
        Get
            Return _Qty_Out
        End Get
        Set(ByVal Value As Double)
            _Qty_Out = Value
        End Set
    End Property

    Public Property Weight_Out() As Double
        Get
            Return _Weight_Out
        End Get
        Set(ByVal Value As Double)
            _Weight_Out = Value
        End Set
    End Property

    Public Property Volume_Out() As Double
        Get
            Return _Volume_Out
        End Get
        Set(ByVal Value As Double)
            _Volume_Out = Value
        End Set
    End Property

    Public Property Qty_Sku_Bal() As Double
        Get
            Return _Qty_Sku_Bal
        End Get
        Set(ByVal Value As Double)
            _Qty_Sku_Bal = Value
        End Set
    End Property

    Public Property Weight_Sku_Bal() As Double
        Get
            Return _Weight_Sku_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_Sku_Bal = Value
        End Set
    End Property

    Public Property Volume_Sku_Bal() As Double
        Get
            Return _Volume_Sku_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_Sku_Bal = Value
        End Set
    End Property

    Public Property Qty_PLot_Bal() As Double
        Get
            Return _Qty_PLot_Bal
        End Get
        Set(ByVal Value As Double)
            _Qty_PLot_Bal = Value
        End Set
    End Property

    Public Property Weight_PLot_Bal() As Double
        Get
            Return _Weight_PLot_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_PLot_Bal = Value
        End Set
    End Property

    Public Property Volume_PLot_Bal() As Double
        Get
            Return _Volume_PLot_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_PLot_Bal = Value
        End Set
    End Property

    Public Property Qty_ItemStatus_Bal() As Double
        Get
            Return _Qty_ItemStatus_Bal
        End Get
        Set(ByVal Value As Double)
            _Qty_ItemStatus_Bal = Value
        End Set
    End Property

    Public Property Weight_ItemStatus_Bal() As Double
        Get
            Return _Weight_ItemStatus_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_ItemStatus_Bal = Value
        End Set
    End Property

    Public Property Volume_ItemStatus_Bal() As Double
        Get
            Return _Volume_ItemStatus_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_ItemStatus_Bal = Value
        End Set
    End Property

    Public Property Move_Qty() As Double
        Get
            Return _Move_Qty
        End Get
        Set(ByVal Value As Double)
            _Move_Qty = Value
        End Set
    End Property

    Public Property Qty_Variance() As Double
        Get
            Return _Qty_Variance
        End Get
        Set(ByVal Value As Double)
            _Qty_Variance = Value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Public Property Referent_1() As String
        Get
            Return _Referent_1
        End Get
        Set(ByVal Value As String)
            _Referent_1 = Value
        End Set
    End Property

    Public Property Referent_2() As String
        Get
            Return _Referent_2
        End Get
        Set(ByVal Value As String)
            _Referent_2 = Value
        End Set
    End Property

    Public Property OrderItem_Price_In() As Double
        Get
            Return _OrderItem_Price_In
        End Get
        Set(ByVal Value As Double)
            _OrderItem_Price_In = Value
        End Set
    End Property
    Public Property OrderItem_Price_Out() As Double
        Get
            Return _OrderItem_Price_Out
        End Get
        Set(ByVal Value As Double)
            _OrderItem_Price_Out = Value
        End Set
    End Property
    Public Property OrderItem_Price_Bal() As Double
        Get
            Return _OrderItem_Price_Bal
        End Get
        Set(ByVal Value As Double)
            _OrderItem_Price_Bal = Value
        End Set
    End Property
    Public Property Tax1_In() As Double
        Get
            Return _Tax1_In
        End Get
        Set(ByVal Value As Double)
            _Tax1_In = Value
        End Set
    End Property
    Public Property Tax2_In() As Double
        Get
            Return _Tax2_In
        End Get
        Set(ByVal Value As Double)
            _Tax2_In = Value
        End Set
    End Property
    Public Property Tax3_In() As Double
        Get
            Return _Tax3_In
        End Get
        Set(ByVal Value As Double)
            _Tax3_In = Value
        End Set
    End Property
    Public Property Tax4_In() As Double
        Get
            Return _Tax4_In
        End Get
        Set(ByVal Value As Double)
            _Tax4_In = Value
        End Set
    End Property
    Public Property Tax5_In() As Double
        Get
            Return _Tax5_In
        End Get
        Set(ByVal Value As Double)
            _Tax5_In = Value
        End Set
    End Property
    Public Property Tax1_Out() As Double
        Get
            Return _Tax1_Out
        End Get
        Set(ByVal Value As Double)
            _Tax1_Out = Value
        End Set
    End Property
    Public Property Tax2_Out() As Double
        Get
            Return _Tax2_Out
        End Get
        Set(ByVal Value As Double)
            _Tax2_Out = Value
        End Set
    End Property
    Public Property Tax3_Out() As Double
        Get
            Return _Tax3_Out
        End Get
        Set(ByVal Value As Double)
            _Tax3_Out = Value
        End Set
    End Property
    Public Property Tax4_Out() As Double
        Get
            Return _Tax4_Out
        End Get
        Set(ByVal Value As Double)
            _Tax4_Out = Value
        End Set
    End Property
    Public Property Tax5_Out() As Double
        Get
            Return _Tax5_Out
        End Get
        Set(ByVal Value As Double)
            _Tax5_Out = Value
        End Set
    End Property
    Public Property Tax1_Bal() As Double
        Get
            Return _Tax1_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax1_Bal = Value
        End Set
    End Property
    Public Property Tax2_Bal() As Double
        Get
            Return _Tax2_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax2_Bal = Value
        End Set
    End Property
    Public Property Tax3_Bal() As Double
        Get
            Return _Tax3_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax3_Bal = Value
        End Set
    End Property
    Public Property Tax4_Bal() As Double
        Get
            Return _Tax4_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax4_Bal = Value
        End Set
    End Property
    Public Property Tax5_Bal() As Double
        Get
            Return _Tax5_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax5_Bal = Value
        End Set
    End Property
#End Region

#Region " Method "
    ''' <summary>
    ''' Only UPDATE does work here: it runs UpdateData and returns the updated Transaction_Index.
    ''' ADDNEW, DELETE, SEARCH and NULL fall through to Return True, which the String return type
    ''' turns into the text True. Rows are written and marked deleted by the separate Insert and
    ''' Delete methods.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                Case enuOperation_Type.UPDATE
                    _scalarOutput = UpdateData()
                    ' UpdateData returns _objTr.Transaction_Index, so empty text comes back only
                    ' when that index was empty or Nothing. In Visual Basic, Nothing <> "" is
                    ' False.
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    End If
                    Return ""
                Case enuOperation_Type.DELETE
            End Select
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Finds the date a daily-balance report should start from. It reads the last-recalculation
    ''' table first and reads svar_DailyBalance only when that yields nothing. With no customer it
    ''' takes the earliest date across all customers; with a customer, that customer's latest. A
    ''' found value passes through CDate and back to the String return type, so the text follows the
    ''' current culture's date format. Empty text means neither table had a date.
    ''' </summary>
    Public Function GetReportDataDailyBalance(ByVal pstrCustomer_Index As String) As String
        Dim sql As String = ""
        ' connectDB runs before Try here and in most methods below, so a failure while connecting
        ' is thrown without reaching the Finally's disconnectDB.
        connectDB()
        Try
            '*** Get Date Max
            If pstrCustomer_Index = "" Then
                sql = " SELECT Min(add_Date) as add_Date"
                sql = sql & " FROM svar_LastRecalculate "
            Else
                sql = " SELECT max(add_Date) as add_date"
                sql = sql & " FROM svar_LastRecalculate "
                sql = sql & " WHERE Customer_Index =@Customer_Index  "
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = pstrCustomer_Index
                End With
            End If
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' A date returns at once. MIN or MAX over no rows is NULL, and the empty and Nothing
            ' cases fall through to the second query.
            Select Case _scalarOutput
                Case Nothing
                Case ""
                Case Else
                    Return CDate(_scalarOutput)
            End Select
            '*** Get Date Max
            If pstrCustomer_Index = "" Then
                sql = " SELECT Min(add_Date) as add_Date"
                sql = sql & " FROM svar_DailyBalance "
            Else
                sql = " SELECT Max(add_Date) as add_Date"
                sql = sql & " FROM svar_DailyBalance "
                sql = sql & " WHERE Customer_Index =@Customer_Index  "
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = pstrCustomer_Index
                End With
            End If
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' Both empty cases return empty text; a date is converted to text as in the first
            ' step.
            Select Case _scalarOutput
                Case Nothing
                    Return ""
                Case ""
                    Return ""
                Case Else
                    Return CDate(_scalarOutput)
            End Select

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Lists customers whose status_id is not -1, ordered by Customer_Index. StrWhere is appended
    ''' as raw SQL right after and 1=1, so it must be empty or start with an and clause. This method
    ''' sets and clears no parameters.
    ''' </summary>
    Public Sub GetCustomer(ByVal StrWhere As String)
        Dim sql As String = " "
        Try

            sql = " SELECT ms_Customer.Customer_Index, "
            sql &= " ms_Customer.Customer_Id, "
            sql &= " ms_Customer.Customer_Name"
            sql &= " FROM ms_Customer "
            sql &= " WHERE  ms_Customer.status_id <> -1 and 1=1  "
            SetSQLString = sql & StrWhere & " ORDER BY ms_Customer.Customer_Index "
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Sub GetAllAsDataTable(ByVal Transaction_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT     * ")
            sql.Append(" FROM tb_Transaction ")
            sql.Append(" WHERE      Transaction_Index = @Transaction_Index")
            With SQLServerCommand.Parameters
                .Clear()
                ' If(value, "") sends empty text instead of Nothing, so a missing key searches for
                ' an empty Transaction_Index. The queries below use the same substitution.
                .Add("@Transaction_Index", SqlDbType.VarChar).Value = If(Transaction_Index, "")
            End With
            SetSQLString = sql.ToString
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Fills DataTable with each distinct Transation_Date, in ascending order, for Process_Id 1 or
    ''' 2 within the range, optionally for one customer. The end bound gets ' 23:59' appended in
    ''' SQL, and Insert writes Transation_Date as SmallDateTime, which keeps only minutes, so a
    ''' date-only end string covers that whole day. The end argument is expected to carry no time
    ''' part.
    ''' </summary>
    Public Sub selectAllTransactionDate(ByVal BeginTransaction_Date As String, ByVal EndTransaction_Date As String, ByVal Customer_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append("  SELECT    Transation_Date  as  Transation_Date")
            sql.Append("  FROM        tb_Transaction")
            sql.Append("  WHERE        Transation_Date BETWEEN  @BeginTransaction_Date AND @EndTransaction_Date + ' 23:59'")
            sql.Append(" and Process_id in (1,2) ")
            With SQLServerCommand.Parameters
                .Clear()
                ' Both bounds travel as varchar, and SQL Server converts them when it compares
                ' them with the column, so their text must be in a format the server's date
                ' settings accept.
                .Add("@BeginTransaction_Date", SqlDbType.VarChar).Value = If(BeginTransaction_Date, "")
                .Add("@EndTransaction_Date", SqlDbType.VarChar).Value = If(EndTransaction_Date, "")
            End With
            ' The customer filter must be appended before the GROUP BY below. Its parameter is
            ' added after the Clear, so it survives alongside the two dates.
            If Customer_Index <> "" Then
                sql.Append(" and Customer_Index=@Customer_Index")
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            End If
            ' Grouping on the full timestamp gives one row per distinct value. Rows at different
            ' minutes of the same day stay as separate rows.
            sql.Append("  GROUP By Transation_Date ")
            sql.Append("  Order by    Transation_Date asc")
            SetSQLString = sql.ToString
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Counts every tb_Transaction row in the date range into ScalarOutput, with no Process_Id or
    ''' customer filter. The end bound follows the same ' 23:59' end-of-day rule as
    ''' selectAllTransactionDate.
    ''' </summary>
    Public Sub selectCountProgress(ByVal BeginTransaction_Date As String, ByVal EndTransaction_Date As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append("  SELECT     Count(*) ")
            sql.Append("  FROM        tb_Transaction")
            sql.Append("  WHERE        Transation_Date BETWEEN  @BeginTransaction_Date AND @EndTransaction_Date + ' 23:59'")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@BeginTransaction_Date", SqlDbType.VarChar).Value = If(BeginTransaction_Date, "")
                .Add("@EndTransaction_Date", SqlDbType.VarChar).Value = If(EndTransaction_Date, "")
            End With
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same query as selectAllTransactionDate except that the end bound is extended with '
    ''' 23:59:00'. Given minute-precision dates, both forms reach the last minute of the end day.
    ''' </summary>
    Public Sub selectAllDateBeforReCal(ByVal BeginTransaction_Date As String, ByVal EndTransaction_Date As String, ByVal Customer_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append("  SELECT       Transation_Date   as Transation_Date ")
            sql.Append("  FROM         tb_Transaction ")
            sql.Append("  WHERE        Transation_Date BETWEEN  @BeginTransaction_Date AND @EndTransaction_Date + ' 23:59:00' ")
            sql.Append(" AND Process_id in (1,2) ")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@BeginTransaction_Date", SqlDbType.VarChar).Value = If(BeginTransaction_Date, "")
                .Add("@EndTransaction_Date", SqlDbType.VarChar).Value = If(EndTransaction_Date, "")
            End With
            If Customer_Index <> "" Then
                sql.Append(" and Customer_Index=@Customer_Index")
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            End If
            sql.Append("  Group by    Transation_Date ")
            sql.Append("  Order by    Transation_Date asc")
            SetSQLString = sql.ToString
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads every Process_Id 1 or 2 row whose Transation_Date equals the converted text exactly,
    ''' optionally for one customer. A date-only string therefore matches only rows stored at
    ''' midnight. Ordering by customer, then SKU, then Transaction_Index lets a caller walk the rows
    ''' one SKU at a time in key order.
    ''' </summary>
    Public Sub selectAllItemDateNowFromTransaction(ByVal Transaction_Date As String, ByVal Customer_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT     * FROM tb_Transaction ")
            sql.Append(" WHERE  Transation_Date =  convert(DateTime,@Transaction_Date)")
            sql.Append(" and Process_id in (1,2) ")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Transaction_Date", SqlDbType.VarChar).Value = If(Transaction_Date, "")
            End With
            If Customer_Index <> "" Then
                sql.Append(" and Customer_Index=@Customer_Index")
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            End If
            sql.Append(" Order by Customer_Index,Sku_Index,Transaction_Index")
            SetSQLString = sql.ToString
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' For one customer and SKU, nets the Process_Id 1 or 2 rows at exactly this Transation_Date
    ''' whose Transaction_Index sorts below the given one. The result is what that date held before
    ''' the given transaction, covering price, item quantity, quantity, weight, volume and the five
    ''' taxes. With no earlier row, DataTable is empty rather than a row of zeros.
    ''' </summary>
    Public Sub selectGruoptemDateNowFromTransaction(ByVal Customer_Index As String, ByVal Sku_Index As String, ByVal Transaction_Date As String, ByVal Transaction_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            ' Each balance is SUM(in) minus SUM(out) over the matched rows. For example, ins of 10
            ' and 5 with an out of 3 give Sku_QtyBal 12.
            sql.Append(" SELECT 	SUM(OrderItem_Price_In)-SUM(OrderItem_Price_Out) AS OrderItem_Price_Bal,SUM(Qty_Item_In)-SUM(Qty_Item_Out) AS Qty_Item_Bal,SUM(Qty_In)-SUM(Qty_Out) AS Sku_QtyBal,SUM(Weight_In)-SUM(Weight_Out) AS Sku_WeightBal,SUM(Volume_In)-SUM(Volume_Out)  AS Sku_VolumeBal ,Customer_Index,Sku_Index     ")
            sql.Append("  	    ,SUM(Tax1_In)-SUM(Tax1_Out) AS Tax1_Bal,SUM(Tax2_In)-SUM(Tax2_Out) AS Tax2_Bal,SUM(Tax3_In)-SUM(Tax3_Out) AS Tax3_Bal,SUM(Tax4_In)-SUM(Tax4_Out) AS Tax4_Bal,SUM(Tax5_In)-SUM(Tax5_Out) AS Tax5_Bal")
            sql.Append(" FROM tb_Transaction ")
            sql.Append(" WHERE Sku_Index =@Sku_Index AND  Customer_Index =  @Customer_Index" & " AND  Transation_Date  =  convert(DateTime,@Transaction_Date) AND Transaction_Index < @Transaction_Index")
            sql.Append(" and Process_id in (1,2) ")
            sql.Append(" GROUP By Customer_Index,Sku_Index")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Sku_Index", SqlDbType.VarChar).Value = If(Sku_Index, "")
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(Customer_Index, "")
                .Add("@Transaction_Date", SqlDbType.VarChar).Value = If(Transaction_Date, "")
                .Add("@Transaction_Index", SqlDbType.VarChar).Value = If(Transaction_Index, "")
            End With
            SetSQLString = sql.ToString
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Cumulative balances for one customer and SKU over every row up to and including the given
    ''' Transation_Date, each computed as SUM(in) minus SUM(out). Unlike the same-day query it has
    ''' no Process_Id filter, no price balance and no Transaction_Index bound. No matching rows
    ''' gives an empty DataTable.
    ''' </summary>
    Public Sub selectAllItemDateFromTransaction(ByVal Customer_Index As String, ByVal Sku_Index As String, ByVal Transaction_Date As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT 		SUM(Qty_Item_In)-SUM(Qty_Item_Out) AS Qty_Item_Bal,SUM(Qty_In)-SUM(Qty_Out) AS Sku_QtyBal,SUM(Weight_In)-SUM(Weight_Out) AS Sku_WeightBal,SUM(Volume_In)-SUM(Volume_Out)  AS Sku_VolumeBal ,Customer_Index,Sku_Index     ")
            sql.Append("  	    ,SUM(Tax1_In)-SUM(Tax1_Out) AS Tax1_Bal,SUM(Tax2_In)-SUM(Tax2_Out) AS Tax2_Bal,SUM(Tax3_In)-SUM(Tax3_Out) AS Tax3_Bal,SUM(Tax4_In)-SUM(Tax4_Out) AS Tax4_Bal,SUM(Tax5_In)-SUM(Tax5_Out) AS Tax5_Bal")
            sql.Append(" FROM tb_Transaction ")
            sql.Append(" WHERE Sku_Index =@Sku_Index AND  Customer_Index =  @Customer_Index" & " AND ")
            sql.Append("       Transation_Date  <=  convert(DateTime,@Transaction_Date)")
            sql.Append(" GROUP By Customer_Index,Sku_Index")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Sku_Index", SqlDbType.VarChar).Value = If(Sku_Index, "")
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(Customer_Index, "")
                .Add("@Transaction_Date", SqlDbType.VarChar).Value = If(Transaction_Date, "")
            End With
            SetSQLString = sql.ToString
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Puts into ScalarOutput the earliest svar_DailyBalance date on or after the given date. That
    ''' is the first snapshot DeleteDailyBal would remove when called with the same date. If no such
    ''' snapshot exists, the MIN is NULL.
    ''' </summary>
    Public Sub selectMinDateBeforRecal(ByVal Transaction_Date As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append("  select   Min(add_date) AS DailyBal_Date")
            sql.Append(" from svar_DailyBalance  ")
            sql.Append(" where add_date >=  convert(DateTime,@Transaction_Date)")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Transaction_Date", SqlDbType.VarChar).Value = If(Transaction_Date, "")
            End With
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Earliest Transation_Date overall or for one customer, into ScalarOutput. Parameters are
    ''' cleared only when a customer is given, because the unfiltered query has no placeholders.
    ''' </summary>
    Public Sub selectMinDateTransacTion(ByVal Customer_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT Min(Transation_Date) AS MinDate FROM tb_transaction")
            If Customer_Index <> "" Then
                sql.Append(" WHERE Customer_Index=@Customer_Index")
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                End With
            End If
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Latest Transation_Date overall or for one customer. Only the scalar is kept, so the column
    ''' alias is never read.
    ''' </summary>
    Public Sub selectMaxDateTransacTion(ByVal pstrCustomer_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT Max(Transation_Date) AS ManDate FROM tb_transaction")
            If pstrCustomer_Index <> "" Then
                sql.Append(" WHERE Customer_Index=@Customer_Index")
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = pstrCustomer_Index
                End With
            End If
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Latest svar_DailyBalance date across all customers, with no parameters.
    ''' selectMaxDateDailyBalance with an empty customer runs the same query.
    ''' </summary>
    Public Sub selectDateLastRecal()
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT Max(add_date) AS ManDate FROM svar_DailyBalance")
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Latest snapshot date in svar_DailyBalance, optionally for one customer, into ScalarOutput.
    ''' </summary>
    Public Sub selectMaxDateDailyBalance(ByVal Customer_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT Max(add_date) AS MaxDate FROM svar_DailyBalance")
            If Customer_Index <> "" Then
                sql.Append(" WHERE Customer_Index=@Customer_Index")
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                End With
            End If
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Latest svar_DailyBalanceBy_Location date. Both branches select the same column; the customer
    ''' branch only adds the filter and its parameter.
    ''' </summary>
    Public Sub selectDateLastRecalculate_Location(ByVal Customer_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            If Customer_Index <> "" Then
                sql.Append(" SELECT Max(add_date)  AS MaxDate FROM svar_DailyBalanceBy_Location")
                sql.Append(" WHERE Customer_Index=@Customer_Index")
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                End With
            Else
                sql.Append(" SELECT Max(add_date)  AS MaxDate FROM svar_DailyBalanceBy_Location")
            End If
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' With a customer, takes that customer's latest svar_LastRecalculate date and, when that is
    ''' empty, falls back to the customer's latest svar_DailyBalance date. Without a customer, it
    ''' takes the earliest svar_LastRecalculate date across all customers, aliased MaxDate, and has
    ''' no fallback. The result is in ScalarOutput.
    ''' </summary>
    Public Sub selectDateLastRecalculate(ByVal Customer_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            If Customer_Index <> "" Then
                sql.Append(" SELECT Max(add_date)  AS MaxDate FROM svar_LastRecalculate")
                sql.Append(" WHERE Customer_Index=@Customer_Index")
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                End With
                SetSQLString = sql.ToString
                SetCommandType = enuCommandType.TEXT
                SetEXEC_TYPE = EXEC.Scalar
                EXEC_Command()
                _scalarOutput = GetScalarOutput

                ' A Nothing string equals "" in Visual Basic, so a NULL result also triggers the
                ' fallback. The second query reuses @Customer_Index already on the command;
                ' clearing the parameters before it would drop that value.
                If _scalarOutput = "" Then
                    sql.Remove(0, sql.Length)
                    sql.Append(" SELECT Max(add_date)  AS MaxDate FROM svar_DailyBalance")
                    sql.Append(" WHERE Customer_Index=@Customer_Index")
                    SetSQLString = sql.ToString
                    SetCommandType = enuCommandType.TEXT
                    SetEXEC_TYPE = EXEC.Scalar
                    EXEC_Command()
                    _scalarOutput = GetScalarOutput
                End If

            Else
                sql.Append(" SELECT Min(add_date)  AS MaxDate FROM svar_LastRecalculate")
                SetSQLString = sql.ToString
                SetCommandType = enuCommandType.TEXT
                SetEXEC_TYPE = EXEC.Scalar
                EXEC_Command()
                _scalarOutput = GetScalarOutput
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads every svar_DailyBalance row for the exact customer, SKU, order and order item, across
    ''' all snapshot dates. Nothing arguments are sent as empty text.
    ''' </summary>
    Public Sub selectItemFromDailyBalance(ByVal Customer_Index As String, ByVal Sku_Index As String, ByVal Order_Index As String, ByVal OrderItem_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT *   FROM svar_DailyBalance ")
            sql.Append(" WHERE Sku_Index =@Sku_Index AND Order_Index =  @Order_Index AND OrderItem_Index =  @OrderItem_Index AND Customer_Index =  @Customer_Index")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Sku_Index", SqlDbType.VarChar).Value = If(Sku_Index, "")
                .Add("@Order_Index", SqlDbType.VarChar).Value = If(Order_Index, "")
                .Add("@OrderItem_Index", SqlDbType.VarChar).Value = If(OrderItem_Index, "")
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(Customer_Index, "")
            End With
            SetSQLString = sql.ToString
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Nets the snapshot Sum_* columns and taxes as SUM(in) minus SUM(out) over every
    ''' svar_DailyBalance row for the customer and SKU, across all dates. It reflects only what the
    ''' snapshots hold, not tb_Transaction. No rows gives an empty DataTable.
    ''' </summary>
    Public Sub selectSumSkuDailyBalance(ByVal Customer_Index As String, ByVal Sku_Index As String)
        Dim sql As New StringBuilder
        connectDB()
        Try
            sql.Append(" SELECT 	SUM(Sum_PriceIn)-SUM(Sum_PriceOut) AS Sum_PriceBal,SUM(Sum_ItemQtyIn)-SUM(Sum_ItemQtyOut) AS Sum_ItemQtyBal,SUM(Sum_QtyIn)-SUM(Sum_QtyOut) AS Sku_QtyBal,SUM(Sum_WeightIn)-SUM(Sum_WeightOut) AS Sku_WeightBal,SUM(Sum_VolumeIn)-SUM(Sum_VolumeOut)  AS Sku_VolumeBal ,Customer_Index,Sku_Index     ")
            sql.Append("  	    ,SUM(Tax1_In)-SUM(Tax1_Out) AS Tax1_Bal,SUM(Tax2_In)-SUM(Tax2_Out) AS Tax2_Bal,SUM(Tax3_In)-SUM(Tax3_Out) AS Tax3_Bal,SUM(Tax4_In)-SUM(Tax4_Out) AS Tax4_Bal,SUM(Tax5_In)-SUM(Tax5_Out) AS Tax5_Bal")
            sql.Append(" FROM svar_DailyBalance ")
            sql.Append(" WHERE Sku_Index =@Sku_Index AND  Customer_Index =  @Customer_Index")
            sql.Append(" GROUP By Customer_Index,Sku_Index ")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Sku_Index", SqlDbType.VarChar).Value = If(Sku_Index, "")
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(Customer_Index, "")
            End With
            SetSQLString = sql.ToString
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Writes this instance's fields as one new tb_Transaction row. String fields are sent as they
    ''' are, without the If(value, "") substitution the queries use. An unset Date field holds
    ''' Date's default value, which lies below the SmallDateTime range, so Order_date,
    ''' Transation_Date, add_date and update_date must all be set first.
    ''' </summary>
    Public Sub Insert()
        Dim sql As String = " "
        Try
            sql = " INSERT INTO tb_Transaction(Transaction_Index,Transaction_Id,Customer_Index,Order_Index,Order_date,OrderItem_Index,Product_Index,ProductType_Index,DocumentType_Index,Description,ItemDefinition_Index,Sku_Index,Lot_No,PLot,ItemStatus_Index,New_ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Location_Alias_To,Location_Alias_From,Qty_In,Weight_In,Volume_In,Qty_Out,Weight_Out,Volume_Out,Qty_Sku_Bal,Weight_Sku_Bal,Volume_Sku_Bal,Qty_PLot_Bal,Weight_PLot_Bal,Volume_PLot_Bal,Qty_ItemStatus_Bal,Weight_ItemStatus_Bal,Volume_ItemStatus_Bal,Move_Qty,Qty_Variance,add_by,add_date,add_branch,update_by,update_date,update_branch,Referent_1,Referent_2,Qty_Item_In,Qty_Item_Out,Qty_Item_Bal,OrderItem_Price_In,OrderItem_Price_Out,OrderItem_Price_Bal)" & _
              "       VALUES(@Transaction_Index,@Transaction_Id,@Customer_Index,@Order_Index,@Order_date,@OrderItem_Index,@Product_Index,@ProductType_Index,@DocumentType_Index,@Description,@ItemDefinition_Index,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@New_ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Location_Alias_To,@Location_Alias_From,@Qty_In,@Weight_In,@Volume_In,@Qty_Out,@Weight_Out,@Volume_Out,@Qty_Sku_Bal,@Weight_Sku_Bal,@Volume_Sku_Bal,@Qty_PLot_Bal,@Weight_PLot_Bal,@Volume_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_ItemStatus_Bal,@Volume_ItemStatus_Bal,@Move_Qty,@Qty_Variance,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@Referent_1,@Referent_2,@Qty_Item_In,@Qty_Item_Out,@Qty_Item_Bal,@OrderItem_Price_In,@OrderItem_Price_Out,@OrderItem_Price_Bal)"

            With SQLServerCommand
                .Parameters.Clear()
                ' Each Size caps the text sent for its value, so a longer string is cut to that
                ' length rather than rejected.
                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = _Transaction_Index
                .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 50).Value = _Transaction_Id
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _Order_Index
                .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 16).Value = _Order_date
                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = _OrderItem_Index
                .Parameters.Add("@Product_Index", SqlDbType.VarChar, 13).Value = _Product_Index
                .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _ProductType_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                .Parameters.Add("@Description", SqlDbType.NVarChar, 100).Value = _Description
                .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 13).Value = _ItemDefinition_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = _Sku_Index
                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = _Lot_No
                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = _PLot
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _ItemStatus_Index
                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = _New_ItemStatus_Index
                ' The date-range and same-day queries select only Process_Id 1 or 2, so rows with
                ' other values do not enter those results.
                .Parameters.Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
                .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 16).Value = _Transation_Date
                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = _Tag_No
                .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 50).Value = _From_Location_Index
                .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 50).Value = _To_Location_Index
                .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = _Location_Alias_To
                .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = _Location_Alias_From
                .Parameters.Add("@Qty_In", SqlDbType.Float, 15).Value = _Qty_In
                .Parameters.Add("@Weight_In", SqlDbType.Float, 15).Value = _Weight_In
                .Parameters.Add("@Volume_In", SqlDbType.Float, 15).Value = _Volume_In
                .Parameters.Add("@Qty_Out", SqlDbType.Float, 15).Value = _Qty_Out
                .Parameters.Add("@Weight_Out", SqlDbType.Float, 15).Value = _Weight_Out
                .Parameters.Add("@Volume_Out", SqlDbType.Float, 15).Value = _Volume_Out
                .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 15).Value = _Qty_Sku_Bal
                .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 15).Value = _Weight_Sku_Bal
                .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 15).Value = _Volume_Sku_Bal
                .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 15).Value = _Qty_PLot_Bal
                .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 15).Value = _Weight_PLot_Bal
                .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 15).Value = _Volume_PLot_Bal
                .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 15).Value = _Qty_ItemStatus_Bal
                .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 15).Value = _Weight_ItemStatus_Bal
                .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 15).Value = _Volume_ItemStatus_Bal
                .Parameters.Add("@Move_Qty", SqlDbType.Float, 15).Value = _Move_Qty
                .Parameters.Add("@Qty_Variance", SqlDbType.Float, 15).Value = _Qty_Variance
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Parameters.Add("@Referent_1", SqlDbType.VarChar, 100).Value = _Referent_1
                .Parameters.Add("@Referent_2", SqlDbType.VarChar, 100).Value = _Referent_2
                .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 15).Value = _ItemQty_In
                .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 15).Value = _ItemQty_Out
                .Parameters.Add("@Qty_Item_Bal", SqlDbType.Float, 15).Value = _ItemQty_Bal
                .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 15).Value = _OrderItem_Price_In
                .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 15).Value = _OrderItem_Price_Out
                .Parameters.Add("@OrderItem_Price_Bal", SqlDbType.Float, 15).Value = _OrderItem_Price_Bal
            End With

            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Rewrites the in, out and SKU-balance quantity, weight, volume, item-quantity and price
    ''' columns of the row keyed by _objTr.Transaction_Index, and returns that key. The PLot and
    ''' ItemStatus balances, dates and user fields keep their stored values. It requires the
    ''' two-argument constructor, since every value is read from _objTr.
    ''' </summary>
    Private Function UpdateData() As String
        Dim sql As New StringBuilder
        connectDB()
        ' ADO.NET will not run a command on a connection with an open local transaction unless the
        ' command's Transaction is set, so the command is attached here before EXEC_Command.
        Dim trans As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = trans
        Try
            sql.Append(" UPDATE tb_Transaction")
            ' Setting Transaction_Index to the same value it is matched on leaves the key
            ' unchanged.
            sql.Append(" SET Transaction_Index=@Transaction_Index,")
            sql.Append("     Qty_In=@Qty_In,")
            sql.Append("     Weight_In=@Weight_In,")
            sql.Append("     Volume_In=@Volume_In,")
            sql.Append("     Qty_Out=@Qty_Out,")
            sql.Append("     Qty_Item_In=@Qty_Item_In,")
            sql.Append("     Qty_Item_Out=@Qty_Item_Out,")
            sql.Append("     Qty_Item_Bal=@Qty_Item_Bal,")
            sql.Append("     OrderItem_Price_In=@OrderItem_Price_In,")
            sql.Append("     OrderItem_Price_Out=@OrderItem_Price_Out,")
            sql.Append("     OrderItem_Price_Bal=@OrderItem_Price_Bal,")
            sql.Append("     Weight_Out=@Weight_Out,")
            sql.Append("     Volume_Out=@Volume_Out,")
            sql.Append("     Qty_Sku_Bal=@Qty_Sku_Bal,")
            sql.Append("     Weight_Sku_Bal=@Weight_Sku_Bal,")
            sql.Append("     Volume_Sku_Bal=@Volume_Sku_Bal")
            sql.Append("           WHERE          Transaction_Index = @Transaction_Index")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = _objTr.Transaction_Index
                .Parameters.Add("@Qty_In", SqlDbType.Float, 15).Value = _objTr.Qty_In
                .Parameters.Add("@Weight_In", SqlDbType.Float, 15).Value = _objTr.Weight_In
                .Parameters.Add("@Volume_In", SqlDbType.Float, 15).Value = _objTr.Volume_In
                .Parameters.Add("@Qty_Out", SqlDbType.Float, 15).Value = _objTr.Qty_Out
                .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 15).Value = _objTr.ItemQty_In
                .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 15).Value = _objTr.ItemQty_Out
                .Parameters.Add("@Qty_Item_Bal", SqlDbType.Float, 15).Value = _objTr.ItemQty_Bal
                .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 15).Value = _objTr.OrderItem_Price_In
                .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 15).Value = _objTr.OrderItem_Price_Out
                .Parameters.Add("@OrderItem_Price_Bal", SqlDbType.Float, 15).Value = _objTr.OrderItem_Price_Bal
                .Parameters.Add("@Weight_Out", SqlDbType.Float, 15).Value = _objTr.Weight_Out
                .Parameters.Add("@Volume_Out", SqlDbType.Float, 15).Value = _objTr.Volume_Out
                .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 15).Value = _objTr.Qty_Sku_Bal
                .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 15).Value = _objTr.Weight_Sku_Bal
                .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 15).Value = _objTr.Volume_Sku_Bal
            End With

            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            ' Commit is reached only after the UPDATE succeeds. On an exception the code rethrows
            ' without committing, and disconnectDB still runs.
            trans.Commit()
            Return _objTr.Transaction_Index
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Recomputes Current_Qty, Current_Weight and Current_Volume for every ms_Location row from
    ''' that location's positive tb_LocationBalance values, using 0 when there are none. Each
    ''' measure is filtered on its own: balances of 5, -2 and 3 give Current_Qty 8. A row with
    ''' positive quantity but zero weight adds to the quantity only.
    ''' </summary>
    Public Sub UPDATEBAL_MSLOCATION()
        Dim sql As String = ""
        Try
            sql = " UPDATE ms_Location "
            sql &= "  set ms_Location.Current_Qty = (select isnull(sum(LB.Qty_Bal),0)    from tb_LocationBalance LB where ms_Location.Location_Index = LB.Location_Index  and isnull((LB.Qty_Bal),0)   > 0)"
            sql &= "      ,ms_Location.Current_Weight = (select isnull(sum(LB.Weight_Bal),0) from tb_LocationBalance LB where ms_Location.Location_Index = LB.Location_Index  and isnull((LB.Weight_Bal),0)   > 0 )"
            sql &= "      ,ms_Location.Current_Volume = (select isnull(sum(LB.Volume_Bal),0) from tb_LocationBalance LB where ms_Location.Location_Index = LB.Location_Index  and isnull((LB.Volume_Bal),0)   > 0 )"
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Marks the row with this instance's Transaction_Index by setting Status_Id to -1 rather than
    ''' removing it. The tb_Transaction reads in this class do not filter on Status_Id.
    ''' </summary>
    Public Sub Delete()
        Dim sql As String = ""
        Try
            sql = " UPDATE tb_Transaction SET Status_Id=-1 WHERE Transaction_Index=@Transaction_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Transaction_Index", SqlDbType.VarChar).Value = If(_Transaction_Index, "")
            End With
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Removes svar_DailyBalance rows dated on or after the given date, for one customer or for
    ''' all. The &gt;= comparison removes the given day's snapshot too, whereas SetLastRecal deletes
    ''' only later ones. svar_DailyBalanceBy_Location is left as it is.
    ''' </summary>
    Public Sub DeleteDailyBal(ByVal add_date As String, ByVal Customer_Index As String)
        Dim sql As String = ""
        Try
            sql = " Delete svar_DailyBalance " _
                                    & "WHERE  add_date >=  convert(DateTime,@add_date)"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@add_date", SqlDbType.VarChar).Value = If(add_date, "")
            End With
            If Customer_Index <> "" Then
                sql &= " and Customer_Index=@Customer_Index"
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            End If
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' In one batch inside a transaction, deletes snapshots after add_date from svar_DailyBalance
    ''' and svar_DailyBalanceBy_Location. It then refills svar_LastReCalculate with the
    ''' svar_DailyBalance rows at the latest remaining date. Without a customer every customer is
    ''' covered; with one, each step is limited to that customer.
    ''' </summary>
    Public Sub SetLastRecal(ByVal add_date As Date, ByVal Customer_Index As String)

        Dim sql As New StringBuilder
        Try
            connectDB()
            ' The transaction is begun on the shared connection after connectDB and attached to
            ' the command, so all four statements commit together at trans.Commit.
            Dim trans As SqlTransaction = Connection.BeginTransaction()
            SQLServerCommand.Transaction = trans

            If Customer_Index = "" Then
                ''ทำเฉพาะส่วนที่ Recal
                '*** Dailt Balance
                sql.Append(" Delete svar_DailyBalance  ")
                ' The strict > comparison keeps the snapshot of the add_date day itself.
                sql.Append(" WHERE add_date > @add_Date ")
                '*** Dailt Balance By Location
                sql.Append(" Delete svar_DailyBalanceBy_Location  ")
                sql.Append(" WHERE add_date > @add_Date ")
                '*** Last ReCal
                sql.Append(" Delete 	svar_LastReCalculate ")
                ' The copy runs after the deletes in the same batch, so the latest date is taken
                ' from what remains. With snapshots for days D to D+3 and add_date D, the deletes
                ' leave D as the latest, and LastReCalculate receives day D's rows. SELECT * needs
                ' both tables to share the same columns in the same order.
                sql.Append(" INSERT INTO 	svar_LastReCalculate ")
                ' Without a customer the latest date is taken over all customers, so only
                ' customers holding a snapshot at that one date get a LastReCalculate row.
                sql.Append(" SELECT * FROM svar_DailyBalance WHERE add_date = (SELECT  max(add_Date)  FROM svar_DailyBalance)")
                '*** Parameter
                With SQLServerCommand.Parameters
                    .Clear()
                    ' The format yyyy/MM/dd drops the time. The slash in a .NET custom format is
                    ' the current culture's date separator, so the text sent depends on the thread
                    ' culture.
                    .Add("@add_Date", SqlDbType.VarChar, 13).Value = add_date.ToString("yyyy/MM/dd")
                End With
            Else
                sql.Append(" Delete svar_DailyBalance  ")
                sql.Append(" WHERE add_date > @add_Date ")
                sql.Append("      and Customer_Index=@Customer_Index ")

                '*** Dailt Balance By Location
                sql.Append(" Delete svar_DailyBalanceBy_Location  ")
                sql.Append(" WHERE add_date > @add_Date ")
                sql.Append("      and Customer_Index=@Customer_Index ")


                ' Only this customer's LastReCalculate rows are removed, and the copy uses this
                ' customer's own latest date, so other customers' rows stay in place.
                sql.Append(" Delete 	svar_LastReCalculate ")
                sql.Append(" WHERE Customer_Index=@Customer_Index ")
                sql.Append(" INSERT INTO 	svar_LastReCalculate ")
                sql.Append(" SELECT * FROM svar_DailyBalance ")
                sql.Append(" WHERE add_date = (SELECT  max(add_Date)  FROM svar_DailyBalance WHERE Customer_Index=@Customer_Index )")
                sql.Append("          and Customer_Index=@Customer_Index ")
                '*** Parameter
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@add_Date", SqlDbType.VarChar, 13).Value = add_date.ToString("yyyy/MM/dd")
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = Customer_Index
                End With
            End If


            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            trans.Commit()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' True when svar_DailyBalance has any row, overall or for one customer. TOP 1 does not change
    ''' the single count row. A count of "0" or empty text gives False.
    ''' </summary>
    Public Function isExistItemInOrderDate(ByVal Customer_Index As String) As Boolean
        connectDB()
        Try
            Dim sql As String
            sql = " select top 1 count(*) from  svar_DailyBalance"
            If Customer_Index <> "" Then
                sql &= " WHERE Customer_Index=@Customer_Index"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                End With
            End If
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Same check against svar_DailyBalanceBy_Location: any row for the scope gives True.
    ''' </summary>
    Public Function isExistItemInOrderDate_Location(ByVal Customer_Index As String) As Boolean
        connectDB()
        Try
            Dim sql As String
            sql = " select count(*) from svar_DailyBalanceBy_Location "
            If Customer_Index <> "" Then
                sql &= " WHERE Customer_Index=@Customer_Index"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                End With
            End If
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' True when MIN(Transaction_index) for the scope comes back as anything other than empty text
    ''' or "0". With no rows the MIN is NULL.
    ''' </summary>
    Public Function isCheckTrasaction(ByVal Customer_Index As String) As Boolean
        connectDB()
        Try
            Dim sql As String
            sql = " select top 1 Min(Transaction_index) from tb_Transaction "
            If Customer_Index <> "" Then
                sql &= " WHERE Customer_Index=@Customer_Index"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                End With
            End If
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' True when a snapshot exists at exactly this date, optionally for one customer. Equality with
    ''' the converted text means a date-only string matches only midnight snapshots.
    ''' </summary>
    Public Function isExistItemInDaily(ByVal add_date As String, ByVal Customer_Index As String) As Boolean
        connectDB()
        Try
            Dim sql As String
            sql = " select count(*) from svar_DailyBalance "
            sql = sql & "WHERE add_date =  convert(DateTime,@add_date)"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@add_date", SqlDbType.VarChar).Value = If(add_date, "")
            End With
            If Customer_Index <> "" Then
                sql &= " and Customer_Index=@Customer_Index"
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            End If
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Same exact-date check against svar_DailyBalanceBy_Location.
    ''' </summary>
    Public Function isExistItemInDaily_Location(ByVal add_date As String, ByVal Customer_Index As String) As Boolean
        connectDB()
        Try
            Dim sql As String
            sql = " select count(*) from svar_DailyBalanceBy_Location "
            sql = sql & "WHERE add_date =  convert(DateTime,@add_date)"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@add_date", SqlDbType.VarChar).Value = If(add_date, "")
            End With
            If Customer_Index <> "" Then
                sql &= " and Customer_Index=@Customer_Index"
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            End If
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' True when any svar_DailyBalance row for the customer and SKU, on any date, has a nonzero
    ''' Sum_QtyBal. Snapshots that net to zero do not count.
    ''' </summary>
    Public Function isExistSKUItemInDaily(ByVal Customer_Index As String, ByVal Sku_Index As String) As Boolean
        connectDB()
        Try
            Dim sql As String
            sql = " select count(*) from svar_DailyBalance WHERE Sku_Index =@Sku_Index" & "  AND  Customer_Index =  @Customer_Index AND Sum_QtyBal <> 0 "
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Sku_Index", SqlDbType.VarChar).Value = If(Sku_Index, "")
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(Customer_Index, "")
            End With
            SetSQLString = sql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Runs the location day-end stored procedure for the given date, choosing the _Customer
    ''' variant with a second argument when a customer is given. The call is an EXEC statement in
    ''' text mode, so both placeholders bind like ordinary parameters. It returns True or throws;
    ''' nothing the procedure returns is read.
    ''' </summary>
    Public Function sp_Billing_DayEndLocation(ByVal Transaction_Date As String, ByVal Customer_Index As String) As Boolean
        Dim sql As New StringBuilder
        Try
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Transaction_Date", SqlDbType.VarChar).Value = If(Transaction_Date, "")
            End With
            If Customer_Index <> "" Then
                sql.Append(" EXEC  dbo.sp_PreviousDailyLocation_DayEnd_Customer @Transaction_Date,@Customer_Index ")
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            Else
                sql.Append(" EXEC  dbo.sp_PreviousDailyLocation_DayEnd @Transaction_Date ")
            End If
            connectDB()
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Runs the billing day-end stored procedure for the given date, choosing the customer variant
    ''' when a customer is given. It uses the same text-mode EXEC binding as
    ''' sp_Billing_DayEndLocation and returns True or throws.
    ''' </summary>
    Public Function sp_Billing_DayEnd(ByVal Transaction_Date As String, ByVal Customer_Index As String) As Boolean
        Dim sql As New StringBuilder
        Try
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Transaction_Date", SqlDbType.VarChar).Value = If(Transaction_Date, "")
            End With
            If Customer_Index <> "" Then
                sql.Append(" EXEC  dbo.sp_Billing_DayEnd_Customer @Transaction_Date,@Customer_Index ")
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            Else
                sql.Append(" EXEC  dbo.sp_Billing_DayEnd @Transaction_Date ")
            End If
            connectDB()
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' True when svar_StorageCharge holds at least one row with status_id other than -1 for this
    ''' customer and product type. The two values are placed in the SQL text between single quotes
    ''' rather than bound as parameters. Unlike the other checks, a Nothing result is tested before
    ''' Trim.
    ''' </summary>
    Public Function CheckRate(ByVal strCustomer_Index As String, ByVal strProductType_Index As String) As Boolean
        Dim sql As New StringBuilder
        Try
            connectDB()
            sql.Append(" SELECT Count(*) FROM      svar_StorageCharge WHERE Customer_Index ='" & strCustomer_Index & "' AND ProductType_Index='" & strProductType_Index & "' AND status_id <> -1 ")
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput Is Nothing OrElse _scalarOutput.Trim = "0" OrElse _scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds svar_LastReCalculate from the latest svar_DailyBalance date without deleting any
    ''' daily snapshots. It first clears the old rows for the scope, then copies the rows at the
    ''' latest date. The two commands run separately, not inside one transaction, so the delete has
    ''' already taken effect if the copy fails.
    ''' </summary>
    Public Function UpdateLastReCal(ByVal Customer_Index As String) As Boolean
        Dim sql As New StringBuilder
        Try
            connectDB()
            sql.Append(" Delete svar_LastReCalculate")
            If Customer_Index <> "" Then
                sql.Append(" WHERE Customer_Index=@Customer_Index ")
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                End With
            End If
            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' The second command reuses @Customer_Index from the first, because parameters are not
            ' cleared between them.
            sql.Remove(0, sql.Length)
            ' The latest date is stored in a variable first, so the INSERT compares against one
            ' fixed value. Without a customer that maximum is over all customers, so only
            ' customers with a snapshot on that date get rows.
            sql.Append(" declare @MaxaddDate smalldatetime")
            sql.Append(" set @MaxaddDate = (Select Max(add_Date) From svar_DailyBalance")
            If Customer_Index <> "" Then
                sql.Append(" WHERE Customer_Index=@Customer_Index")
            End If
            sql.Append(" )")

            sql.Append(" INSERT INTO svar_LastReCalculate")
            sql.Append(" select * From svar_DailyBalance WHERE add_date = @MaxaddDate")
            If Customer_Index <> "" Then
                sql.Append(" and Customer_Index=@Customer_Index")
            End If

            SetSQLString = sql.ToString
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region
End Class
