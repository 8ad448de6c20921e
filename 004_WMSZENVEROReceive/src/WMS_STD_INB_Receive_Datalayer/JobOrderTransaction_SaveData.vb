' JobOrderTransaction.SaveData: after the receive screen put its lines away (Insert_OrderItemLocation, which
' sets the order's status from what is stored), posts the order's put-away rows as stock: a tb_LocationBalance
' row and a tb_Transaction movement each, order status 2 (received). The posting is the receipt's own, the one
' the packing receipt's job order class (022) carries under its name.
Imports WMS_STD_RENLARIA_Packing_Datalayer

Namespace Global.WMS_STD_INB_Receive_Datalayer

Partial Public Class JobOrderTransaction

    Public Sub SaveData(ByVal Order_Index As String)
        Dim Posting As New ml_Packing_Receive_JobOrderTransaction(ml_Packing_Receive_JobOrderTransaction.enuOperation_Type.CHECK_BALANCE)
        Posting.SaveData(Order_Index)
    End Sub

End Class

End Namespace
