#Region "Class Name"
'================================================================================
'Class Name	:	SODeliveryResult
'Class Detail	:	Sales order delivery results
'================================================================================
#End Region

Imports WMS_STD_Formula.DBType_SQLServer

''' <summary>
''' Reads sales-order delivery-result rows from VIEW_SalesOrder_DeliveryResult into a DataTable and
''' writes delivery and job-problem fields back to tb_SalesOrder. The two read methods build SQL
''' text, append a WHERE fragment from the caller, run it through the inherited connectDB,
''' EXEC_DataAdapter and GetDataTable calls, and replace _dataTable, which the DataTable property
''' returns. The two update methods share the inherited SQLServerCommand. Each one opens the
''' connection, starts a transaction on it, clears and refills the command's parameters, runs
''' EXEC_Command and commits, rolling back on any exception. Every method closes the connection in
''' its Finally block.
''' </summary>
Public Class SODeliveryResult
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Member Variables"

    '================================================================================
    'DECLARE MEMBER
#Region "Constant"
    '================================================================================
    'ENUMURATION
    '================================================================================
    Public Enum enuOperation_Type
        ''' <summary>
        ''' Members without an explicit value are numbered from zero in order, so ADDNEW is 0,
        ''' UPDATE 1, DELETE 2, COPY 3, SEARCH 4 and NULL 5.
        ''' </summary>
        ADDNEW
        UPDATE
        DELETE
        COPY
        SEARCH
        NULL
        ''' <summary>
        ''' Visible_Where and READ_SO_TO_DIV_DELIVERY_RESULT both take SEARCH's value 4, so a
        ''' variable holding any of the three compares equal to the other two.
        ''' </summary>
        Visible_Where = SEARCH
        READ_SO_TO_DIV_DELIVERY_RESULT = SEARCH
    End Enum



#End Region

#Region "Member Variables"
    '***********************************************************
    'Purpose	: DataTable
    'Date 		: Thursday, March 02, 2006
    '***********************************************************

    Dim _dataTable As DataTable = New DataTable
    Dim _scalarOutput As String

    ''' <summary>
    ''' Set once by the constructor from the operation type the caller passes in.
    ''' </summary>
    Dim objStatus As SODeliveryResult.enuOperation_Type

#End Region

#Region "Constructor"

    '***********************************************************
    'Date 		: Thursday, March 02, 2006
    '***********************************************************
    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        objStatus = Operation_Type

    End Sub


#End Region

#Region "Properties"

    '***********************************************************
    'Purpose	: DataTable ()
    'Date 		: Thursday, March 02, 2006
    '***********************************************************
    Public ReadOnly Property DataTable() As DataTable
        Get

            ' Returns the table from the most recent successful read. Before any read it is the
            ' empty table created with the field. A read that throws leaves the previous table in
            ' place, because the assignment is never reached.
            Return _dataTable

        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        'Purpose	: ScalarOutput
        'Date 		: 19 September 2008
        '***********************************************************
        Get

            Return _scalarOutput

        End Get
    End Property

#End Region

#End Region

#Region "Public Method"

    ''' <summary>
    ''' Fills DataTable with view rows whose Status_Manifest is one of the
    ''' config_TransportDespatchStatus statuses flagged DeliveryResult_Status = 1, leaving out
    ''' status 5. pstrWhere is appended right after the subquery, so it must be empty or begin with
    ''' a connective such as AND.
    ''' </summary>
    Public Sub getSO_TODeliveryResult(ByVal pstrWhere As String)
        'Date			:16 Aug 2010
        '********************************************************************
        Dim strSql As String = ""
        Try
            strSql = "select * from VIEW_SalesOrder_DeliveryResult "
            strSql &= " WHERE  Status_Manifest in "
            strSql &= "       (SELECT     Status"
            strSql &= "  FROM  dbo.config_TransportDespatchStatus "
            ' Rows whose Status_Manifest is NULL never match the IN list, so they are not
            ' returned.
            strSql &= "             WHERE      DeliveryResult_Status = 1 and Status not in(5)) "

            ' The fixed text ends in a space, so a fragment such as "AND x = 1" can be appended
            ' without a leading space of its own.
            Me.SetSQLString = strSql & pstrWhere

            ' connectDB has to open the connection before EXEC_DataAdapter runs the text set
            ' through SetSQLString.
            Me.connectDB()
            Me.EXEC_DataAdapter()

            'Assign DataRowCollection into DataTable
            _dataTable = Me.GetDataTable

        Catch exp As Exception
            Throw exp
        Finally
            ' Runs after success and after failure alike, so the connection is closed even when
            ' the query throws.
            disconnectDB()

        End Try

    End Sub

    ''' <summary>
    ''' Reads the same view as getSO_TODeliveryResult but without the status filter. WHERE 1=1
    ''' matches every row, so pstrWhere can always start with AND, and an empty pstrWhere returns
    ''' the whole view.
    ''' </summary>
    Public Sub getSO_TODeliveryResult_Problem(ByVal pstrWhere As String)
        'Date			:2013
        '********************************************************************
        Dim strSql As String = ""
        Try
            strSql = "select * from VIEW_SalesOrder_DeliveryResult "

            strSql &= " WHERE  1=1 "

            Me.SetSQLString = strSql & pstrWhere

            Me.connectDB()
            Me.EXEC_DataAdapter()

            'Assign DataRowCollection into DataTable
            _dataTable = Me.GetDataTable

        Catch exp As Exception
            Throw exp
        Finally
            disconnectDB()

        End Try

    End Sub



    ''' <summary>
    ''' Writes the job problem, responsible party and job solution fields of one sales order, then
    ''' returns that order's SalesOrder_Index.
    ''' </summary>
    Public Function Update_JobPrblam(ByVal pobjHeader As tb_TransportManifestItem) As String
        Dim stb As String = ""
        Call Me.connectDB()
        ' The transaction is started on the inherited Connection, which connectDB has just opened.
        ' It is attached to SQLServerCommand so that EXEC_Command runs inside it.
        Dim objTran As SqlClient.SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = objTran
        Dim dr As SqlClient.SqlDataReader
        dr = Nothing
        Try


            stb = " UPDATE tb_SalesOrder SET " & _
                  "  JobProblem_Index=@JobProblem_Index, " & _
                  "    JobProblem_Desc=@JobProblem_Desc, " & _
                  "    ResponsibleParty_Index=@ResponsibleParty_Index, " & _
                  "    JobSolution_Index=@JobSolution_Index, " & _
                  "    JobSolution_Desc=@JobSolution_Desc      " & _
                  "     WHERE          SalesOrder_Index = @SalesOrder_Index"
            With SQLServerCommand.Parameters
                ' SQLServerCommand is shared by every method of the instance, so parameters left
                ' from an earlier call are removed before these are added.
                .Clear()
                ' SqlClient binds parameters by name, so the order of the Add calls need not
                ' follow the order of the placeholders in the SQL text.
                .Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = pobjHeader.SalesOrder_Index
                .Add("@JobProblem_Index", SqlDbType.VarChar, 13).Value = pobjHeader.JobProblem_Index
                .Add("@JobProblem_Desc", SqlDbType.VarChar, 500).Value = pobjHeader.JobProblem_Desc
                .Add("@ResponsibleParty_Index", SqlDbType.VarChar, 13).Value = pobjHeader.ResponsibleParty_Index
                .Add("@JobSolution_Index", SqlDbType.VarChar, 13).Value = pobjHeader.JobSolution_Index
                .Add("@JobSolution_Desc", SqlDbType.VarChar, 500).Value = pobjHeader.JobSolution_Desc
            End With
            SetSQLString = stb
            SetCommandType = enuCommandType.SQLStatement
            SetEXEC_TYPE = EXEC.NonQuery
            Call Me.EXEC_Command()

            objTran.Commit()
            Return pobjHeader.SalesOrder_Index

        Catch ex As Exception
            ' Undoes the UPDATE before the exception goes on to the caller.
            objTran.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' Applies delivery results for a list of sales orders, running one UPDATE per item inside a
    ''' single transaction. Either every row is written, or none are once any item fails. An empty
    ''' list commits no changes and still returns "Complete".
    ''' </summary>
    Public Function Update_SoDeliveryResult(ByVal pobjCollectionItem As List(Of tb_TransportManifestItem)) As String
        Dim stb As String = " "
        Call Me.connectDB()
        Dim objTran As SqlClient.SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = objTran
        Dim dr As SqlClient.SqlDataReader
        dr = Nothing
        Try

            For Each pobjItem As tb_TransportManifestItem In pobjCollectionItem


                ' The Time_DeliveryToDestination column receives the value bound to
                ' @Time_DocReturnedToOwner, while Time_DocReturnedToSource is bound to its own
                ' parameter.
                stb = " UPDATE tb_SalesOrder SET " & _
                      " Time_DeliveryToDestination=@Time_DocReturnedToOwner " & _
                      "    ,Time_DocReturnedToSource=@Time_DocReturnedToSource " & _
                      "    ,chk_Problem=@chk_Problem " & _
                      "    ,Status=@Status " & _
                      "    ,Transport_Status=@Transport_Status      " & _
                      "     WHERE          SalesOrder_Index = @SalesOrder_Index"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = pobjItem.SalesOrder_Index
                    ' #12:00:00 AM# equals the default Date value (midnight, 1 January of year 1),
                    ' which an unset Date holds. Such a time is sent as NULL, because a SQL
                    ' DateTime cannot hold a date that early.
                    If pobjItem.Time_DocReturnedToSource = #12:00:00 AM# Then

                        .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = pobjItem.Time_DocReturnedToSource
                    End If

                    If pobjItem.Time_DocReturnedToOwner = #12:00:00 AM# Then
                        .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = pobjItem.Time_DocReturnedToOwner
                    End If

                    ' In VB, comparing a String to Nothing with = is also true for "", so both a
                    ' null and an empty Str1 write NULL to Transport_Status.
                    If pobjItem.Str1 = Nothing Then
                        .Add("@Transport_Status", SqlDbType.VarChar, 500).Value = DBNull.Value
                    Else
                        .Add("@Transport_Status", SqlDbType.VarChar, 500).Value = pobjItem.Str1
                    End If
                    ' chk_Problem and Status are sent exactly as they are, with no NULL mapping.
                    .Add("@chk_Problem", SqlDbType.Bit, 1).Value = pobjItem.chk_Problem
                    .Add("@Status", SqlDbType.Int, 4).Value = pobjItem.Status
                End With
                SetSQLString = stb
                SetCommandType = enuCommandType.SQLStatement
                SetEXEC_TYPE = EXEC.NonQuery
                ' Each pass reuses the same command and transaction, replacing the text and
                ' parameters set in the previous pass.
                Call Me.EXEC_Command()
            Next
            objTran.Commit()
            Return "Complete"

        Catch ex As Exception
            ' Rolling back also discards the updates already run for earlier items in the list.
            objTran.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

#End Region

#Region "Private Method"

#End Region


End Class
