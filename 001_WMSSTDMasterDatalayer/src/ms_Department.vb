' Reads and writes department rows in ms_Department through helpers inherited from
' DBType_SQLServer. Every method follows the same steps: set the SQL text, fill the shared
' SQLServerCommand parameters where needed, set the command and execution type, connect, execute,
' and call disconnectDB in Finally. Read methods leave their result in _dataTable, which the
' DataTable property exposes. The existence checks leave the row count as text in _scalarOutput.
' Inserts and updates go through SaveData, whose branch is fixed by the operation type given to
' the constructor. Delete_Master is called on its own and only sets status_id to -1, which almost
' every query then filters out.
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class ms_Department
    Inherits DBType_SQLServer

#Region " Construtor "

    ''' <summary>
    ''' Only ADDNEW and UPDATE change what SaveData does. Every other value, DELETE and SEARCH
    ''' included, makes SaveData return False without touching the database.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Combo_Box = 100
        DataGridView = 101
        GetPopUp_Department = 102
        None = 103
        Read_Master = 104
        ViewLIST = 105
    End Enum

    ''' <summary>
    ''' The operation type is stored once here and read by SaveData on every call. One instance
    ''' therefore either inserts or updates, and switching modes needs a new instance.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        objStatus = Operation_Type
    End Sub

#End Region

#Region " Variable "

    ''' <summary>
    ''' Starts as an empty table so DataTable is not Nothing before the first read. Each search
    ''' method replaces it with the table the base class returns.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the scalar text from the last isChckID or isExistID call, for example "0" or "2".
    ''' </summary>
    Private _scalarOutput As String

    ''' <summary>
    ''' Set by SaveData, either generated on ADDNEW or taken from the caller on UPDATE.
    ''' Delete_Master also sets it before building its SQL.
    ''' </summary>
    Private _department_Index As String
    Private _department_Id As String
    Private _description As String

    ''' <summary>
    ''' Insert_Master, Update_Master and Delete_Master take the user and branch from W_Module, not
    ''' from these audit fields, so setting these properties does not change what is written.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer

    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer

    Private objStatus As enuOperation_Type

#End Region

#Region " Property "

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

    Public Property Department_Index() As String
        Get
            Return _department_Index
        End Get
        Set(ByVal Value As String)
            _department_Index = Value
        End Set
    End Property

    Public Property Department_Id() As String
        Get
            Return _department_Id
        End Get
        Set(ByVal Value As String)
            _department_Id = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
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


#End Region

#Region " Method "

    '-- Search methode section 
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSearchValue As String = ""
        Dim strWhereClause As String = ""

        'การค้นหาแบบระบุคอลัมม์
        Try
            ' Only an empty ColumnName builds a query. It returns every row not marked with
            ' status_id -1, and pFilterValue is not used.
            If ColumnName = "" Then
                strSearchValue = " SELECT     *    FROM       ms_Department where status_id != -1"
                strWhereClause = ""
            Else
                'ไม่ถูกใช้แล้ว
            End If
            'raise query
            MyBase.SetSQLString = strSearchValue & strWhereClause
            'connect DB
            MyBase.connectDB()
            'execute query with dataaddapter
            MyBase.EXEC_DataAdapter()
            'return the result
            _dataTable = MyBase.GetDataTable

        Catch exp As Exception
            Throw exp
        Finally
            ' Because this sits in Finally, disconnectDB is called whether the query succeeds or
            ' throws.
            MyBase.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the non-deleted rows whose Department_Id equals pFilterValue exactly, with all
    ''' columns, into DataTable.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim strSearchValue As String = ""


            Dim strWhereClause As String = ""

            strSearchValue = " SELECT     *    FROM       ms_Department "
            strWhereClause = ""
            ' Single quotes are doubled so the value stays inside the SQL literal. For example,
            ' O'Neil becomes 'O''Neil'.
            strWhereClause &= " WHERE  ms_Department.Department_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"


            'raise query
            MyBase.SetSQLString = strSearchValue & strWhereClause
            'connect DB
            MyBase.connectDB()
            'execute query with dataaddapter
            MyBase.EXEC_DataAdapter()
            'return the result
            _dataTable = MyBase.GetDataTable
        Catch exp As Exception
            Throw exp
        Finally
            MyBase.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataTable with only the three lookup columns, either for all active rows or for those
    ''' where one column equals a value.
    ''' </summary>
    Public Sub getPopup_Department(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSearchValue As String = ""
        Dim strWhereClause As String = ""

        'การค้นหาแบบระบุคอลัมม์
        Try
            If ColumnName = "" Then
                strSearchValue = " SELECT    Department_Index, Department_Id,Description      FROM       ms_Department where status_id != -1"
                strWhereClause = ""
            Else
                strSearchValue = " SELECT    Department_Index, Department_Id,Description      FROM       ms_Department "
                ' ColumnName goes into the SQL as written, so it must be a real ms_Department
                ' column; only the value is quote-escaped. For example, ("Department_Id", "D01")
                ' gives WHERE Department_Id = 'D01' and status_id != -1.
                strWhereClause = " WHERE   " & ColumnName & "  = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"
            End If
            'raise query
            MyBase.SetSQLString = strSearchValue & strWhereClause
            'connect DB
            MyBase.connectDB()
            'execute query with dataaddapter
            MyBase.EXEC_DataAdapter()
            'return the result
            _dataTable = MyBase.GetDataTable
        Catch exp As Exception
            Throw exp
        Finally
            MyBase.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Add_WhereString is appended after "where status_id != -1 ", so it has to start with a
    ''' connector, such as " and Description like 'A%'". An empty string returns all active rows.
    ''' </summary>
    Public Sub getPopup_Search(ByVal Add_WhereString As String)
        Dim strSearchValue As String = ""
        Dim strWhereClause As String = Add_WhereString

        'การค้นหาแบบระบุคอลัมม์
        Try
            strSearchValue = " SELECT    Department_Index, Department_Id,Description      FROM       ms_Department where status_id != -1 "
            'raise query
            MyBase.SetSQLString = strSearchValue & strWhereClause
            'connect DB
            MyBase.connectDB()
            'execute query with dataaddapter
            MyBase.EXEC_DataAdapter()
            'return the result
            _dataTable = MyBase.GetDataTable
        Catch exp As Exception
            Throw exp
        Finally
            MyBase.disconnectDB()
        End Try
    End Sub
    '-- Search methode section 
    Public Sub SearchDepartment(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Department_Index As String)
        Dim strSearchValue As String = ""
        Dim strWhereClause As String = ""

        'การค้นหาแบบระบุคอลัมม์
        Try
            ' Looks up one department by Department_Index and appends pFilterValue unchanged after
            ' that condition. Unlike the other reads there is no status filter, so a row marked -1
            ' is still returned.
            If ColumnName = "" Then
                strSearchValue = "SELECT     *    FROM       ms_Department where Department_Index ='" & Replace(Department_Index, "'", "''") & "'"
                strWhereClause = pFilterValue
            Else
                'ไม่ถูกใช้แล้ว
            End If
            'raise query
            MyBase.SetSQLString = strSearchValue & strWhereClause
            'connect DB
            MyBase.connectDB()
            'execute query with dataaddapter
            MyBase.EXEC_DataAdapter()
            'return the result
            _dataTable = MyBase.GetDataTable

        Catch exp As Exception
            Throw exp
        Finally
            MyBase.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one non-deleted row has the given Department_Id. The count comes
    ''' back as text: "0" or blank maps to False, and "1" or more maps to True.
    ''' </summary>
    Public Function isChckID(ByVal _Department_Id As String) As Boolean
        Dim strSQLString As String
        Try
            strSQLString = " select count(*) from ms_Department where Department_Id = @Department_Id and status_id <> -1  "
            ' SQLServerCommand is shared by every method of the instance, so parameters left from
            ' an earlier call are cleared before the new ones are added.
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Department_Id", SqlDbType.VarChar, 15).Value = _Department_Id
            MyBase.SetSQLString = strSQLString
            MyBase.SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            MyBase.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute_Scalar
            MyBase.connectDB()
            MyBase.EXEC_Command()
            _scalarOutput = MyBase.GetScalarOutput
            ' Blank is treated like zero, so an empty scalar result counts as not found.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                isChckID = False
            Else
                isChckID = True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Called only from SaveData in ADDNEW mode. It returns True once EXEC_Command completes, and
    ''' any failure arrives as an exception rather than False.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSql As String
        Try

            'gen Department_Id
            If Trim(_department_Id) = "" Then
                Dim autoGen As New Sy_AutoNumber
                _department_Id = autoGen.getSys_ID("Department_Id")
                _department_Id = _department_Id
                autoGen = Nothing
            End If

            strSql = " insert into ms_Department (Department_Index,Department_Id,Description,add_by,add_date,add_branch) "
            ' add_date comes from the server clock through getdate(), not from the Add_date
            ' property.
            strSql &= " values (@Department_Index,@Department_Id ,@description,@add_by,getdate(),@add_branch)"


            strSql = strSql

            With SQLServerCommand
                .Parameters.Clear()
                ' These are variable-length parameters with declared sizes of 13, 15, 100 and 50,
                ' so SqlClient sends at most that many characters of each value.
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _department_Index
                .Parameters.Add("@Department_Id", SqlDbType.VarChar, 15).Value = _department_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description

                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
            End With

            MyBase.SetSQLString = strSql
            MyBase.SetCommandType = DBType_SQLServer.enuCommandType.[TEXT]
            MyBase.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute_Non_Query
            MyBase.connectDB()
            MyBase.EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
            strSql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites Department_Id and Description of the row matched by Department_Index and stamps the
    ''' update audit columns. It returns True whenever EXEC_Command raises no exception; the number
    ''' of affected rows is not checked.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSql As String
        Try
            strSql = "update ms_Department" & " set " & "Department_Id=@Department_Id " & ",Description=@description"
            strSql &= ",Update_by = @Update_by"
            strSql &= ",update_date=getdate() "
            ' The branch id is placed into the SQL text directly, while the other values are sent
            ' as parameters.
            strSql &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSql &= " WHERE Department_Index=@Department_Index "

            strSql = strSql
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                ' Nothing values are sent as empty strings, so an unset index matches only rows
                ' whose index is ''.
                .Parameters.Add("@Department_Id", SqlDbType.VarChar, 15).Value = If(_department_Id, "")
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = If(CStr(W_Module.WV_UserName), "")
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = If(_department_Index, "")
            End With

            MyBase.SetSQLString = strSql
            MyBase.SetCommandType = DBType_SQLServer.enuCommandType.[TEXT]
            MyBase.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute_Non_Query
            MyBase.connectDB()
            MyBase.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
            strSql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: sets status_id to -1 for the given Department_Index, so the status-filtered
    ''' reads skip the row while it stays in the table. The index is also kept in the field.
    ''' </summary>
    Public Function Delete_Master(ByVal department_Index As String) As Boolean
        Me._department_Index = department_Index
        Dim strSql As String

        Try
            strSql = "update ms_Department" & " set " & "status_id = -1"
            strSql &= ",Update_by = @Update_by"
            strSql &= ",update_date=getdate() "
            strSql &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSql &= " WHERE department_Index=@department_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = If(CStr(W_Module.WV_UserName), "")
                .Parameters.Add("@department_Index", SqlDbType.VarChar, 13).Value = If(_department_Index, "")
            End With

            MyBase.SetSQLString = strSql
            MyBase.SetCommandType = DBType_SQLServer.enuCommandType.[TEXT]
            MyBase.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute_Non_Query
            MyBase.connectDB()
            MyBase.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
            strSql = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Same check as isChckID except that the parameter is declared 20 characters wide instead of
    ''' 15. SaveData uses this check before inserting.
    ''' </summary>
    Public Function isExistID(ByVal _department_Id As String) As Boolean
        Dim strSQLString As String
        Try
            strSQLString = " select count(*) from ms_Department where department_Id = @department_Id and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@department_Id", SqlDbType.VarChar, 20).Value = _department_Id
            MyBase.SetSQLString = strSQLString
            MyBase.SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            MyBase.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute_Scalar
            MyBase.connectDB()
            MyBase.EXEC_Command()
            _scalarOutput = MyBase.GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                isExistID = False
            Else
                isExistID = True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Department_Id and description are always copied to the fields first. For ADDNEW the
    ''' _department_Index argument is ignored and a new index comes from Sy_AutoNumber; for UPDATE
    ''' the argument is the key of the row to change.
    ''' </summary>
    Public Function SaveData(ByVal _department_Index As String, ByVal _department_Id As String, ByVal _description As String) As Boolean
        Dim Result As Boolean
        Me._department_Id = _department_Id
        Me._description = _description



        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim autoGen As New Sy_AutoNumber
                Me._department_Index = autoGen.getSys_Value("department_Index")

                autoGen = Nothing

            Case enuOperation_Type.DELETE

            Case enuOperation_Type.UPDATE
                Me._department_Index = _department_Index

            Case enuOperation_Type.SEARCH

        End Select

        Try

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' The duplicate check runs on the Department_Id as passed, before
                    ' Insert_Master may generate one for a blank value. For example, an existing
                    ' active "D01" makes SaveData return False and nothing is inserted.
                    Result = isExistID(_department_Id)
                    If Result Then
                        SaveData = False
                        Exit Function
                    Else
                        Result = Insert_Master()
                        If Result Then
                            SaveData = True
                            Exit Function
                        Else
                            SaveData = False
                            Exit Function
                        End If
                    End If

                Case enuOperation_Type.UPDATE

                    Result = Update_Master()
                    If Result Then
                        SaveData = True
                        Exit Function
                    Else
                        SaveData = False
                        Exit Function
                    End If

                Case enuOperation_Type.DELETE


            End Select

        Catch ex As Exception
            Throw ex
        End Try


    End Function

#End Region
End Class
