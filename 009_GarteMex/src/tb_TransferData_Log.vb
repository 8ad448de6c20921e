' Reads and writes rows of the tb_TransferData_Log table through the inherited SQL Server helper.
' Every method runs the same sequence: build the SQL text, hand it to the base class with
' SetSQLString, fill SQLServerCommand parameters for writes, then connectDB, execute, and
' disconnectDB in Finally. Query methods leave their result in _dataTable, which callers read
' through the DataTable property. Write methods read the private fields, so callers must set the
' matching properties before calling Insert, Update or Delete. Delete marks a row with Status_Id
' -1 instead of removing it, and GetAllAsDataTable leaves those rows out.
Imports System
Imports System.Data
Imports WMS_SM_Formula.DBType_SQLServer


Public Class tb_TransferData_Log
    Inherits WMS_SM_Formula.DBType_SQLServer

    '----- Field --------------------------------------------
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String = ""
    '----- Automatic generated -------------------------------------------
    Private _TransferData_Log_Index As String = ""
    Private _Transfer_Type As String = ""
    Private _Process_ID As String = ""
    Private _Transfer_No As String = ""
    Private _FileName As String = ""
    Private _Total_Record As Integer = 0
    Private _add_by As String = ""
    ''' <summary>
    ''' Starts as the moment the instance is created, not the moment of the write; only Update sends
    ''' it to the database.
    ''' </summary>
    Private _add_date As DateTime = Now
    Private _add_branch As Integer = 0
    ''' <summary>
    ''' Insert is the only method that adds this value as a parameter; Update does not write it.
    ''' </summary>
    Private _Description As String = ""

    '----- Property --------------------------------------------

    Public Property [Description]() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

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

    '***********************************************************
    Public Property TransferData_Log_Index() As String
        Get
            Return _TransferData_Log_Index
        End Get
        Set(ByVal Value As String)
            _TransferData_Log_Index = Value
        End Set
    End Property
    '***********************************************************
    Public Property Transfer_Type() As String
        Get
            Return _Transfer_Type
        End Get
        Set(ByVal Value As String)
            _Transfer_Type = Value
        End Set
    End Property
    '***********************************************************
    Public Property Process_ID() As String
        Get
            Return _Process_ID
        End Get
        Set(ByVal Value As String)
            _Process_ID = Value
        End Set
    End Property
    '***********************************************************
    Public Property Transfer_No() As String
        Get
            Return _Transfer_No
        End Get
        Set(ByVal Value As String)
            _Transfer_No = Value
        End Set
    End Property
    '***********************************************************
    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal Value As String)
            _FileName = Value
        End Set
    End Property
    '***********************************************************
    Public Property Total_Record() As Integer
        Get
            Return _Total_Record
        End Get
        Set(ByVal Value As Integer)
            _Total_Record = Value
        End Set
    End Property
    '***********************************************************
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    '***********************************************************
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property
    '***********************************************************
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property


    '****** Method ***********************************************
    Public Sub GetAllAsDataTable()

        Dim sql As String = " "
        Try
            ' Rows whose status_id is -1 are the ones Delete has marked, so they are left out
            ' here.
            sql = " SELECT     *  FROM tb_TransferData_Log  " & _
            " WHERE    status_id <> -1 "
            MyBase.SetSQLString = sql

            MyBase.connectDB()
            MyBase.EXEC_DataAdapter()

            _dataTable = MyBase.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the query succeeds or throws, so the connection is closed before the
            ' exception reaches the caller.
            MyBase.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' StrAnd is appended straight after the table name with no space or keyword, so the caller
    ''' supplies the whole clause with a leading space. For example, " WHERE status_id &lt;&gt; -1"
    ''' gives the same rows as GetAllAsDataTable. No status filter is added, so marked rows come
    ''' back unless StrAnd excludes them.
    ''' </summary>
    Public Sub GetAllAsDataTableStaAnd(ByVal StrAnd As String)

        Dim sql As String = " "
        Try
            sql = " SELECT     *  FROM tb_TransferData_Log "
            MyBase.SetSQLString = sql & StrAnd

            MyBase.connectDB()
            MyBase.EXEC_DataAdapter()

            _dataTable = MyBase.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
        End Try

    End Sub

    Public Sub GetTranferLogData()
        ' Now is turned into a string and parsed back with CDate, both under the current culture,
        ' then formatted as two-digit day, two-digit month and four-digit year separated by
        ' slashes.
        Dim d As String = CStr(System.DateTime.Now)
        Dim iDate As String = CDate(d.ToString()).ToString("dd/MM/yyyy")

        Dim Sql As String = ""
        Dim StrAnd As String = ""


        Try
            ' The date is put into the SQL as a quoted literal. How the server reads dd/MM/yyyy
            ' therefore depends on its own date settings. StrAnd stays empty, so nothing else is
            ' appended.
            Sql = "SELECT  * from VIEW_Transfer_Log  where add_date = '" & iDate & "' "
            MyBase.SetSQLString = Sql & StrAnd

            MyBase.connectDB()
            MyBase.EXEC_DataAdapter()

            _dataTable = MyBase.GetDataTable


        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
        End Try
    End Sub

    Public Sub Insert()
        Dim sql As String = " "
        Try
            ' Only six columns are written, so add_by, add_date and add_branch are not sent by
            ' Insert even when their properties are set.
            sql = " INSERT INTO tb_TransferData_Log(" & _
            "TransferData_Log_Index,Transfer_Type,Process_ID,Transfer_No,FileName,Total_Record)       " & _
            "VALUES(@TransferData_Log_Index,@Transfer_Type,@Process_ID,@Transfer_No,@FileName,@Total_Record)"


            With MyBase.SQLServerCommand
                ' SQLServerCommand belongs to the base class and is reused by every write method,
                ' so parameters left from an earlier call must be removed first.
                .Parameters.Clear()
                .Parameters.Add("@TransferData_Log_Index", SqlDbType.NVarChar, 13).Value = _TransferData_Log_Index
                .Parameters.Add("@Transfer_Type", SqlDbType.NVarChar, 50).Value = _Transfer_Type
                .Parameters.Add("@Process_ID", SqlDbType.NVarChar, 13).Value = _Process_ID
                .Parameters.Add("@Transfer_No", SqlDbType.NVarChar, 13).Value = _Transfer_No
                .Parameters.Add("@FileName", SqlDbType.NVarChar, 100).Value = _FileName
                .Parameters.Add("@Total_Record", SqlDbType.Int, 10).Value = _Total_Record
                .Parameters.Add("@Description", SqlDbType.NVarChar, 2000).Value = _Description

            End With

            MyBase.SetSQLString = sql
            ' Text command type with ExecuteNonQuery tells the base class to run the statement
            ' without reading a result set.
            MyBase.SetCommandType() = CommandType.Text
            MyBase.SetEXEC_TYPE() = EXEC.ExecuteNonQuery

            MyBase.connectDB()
            MyBase.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' The cached query result is dropped whether the write succeeded or failed.
            _dataTable = Nothing
            MyBase.disconnectDB()
        End Try

    End Sub
    Public Sub Update()

        Dim sql As String = " "
        Try
            ' The row is found by the current _TransferData_Log_Index, and the SET writes that
            ' same value back. An index therefore cannot be changed through Update; set the
            ' property to the row you want before calling.
            sql = " UPDATE tb_TransferData_Log" & _
            " SET TransferData_Log_Index=@TransferData_Log_Index," & _
            "     Transfer_Type=@Transfer_Type," & _
            "     Process_ID=@Process_ID," & _
            "     Transfer_No=@Transfer_No," & _
            "     FileName=@FileName," & _
            "     Total_Record=@Total_Record," & _
            "     add_by=@add_by," & _
            "     add_date=@add_date," & _
            "     add_branch=@add_branch" & _
            "            WHERE          TransferData_Log_Index = @TransferData_Log_Index"


            With MyBase.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@TransferData_Log_Index", SqlDbType.NVarChar, 13).Value = _TransferData_Log_Index
                .Parameters.Add("@Transfer_Type", SqlDbType.NVarChar, 50).Value = _Transfer_Type
                .Parameters.Add("@Process_ID", SqlDbType.NVarChar, 13).Value = _Process_ID
                .Parameters.Add("@Transfer_No", SqlDbType.NVarChar, 13).Value = _Transfer_No
                .Parameters.Add("@FileName", SqlDbType.NVarChar, 100).Value = _FileName
                .Parameters.Add("@Total_Record", SqlDbType.Int, 10).Value = _Total_Record
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' SmallDateTime stores minute precision, so the seconds of _add_date are rounded
                ' away.
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
            End With

            MyBase.SetSQLString = sql
            MyBase.SetCommandType() = CommandType.Text
            MyBase.SetEXEC_TYPE() = EXEC.ExecuteNonQuery

            MyBase.connectDB()
            MyBase.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            MyBase.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' The row stays in the table; setting Status_Id to -1 only hides it from GetAllAsDataTable.
    ''' </summary>
    Public Sub Delete()
        Dim sql As String = ""

        Try
            sql = " UPDATE tb_TransferData_Log SET Status_Id=-1" & _
                  " WHERE TransferData_Log_Index=@TransferData_Log_Index"

            With MyBase.SQLServerCommand
                .Parameters.Clear()
                ' Only the key parameter is needed; Clear above removes whatever the last Insert
                ' or Update left behind.
                .Parameters.Add("@TransferData_Log_Index", SqlDbType.NVarChar, 13).Value = _TransferData_Log_Index
            End With

            MyBase.SetSQLString = sql
            MyBase.SetCommandType() = CommandType.Text
            MyBase.SetEXEC_TYPE() = EXEC.ExecuteNonQuery

            MyBase.connectDB()
            MyBase.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            MyBase.disconnectDB()
        End Try

    End Sub


End Class
