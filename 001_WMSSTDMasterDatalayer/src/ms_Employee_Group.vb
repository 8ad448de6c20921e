' Provides data access for the ms_Employee_Group table on top of the inherited SQL Server helper.
' Each method sets the shared SQL text (and, where used, parameters on the shared
' SQLServerCommand), calls connectDB, executes through EXEC_DataAdapter or EXEC_Command, and calls
' disconnectDB in a Finally block. Query results go to _dataTable, and count checks go to
' _scalarOutput. The operation type passed to the constructor makes SaveData either insert a new
' group or update an existing one. Rows with status_id -1 count as deleted: the delete method sets
' that value, and the listing, edit lookup and ID checks filter it out.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_Module
Imports System.Math

Imports WMS_STD_Formula.VB6_Function

Public Class ms_Employee_Group
    Inherits WMS_STD_Formula.DBType_SQLServer
#Region "Data Dict"
#Region "Field data"
    ''' <summary>
    ''' Holds the result of the most recent query method; each search replaces it, and the DataTable
    ''' property exposes it.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Text form of the last count(*) from isChckID or isExistID; it is kept after the call so a
    ''' caller can read the raw count.
    ''' </summary>
    Private _scalarOutput As String

    Private _employee_Group_Index As String
    Private _employee_Group_Id As String
    Private _description As String

    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' A value of -1 marks a row as deleted; the status_id filters in the queries below depend on
    ''' that value.
    ''' </summary>
    Private _status_id As Integer

#End Region
#Region "Property"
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

    Public Property Employee_Group_Index() As String
        Get
            Return _employee_Group_Index
        End Get
        Set(ByVal value As String)
            _employee_Group_Index = value
        End Set
    End Property

    Public Property Employee_Group_Id() As String
        Get
            Return _employee_Group_Id
        End Get
        Set(ByVal value As String)
            _employee_Group_Id = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property



    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property

#End Region
#Region "Enum"
    ''' <summary>
    ''' Only ADDNEW and UPDATE change what SaveData does; with any other value SaveData skips both
    ''' branches, writes nothing and returns False, the default result of a Boolean function.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
    End Enum
    ''' <summary>
    ''' Set once by the constructor and read by SaveData. An instance is therefore tied to a single
    ''' kind of save for its whole life.
    ''' </summary>
    Dim objStatus As enuOperation_Type
#End Region
#End Region

#Region " Constructor "
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub


#End Region

#Region "Query Method"
    ''' <summary>
    ''' With an empty ColumnName this loads every group whose status_id is not -1 into _dataTable.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strCriteria01 As String = ""
        Dim strCriteria02 As String = ""
        Try
            If ColumnName = "" Then

                strCriteria01 = " SELECT     *    FROM       ms_Employee_Group where status_id != -1"
                strCriteria02 = ""


            Else

            End If
            ' The inherited helper runs whatever text SetSQLString holds at this point, so the
            ' text must be complete before EXEC_DataAdapter is called.
            SetSQLString = strCriteria01 + strCriteria02
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception

            Throw ex
        Finally
            ' Runs whether or not the query throws, so the connection opened by connectDB is
            ' always released.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the single non-deleted group that has the given index. Single quotes in the value are
    ''' doubled so the value stays inside the SQL literal; for example, A'1 becomes 'A''1'.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim strSQLStringComman As String = " SELECT     *    FROM       ms_Employee_Group "
            Dim strCriteria As String = ""
            strCriteria = strCriteria & " WHERE  ms_Employee_Group.Employee_Group_Index = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            SetSQLString = strSQLStringComman + strCriteria

            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Matches on the index only and does not filter status_id, so a deleted group is still
    ''' returned. pFilterValue is appended directly after the closing quote and must therefore be
    ''' SQL that fits there, for example " AND Description LIKE 'X%'". An empty ColumnName is
    ''' required; otherwise the SQL text is empty.
    ''' </summary>
    Public Sub SearchEmployee_Group(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Employee_Group_Index As String)
        Dim strCriteria01 As String = ""
        Dim strCriteria02 As String = ""
        Try
            If ColumnName = "" Then
                strCriteria01 = "SELECT     *    FROM       ms_Employee_Group where Employee_Group_Index ='" & Replace(Employee_Group_Index, "'", "''") & "'"
                strCriteria02 = pFilterValue
            Else

            End If
            SetSQLString = strCriteria01 + strCriteria02
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Builds exactly the same query as SearchEmployee_Group from the same arguments, so the same
    ''' rules for ColumnName and pFilterValue apply.
    ''' </summary>
    Public Sub SearchEmployee_Group_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Employee_Group_Index As String)
        Dim strCriteria01 As String = ""
        Dim strCriteria02 As String = ""
        Try
            If ColumnName = "" Then
                strCriteria01 = "SELECT     *    FROM       ms_Employee_Group where Employee_Group_Index ='" & Replace(Employee_Group_Index, "'", "''") & "'"
                strCriteria02 = pFilterValue
            Else

            End If
            SetSQLString = strCriteria01 + strCriteria02
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one non-deleted row already uses this Employee_Group_Id. It sends
    ''' the ID as a 15-character VarChar parameter rather than embedding it in the SQL text.
    ''' </summary>
    Public Function isChckID(ByVal _Employee_Group_Id As String) As Boolean

        Dim strCriteria01 As String = " select count(*) from ms_Employee_Group where Employee_Group_Id = @Employee_Group_Id and status_id <> -1  "
        Try
            ' SQLServerCommand is shared by every method of the instance, so parameters left by an
            ' earlier call must be removed before this one is added.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Employee_Group_Id", SqlDbType.VarChar, 15).Value = _Employee_Group_Id

            SetSQLString = strCriteria01
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' The count is compared as text: "0" or blank gives False, and any other count, such
            ' as "2", gives True.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then Return False ' not fund data
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region

#Region "Execute Method"
    ''' <summary>
    ''' Inserts the current field values as a new row. add_date comes from the server's getdate(),
    ''' and add_by and add_branch come from the session values WV_UserName and WV_Branch_ID, not
    ''' from this object's properties. status_id is not supplied, so its value comes from the table
    ''' definition.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQLStringComman As String

        Try
            ' The Visual Basic Trim returns "" for Nothing, so an unset ID also triggers
            ' generation of a new ID.
            If Trim(_employee_Group_Id) = "" Then
                Dim ObjAutoNumber As New WMS_STD_Formula.Sy_AutoNumber()
                _employee_Group_Id = ObjAutoNumber.getSys_ID("Employee_Group_Id")
                ObjAutoNumber = Nothing
            End If
            strSQLStringComman = " insert into ms_Employee_Group (Employee_Group_Index,Employee_Group_Id,Description,add_by,add_date,add_branch) "
            strSQLStringComman &= " values (@Employee_Group_Index,@Employee_Group_Id ,@description,@add_by,getdate(),@add_branch)"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Employee_Group_Index", SqlDbType.VarChar, 13).Value = _employee_Group_Index
                .Parameters.Add("@Employee_Group_Id", SqlDbType.VarChar, 15).Value = _employee_Group_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With

            SetSQLString = strSQLStringComman
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            ' True is returned only when no exception occurs; a database failure is rethrown to
            ' the caller, not reported as False.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQLStringComman = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Rewrites Employee_Group_Id and Description for the row found by _employee_Group_Index, and
    ''' stamps update_by, update_date (from server time) and update_branch. Text values are embedded
    ''' with quotes doubled. The branch number is written unquoted because it is an Integer.
    ''' </summary>
    Private Function UpdateEmployee_Group_Master() As Boolean
        Dim strSQLStringComman As String
        Try

            strSQLStringComman = "update ms_Employee_Group set " _
            & "Employee_Group_Id='" & Replace(_employee_Group_Id, "'", "''") _
            & "' ,Description='" & Replace(_description, "'", "''") & "'" _
            & ""

            strSQLStringComman &= ",Update_by = '" & Replace(WV_UserName, "'", "''") & "'"
            strSQLStringComman &= ",update_date=getdate() " _
            & ",update_branch= " & WV_Branch_ID & " "

            strSQLStringComman &= " WHERE Employee_Group_Index='" & Replace(_employee_Group_Index, "'", "''") & "' "

            SetSQLString = strSQLStringComman

            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQLStringComman = Nothing
        End Try
    End Function

    ''' <summary>
    ''' For ADDNEW the passed index is ignored and a new one is drawn from Sy_AutoNumber. The insert
    ''' is skipped with a False result when a non-deleted row already has the ID. For example,
    ''' SaveData("", "", "Night") first checks the ID "", which matches nothing when no row has an
    ''' empty ID, and then Insert_Master generates an ID because the ID is blank. For UPDATE the
    ''' passed index selects the row to rewrite.
    ''' </summary>
    Public Function SaveData(ByVal _Employee_Group_Index As String, ByVal _Employee_Group_Id As String, ByVal _description As String) As Boolean
        Me._employee_Group_Id = _Employee_Group_Id
        Me._description = _description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim ObjAutoNumber As New WMS_STD_Formula.Sy_AutoNumber()


                Me._employee_Group_Index = ObjAutoNumber.getSys_Value("Employee_Group_Index")


                ObjAutoNumber = Nothing
            Case enuOperation_Type.UPDATE
                Me._employee_Group_Index = _Employee_Group_Index
            Case Else

        End Select
        Dim bolComplete As Boolean
        Try

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' The duplicate check runs before the insert, so a clash leaves the table
                    ' unchanged and the caller sees False rather than an exception.
                    bolComplete = Me.isExistID(_Employee_Group_Id)

                    If bolComplete = True Then
                        Return False
                    End If
                    bolComplete = Me.Insert_Master
                    If bolComplete = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE

                    bolComplete = Me.UpdateEmployee_Group_Master
                    If bolComplete = True Then
                        Return True
                    Else
                        Return False
                    End If

            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Performs the same count as isChckID but declares the parameter as VarChar(20). SaveData uses
    ''' this version for its duplicate check.
    ''' </summary>
    Public Function isExistID(ByVal _Employee_Group_Id As String) As Boolean
        Dim strCriteria01 As String = " select count(*) from ms_Employee_Group where Employee_Group_Id = @Employee_Group_Id and status_id <> -1 "
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Employee_Group_Id", SqlDbType.VarChar, 20).Value = _Employee_Group_Id

            SetSQLString = strCriteria01
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then Return False ' not fund data
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Marks the group as deleted by setting status_id to -1 and stamping the update audit columns;
    ''' the row itself stays in the table. Afterwards the group is hidden from SearchData_Click,
    ''' SelectData_For_Edit and both ID checks, so a later ADDNEW can reuse its Employee_Group_Id.
    ''' </summary>
    Public Function DeleteEmployee_Group_Master(ByVal Employee_Group_Index As String) As Boolean
        Dim strSQLStringComman As String
        Me._employee_Group_Index = Employee_Group_Index
        Try
            strSQLStringComman = "update ms_Employee_Group set " _
            & "status_id = -1"

            strSQLStringComman &= ",Update_by = '" & Replace(WV_UserName, "'", "''") & "'"
            strSQLStringComman &= ",update_date=getdate() " _
            & ",update_branch= " & WV_Branch_ID & " "


            strSQLStringComman &= " WHERE Employee_Group_Index='" & Replace(_employee_Group_Index, "'", "''") & "' "

            SetSQLString = strSQLStringComman

            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQLStringComman = Nothing
        End Try
    End Function
#End Region


End Class
