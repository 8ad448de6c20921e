''' <summary>
''' Sales orders as the truck-load board sees them (frmBillLoad_View) and the withdrawals made
''' against one sales order (frm_SO_WithdrawActive). Results are read through GetDataTable.
''' </summary>
Public Class tb_SalesOrder_Transport
    Inherits DBType_SQLServer

    ''' <summary>
    ''' One row per sales order waiting for a truck: sub-route, volume and its withdrawal counts.
    ''' pstrWhere is appended after "WHERE 1=1" and starts with AND.
    ''' </summary>
    Public Sub getBillLoad_view(ByVal pstrWhere As String)
        Try
            SetSQLString = " SELECT * FROM VIEW_SO_BillLoad WHERE 1=1 " & pstrWhere
            connectDB()
            EXEC_DataAdapter()
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' The withdrawals picked by pstrWhere (appended after "WHERE 1=1"), with the quantity the
    ''' sales order pstrSO_Index asks for and the quantity each withdrawal plans against it.
    ''' </summary>
    Public Sub getWithdraw_By_SO_index(ByVal pstrWhere As String, ByVal pstrSO_Index As String)
        Try
            Dim strSQL As String = " SELECT W.Withdraw_Index AS withdraw_index, W.Withdraw_No AS withdraw_no, W.Withdraw_Date AS withdraw_date, " &
                " W.Status AS status, PS.Description AS status_Des, U.UserFullName AS userFullName, " &
                " (SELECT SUM(SOI.Total_Qty) FROM tb_SalesOrderItem SOI WHERE SOI.SalesOrder_Index = @SalesOrder_Index) AS QTY_IN_SO, " &
                " (SELECT SUM(WI.Total_Qty) FROM tb_WithdrawItem WI WHERE WI.Withdraw_Index = W.Withdraw_Index AND WI.DocumentPlan_Index = @SalesOrder_Index) AS QTY_IN_Withdraw " &
                " FROM tb_Withdraw W " &
                " LEFT OUTER JOIN ms_ProcessStatus PS ON PS.Process_Id = 2 AND PS.Status = W.Status " &
                " LEFT OUTER JOIN se_User U ON U.UserName = W.add_by " &
                " WHERE 1=1 " & pstrWhere
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = pstrSO_Index
            End With
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
