' Stores and retrieves job assignments: it reads candidate document lines, users and pallet
' balances, writes job headers to tb_AssignJob and their lines to tb_AssignJobItem, and keeps one
' counter row per user in tb_assignjobCount. Every public method opens the inherited connection
' with connectDB and closes it with disconnectDB in Finally. Reads go either through the
' parameterised FillDataTable helper or through the base class's SetSQLString, EXEC_DataAdapter
' and GetDataTable sequence. Writes first attach a transaction to the shared SQLServerCommand,
' then load its parameters, run EXEC_Command, and commit or roll back. UpdateUserJobCount only
' changes a user's counter after InsertUserCount has created that user's row.
Imports WMS_STD_Formula

''' <summary>
''' The connection, SQLServerCommand and the SetSQLString, SetEXEC_TYPE and EXEC_Command members
''' used throughout come from the inherited DBType_SQLServer.
''' </summary>
Public Class tb_AssignJobItem
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Field"
    ''' <summary>
    ''' Holds the result of the most recent read that stores its table here. getDocPlanItem_Index
    ''' returns its table without replacing this one.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Set once, when the instance is constructed, and read only by InsertAssignJob. A long-lived
    ''' instance therefore keeps its creation time unless a caller assigns Assign_Date.
    ''' </summary>
    Private _Assign_Date As DateTime = Date.Now
    Private _AssignJobItem_Index As String
    Private _AssignJob_Index As String
    Private _DocumentPlan_Index As String
    Private _DocumentPlanItem_Index As String
    Private _DocumentPlan_No As String
    Private _User_Index As String
    ''' <summary>
    ''' Starts at -9 and is written to the database only by InsertData and UpdateData. The other
    ''' insert methods take the process as a parameter instead.
    ''' </summary>
    Private _Plan_Process As Integer = -9
    ''' <summary>
    ''' Starts at 3. InsertAssignJob and InsertAssignJobByOne read it through the Priority property,
    ''' so callers must set it before calling them.
    ''' </summary>
    Private _Priority As Integer = 3
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    ''' <summary>
    ''' Starts at 0. InsertAssignJob, InsertAssignJobByOne and InsertData all write it to every item
    ''' row they insert.
    ''' </summary>
    Private _status_id As Integer = 0
    ''' <summary>
    ''' Starts as an empty string, so the job header's Comment column receives '' rather than NULL
    ''' when no comment is set.
    ''' </summary>
    Private _Comment As String = ""
    Private _status As Integer = -9
#End Region

#Region "Property"
    ''' <summary>
    ''' Exposes the same table object that the last storing read method returned. Callers that hold
    ''' on to it see it replaced, not refreshed, on the next read.
    ''' </summary>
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

    Public Property AssignJobItem_Index() As String
        Get
            Return _AssignJobItem_Index
        End Get
        Set(ByVal value As String)
            _AssignJobItem_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Only InsertAssignJob uses this value. InsertAssignJobByOne stamps the header with the server
    ''' time instead.
    ''' </summary>
    Public Property Assign_Date() As DateTime
        Get
            Return _Assign_Date
        End Get
        Set(ByVal value As DateTime)
            _Assign_Date = value
        End Set
    End Property
    Public Property AssignJob_Index() As String
        Get
            Return _AssignJob_Index
        End Get
        Set(ByVal value As String)
            _AssignJob_Index = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    Public Property DocumentPlan_Index() As String
        Get
            Return _DocumentPlan_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlan_Index = value
        End Set
    End Property

    Public Property DocumentPlanItem_Index() As String
        Get
            Return _DocumentPlanItem_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlanItem_Index = value
        End Set
    End Property

    Public Property DocumentPlan_No() As String
        Get
            Return _DocumentPlan_No
        End Get
        Set(ByVal value As String)
            _DocumentPlan_No = value
        End Set
    End Property

    Public Property User_Index() As String
        Get
            Return _User_Index
        End Get
        Set(ByVal value As String)
            _User_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Applies to both the header and every item row created by the two assignment inserts, so all
    ''' lines of one job share a priority.
    ''' </summary>
    Public Property Priority() As Integer
        Get
            Return _Priority
        End Get
        Set(ByVal value As Integer)
            _Priority = value
        End Set
    End Property

    Public Property Plan_Process() As Integer
        Get
            Return _Plan_Process
        End Get
        Set(ByVal value As Integer)
            _Plan_Process = value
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

    ''' <summary>
    ''' Used only by InsertData and UpdateData. Every other insert takes add_date from the server's
    ''' getdate().
    ''' </summary>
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

    ''' <summary>
    ''' Copied onto each item row created by any of the three item insert paths.
    ''' </summary>
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property

#End Region

#Region "Method"
    ''' <summary>
    ''' Runs a parameterised query on the already opened inherited Connection and returns a new
    ''' table. Callers must call connectDB first and disconnectDB afterwards. The command and
    ''' adapter are disposed here, but the connection is not touched.
    ''' </summary>
    Private Function FillDataTable(ByVal strSQL As String, ByVal ParamArray params() As SqlClient.SqlParameter) As DataTable
        Dim dt As New DataTable
        Using cmd As New SqlClient.SqlCommand(strSQL, Connection)
            ' The parameters are attached exactly as built by the caller, so their names must
            ' match the placeholders in strSQL.
            cmd.Parameters.AddRange(params)
            Using da As New SqlClient.SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Lists the line indexes of one document, aliased to DocumentPlanItem_Index. That is the
    ''' column InsertAssignJob reads from its item table, so this result can be passed to it
    ''' directly.
    ''' </summary>
    Public Function getDocPlanItem_Index(ByVal pProcess_Id As Integer, ByVal strDocumentPlan_Index As String) As DataTable
        Try
            Dim strSQL As String = ""
            ' Process 1 reads order lines, 2 reads withdraw lines and 5 reads transfer-status
            ' lines. Any other id leaves the command text empty, the adapter rejects it when
            ' filling, and the exception reaches the caller.
            Select Case pProcess_Id
                Case 1
                    strSQL = "  Select Orderitem_Index as DocumentPlanItem_Index  from tb_orderitem " & _
                             " Where Order_Index = @DocumentPlan_Index "
                Case 2
                    strSQL = "  Select WithdrawItem_Index as  DocumentPlanItem_Index from tb_withdrawitem " & _
                             " Where Withdraw_Index = @DocumentPlan_Index "
                Case 5
                    strSQL = "  Select TransferStatusLocation_Index as DocumentPlanItem_Index from tb_TransferStatusLocation " & _
                             " Where TransferStatus_Index = @DocumentPlan_Index "
            End Select
            ' The connection is opened inside Try, so the Finally block closes it even when the
            ' fill fails.
            connectDB()
            Dim prm As New SqlClient.SqlParameter("@DocumentPlan_Index", SqlDbType.VarChar)
            prm.Value = strDocumentPlan_Index
            Return FillDataTable(strSQL, prm)
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Reports whether a pallet tag's total remaining balance equals the given quantity, and
    ''' returns the text "True" or "False" rather than a Boolean.
    ''' </summary>
    Public Function CheckWTHFullPallet(ByVal Tag_No As String, ByVal Qty As Double) As String
        Try
            Dim strSQL As String = ""
            strSQL = "  select Tag_No , sum(Qty_Bal) as Qty_Bal "
            strSQL &= " from tb_locationbalance "
            strSQL &= " where Tag_No = @Tag_No "
            strSQL &= " group by Tag_No"
            ' Tags whose balances sum to zero or less yield no row and so give "False". For
            ' example, two locations holding 30 and 20 give 50, which returns "True" for Qty 50
            ' and "False" for Qty 40.
            strSQL &= " having sum(Qty_Bal) > 0"
            connectDB()
            Dim prm As New SqlClient.SqlParameter("@Tag_No", SqlDbType.VarChar)
            prm.Value = Tag_No
            _dataTable = FillDataTable(strSQL, prm)
            If _dataTable.Rows.Count > 0 Then
                ' Only the first row is checked, which is enough because the grouping by Tag_No
                ' yields at most one row. The comparison is exact, so a fractional difference
                ' gives "False".
                If _dataTable.Rows(0)("Qty_Bal") = Qty Then
                    Return "True"
                Else
                    Return "False"
                End If
            Else
                Return "False"
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns tb_AssignJobItem rows filtered by caller-supplied SQL text. The "1 = 1" lets
    ''' strWhere begin with " AND ...". An empty string returns every row.
    ''' </summary>
    Public Function GetAllData(ByVal strWhere As String) As DataTable
        Dim strSQL As String = " "
        Try
            strSQL = "  Select * "
            strSQL &= " from tb_AssignJobItem"
            strSQL &= " Where 1 = 1 "
            ' strWhere is inserted into the statement verbatim, so it must be complete, valid SQL
            ' including any quoting.
            SetSQLString = strSQL & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Reads from VIEW_TSS_GET_DATA_ASSIGN_JOB_WTH with the same verbatim " AND ..." convention as
    ''' GetAllData.
    ''' </summary>
    Public Function GetAllForAssignJobWTH(ByVal strWhere As String) As DataTable
        Dim strSQL As String = " "
        Try
            strSQL = "  Select * "
            strSQL &= " from VIEW_TSS_GET_DATA_ASSIGN_JOB_WTH"
            strSQL &= " Where 1 = 1 "
            SetSQLString = strSQL & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the counter rows for one group. The first row is the user whose Last_Date is oldest.
    ''' </summary>
    Public Function GetUserAssignJob(ByVal pstrGroup_Index As String) As DataTable
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT  * "
            strSQL &= "  FROM tb_assignjobCount "
            strSQL &= "  Where Group_Index = @Group_Index"
            ' Sorting by Last_Date first means JobCount only decides between users with the same
            ' last-assignment time.
            strSQL &= "  Order by Last_Date,JobCount "

            connectDB()
            Dim prm As New SqlClient.SqlParameter("@Group_Index", SqlDbType.VarChar)
            prm.Value = pstrGroup_Index
            _dataTable = FillDataTable(strSQL, prm)
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the assigned lines of one document and process from VIEW_TSS_AssignJob_Detail,
    ''' matched on the document number rather than its index.
    ''' </summary>
    Public Function GetDataAssignJobDetail(ByVal pstrDocumentPlan_No As String, ByVal Plan_Process As Integer) As DataTable
        Dim strSQL As String = " "
        Try
            ' Adds a chkSelect column that is true on every row, so each returned row starts out
            ' selected for callers that read that column.
            strSQL = " SELECT   Convert(bit,1) as chkSelect ,* "
            strSQL &= "  FROM VIEW_TSS_AssignJob_Detail "
            strSQL &= " Where DocumentPlan_No = @DocumentPlan_No and Plan_Process = @Plan_Process"

            connectDB()
            Dim prmNo As New SqlClient.SqlParameter("@DocumentPlan_No", SqlDbType.VarChar)
            prmNo.Value = pstrDocumentPlan_No
            Dim prmProcess As New SqlClient.SqlParameter("@Plan_Process", SqlDbType.Int)
            prmProcess.Value = Plan_Process
            _dataTable = FillDataTable(strSQL, prmNo, prmProcess)
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Lists users with their group details, excluding users whose status_id is -1.
    ''' </summary>
    Public Function GetUserData(Optional ByVal pstrGroup_Index As String = "") As DataTable
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT     dbo.se_User.user_index, dbo.se_User.user_id, dbo.se_User.userName, dbo.se_User.userFullName, dbo.se_Group.group_des, dbo.se_Group.group_index, dbo.se_Group.group_id, "
            strSQL &= "                       dbo.se_Group.group_Type, dbo.se_User.status_id"
            strSQL &= " FROM         dbo.se_User INNER JOIN"
            strSQL &= "                       dbo.se_Group ON dbo.se_User.group_index = dbo.se_Group.group_index"
            ' The same status filter is used by InsertUserCount, so both methods agree on which
            ' users count as active.
            strSQL &= " WHERE     (dbo.se_User.status_id <> - 1)  "
            ' An empty group index, which is the default, skips the group filter and returns users
            ' of every group.
            If pstrGroup_Index <> "" Then strSQL &= " AND dbo.se_User.group_index = @Group_Index "
            connectDB()

            ' The parameter is attached even when the query text does not reference it; in that
            ' case it has no effect.
            Dim prm As New SqlClient.SqlParameter("@Group_Index", SqlDbType.VarChar)
            prm.Value = pstrGroup_Index
            _dataTable = FillDataTable(strSQL, prm)
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the candidate lines for one process from its assignment view, each with chkSelect
    ''' preset to true.
    ''' </summary>
    Public Function GetDataForAssign(ByVal Process_Id As Integer, ByVal strWhere As String) As DataTable
        Dim strSql As String = ""
        Try
            strSql = " SELECT    Convert(bit,1) as chkSelect ,  * "
            ' Process 1 uses the order view, 2 withdraw, 5 transfer, 202 the PRD view and 4 the
            ' ADJ view. Any other id leaves the statement without a FROM clause, so the server
            ' rejects it.
            Select Case Process_Id
                Case 1 'Order
                    strSql &= " FROM       VIEW_TSS_ASSIGN_JOB_ORD "
                Case 2 'Withdraw
                    strSql &= " FROM       VIEW_TSS_ASSIGN_JOB_WTH "
                Case 5 'Transfer
                    strSql &= " FROM       VIEW_TSS_ASSIGN_JOB_TRN "
                Case 202
                    strSql &= " FROM       VIEW_TSS_ASSIGN_JOB_PRD "
                Case 4
                    strSql &= " FROM       VIEW_TSS_ASSIGN_JOB_ADJ "
            End Select

            ' strWhere follows "1=1" verbatim, so it must start with " AND" when it is not empty.
            strSql &= " WHERE   1=1 " & strWhere
            connectDB()
            SetSQLString = strSql
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Gives every active user a counter row that does not have one yet, starting at JobCount 0
    ''' with Last_Date set to the current server time. Users who already have a row are left
    ''' unchanged, so the method can be run repeatedly.
    ''' </summary>
    Public Sub InsertUserCount()
        Dim dtUser As New DataTable
        Dim dtAssignJobCount As New DataTable
        Dim strSQL As String = " "
        connectDB()
        Try
            ' Both tables are read up front, and the existence check then runs in memory against
            ' this snapshot.
            strSQL = "  Select * from se_User where status_Id <> -1 "
            SetSQLString = strSQL
            EXEC_DataAdapter()
            dtUser = GetDataTable()

            strSQL = "  Select * from tb_assignjobCount "
            SetSQLString = strSQL
            EXEC_DataAdapter()
            dtAssignJobCount = GetDataTable()

            Dim drWrk() As DataRow
            For i As Integer = 0 To dtUser.Rows.Count - 1
                ' Builds a DataTable filter expression by quoting the user index. This matches a
                ' counter row whose User_Index equals that text.
                drWrk = dtAssignJobCount.Select(" User_Index = '" & dtUser.Rows(i)("User_Index").ToString & "'")
                ' No transaction is opened here, so if a later insert fails, the rows inserted
                ' before it remain.
                If drWrk.Length < 1 Then
                    strSQL = "INSERT INTO [tb_assignjobCount] ("
                    strSQL &= "            [User_Index]"
                    strSQL &= "            ,[Group_Index]"
                    strSQL &= "            ,[JobCount]"
                    strSQL &= "            ,[Last_Date]"
                    strSQL &= "           ) VALUES ("
                    strSQL &= "            @User_Index"
                    strSQL &= "            ,@Group_Index"
                    strSQL &= "            ,0 "
                    strSQL &= "            ,getdate()  )"
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@User_Index", SqlDbType.VarChar).Value = dtUser.Rows(i)("User_Index").ToString
                        ' Group_Index is copied from the user row, which lets GetUserAssignJob
                        ' find the new counter by group.
                        .Parameters.Add("@Group_Index", SqlDbType.VarChar).Value = dtUser.Rows(i)("Group_Index").ToString
                    End With
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.StoredProcedure
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                End If
            Next
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Creates one job header under the caller-supplied index, then one item row for each row of
    ''' _odtItem, all inside one transaction. _odtItem must contain a DocumentPlanItem_Index column.
    ''' With an empty table only the header is written and committed.
    ''' </summary>
    Public Function InsertAssignJob(ByVal strAssignJob_Index As String, ByVal strUser_Index As String, ByVal pintPlan_Process As Integer, ByVal strDocumentPlan_No As String, ByVal strDocumentPlan_Index As String, ByVal _odtItem As DataTable) As Boolean
        Dim strSQL As String = ""

        Dim myTrans As SqlClient.SqlTransaction
        connectDB()
        ' The transaction is attached to the shared SQLServerCommand before any statement runs, so
        ' every EXEC_Command below joins it.
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            strSQL = " INSERT INTO tb_AssignJob (AssignJob_Index,Assign_Date,User_Index,Priority,Comment,Plan_Process,DocumentPlan_Index,DocumentPlan_No "
            strSQL &= " ,add_by,add_date,add_branch "
            strSQL &= " ) "
            strSQL &= " Values "
            strSQL &= "  (@AssignJob_Index,@Assign_Date,@User_Index,@Priority,@Comment,@Plan_Process,@DocumentPlan_Index,@DocumentPlan_No "
            strSQL &= " ,@add_by,getdate(),@add_branch "
            strSQL &= " ) "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AssignJob_Index", SqlDbType.VarChar, 13).Value = strAssignJob_Index
                ' The date is sent as year/month/day text, so the time of day in _Assign_Date is
                ' dropped and the server converts the text back to a date.
                .Parameters.Add("@Assign_Date", SqlDbType.SmallDateTime, 4).Value = _Assign_Date.ToString("yyyy/MM/dd")
                .Parameters.Add("@User_Index", SqlDbType.VarChar, 50).Value = strUser_Index
                .Parameters.Add("@Plan_Process", SqlDbType.VarChar, 13).Value = pintPlan_Process
                .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = strDocumentPlan_Index
                .Parameters.Add("@DocumentPlan_No", SqlDbType.VarChar, 13).Value = strDocumentPlan_No
                ' Priority and _Comment come from instance state, not parameters, and must be set
                ' on this instance beforehand.
                .Parameters.Add("@Priority", SqlDbType.Int, 4).Value = Priority
                .Parameters.Add("@Comment", SqlDbType.VarChar, 13).Value = _Comment
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
            End With


            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' Each item gets its own index from Sy_AutoNumber, keyed by the name
            ' "AssignJobItem_Index".
            Dim MyAtno As New Sy_AutoNumber
            For i As Integer = 0 To _odtItem.Rows.Count - 1
                ' The generated value is also kept in the field. After the loop,
                ' AssignJobItem_Index holds the index of the last item inserted.
                _AssignJobItem_Index = MyAtno.getSys_Value("AssignJobItem_Index")
                strSQL = " INSERT INTO tb_AssignJobItem"
                strSQL &= "  ("
                strSQL &= "AssignJobItem_Index"
                strSQL &= " ,AssignJob_Index"
                strSQL &= " ,DocumentPlan_Index"
                strSQL &= " ,DocumentPlanItem_Index"
                strSQL &= " ,DocumentPlan_No"
                strSQL &= " ,User_Index"
                strSQL &= " ,Priority"
                strSQL &= " ,Plan_Process"
                strSQL &= " ,add_by"
                strSQL &= " ,add_date"
                strSQL &= " ,add_branch"
                strSQL &= " ,status_id"
                strSQL &= "  ) VALUES ( "
                strSQL &= "@AssignJobItem_Index"
                strSQL &= ",@AssignJob_Index"
                strSQL &= ",@DocumentPlan_Index"
                strSQL &= ",@DocumentPlanItem_Index"
                strSQL &= ",@DocumentPlan_No"
                strSQL &= ",@User_Index"
                strSQL &= ",@Priority"
                strSQL &= ",@Plan_Process"
                strSQL &= ",@add_by"
                strSQL &= ",getdate()"
                strSQL &= ",@add_branch"
                strSQL &= ",@status_id"
                strSQL &= "  ) "
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@AssignJobItem_Index", SqlDbType.VarChar, 13).Value = _AssignJobItem_Index
                    .Parameters.Add("@AssignJob_Index", SqlDbType.VarChar, 13).Value = strAssignJob_Index
                    .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = strDocumentPlan_Index
                    ' Only this value varies between rows; the document, user, priority, process
                    ' and branch are the same on every line of the job.
                    .Parameters.Add("@DocumentPlanItem_Index", SqlDbType.VarChar, 13).Value = _odtItem.Rows(i)("DocumentPlanItem_Index").ToString
                    .Parameters.Add("@DocumentPlan_No", SqlDbType.VarChar, 13).Value = strDocumentPlan_No
                    .Parameters.Add("@User_Index", SqlDbType.VarChar, 50).Value = strUser_Index
                    .Parameters.Add("@Priority", SqlDbType.Int, 4).Value = Priority
                    .Parameters.Add("@Plan_Process", SqlDbType.Int, 4).Value = pintPlan_Process
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                    ' Every item row of the job gets the same status_id from instance state.
                    .Parameters.Add("@status_id", SqlDbType.Int, 4).Value = _status_id
                End With


                SetSQLString = strSQL
                SetCommandType = enuCommandType.StoredProcedure
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            Next

            ' Reached only after the header and all items succeed. A failure on any row leaves no
            ' part of the job in the database.
            myTrans.Commit()
            InsertAssignJob = True
        Catch ex As Exception
            ' The exception is rethrown after the rollback, so the method never returns False;
            ' success is True and failure is an exception.
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Creates a new job with exactly one item line in one transaction. Unlike InsertAssignJob, it
    ''' generates the job index itself and also stores SKU, package, quantities, location, tag and
    ''' lot details on the line.
    ''' </summary>
    Public Function InsertAssignJobByOne(ByVal strUser_Index As String, ByVal pintPlan_Process As Integer, ByVal strDocumentPlan_No As String, ByVal strDocumentPlan_Index As String, ByVal strDocumentPlanItem_Index As String, Optional ByVal strSku_index As String = "", Optional ByVal strPackage_index As String = "", Optional ByVal dblQty As Double = 0, Optional ByVal dblTotal_Qty As Double = 0, Optional ByVal dblWeight As Double = 0, Optional ByVal dblVol As Double = 0, Optional ByVal strLocation_Index As String = "", Optional ByVal strTAG_NO As String = "", Optional ByVal strTAG_Index As String = "", Optional ByVal strPlot As String = "") As Boolean
        Dim strSQL As String = ""
        Dim myTrans As SqlClient.SqlTransaction
        connectDB()
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            Dim MyAtno As New Sy_AutoNumber
            ' The generated job index is kept in the field, so after the call the caller can read
            ' it through AssignJob_Index.
            _AssignJob_Index = MyAtno.getSys_Value("AssignJob_Index")
            strSQL = " INSERT INTO tb_AssignJob (AssignJob_Index,Assign_Date,User_Index,Priority,Comment,Plan_Process,DocumentPlan_Index,DocumentPlan_No "
            strSQL &= " ,add_by,add_date,add_branch "
            strSQL &= " ) "
            strSQL &= " Values "
            ' Assign_Date comes from the server clock here, so the Assign_Date property has no
            ' effect on this path.
            strSQL &= "  (@AssignJob_Index,getdate(),@User_Index,@Priority,@Comment,@Plan_Process,@DocumentPlan_Index,@DocumentPlan_No "
            strSQL &= " ,@add_by,getdate(),@add_branch "
            strSQL &= " ) "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AssignJob_Index", SqlDbType.VarChar, 13).Value = _AssignJob_Index
                .Parameters.Add("@User_Index", SqlDbType.VarChar, 50).Value = strUser_Index
                .Parameters.Add("@Plan_Process", SqlDbType.VarChar, 13).Value = pintPlan_Process
                .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = strDocumentPlan_Index
                .Parameters.Add("@DocumentPlan_No", SqlDbType.VarChar, 50).Value = strDocumentPlan_No
                .Parameters.Add("@Priority", SqlDbType.Int, 4).Value = Priority
                .Parameters.Add("@Comment", SqlDbType.VarChar, 13).Value = _Comment
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
            End With


            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' The item index is generated inside the same Try, so if it fails, the header insert
            ' above is rolled back.
            _AssignJobItem_Index = MyAtno.getSys_Value("AssignJobItem_Index")
            strSQL = " INSERT INTO tb_AssignJobItem"
            strSQL &= "  ("
            strSQL &= "AssignJobItem_Index"
            strSQL &= " ,AssignJob_Index"
            strSQL &= " ,DocumentPlan_Index"
            strSQL &= " ,DocumentPlanItem_Index"
            strSQL &= " ,DocumentPlan_No"
            strSQL &= " ,User_Index"
            strSQL &= " ,Priority"
            strSQL &= " ,Plan_Process"
            strSQL &= " ,add_by"
            strSQL &= " ,add_date"
            strSQL &= " ,add_branch"
            strSQL &= " ,status_id"
            strSQL &= " ,Sku_Index"
            strSQL &= " ,Package_Index"
            strSQL &= " ,Qty"
            strSQL &= " ,Total_Qty"
            strSQL &= " ,Weight"
            strSQL &= " ,Vol"
            strSQL &= " ,Location_Index"
            strSQL &= " ,TAG_NO"
            strSQL &= " ,TAG_Index"
            strSQL &= " ,Plot"
            strSQL &= "  ) VALUES ( "
            strSQL &= "@AssignJobItem_Index"
            strSQL &= ",@AssignJob_Index"
            strSQL &= ",@DocumentPlan_Index"
            strSQL &= ",@DocumentPlanItem_Index"
            strSQL &= ",@DocumentPlan_No"
            strSQL &= ",@User_Index"
            strSQL &= ",@Priority"
            strSQL &= ",@Plan_Process"
            strSQL &= ",@add_by"
            strSQL &= ",getdate()"
            strSQL &= ",@add_branch"
            strSQL &= ",@status_id"
            strSQL &= " ,@Sku_Index"
            strSQL &= " ,@Package_Index"
            strSQL &= " ,@Qty"
            strSQL &= " ,@Total_Qty"
            strSQL &= " ,@Weight"
            strSQL &= " ,@Vol"
            strSQL &= " ,@Location_Index"
            strSQL &= " ,@TAG_NO"
            strSQL &= " ,@TAG_Index"
            strSQL &= " ,@Plot"
            strSQL &= "  ) "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AssignJobItem_Index", SqlDbType.VarChar, 13).Value = _AssignJobItem_Index
                .Parameters.Add("@AssignJob_Index", SqlDbType.VarChar, 13).Value = _AssignJob_Index
                .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = strDocumentPlan_Index
                .Parameters.Add("@DocumentPlanItem_Index", SqlDbType.VarChar, 13).Value = strDocumentPlanItem_Index
                .Parameters.Add("@DocumentPlan_No", SqlDbType.VarChar, 50).Value = strDocumentPlan_No
                .Parameters.Add("@User_Index", SqlDbType.VarChar, 50).Value = strUser_Index
                .Parameters.Add("@Priority", SqlDbType.Int, 4).Value = Priority
                .Parameters.Add("@Plan_Process", SqlDbType.Int, 4).Value = pintPlan_Process
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@status_id", SqlDbType.Int, 4).Value = _status_id
                ' Omitted optional arguments are stored as empty strings or 0, not NULL. An item
                ' created without a tag can therefore be deleted later by
                ' DeleteAssignByDocumentItem with an empty tag index.
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = strSku_index
                .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = strPackage_index
                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = dblQty
                .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = dblTotal_Qty
                .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = dblWeight
                .Parameters.Add("@Vol", SqlDbType.Float, 8).Value = dblVol
                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = strLocation_Index
                .Parameters.Add("@TAG_NO", SqlDbType.VarChar, 50).Value = strTAG_NO
                .Parameters.Add("@TAG_Index", SqlDbType.VarChar, 50).Value = strTAG_Index
                .Parameters.Add("@Plot", SqlDbType.VarChar, 100).Value = strPlot
            End With


            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' The header and its single line commit together, or the rollback below removes both.
            myTrans.Commit()
            InsertAssignJobByOne = True
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Inserts one item row built entirely from this instance's properties, including
    ''' AssignJobItem_Index, so the caller supplies every key. Columns other than these twelve are
    ''' not written.
    ''' </summary>
    Public Function InsertData() As Boolean
        Dim strSQL As String = " "
        Dim myTrans As SqlClient.SqlTransaction
        connectDB()
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            strSQL = " INSERT INTO tb_AssignJobItem"
            strSQL &= "  ("
            strSQL &= "AssignJobItem_Index"
            strSQL &= " ,AssignJob_Index"
            strSQL &= " ,DocumentPlan_Index"
            strSQL &= " ,DocumentPlanItem_Index"
            strSQL &= " ,DocumentPlan_No"
            strSQL &= " ,User_Index"
            strSQL &= " ,Priority"
            strSQL &= " ,Plan_Process"
            strSQL &= " ,add_by"
            strSQL &= " ,add_date"
            strSQL &= " ,add_branch"
            strSQL &= " ,status_id"
            strSQL &= "  ) VALUES ( "
            strSQL &= "@AssignJobItem_Index"
            strSQL &= ",@AssignJob_Index"
            strSQL &= ",@DocumentPlan_Index"
            strSQL &= ",@DocumentPlanItem_Index"
            strSQL &= ",@DocumentPlan_No"
            strSQL &= ",@User_Index"
            strSQL &= ",@Priority"
            strSQL &= ",@Plan_Process"
            strSQL &= ",@add_by"
            strSQL &= ",@add_date"
            strSQL &= ",@add_branch"
            strSQL &= ",@status_id"
            strSQL &= "  ) "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AssignJobItem_Index", SqlDbType.VarChar, 13).Value = _AssignJobItem_Index
                .Parameters.Add("@AssignJob_Index", SqlDbType.VarChar, 13).Value = _AssignJob_Index
                .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = _DocumentPlan_Index
                .Parameters.Add("@DocumentPlanItem_Index", SqlDbType.VarChar, 13).Value = _DocumentPlanItem_Index
                .Parameters.Add("@DocumentPlan_No", SqlDbType.VarChar, 13).Value = _DocumentPlan_No
                .Parameters.Add("@User_Index", SqlDbType.VarChar, 50).Value = _User_Index
                .Parameters.Add("@Priority", SqlDbType.Int, 4).Value = _Priority
                .Parameters.Add("@Plan_Process", SqlDbType.Int, 4).Value = _Plan_Process
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' add_date is sent as set. If left at DateTime's default, it lies before
                ' SmallDateTime's range and the insert fails and rolls back.
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = _add_branch
                .Parameters.Add("@status_id", SqlDbType.Int, 4).Value = _status_id
            End With


            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            myTrans.Commit()
            InsertData = True
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Adds one to a user's JobCount and moves Last_Date to now, which places that user later in
    ''' GetUserAssignJob's ordering. For example, a count of 4 becomes 5. A user with no counter row
    ''' is not an error; nothing changes.
    ''' </summary>
    Public Sub UpdateUserJobCount(ByVal pstrUser_Index As String)
        Dim strSQL As String = " "
        connectDB()
        Dim myTrans As SqlClient.SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            strSQL = " Update [tb_assignjobCount] Set "
            ' The increment is computed by the server from the stored value, so the new count does
            ' not depend on a value read earlier.
            strSQL &= " [JobCount] =  [JobCount] + 1 "
            strSQL &= " ,[Last_Date] =  getdate() "
            strSQL &= " Where [User_Index] = @User_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@User_Index", SqlDbType.VarChar).Value = pstrUser_Index
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure

            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            myTrans.Commit()
        Catch ex As Exception
            myTrans.Rollback()
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites all twelve columns of the item identified by AssignJobItem_Index with this
    ''' instance's values, including add_date and add_by. The method returns True even when no row
    ''' matches.
    ''' </summary>
    Public Function UpdateData() As Boolean
        Dim strSQL As String = " "
        connectDB()
        Dim myTrans As SqlClient.SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            strSQL = " Update tb_AssignJobItem Set "
            strSQL &= "AssignJobItem_Index= @AssignJobItem_Index"
            strSQL &= " ,AssignJob_Index= @AssignJob_Index"
            strSQL &= " ,DocumentPlan_Index= @DocumentPlan_Index"
            strSQL &= " ,DocumentPlanItem_Index= @DocumentPlanItem_Index"
            strSQL &= " ,DocumentPlan_No= @DocumentPlan_No"
            strSQL &= " ,User_Index= @User_Index"
            strSQL &= " ,Priority= @Priority"
            strSQL &= " ,Plan_Process= @Plan_Process"
            strSQL &= " ,add_by= @add_by"
            strSQL &= " ,add_date= @add_date"
            strSQL &= " ,add_branch= @add_branch"
            strSQL &= " ,status_id= @status_id"
            ' The same parameter serves the SET list and the WHERE clause, so the key is set to
            ' itself and the row keeps its identity.
            strSQL &= " Where AssignJobItem_Index= @AssignJobItem_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AssignJobItem_Index", SqlDbType.VarChar, 13).Value = _AssignJobItem_Index
                .Parameters.Add("@AssignJob_Index", SqlDbType.VarChar, 13).Value = _AssignJob_Index
                .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = _DocumentPlan_Index
                .Parameters.Add("@DocumentPlanItem_Index", SqlDbType.VarChar, 13).Value = _DocumentPlanItem_Index
                .Parameters.Add("@DocumentPlan_No", SqlDbType.VarChar, 13).Value = _DocumentPlan_No
                .Parameters.Add("@User_Index", SqlDbType.VarChar, 50).Value = _User_Index
                .Parameters.Add("@Priority", SqlDbType.Int, 4).Value = _Priority
                .Parameters.Add("@Plan_Process", SqlDbType.Int, 4).Value = _Plan_Process
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = _add_branch
                .Parameters.Add("@status_id", SqlDbType.Int, 4).Value = _status_id
            End With


            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            myTrans.Commit()
            UpdateData = True
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Deletes every job header for the given document and process in one statement.
    ''' </summary>
    Public Function DelteAssignJob(ByVal strAssignJob_Index As String, ByVal strUser_Index As String, ByVal pintPlan_Process As Integer, ByVal strDocumentPlan_No As String, ByVal strDocumentPlan_Index As String) As Boolean
        Dim strSQL As String = ""
        Dim myTrans As SqlClient.SqlTransaction
        connectDB()
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            ' Only tb_AssignJob is touched here; item rows in tb_AssignJobItem are not deleted by
            ' this statement.
            strSQL = " DELETE tb_AssignJob WHERE DocumentPlan_Index=@DocumentPlan_Index AND Plan_Process=@Plan_Process"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar).Value = strDocumentPlan_Index
                .Parameters.Add("@Plan_Process", SqlDbType.Int, 4).Value = pintPlan_Process
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            myTrans.Commit()
            DelteAssignJob = True
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Removes one item of a job, and removes the job header as well once it has no items left, in
    ''' one transaction.
    ''' </summary>
    Public Function DeleteAssignJobData(ByVal strAssignJob_Index As String, ByVal strAssignJobItem_Index As String) As Boolean
        Dim strSQL As String = ""
        Dim myTrans As SqlClient.SqlTransaction
        connectDB()
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try

            ' The item is deleted first so that the existence check in the next statement already
            ' sees it gone.
            strSQL = " DELETE tb_AssignJobItem WHERE AssignJob_Index=@AssignJob_Index AND AssignJobItem_Index=@AssignJobItem_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AssignJob_Index", SqlDbType.VarChar).Value = strAssignJob_Index
                .Parameters.Add("@AssignJobItem_Index", SqlDbType.VarChar).Value = strAssignJobItem_Index
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' The header is removed only when no items remain. For example, with two items, the
            ' first call keeps the header and the second call removes it.
            strSQL = " DELETE tb_AssignJob WHERE AssignJob_Index=@AssignJob_Index "
            strSQL &= " AND NOT EXISTS (SELECT 1 FROM tb_AssignJobItem WHERE AssignJob_Index=@AssignJob_Index) "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AssignJob_Index", SqlDbType.VarChar).Value = strAssignJob_Index
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            myTrans.Commit()
            DeleteAssignJobData = True
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Deletes the item rows of one document line that carry the given tag and process. Job headers
    ''' are left in place even when this removes their last item.
    ''' </summary>
    Public Function DeleteAssignByDocumentItem(ByVal strDoc_Index As String, ByVal strDocItem_Index As String, _
                                               ByVal iPlan_Process As Integer, ByVal strTAG_Index As String) As Boolean
        Dim strSQL As String = ""
        Dim myTrans As SqlClient.SqlTransaction
        connectDB()
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            strSQL = " delete from tb_assignjobItem"
            ' A NULL TAG_Index never satisfies the equality, so only rows holding exactly the
            ' given tag text, which may be empty, are removed.
            strSQL &= " where DocumentPlanItem_Index = @DocumentPlanItem_Index " & _
                        " and DocumentPlan_Index = @DocumentPlan_Index " & _
                        " and  TAG_Index = @TAG_Index "
            ' The process filter keeps lines of the same document assigned under another process
            ' untouched.
            strSQL &= "  and Plan_Process =@Plan_Process"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@DocumentPlanItem_Index", SqlDbType.VarChar).Value = strDocItem_Index
                .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar).Value = strDoc_Index
                .Parameters.Add("@TAG_Index", SqlDbType.VarChar).Value = strTAG_Index
                .Parameters.Add("@Plan_Process", SqlDbType.Int, 4).Value = iPlan_Process
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            myTrans.Commit()
            DeleteAssignByDocumentItem = True
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

#End Region

End Class
