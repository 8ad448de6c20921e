' Reads and writes the ms_Customer_Shipping_Location_Day table and related lookups through the SQL
' Server helper it inherits. Callers set the public properties and then call InsertData or
' UpdateData, which send those values as typed parameters inside a transaction. The query methods
' build SQL text, pass it to SetSQLString, and run it with EXEC_DataAdapter or EXEC_Command. They
' store the outcome in _dataTable or _scalarOutput, which the read-only DataTable and ScalarOutput
' properties expose. Every method here calls disconnectDB in its Finally block, so the connection
' is released whether the statement succeeds or throws.
Imports WMS_STD_Formula
Imports System.Data.SqlClient

Public Class ms_Customer_Shipping_Location_Day
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Holds the result of the most recent GetAllData, getCus_Ship_Locartion_Search or
    ''' GetAllDataDay call; each of those replaces it, so a caller reading the DataTable property
    ''' sees only the last query's rows.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Set only by getDayDesc, from the scalar result of its query.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' String fields start as empty text, so a property left unset before InsertData or UpdateData
    ''' is written as an empty string, not NULL.
    ''' </summary>
    Private _Customer_Shipping_Location_day_Index As String = ""
    Private _ShippingDay_Index As String = ""
    Private _Customer_Shipping_Location_Index As String = ""
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _add_by As String = ""
    ''' <summary>
    ''' Unset dates hold DateTime.MinValue; InsertData ignores both date properties, while
    ''' UpdateData sends them.
    ''' </summary>
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As DateTime
    Private _update_branch As Integer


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


    Public Property Customer_Shipping_Location_day_Index() As String
        Get
            Return _Customer_Shipping_Location_day_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Location_day_Index = Value
        End Set
    End Property
    Public Property ShippingDay_Index() As String
        Get
            Return _ShippingDay_Index
        End Get
        Set(ByVal Value As String)
            _ShippingDay_Index = Value
        End Set
    End Property
    Public Property Customer_Shipping_Location_Index() As String
        Get
            Return _Customer_Shipping_Location_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Location_Index = Value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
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


    ''' <summary>
    ''' Returns every column of the table, filtered by strWhere, which is appended as raw SQL after
    ''' "Where 1 = 1 ". It must therefore be empty, which returns all rows, or begin with a
    ''' connector, e.g. " and Str1='A'" gives "... Where 1 = 1  and Str1='A'". The returned table is
    ''' the same object later exposed by the DataTable property.
    ''' </summary>
    Public Function GetAllData(ByVal strWhere As String) As DataTable
        Dim SQL As String = " "
        Try
            SQL = "  Select * "
            SQL &= " from ms_Customer_Shipping_Location_Day"
            SQL &= " Where 1 = 1 "
            Me.SetSQLString = SQL & strWhere
            Me.connectDB()

            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Function
    ''' <summary>
    ''' Fills _dataTable and returns nothing, so callers read the rows from the DataTable property
    ''' afterwards. It selects shipping locations from VIEW_MS_Cus_Ship_Location whose named column
    ''' equals the filter value exactly, leaving out rows with status_id -1.
    ''' </summary>
    Public Sub getCus_Ship_Locartion_Search(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim SQL As String = ""
        Dim Where As String = ""
        Try
            SQL = "  SELECT    Route_Index,Customer_Shipping_Location_Index,Company_Name,District,Province,Str1,Postcode,Mobile,Fax,Tel,Address ,status_id,"
            ' String + NULL yields NULL under SQL Server's default null-concatenation setting, so
            ' if District, Province or Postcode is NULL the whole joined text is NULL and isnull
            ' falls back to Address alone.
            SQL &= " isnull(Address+ ' ' + District +' '+ Province +' '+ Postcode,Address) as AddressShipping_Location,Shipping_Location_Name"
            SQL &= " FROM         VIEW_MS_Cus_Ship_Location "
            ' The column name goes through QuoteIdentifier and the value has each single quote
            ' doubled, so a value such as O'Neil becomes the literal 'O''Neil' and stays inside
            ' the quotes.
            SQL &= "  WHERE   " & QuoteIdentifier(ColumnName) & " ='" & Replace(pFilterValue, "'", "''") & "' and status_id  not in (-1) "
            ' Where is left empty, so the statement runs exactly as built above.
            Where = ""
            Me.SetSQLString = SQL & Where
            Me.connectDB()

            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Sub
    ''' <summary>
    ''' Wraps a name in square brackets and doubles any closing bracket inside it, so the name
    ''' cannot end the identifier early; "a]b" becomes "[a]]b]".
    ''' </summary>
    Private Shared Function QuoteIdentifier(ByVal name As String) As String
        Return "[" & Replace(name, "]", "]]") & "]"
    End Function
    ''' <summary>
    ''' Same pattern as GetAllData but over ms_Day, with rows of status_id -1 always excluded;
    ''' strWhere must again be empty or start with a connector such as " and ". The result
    ''' overwrites _dataTable.
    ''' </summary>
    Public Function GetAllDataDay(ByVal strWhere As String) As DataTable
        Dim SQL As String = " "
        Try
            SQL = "  Select * "
            SQL &= " from ms_Day"
            SQL &= " Where 1 = 1 and status_id <> -1 "
            Me.SetSQLString = SQL & strWhere
            Me.connectDB()

            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Function
    ''' <summary>
    ''' Returns the Description from ms_Day for the rows matched by strWhere, which is appended
    ''' after the fixed filter just as in GetAllDataDay. The scalar execution yields a single value.
    ''' </summary>
    Public Function getDayDesc(ByVal strWhere As String) As String
        Dim SQL As String = " "
        Try
            SQL = "  Select Description "
            SQL &= " from ms_Day"
            SQL &= " Where 1 = 1 and status_id <> -1 "
            Me.SetSQLString = SQL & strWhere
            ' Scalar mode makes EXEC_Command produce one value, read back through GetScalarOutput.
            Me.SetEXEC_TYPE = EXEC.EXEC_Scalar
            Me.EXEC_Command()
            Me._scalarOutput = GetScalarOutput
            ' When GetScalarOutput gives Nothing, the method returns the text "0", so callers
            ' always receive a string.
            If _scalarOutput Is Nothing Then
                Return ("0")
            Else
                Return (_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Function

    ''' <summary>
    ''' Inserts one row from the current property values and returns True once it is committed. The
    ''' connection is opened and the transaction begun before the Try block, so a failure in either
    ''' propagates straight to the caller with no rollback.
    ''' </summary>
    Public Function InsertData() As Boolean
        Dim Tran As SqlTransaction
        Dim SQL As String = " "
        Me.connectDB()
        Tran = Me.Connection.BeginTransaction
        ' The shared command must be enlisted in the transaction before EXEC_Command, because a
        ' command on a connection with an open transaction has to carry that transaction to run.
        Me.SQLServerCommand.Transaction = Tran
        Try
            SQL = " INSERT INTO ms_Customer_Shipping_Location_Day"
            SQL &= "  ("
            SQL &= "Customer_Shipping_Location_day_Index"
            SQL &= " ,ShippingDay_Index"
            SQL &= " ,Customer_Shipping_Location_Index"
            SQL &= " ,Str1"
            SQL &= " ,Str2"
            SQL &= " ,Str3"
            SQL &= " ,Str4"
            SQL &= " ,Str5"
            SQL &= " ,add_by"
            SQL &= " ,add_date"
            SQL &= " ,add_branch"
            SQL &= " ,update_by"
            SQL &= " ,update_date"
            SQL &= " ,update_branch"
            SQL &= "  ) VALUES ( "
            SQL &= "@Customer_Shipping_Location_day_Index"
            SQL &= ",@ShippingDay_Index"
            SQL &= ",@Customer_Shipping_Location_Index"
            SQL &= ",@Str1"
            SQL &= ",@Str2"
            SQL &= ",@Str3"
            SQL &= ",@Str4"
            SQL &= ",@Str5"
            SQL &= ",@add_by"
            ' Both add_date and update_date take the server's getDate() time, so the add_date and
            ' update_date properties have no effect on an insert.
            SQL &= ",getDate()"
            SQL &= ",@add_branch"
            SQL &= ",@update_by"
            SQL &= ",getdate()"
            SQL &= ",@update_branch"
            SQL &= "  ) "
            With Me.SQLServerCommand

                ' SQLServerCommand is kept by the instance between calls, so earlier parameters
                ' are cleared first; otherwise adding a name that is already present would
                ' duplicate it.
                .Parameters.Clear()
                ' The declared sizes cap what ADO.NET sends for variable-length types; for
                ' example, a 15-character index given a VarChar size of 13 reaches the server with
                ' only its first 13 characters.
                .Parameters.Add("@Customer_Shipping_Location_day_Index", SqlDbType.VarChar, 13).Value = Customer_Shipping_Location_day_Index
                .Parameters.Add("@ShippingDay_Index", SqlDbType.NVarChar, 100).Value = ShippingDay_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = Customer_Shipping_Location_Index
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = Str5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = add_by
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = update_by
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = update_branch
            End With
            Me.SetSQLString = SQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text_
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Non_Query
            Me.EXEC_Command()
            ' Commit runs only after EXEC_Command returns; any exception goes to Rollback and is
            ' rethrown, and Finally then closes the connection in both cases.
            Tran.Commit()
            Return True
        Catch ex As Exception
            Tran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Function
    ''' <summary>
    ''' Overwrites every column of the row whose Customer_Shipping_Location_day_Index equals the
    ''' property, including add_by, add_date and add_branch. Callers must therefore load the
    ''' existing values into the properties first, or those columns take the property defaults. It
    ''' returns True after commit whether or not any row matched.
    ''' </summary>
    Public Function UpdateData() As Boolean
        Dim Tran As SqlTransaction
        Dim SQL As String = " "
        Me.connectDB()
        Tran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = Tran
        Try
            SQL = " Update ms_Customer_Shipping_Location_Day Set "
            SQL &= "Customer_Shipping_Location_day_Index= @Customer_Shipping_Location_day_Index"
            SQL &= " ,ShippingDay_Index= @ShippingDay_Index"
            SQL &= " ,Customer_Shipping_Location_Index= @Customer_Shipping_Location_Index"
            SQL &= " ,Str1= @Str1"
            SQL &= " ,Str2= @Str2"
            SQL &= " ,Str3= @Str3"
            SQL &= " ,Str4= @Str4"
            SQL &= " ,Str5= @Str5"
            SQL &= " ,add_by= @add_by"
            SQL &= " ,add_date= @add_date"
            SQL &= " ,add_branch= @add_branch"
            SQL &= " ,update_by= @update_by"
            SQL &= " ,update_date= @update_date"
            SQL &= " ,update_branch= @update_branch"
            SQL &= " Where Customer_Shipping_Location_day_Index= @Customer_Shipping_Location_day_Index"
            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Customer_Shipping_Location_day_Index", SqlDbType.VarChar, 13).Value = Customer_Shipping_Location_day_Index
                .Parameters.Add("@ShippingDay_Index", SqlDbType.VarChar, 13).Value = ShippingDay_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = Customer_Shipping_Location_Index
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = Str5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = add_by
                ' SmallDateTime cannot hold DateTime.MinValue, so add_date and update_date must
                ' both be set before calling. Stored values are rounded to the minute.
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = update_branch
            End With
            Me.SetSQLString = SQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text_
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Non_Query
            Me.EXEC_Command()
            Tran.Commit()
            Return True
        Catch ex As Exception
            Tran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Function
    ''' <summary>
    ''' Sets DayIndex on one row of ms_Customer_Shipping_Location, the location table rather than
    ''' this class's table, inside its own transaction. Both values are embedded as literals with
    ''' single quotes doubled.
    ''' </summary>
    Public Function updateCustomer_Shipping_Location_DayIndex(ByVal strDayIndex As String, ByVal strIndex As String) As Boolean

        '------------ CREATE TRANSACTION ------------
        Dim Tran As SqlTransaction
        Dim SQL As String = " "
        Me.connectDB()                         ' Open Connection for Transaction
        Tran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = Tran

        Try
            SQL = " Update ms_Customer_Shipping_Location Set "
            SQL &= "DayIndex='" & Replace(strDayIndex, "'", "''") & "'"
            SQL &= " where Customer_Shipping_Location_Index='" & Replace(strIndex, "'", "''") & "'"

            Me.SetSQLString = SQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text_
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Non_Query
            Me.EXEC_Command()
            Tran.Commit()           'Commit transaction

            Return True
        Catch ex As Exception
            Tran.Rollback()         'RollBack Transaction
            Throw ex
        Finally
            Me.disconnectDB()

        End Try

    End Function
    ''' <summary>
    ''' Deletes all day rows belonging to one shipping location, not a single row, and leaves the
    ''' given index in the Customer_Shipping_Location_Index property. It runs without a transaction
    ''' and returns True even when no rows were removed.
    ''' </summary>
    Public Function Delete_Master(ByVal Customer_Shipping_Location_Index As String) As Boolean

        _Customer_Shipping_Location_Index = Customer_Shipping_Location_Index
        Dim SQL As String
        Try
            SQL = "delete from ms_Customer_Shipping_Location_Day "
            SQL &= " WHERE Customer_Shipping_Location_Index='" & Replace(_Customer_Shipping_Location_Index, "'", "''") & "' "

            Me.SetSQLString = SQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text_
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Non_Query

            ' The SQL text and execution mode are set before the connection opens; EXEC_Command is
            ' what runs them.
            Me.connectDB()
            Me.EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            SQL = Nothing
        End Try
    End Function
End Class
