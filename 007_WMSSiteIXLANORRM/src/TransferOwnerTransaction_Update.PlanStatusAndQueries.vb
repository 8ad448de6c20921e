' Reads transfer-code and borrow rows and recalculates sales-order and packing statuses, all
' through the inherited command, adapter and connection. Each of the three query methods sets the
' SQL text, opens the connection, fills through EXEC_DataAdapter and copies the result into
' _dataTable, then closes the connection in Finally even when the fill fails.
' UpdatePlanDocument_Status opens no connection itself: it runs on the connection and transaction
' the caller already holds. It sums withdrawn against ordered quantities and then writes status 2
' or 6 on the plan header. The enum values declared here drive its Select Case.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Partial Public Class TransferOwnerTransaction_Update
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Holds the last query result, and each query method overwrites it. Declared without New, so
    ''' it is Nothing until the first successful query.
    ''' </summary>
    Private _dataTable As DataTable
#Region "InsetData"

    ''' <summary>
    ''' Pairs of names share a value: SO and SalesOrder_N are 10, Packing and PackingPlan 7, Reserve
    ''' and ReservationPlan 17. A Case on either name of a pair therefore matches the same number.
    ''' </summary>
    Private Enum Withdraw_Document
        SO = 10
        Packing = 7
        Reserve = 17
        Transport = 25
        SalesOrder_N = 10
        PackingPlan = 7
        ReservationPlan = 17
        ''' <summary>
        ''' Without an initializer this member takes the previous value plus one, so it is 18.
        ''' </summary>
        ProjectSalesOrder_N
    End Enum
#End Region

#Region "Enumulator"
    ''' <summary>
    ''' Explicit values 0 through 4; NULL is an ordinary member name here, with value 4.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
#End Region


    ''' <summary>
    ''' The caller's connection must be open and myTrans pending, because this method neither
    ''' connects nor disconnects. Process_Id values without a Case here, such as Reserve (17),
    ''' change nothing.
    ''' </summary>
    Private Sub UpdatePlanDocument_Status(ByVal PlanDocument_Index As String, ByVal Process_Id As Withdraw_Document, ByVal myTrans As SqlTransaction)
        Dim strSQL As String = ""
        Dim Qty_Withdraw As Double = 0.0
        Dim Total_Qty As Double = 0.0
        Try

            Select Case Process_Id
                'Planning Document = SO
                Case Withdraw_Document.SO
                    'Get Data
                    strSQL = " SELECT SUM(Qty_Withdraw) as Qty_Withdraw ,SUM(Total_Qty) as Total_Qty"
                    strSQL &= " FROM tb_SalesOrderItem  "
                    strSQL &= " WHERE SalesOrder_Index =@PlanDocument_Index"

                    'òŒÕ Œ“• Ë„À‘µ¯×Í 
                    Me.SQLServerCommand.Parameters.Clear()
                    ' Parameters are cleared first because the command is shared, and a parameter
                    ' left from an earlier statement would otherwise stay attached.
                    Me.SQLServerCommand.Parameters.Add("@PlanDocument_Index", SqlDbType.VarChar, 13).Value = PlanDocument_Index

                    '/26/10/2008
                    With Me.SQLServerCommand
                        .Connection = Me.Connection
                        .Transaction = myTrans
                        .CommandText = strSQL
                        .CommandTimeout = 0
                    End With
                    ' The adapter's select is the shared command itself, so the text, parameter
                    ' and transaction just set are what Fill runs.
                    DataAdapter.SelectCommand = SQLServerCommand
                    ' /26/10/2008
                    DataAdapter.SelectCommand.Transaction = myTrans

                    Dim dsCheck As New DataSet
                    DataAdapter.Fill(dsCheck, "tbso")

                    ' An aggregate without GROUP BY always returns one row, so this test passes
                    ' even when no item matches. The sums are then NULL, ToString gives an empty
                    ' string, Val gives 0, and the order is set to status 2.
                    If dsCheck.Tables("tbso").Rows.Count <> 0 Then
                        Qty_Withdraw = Val(dsCheck.Tables("tbso").Rows(0).Item("Qty_Withdraw").ToString)
                        Total_Qty = Val(dsCheck.Tables("tbso").Rows(0).Item("Total_Qty").ToString)

                        ' Status 2 when nothing is withdrawn, 6 when the withdrawn quantity does
                        ' not exceed the ordered one. For example, 0 of 50 gives 2, 35 of 50 and
                        ' 50 of 50 give 6, and 55 of 50 writes nothing.
                        If Qty_Withdraw = 0 Then 'alert
                            strSQL = " UPDATE  tb_SalesOrder"
                            strSQL &= " SET Status = 2  "
                            ' The key is concatenated rather than bound, with single quotes
                            ' doubled by Replace, so a key O'1 is sent as 'O''1'.
                            strSQL &= " WHERE SalesOrder_Index ='" & Replace(PlanDocument_Index, "'", "''") & "'"
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                            Me.EXEC_Command()
                        ElseIf Qty_Withdraw <= Total_Qty Then  'close
                            strSQL = " UPDATE  tb_SalesOrder"
                            strSQL &= " SET Status = 6  "
                            strSQL &= " WHERE SalesOrder_Index='" & Replace(PlanDocument_Index, "'", "''") & "'"
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                            Me.EXEC_Command()
                        End If
                    End If

                    'Planning Document = Packing
                Case Withdraw_Document.Packing
                    'Get Data
                    strSQL = " SELECT isnull(SUM(Qty_Withdraw),0) as Qty_Withdraw ,isnull(SUM(Qty),0) as Total_Qty"
                    strSQL &= " FROM tb_PackingItem  "
                    strSQL &= " WHERE Packing_Index =@PlanDocument_Index"

                    'òŒÕ Œ“• Ë„À‘µ¯×Í 
                    Me.SQLServerCommand.Parameters.Clear()
                    Me.SQLServerCommand.Parameters.Add("@PlanDocument_Index", SqlDbType.VarChar, 13).Value = PlanDocument_Index

                    '/26/10/2008
                    With Me.SQLServerCommand
                        .Connection = Me.Connection
                        .Transaction = myTrans
                        .CommandText = strSQL
                        .CommandTimeout = 0
                    End With
                    DataAdapter.SelectCommand = SQLServerCommand
                    ' /26/10/2008
                    DataAdapter.SelectCommand.Transaction = myTrans

                    Dim dsCheck As New DataSet
                    DataAdapter.Fill(dsCheck, "tbpack")

                    If dsCheck.Tables("tbpack").Rows.Count <> 0 Then
                        Qty_Withdraw = Val(dsCheck.Tables("tbpack").Rows(0).Item("Qty_Withdraw").ToString)
                        Total_Qty = Val(dsCheck.Tables("tbpack").Rows(0).Item("Total_Qty").ToString)

                        If Qty_Withdraw = 0 Then 'alert
                            strSQL = " UPDATE  tb_Packing"
                            strSQL &= " SET Status = 2  "
                            strSQL &= " WHERE Packing_Index ='" & Replace(PlanDocument_Index, "'", "''") & "'"
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                            Me.EXEC_Command()

                        ElseIf Qty_Withdraw <= Total_Qty Then 'close
                            strSQL = " UPDATE  tb_Packing"
                            strSQL &= " SET Status = 6  "
                            strSQL &= " WHERE Packing_Index ='" & Replace(PlanDocument_Index, "'", "''") & "'"
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                            Me.EXEC_Command()
                        End If
                    End If

                ' Transport repeats the sales-order logic, so PlanDocument_Index is looked up as a
                ' SalesOrder_Index and tb_SalesOrder is the table updated.
                Case Withdraw_Document.Transport
                    'Planning Document = SO
                    'Get Data
                    strSQL = " SELECT SUM(Qty_Withdraw) as Qty_Withdraw ,SUM(Total_Qty) as Total_Qty"
                    strSQL &= " FROM tb_SalesOrderItem  "
                    strSQL &= " WHERE SalesOrder_Index =@PlanDocument_Index"

                    'òŒÕ Œ“• Ë„À‘µ¯×Í 
                    Me.SQLServerCommand.Parameters.Clear()
                    Me.SQLServerCommand.Parameters.Add("@PlanDocument_Index", SqlDbType.VarChar, 13).Value = PlanDocument_Index

                    '/26/10/2008
                    With Me.SQLServerCommand
                        .Connection = Me.Connection
                        .Transaction = myTrans
                        .CommandText = strSQL
                        .CommandTimeout = 0
                    End With
                    DataAdapter.SelectCommand = SQLServerCommand
                    ' /26/10/2008
                    DataAdapter.SelectCommand.Transaction = myTrans

                    Dim dsCheck As New DataSet
                    DataAdapter.Fill(dsCheck, "tbso")

                    If dsCheck.Tables("tbso").Rows.Count <> 0 Then
                        Qty_Withdraw = Val(dsCheck.Tables("tbso").Rows(0).Item("Qty_Withdraw").ToString)
                        Total_Qty = Val(dsCheck.Tables("tbso").Rows(0).Item("Total_Qty").ToString)

                        If Qty_Withdraw = 0 Then 'alert
                            strSQL = " UPDATE  tb_SalesOrder"
                            strSQL &= " SET Status = 2  "
                            strSQL &= " WHERE SalesOrder_Index ='" & Replace(PlanDocument_Index, "'", "''") & "'"
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                            Me.EXEC_Command()
                        ElseIf Qty_Withdraw <= Total_Qty Then  'close
                            strSQL = " UPDATE  tb_SalesOrder"
                            strSQL &= " SET Status = 6  "
                            strSQL &= " WHERE SalesOrder_Index='" & Replace(PlanDocument_Index, "'", "''") & "'"
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                            Me.EXEC_Command()
                        End If
                    End If

            End Select


        Catch ex As Exception
            ' Any failure propagates to the caller, who holds myTrans and decides whether to roll
            ' back.
            Throw ex
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' The inner join returns nothing when the transfer code has no matching customer, which leaves
    ''' _dataTable empty.
    ''' </summary>
    Public Sub GetTransferCodeHeader(ByVal TransferCode_Index As String)
        Dim strSQL As String = ""
        Dim strSQLItem As String = ""
        Try
            ' Select * over the join brings the columns of both tables; Fill renames a repeated
            ' name such as Customer_Index to Customer_Index1.
            strSQL = " select * from tb_TransferCode INNER JOIN  ms_Customer ON"
            strSQL &= " ms_Customer.Customer_Index = tb_TransferCode.Customer_Index "
            strSQL &= " WHERE TransferCode_Index ='" & Replace(TransferCode_Index, "'", "''") & "' "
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
    ''' pstrWhere is appended verbatim after the base WHERE clause, so it must begin with a
    ''' connector such as AND, or be empty to keep only the base filter.
    ''' </summary>
    Public Sub GetDataTransferCode(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Dim strSQLItem As String = ""
        Try
            strSQL &= "  SELECT   tb_TransferCode.TransferCode_Index, tb_TransferCode.TransferCode_No, tb_TransferCode.TransferCode_Date, tb_TransferCode.Ref_No1, tb_TransferCode.add_by"
            strSQL &= "    ,ms_DocumentType.DocumentType_Index, ms_DocumentType.Description as Document_Des"
            strSQL &= "    ,tb_TransferCode.Str1,tb_TransferCode.Comment"
            strSQL &= "    ,tb_TransferCode.TransferCode_Name,tb_TransferCode.ExpectedReturn_Date"
            strSQL &= "    , ms_Department.Department_index , ms_Department.Description as Department_des"
            ' One row per location line. For example, Total_Qty 10 and Return_Qty 4 give
            ' Remain_Qty 6, while 10 and 10 drop out through the filter below.
            strSQL &= "    ,tb_TransferCodeLocation.Total_Qty - tb_TransferCodeLocation.Return_Qty As Remain_Qty"
            strSQL &= "    ,tb_TransferCodeLocation.TransferCodeLocation_Index"
            strSQL &= " FROM    tb_TransferCode INNER JOIN ms_DocumentType on  tb_TransferCode.DocumentType_Index = ms_DocumentType.DocumentType_Index "
            strSQL &= "         INNER JOIN ms_Department ON tb_TransferCode.Department_index = ms_Department.Department_index"
            strSQL &= " 	    INNER JOIN tb_TransferCodeLocation ON 	tb_TransferCode.TransferCode_Index = tb_TransferCodeLocation.TransferCode_Index"
            ' Only codes with status 1 or 2 are listed.
            strSQL &= " WHERE tb_TransferCode.Status IN (1,2) AND tb_TransferCodeLocation.Total_Qty - tb_TransferCodeLocation.Return_Qty > 0"

            Me.SetSQLString = strSQL & pstrWhere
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
    ''' Lists borrow lines in status 2 or 3 whose returned quantity differs from the total, with
    ''' pstrWhere appended verbatim in the same way. A line with 5 borrowed and 3 returned is
    ''' included, while 5 and 5 is not.
    ''' </summary>
    Public Sub CheckDuplicateBorrow(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Dim strSQLItem As String = ""
        Try
            strSQL = "  SELECT * FROM tb_Borrow B INNER JOIN tb_BorrowLocation BL ON B.Borrow_Index = BL.Borrow_Index "
            strSQL &= " WHERE BL.Total_Qty <> BL.Return_Qty AND B.Status IN (2,3)"
            Me.SetSQLString = strSQL & pstrWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
End Class
