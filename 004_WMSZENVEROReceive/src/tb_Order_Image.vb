' Stores, lists, edits and removes image-path records attached to an order in tb_Order_Image,
' using the same inherited SQL Server helper as tb_Order. Queries fill _dataTable, which callers
' read through DataTable. Writes either bind named parameters on the shared SQLServerCommand or
' build the SQL text directly, and then run EXEC_Command. Every method closes the connection in
' Finally, and every write leaves DataTable as Nothing, so a query must run again before results
' are read. The Order_Image_Index, Order_Index, Image_Path and Comment properties supply the
' values that InsertOrderImage, Update and Delete write.
Imports System.Data.SqlClient

Imports WMS_SM_Formula.W_Module
Imports WMS_SM_Formula.DBType_SQLServer
Namespace Global.WMS_STD_INB_Receive_Datalayer

Public Class tb_Order_Image
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable
    Private _scalarOutput As String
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

    ''' <summary>
    ''' Starts as Nothing. InsertOrderImage, Update and Delete all key the row on this value, so set
    ''' it before calling any of them.
    ''' </summary>
    Private _Order_Image_Index As String
    Public Property Order_Image_Index() As String
        Get
            Return _Order_Image_Index
        End Get
        Set(ByVal Value As String)
            _Order_Image_Index = Value
        End Set
    End Property

    Private _Order_Index As String
    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
        End Set
    End Property

    Private _Image_Path As String = ""
    Public Property Image_Path() As String
        Get
            Return _Image_Path
        End Get
        Set(ByVal Value As String)
            _Image_Path = Value
        End Set
    End Property

    Private _Comment As String = ""
    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal Value As String)
            _Comment = Value
        End Set
    End Property

    ''' <summary>
    ''' The write methods take the user and branch from WV_UserName and WV_Branch_ID and the date
    ''' from Now.Date, not from these add_ and update_ properties.
    ''' </summary>
    Private _add_by As String
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Private _add_date As Date
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Private _update_date As Date
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Private _update_branch As Integer
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property


#End Region

#Region "Method"

    ''' <summary>
    ''' Loads every tb_Order_Image row with status_id = 0 into DataTable, so rows that Delete has
    ''' set to -1 are left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()

        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     " & _
                     "*" & _
                     "  FROM tb_Order_Image " & _
                     " WHERE    " & _
                     "status_id = 0 "

            SetSQLString = strSQL

            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            ' On failure DataTable becomes Nothing rather than keeping the previous result, so a
            ' caller that catches the exception must not read it.
            _dataTable = Nothing
            Throw ex

        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Selects all columns, with StrWhere appended straight after the FROM clause, so StrWhere must
    ''' include its own WHERE keyword. An empty string returns every row, soft-deleted ones
    ''' included.
    ''' </summary>
    Public Sub GetAllDataTable(ByVal StrWhere As String)

        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     " & _
                     "* "
            strSQL += "  FROM tb_Order_Image "

            SetSQLString = strSQL & StrWhere

            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            _dataTable = Nothing
            Throw ex

        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row from the instance's index, order, path and comment fields. Both indexes are
    ''' bound as NVarChar(13) and the comment as NVarChar(100), so longer values are cut to those
    ''' lengths.
    ''' </summary>
    Public Sub InsertOrderImage()

        Dim strSQL As String = " "

        Try

            strSQL = " INSERT INTO tb_Order_Image(Order_Image_Index,Order_Index,Image_Path,Comment,add_by,add_date,add_branch)" & _
                "       VALUES(@Order_Image_Index,@Order_Index,@Image_Path,@Comment,@add_by,@add_date,@add_branch)"

            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Order_Image_Index", SqlDbType.NVarChar, 13)).Value = _Order_Image_Index
                .Add(New SqlParameter("@Order_Index", SqlDbType.NVarChar, 13)).Value = _Order_Index
                .Add(New SqlParameter("@Image_Path", SqlDbType.NVarChar, 255)).Value = _Image_Path
                .Add(New SqlParameter("@Comment", SqlDbType.NVarChar, 100)).Value = _Comment
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = WV_UserName
                ' Now.Date drops the time of day, so add_date records midnight of the insert day;
                ' an insert at 14:35 is stored as 00:00 of that date.
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = Now.Date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = WV_Branch_ID
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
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
    ''' Rewrites the order link and comment of the row matched by Order_Image_Index, leaving
    ''' Image_Path unchanged. Order_Image_Index is set to the same value it is matched on, so the
    ''' key itself does not change.
    ''' </summary>
    Public Sub Update()

        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE tb_Order_Image" & _
                            " SET Order_Image_Index=@Order_Image_Index" & _
                            ",     Order_Index=@Order_Index" & _
                            ",     Comment=@Comment" & _
                            ",     update_by=@update_by" & _
                            ",     update_date=@update_date" & _
                            ",     update_branch=@update_branch" & _
                               "            WHERE          " & _
                                "Order_Image_Index = @Order_Image_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Order_Image_Index", SqlDbType.NVarChar, 13)).Value = _Order_Image_Index
                .Add(New SqlParameter("@Order_Index", SqlDbType.NVarChar, 13)).Value = _Order_Index
                .Add(New SqlParameter("@Comment", SqlDbType.NVarChar, 100)).Value = _Comment
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = WV_UserName
                ' As in InsertOrderImage, only the date part of the current time is stored.
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = Now.Date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = WV_Branch_ID
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command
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
    ''' Soft-deletes one row by setting Status_Id to -1, which hides it from GetAllAsDataTable. The
    ''' index is embedded as a quoted literal with single quotes doubled rather than bound as a
    ''' parameter.
    ''' </summary>
    Public Sub Delete()

        Dim strSQL As String = ""

        Try
            strSQL = " UPDATE tb_Order_Image SET Status_Id=-1 WHERE " & _
                     "Order_Image_Index='" & Replace(_Order_Image_Index, "'", "''") & "'"

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command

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
    ''' Physically removes the rows matched by StrWhere, which is appended after the table name and
    ''' so must start with WHERE. With an empty StrWhere the statement becomes DELETE FROM
    ''' tb_Order_Image and removes every row.
    ''' </summary>
    Public Sub DeleteOrderImage(ByVal StrWhere As String)

        Dim strSQL As String = ""

        Try
            strSQL = "  Delete  "
            strSQL += " From tb_Order_Image "

            SetSQLString = strSQL & StrWhere
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Command

            connectDB()
            EXEC_Command()

        Catch ex As Exception

            Throw ex

        Finally

            _dataTable = Nothing
            disconnectDB()

        End Try

    End Sub

#End Region

End Class
End Namespace
