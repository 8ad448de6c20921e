' Reads and writes rows of the ms_Withdraw_Block_CustomerLot table. Each row links customer, SKU,
' lot (PLot) and order index columns, and carries ten spare string columns and five spare float
' columns. Each method that runs SQL follows the same sequence from DBType_SQLServer: set
' SetSQLString, call connectDB, run EXEC_DataAdapter or EXEC_Command, and call disconnectDB in a
' Finally block. Writes also fill parameters on SQLServerCommand and choose ExecuteNonQuery first.
' Writes take their values from the private fields, which are filled by the properties or by
' SaveData; the constructor's operation type decides whether SaveData inserts or updates.
Imports System
Imports System.Data
Imports System.Data.DataSet
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.DBType_SQLServer.EXEC
Imports WMS_STD_Formula.DBType_SQLServer.enuCommandType
Imports WMS_STD_Formula.DBType_SQLServer.enuSqlConnector
Imports WMS_STD_Formula.DBType_SQLServer.enuConnectionString
Public Class ms_Withdraw_Block_CustomerLot
    Inherits WMS_STD_Formula.DBType_SQLServer


#Region "Enum"
    ''' <summary>
    ''' Operation the instance is built for, and SaveData acts only on ADDNEW and UPDATE. Save is an
    ''' alias of ADDNEW (0), so an instance built with Save inserts exactly as ADDNEW does.
    ''' deleteMaster is an alias of DELETE (2). With DELETE, SEARCH, NULL or selectMasterList,
    ''' SaveData writes nothing and returns False.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        deleteMaster = DELETE
        Save = ADDNEW
        selectMasterList = 100
    End Enum
#End Region

#Region "Constructors"
    ''' <summary>
    ''' The operation type is stored only here and has no setter, so one instance either inserts or
    ''' updates through SaveData; use a new instance for the other.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first read. Insert and
    ''' Update set it to Nothing in their Finally blocks, so call a read method again before using
    ''' DataTable after them.
    ''' </summary>
    Private _dataTable As New DataTable


    Private _scalarOutput As String


    Public ReadOnly Property DataTable() As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property
    Public ReadOnly Property ScalarOutput() As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' String fields start as empty strings, so an unset property is sent to the database as an
    ''' empty string rather than NULL. DateTime and numeric fields start at their type defaults.
    ''' </summary>
    Private _Withdraw_Block_CustomerLot_Index As String = ""
    Public _Customer_Index As String = ""
    Private _Sku_Index As String = ""
    Private _PLot As String = ""
    Private _Order_Index As String = ""
    Private _add_by As String = ""
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _Status_id As Integer
    Public Property Withdraw_Block_CustomerLot_Index() As String
        Get
            Return _Withdraw_Block_CustomerLot_Index
        End Get
        Set(ByVal Value As String)
            _Withdraw_Block_CustomerLot_Index = Value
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

    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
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

    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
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

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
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

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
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

    Public Property Status_id() As Integer
        Get
            Return _Status_id
        End Get
        Set(ByVal Value As Integer)
            _Status_id = Value
        End Set
    End Property


    ''' <summary>
    ''' Set only by the constructor; SaveData reads it to choose between generating a key and
    ''' inserting, or updating the row with the given key.
    ''' </summary>
    Private objStatus As enuOperation_Type

    Private _Description As String = ""
    Private _SalesOrder_Index As String = ""
    Private _Customer_Shipping_Index As String = ""
    ''' <summary>
    ''' Filled by SaveData with the time of day removed and sent as SmallDateTime by
    ''' AddColumnParameters.
    ''' </summary>
    Private _mfg_Date As DateTime
    ''' <summary>
    ''' Spare columns written only by Insert_Master and Update_Master through AddColumnParameters.
    ''' Str1 to Str8 are sent with size 100 and Str9 and Str10 with size 2000. The Flo values go out
    ''' as SQL float and are 0 when never set.
    ''' </summary>
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    Private _str6 As String = ""
    Private _str7 As String = ""
    Private _str8 As String = ""
    Private _str9 As String = ""
    Private _str10 As String = ""
    Private _flo1 As Double
    Private _flo2 As Double
    Private _flo3 As Double
    Private _flo4 As Double
    Private _flo5 As Double

    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property
    Public Property Str6() As String
        Get
            Return _str6
        End Get
        Set(ByVal Value As String)
            _str6 = Value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return _str7
        End Get
        Set(ByVal Value As String)
            _str7 = Value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return _str8
        End Get
        Set(ByVal Value As String)
            _str8 = Value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return _str9
        End Get
        Set(ByVal Value As String)
            _str9 = Value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return _str10
        End Get
        Set(ByVal Value As String)
            _str10 = Value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal Value As Double)
            _flo1 = Value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal Value As Double)
            _flo2 = Value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal Value As Double)
            _flo3 = Value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal Value As Double)
            _flo4 = Value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal Value As Double)
            _flo5 = Value
        End Set
    End Property

    Public Property Mfg_Date() As DateTime
        Get
            Return _mfg_Date
        End Get
        Set(ByVal Value As DateTime)
            _mfg_Date = Value
        End Set
    End Property

    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrder_Index = Value
        End Set
    End Property

    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Index = Value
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
#End Region

#Region "Methods"
    ''' <summary>
    ''' Loads every row whose status_id is not -1 into DataTable, which excludes the rows
    ''' Delete_Master has soft-deleted.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSql As String = " "
        Try
            strSql = " SELECT  " & _
                  "   *" & _
                  " FROM ms_Withdraw_Block_CustomerLot " & _
                  " WHERE    status_id <> -1 "
            Me.SetSQLString = strSql
            connectDB()
            Me.EXEC_DataAdapter()
            ' The adapter result replaces any earlier table, including the Nothing left by Insert
            ' or Update.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether or not the query failed, so the connection opened by connectDB is
            ' closed before any error reaches the caller.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Fills DataTable from the VIEW_MS_WithdrawBlockLot_MainLoad view with no filter of its own,
    ''' so any exclusion of rows with status_id -1 depends on the view.
    ''' </summary>
    Public Sub getDataMainLoad()
        Dim strSQLString As String = ""
        Try

            strSQLString = " SELECT  " & _
                  "   * " & _
                  " FROM   VIEW_MS_WithdrawBlockLot_MainLoad "

            Me.SetSQLString = strSQLString
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a row with only the basic columns and does not generate a key, so
    ''' Withdraw_Block_CustomerLot_Index must be set first. Customer_Shipping_Index,
    ''' SalesOrder_Index, Mfg_Date, the spare columns, add_date and the update columns are left out,
    ''' so the table supplies their values.
    ''' </summary>
    Public Sub Insert()
        Try

            Dim strSQLString As String = " INSERT INTO ms_Withdraw_Block_CustomerLot(" & _
              "Withdraw_Block_CustomerLot_Index," & _
              "Customer_Index," & _
              "Sku_Index," & _
              "PLot," & _
              "Order_Index," & _
              "add_by," & _
              "add_branch," & _
              "Status_id," & _
              "Description)" & _
              "       VALUES(@Withdraw_Block_CustomerLot_Index,@Customer_Index,@Sku_Index,@PLot,@Order_Index,@add_by,@add_branch,@Status_id,@Description)"

            Dim sCmd As SqlClient.SqlCommand = Me.SQLServerCommand

            ' Cleared first so that parameters left on the command by an earlier call are not sent
            ' with this statement.
            sCmd.Parameters.Clear()
            sCmd.Parameters.Add("@Withdraw_Block_CustomerLot_Index", SqlDbType.VarChar, 13).Value = _Withdraw_Block_CustomerLot_Index
            sCmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
            sCmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
            sCmd.Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _PLot
            sCmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _Order_Index
            ' The creator comes from WV_UserName and WV_Branch_ID at call time; the add_by and
            ' add_branch properties are ignored here.
            sCmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
            sCmd.Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            sCmd.Parameters.Add("@Status_id", SqlDbType.Int).Value = _Status_id
            sCmd.Parameters.Add("@Description", SqlDbType.VarChar, 1000).Value = _Description

            ' Only the local variable is released; the command object and the parameters just
            ' added are not disposed.
            sCmd = Nothing
            Me.SetSQLString = strSQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' DataTable is cleared after every insert, whether it succeeded or not; Insert_Master
            ' leaves it untouched.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Inserts a full row, including the shipping, sales order, manufacture date and spare columns,
    ''' from the fields SaveData has just filled. It returns True when the statement completes and
    ''' otherwise lets the exception propagate, so it never returns False itself.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Try
            Dim strSQLString As String

            strSQLString = " INSERT INTO ms_Withdraw_Block_CustomerLot(" & _
                    "Withdraw_Block_CustomerLot_Index," & _
                    "Customer_Index," & _
                    "Sku_Index," & _
                    "Customer_Shipping_Index," & _
                    "PLot," & _
                    "Order_Index," & _
                    "add_by," & _
                    "add_branch," & _
                    "Status_id," & _
                    "Description," & _
                    "SalesOrder_Index," & _
                    "Mfg_Date," & _
                    "Str1," & _
                    "Str2," & _
                    "Str3," & _
                    "Str4," & _
                    "Str5," & _
                    "Str6," & _
                    "Str7," & _
                    "Str8," & _
                    "Str9," & _
                    "Str10," & _
                    "Flo1," & _
                    "Flo2," & _
                    "Flo3," & _
                    "Flo4," & _
                    "Flo5)" & _
                    "       VALUES(@Withdraw_Block_CustomerLot_Index,@Customer_Index,@Sku_Index,@Customer_Shipping_Index," & _
                    "@PLot,@Order_Index,@add_by,@add_branch,@Status_id,@Description,@SalesOrder_Index,@Mfg_Date,@Str1," & _
                    "@Str2," & _
                    "@Str3," & _
                    "@Str4," & _
                    "@Str5," & _
                    "@Str6," & _
                    "@Str7," & _
                    "@Str8," & _
                    "@Str9," & _
                    "@Str10," & _
                    "@Flo1," & _
                    "@Flo2," & _
                    "@Flo3," & _
                    "@Flo4," & _
                    "@Flo5)"

            Dim sCmd As SqlClient.SqlCommand = Me.SQLServerCommand

            sCmd.Parameters.Clear()
            ' Adds the shared key and data parameters, and the three added below are used only by
            ' the insert, so every name in the VALUES list has a matching parameter.
            AddColumnParameters(sCmd)
            sCmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
            sCmd.Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            ' SaveData never sets Status_id, so a new row gets 0 unless the caller set the
            ' Status_id property beforehand.
            sCmd.Parameters.Add("@Status_id", SqlDbType.Int).Value = _Status_id

            sCmd = Nothing
            Me.SetSQLString = strSQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' The parameters Insert_Master and Update_Master share: the key and every column both write.
    ''' </summary>
    Private Sub AddColumnParameters(ByVal sCmd As SqlClient.SqlCommand)
        sCmd.Parameters.Add("@Withdraw_Block_CustomerLot_Index", SqlDbType.VarChar, 13).Value = _Withdraw_Block_CustomerLot_Index
        sCmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
        sCmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
        sCmd.Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
        sCmd.Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _PLot
        sCmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _Order_Index
        sCmd.Parameters.Add("@Description", SqlDbType.VarChar, 1000).Value = _Description
        sCmd.Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _SalesOrder_Index
        ' SmallDateTime keeps only minutes. A value set through SaveData is already midnight, so
        ' nothing is rounded.
        sCmd.Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime).Value = _mfg_Date
        sCmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _str1
        sCmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _str2
        sCmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _str3
        sCmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _str4
        sCmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _str5
        sCmd.Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _str6
        sCmd.Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _str7
        sCmd.Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _str8
        sCmd.Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _str9
        sCmd.Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _str10

        sCmd.Parameters.Add("@Flo1", SqlDbType.Float).Value = _flo1
        sCmd.Parameters.Add("@Flo2", SqlDbType.Float).Value = _flo2
        sCmd.Parameters.Add("@Flo3", SqlDbType.Float).Value = _flo3
        sCmd.Parameters.Add("@Flo4", SqlDbType.Float).Value = _flo4
        sCmd.Parameters.Add("@Flo5", SqlDbType.Float).Value = _flo5
    End Sub
    ''' <summary>
    ''' Rewrites every data column of the row with the current key and stamps update_by,
    ''' update_branch and the server's current time; the add columns and Status_id stay unchanged.
    ''' If no row has that key, the statement affects nothing and the method still returns True.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Try
            Dim strSQLString As String = " UPDATE ms_Withdraw_Block_CustomerLot " & _
              "SET Customer_Index=@Customer_Index, " & _
              "    Sku_Index=@Sku_Index, " & _
              "    Customer_Shipping_Index=@Customer_Shipping_Index, " & _
              "    PLot=@PLot, " & _
              "    Order_Index=@Order_Index, " & _
              "    Description=@Description, " & _
              "    SalesOrder_Index=@SalesOrder_Index, " & _
              "    Mfg_Date=@Mfg_Date, " & _
              "    Str1=@Str1, Str2=@Str2, Str3=@Str3, Str4=@Str4, Str5=@Str5, " & _
              "    Str6=@Str6, Str7=@Str7, Str8=@Str8, Str9=@Str9, Str10=@Str10, " & _
              "    Flo1=@Flo1, Flo2=@Flo2, Flo3=@Flo3, Flo4=@Flo4, Flo5=@Flo5, " & _
              "    update_by=@update_by, " & _
              "    update_date=getdate(), " & _
              "    update_branch=@update_branch " & _
              " WHERE Withdraw_Block_CustomerLot_Index = @Withdraw_Block_CustomerLot_Index"

            Dim sCmd As SqlClient.SqlCommand = Me.SQLServerCommand

            sCmd.Parameters.Clear()
            ' The key parameter added here is used only by the WHERE clause, because the key is
            ' not in the SET list.
            AddColumnParameters(sCmd)
            sCmd.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
            sCmd.Parameters.Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID

            sCmd = Nothing
            Me.SetSQLString = strSQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Writes the basic and audit columns from the properties. add_by, add_date, update_by and
    ''' update_date are stored as the caller set them, not the current user and server time.
    ''' Customer_Shipping_Index, Description, SalesOrder_Index, Mfg_Date and the spare columns are
    ''' not touched.
    ''' </summary>
    Public Sub Update()
        Dim strSql As String = " "
        Try
            ' The key is assigned to itself because the same parameter feeds the WHERE clause, so
            ' the row's key does not change.
            strSql = " UPDATE ms_Withdraw_Block_CustomerLot " & _
              "SET Withdraw_Block_CustomerLot_Index=@Withdraw_Block_CustomerLot_Index, " & _
              "    Customer_Index=@Customer_Index, " & _
              "    Sku_Index=@Sku_Index, " & _
              "    PLot=@PLot, " & _
              "    Order_Index=@Order_Index, " & _
              "    add_by=@add_by, " & _
              "    add_date=@add_date, " & _
              "    add_branch=@add_branch, " & _
              "    update_by=@update_by, " & _
              "    update_date=@update_date, " & _
              "    update_branch=@update_branch, " & _
              "    Status_id=@Status_id        " & _
              "   WHERE  " & _
              "        Withdraw_Block_CustomerLot_Index = @Withdraw_Block_CustomerLot_Index"

            Dim sCmd As SqlClient.SqlCommand = Me.SQLServerCommand

            sCmd.Parameters.Clear()
            sCmd.Parameters.Add("@Withdraw_Block_CustomerLot_Index", SqlDbType.VarChar, 13).Value = _Withdraw_Block_CustomerLot_Index
            sCmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
            sCmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
            sCmd.Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _PLot
            sCmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _Order_Index
            sCmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
            ' Both dates go out as SmallDateTime, whose range begins in year 1900, while an unset
            ' DateTime is year 1, so set add_date and update_date before calling.
            sCmd.Parameters.Add("@add_date", SqlDbType.SmallDateTime).Value = _add_date
            sCmd.Parameters.Add("@add_branch", SqlDbType.Int).Value = _add_branch
            sCmd.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
            sCmd.Parameters.Add("@update_date", SqlDbType.SmallDateTime).Value = _update_date
            sCmd.Parameters.Add("@update_branch", SqlDbType.Int).Value = _update_branch
            sCmd.Parameters.Add("@Status_id", SqlDbType.Int).Value = _Status_id


            sCmd = Nothing
            Me.SetSQLString = strSql
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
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
    ''' Soft-deletes one row by setting status_id to -1 and stamping update_by, update_branch and
    ''' the server time. The row stays in the table, but GetAllAsDataTable no longer returns it. The
    ''' argument has the same name as the field, so the Me. prefix is what copies it into the field,
    ''' and the property holds the deleted key afterwards.
    ''' </summary>
    Public Function Delete_Master(ByVal _Withdraw_Block_CustomerLot_Index As String) As Boolean
        Me._Withdraw_Block_CustomerLot_Index = _Withdraw_Block_CustomerLot_Index
        Dim strSql As String


        Try

            strSql = "update ms_Withdraw_Block_CustomerLot set status_id = -1"

            strSql = strSql & ",Update_by = @Update_by"
            strSql = strSql & ",update_date=getdate() "
            strSql = strSql & ",update_branch= @update_branch "
            strSql = strSql & " WHERE Withdraw_Block_CustomerLot_Index=@Withdraw_Block_CustomerLot_Index "

            Dim sCmd As SqlClient.SqlCommand = Me.SQLServerCommand

            sCmd.Parameters.Clear()
            sCmd.Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WV_UserName
            sCmd.Parameters.Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
            sCmd.Parameters.Add("@Withdraw_Block_CustomerLot_Index", SqlDbType.VarChar, 13).Value = Me._Withdraw_Block_CustomerLot_Index

            sCmd = Nothing
            Me.SetSQLString = strSql
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies the arguments into the fields, then inserts or updates depending on the constructor's
    ''' operation type. Status_id and the Str and Flo columns are not arguments, so set those
    ''' properties before calling if they should change. For any other operation type, neither
    ''' branch runs and the function ends without a Return, so it returns False.
    ''' </summary>
    Public Function SaveData(ByVal _Withdraw_Block_CustomerLot_Index As String, ByVal _Customer_Index As String, ByVal _Sku_Index As String, ByVal _Customer_Shipping_Index As String, ByVal _PLot As String, ByVal _Order_Index As String, ByVal _Description As String, ByVal _SaleOrderIndex As String, ByVal _mfg As DateTime) As Boolean
        ' Most arguments share names with fields, so Me. is needed to reach the fields; the last
        ' two have different names and assign directly.
        Me._Withdraw_Block_CustomerLot_Index = _Withdraw_Block_CustomerLot_Index
        Me._Customer_Index = _Customer_Index
        Me._Sku_Index = _Sku_Index
        Me._Customer_Shipping_Index = _Customer_Shipping_Index
        Me._PLot = _PLot
        Me._Order_Index = _Order_Index
        Me._Description = _Description
        _SalesOrder_Index = _SaleOrderIndex
        ' Formatting as year/month/day and converting back drops the time of day: a value at 14:35
        ' is stored as 00:00 of the same day.
        _mfg_Date = CDate(_mfg.ToString("yyyy/MM/dd"))


        ' For a new row, the key passed in is discarded and replaced by Sy_AutoNumber.getSys_Value
        ' for the Withdraw_Block_CustomerLot_Index key. It stays in the field, so the caller can
        ' read the new key from the property afterwards. This runs outside the Try, so a failure
        ' here stops SaveData before any insert.
        If objStatus = enuOperation_Type.ADDNEW Then
            Dim Auto As New WMS_STD_Formula.Sy_AutoNumber
            Me._Withdraw_Block_CustomerLot_Index = Auto.getSys_Value("Withdraw_Block_CustomerLot_Index")
            Auto = Nothing
        End If

        Try
            If objStatus = enuOperation_Type.ADDNEW Then
                ' Insert_Master returns True or throws, so a completed insert always yields True.
                If Insert_Master() = True Then
                    Return True
                Else
                    Return False
                End If
            ElseIf objStatus = enuOperation_Type.UPDATE Then
                ' No key is generated for UPDATE, so the row is found by the key the caller passed
                ' in.
                Return Update_Master()
            End If

        Catch ex As Exception
            ' Errors from either write are rethrown to the caller after the write method's own
            ' Finally block has closed the connection.
            Throw ex
        End Try
    End Function
#End Region

End Class
