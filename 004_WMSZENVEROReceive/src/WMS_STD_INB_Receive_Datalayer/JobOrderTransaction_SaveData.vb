' JobOrderTransaction.SaveData (CHECK_BALANCE): after the receive screen put its lines away, sets the
' order's and its job order's status from what is stored, by the rule Insert_OrderItemLocation uses:
' nothing stored 1, part stored 4, all stored 5 (and its asset balances become usable).
Imports WMS_SM_Formula.W_Module

Namespace Global.WMS_STD_INB_Receive_Datalayer

Partial Public Class JobOrderTransaction

    Public Sub SaveData(ByVal Order_Index As String)
        Try
            connectDB()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index
            SetSQLString = " SELECT ISNULL((SELECT SUM(Total_Qty) FROM tb_OrderItemLocation WHERE Order_Index=@Order_Index), 0) AS Stored, " & _
                           " ISNULL((SELECT SUM(Total_Qty) FROM tb_OrderItem WHERE Order_Index=@Order_Index), 0) AS Ordered "
            EXEC_DataAdapter()
            Dim Stored As Double = Val(GetDataTable.Rows(0)("Stored").ToString)
            Dim Ordered As Double = Val(GetDataTable.Rows(0)("Ordered").ToString)
            Dim Status As Integer = If(Stored = 0, 1, If(Stored >= Ordered, 5, 4))

            Dim Statements As New List(Of String) From {" UPDATE tb_JobOrder SET status=@Status WHERE Order_Index=@Order_Index ", " UPDATE tb_Order SET status=@Status WHERE Order_Index=@Order_Index "}
            If Status = 5 Then Statements.Add(" UPDATE tb_AssetLocationBalance SET Status=1 WHERE Order_Index=@Order_Index ")
            SQLServerCommand.Parameters.Add("@Status", SqlDbType.Int, 4).Value = Status
            For Each SQL As String In Statements
                SetSQLString = SQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            Next
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class

End Namespace
