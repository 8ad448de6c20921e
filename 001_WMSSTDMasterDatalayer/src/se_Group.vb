' Maps one row of the se_Group table to properties and reads and writes that table through the
' inherited SQL Server helper. Each operation follows the same steps: build the SQL text, fill the
' shared command's parameters, set the SQL string, command type and execution kind, connect,
' execute, and disconnect in Finally whether or not execution succeeded. Deleting only sets
' status_id to -1. SelectAll and SearchData_Click skip rows with that status, but getPopup_Search
' does not filter by status. Query results replace the table exposed by DataTable.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula
Public Class se_Group
    Inherits DBType_SQLServer
#Region " Properties "
    Dim SearchIndex As Int16 = 0
    Private _dataTable As DataTable = New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Dim _Group As se_Group
    Private _scalarOutput As String = ""
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Private _Group_Index As String = ""
    Public Property Group_Index() As String
        Get
            Return _Group_Index
        End Get
        Set(ByVal Value As String)
            _Group_Index = Value
        End Set
    End Property

    Private _Group_Id As String = ""
    Public Property Group_Id() As String
        Get
            Return _Group_Id
        End Get
        Set(ByVal Value As String)
            _Group_Id = Value
        End Set
    End Property

    Private _Group_Type As String = ""
    Public Property Group_Type() As String
        Get
            Return _Group_Type
        End Get
        Set(ByVal Value As String)
            _Group_Type = Value
        End Set
    End Property

    Private _Group_Des As String = ""
    Public Property Group_Des() As String
        Get
            Return _Group_Des
        End Get
        Set(ByVal Value As String)
            _Group_Des = Value
        End Set
    End Property

    Private _Add_by As String = ""
    Public Property add_by() As String
        Get
            Return _Add_by
        End Get
        Set(ByVal Value As String)
            _Add_by = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to today but is never sent to the database; insert and update stamp the server's
    ''' GETDATE() instead.
    ''' </summary>
    Private _Add_date As Date = Date.Today
    Public Property add_date() As Date
        Get
            Return _Add_date
        End Get
        Set(ByVal Value As Date)
            _Add_date = Value
        End Set
    End Property

    Private _Add_branch As Int32 = 0
    Public Property add_branch() As Integer
        Get
            Return _Add_branch
        End Get
        Set(ByVal Value As Integer)
            _Add_branch = Value
        End Set
    End Property

    Private _Update_by As String = ""
    Public Property update_by() As String
        Get
            Return _Update_by
        End Get
        Set(ByVal Value As String)
            _Update_by = Value
        End Set
    End Property

    Private _Update_date As Date = Date.Today
    Public Property update_date() As Date
        Get
            Return _Update_date
        End Get
        Set(ByVal Value As Date)
            _Update_date = Value
        End Set
    End Property

    Private _Update_branch As Int32 = 0
    Public Property update_branch() As Integer
        Get
            Return _Update_branch
        End Get
        Set(ByVal Value As Integer)
            _Update_branch = Value
        End Set
    End Property

    Private _Status_Id As Int32 = 0
    Public Property status_id() As Integer
        Get
            Return _Status_Id
        End Get
        Set(ByVal Value As Integer)
            _Status_Id = Value
        End Set
    End Property

    Private _Search_INDEX As Int32 = 0
    Public Property Search_INDEX() As Integer
        Get
            Return _Search_INDEX
        End Get
        Set(ByVal Value As Integer)
            _Search_INDEX = Value
        End Set
    End Property

    ''' <summary>
    ''' Several names share a value: INSERT_Data and INSERTDATA_PERSONAL equal ADDNEW (0), and
    ''' Update_Data equals UPDATE (1), so a comparison against either name matches. AllData,
    ''' GET_DATA and Retrieve_By_Field_And_Status start a separate range at 100.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        AllData = 100
        GET_DATA = 101
        INSERT_Data = ADDNEW
        INSERTDATA_PERSONAL = ADDNEW
        Retrieve_By_Field_And_Status = 102
        Update_Data = UPDATE
    End Enum

    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Lets the caller replace the operation chosen in the constructor after the object exists.
    ''' </summary>
    Public Property Operation() As se_Group.enuOperation_Type
        Get
            Return ObjStatus
        End Get
        Set(ByVal Value As se_Group.enuOperation_Type)
            ObjStatus = Value
        End Set
    End Property
#End Region

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

#Region "Insert"

    Public Function InsertGroup_Master() As Boolean
        Dim Sql As String
        Try
            ' A blank or whitespace-only Group_Id triggers automatic numbering. Only in that case
            ' are the creator name and branch filled from the session globals, so a caller
            ' supplying its own Group_Id must set add_by and add_branch itself.
            If Trim(_Group_Id) = "" Then
                Dim numberDoc As Sy_AutoNumber = New Sy_AutoNumber
                _Group_Id = numberDoc.getSys_ID("Group_Id")
                _Add_by = WV_UserName
                _Add_branch = WV_Branch_ID
                numberDoc = Nothing
            End If

            ' Group_Index is not generated here, so the caller must set it before inserting.
            ' Add_date comes from the server clock through GETDATE().
            Sql = " insert into se_Group(" & _
                    " Group_Index, " & _
                    " Group_Id , " & _
                    " Group_Type, " & _
                    " Group_Des, " & _
                    " Add_by, " & _
                    " Add_date, " & _
                    " Add_branch, " & _
                    " Status_Id)" & _
                    "values (@Group_Index, @Group_Id ,@Group_Type,@Group_Des,@Add_by,GETDATE(),@Add_branch,@Status_Id)"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Group_Index", SqlDbType.VarChar, 50).Value = Group_Index
                .Parameters.Add("@Group_Id", SqlDbType.VarChar, 50).Value = _Group_Id
                .Parameters.Add("@Group_Type", SqlDbType.VarChar, 50).Value = _Group_Type
                .Parameters.Add("@Group_Des", SqlDbType.VarChar, 50).Value = _Group_Des
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _Add_by
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = _Add_branch
                .Parameters.Add("@Status_id", SqlDbType.Int).Value = _Status_Id
            End With

            SetSQLString = Sql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Execute_Command
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Sql = Nothing
        End Try
    End Function

#End Region

#Region "Update"
    Public Function UpdateGroup_Master() As Boolean
        Dim Sql As String
        Try

            ' The editor's name and branch are overwritten from the session globals on every
            ' update, so values set through update_by and update_branch never reach the database.
            _Update_by = WV_UserName
            _Update_branch = WV_Branch_ID

            ' The row is matched by Group_Index, so that property must hold the key of an existing
            ' row. Update_date is set from GETDATE().
            Sql = "UPDATE se_Group  " & _
                  " SET Group_Id=@Group_Id , " & _
                  " Group_Type=@Group_Type , " & _
                  " Group_Des=@Group_Des , " & _
                  " Update_by=@Update_by , " & _
                  " Update_date=GETDATE(), " & _
                  " Update_branch=@Update_branch , " & _
                  " Status_Id=@Status_Id  " & _
                  " WHERE Group_Index=@Group_Index"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Clear()
                .Parameters.Add("@Group_Index", SqlDbType.VarChar, 50).Value = Group_Index
                .Parameters.Add("@Group_Id", SqlDbType.VarChar, 50).Value = _Group_Id
                .Parameters.Add("@Group_Type", SqlDbType.VarChar, 50).Value = _Group_Type
                .Parameters.Add("@Group_Des", SqlDbType.VarChar, 50).Value = _Group_Des

                .Parameters.Add("@Update_branch", SqlDbType.Int).Value = _Update_branch
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = _Update_by
                .Parameters.Add("@Status_Id", SqlDbType.Int).Value = _Status_Id
            End With

            SetSQLString = Sql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Execute_Command
            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Sql = Nothing
        End Try
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Soft delete: the row stays in se_Group with status_id -1. The argument is also copied into
    ''' the Group_Index property, so afterward the instance refers to the deleted group.
    ''' </summary>
    Public Function DeleteGroup_Master(ByVal Group_Index As String) As Boolean

        _Group_Index = Group_Index
        Dim Sql As String

        Try
            Sql = "UPDATE se_Group "
            Sql += " SET status_id = -1"
            Sql += " WHERE Group_Index = @Group_Index "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Group_Index", SqlDbType.VarChar, 50).Value = _Group_Index

            SetSQLString = Sql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Execute_Command
            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Sql = Nothing
        End Try

    End Function

#End Region

#Region "Search Data"
    Public Sub SelectAll()
        Dim Sql As String
        Try
            Sql = " SELECT * "
            Sql += " FROM se_group "
            ' -1 marks rows removed by DeleteGroup_Master.
            Sql += " WHERE status_id <> -1"
            SetSQLString = Sql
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
    ''' ColumnType carries the search text, and the Search_INDEX property chooses which column that
    ''' text is matched against.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnType As String, ByVal Group_Index As String)
        Dim Sql As String = ""
        Dim condition As String = ""
        Try
            ' group_type_des turns the numeric group_type into a label; for example, 1 becomes
            ' 'User'. The WHERE clause below keeps only types 0 and 1, so this query never returns
            ' the labels for 2 and 3.
            Sql = " select *,group_type_des = case group_type "
            Sql += " when 0 then 'Admin System' "
            Sql += " when 1 then 'User' "
            Sql += " when 2 then 'Customer Group' "
            Sql += " when 3 then 'Supplier  Group' "
            Sql += "   End"
            Sql += " FROM   se_Group where status_id != -1 and group_Type <= 1"
            ' A non-empty Group_Index takes priority, and ColumnType and Search_INDEX are then
            ' ignored. Single quotes are doubled so the value stays inside its SQL string literal.
            If Not Group_Index = "" Then
                condition = " AND Group_Index='" & Group_Index.Replace("'", "''") & "'"
            Else
                ' With empty search text, or a Search_INDEX other than 0, 1 or 2, no condition is
                ' added, and every active Admin System or User group is returned.
                If Not ColumnType = "" Then
                    Select Case _Search_INDEX
                        Case 0 'Group Id
                            condition += " and group_Id = '" & ColumnType.Replace("'", "''").Trim & "' "
                        Case 1 'group_Type
                            condition += " and group_Type = '" & ColumnType.Replace("'", "''").Trim & "' "
                        Case 2 'Group Name
                            ' Substring match: the text "ab" becomes and group_des like '%ab%'.
                            ' Trim runs after the quotes are doubled and removes only outer
                            ' whitespace.
                            condition += " and group_des like '%" & ColumnType.Replace("'", "''").Trim & "%' "
                    End Select
                End If
            End If

            SetSQLString = Sql + condition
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
    ''' WhereString is appended directly after the table name with nothing in between, so it must
    ''' begin with a space and its own WHERE keyword, for example " WHERE status_id &lt;&gt; -1". No
    ''' status filter is applied here, so soft-deleted rows appear unless the caller excludes them.
    ''' </summary>
    Public Sub getPopup_Search(ByVal WhereString As String)
        Dim Sql As String = ""
        Try
            Sql = " SELECT   * "
            Sql += " FROM    se_Group"
            SetSQLString = Sql + WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
#End Region

End Class
