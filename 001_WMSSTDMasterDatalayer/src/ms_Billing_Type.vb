' Reads and writes rows of the ms_billing_Type table through the inherited SQL Server helper.
' Query results are kept in DataTable and the last count in ScalarOutput. Each database method
' follows the same order: it clears the shared command's parameters, binds new ones, sets the SQL
' text (and for writes the command and exec type), opens the connection, executes, copies the
' result, and disconnects in Finally. The operation type given to the constructor decides what
' SaveData does. ADDNEW draws a new index from the auto-number helper and inserts after a
' duplicate-ID check, and UPDATE rewrites the row at the supplied index. Deletion only marks
' status_id as -1, which SearchData_Click and both ID checks then skip.
Imports WMS_STD_Formula

Public Class ms_Billing_Type
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Holds the result of the most recent select. Each search replaces it with the table from
    ''' GetDataTable, so callers read it right after the search call.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Text of the last count(*) returned by isChckID or isExistID.
    ''' </summary>
    Private _scalarOutput As String

    Private _billing_Type_Index As String
    Private _billing_ID As String
    Private _description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer

    ''' <summary>
    ''' Set only in the constructor. SaveData branches on it, so one instance performs only one kind
    ''' of save.
    ''' </summary>
    Private objStatus As enuOperation_Type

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

    Public Property Billing_Type_Index() As String
        Get
            Return _billing_Type_Index
        End Get
        Set(ByVal value As String)
            _billing_Type_Index = value
        End Set
    End Property

    Public Property Billing_ID() As String
        Get
            Return _billing_ID
        End Get
        Set(ByVal value As String)
            _billing_ID = value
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

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    ''' <summary>
    ''' Fixes the operation mode for the whole lifetime of the instance. No member changes it
    ''' afterwards.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        'This Class must contract with Operation type
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' With an empty ColumnName, loads every row whose status_id is not -1 into DataTable. No
    ''' parameters are bound for this query.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            If ColumnName = "" Then
                strSQL = " SELECT     *    FROM       ms_billing_Type where status_id != -1"
                strWhere = ""
            Else

            End If

            Me.SetSQLString = strSQL & strWhere
            ' The connection is opened only after the SQL text is set. disconnectDB in Finally
            ' closes it whether the query succeeds or throws.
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
    ''' Fetches the rows for one billing_Id for editing. There is no status_id filter, so
    ''' soft-deleted rows are returned as well.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)

        Try

            Dim strSQL As String = " SELECT     *    FROM       ms_billing_Type "
            Dim strWhere As String = ""

            strWhere = strWhere & " WHERE  ms_billing_Type.billing_Id = @billing_Id"

            ' The command object is shared by every method of this instance. Without clearing it,
            ' parameters from an earlier call would stay attached, and adding @billing_Id again
            ' would duplicate the name.
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@billing_Id", SqlDbType.VarChar, 15).Value = pFilterValue
            Me.SetSQLString = strSQL & strWhere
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
    ''' Looks up one row by Billing_Type_Index, bound as a parameter. pFilterValue is appended as
    ''' raw SQL text after that WHERE clause, so it must be empty or a valid continuation such as an
    ''' AND condition. No status filter is applied.
    ''' </summary>
    Public Sub SearchBilling_Type(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Billing_Type_Index As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            If ColumnName = "" Then
                strSQL = "SELECT     *    FROM       ms_Billing_Type where Billing_Type_Index = @Billing_Type_Index"
                strWhere = pFilterValue
            Else

            End If

            Me.SQLServerCommand.Parameters.Clear()
            ' Bound as VarChar 13, the same width the insert and update use for this column.
            Me.SQLServerCommand.Parameters.Add("@Billing_Type_Index", SqlDbType.VarChar, 13).Value = Billing_Type_Index
            Me.SetSQLString = strSQL & strWhere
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
    ''' Inserts the row held in the fields. add_date comes from the server's getdate(), and add_by
    ''' and add_branch come from the logged-in user in W_Module rather than from the Add_*
    ''' properties.
    ''' </summary>
    Private Function Insertbilling_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = " insert into ms_billing_Type (billing_type_Index,billing_Id,Description,add_by,add_date,add_branch) "
            strSQL &= " values (@billing_type_Index,@billing_Id ,@description,@add_by,getdate(),@add_branch)"
            strSQL = strSQL

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@billing_type_Index", SqlDbType.VarChar, 13).Value = _billing_Type_Index
                .Parameters.Add("@billing_Id", SqlDbType.VarChar, 15).Value = _billing_ID
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description

                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            ' NonSelect has to be set here because isExistID, which SaveData runs just before
            ' this, leaves the exec type at Scalar on the same instance.
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonSelect
            Me.connectDB()
            Me.EXEC_Command()
            ' True only means EXEC_Command did not throw. A failure reaches the caller as an
            ' exception, never as False.
            Return True
        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Rewrites billing_Id and Description for the row at _billing_Type_Index and stamps
    ''' update_date from getdate() and update_by from W_Module. update_branch is concatenated into
    ''' the SQL text as a number instead of being bound.
    ''' </summary>
    Private Function Updatebilling_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = "update ms_billing_Type set billing_Id=@billing_Id ,Description=@description"
            strSQL &= ",Update_by = @update_by"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE billing_type_Index=@billing_type_Index "
            strSQL = strSQL

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@billing_Id", SqlDbType.VarChar, 15).Value = _billing_ID
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@billing_type_Index", SqlDbType.VarChar, 13).Value = _billing_Type_Index
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonSelect
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Soft delete that sets status_id to -1 and stamps the update columns. The row stays in the
    ''' table, but SearchData_Click, isChckID and isExistID stop seeing it. The given index is also
    ''' stored in _billing_Type_Index, overwriting the previous value.
    ''' </summary>
    Public Function Deletebilling_Master(ByVal billing_type_Index As String) As Boolean
        _billing_Type_Index = billing_type_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_billing_Type set status_id = -1"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= ",update_by= @update_by "
            strSQL &= " WHERE billing_type_Index=@billing_type_Index "

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@billing_type_Index", SqlDbType.VarChar, 13).Value = _billing_Type_Index
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonSelect
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Counts rows with this Billing_ID whose status_id is not -1. A scalar of "2" returns True,
    ''' while "0" or empty returns False.
    ''' </summary>
    Public Function isChckID(ByVal _billing_ID As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_Billing_Type where Billing_ID = @Billing_ID and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Billing_ID", SqlDbType.VarChar, 15).Value = _billing_ID
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput
            ' An empty or whitespace-only scalar is treated the same as a count of zero.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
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
    ''' Same check as isChckID, but binds the ID as VarChar 20 instead of 15. This is the one
    ''' SaveData calls before inserting.
    ''' </summary>
    Public Function isExistID(ByVal _billing_Id As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_billing_Type where billing_Id = @billing_Id  and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@billing_Id", SqlDbType.VarChar, 20).Value = _billing_Id
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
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
    ''' Copies the ID and description into the fields, then resolves the index by mode before
    ''' saving. In ADDNEW mode the passed index is ignored and getSys_Value supplies a new one. That
    ''' number is requested before isExistID runs, so it is requested even when the insert is then
    ''' refused.
    ''' </summary>
    Public Function SaveData(ByVal _billing_type_Index As String, ByVal _billing_Id As String, ByVal _description As String) As Boolean

        Me._billing_ID = _billing_Id
        Me._description = _description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim _AutoNumber As Sy_AutoNumber
                _AutoNumber = New Sy_AutoNumber
                Me._billing_Type_Index = _AutoNumber.getSys_Value("billing_type_Index")
                _AutoNumber = Nothing

            Case enuOperation_Type.UPDATE
                Me._billing_Type_Index = _billing_type_Index
        End Select


        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' A live row with the same billing_Id stops the insert, and SaveData returns
                    ' False rather than throwing.
                    If isExistID(_billing_Id) = True Then
                        Return False
                    Else
                        If Insertbilling_Master() = True Then
                            Return True
                        Else
                            Return False
                        End If

                    End If


                ' UPDATE writes straight away with no ID check beforehand.
                Case enuOperation_Type.UPDATE
                    If Updatebilling_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case Else

            End Select
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' SaveData acts only on ADDNEW and UPDATE. ADDNEW through NULL take the values 0 to 4, and
    ''' SearchWithCondition is fixed at 100.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        SearchWithCondition = 100
    End Enum
End Class
