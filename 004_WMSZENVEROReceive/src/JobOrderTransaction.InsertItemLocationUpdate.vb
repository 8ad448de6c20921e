' Records received pallets for a job order in one SQL Server transaction, then grades how far the
' order has been received. Each item is looked up by tag number. New tags are inserted into
' tb_OrderItemLocation, and their quantity, weight and volume are added to the matching
' ms_Location row. The job order header is then updated or inserted, and the located total for the
' order is compared with the ordered total to set status 1, 4 or 5 on both tb_JobOrder and
' tb_Order. All statements share the inherited connection, command, data adapter and dataset, so
' each dataset table is cleared after use, and any failure rolls back everything, location totals
' included.
Imports WMS_SM_Formula
Namespace Global.WMS_STD_INB_Receive_Datalayer

Partial Public Class JobOrderTransaction
    Inherits WMS_SM_Formula.DBType_SQLServer

#Region "*** MS_REC_01 Job Receive Normal ***"

    ''' <summary>
    ''' Saves each item as a stored pallet row and adds it to its location, upserts objJobOrder, and
    ''' then sets the receive status, all committed or rolled back together. Status is written for
    ''' objJobOrder.JobOrder_Index but measured on the items' order, so callers should pass a job
    ''' and items that belong together. After a rollback the exception is thrown on to the caller.
    ''' </summary>
    Public Sub Insert_OrderItemLocation_Update(ByVal objCollection As List(Of tb_OrderItemLocation), ByVal objJobOrder As tb_JobOrder)
        Dim strSQL As String = ""
        Dim strSQL_UpdateStatus As String = ""
        Dim strOrderIndex As String = ""
        ' Located total for the order, read from the SUM query; it is compared against the ordered
        ' total to pick the status.
        Dim dblTotal As Double = 0

        ' The connection must be open before BeginTransaction can be called on it.
        connectDB()

        Dim tran As SqlClient.SqlTransaction
        ' Every command below is bound to this transaction, so the inserts, location increments
        ' and status changes become visible together at Commit or are undone together at Rollback.
        tran = Connection.BeginTransaction
        SQLServerCommand.Transaction = tran
        Try
            For i As Integer = 0 To objCollection.Count - 1
                strSQL = " Select * "
                strSQL += " from tb_orderItemLocation "
                strSQL += " Where tag_no = @Tag_No"
                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = tran
                    .CommandText = strSQL
                    ' ADO.NET treats a timeout of 0 as no limit, so the lookup waits however long
                    ' the server takes; the later lookups set the same.
                    .CommandTimeout = 0
                    .Parameters.Clear()
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objCollection(i).Tag_No
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = tran
                ' Fill appends rows into table "OIL" of the shared dataset; the Clear at the end
                ' of each pass keeps this count about the current tag only.
                DataAdapter.Fill(DS, "OIL")

                ' A tag that already has a row is skipped entirely, with no insert and no location
                ' update. Resending the same list therefore never adds its quantity to ms_Location
                ' twice. A repeated tag later in the same list is also skipped, because this
                ' select runs in the same transaction and sees the row just inserted.
                ' strOrderIndex is set for every tag, inserted or skipped. The status steps below
                ' use it instead of objJobOrder.Order_Index. The last item in the list decides it, so
                ' all items in one call should belong to the same order.
                strOrderIndex = objCollection(i).Order_Index
                If DS.Tables("OIL").Rows.Count <= 0 Then

                    strSQL = " INSERT INTO tb_OrderItemLocation (OrderItemLocation_Index, OrderItem_Index,Order_Index,Sku_Index,Lot_No, "
                    strSQL += " Location_Index,Tag_No,PLot,ItemStatus_Index,Package_Index,Ratio,Qty,Total_Qty,"
                    strSQL += " Weight,Volume,Serial_No,PalletType_Index,Pallet_Qty, JobOrder_Index,"
                    strSQL += " MixPallet,Qty_Item,Status,OrderItem_Price,"
                    strSQL += " add_by,add_branch"
                    strSQL += " ) "
                    strSQL += " Values "
                    strSQL += "( @OrderItemLocation_Index,@OrderItem_Index,@Order_Index,@Sku_Index,@Lot_No, "
                    strSQL += " @Location_Index,@Tag_No,@PLot,@ItemStatus_Index,@Package_Index,@Ratio,@Qty,@Total_Qty,"
                    strSQL += " @Weight,@Volume,@Serial_No,@PalletType_Index,@Pallet_Qty,@JobOrder_Index, "
                    strSQL += " @MixPallet,@Qty_Item,@Status,@OrderItem_Price,"
                    strSQL += " @add_by,@add_branch"
                    strSQL += " ) "


                    'รับ Run Sys_auto เท่าที่ต้องการ
                    If objCollection(i).OrderItemLocation_Index = "" Then
                        ' A key is drawn from the auto-number source under the name
                        ' OrderItemLocation_Index only when the caller left it blank, and it is
                        ' written back into the item, so the caller's object holds the key
                        ' actually inserted.
                        Dim S_Auto As New WMS_SM_Formula.Sy_AutoNumber
                        objCollection(i).OrderItemLocation_Index = S_Auto.getSys_Value("OrderItemLocation_Index")
                        S_Auto = Nothing
                    End If

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@OrderItemLocation_Index", SqlDbType.VarChar, 13).Value = objCollection(i).OrderItemLocation_Index
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = objCollection(i).OrderItem_Index
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Order_Index
                        .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objCollection(i).JobOrder_Index
                        .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Sku_Index
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objCollection(i).Lot_No
                        .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Location_Index
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objCollection(i).Tag_No
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = objCollection(i).PLot
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = objCollection(i).ItemStatus_Index
                        .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = objCollection(i).PalletType_Index
                        .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = objCollection(i).Pallet_Qty
                        .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Package_Index
                        .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = objCollection(i).Ratio
                        .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = objCollection(i).Qty
                        .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = objCollection(i).Total_Qty
                        .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = objCollection(i).Weight
                        .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = objCollection(i).Volume
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objCollection(i).Serial_No
                        .Parameters.Add("@MixPallet", SqlDbType.Bit, 1).Value = objCollection(i).MixPallet
                        .Parameters.Add("@Qty_Item", SqlDbType.Float, 8).Value = objCollection(i).Qty_Item

                        .Parameters.Add("@OrderItem_Price", SqlDbType.Float, 8).Value = objCollection(i).OrderItem_Price

                        ' Each new pallet row starts at Status 1; add_by and add_branch come from
                        ' the session-wide user and branch values in W_Module.
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID

                    End With

                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.SQLString
                    SetEXEC_TYPE = EXEC.sExecuteNonQuery
                    ' The pallet row is inserted before its location is incremented, so an insert
                    ' failure throws before that location total changes; the rollback covers
                    ' earlier items either way.
                    EXEC_Command()

                    '---------------------------------------------------------------------------------------------------
                    strSQL = " UPDATE ms_Location  "
                    ' Adds the pallet's totals onto its location and marks the location used.
                    ' Example: a location at Current_Qty 20 and Current_Weight 8 that receives
                    ' Total_Qty 5 and Weight 2 ends at 25 and 10. Space_Used and Action_Id become
                    ' 1 whatever they held.
                    strSQL += " SET Space_Used=1,Action_Id = 1 , "
                    strSQL += " Current_Qty =Current_Qty+@Total_Qty,Current_Weight=Current_Weight+@Weight,Current_Volume=Current_Volume+@Volume  "
                    strSQL += "WHERE Location_Index =@Location_Index"
                    With SQLServerCommand
                        ' The command still carries the insert's parameters, so they are cleared
                        ' and only the four values this update names are added, all taken from the
                        ' same item.
                        .Parameters.Clear()
                        .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = objCollection(i).Total_Qty
                        .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = objCollection(i).Weight
                        .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = objCollection(i).Volume
                        .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Location_Index
                    End With

                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.SQLString
                    SetEXEC_TYPE = EXEC.sExecuteNonQuery
                    EXEC_Command()
                End If
                ' Emptying "OIL" is what lets the next tag's row count reflect only its own
                ' lookup; without it, rows from earlier tags would remain and every later new tag
                ' would look already stored and be skipped.
                DS.Tables("OIL").Clear()
            Next

            '**************************************************update Status***************************************************************
            strSQL = "  SELECT * "
            strSQL += "  FROM  tb_JobOrder  "
            strSQL += " WHERE JobOrder_Index=@JobOrder_Index   "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = tran
                .CommandText = strSQL
                .Parameters.Clear()
                .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = tran
            ' Whether JobOrder_Index already exists in tb_JobOrder decides between the update and
            ' the insert built next.
            DataAdapter.Fill(DS, "tbl")

            If DS.Tables("tbl").Rows.Count <> 0 Then
                strSQL = " UPDATE tb_JobOrder "
                ' An existing job keeps its Status and add fields; its number, the five Str texts
                ' and the update audit fields are overwritten, and JobOrder_Date is reset to the
                ' server's current time on every call.
                strSQL += "SET JobOrder_No=@JobOrder_No,JobOrder_Date=getdate(),Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5,update_by=@update_by,update_date=getdate(),update_branch=@update_branch "
                strSQL += " WHERE JobOrder_Index=@JobOrder_Index"
            Else
                strSQL = " INSERT INTO tb_JobOrder "
                strSQL += "(JobOrder_Index,JobOrder_No,JobOrder_Date,Str1,Str2,Str3,Str4,Str5,Status,add_by,add_branch)"
                ' A new job starts at Status 1; the steps below set its final status in every
                ' branch anyway.
                strSQL += " Values (@JobOrder_Index,@JobOrder_No,getdate(),@Str1,@Str2,@Str3,@Str4,@Str5,@Status,@add_by,@add_branch)"
            End If
            ' Cleared so the next lookup into "tbl" on the shared dataset, in this or a later
            ' call, starts empty.
            DS.Tables("tbl").Clear()
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objJobOrder.Order_Index
                .Parameters.Add("@JobOrder_No", SqlDbType.VarChar, 50).Value = objJobOrder.JobOrder_No
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = objJobOrder.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = objJobOrder.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = objJobOrder.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = objJobOrder.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = objJobOrder.Str5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SQLString
            SetEXEC_TYPE = EXEC.sExecuteNonQuery
            ' The header write runs inside the same transaction, so a failure in the status steps
            ' below also undoes it.
            EXEC_Command()

            '**-------------------------------------------------------------JobOrder เท่ากับ Orderหรือยัง-------------------------------------------------------------**
            strSQL_UpdateStatus = " SELECT     SUM(tb_OrderItemLocation.Total_Qty) AS SA  FROM  tb_Order INNER JOIN  tb_OrderItem ON tb_Order.Order_Index = tb_OrderItem.Order_Index INNER JOIN "
            strSQL_UpdateStatus += " tb_OrderItemLocation ON tb_OrderItem.Order_Index = tb_OrderItemLocation.Order_Index AND tb_OrderItem.OrderItem_Index = tb_OrderItemLocation.OrderItem_Index AND  tb_OrderItem.Sku_Index = tb_OrderItemLocation.Sku_Index "
            strSQL_UpdateStatus += " where tb_Order.order_date is not null AND tb_Order.Order_Index=@Order_Index"

            With SQLServerCommand
                .Connection = Connection
                .Transaction = tran
                .CommandText = strSQL_UpdateStatus
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = strOrderIndex
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = tran
            DataAdapter.Fill(DS, "Qty_Bal")

            If DS.Tables("Qty_Bal").Rows.Count <> 0 Then
                ' A NULL sum converts to 0 through ToString and Val, so an order with no matching
                ' located rows takes the zero branch, the same as one whose located quantities add
                ' to 0.
                dblTotal = Val(DS.Tables("Qty_Bal").Rows(0).Item("SA").ToString)
                If dblTotal = 0 Then
                    ' Nothing counted as located yet, so the job is set to status 1.
                    strSQL = " UPDATE tb_JobOrder "
                    strSQL += "SET status=1 "
                    strSQL += " WHERE JobOrder_Index=@JobOrder_Index"
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index
                    End With
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.SQLString
                    SetEXEC_TYPE = EXEC.sExecuteNonQuery
                    EXEC_Command()

                    ' The order gets the same status 1 as the job, keyed by the items' order
                    ' rather than objJobOrder's.
                    strSQL = " UPDATE tb_Order "
                    strSQL += "SET status=1 "
                    strSQL += " WHERE Order_Index=@Order_Index"
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = strOrderIndex
                    End With
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.SQLString
                    SetEXEC_TYPE = EXEC.sExecuteNonQuery
                    EXEC_Command()
                Else
                    ' Returns a row only when the ordered Total_Qty for the order equals the
                    ' located total exactly, compared as floats. Example: 100 ordered against 100
                    ' located gives a row; 100 ordered against 60 located gives none.
                    strSQL = "SELECT Sum(Total_Qty) as SumTotal_Qty, Order_Index "
                    strSQL += "  FROM tb_OrderItem "
                    strSQL += " WHERE Order_Index =@Order_Index "
                    strSQL += " GROUP BY Order_Index "
                    strSQL += " Having Sum(Total_Qty)=@SumTotal_Qty "
                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = tran
                        .CommandText = strSQL
                        .CommandTimeout = 0
                        .Parameters.Clear()
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = strOrderIndex
                        .Parameters.Add("@SumTotal_Qty", SqlDbType.Float, 8).Value = dblTotal
                    End With
                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = tran
                    ' "Total_Qty" is a separate dataset table from "Qty_Bal", so both results stay
                    ' readable at once.
                    DataAdapter.Fill(DS, "Total_Qty")

                    ' A row here means every ordered unit is located: job and order go to status
                    ' 5.
                    If DS.Tables("Total_Qty").Rows.Count <> 0 Then
                        dblTotal = Val(DS.Tables("Total_Qty").Rows(0).Item("SumTotal_Qty").ToString)
                        strSQL = " UPDATE tb_JobOrder "
                        strSQL += "SET status=5 "
                        strSQL += " WHERE JobOrder_Index=@JobOrder_Index"
                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index
                        End With
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.SQLString
                        SetEXEC_TYPE = EXEC.sExecuteNonQuery
                        EXEC_Command()

                        strSQL = " UPDATE tb_Order "
                        strSQL += "SET status=5 "
                        strSQL += " WHERE Order_Index=@Order_Index"
                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = strOrderIndex
                        End With
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.SQLString
                        SetEXEC_TYPE = EXEC.sExecuteNonQuery
                        EXEC_Command()

                        ' Only in the fully received case, every tb_AssetLocationBalance row of
                        ' the order is set to Status 1 as well.
                        strSQL = " UPDATE tb_AssetLocationBalance SET  "
                        strSQL += " Status=1"
                        strSQL += " WHERE Order_Index=@Order_Index"
                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = strOrderIndex
                        End With
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.SQLString
                        SetEXEC_TYPE = EXEC.sExecuteNonQuery
                        EXEC_Command()
                    Else
                        ' Some but not all of the order is located, as in 60 of 100, so the job is
                        ' set to status 4.
                        strSQL = " UPDATE tb_JobOrder "
                        strSQL += "SET status=4 "
                        strSQL += " WHERE JobOrder_Index=@JobOrder_Index"
                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index
                        End With
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.SQLString
                        SetEXEC_TYPE = EXEC.sExecuteNonQuery
                        EXEC_Command()

                        ' The order gets the same status 4 as the job.
                        strSQL = " UPDATE tb_Order "
                        strSQL += "SET status=4 "
                        strSQL += " WHERE Order_Index=@Order_Index"
                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = strOrderIndex
                        End With
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.SQLString
                        SetEXEC_TYPE = EXEC.sExecuteNonQuery
                        EXEC_Command()
                    End If
                    ' Cleared so a later call filling "Total_Qty" on the shared dataset does not
                    ' read this call's row.
                    DS.Tables("Total_Qty").Clear()
                End If
            Else
                ' When the SUM query returns no row, the job and order are treated like the zero
                ' case and both set to status 1.
                strSQL = " UPDATE tb_JobOrder "
                strSQL += "SET status=1 "
                strSQL += " WHERE JobOrder_Index=@JobOrder_Index"
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index
                End With
                SetSQLString = strSQL
                SetCommandType = enuCommandType.SQLString
                SetEXEC_TYPE = EXEC.sExecuteNonQuery
                EXEC_Command()

                strSQL = " UPDATE tb_Order "
                strSQL += "SET status=1 "
                strSQL += " WHERE Order_Index=@Order_Index"
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = strOrderIndex
                End With
                SetSQLString = strSQL
                SetCommandType = enuCommandType.SQLString
                SetEXEC_TYPE = EXEC.sExecuteNonQuery
                EXEC_Command()
            End If
            ' Cleared for the same reason as the other tables: the dataset is shared and Fill
            ' appends.
            DS.Tables("Qty_Bal").Clear()

            ' Commit comes only after the last status write, so no pallet row, location total or
            ' status from this call is kept unless every step succeeded.
            tran.Commit()

        Catch ex As Exception
            Try
                ' Undoes the pallet inserts, location increments, job header write and status
                ' changes made so far in this call.
                tran.Rollback()
            Catch e As SqlClient.SqlException
                ' If the rollback itself fails with a SqlException while the transaction still has
                ' a connection, that error is thrown instead; otherwise the rollback error is
                ' dropped and the original exception is rethrown below.
                If tran.Connection IsNot Nothing Then
                    Throw e
                End If
            End Try
            Throw ex
        Finally
            ' Runs on success and on failure, so the connection opened at the start is always
            ' handed back to disconnectDB.
            disconnectDB()
        End Try
    End Sub

#End Region

End Class
End Namespace
