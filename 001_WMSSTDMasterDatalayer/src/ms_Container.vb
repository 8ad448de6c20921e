' Reads and writes rows of the ms_Container table through the DBType_SQLServer base class. Every
' database method follows the same sequence: load the SQL text, and for commands the parameters,
' into the inherited SQLServerCommand; set the command and execution type; call connectDB and
' execute; then call disconnectDB in a Finally block. Query results land in _dataTable or
' _scalarOutput, which the read-only DataTable and ScalarOutput properties hand back to the caller
' after the call returns. Delete is a soft delete that sets status_id to -1, and most reads skip
' those rows. The write methods take row values from properties the caller sets beforehand, and
' take the user and branch from W_Module.
Imports WMS_STD_Formula

Public Class ms_Container : Inherits DBType_SQLServer


#Region "Member variables"

    ''' <summary>
    ''' Holds the last search result. Insert, Update and Delete set it to Nothing, so DataTable
    ''' returns Nothing after a write until another search runs.
    ''' </summary>
    Dim _dataTable As New DataTable
    ''' <summary>
    ''' Text of the last scalar result from GetScalarOutput. The existence checks compare it against
    ''' "0" and against an empty string.
    ''' </summary>
    Dim _scalarOutput As String
    Dim _Container_Index As String
    Dim _Container_No As String
    Dim _Description As String
    Dim _Qty As Double
    Dim _Weight As Double
    Dim _Volume As Double
    Dim _add_by As String
    Dim _add_date As DateTime
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As DateTime
    Dim _comment As String
    Dim _update_branch As Integer
    Dim _status_id As Integer
    ''' <summary>
    ''' Operation type recorded by the second constructor.
    ''' </summary>
    Dim objStatus As enuOperation_Type

#End Region

#Region "Property"
    ''get data
    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Property Container_Index() As String
        Get
            Return _Container_Index
        End Get
        Set(ByVal Value As String)
            _Container_Index = Value
        End Set
    End Property

    Public Property Container_No As String
        Get
            Return _Container_No
        End Get
        Set(value As String)
            _Container_No = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return _Description
        End Get
        Set(value As String)
            _Description = value
        End Set
    End Property

    Public Property Qty As Double
        Get
            Return _Qty
        End Get
        Set(value As Double)
            _Qty = value
        End Set
    End Property

    Public Property Weight As Double
        Get
            Return _Weight
        End Get
        Set(value As Double)
            _Weight = value
        End Set
    End Property

    Public Property Volume As Double
        Get
            Return _Volume
        End Get
        Set(value As Double)
            _Volume = value
        End Set
    End Property

    Public Property add_by As String
        Get
            Return _add_by
        End Get
        Set(value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date As DateTime
        Get
            Return _add_date
        End Get
        Set(value As DateTime)
            _add_date = value
        End Set
    End Property

    Public Property add_branch As Integer
        Get
            Return _add_branch
        End Get
        Set(value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property update_by As String
        Get
            Return _update_by
        End Get
        Set(value As String)
            _update_by = value
        End Set
    End Property

    Public Property update_date As DateTime
        Get
            Return _update_date
        End Get
        Set(value As DateTime)
            _update_date = value
        End Set
    End Property

    Public Property comment As String
        Get
            Return _comment
        End Get
        Set(value As String)
            _comment = value
        End Set
    End Property

    Public Property update_branch As Integer
        Get
            Return _update_branch
        End Get
        Set(value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Property status_id As Integer
        Get
            Return _status_id
        End Get
        Set(value As Integer)
            _status_id = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Operation codes: the basic ones run from 0 to 4 and the rest start at 100. In this class
    ''' only the constructor takes one.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        CheckExitsing_Value = 100
        GetList = 101
        Others = 102
        SearchData = 103
    End Enum


    Sub New()
    End Sub


    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub


    ''' <summary>
    ''' Returns True when at least one row with this Container_No has a status_id other than -1, so
    ''' soft-deleted rows do not count. For example, a count of 2 comes back as the text "2", which
    ''' is neither "0" nor empty, so the result is True.
    ''' </summary>
    Public Function isExistID(ByVal _Container_No As String) As Boolean

        Try

            Dim str As String = " select count(*) from ms_Container where Container_No = @Container_No  and status_id <> -1 "
            ' SQLServerCommand is shared by every method of the instance, so its parameters are
            ' cleared first; otherwise it would keep the previous call's values.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Container_No", SqlDbType.VarChar, 20).Value = _Container_No

            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            ' Trim guards against padding in the scalar text. An empty result is treated the same
            ' as a zero count.
            If (_scalarOutput.Trim = "0" Or _scalarOutput.Trim = "") Then

                Return False
            Else

                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the query succeeded or threw, so the connection is never left open by
            ' this method.
            Me.disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Runs the same count query as isExistID, but declares the Container_No parameter 15
    ''' characters wide instead of 20.
    ''' </summary>
    Public Function isChckID(ByVal _Container_No As String) As Boolean

        Try

            Dim str As String = " select count(*) from ms_Container where Container_No = @Container_No and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Container_No", SqlDbType.VarChar, 15).Value = _Container_No

            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            If (_scalarOutput.Trim = "0" Or _scalarOutput.Trim = "") Then

                Return False
            Else

                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Fills _dataTable with all non-deleted containers when ColumnName is empty. pFilterValue is
    ''' not read, and only the empty-ColumnName branch assigns any SQL.
    ''' </summary>
    Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSearch As String = ""
        Dim strFilter As String = ""
        Try
            If ColumnName = "" Then
                strSearch = " SELECT     *    FROM       ms_Container where status_id <> -1 "
                strFilter = ""
            Else
            End If


            Me.SetSQLString = strSearch & strFilter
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
    ''' Loads the row whose Container_Index matches. There is no status_id filter, so soft-deleted
    ''' rows are returned too. The index is embedded as a quoted literal with each single quote
    ''' doubled, so O'Neil becomes 'O''Neil', and a Nothing index becomes an empty literal.
    ''' pFilterValue is appended verbatim after the closing quote, so it must be empty or SQL text
    ''' that begins with a space, such as " AND Description = 'x'".
    ''' </summary>
    Sub SearchContainer(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Container_Index As String)
        Dim strSearch As String = ""
        Dim strFilter As String = ""
        Try
            If ColumnName = "" Then
                strSearch = "SELECT     *    FROM       ms_Container where Container_Index ='" & If(Container_Index, "").Replace("'", "''") & "'"
                strFilter = pFilterValue
            Else
            End If


            Me.SetSQLString = strSearch & strFilter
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
    ''' Fills _dataTable with every container whose status_id is not -1. Callers read the result
    ''' through the DataTable property.
    ''' </summary>
    Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try

            strSQL = " SELECT     *  FROM ms_Container  WHERE    status_id <> -1 "
            Me.SetSQLString = strSQL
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
    ''' Inserts one row built from the current property values plus the session user and branch.
    ''' Container_Index must already be set by the caller, because it is bound as is and never
    ''' generated here.
    ''' </summary>
    Public Sub Insert()
        Dim str As String = " "

        Try
            ' Trim of Nothing gives an empty string, so an unset Container_No also triggers
            ' generation of a new number from Sy_AutoNumber under the key "Container_No". The
            ' generated value is written back through the property, so the caller can read it
            ' after the insert.
            If Trim(_Container_No) = "" Then
                Dim objAutoNumber As New Sy_AutoNumber
                _Container_No = objAutoNumber.getSys_ID("Container_No")
                Container_No = _Container_No
                objAutoNumber = Nothing
            End If

            str = " INSERT INTO ms_Container(Container_Index,Container_No,Description,add_by,add_branch,update_by,update_branch,status_id)" & _
      "       VALUES(@Container_Index,@Container_No,@Description,@add_by,@add_branch,@update_by,@update_branch,@status_id)"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Container_Index", SqlDbType.VarChar, 13)).Value = _Container_Index
                .Add(New SqlClient.SqlParameter("@Container_No", SqlDbType.VarChar, 13)).Value = _Container_No
                .Add(New SqlClient.SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = _Description
                ' add_by and update_by both come from W_Module.WV_UserName, and both branches come
                ' from WV_Branch_ID. The add_by, update_by and branch properties are not used.
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int)).Value = W_Module.WV_Branch_ID
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int)).Value = W_Module.WV_Branch_ID
                ' A fresh object holds 0 here, since Integer fields start at zero, so the new row
                ' gets status 0 unless the caller sets status_id.
                .Add(New SqlClient.SqlParameter("@status_id", SqlDbType.Int)).Value = _status_id
            End With

            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites Container_No, Description and status_id on the row keyed by Container_Index.
    ''' update_by and update_branch are stamped from W_Module, and update_date comes from the server
    ''' clock. Container_Index is both set and matched, so this method cannot change it. If the
    ''' index does not exist, no row changes and no error is raised.
    ''' </summary>
    Public Sub Update()

        Dim str As String = " "


        Try


            str = " UPDATE ms_Container" & _
                  " SET Container_Index=@Container_Index," & _
                  "     Container_No=@Container_No," & _
                  "     Description=@Description," & _
                  "     update_by=@update_by," & _
                  "     update_date=getdate()," & _
                  "     update_branch=@update_branch," & _
                  "     status_id=@status_id" & _
                  "            WHERE          Container_Index = @Container_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Container_Index", SqlDbType.VarChar, 13)).Value = _Container_Index
                .Add(New SqlClient.SqlParameter("@Container_No", SqlDbType.VarChar, 13)).Value = _Container_No
                .Add(New SqlClient.SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = _Description
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int)).Value = W_Module.WV_Branch_ID
                ' status_id is written exactly as held, so a row loaded with -1 and saved again
                ' stays deleted.
                .Add(New SqlClient.SqlParameter("@status_id", SqlDbType.Int)).Value = _status_id
            End With


            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes by setting Status_Id to -1 and stamping the update fields. The row stays in the
    ''' table but drops out of every query here that filters on status_id &lt;&gt; -1.
    ''' </summary>
    Public Sub Delete()

        Dim str As String = ""
        Try

            str = " UPDATE ms_Container"
            str &= " SET Status_Id=-1"
            str &= ",Update_by = @update_by"
            str &= ",update_date=getdate() "
            str &= ",update_branch= @update_branch "
            str &= " WHERE Container_Index=@Container_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' If() replaces a Nothing user name or index with an empty string before binding.
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = If(W_Module.WV_UserName, "")
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int)).Value = W_Module.WV_Branch_ID
                .Add(New SqlClient.SqlParameter("@Container_Index", SqlDbType.VarChar, 13)).Value = If(_Container_Index, "")
            End With

            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()


        End Try


    End Sub
    ''' <summary>
    ''' Returns True when any non-deleted container exists. The count text is kept in _scalarOutput
    ''' and can be read through ScalarOutput.
    ''' </summary>
    Public Function isCheckContainerTypeHaveData() As Boolean

        Try

            Dim str As String = " select count(*) from ms_Container where status_id <> -1  "


            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            If (_scalarOutput.Trim = "0" Or _scalarOutput.Trim = "") Then

                Return False
            Else

                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

End Class
