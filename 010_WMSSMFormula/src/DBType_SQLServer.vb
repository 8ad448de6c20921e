Imports System.Data.SqlClient

''' <summary>
''' SQL Server data-access base of the datalayer classes: the caller sets the statement
''' (SetSQLString), its kind (SetCommandType) and how it runs (SetEXEC_TYPE), then calls
''' EXEC_Command or EXEC_DataAdapter and reads GetScalarOutput, GetDataTable or GetDataReader.
''' The connection comes from W_Module.WV_ConnectionString when the instance is made.
''' Callers spell one member many ways; each spelling keeps the meaning its callers give it.
''' </summary>
Public Class DBType_SQLServer
    Dim fldSQLString As String = ""
    Dim fldCommandType As enuCommandType = enuCommandType.Text
    Dim fldEXEC_TYPE As EXEC = EXEC.NonQuery
    Dim fldDataReader As SqlDataReader
    Dim fldDataTable As DataTable = New DataTable
    Dim fldScalarOutput As String = ""

    Public Connection As SqlConnection = New SqlConnection(W_Module.WV_ConnectionString)
    Public SQLServerCommand As SqlCommand = New SqlCommand
    ''' <summary>
    ''' Selects through SQLServerCommand unless a caller sets another SelectCommand.
    ''' </summary>
    Public DataAdapter As SqlDataAdapter = New SqlDataAdapter(SQLServerCommand)
    Public SQLServerTransaction As SqlTransaction
    Public Transaction As SqlTransaction
    Public DS As DataSet = New DataSet

    ''' <summary>
    ''' This workstation's name. Work tables shared by all workstations (temp_Allocate_Qty) keep
    ''' it in Computer_Name, so each computer reads and clears only its own rows.
    ''' </summary>
    Public Shared gComputerName As String = Environment.MachineName

    ''' <summary>
    ''' Every spelling is a statement text, except the stored-procedure ones, which name a
    ''' procedure when the text is one bare name (callers also hand them whole statements).
    ''' </summary>
    Public Enum enuCommandType
        Text
        TEXT_
        CommandText
        SQLString
        SQL
        SQLString_Text
        CT_Text
        CommandType_Text
        SQL_Command
        Content
        Action
        SqlText
        Command
        SQL_String
        dbCMD_Text
        SQLStatement
        Insert_Command
        iSQLText
        SQLCommand
        zSet_CommandType_Text
        Text_Command_Type
        SQL_TEXT
        AddCommandType_SQLString
        Query
        cmText
        clsText
        SQL_Query
        QueryString_Text
        COMMAND_TEXT
        vbText
        ctSQLString
        TextType
        TextCmd
        Statement
        EXEC_TYPE_TEXT
        EXEC_NON_SELECT
        adCmdText
        TextPlanitext
        EXEC_String
        StoredProcedure = 100
        StoreProcedure
        SP
        SQL_Procedure
        AddCommandType_StoredProcedure
    End Enum

    ''' <summary>
    ''' How EXEC_Command runs the statement: without a result (the default group), keeping the
    ''' first value of the result (Scalar group, read through GetScalarOutput) or keeping an open
    ''' reader (Reader group, read through GetDataReader).
    ''' </summary>
    Public Enum EXEC
        NonQuery
        ExecuteNonQuery
        Command
        EXEC_Command
        Non_Query
        Execute_Command
        EXEC_NonQuery
        dbExecNoQuery
        SqlString
        sExecuteNonQuery
        NONSCALAR
        NONEQUERY
        EXECUTE
        iExecuteNonQuery
        WITHOUT_DataAdapter
        Non_Result
        NonSelect
        Execute_Non_Query
        E_COMMAND
        zEXEC_Command
        execNonQuery
        clsNonQuery
        ExecCommand
        EXEC_TYPE_COMMAND
        Other
        Update
        SPRecSQL
        Scalar = 100
        ExecuteScalar
        EXEC_Scalar
        zEXEC_Scalar
        iExecuteScalar
        Only_ExecuteScalar
        Execute_Scalar
        ExecuteScalarOutput
        ExecScalar
        clsScalar
        QUERY
        sca
        is_EXEC_SCALAR
        ScalarValue
        ScalarOutput
        SCALAR_QUERY
        [Readonly]
        ExecureScalar
        Com
        Reader = 200
        EXEC_READER
    End Enum

    WriteOnly Property SetSQLString() As String
        Set(ByVal Value As String)
            fldSQLString = Value
        End Set
    End Property

    WriteOnly Property SetCommandType() As enuCommandType
        Set(ByVal Value As enuCommandType)
            fldCommandType = Value
        End Set
    End Property

    WriteOnly Property SetEXEC_TYPE() As EXEC
        Set(ByVal Value As EXEC)
            fldEXEC_TYPE = Value
        End Set
    End Property

    ReadOnly Property GetDataTable() As DataTable
        Get
            Return fldDataTable
        End Get
    End Property

    ''' <summary>
    ''' The first value of the last Scalar run as text; "" when it gave no row or a NULL.
    ''' </summary>
    ReadOnly Property GetScalarOutput() As String
        Get
            Return fldScalarOutput
        End Get
    End Property

    ReadOnly Property GetDataReader() As SqlDataReader
        Get
            Return fldDataReader
        End Get
    End Property

    Private Sub PrepareCommand()
        SQLServerCommand.Connection = Connection
        SQLServerCommand.CommandText = fldSQLString
        If fldCommandType >= enuCommandType.StoredProcedure AndAlso fldSQLString.Trim.IndexOfAny(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}) < 0 Then
            SQLServerCommand.CommandType = CommandType.StoredProcedure
        Else
            SQLServerCommand.CommandType = CommandType.Text
        End If
    End Sub

    ''' <summary>
    ''' Runs the statement as SetEXEC_TYPE says. Opens the connection when it is closed, and
    ''' closes it again only then, so a caller's open connection and transaction stay open.
    ''' </summary>
    Public Sub EXEC_Command()
        Dim opened As Boolean = False
        Try
            opened = connectDB()
            PrepareCommand()
            If fldEXEC_TYPE >= EXEC.Reader Then
                opened = False
                fldDataReader = SQLServerCommand.ExecuteReader()
            ElseIf fldEXEC_TYPE >= EXEC.Scalar Then
                Dim value As Object = SQLServerCommand.ExecuteScalar()
                If value Is Nothing OrElse IsDBNull(value) Then fldScalarOutput = "" Else fldScalarOutput = value.ToString
            Else
                SQLServerCommand.ExecuteNonQuery()
            End If
        Catch SQLException As SqlException
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & SQLException.Message)
        Finally
            If opened Then disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills a fresh GetDataTable through SQLServerCommand, so its parameters and transaction
    ''' apply. The connection is handled as in EXEC_Command.
    ''' </summary>
    Public Sub EXEC_DataAdapter()
        Dim opened As Boolean = False
        Try
            opened = connectDB()
            PrepareCommand()
            DataAdapter.SelectCommand = SQLServerCommand
            fldDataTable = New DataTable
            DataAdapter.Fill(fldDataTable)
        Catch SQLException As SqlException
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & SQLException.Message)
        Finally
            If opened Then disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' The method form some callers use: the statement and its kind are given in the call.
    ''' </summary>
    Public Enum eCommandType
        Text
        StoredProcedure
    End Enum

    Public Enum eData
        DataTable
    End Enum

    ''' <summary>
    ''' Runs the statement as a Scalar and gives GetScalarOutput.
    ''' </summary>
    Public Function EXEC_Scalar(ByVal pstrSQL As String) As String
        SetSQLString = pstrSQL
        SetCommandType = enuCommandType.Text
        SetEXEC_TYPE = EXEC.Scalar
        EXEC_Command()
        Return GetScalarOutput
    End Function

    ''' <summary>
    ''' Runs the statement on this instance's connection and gives its rows as a DataTable.
    ''' </summary>
    Public Function DBExeQuery(ByVal pstrSQL As String, ByVal pCommandType As eCommandType, ByVal pData As eData) As DataTable
        SetSQLString = pstrSQL
        SetCommandType = If(pCommandType = eCommandType.StoredProcedure, enuCommandType.StoredProcedure, enuCommandType.Text)
        EXEC_DataAdapter()
        Return GetDataTable
    End Function

    ''' <summary>
    ''' Runs the statement as a Scalar on this instance's connection and gives GetScalarOutput.
    ''' </summary>
    Public Function DBExeQuery_Scalar(ByVal pstrSQL As String, ByVal pCommandType As eCommandType) As String
        SetSQLString = pstrSQL
        SetCommandType = If(pCommandType = eCommandType.StoredProcedure, enuCommandType.StoredProcedure, enuCommandType.Text)
        SetEXEC_TYPE = EXEC.Scalar
        EXEC_Command()
        Return GetScalarOutput
    End Function

    ''' <summary>
    ''' Runs the statement on this instance's connection and gives the number of rows it changed.
    ''' </summary>
    Public Function DBExeNonQuery(ByVal pstrSQL As String, ByVal pCommandType As eCommandType) As Integer
        Return DBExeNonQuery(pstrSQL, Connection, SQLServerCommand.Transaction, pCommandType)
    End Function

    ''' <summary>
    ''' Runs the statement on the caller's connection and transaction, which stay as they are.
    ''' </summary>
    Public Function DBExeNonQuery(ByVal pstrSQL As String, ByVal pConnection As SqlConnection, ByVal pTransaction As SqlTransaction, ByVal pCommandType As eCommandType) As Integer
        Dim opened As Boolean = False
        Try
            If pConnection.State = ConnectionState.Closed Then
                pConnection.Open()
                opened = True
            End If
            Using command As New SqlCommand(pstrSQL, pConnection, pTransaction)
                If pCommandType = eCommandType.StoredProcedure Then command.CommandType = CommandType.StoredProcedure
                Return command.ExecuteNonQuery()
            End Using
        Catch SQLException As SqlException
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & SQLException.Message)
        Finally
            If opened Then pConnection.Close()
        End Try
    End Function

    ''' <summary>The values of a statement as its parameters @p0, @p1 ... (Nothing as NULL).</summary>
    Private Sub SetParameters(ByVal values() As Object)
        SQLServerCommand.Parameters.Clear()
        For i As Integer = 0 To values.Length - 1
            SQLServerCommand.Parameters.AddWithValue("@p" & i, If(values(i) Is Nothing, DBNull.Value, values(i)))
        Next
    End Sub

    ''' <summary>The rows of the query, its values as @p0, @p1 ... (also left in GetDataTable).</summary>
    Protected Function FillTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Try
            SetParameters(values)
            Return DBExeQuery(sql, eCommandType.Text, eData.DataTable)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>The first value of the query as text ("" for none), its values as @p0, @p1 ...</summary>
    Protected Function ScalarText(ByVal sql As String, ByVal ParamArray values() As Object) As String
        Try
            SetParameters(values)
            Return EXEC_Scalar(sql)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>Runs the statement, its values as @p0, @p1 ...</summary>
    Protected Sub ExecSql(ByVal sql As String, ByVal ParamArray values() As Object)
        Try
            SetParameters(values)
            SetSQLString = sql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' True only when this call opened the connection.
    ''' </summary>
    Public Function connectDB() As Boolean
        Try
            If Connection.State = ConnectionState.Closed Then
                If Connection.ConnectionString = "" Then Connection.ConnectionString = W_Module.WV_ConnectionString
                Connection.Open()
                Return True
            Else
                Return False
            End If
        Catch SQLException As SqlException
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & SQLException.Message)
        End Try
    End Function

    Public Sub disconnectDB()
        Try
            If fldDataReader IsNot Nothing AndAlso Not fldDataReader.IsClosed Then fldDataReader.Close()
            If Connection.State <> ConnectionState.Closed Then Connection.Close()
        Catch SQLException As SqlException
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & SQLException.Message)
        End Try
    End Sub
End Class
