' OrderTransaction's part in the receive plans (the purchase order, ASN or shipment a line was
' received from, told by the line's Plan_Process): a new line counts as received there, a line taken off a receive gives its plan back.
Namespace Global.WMS_STD_INB_Receive_Datalayer

Partial Public Class OrderTransaction

    ' The line as stored (GetDataTable).
    Public Sub getOrderItemAll(ByVal OrderItem_Index As String)
        Fill(" SELECT * FROM tb_OrderItem WHERE OrderItem_Index = @OrderItem_Index ", "@OrderItem_Index", OrderItem_Index)
    End Sub

    Private Sub ExecPlan(ByVal strSQL As String, ByVal Trans As SqlClient.SqlTransaction, ByVal ParamArray Params() As Object)
        With SQLServerCommand
            .Parameters.Clear()
            For i As Integer = 0 To Params.Length - 2 Step 2
                .Parameters.AddWithValue(CStr(Params(i)), If(Params(i + 1), DBNull.Value))
            Next
            .Transaction = Trans
        End With
        Try
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
        Finally
            If Trans Is Nothing Then disconnectDB()
        End Try
    End Sub

    ' The plan document of the line is open for receiving again (StatusReceive DOWNMODE).
    Public Sub UPDATE_STATUS_PLANRECEIVE(ByVal Item As tb_OrderItem, ByVal Trans As SqlClient.SqlTransaction)
        Dim strSQL As String
        Select Case Item.Plan_Process
            Case ml_Receive_PO.enuPlanStatus.PROCESS
                strSQL = " UPDATE tb_PurchaseOrder SET StatusReceive = @Status WHERE PurchaseOrder_Index = @Index "
            Case WMS_ZENVERO_Receive.ml_Receive_ASN.enuPlanStatusASN.Process
                strSQL = " UPDATE tb_AdvanceShipNotice SET StatusReceive = @Status WHERE AdvanceShipNotice_Index = @Index "
            Case ml_Receive_Shipment.enuPlanStatusShipMent.Process
                strSQL = " UPDATE tb_Shipment SET StatusReceive = @Status WHERE Shipment_Index = @Index "
            Case Else
                Exit Sub
        End Select
        ExecPlan(strSQL, Trans, "@Status", CInt(ml_Receive_PO.enuPlanStatus.DOWNMODE), "@Index", Item.DocumentPlan_Index)
    End Sub

    ' A new line received from a purchase order or ASN line adds what it brought to that line's received quantities.
    Public Sub UPDATE_RECEIVE_PLANRECEIVE(ByVal Item As tb_OrderItem, ByVal Trans As SqlClient.SqlTransaction)
        If Item.DocumentPlanItem_Index = "" Then Exit Sub
        If Item.Plan_Process = ml_Receive_PO.enuPlanStatus.PROCESS Then
            ExecPlan(" UPDATE tb_PurchaseOrderItem SET Received_Qty = ISNULL(Received_Qty, 0) + @Qty, Total_Received_Qty = ISNULL(Total_Received_Qty, 0) + @Total_Qty, " & _
                     " Received_Weight = ISNULL(Received_Weight, 0) + @Weight, Received_Volume = ISNULL(Received_Volume, 0) + @Volume WHERE PurchaseOrderItem_Index = @Index ", Trans,
                     "@Qty", Item.Qty, "@Total_Qty", Item.Total_Qty, "@Weight", Item.Weight, "@Volume", Item.Volume, "@Index", Item.DocumentPlanItem_Index)
        ElseIf Item.Plan_Process = WMS_ZENVERO_Receive.ml_Receive_ASN.enuPlanStatusASN.Process Then
            ExecPlan(" UPDATE tb_AdvanceShipNoticeItem SET Received_Qty = ISNULL(Received_Qty, 0) + @Qty WHERE AdvanceShipNoticeItem_Index = @Index ", Trans, "@Qty", Item.Qty, "@Index", Item.DocumentPlanItem_Index)
        End If
    End Sub

    ' A deleted line's quantities go back to the purchase order line it was received from.
    Public Sub UPDATE_DELETE_PLANRECEIVE(ByVal Item As tb_OrderItem, ByVal Trans As SqlClient.SqlTransaction)
        If Item.Plan_Process <> ml_Receive_PO.enuPlanStatus.PROCESS OrElse Item.DocumentPlanItem_Index = "" Then Exit Sub
        ExecPlan(" UPDATE tb_PurchaseOrderItem SET Received_Qty = Received_Qty - @Qty, Total_Received_Qty = Total_Received_Qty - @Total_Qty, " & _
                 " Received_Weight = Received_Weight - @Weight, Received_Volume = Received_Volume - @Volume WHERE PurchaseOrderItem_Index = @Index ", Trans,
                 "@Qty", Item.Qty, "@Total_Qty", Item.Total_Qty, "@Weight", Item.Weight, "@Volume", Item.Volume, "@Index", Item.DocumentPlanItem_Index)
    End Sub

End Class

End Namespace
