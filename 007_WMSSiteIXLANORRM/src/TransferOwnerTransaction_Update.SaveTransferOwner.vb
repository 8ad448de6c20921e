' Saves an owner-transfer document and later posts it against stock balances, each call inside one
' SQL transaction on the inherited Connection. SaveTransferOwner inserts the header at Status 1
' and one tb_TransferOwnerLocation row per line, and adds each planned line's quantities to its
' plan document; for SalesOrder_N lines it also recomputes the order's status. It returns the new
' TransferOwner_Index, or "" after a rollback. TranOwner takes a header still at Status 1, moves
' each line's balance to New_Customer_Index, and sets the lines and the header to Status 2. Both
' methods open the connection before BeginTransaction, so every EXEC_Command finds it open, runs
' inside the transaction and leaves closing to the method's own disconnectDB.
Imports System.Data.SqlClient

Partial Public Class TransferOwnerTransaction_Update
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Plan_Process of the line being saved, read as a Withdraw_Document to choose which plan table
    ''' receives the line's quantities; it is overwritten on every planned line.
    ''' </summary>
    Private StatusWithdraw_Document As Withdraw_Document
    ''' <summary>
    ''' Key of the header made by the last SaveTransferOwner call: every line row of that call
    ''' points to it, and it is the value returned on commit.
    ''' </summary>
    Private _NewTransferOwner_Index As String
    ''' <summary>
    ''' Document number of the last saved header: the caller's TransferOwner_No, or a newly issued
    ''' number when that was blank.
    ''' </summary>
    Private _NewTransferOwner_No As String

    ''' <summary>
    ''' objLocation must not be Nothing, because its Length is read, and that error rolls back like
    ''' any other failure; an empty array saves just the header.
    ''' </summary>
    Public Function SaveTransferOwner(ByVal objHeader As WMS_STD_TMM_Transfer_Datalayer.tb_TransferOwner, ByVal objLocation() As tb_TransferOwnerLocation_Update) As String
        Dim strSQL As String = ""
        Dim result As String = ""
        Dim objTransaction As System.Data.SqlClient.SqlTransaction

        ' The connection must be open before BeginTransaction; because it is then already open,
        ' each EXEC_Command below neither opens nor closes it.
        connectDB()
        objTransaction = Connection.BeginTransaction

        ' Every statement of this method runs through SQLServerCommand, so this one assignment
        ' puts all of them in the transaction; SqlClient rejects a command on this connection that
        ' lacks the pending transaction.
        SQLServerCommand.Transaction = objTransaction

        Try
            strSQL = " INSERT INTO tb_TransferOwner (TransferOwner_Index,TransferOwner_No,TransferOwner_Date,Customer_Index,  "

            strSQL &= " Times,Ref_No1,Ref_No2,Comment ,Status,"

            strSQL &= " Str1,Str2,Str3,Str4,Str5, "

            strSQL &= " Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,DocumentType_Index,New_Customer_Index"
            strSQL &= " ) "
            strSQL &= " Values "
            strSQL &= "  (@TransferOwner_Index,@TransferOwner_No,@TransferOwner_Date,@Customer_Index,"

            strSQL &= " @Times,@Ref_No1,@Ref_No2,@Comment ,@Status,"

            strSQL &= " @Str1,@Str2,@Str3,@Str4,@Str5, "

            strSQL &= " @Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@DocumentType_Index,@New_Customer_Index "
            strSQL &= " )"
            ' A blank or all-space number asks for a new one by the header's DocumentType_Index; a
            ' given number is used as it stands.
            If Trim(objHeader.TransferOwner_No) = "" Then
                Dim getnum As New WMS_STD_Formula.Sy_DocumentNumber
                _NewTransferOwner_No = getnum.Auto_DocumentType_Number(objHeader.DocumentType_Index, "", Nothing)
                getnum = Nothing
            Else
                _NewTransferOwner_No = objHeader.TransferOwner_No
            End If

            With SQLServerCommand
                .Parameters.Clear()
                Dim autoNum As New WMS_STD_Formula.Sy_AutoNumber
                ' The header key is drawn from the "TransferOwner_Index" counter and kept in the
                ' field, so the line inserts below and the return value share the same key.
                _NewTransferOwner_Index = autoNum.getSys_Value("TransferOwner_Index")
                autoNum = Nothing


                .Parameters.Add("@TransferOwner_Index", SqlDbType.VarChar, 13).Value = _NewTransferOwner_Index
                .Parameters.Add("@TransferOwner_No", SqlDbType.VarChar, 50).Value = _NewTransferOwner_No
                ' Only the date part is sent: formatted as yyyy/MM/dd, a value carrying a 14:30
                ' time reaches the SmallDateTime column at 00:00 of the same day.
                .Parameters.Add("@TransferOwner_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.TransferOwner_Date.ToString("yyyy/MM/dd")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
                .Parameters.Add("@Times", SqlDbType.NVarChar, 50).Value = objHeader.Times
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 100).Value = objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 100).Value = objHeader.Ref_No2
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 510).Value = objHeader.Comment
                ' Every new header starts at Status 1; TranOwner only posts headers still at 1 and
                ' then sets them to 2.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = objHeader.Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objHeader.Flo5
                ' The creator and branch come from W_Module's shared values, not from objHeader.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = objHeader.DocumentType_Index
                .Parameters.Add("@New_Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.New_Customer_Index
            End With

            ' SetSQLString, SetCommandType and SetEXEC_TYPE must all be set before EXEC_Command;
            ' Sql_Text and EXEC_NonQuery are spellings of a text statement run without a result.
            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Sql_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_NonQuery
            Me.EXEC_Command()

            Dim vLocationList = objLocation
            Dim vLocation As tb_TransferOwnerLocation_Update
            Dim idx As Integer = 0

            ' Lines are inserted in array order, and each planned line's plan updates run right
            ' after its own insert.
            While idx < vLocationList.Length
                vLocation = vLocationList(idx)
                strSQL = " insert into tb_TransferOwnerLocation(TransferOwnerLocation_Index,TransferOwner_Index,Old_Sku_Index,New_Sku_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Asset_No,Tag_No,Total_Qty,Weight,Volume,Item_Qty,Price,Package_Index,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,To_LocationBalance_Index,From_LocationBalance_Index,MfgDate,ExpDate,Pallet_No,Item_Package_Index  "

                strSQL &= "  ,Plan_Process,DocumentPlan_No,DocumentPlanItem_Index,DocumentPlan_Index,new_Plot,TAG_Index,ERP_Location,IsMfg_Date,IsExp_Date  ) "

                strSQL &= " values (@TransferOwnerLocation_Index,@TransferOwner_Index,@Old_Sku_Index,@New_Sku_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Asset_No,@Tag_No,@Total_Qty,@Weight,@Volume,@Item_Qty,@Price,@Package_Index,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@To_LocationBalance_Index,@From_LocationBalance_Index,@MfgDate,@ExpDate,@Pallet_No,@Item_Package_Index "

                strSQL &= " ,@Plan_Process,@DocumentPlan_No,@DocumentPlanItem_Index,@DocumentPlan_Index,@new_Plot,@TAG_Index,@ERP_Location,@IsMfg_Date,@IsExp_Date  ) "
                With SQLServerCommand
                    .Parameters.Clear()
                    ' The line key comes from the caller's object, unlike the header key, which is
                    ' made above.
                    .Parameters.Add("@TransferOwnerLocation_Index", SqlDbType.VarChar, 13).Value = vLocation.TransferOwnerLocation_Index
                    ' Every line is tied to the header key made in this call.
                    .Parameters.Add("@TransferOwner_Index", SqlDbType.VarChar, 13).Value = _NewTransferOwner_Index
                    .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = vLocation.Old_Sku_Index
                    .Parameters.Add("@New_Sku_Index", SqlDbType.VarChar, 13).Value = vLocation.New_Sku_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = vLocation.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = vLocation.OrderItem_Index
                    .Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = vLocation.Old_ItemStatus_Index
                    .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = vLocation.New_ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = vLocation.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = vLocation.Plot
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = vLocation.Serial_No
                    .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = vLocation.Asset_No.ToString
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = vLocation.Tag_No
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = vLocation.Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = vLocation.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = vLocation.Volume
                    .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = vLocation.From_Location_Index
                    .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = vLocation.To_Location_Index
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = vLocation.Item_Qty
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = vLocation.Price
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = vLocation.Package_Index
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = vLocation.Item_Package_Index
                    ' Missing Str values become "" so the ToString calls below do not fail and the
                    ' columns get empty text.
                    If vLocation.Str1 Is Nothing Then vLocation.Str1 = ""
                    If vLocation.Str2 Is Nothing Then vLocation.Str2 = ""
                    If vLocation.Str3 Is Nothing Then vLocation.Str3 = ""
                    If vLocation.Str4 Is Nothing Then vLocation.Str4 = ""
                    If vLocation.Str5 Is Nothing Then vLocation.Str5 = ""
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = vLocation.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = vLocation.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = vLocation.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = vLocation.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = vLocation.Str5.ToString
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = vLocation.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = vLocation.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = vLocation.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = vLocation.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = vLocation.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = vLocation.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = vLocation.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = vLocation.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = vLocation.AssetLocationBalance_Index
                    .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = vLocation.From_LocationBalance_Index
                    .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = vLocation.To_LocationBalance_Index
                    ' Like the header date, the manufacture and expiry dates are sent without
                    ' their time part.
                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = vLocation.MfgDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = vLocation.ExpDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@Pallet_No", SqlDbType.VarChar, 200).Value = vLocation.Pallet_No
                    .Parameters.Add("@Plan_Process", SqlDbType.Int, 4).Value = vLocation.Plan_Process
                    .Parameters.Add("@DocumentPlan_No", SqlDbType.VarChar, 50).Value = vLocation.DocumentPlan_No
                    .Parameters.Add("@DocumentPlanItem_Index", SqlDbType.VarChar, 13).Value = vLocation.DocumentPlanItem_Index
                    .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = vLocation.DocumentPlan_Index
                    .Parameters.Add("@new_Plot", SqlDbType.VarChar, 13).Value = vLocation.new_Plot
                    .Parameters.Add("@TAG_Index", SqlDbType.VarChar, 50).Value = vLocation.TAG_Index
                    .Parameters.Add("@ERP_Location", SqlDbType.NVarChar, 100).Value = vLocation.ERP_LOCATION
                    .Parameters.Add("@IsMfg_Date", SqlDbType.Bit).Value = vLocation.IsMfg_Date
                    .Parameters.Add("@IsExp_Date", SqlDbType.Bit).Value = vLocation.IsExp_Date
                End With

                Me.SetSQLString = strSQL
                Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Sql_Text
                Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_NonQuery
                Me.EXEC_Command()

                ' A Plan_Process of -9 marks a line with no plan document; such a line gets only
                ' its insert.
                If vLocation.Plan_Process <> -9 Then
                    StatusWithdraw_Document = vLocation.Plan_Process
                    ' Each case builds an update that adds this line to its plan document; all
                    ' cases share the parameter set built below, and each statement uses only the
                    ' parameters it names.
                    Select Case StatusWithdraw_Document
                        Case Withdraw_Document.SalesOrder_N
                            strSQL = "  UPDATE tb_SalesOrderItem "
                            ' isnull treats a never-withdrawn item as 0: Qty_WithDraw NULL plus a
                            ' line Total_Qty of 5 gives 5, and a later line of 3 makes it 8.
                            strSQL &= " SET Qty_WithDraw =isnull(Qty_WithDraw,0)+@Qty "
                            strSQL &= " , Total_Qty_Withdraw =isnull(Total_Qty_Withdraw,0)+@Total_Qty "
                            strSQL &= " , Weight_Withdraw =isnull(Weight_Withdraw,0)+@Weight "
                            strSQL &= " , Volume_Withdraw =isnull(Volume_Withdraw,0)+@Volume "
                            strSQL &= " WHERE SalesOrderItem_Index=@DocumentPlanItem_Index "
                        ' Packing items get only Qty_WithDraw raised by the line's Total_Qty.
                        Case Withdraw_Document.PackingPlan
                            strSQL = "  UPDATE tb_PackingItem"
                            strSQL &= " SET Qty_WithDraw =Qty_WithDraw+@Qty "
                            strSQL &= " WHERE PackingItem_Index =@DocumentPlanItem_Index"
                        ' A reservation is keyed by the plan document, not the item, and is set to
                        ' Status 4 whatever the line's quantity.
                        Case Withdraw_Document.ReservationPlan
                            strSQL = " UPDATE tb_Reserve SET  "
                            strSQL &= " Status=4 "
                            strSQL &= " WHERE Reserve_Index =@DocumentPlan_Index"
                        ' Same update as the SalesOrder_N case; the order-status step further down
                        ' runs only for SalesOrder_N.
                        Case Withdraw_Document.ProjectSalesOrder_N
                            strSQL = "  UPDATE tb_SalesOrderItem "
                            strSQL &= " SET Qty_WithDraw =isnull(Qty_WithDraw,0)+@Qty "
                            strSQL &= " , Total_Qty_Withdraw =isnull(Total_Qty_Withdraw,0)+@Total_Qty "
                            strSQL &= " , Weight_Withdraw =isnull(Weight_Withdraw,0)+@Weight "
                            strSQL &= " , Volume_Withdraw =isnull(Volume_Withdraw,0)+@Volume "
                            strSQL &= " WHERE SalesOrderItem_Index=@DocumentPlanItem_Index "
                    End Select


                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@DocumentPlanItem_Index", SqlDbType.VarChar, 13).Value = vLocation.DocumentPlanItem_Index
                        .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = vLocation.DocumentPlan_Index
                        ' @Qty and @Total_Qty both carry Total_Qty, so Qty_WithDraw and
                        ' Total_Qty_Withdraw grow by the same amount.
                        .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = vLocation.Total_Qty
                        .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = vLocation.Total_Qty
                        .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = vLocation.Item_Qty
                        .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = vLocation.Weight
                        .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = vLocation.Volume
                    End With

                    Me.SetSQLString = strSQL
                    Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Sql_Text
                    Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_NonQuery
                    Me.EXEC_Command()

                    Dim QtyWithdraw As Double = 0
                    Dim TotalQTY As Double = 0
                    ' Only SalesOrder_N orders have their status recomputed, and only after this
                    ' line's withdrawal has been added.
                    Select Case vLocation.Plan_Process
                        Case Withdraw_Document.SalesOrder_N
                            ' The sums cover every item of the order, so the status reflects all
                            ' withdrawals so far, not just this line.
                            strSQL = " SELECT SUM(Qty_Withdraw) as Qty_Withdraw ,SUM(Total_Qty) as Total_Qty"
                            strSQL &= " FROM tb_SalesOrderItem  "
                            strSQL &= " WHERE SalesOrder_Index =@PlanDocument_Index"
                            SQLServerCommand.Parameters.Clear()
                            ' This parameter stays on SQLServerCommand after the fill, and the
                            ' status updates below rely on it.
                            SQLServerCommand.Parameters.Add("@PlanDocument_Index", SqlDbType.VarChar, 13).Value = vLocation.DocumentPlan_Index
                            With SQLServerCommand
                                .Connection = Connection
                                .Transaction = objTransaction
                                .CommandText = strSQL
                                ' CommandTimeout 0 lets the query wait without limit; it stays 0
                                ' on SQLServerCommand for the later statements of this call.
                                .CommandTimeout = 0
                            End With
                            DataAdapter.SelectCommand = SQLServerCommand
                            ' The fill shares the pending transaction, so it sees the item update
                            ' just made; Fill leaves the already open connection open.
                            DataAdapter.SelectCommand.Transaction = objTransaction
                            Dim chk As New DataSet
                            DataAdapter.Fill(chk, "tbso")
                            If chk.Tables("tbso").Rows.Count <> 0 Then
                                QtyWithdraw = chk.Tables("tbso").Rows(0).Item("Qty_Withdraw").ToString
                                TotalQTY = chk.Tables("tbso").Rows(0).Item("Total_Qty").ToString
                                ' A withdrawn sum of 0 puts the order at Status 2, a sum up to the
                                ' ordered total puts it at Status 6, and a sum above the total
                                ' leaves the status as it is. Example: items of 10 and 20 with 5
                                ' withdrawn give 5 of 30, so Status 6.
                                If QtyWithdraw = 0 Then
                                    strSQL = " UPDATE  tb_SalesOrder"
                                    strSQL &= " SET Status = 2  "
                                    strSQL &= " WHERE SalesOrder_Index =@PlanDocument_Index"
                                    Me.SetSQLString = strSQL
                                    Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Sql_Text
                                    Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_NonQuery
                                    Me.EXEC_Command()
                                ElseIf QtyWithdraw <= TotalQTY Then
                                    strSQL = " UPDATE  tb_SalesOrder"
                                    strSQL &= " SET Status = 6  "
                                    strSQL &= " WHERE SalesOrder_Index=@PlanDocument_Index"
                                    Me.SetSQLString = strSQL
                                    Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Sql_Text
                                    Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_NonQuery
                                    Me.EXEC_Command()
                                End If
                            End If
                    End Select
                End If

                idx += 1
            End While


            ' Commit comes only after the header, every line and every plan update have succeeded;
            ' a failure anywhere undoes them all.
            objTransaction.Commit()

            ' The caller gets the new header key; the document number stays only in
            ' _NewTransferOwner_No.
            result = _NewTransferOwner_Index

        Catch Ex As Exception
            Try
                ' Rollback undoes the header and every line already written, and "" tells the
                ' caller nothing was saved.
                objTransaction.Rollback()
                result = ""
            Catch sqlEx As SqlException
                ' A failing rollback is rethrown only while the transaction still has its
                ' connection; otherwise the method returns "" as for any other failure.
                If Not objTransaction.Connection Is Nothing Then
                    Throw sqlEx
                End If
            End Try
        Finally
            ' Runs on success and failure alike, closing the connection this method opened.
            Me.disconnectDB()
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Posts a saved owner transfer: each line's stock passes to the header's New_Customer_Index.
    ''' A line that takes the whole balance re-owns that row; a part is split off into a new row.
    ''' </summary>
    Public Sub TranOwner(ByVal pTransferOwner_Index As String)
        ' Same pattern as SaveTransferOwner: open first, then one transaction that every statement
        ' below shares through SQLServerCommand.
        Dim objTransaction As SqlTransaction
        connectDB()
        objTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = objTransaction
        Try
            Dim dt As New DataTable
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransferOwner_Index", SqlDbType.VarChar, 13).Value = pTransferOwner_Index
            SQLServerCommand.Connection = Connection
            ' The join to tb_TransferOwner keeps only headers at Status 1, so a header already
            ' posted yields no rows. The join to tb_LocationBalance brings the source row's
            ' current Qty_Bal and leaves out any line whose source row is missing.
            SQLServerCommand.CommandText = " SELECT L.TransferOwnerLocation_Index,L.From_LocationBalance_Index,L.Total_Qty,L.Weight,L.Volume,L.Item_Qty,H.New_Customer_Index,B.Qty_Bal " & _
                " FROM tb_TransferOwnerLocation L INNER JOIN tb_TransferOwner H ON H.TransferOwner_Index=L.TransferOwner_Index " & _
                " INNER JOIN tb_LocationBalance B ON B.LocationBalance_Index=L.From_LocationBalance_Index WHERE L.TransferOwner_Index=@TransferOwner_Index AND H.Status=1 "
            DataAdapter.SelectCommand = SQLServerCommand
            ' All lines are read before any balance changes, so each Qty_Bal compared below is its
            ' value before this posting.
            DataAdapter.Fill(dt)
            For Each dr As DataRow In dt.Rows
                Dim strSQL As String
                Dim lstr_LocationBalance_Index As String = dr("From_LocationBalance_Index").ToString
                ' A line taking at least the whole balance re-owns the row in place, so the line's
                ' To_LocationBalance_Index stays the source row's key. Example: Qty_Bal 40 and
                ' Total_Qty 40 re-owns the row.
                If CDbl(dr("Total_Qty")) >= CDbl(dr("Qty_Bal")) Then
                    strSQL = " UPDATE tb_LocationBalance SET Customer_Index=@New_Customer_Index WHERE LocationBalance_Index=@From_LocationBalance_Index "
                Else
                    ' A partial move needs a new row key from the "LocationBalance_Index" counter;
                    ' that key becomes the line's To_LocationBalance_Index.
                    Dim autoNum As New WMS_STD_Formula.Sy_AutoNumber
                    lstr_LocationBalance_Index = autoNum.getSys_Value("LocationBalance_Index")
                    ' The new row copies the source row's stock details, takes the line's
                    ' quantity, weight, volume and item count with no reservation, records its
                    ' Location_Index as Location_Index_Begin and belongs to the new customer. The
                    ' source row is then reduced by the same amounts: Qty_Bal 100 and a line of 30
                    ' leave 70 with the old owner and 30 in the new row.
                    strSQL = " INSERT INTO tb_LocationBalance (LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,PalletType_Index,Pallet_Qty,Ratio,Qty_Bal,Weight_Bal,Volume_Bal,Qty_Item_Bal,OrderItem_Price_Bal,Qty_Recieve_Package,ReserveQty,ReserveWeight,ReserveVolume,Location_Index_Begin,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index,add_by,add_branch,MixPallet,Item_Package_Index,Customer_Index,ERP_Location) " & _
                        " SELECT @LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,PalletType_Index,Pallet_Qty,Ratio,@Total_Qty,@Weight,@Volume,@Item_Qty,OrderItem_Price_Bal,@Total_Qty,0,0,0,Location_Index,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index,add_by,add_branch,MixPallet,Item_Package_Index,@New_Customer_Index,ERP_Location FROM tb_LocationBalance WHERE LocationBalance_Index=@From_LocationBalance_Index " & _
                        " UPDATE tb_LocationBalance SET Qty_Bal=Qty_Bal-@Total_Qty,Weight_Bal=Weight_Bal-@Weight,Volume_Bal=Volume_Bal-@Volume,Qty_Item_Bal=Qty_Item_Bal-@Item_Qty WHERE LocationBalance_Index=@From_LocationBalance_Index "
                End If
                ' Appended in both cases, so the line's status and destination row change in the
                ' same batch as the balance.
                strSQL &= " UPDATE tb_TransferOwnerLocation SET Status=2,To_LocationBalance_Index=@LocationBalance_Index WHERE TransferOwnerLocation_Index=@TransferOwnerLocation_Index "
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@New_Customer_Index", SqlDbType.VarChar, 13).Value = dr("New_Customer_Index").ToString
                    .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = dr("From_LocationBalance_Index").ToString
                    ' Carries the destination key for both branches: the source key when re-owned,
                    ' the new key when split.
                    .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = lstr_LocationBalance_Index
                    .Parameters.Add("@TransferOwnerLocation_Index", SqlDbType.VarChar, 13).Value = dr("TransferOwnerLocation_Index").ToString
                    ' The line's own amounts are passed as they were read; the re-own statement
                    ' uses none of them.
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = dr("Total_Qty")
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = dr("Weight")
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = dr("Volume")
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = dr("Item_Qty")
                End With
                Me.SetSQLString = strSQL
                Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Sql_Text
                Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_NonQuery
                Me.EXEC_Command()
            Next
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransferOwner_Index", SqlDbType.VarChar, 13).Value = pTransferOwner_Index
            ' The header is marked posted after all its lines, and this runs even when no line was
            ' found, so TranOwner finds nothing more to post for it.
            Me.SetSQLString = " UPDATE tb_TransferOwner SET Status=2 WHERE TransferOwner_Index=@TransferOwner_Index "
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Sql_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_NonQuery
            Me.EXEC_Command()
            objTransaction.Commit()
        Catch ex As Exception
            ' Any failure undoes every balance and status change of this call and rethrows the
            ' exception, unlike SaveTransferOwner, which returns "".
            objTransaction.Rollback()
            Throw
        Finally
            Me.disconnectDB()
        End Try
    End Sub

End Class
