' Reads and writes job problem master rows in the ms_JobProblem table through the SQL Server
' helper it inherits. Each database method sets SetSQLString and any parameters on the shared
' SQLServerCommand, then calls connectDB and runs the statement. It keeps any result in DataTable
' or ScalarOutput and calls disconnectDB in a Finally block. The operation type given to the
' constructor decides what SaveData does: ADDNEW draws a new index, checks the ID for duplicates
' and inserts, while UPDATE rewrites the row at the given index. Deletion only sets status_id to
' -1, and the column search and both ID checks leave those rows out.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports WMS_STD_Formula

Public Class ms_JobProblem
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Passed to the constructor and kept in objStatus; SaveData acts only on ADDNEW and UPDATE, so
    ''' DELETE, SEARCH and NULL make it return False without touching the database.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

    ''' <summary>
    ''' Replaced by the result of each search method; it starts as an empty table so DataTable is
    ''' not Nothing before the first search.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Holds the raw count text from the last isChckID or isExistID call.
    ''' </summary>
    Private _scalarOutput As String


    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


    ''' <summary>
    ''' Key that Update_Master and Delete_Master use to find the row; for ADDNEW, SaveData
    ''' overwrites it with a value from Sy_AutoNumber.
    ''' </summary>
    Private _JobProblem_Index As String

    Public Property JobProblem_Index() As String
        Get
            Return _JobProblem_Index
        End Get
        Set(ByVal value As String)
            _JobProblem_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Business code checked for duplicates among rows whose status_id is not -1; when it is blank
    ''' at insert time, Insert_Master fills it from Sy_AutoNumber.
    ''' </summary>
    Private _JobProblem_Id As String

    Public Property JobProblem_Id() As String
        Get
            Return _JobProblem_Id
        End Get
        Set(ByVal value As String)
            _JobProblem_Id = value
        End Set
    End Property

    Private _process_Id As Integer

    Public Property Process_Id() As Integer
        Get
            Return _process_Id
        End Get
        Set(ByVal value As Integer)
            _process_Id = value
        End Set
    End Property


    Private _description As String

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property


    ''' <summary>
    ''' The audit properties below are only stored here: Insert_Master and Update_Master take the
    ''' user and branch from WV_UserName and WV_Branch_ID and the date from getdate(), not from
    ''' these fields.
    ''' </summary>
    Private _add_by As String
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Private _add_date As Date
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Private _update_by As String
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Private _update_date As Date
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Private _update_branch As Integer
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    ''' <summary>
    ''' Set only by the constructor, so an instance performs one kind of save through SaveData for
    ''' its whole life.
    ''' </summary>
    Private objStatus As enuOperation_Type

    '----- Initialize Object --------------
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Loads active problems, joined to ms_Process for Process_Name, into DataTable. An empty
    ''' pColumnName selects every column plus Process_Name; otherwise pColumnName is used verbatim
    ''' as the select list.
    ''' </summary>
    Public Sub SearchData_Click(ByVal pColumnName As String, ByVal pstrFillter As String)
        Dim strCMD As String = ""
        Dim strWhere As String = ""
        Try
            If pColumnName = "" Then
                strCMD = "SELECT     *, dbo.ms_Process.Process_Name AS Process_Name "
                strCMD = strCMD + "  FROM         dbo.ms_JobProblem LEFT OUTER JOIN "
                strCMD = strCMD + "               dbo.ms_Process ON dbo.ms_JobProblem.Process_Id = dbo.ms_Process.Process_Id "
                strCMD = strCMD + "  WHERE     (dbo.ms_JobProblem.status_id <> - 1)"
            Else
                strCMD = "SELECT   " + pColumnName
                strCMD = strCMD + "  FROM         dbo.ms_JobProblem LEFT OUTER JOIN "
                strCMD = strCMD + "               dbo.ms_Process ON dbo.ms_JobProblem.Process_Id = dbo.ms_Process.Process_Id "
                strCMD = strCMD + "  WHERE     (dbo.ms_JobProblem.status_id <> - 1)"
            End If
            'กรณีสร้าง Where เอง
            strWhere = pstrFillter
            ' pstrFillter is appended right after the status condition, so it must start with its
            ' own connector: AND dbo.ms_JobProblem.Process_Id = 3 yields WHERE
            ' (dbo.ms_JobProblem.status_id <> - 1) AND dbo.ms_JobProblem.Process_Id = 3, and an
            ' empty filter leaves only the status condition.
            SetSQLString = strCMD & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            ' disconnectDB runs whether the query succeeded or threw, and the exception still
            ' reaches the caller.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row with the given index into DataTable; there is no status filter, so a row
    ''' marked -1 by Delete_Master is still returned.
    ''' </summary>
    Public Sub SearchJobProblem(ByVal JobProblem_Index As String)
        Dim strCMD As String = ""
        Dim strWhere As String = ""
        Try
            strCMD = "SELECT     *    "
            strCMD = strCMD + " FROM       ms_JobProblem "
            strCMD = strCMD + " WHERE JobProblem_Index = @JobProblem_Index"
            With SQLServerCommand
                ' Clearing is needed because SQLServerCommand is shared by all methods of the
                ' instance, and parameters left from an earlier call would otherwise stay
                ' attached.
                .Parameters.Clear()
                ' Nothing becomes an empty string so the parameter always carries a value; an
                ' index of Nothing therefore matches only rows whose index is empty.
                .Parameters.Add("@JobProblem_Index", SqlDbType.VarChar).Value = If(JobProblem_Index, "")
            End With
            SetSQLString = strCMD & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataTable with the ms_JobSolution rows of one process whose Status_id is exactly 0, so
    ''' rows at -1 or any other status are left out.
    ''' </summary>
    Public Sub getProblemSolution_Process(ByVal Process_Id As Integer)
        Dim strCMD As String = " "
        Try
            strCMD = " SELECT   * "
            strCMD += " FROM    ms_JobSolution "
            strCMD += " WHERE   Status_id = 0 "
            ' Process_Id is an Integer and is written into the text as digits, so 5 gives and
            ' Process_Id = 5.
            strCMD = strCMD + " and     Process_Id = " & Process_Id
            SetSQLString = strCMD
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when at least one ms_JobProblem row with a status_id other than -1 has this ID.
    ''' The count comes back as text through GetScalarOutput: 0 or an empty string gives False, and
    ''' any other count such as 1 or 2 gives True.
    ''' </summary>
    Public Function isChckID(ByVal _JobProblem_Id As String) As Boolean
        Try
            Dim strSql As String = " select count(*) from ms_JobProblem where JobProblem_Id = @JobProblem_Id and status_id <> -1   "
            SQLServerCommand.Parameters.Clear()
            With SQLServerCommand.Parameters
                ' The parameter is declared 15 characters long here, while isExistID declares 20
                ' for the same column.
                .Add("@JobProblem_Id", SqlDbType.VarChar, 15).Value = _JobProblem_Id
            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            ' A scalar execution is what makes GetScalarOutput hold the count afterwards.
            SetEXEC_TYPE = EXEC.Scalar

            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Inserts one row from the fields that SaveData filled; add_date comes from the server's
    ''' getdate(). Returns True once EXEC_Command finishes, and any failure is rethrown rather than
    ''' returned as False.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSql As String
        Try
            ' A Nothing, empty or whitespace-only ID is replaced with one from Sy_AutoNumber; this
            ' happens after SaveData's duplicate check, which therefore looked up the blank ID.
            If Trim(_JobProblem_Id) = "" Then
                Dim getNo As New Sy_AutoNumber
                _JobProblem_Id = getNo.getSys_ID("JobProblem_Id")
                getNo = Nothing
            End If

            strSql = " insert into ms_JobProblem(JobProblem_Index,JobProblem_Id,process_Id,Description,add_by,add_date,add_branch)"
            strSql += " values(@JobProblem_Index,@JobProblem_Id,@process_Id,@description,@add_by,getdate(),@add_branch)"

            strSql = strSql
            With SQLServerCommand
                .Parameters.Clear()

                ' Declared lengths are 13 for the index, 15 for the ID, 100 for the description
                ' and 50 for the user name.
                .Parameters.Add("@JobProblem_Index", SqlDbType.VarChar, 13).Value = _JobProblem_Index
                .Parameters.Add("@JobProblem_Id", SqlDbType.VarChar, 15).Value = _JobProblem_Id
                .Parameters.Add("@process_Id", SqlDbType.Int).Value = _process_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID

            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Rewrites the ID, description, process, updater, update date and branch of the row matching
    ''' _JobProblem_Index. It returns True after EXEC_Command even if no row matched, since only an
    ''' exception signals failure.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSql As String
        Try
            strSql = "update ms_JobProblem set JobProblem_Id=@JobProblem_Id ,Description=@description"
            ' Process and branch are numeric and are written into the text directly, so
            ' _process_Id 4 and branch 2 give ,process_Id = 4 and ,update_branch= 2.
            strSql = strSql & ",process_Id = " & _process_Id & ""
            strSql = strSql & ",Update_by = @update_by"
            strSql = strSql & ",update_date=getdate() "
            strSql = strSql & ",update_branch= " & WV_Branch_ID & " "
            strSql = strSql & " WHERE JobProblem_Index=@JobProblem_Index "

            With SQLServerCommand
                .Parameters.Clear()
                ' Each If(x, "") sends an empty string in place of Nothing.
                .Parameters.Add("@JobProblem_Id", SqlDbType.VarChar).Value = If(_JobProblem_Id, "")
                .Parameters.Add("@description", SqlDbType.VarChar).Value = If(_description, "")
                .Parameters.Add("@update_by", SqlDbType.VarChar).Value = If(WV_UserName, "")
                .Parameters.Add("@JobProblem_Index", SqlDbType.VarChar).Value = If(_JobProblem_Index, "")
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Marks the row deleted by setting status_id to -1 instead of removing it, so the row stays
    ''' readable through SearchJobProblem. The given index is also kept in _JobProblem_Index.
    ''' </summary>
    Public Function Delete_Master(ByVal JobProblem_Index As String) As Boolean
        _JobProblem_Index = JobProblem_Index
        Dim strSql As String
        Try
            strSql = "update ms_JobProblem set status_id = -1"
            strSql = strSql & " WHERE JobProblem_Index=@JobProblem_Index "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@JobProblem_Index", SqlDbType.VarChar).Value = If(_JobProblem_Index, "")
            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Same count check as isChckID, with the parameter declared 20 characters long; SaveData uses
    ''' this one to refuse duplicate IDs on ADDNEW.
    ''' </summary>
    Public Function isExistID(ByVal _JobProblem_Id As String) As Boolean
        Try
            Dim strSql As String = " select count(*) from ms_JobProblem where JobProblem_Id = @JobProblem_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            With SQLServerCommand.Parameters
                .Add("@JobProblem_Id", SqlDbType.VarChar, 20).Value = _JobProblem_Id
            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Copies the arguments into the fields, then dispatches on objStatus. For ADDNEW the passed
    ''' index is ignored and a new one comes from Sy_AutoNumber, and False means the ID already
    ''' exists among rows not marked -1. For UPDATE the passed index selects the row.
    ''' </summary>
    Public Function SaveData(ByVal _JobProblem_Index As String, ByVal _JobProblem_Id As String, ByVal _process_Id As Integer, ByVal _description As String) As Boolean
        Me._JobProblem_Id = _JobProblem_Id
        Me._process_Id = _process_Id
        Me._description = _description
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim getNo As New Sy_AutoNumber
                ' getSys_Value supplies the index here, while Insert_Master calls getSys_ID for a
                ' blank ID.
                Me._JobProblem_Index = getNo.getSys_Value("JobProblem_Index")
                getNo = Nothing
            Case enuOperation_Type.UPDATE
                Me._JobProblem_Index = _JobProblem_Index
        End Select
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    If isExistID(_JobProblem_Id) = True Then
                        Return False
                    Else
                        If Insert_Master() = True Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Case enuOperation_Type.UPDATE
                    If Update_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If
                ' Any other operation type reaches the end of the function, which then returns the
                ' default value False.
                Case Else
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
