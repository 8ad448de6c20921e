' Manages ms_ItemRef rows through the SQL Server command state inherited from DBType_SQLServer.
' The search methods set the statement text, connect, fill _dataTable through EXEC_DataAdapter and
' disconnect. Insert and Update send every field of the object as a parameter, so callers must
' fill all properties, audit ones included, before calling them. Delete sets status_id to -1 on
' the row matching ItemRef_Index, and all three reads exclude such rows.
Option Explicit On 

Imports WMS_STD_Formula

Public Class ms_ItemRef
    Inherits WMS_STD_Formula.DBType_SQLServer

    Enum enuOperation_Type

        ADDNEW
        UPDATE
        DELETE
        SEARCH
        [NULL]

    End Enum

#Region "Variable"

    ''' <summary>
    ''' Holds the result of the last search; Insert sets it to Nothing, so DataTable returns Nothing
    ''' after an insert until a search runs again.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String 'use for get ID
    Private _ItemRef_Index As String
    Private _ItemRef_Id As String
    Private _Description As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _status_id As Integer
    Private objStatus As enuOperation_Type

#End Region

#Region "Get / Set"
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
    Public Property ItemRef_Index() As String
        Get
            Return _ItemRef_Index
        End Get
        Set(ByVal value As String)
            _ItemRef_Index = value
        End Set
    End Property

    Public Property ItemRef_Id() As String
        Get
            Return _ItemRef_Id
        End Get
        Set(ByVal value As String)
            _ItemRef_Id = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    ''' <summary>
    ''' Insert and Update write these audit properties as given; only Delete takes the user and
    ''' branch from W_Module and the date from the server.
    ''' </summary>
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal value As DateTime)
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

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal value As DateTime)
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


#Region "Constructor"
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Search"

    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim whereString As String = ""

        Try

            ' An empty ColumnName selects every row whose status_id is not -1.
            If ColumnName = "" Then
                strSQL = "select * from ms_ItemRef where status_id != -1"
                whereString = ""
            Else

            End If

            SetSQLString = strSQL & whereString
            connectDB()
            Call EXEC_DataAdapter()

            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally

            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the same rows as SearchData_Click with an empty column name: every ms_ItemRef row
    ''' whose status_id is not -1, replacing the previous table.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     * " _
            & " FROM ms_ItemRef " _
            & " WHERE    status_id <> -1 "

            SetSQLString = strSQL
            connectDB()
            Call EXEC_DataAdapter()

            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Excludes the row with index '0' as well as deleted rows; WhereString follows the filter
    ''' directly, so it must be empty or begin with its own connector, such as " AND ItemRef_Id LIKE
    ''' 'R%'".
    ''' </summary>
    Public Sub getPopup_Search(ByVal WhereString As String)
        Dim strSQL As String = ""
        Dim whereFilter As String = ""

        Try
            strSQL = " select * from ms_ItemRef where  ItemRef_Index not in ('0') and status_id  not in (-1) "

            SetSQLString = strSQL & WhereString
            connectDB()
            Call EXEC_DataAdapter()

            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
#End Region

#Region "SaveData"
    ''' <summary>
    ''' Inserts the object's fields as one row through parameters; ItemRef_Index is written as
    ''' given, since nothing here generates it. The two dates are sent as smalldatetime, which
    ''' rounds to the minute and cannot hold an unset DateTime, so both must be set to real dates
    ''' first.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "

        Try
            strSQL = " INSERT INTO ms_ItemRef(ItemRef_Index,ItemRef_Id,Description,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id) " & _
                "      VALUES(@ItemRef_Index,@ItemRef_Id,@Description,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"

            With SQLServerCommand
                .Parameters.Clear()

                .Parameters.Add("@ItemRef_Index", SqlDbType.VarChar, 13).Value = _ItemRef_Index
                .Parameters.Add("@ItemRef_Id", SqlDbType.VarChar, 15).Value = _ItemRef_Id
                .Parameters.Add("@Description", SqlDbType.VarChar, 100).Value = _Description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' Both dates come from the fields, not from the server clock as in Delete.
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = _status_id
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            Call EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and failure alike, so no result table is left after any insert.
            _dataTable = Nothing
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose ItemRef_Index matches the field, the add_* audit
    ''' columns included. Loading the row into the properties first keeps the stored add_by and
    ''' add_date from being replaced by whatever the object holds.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "

        Try
            strSQL = " UPDATE ms_ItemRef SET ItemRef_Index=@ItemRef_Index,  " & _
                     "   ItemRef_Id=@ItemRef_Id, " & _
                     "   Description=@Description, " & _
                     "   add_by=@add_by, " & _
                     "   add_date=@add_date, " & _
                     "   add_branch=@add_branch, " & _
                     "   update_by=@update_by, " & _
                     "   update_date=@update_date, " & _
                     "   update_branch=@update_branch, " & _
                     "   status_id=@status_id        " & _
                     "    WHERE " & _
                     "      ItemRef_Index = @ItemRef_Index"

            ' The same @ItemRef_Index value feeds both SET and WHERE, so the key itself is never
            ' changed here.
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@ItemRef_Index", SqlDbType.VarChar, 13).Value = _ItemRef_Index
                .Parameters.Add("@ItemRef_Id", SqlDbType.VarChar, 15).Value = _ItemRef_Id
                .Parameters.Add("@Description", SqlDbType.VarChar, 100).Value = _Description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = _status_id
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            Call EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' Marks the row matching the ItemRef_Index property as deleted by setting Status_Id to -1. The
    ''' user and branch come from W_Module and the date from getdate(), not from the update_*
    ''' properties. An index that matches no row changes nothing.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""

        Try
            strSQL = " UPDATE ms_ItemRef"
            strSQL &= " SET Status_Id=-1"
            strSQL &= ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            ' Quotes in the index are doubled so the value stays one string literal.
            strSQL &= " WHERE ItemRef_Index='" & Replace(_ItemRef_Index, "'", "''") & "'"

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            Call EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
#End Region

End Class
