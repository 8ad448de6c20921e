' Closes one sales order in a single transaction: it reads the order's number, sets Status to 5
' with the current user and server time, then writes a Close_SO audit entry. The commit comes only
' after all three steps succeed. Any exception rolls the transaction back and is rethrown to the
' caller. The connection is closed on both paths.
Imports System.Data.SqlClient

Partial Public Class SOTransaction

    ''' <summary>
    ''' Closes a sales order (the sales-order list's Close button, for confirmed orders): its status
    ''' becomes 5 ("closed"), and the closing is written to the audit log as Close_SO.
    ''' </summary>
    Public Function Close_SO(ByVal SalesOrder_Index As String) As Boolean
        Dim M_trans As SqlTransaction
        Dim oLog As Sy_Audit_Log
        Dim SalesOrder_No As String = ""

        connectDB()
        M_trans = Connection.BeginTransaction
        ' The transaction is set on the shared command before any statement runs, so the select
        ' and the update both run inside it.
        SQLServerCommand.Transaction = M_trans
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.AddWithValue("@SalesOrder_Index", SalesOrder_Index)
            SQLServerCommand.Parameters.AddWithValue("@update_by", WV_UserName)
            SetSQLString = "SELECT SalesOrder_No FROM tb_SalesOrder WHERE SalesOrder_Index = @SalesOrder_Index"
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar
            EXEC_Command()
            SalesOrder_No = GetScalarOutput

            ' The two parameters added before the select are still on the command, so the update
            ' reuses @SalesOrder_Index and @update_by without adding them again.
            SetSQLString = "UPDATE tb_SalesOrder SET Status = 5, Update_date = getdate(), Update_by = @update_by WHERE SalesOrder_Index = @SalesOrder_Index"
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()
            SQLServerCommand.Parameters.Clear()

            oLog = New Sy_Audit_Log
            oLog.Document_Index = SalesOrder_Index
            oLog.Document_No = SalesOrder_No
            oLog.Insert(Sy_Audit_Log.Log_Type.Close_SO)

            M_trans.Commit()
            Return True
        Catch ex As Exception
            ' Clearing here too leaves the shared command with no parameters after a failure, just
            ' as after a success.
            SQLServerCommand.Parameters.Clear()
            M_trans.Rollback()
            Throw
        Finally
            disconnectDB()
        End Try
    End Function

End Class
