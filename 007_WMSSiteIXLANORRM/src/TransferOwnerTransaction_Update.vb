' Extends the inherited SQL Server data class with BalTran, which runs its own SQL through the
' base class's Connection, SQLServerCommand, DataAdapter and DS members. The sequence is
' connectDB, BeginTransaction, a loop over the document's lines read from
' VIEW_TransferCodeLocation_Confirm, Commit, and disconnectDB in Finally. Each line first finds
' its reserved row in tb_LocationBalance and either rewrites it or splits it. It then reads
' post-move balance figures through CalculateBalance and writes the stock logs, the asset logs and
' the asset balance. One command object and the DS tables serve every step, so each statement
' clears and re-adds its parameters, and the LB table is emptied before the next line.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Partial Public Class TransferOwnerTransaction_Update
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Confirms every line of one transfer document inside a single transaction. For each line it
    ''' moves or splits the location balance, adjusts both locations' usage, writes one outbound and
    ''' one inbound log row, and updates the asset balance when there is one. It returns
    ''' _NewTransferOwner_Index after commit.
    ''' </summary>
    Public Function BalTran(ByVal pstrTransferStatus_Index As String) As String
        ' The single transaction that every statement built here joins. It is committed once after
        ' the last line and rolled back on any exception, so the document's balance, location,
        ' tag, log and status changes are kept together or not at all.
        Dim l_Sqltran As SqlTransaction
        ' ldbl_Bal and the other ldbl_ figures below hold totals read after each move. The
        ' outbound log uses them, and then they are overwritten for the inbound log of the same
        ' line, so their values between those two inserts belong to the outbound side.
        Dim ldbl_Bal As Double = 0
        ' The per-location totals use the source location for the outbound log and the destination
        ' location for the inbound log.
        Dim ldbl_Bal_Location As Double = 0
        Dim ldbl_Bal_PLot As Double = 0
        Dim ldbl_Bal_ItemStatus As Double = 0
        ' l_strSQL is rebuilt from scratch before every statement. Each block starts with a plain
        ' assignment, not a concatenation, so no text from the previous statement is carried over.
        Dim l_strSQL As String
        ' lstr_LocationBalance_Index and lstr_Tag_No name the balance row and tag that hold the
        ' stock after a line is processed. The transfer line, the inbound logs and the asset
        ' balance read them, so each line resets them before its branch runs.
        Dim lstr_LocationBalance_Index As String
        Dim lstr_Tag_No As String
        Dim ldbl_Weight As Double = 0
        Dim ldbl_Volume As Double = 0
        Dim ldbl_Weight_PLot As Double = 0
        Dim ldbl_Volume_PLot As Double = 0
        Dim ldbl_Weight_ItemStatus As Double = 0
        Dim ldbl_Volume_ItemStatus As Double = 0
        Dim ldbl_Bal_PLot_Location As Double = 0
        Dim ldbl_Bal_ItemStatus_Location As Double = 0

        ' Both start empty and are set again at the top of every line, so an empty document never
        ' uses these initial values.
        lstr_LocationBalance_Index = ""
        lstr_Tag_No = ""
        ' Every command below must carry l_Sqltran. SqlClient rejects a command on a connection
        ' with a pending local transaction if its Transaction is not set. The balance helpers are
        ' given Connection and l_Sqltran for the same reason.
        Call connectDB()
        ' BeginTransaction with no argument uses the ReadCommitted isolation level. Later reads on
        ' this connection therefore see the rows this transaction has already changed.
        l_Sqltran = Connection.BeginTransaction()
        Me.SQLServerCommand.Transaction = l_Sqltran
        Try
            'Part 1 ส่วนของการตั้งยอดรับใหม่
            l_strSQL = "  SELECT  *"
            l_strSQL = l_strSQL & "  FROM      VIEW_TransferCodeLocation_Confirm"
            l_strSQL = l_strSQL & "   WHERE  TransferCode_Index =@TransferCode_Index "
            With Me.SQLServerCommand
                ' Connection and Transaction are set again in each lookup block. This keeps the
                ' shared command bound to this transaction whatever statement ran on it before.
                .Connection = Me.Connection
                .Transaction = l_Sqltran
                .CommandText = l_strSQL
                ' A timeout of 0 lets the command run without a time limit.
                .CommandTimeout = 0
                ' The shared command still holds the previous statement's parameters, so they are
                ' cleared before each new set is added. Otherwise leftover parameters would be
                ' sent with the next statement.
                .Parameters.Clear()
                .Parameters.Add("@TransferCode_Index", SqlDbType.VarChar, 50).Value = pstrTransferStatus_Index
            End With
            ' The adapter's SelectCommand must carry the transaction too. Fill runs that command
            ' on the connection that already has the pending transaction.
            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = l_Sqltran
            ' Fill adds rows to the TFC table of the shared DataSet, and the loop processes
            ' whatever rows that table holds after this call. The connection is already open, so
            ' Fill leaves it open.
            Me.DataAdapter.Fill(Me.DS, "TFC")
            ' An empty document commits with no changes and leaves its status as it was.
            If Me.DS.Tables("TFC").Rows.Count <> 0 Then
                Dim ToCustomer_Index As String
                Dim ToPLot As String
                Dim OldStatus As String
                Dim NewStatus As String
                Dim OldSku_Index As String
                Dim NewSku_Index As String
                Dim Tag_No As String
                Dim Location_Index_From As String
                Dim Location_Index_To As String
                Dim Total_Qty As Double
                Dim Volume As Double
                Dim Weight As Double
                Dim ItemQty As Double
                Dim Price As Double
                Dim PalletType_Index As String
                Dim Pallet_Qty As Integer
                Dim ldbl_Qty As Double
                Dim ldbl_Ratio As Double
                Dim l_drTFC As DataRow
                Dim ldtb_SKURatio As DataTable
                Dim ldtb As DataTable
                Dim str_Maxpackage As String
                Dim l_obj_SKURatio As WMS_STD_Master_Datalayer.ms_SKURatio
                Dim l_Avg_Last As WMS_STD_Master_Datalayer.CalculateBalance
                Dim l_CalBalance As WMS_STD_Master_Datalayer.CalculateBalance
                Dim str_TransferCodeNo As String
                Dim str_TransferCodeLocation_Index As String
                Dim str_LocationBalance_Index As String
                Dim str_OldPackage_Index As String
                ' Lines are processed in the view's order. A failure on any line rolls back every
                ' line already processed.
                For lint_Row As Integer = 0 To Me.DS.Tables("TFC").Rows.Count - 1
                    ' Each view row is one transfer line. Some of its values are copied into
                    ' locals here, and the rest are read straight from the row where they are
                    ' used.
                    l_drTFC = Me.DS.Tables("TFC").Rows(lint_Row)
                    ' ToCustomer_Index is the customer passed to every CalculateBalance query for
                    ' this line, on both the outbound and the inbound side.
                    ToCustomer_Index = l_drTFC("Customer_Index").ToString
                    ' ToPLot filters the PLot-level and status-level balance queries. A split row
                    ' takes its PLot from the source balance row instead.
                    ToPLot = l_drTFC("PLot").ToString

                    ' OldStatus drives the outbound status figures. NewStatus is written to the
                    ' moved or new balance row and drives the inbound status figures.
                    OldStatus = l_drTFC("Old_ItemStatus_Index").ToString
                    NewStatus = l_drTFC("New_ItemStatus_Index").ToString

                    ' The old SKU serves the package mapping, the ratio, the outbound logs and
                    ' every balance query. The new SKU goes to the balance row, the inbound logs
                    ' and the asset balance.
                    OldSku_Index = l_drTFC("Old_Sku_Index").ToString
                    NewSku_Index = l_drTFC("New_Sku_Index").ToString

                    ' Tag_No is the tag named by the reservation. It is part of the balance lookup
                    ' key, and the outbound log rows record it as it is.
                    Tag_No = l_drTFC("Tag_No").ToString
                    ' The From and To indexes decide which ms_Location rows lose and gain totals,
                    ' and which location each set of per-location balance queries uses.
                    Location_Index_From = l_drTFC("From_Location_Index").ToString
                    Location_Index_To = l_drTFC("To_Location_Index").ToString
                    ' CDbl of an empty string throws, so a null in any of these columns rolls back
                    ' the whole transfer.
                    Total_Qty = CDbl(l_drTFC("Total_Qty").ToString)
                    ' Weight, Volume, Item_Qty and Price are this line's moved amounts. They
                    ' replace or reduce the balance figures, release the same amounts of
                    ' reservation and appear as In and Out amounts in the logs.
                    Weight = CDbl(l_drTFC("Weight").ToString)
                    Volume = CDbl(l_drTFC("Volume").ToString)
                    ItemQty = CDbl(l_drTFC("Item_Qty").ToString)

                    Price = CDbl(l_drTFC("Price").ToString)

                    PalletType_Index = l_drTFC("PalletType_Index").ToString
                    ' Pallet_Qty is rounded to an integer with CInt, which rounds halves to even.
                    Pallet_Qty = CInt(CDbl(l_drTFC("Pallet_Qty").ToString))
                    str_TransferCodeNo = l_drTFC("TransferCode_No").ToString
                    str_TransferCodeLocation_Index = l_drTFC("TransferCodeLocation_Index").ToString
                    ' str_LocationBalance_Index names the balance row this line reserved. That row
                    ' must also carry Tag_No at the From location before any balance change
                    ' happens.
                    str_LocationBalance_Index = l_drTFC("LocationBalance_Index").ToString
                    ' The old package is used twice: to find the matching package of the new SKU,
                    ' and to get the ratio that turns Total_Qty into packages.
                    str_OldPackage_Index = l_drTFC("Package_Index").ToString
                    ' Resetting both values on each line keeps a previous line's new tag or new
                    ' balance index out of this line's logs, transfer line and asset balance.
                    lstr_LocationBalance_Index = str_LocationBalance_Index
                    lstr_Tag_No = Tag_No
                    ' Cleared on each line so that a package mapped for a previous line is not
                    ' reused when this line finds no ratio row.
                    str_Maxpackage = ""
                    ' A new browse object is made for each line. Its DataTable property holds only
                    ' the last query's result, so each result is read right after the SelectData
                    ' call that produced it.
                    l_obj_SKURatio = New WMS_STD_Master_Datalayer.ms_SKURatio(WMS_STD_Master_Datalayer.ms_SKURatio.enuOperation_Type.Browse)

                    'ตรวจสอบกรณี ยกลัง เป็น ถุง
                    ldtb_SKURatio = New DataTable
                    ' The new package is the new SKU's package with the same ratio as the old
                    ' package. For example, an old package of ratio 12 maps to the new SKU's
                    ' ratio-12 package. If the new SKU has none, it falls back to its ratio-1
                    ' package. If the old SKU/package pair has no ratio row, str_Maxpackage stays
                    ' "" and "" is written as Package_Index.
                    l_obj_SKURatio.SelectData_ByPackage(l_drTFC("Old_Sku_Index").ToString, l_drTFC("Package_Index").ToString)
                    ldtb_SKURatio = l_obj_SKURatio.DataTable
                    ' The package is mapped only when the old SKU and package have a ratio row.
                    ' The first row's ratio is then looked up on the new SKU.
                    If ldtb_SKURatio.Rows.Count > 0 Then
                        ldtb = New DataTable
                        ' SelectData takes a raw filter fragment, so quotes in the SKU index are
                        ' doubled before it is embedded.
                        l_obj_SKURatio.SelectData(" and sku_index = '" & Replace(NewSku_Index, "'", "''") & "' " & " and ratio = " & ldtb_SKURatio.Rows(0)("ratio"))
                        ' DataTable now holds the new-SKU result and replaces the old-SKU rows
                        ' read earlier. For an old ratio of 12, the filter ends with " and ratio =
                        ' 12".
                        ldtb = l_obj_SKURatio.DataTable
                        If ldtb.Rows.Count > 0 Then
                            ' If several packages of the new SKU share that ratio, the first row
                            ' returned is taken.
                            str_Maxpackage = ldtb.Rows(0)("Package_Index").ToString()
                        Else
                            l_obj_SKURatio.SelectData(" and sku_index = '" & Replace(NewSku_Index, "'", "''") & "' " & " and ratio = 1")
                            ' The fallback uses the same raw filter form with the ratio fixed at
                            ' 1. Its result again replaces DataTable.
                            ldtb = l_obj_SKURatio.DataTable
                            ' The new SKU must have a ratio-1 package. Otherwise Rows(0) throws
                            ' and the whole transfer rolls back.
                            str_Maxpackage = ldtb.Rows(0)("Package_Index").ToString()
                        End If
                    End If
                    'กำหนดค่า pakage ตัวใหม่ 
                    ldbl_Ratio = 1
                    ' The SKU browse object is created only to read the ratio and is released
                    ' right after the call.
                    Dim ldtb_sku As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Browse)
                    ' The ratio comes from the old SKU and old package, and it converts Total_Qty
                    ' into packages.
                    ldbl_Ratio = ldtb_sku.getRatio(l_drTFC("Old_Sku_Index").ToString, str_OldPackage_Index)
                    ldtb_sku = Nothing

                    ' This is the moved quantity in packages of the old package. For example,
                    ' Total_Qty 24 with ratio 12 gives 2. A ratio of 0 yields Infinity rather than
                    ' an exception, because this is Double division.
                    ldbl_Qty = Total_Qty / ldbl_Ratio

                    'ตรวจลอบว่ามีปลายทางก้อนเดียวกันหรือไม่
                    l_strSQL = "   SELECT  * "
                    l_strSQL = l_strSQL & "   FROM  tb_LocationBalance   "
                    l_strSQL = l_strSQL & "  WHERE  Tag_No=@Tag_No" _
                                & " AND Location_Index =@Location_Index "
                    l_strSQL = l_strSQL & "  AND  LocationBalance_Index =@LocationBalance_Index"
                    With Me.SQLServerCommand
                        .Connection = Me.Connection
                        .Transaction = l_Sqltran
                        .CommandText = l_strSQL
                        .CommandTimeout = 0
                        .Parameters.Clear()
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                        .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = Location_Index_From
                        .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 50).Value = str_LocationBalance_Index
                    End With
                    ' The adapter is pointed at the shared command again because that command's
                    ' text and parameters have just changed.
                    Me.DataAdapter.SelectCommand = Me.SQLServerCommand
                    Me.DataAdapter.SelectCommand.Transaction = l_Sqltran
                    ' Fill appends into the LB table of the shared DataSet. That table is cleared
                    ' at the end of each line, so here it holds only this line's match.
                    Me.DataAdapter.Fill(Me.DS, "LB")
                    ' When no balance row matches, no balance, location or status update happens,
                    ' but both log rows are still written below. lstr_Tag_No and
                    ' lstr_LocationBalance_Index then keep this row's source tag and balance index.
                    If DS.Tables("LB").Rows.Count > 0 Then
                        ' l_drLB is read before any update. Later reads of it see the values from
                        ' before the move, and the tag copy, the new balance row and the final
                        ' recalculation depend on that.
                        Dim l_drLB As DataRow = Me.DS.Tables("LB").Rows(0)
                        ' Exact equality decides the branch. If the whole balance moves, the
                        ' existing row is rewritten in place and keeps its LocationBalance_Index
                        ' and tag. If only part moves, the source row is reduced and a new row is
                        ' inserted under a new tag. Any difference in the doubles, however small,
                        ' takes the split path.
                        If Total_Qty = CDbl(l_drLB("Qty_Bal").ToString) Then
                            'UpDate เปลี่ยนสถานะ


                            l_strSQL = "  UPDATE tb_LocationBalance    "
                            l_strSQL = l_strSQL & " SET "
                            ' The row's own Location_Index changes, so the stock keeps its tag and
                            ' balance index and now sits at the destination.
                            l_strSQL = l_strSQL & " Location_Index =@ToLocation_Index"
                            l_strSQL = l_strSQL & " ,ItemStatus_Index =@New_ItemStatus_Index"
                            l_strSQL = l_strSQL & " ,SKU_Index  =@New_Sku_Index"
                            l_strSQL = l_strSQL & " ,Package_Index  =@Package_Index"
                            ' Qty_Recieve_Package is set to the package count here and
                            ' recalculated by setQty_Recieve_Package after the branch.
                            l_strSQL = l_strSQL & " ,Qty_Recieve_Package=@Qty"
                            ' The balance figures are set to the line's amounts. Quantity already
                            ' equals Qty_Bal by the branch test, while weight, volume, item
                            ' quantity and price take the values the line carries.
                            l_strSQL = l_strSQL & " ,Qty_Bal=@Total_Qty"
                            l_strSQL = l_strSQL & " ,Weight_Bal=@Weight"
                            l_strSQL = l_strSQL & " ,Volume_Bal=@Volume "
                            l_strSQL = l_strSQL & " ,Qty_Item_Bal =@ItemQty"
                            l_strSQL = l_strSQL & " ,OrderItem_Price_Bal=@Price"
                            ' Confirming releases the reservation. This assumes the moved amounts
                            ' were already counted in the Reserve columns, so the same amounts are
                            ' subtracted from them as from the balance.
                            l_strSQL = l_strSQL & " ,ReserveQty = ReserveQty-@Total_Qty"
                            l_strSQL = l_strSQL & " ,ReserveWeight = ReserveWeight-@Weight"
                            l_strSQL = l_strSQL & " ,ReserveVolume = ReserveVolume-@Volume"
                            l_strSQL = l_strSQL & " ,ReserveQty_Item = ReserveQty_Item-@ItemQty"
                            l_strSQL = l_strSQL & " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@Price"
                            ' This update matches on the balance index alone. The lookup has
                            ' already checked the tag and source location for the same index.
                            l_strSQL = l_strSQL & " WHERE  LocationBalance_Index=@LocationBalance_Index "

                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 50).Value = NewStatus
                                .Parameters.Add("@New_Sku_Index", SqlDbType.VarChar, 50).Value = NewSku_Index
                                ' str_Maxpackage holds the mapped package, or an empty string when
                                ' the old SKU and package had no ratio row.
                                .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = str_Maxpackage
                                .Parameters.Add("@FromLocation_Index", SqlDbType.VarChar, 50).Value = Location_Index_From
                                .Parameters.Add("@ToLocation_Index", SqlDbType.VarChar, 50).Value = Location_Index_To
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 50).Value = str_LocationBalance_Index
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                                .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = Total_Qty
                                .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = Weight
                                .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = Volume
                                ' @Qty is the package count, for example 2 for Total_Qty 24 at
                                ' ratio 12.
                                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = ldbl_Qty
                                .Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = ItemQty
                                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = Price
                            End With
                            ' Each statement runs the same way: the SQL text, command type and
                            ' execution kind are set on the base class, and then EXEC_Command is
                            ' called. The same four steps repeat for every write below.
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()
                            ' The destination is marked used and its totals grow by the moved
                            ' quantity, weight and volume.
                            l_strSQL = " UPDATE ms_Location  SET  "
                            ' The amounts are joined into the SQL text, not bound, so they are
                            ' formatted with the current culture. With Total_Qty 24 and Weight
                            ' 12.5, the text reads
                            ' Current_Qty=Current_Qty+24,Current_Weight=Current_Weight+12.5, which
                            ' needs a culture whose decimal separator is a period.
                            l_strSQL = l_strSQL & " Space_Used =1" & ",Current_Qty=Current_Qty+" & Total_Qty & ",Current_Weight=Current_Weight+" & Weight & ",Current_Volume=Current_Volume+" & Volume & "  "
                            l_strSQL = l_strSQL & " WHERE  Location_Index =@Location_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = Location_Index_To
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            ' The source location is reduced only after the destination is
                            ' increased. If From and To are the same location, the two updates
                            ' cancel out.
                            l_strSQL = " UPDATE ms_Location  SET  "
                            ' This uses the same text formatting as the destination update. With
                            ' Total_Qty 24, a From location holding exactly 24 drops to 0, and the
                            ' next statement marks it unused.
                            l_strSQL = l_strSQL & " Current_Qty=Current_Qty-" & Total_Qty & ",Current_Weight=Current_Weight-" & Weight & ",Current_Volume=Current_Volume-" & Volume & "  "
                            l_strSQL = l_strSQL & " WHERE  Location_Index =@Location_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = Location_Index_From
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            ' Space_Used is cleared only after the subtraction, so the check sees
                            ' the reduced Current_Qty. An empty or over-drawn location
                            ' (Current_Qty <= 0) is marked unused.
                            l_strSQL = "UPDATE ms_Location "
                            l_strSQL = l_strSQL & " SET Space_Used =0 "
                            ' Only the source location is checked here. The destination was set to
                            ' Space_Used 1 by the increase above.
                            l_strSQL = l_strSQL & " WHERE  Current_Qty <=0 AND Location_Index =@Location_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = Location_Index_From
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            ' The document status is set once per matched row. Repeating it is
                            ' harmless, but a document whose rows all miss their balance keeps its
                            ' old status.
                            l_strSQL = "UPDATE tb_TransferCode "
                            l_strSQL = l_strSQL & " SET Status = 2 "
                            l_strSQL = l_strSQL & " WHERE  TransferCode_Index =@TransferCode_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@TransferCode_Index", SqlDbType.VarChar, 50).Value = pstrTransferStatus_Index
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            ' The transfer line gets status 2 and a link to the balance row that
                            ' now holds its stock. A line whose balance lookup failed keeps its
                            ' previous status and link.
                            l_strSQL = "UPDATE tb_TransferCodeLocation SET "
                            l_strSQL = l_strSQL & " Status = 2 "
                            l_strSQL = l_strSQL & " ,To_LocationBalance_Index = @To_LocationBalance_Index"
                            l_strSQL = l_strSQL & " WHERE  TransferCodeLocation_Index =@TransferCodeLocation_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                ' In the full-move branch this is the existing balance index. In
                                ' the split branch it is the newly generated one, so the line
                                ' always points at the row that now holds the stock.
                                .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 50).Value = lstr_LocationBalance_Index
                                ' The line is addressed by the TransferCodeLocation_Index read
                                ' from the view row.
                                .Parameters.Add("@TransferCodeLocation_Index", SqlDbType.VarChar, 50).Value = l_drTFC("TransferCodeLocation_Index").ToString
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                        Else
                            'ลดยอด
                            l_strSQL = "  UPDATE tb_LocationBalance    "
                            l_strSQL = l_strSQL & " SET "
                            l_strSQL = l_strSQL & " Qty_Recieve_Package=Qty_Recieve_Package-@Qty"
                            l_strSQL = l_strSQL & " ,Qty_Bal=Qty_Bal-@Total_Qty"
                            l_strSQL = l_strSQL & " ,Weight_Bal=Weight_Bal-@Weight"
                            l_strSQL = l_strSQL & " ,Volume_Bal=Volume_Bal-@Volume "
                            l_strSQL = l_strSQL & " ,Qty_Item_Bal = Qty_Item_Bal-@ItemQty"
                            l_strSQL = l_strSQL & " ,OrderItem_Price_Bal=OrderItem_Price_Bal-@Price"
                            l_strSQL = l_strSQL & " ,ReserveQty = ReserveQty-@Total_Qty"
                            l_strSQL = l_strSQL & " ,ReserveWeight = ReserveWeight-@Weight"
                            l_strSQL = l_strSQL & " ,ReserveVolume = ReserveVolume-@Volume"
                            l_strSQL = l_strSQL & " ,ReserveQty_Item = ReserveQty_Item-@ItemQty"
                            l_strSQL = l_strSQL & " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@Price"
                            ' Unlike the full-move update, this WHERE repeats the tag and source
                            ' location from the lookup, so it changes the same row that was read
                            ' into l_drLB.
                            l_strSQL = l_strSQL & " WHERE Tag_No=@Tag_No "
                            l_strSQL = l_strSQL & " AND Location_Index =@FromLocation_Index"
                            l_strSQL = l_strSQL & "  AND  LocationBalance_Index=@LocationBalance_Index"

                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 50).Value = NewStatus
                                .Parameters.Add("@New_Sku_Index", SqlDbType.VarChar, 50).Value = NewSku_Index
                                .Parameters.Add("@FromLocation_Index", SqlDbType.VarChar, 50).Value = Location_Index_From
                                .Parameters.Add("@ToLocation_Index", SqlDbType.VarChar, 50).Value = Location_Index_To
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 50).Value = str_LocationBalance_Index
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                                .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = Total_Qty
                                .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = Weight
                                .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = Volume
                                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = ldbl_Qty
                                .Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = ItemQty
                                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = Price
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            ' The source row is reduced before the new tag and new balance row
                            ' exist. Any later failure rolls this reduction back together with
                            ' them.
                            EXEC_Command()

                            'สร้าง Tag
                            Dim str As New Sy_AutoNumber
                            ' A new tag number and tag index are generated only on a split. On a
                            ' full move lstr_Tag_No keeps the existing tag.
                            lstr_Tag_No = str.getSys_Value("Tag_No")
                            str = Nothing

                            Dim l_autoNumber As New Sy_AutoNumber
                            Dim ldbl_NewTag_Index As String

                            ' The tag index comes from l_autoNumber, and that same object later
                            ' gives the balance index. It is released only after both values are
                            ' taken.
                            ldbl_NewTag_Index = l_autoNumber.getSys_Value("Tag_Index")

                            ' This copies the source tag's row under the new tag number. SKU,
                            ' status, package and order links are copied as they are, and only the
                            ' quantities are replaced with the moved amounts. If no tag matches
                            ' Tag_No, SKU and OrderItem, the SELECT yields nothing and no tag row
                            ' is inserted, without an error.
                            l_strSQL = " INSERT INTO " & vbTab & "tb_Tag(Process_Id,Document_Index,TAG_Index,TAG_No,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No,Qty,Weight,Volume,Qty_per_TAG,Weight_per_TAG,Volume_per_TAG,TAG_Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch )"
                            ' Process_Id 15 is also written to every log row below. Keep the
                            ' values the same.
                            l_strSQL = l_strSQL & "             (SELECT top 1 15, @Document_Index, @Tag_Index,@New_Tag_No"
                            l_strSQL = l_strSQL & "             ,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No"
                            ' The moved amounts are joined into the SQL as text after CDbl, using
                            ' the current culture, not bound. Total_Qty 4, Weight 2 and Volume 3
                            ' give Qty 4, Weight 2, Volume 3 and the same three figures as per-tag
                            ' values, followed by TAG_Status 1.
                            l_strSQL = l_strSQL & "             ," & CDbl(l_drTFC("Total_Qty").ToString) & "," & CDbl(l_drTFC("Weight").ToString) & "," & CDbl(l_drTFC("Volume").ToString) & "," & CDbl(l_drTFC("Total_Qty").ToString) & "," & CDbl(l_drTFC("Weight").ToString) & "," & CDbl(l_drTFC("Volume").ToString) & ",1"
                            l_strSQL = l_strSQL & "             ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch "
                            l_strSQL = l_strSQL & "     FROM tb_Tag "
                            l_strSQL = l_strSQL & "     WHERE  Tag_No=@Tag_No AND sku_Index =@Sku_Index "
                            ' Because of TOP 1, at most one tag row is copied, even when several
                            ' tb_Tag rows share the tag, SKU and order item.
                            l_strSQL = l_strSQL & "             AND  OrderItem_Index =@OrderItem_Index)"
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Document_Index", SqlDbType.VarChar, 50).Value = pstrTransferStatus_Index
                                .Parameters.Add("@Tag_Index", SqlDbType.VarChar, 50).Value = ldbl_NewTag_Index
                                ' @New_Tag_No carries the number just generated, while @Tag_No
                                ' below is the source tag used to find the row to copy.
                                .Parameters.Add("@New_Tag_No", SqlDbType.VarChar, 50).Value = lstr_Tag_No
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                                ' l_drLB still holds the values read before the reduction, so this
                                ' matches the source tag on the old SKU.
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = l_drLB("Sku_Index").ToString
                                ' The order item also comes from the balance snapshot, so the
                                ' copied tag must belong to the same order line as the reserved
                                ' stock.
                                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 50).Value = l_drLB("OrderItem_Index").ToString
                            End With

                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()


                            ' The split creates a separate balance row at the destination, while
                            ' the source row keeps the remainder at its own location.
                            l_strSQL = " INSERT INTO tb_LocationBalance    "
                            l_strSQL = l_strSQL & " (LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,PalletType_Index,Pallet_Qty,Ratio,Qty_Bal,Weight_Bal,Volume_Bal,Qty_Item_Begin,OrderItem_Price_Begin,Qty_Item_Bal,OrderItem_Price_Bal,Location_Index_Begin,Qty_Bal_Begin,Weight_Bal_Begin,Volume_Bal_Begin,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index,add_by,add_branch,MixPallet,Qty_Recieve_Package,Item_Package_Index) VALUES "
                            l_strSQL = l_strSQL & " (@LocationBalance_Index,@Location_Index,@Tag_No,@Sku_Index,@Order_Index,@OrderItem_Index,@Lot_No,@PLot,@ItemStatus_Index,@Serial_No,@PalletType_Index,@Pallet_Qty,@Ratio,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_Item_Begin,@OrderItem_Price_Begin,@Qty_Item_Bal,@OrderItem_Price_Bal,@Location_Index_Begin,@Qty_Bal_Begin,@Weight_Bal_Begin,@Volume_Bal_Begin,@Mfg_Date,@Exp_Date,@IsMfg_Date,@IsExp_Date,@Package_Index,@add_by,@add_branch,@MixPallet,@Qty_Recieve_Package,@Item_Package_Index) "
                            With Me.SQLServerCommand
                                .Parameters.Clear()

                                ' The new balance index is taken before the INSERT. The same value
                                ' is recorded on the transfer line and on the asset balance
                                ' afterwards.
                                lstr_LocationBalance_Index = l_autoNumber.getSys_Value("LocationBalance_Index")
                                ' The new balance index is bound here and kept in
                                ' lstr_LocationBalance_Index for the transfer line, the inbound
                                ' asset log and the asset balance.
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = lstr_LocationBalance_Index
                                l_autoNumber = Nothing

                                ' Order, order item, lot, PLot, serial and pallet data come from
                                ' the balance snapshot, so the new row stays linked to the same
                                ' order line as the stock it was cut from.
                                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = l_drLB("OrderItem_Index").ToString()
                                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = l_drLB("Order_Index").ToString()
                                ' SKU, location and status take the line's new values, and
                                ' Location_Index points at the destination.
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_Sku_Index").ToString()
                                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = l_drLB("Lot_No").ToString()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("To_Location_Index").ToString()
                                .Parameters.Add("@Location_Index_Begin", SqlDbType.VarChar, 13).Value = l_drTFC("From_Location_Index").ToString()
                                ' The new balance row takes the newly generated tag number, as do
                                ' tb_Tag, the inbound log and the asset balance.
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = lstr_Tag_No
                                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = l_drLB("PLot").ToString()
                                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_ItemStatus_Index").ToString()
                                ' The Begin columns start equal to the moved amounts, and
                                ' Location_Index_Begin records the location the stock came from.
                                .Parameters.Add("@Qty_Bal_Begin", SqlDbType.Float, 8).Value = l_drTFC("Total_Qty")
                                .Parameters.Add("@Weight_Bal_Begin", SqlDbType.Float, 8).Value = l_drTFC("Weight")
                                .Parameters.Add("@Volume_Bal_Begin", SqlDbType.Float, 8).Value = l_drTFC("Volume")
                                .Parameters.Add("@Qty_Item_Begin", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Item_Qty").ToString)
                                .Parameters.Add("@OrderItem_Price_Begin", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Price").ToString())
                                ' Ratio and pallet data are copied from the source balance row,
                                ' while SKU, status and package take the new values.
                                .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = l_drLB("Ratio")
                                ' The Bal figures are bound as the view row's own column values,
                                ' not converted ones. The same columns were already converted at
                                ' the top of the loop, so a null there would have stopped the line
                                ' before this point.
                                .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = l_drTFC("Total_Qty")
                                .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = l_drTFC("Weight")
                                .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = l_drTFC("Volume")
                                .Parameters.Add("@Qty_Item_Bal", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Item_Qty").ToString)
                                .Parameters.Add("@OrderItem_Price_Bal", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Price").ToString())
                                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = l_drLB("Serial_No").ToString()
                                ' Pallet type and pallet quantity are copied from the source
                                ' balance row.
                                .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 50).Value = l_drLB("PalletType_Index").ToString()
                                .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = l_drLB("Pallet_Qty")
                                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                                .Parameters.Add("@IsExp_Date", SqlDbType.Bit, 1).Value = l_drLB("IsExp_Date")
                                .Parameters.Add("@IsMfg_Date", SqlDbType.Bit, 1).Value = l_drLB("IsMfg_Date")
                                ' Expiry and manufacture dates and their flags pass through as the
                                ' snapshot's values, so a null date is stored as NULL on the new
                                ' row.
                                .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = l_drLB("Exp_Date")
                                .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = l_drLB("Mfg_Date")
                                ' The user and branch come from module-level values of
                                ' WMS_STD_Formula, the same ones written to the log rows.
                                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                                ' Item_Package_Index comes from the view row, while Package_Index
                                ' holds the mapped package.
                                .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Item_Package_Index").ToString
                                .Parameters.Add("@MixPallet", SqlDbType.Bit, 4).Value = l_drLB("MixPallet")
                                ' This is the package mapped from the new SKU above, not the
                                ' source row's package.
                                .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = str_Maxpackage
                                ' With Total_Qty 4 and ratio 2, the new row starts with 2
                                ' packages.
                                .Parameters.Add("@Qty_Recieve_Package", SqlDbType.Float, 8).Value = ldbl_Qty

                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            ' The location totals change the same way as in the full-move branch.
                            ' The destination goes up and is marked used, the source goes down,
                            ' and the source is marked unused if its quantity is zero or less.
                            l_strSQL = " UPDATE ms_Location  SET  "
                            l_strSQL = l_strSQL & " Space_Used =1" & ",Current_Qty=Current_Qty+" & Total_Qty & ",Current_Weight=Current_Weight+" & Weight & ",Current_Volume=Current_Volume+" & Volume & "  "
                            l_strSQL = l_strSQL & " WHERE  Location_Index =@Location_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = Location_Index_To
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            l_strSQL = " UPDATE ms_Location  SET  "
                            l_strSQL = l_strSQL & " Current_Qty=Current_Qty-" & Total_Qty & ",Current_Weight=Current_Weight-" & Weight & ",Current_Volume=Current_Volume-" & Volume & "  "
                            l_strSQL = l_strSQL & " WHERE  Location_Index =@Location_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = Location_Index_From
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            l_strSQL = "UPDATE ms_Location "
                            l_strSQL = l_strSQL & " SET Space_Used =0 "
                            l_strSQL = l_strSQL & " WHERE  Current_Qty <=0 AND Location_Index =@Location_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = Location_Index_From
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            ' The document and line statuses are set the same way as in the
                            ' full-move branch, except that the line now links to the new balance
                            ' row.
                            l_strSQL = "UPDATE tb_TransferCode "
                            l_strSQL = l_strSQL & " SET Status = 2 "
                            l_strSQL = l_strSQL & " WHERE  TransferCode_Index =@TransferCode_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@TransferCode_Index", SqlDbType.VarChar, 50).Value = pstrTransferStatus_Index
                            End With
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            SetEXEC_TYPE = EXEC.SPRecSQL
                            EXEC_Command()

                            l_strSQL = "UPDATE tb_TransferCodeLocation SET "
                            l_strSQL = l_strSQL & " Status = 2 "
                            l_strSQL = l_strSQL & " ,To_LocationBalance_Index = @To_LocationBalance_Index"
                            l_strSQL = l_strSQL & " WHERE  TransferCodeLocation_Index =@TransferCodeLocation_Index "
                            With Me.SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 50).Value = lstr_LocationBalance_Index
                                .Parameters.Add("@TransferCodeLocation_Index", SqlDbType.VarChar, 50).Value = l_drTFC("TransferCodeLocation_Index").ToString
                            End With
                            ' SetEXEC_TYPE is not assigned for this statement, so it keeps
                            ' EXEC.SPRecSQL from the previous statement.
                            SetSQLString = l_strSQL
                            SetCommandType = enuCommandType.Action
                            EXEC_Command()

                        End If
                        l_CalBalance = New WMS_STD_Master_Datalayer.CalculateBalance
                        ' Only the source balance row is recalculated here. On a full move that is
                        ' the moved row. On a split, the new row keeps Qty_Recieve_Package as
                        ' inserted, which is the package count ldbl_Qty.
                        l_CalBalance.setQty_Recieve_Package(Me.Connection, l_Sqltran, l_drLB("LocationBalance_Index").ToString)
                        l_CalBalance = Nothing

                    End If

                    '-----------------เขียน Calrecord To -------------------

                    l_Avg_Last = New WMS_STD_Master_Datalayer.CalculateBalance
                    ' These figures are read after the balance updates inside the same
                    ' transaction, so they show the state after the move. They are queried for the
                    ' old SKU, the PLot and the old status.
                    ldbl_Bal = l_Avg_Last.getQty_Sku_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index)
                    ' The PLot figure narrows the SKU total to ToPLot, and the status figure
                    ' narrows it further to OldStatus within that PLot.
                    ldbl_Bal_PLot = l_Avg_Last.getQty_PLot_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot)
                    ldbl_Bal_ItemStatus = l_Avg_Last.getQty_ItemStatus_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot, OldStatus)

                    ' Negative balances are logged as 0, and the same clamp applies to weight,
                    ' volume and the per-location figures.
                    If ldbl_Bal < 0 Then
                        ldbl_Bal = 0
                    End If
                    If ldbl_Bal_PLot < 0 Then
                        ldbl_Bal_PLot = 0
                    End If
                    If ldbl_Bal_ItemStatus < 0 Then
                        ldbl_Bal_ItemStatus = 0
                    End If

                    ' Weight and volume figures use the same customer, SKU, PLot and status keys
                    ' as the quantities, so the three levels line up column by column in the log.
                    ldbl_Weight = l_Avg_Last.getWeight_Sku_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index)
                    ldbl_Weight_PLot = l_Avg_Last.getWeight_PLot_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot)
                    ldbl_Weight_ItemStatus = l_Avg_Last.getWeight_ItemStatus_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot, OldStatus)

                    If ldbl_Weight < 0 Then
                        ldbl_Weight = 0
                    End If
                    If ldbl_Weight_PLot < 0 Then
                        ldbl_Weight_PLot = 0
                    End If
                    If ldbl_Weight_ItemStatus < 0 Then
                        ldbl_Weight_ItemStatus = 0
                    End If

                    ldbl_Volume = l_Avg_Last.getVolume_Sku_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index)
                    ldbl_Volume_PLot = l_Avg_Last.getVolume_PLot_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot)
                    ldbl_Volume_ItemStatus = l_Avg_Last.getVolume_ItemStatus_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot, OldStatus)

                    If ldbl_Volume < 0 Then
                        ldbl_Volume = 0
                    End If
                    If ldbl_Volume_PLot < 0 Then
                        ldbl_Volume_PLot = 0
                    End If
                    If ldbl_Volume_ItemStatus < 0 Then
                        ldbl_Volume_ItemStatus = 0
                    End If
                    'เพิ่มเก็บพื้นที่ ให้เก็บของแต่ละ Location
                    ldbl_Bal_Location = l_Avg_Last.getQty_Sku_Location_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, l_drTFC("From_Location_Index").ToString)
                    ldbl_Bal_PLot_Location = l_Avg_Last.getQty_PLot_Location_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot, l_drTFC("From_Location_Index").ToString)
                    ldbl_Bal_ItemStatus_Location = l_Avg_Last.getQty_ItemStatus_Location_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot, OldStatus, l_drTFC("From_Location_Index").ToString)

                    If ldbl_Bal_Location < 0 Then
                        ldbl_Bal_Location = 0
                    End If
                    If ldbl_Bal_PLot_Location < 0 Then
                        ldbl_Bal_PLot_Location = 0
                    End If
                    If ldbl_Bal_ItemStatus_Location < 0 Then
                        ldbl_Bal_ItemStatus_Location = 0
                    End If

                    ' The calculator is released once all twelve outbound figures are read, and
                    ' every one of them has been clamped.
                    l_Avg_Last = Nothing
                    ' The outbound row fills the Out columns, and the inbound row below fills the
                    ' In columns instead. Apart from that, the two column lists are the same.
                    l_strSQL = " INSERT INTO tb_Transaction    "
                    l_strSQL = l_strSQL & " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Weight_Out,Volume_Out,Qty_Item_Out,OrderItem_Price_Out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                    ' The Sku_Index column receives @Old_Sku_Index, which on this row holds the
                    ' old SKU.
                    l_strSQL = l_strSQL & " (@Transaction_Index,@Transaction_Id,@Old_Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Weight_Out,@Volume_Out,@Qty_Item_Out,@OrderItem_Price_Out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"

                    'Insert ไฟล์ tb_Transaction ที่ Location ที่ข้าย
                    With Me.SQLServerCommand
                        .Parameters.Clear()
                        Dim l_autoNumberX As New Sy_AutoNumber
                        ' Each log row takes its Transaction_Index from its own Sy_AutoNumber
                        ' call, so the outbound and inbound rows of one line use separate calls.
                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = l_autoNumberX.getSys_Value("Transaction_Index")
                        l_autoNumberX = Nothing
                        ' Transaction_Id is the document number, which all log rows of the
                        ' document share on both sides.
                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = l_drTFC("TransferCode_No").ToString
                        .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Old_Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = l_drTFC("Lot_No").ToString
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("From_Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("To_Location_Index").ToString
                        ' The outbound row records the tag from the view row, even on a split
                        ' where the stock now sits under a new tag.
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = l_drTFC("Tag_No").ToString
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = l_drTFC("PLot").ToString
                        ' ItemStatus_Index holds the old status and New_ItemStatus_Index the new
                        ' one, so a status change shows on the outbound row as well.
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Old_ItemStatus_Index").ToString
                        .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_ItemStatus_Index").ToString
                        .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = l_drTFC("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                        ' The date is passed as text and only the date part is kept. A null
                        ' TransferCode_Date makes CDate throw, which rolls back the whole
                        ' transfer.
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(l_drTFC("TransferCode_Date").ToString).ToString("yyyy/MM/dd")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 15
                        'Cost
                        .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                        .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Weight").ToString)
                        .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Volume").ToString)
                        .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Item_Qty").ToString)
                        .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Price").ToString)
                        .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Item_Package_Index").ToString
                        ' These are the clamped outbound figures for the old SKU, so none of them
                        ' is negative.
                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Bal
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_PLot
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_ItemStatus
                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Weight
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Weight_PLot
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Weight_ItemStatus
                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Volume
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Volume_PLot
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Volume_ItemStatus
                        ' ItemDefinition_Index is the fixed text "13" on all four log inserts.
                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = l_drTFC("DocumentType_Index").ToString
                        ' Referent_1 and Referent_2 take the line's str4 and str5 columns. The
                        ' asset update later writes the same columns to Str4 and Str5.
                        .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = l_drTFC("str4").ToString
                        .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = l_drTFC("str5").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Order_Index").ToString
                        ' A null Order_date makes CDate throw, which rolls back the whole
                        ' transfer.
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(l_drTFC("Order_date")).ToString("yyyy/MM/dd")
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = l_drTFC("OrderItem_Index").ToString
                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = l_drTFC("ProductType_Index").ToString
                        ' The location aliases come from the view's alias columns, one for each
                        ' end of the move.
                        .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = l_drTFC("To_Location_Alias").ToString
                        .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = l_drTFC("From_Location_Alias").ToString
                        ' The per-location figures are the From location's clamped totals.
                        .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_Location
                        .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_PLot_Location
                        .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_ItemStatus_Location

                    End With
                    SetSQLString = l_strSQL
                    SetCommandType = enuCommandType.Action
                    SetEXEC_TYPE = EXEC.SPRecSQL
                    EXEC_Command()

                    ' ToString turns DBNull into "", so rows with no asset balance skip both asset
                    ' log rows and the asset update.
                    If l_drTFC("AssetLocationBalance_Index").ToString <> "" Then
                        ' The asset outbound row mirrors the stock outbound row and adds the asset
                        ' balance index and Asset_No. Its Out amounts are limited to quantity,
                        ' item quantity and price.
                        l_strSQL = " INSERT INTO tb_AssetTransaction  "
                        l_strSQL = l_strSQL & " (AssetTransaction_Index,AssetLocationBalance_Index,AssetTransaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Asset_No,Qty_Item_Out,OrderItem_Price_Out,Item_Package_Index) VALUES "
                        l_strSQL = l_strSQL & " (@AssetTransaction_Index,@AssetLocationBalance_Index,@AssetTransaction_Id,@Old_Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Asset_No,@Qty_Item_Out,@OrderItem_Price_Out,@Item_Package_Index)"
                        With Me.SQLServerCommand
                            .Parameters.Clear()
                            Dim autoAseet As New Sy_AutoNumber
                            ' Asset log rows draw their index from the AssetTransaction_Index
                            ' counter, which is separate from the Transaction_Index used for stock
                            ' logs.
                            .Parameters.Add("@AssetTransaction_Index", SqlDbType.VarChar, 13).Value = autoAseet.getSys_Value("AssetTransaction_Index")
                            autoAseet = Nothing
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = l_drTFC("AssetLocationBalance_Index").ToString
                            ' AssetTransaction_Id is the same document number used as
                            ' Transaction_Id on the stock logs.
                            .Parameters.Add("@AssetTransaction_Id", SqlDbType.VarChar, 13).Value = l_drTFC("TransferCode_No").ToString
                            .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Old_Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = l_drTFC("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("To_Location_Index").ToString
                            ' Like the stock outbound row, the asset outbound row keeps the source
                            ' tag from the view row.
                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = l_drTFC("Tag_No").ToString
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = l_drTFC("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Old_ItemStatus_Index").ToString
                            .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_ItemStatus_Index").ToString
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = l_drTFC("Serial_No").ToString
                            ' Asset_No is copied from the view row here and again on the inbound
                            ' row and the asset balance.
                            .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = l_drTFC("Asset_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(l_drTFC("TransferCode_Date").ToString).ToString("yyyy/MM/dd")
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 15
                            'Cost
                            .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                            .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Weight").ToString)
                            .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Volume").ToString)
                            .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Item_Qty").ToString)
                            .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Price").ToString)
                            .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Item_Package_Index").ToString

                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Bal
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_PLot
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_ItemStatus
                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Weight
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Weight_PLot
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Weight_ItemStatus
                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Volume
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Volume_PLot
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Volume_ItemStatus
                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = l_drTFC("DocumentType_Index").ToString
                            .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = l_drTFC("str4").ToString
                            .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = l_drTFC("str5").ToString
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Order_Index").ToString
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(l_drTFC("Order_date")).ToString("yyyy/MM/dd")
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = l_drTFC("OrderItem_Index").ToString
                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = l_drTFC("ProductType_Index").ToString
                            .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = l_drTFC("To_Location_Alias").ToString
                            .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = l_drTFC("From_Location_Alias").ToString
                        End With
                        SetSQLString = l_strSQL
                        SetCommandType = enuCommandType.Action
                        SetEXEC_TYPE = EXEC.SPRecSQL
                        EXEC_Command()
                    End If

                    'Insert ไฟล์ tb_Transaction ที่ Location ที่ข้ามา
                    l_Avg_Last = New WMS_STD_Master_Datalayer.CalculateBalance
                    ' Unlike the outbound figures, these inbound balances are not clamped at zero.
                    ' They still query the old SKU. Only the status-level queries switch to the
                    ' new status, and the per-location ones use the destination location with the
                    ' new status.
                    ldbl_Bal = l_Avg_Last.getQty_Sku_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index)
                    ldbl_Bal_PLot = l_Avg_Last.getQty_PLot_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot)
                    ' Only the status-level quantity switches to NewStatus. The SKU and PLot
                    ' levels are the same queries as on the outbound side, but unclamped.
                    ldbl_Bal_ItemStatus = l_Avg_Last.getQty_ItemStatus_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot, NewStatus)

                    ldbl_Weight = l_Avg_Last.getWeight_Sku_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index)
                    ldbl_Weight_PLot = l_Avg_Last.getWeight_PLot_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot)
                    ldbl_Weight_ItemStatus = l_Avg_Last.getWeight_ItemStatus_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot, NewStatus)

                    ldbl_Volume = l_Avg_Last.getVolume_Sku_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index)
                    ldbl_Volume_PLot = l_Avg_Last.getVolume_PLot_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot)
                    ldbl_Volume_ItemStatus = l_Avg_Last.getVolume_ItemStatus_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index, ToPLot, NewStatus)

                    ' The per-location inbound figures are read for the To location, where the
                    ' moved or new balance row now sits.
                    ldbl_Bal_Location = l_Avg_Last.getQty_Sku_Location_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index,
                                                                            l_drTFC("To_Location_Index").ToString)
                    ldbl_Bal_PLot_Location = l_Avg_Last.getQty_PLot_Location_Bal(Me.Connection, l_Sqltran, ToCustomer_Index, OldSku_Index,
                                                                                  ToPLot, l_drTFC("To_Location_Index").ToString)
                    ldbl_Bal_ItemStatus_Location = l_Avg_Last.getQty_ItemStatus_Location_Bal(Me.Connection, l_Sqltran, ToCustomer_Index,
                                                                                              OldSku_Index, ToPLot, NewStatus, l_drTFC("To_Location_Index").ToString)
                    l_Avg_Last = Nothing

                    ' The inbound row uses the In columns with the same amounts as the outbound
                    ' Out columns, so for one line Qty_In equals Qty_Out.
                    l_strSQL = " INSERT INTO tb_Transaction    "
                    l_strSQL = l_strSQL & " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Weight_In,Volume_In,Qty_Item_In,OrderItem_Price_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                    l_strSQL = l_strSQL & " (@Transaction_Index,@Transaction_Id,@Old_Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Weight_In,@Volume_In,@Qty_Item_In,@OrderItem_Price_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"

                    'Insert ไฟล์ tb_Transaction ที่ Location ที่ข้าย
                    With Me.SQLServerCommand
                        .Parameters.Clear()
                        Dim l_autoNumber As New Sy_AutoNumber
                        ' A new Sy_AutoNumber gives this row its own Transaction_Index, separate
                        ' from the outbound row's.
                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = l_autoNumber.getSys_Value("Transaction_Index")
                        l_autoNumber = Nothing
                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = l_drTFC("TransferCode_No").ToString
                        ' The inbound row stores the new SKU. The parameter name @Old_Sku_Index is
                        ' only the placeholder shared with the outbound SQL.
                        .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = l_drTFC("Lot_No").ToString
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = l_drTFC("PLot").ToString
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("From_Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("To_Location_Index").ToString
                        ' On a split this logs the new tag. On a full move it logs the original
                        ' tag.
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = lstr_Tag_No
                        ' As on the outbound row, ItemStatus_Index holds the old status and
                        ' New_ItemStatus_Index the new one.
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Old_ItemStatus_Index").ToString
                        .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_ItemStatus_Index").ToString
                        .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = l_drTFC("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(l_drTFC("TransferCode_Date").ToString).ToString("yyyy/MM/dd")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 15
                        'Cost
                        .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                        .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Weight").ToString)
                        .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Volume").ToString)
                        .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Item_Qty").ToString)
                        .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Price").ToString)
                        .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Item_Package_Index").ToString

                        ' These balance figures are the unclamped inbound values, read after the
                        ' move for the new status and destination location.
                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Bal
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_PLot
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_ItemStatus
                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Weight
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Weight_PLot
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Weight_ItemStatus
                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Volume
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Volume_PLot
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Volume_ItemStatus
                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = l_drTFC("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = l_drTFC("DocumentType_Index").ToString
                        .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = l_drTFC("str4").ToString
                        .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = l_drTFC("str5").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Order_Index").ToString
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(l_drTFC("Order_date")).ToString("yyyy/MM/dd")
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = l_drTFC("OrderItem_Index").ToString
                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = l_drTFC("ProductType_Index").ToString
                        .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = l_drTFC("To_Location_Alias").ToString
                        .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = l_drTFC("From_Location_Alias").ToString
                        .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_Location
                        .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_PLot_Location
                        .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_ItemStatus_Location
                    End With
                    SetSQLString = l_strSQL
                    SetCommandType = enuCommandType.Action
                    SetEXEC_TYPE = EXEC.SPRecSQL
                    EXEC_Command()

                    ' The same asset check runs again for the inbound asset row and the asset
                    ' balance update. It depends only on the view row, so it passes exactly when
                    ' the outbound check did.
                    If l_drTFC("AssetLocationBalance_Index").ToString <> "" Then
                        l_strSQL = " INSERT INTO tb_AssetTransaction  "
                        l_strSQL = l_strSQL & " (AssetTransaction_Index,AssetLocationBalance_Index,AssetTransaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Asset_No,Qty_Item_In,OrderItem_Price_In,Item_Package_Index) VALUES "
                        ' Here the new SKU is bound under its own name, @New_Sku_Index, rather
                        ' than reusing @Old_Sku_Index as the stock inbound row does.
                        l_strSQL = l_strSQL & " (@AssetTransaction_Index,@AssetLocationBalance_Index,@AssetTransaction_Id,@New_Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Asset_No,@Qty_Item_In,@OrderItem_Price_In,@Item_Package_Index)"
                        With Me.SQLServerCommand
                            .Parameters.Clear()
                            Dim autoAseet As New Sy_AutoNumber
                            .Parameters.Add("@AssetTransaction_Index", SqlDbType.VarChar, 13).Value = autoAseet.getSys_Value("AssetTransaction_Index")
                            autoAseet = Nothing
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = l_drTFC("AssetLocationBalance_Index").ToString
                            .Parameters.Add("@AssetTransaction_Id", SqlDbType.VarChar, 13).Value = l_drTFC("TransferCode_No").ToString
                            .Parameters.Add("@New_Sku_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = l_drTFC("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = l_drTFC("To_Location_Index").ToString
                            ' On a split this records the new tag and on a full move the source
                            ' tag, the same as the stock inbound row.
                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = lstr_Tag_No
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = l_drTFC("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Old_ItemStatus_Index").ToString
                            .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_ItemStatus_Index").ToString
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = l_drTFC("Serial_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(l_drTFC("TransferCode_Date").ToString).ToString("yyyy/MM/dd")
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 15
                            'Cost
                            .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                            .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Weight").ToString)
                            .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Volume").ToString)
                            .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Item_Qty").ToString)
                            .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Price").ToString)
                            .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Item_Package_Index").ToString

                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Bal
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_PLot
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Bal_ItemStatus
                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Weight
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Weight_PLot
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Weight_ItemStatus
                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = ldbl_Volume
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = ldbl_Volume_PLot
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = ldbl_Volume_ItemStatus
                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = l_drTFC("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = l_drTFC("DocumentType_Index").ToString
                            .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = l_drTFC("str4").ToString
                            .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = l_drTFC("str5").ToString
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = l_drTFC("Order_Index").ToString
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(l_drTFC("Order_date")).ToString("yyyy/MM/dd")
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = l_drTFC("OrderItem_Index").ToString
                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = l_drTFC("ProductType_Index").ToString
                            .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = l_drTFC("To_Location_Alias").ToString
                            .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = l_drTFC("From_Location_Alias").ToString
                            .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = l_drTFC("Asset_No").ToString
                        End With
                        SetSQLString = l_strSQL
                        SetCommandType = enuCommandType.Action
                        SetEXEC_TYPE = EXEC.SPRecSQL
                        EXEC_Command()

                        ' The asset balance follows the stock. It gets the new location, balance
                        ' row, status, package, SKU and tag, and its reservation is released by
                        ' the moved amounts.
                        l_strSQL = " UPDATE tb_AssetLocationBalance SET "
                        l_strSQL = l_strSQL & " Location_Index = @Location_Index"
                        l_strSQL = l_strSQL & " ,LocationBalance_Index = @LocationBalance_Index"
                        l_strSQL = l_strSQL & " ,ItemStatus_Index = @ItemStatus_Index"
                        l_strSQL = l_strSQL & " ,Package_Index = @Package_Index"
                        l_strSQL = l_strSQL & " ,SKU_Index = @SKU_Index"
                        l_strSQL = l_strSQL & " ,Str1 = @str1"
                        l_strSQL = l_strSQL & " ,Str2 = @str2"
                        l_strSQL = l_strSQL & " ,Str3 = @str3"
                        l_strSQL = l_strSQL & " ,Str4 = @str4"
                        l_strSQL = l_strSQL & " ,Str5 = @str5"
                        l_strSQL = l_strSQL & " ,Flo1 = @Flo1"
                        l_strSQL = l_strSQL & " ,Flo2 = @Flo2"
                        l_strSQL = l_strSQL & " ,Flo3 = @Flo3"
                        l_strSQL = l_strSQL & " ,Flo4 = @Flo4"
                        l_strSQL = l_strSQL & " ,Flo5 = @Flo5"
                        l_strSQL = l_strSQL & " ,Asset_No = @Asset_No"
                        l_strSQL = l_strSQL & " ,ReserveQty = ReserveQty - @ReserveQty "
                        l_strSQL = l_strSQL & " ,ReserveWeight = ReserveWeight-@ReserveWeight"
                        l_strSQL = l_strSQL & " ,ReserveVolume = ReserveVolume-@ReserveVolume"
                        l_strSQL = l_strSQL & " ,ReserveQty_Item = ReserveQty_Item-@ReserveQty_Item"
                        l_strSQL = l_strSQL & " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@ReserveOrderItem_Price"
                        l_strSQL = l_strSQL & " ,update_by = @update_by"
                        l_strSQL = l_strSQL & " ,update_date = @update_date"
                        l_strSQL = l_strSQL & " ,update_branch = @update_branch"
                        l_strSQL = l_strSQL & " ,Tag_No = @Tag_No"
                        l_strSQL = l_strSQL & " WHERE AssetLocationBalance_Index = @AssetLocationBalance_Index"
                        With Me.SQLServerCommand
                            .Parameters.Clear()
                            ' The asset balance moves to the destination location named on the
                            ' view row.
                            .Parameters.Add("@Location_Index", SqlDbType.NVarChar, 100).Value = l_drTFC("To_Location_Index").ToString
                            ' After a full move this is the row's own index, and after a split it
                            ' is the new row's index. For a line whose balance lookup failed, it
                            ' is the index read from the view row.
                            .Parameters.Add("@LocationBalance_Index", SqlDbType.NVarChar, 100).Value = lstr_LocationBalance_Index
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.NVarChar, 100).Value = l_drTFC("New_ItemStatus_Index").ToString
                            ' The asset row takes the mapped package, so an unmapped package
                            ' writes an empty string here too.
                            .Parameters.Add("@Package_Index", SqlDbType.NVarChar, 100).Value = str_Maxpackage
                            ' The SKU becomes the line's new SKU, matching the balance row it now
                            ' points at.
                            .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = l_drTFC("New_Sku_Index").ToString
                            ' Str1 to Str5 are copied from the view row as text, so a null column
                            ' becomes an empty string rather than NULL, unlike the Flo values.
                            .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = l_drTFC("Str1").ToString
                            .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = l_drTFC("Str2").ToString
                            .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = l_drTFC("Str3").ToString
                            .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = l_drTFC("Str4").ToString
                            .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = l_drTFC("Str5").ToString
                            ' The Flo values are passed as they are, so a null is written as NULL.
                            .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = l_drTFC("Flo1")
                            .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = l_drTFC("Flo2")
                            .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = l_drTFC("Flo3")
                            .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = l_drTFC("Flo4")
                            .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = l_drTFC("Flo5")
                            ' The tag matches the one recorded on the inbound logs, which is the
                            ' new tag after a split.
                            .Parameters.Add("@Tag_No", SqlDbType.NVarChar, 50).Value = lstr_Tag_No
                            .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = l_drTFC("Asset_No").ToString
                            ' The reservation released on the asset balance is the line's moved
                            ' amounts, the same amounts released on the stock balance row.
                            .Parameters.Add("@ReserveQty", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Total_Qty").ToString)
                            .Parameters.Add("@ReserveWeight", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Weight").ToString)
                            .Parameters.Add("@ReserveVolume", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Volume").ToString)
                            .Parameters.Add("@ReserveQty_Item", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Item_Qty").ToString)
                            .Parameters.Add("@ReserveOrderItem_Price", SqlDbType.Float, 8).Value = CDbl(l_drTFC("Price").ToString)
                            .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                            ' update_date comes from the client clock, not the server.
                            .Parameters.Add("@update_date", SqlDbType.DateTime).Value = Now.ToString("yyyy/MM/dd HH:mm:ss")
                            .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                            ' The asset balance row is found by its index from the view. If no row
                            ' has that index, the UPDATE changes nothing and raises no error.
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.NVarChar, 13).Value = l_drTFC("AssetLocationBalance_Index").ToString
                        End With
                        SetSQLString = l_strSQL
                        SetCommandType = enuCommandType.Action
                        SetEXEC_TYPE = EXEC.SPRecSQL
                        EXEC_Command()
                    End If
                    ' The LB table must be cleared on every row. Fill appends, so without this the
                    ' next row's check would read Rows(0) from this row's balance and update or
                    ' split the wrong stock.
                    Me.DS.Tables("LB").Clear()
                Next
            End If
            ' Commit runs only after every line, including its final asset update, has succeeded.
            l_Sqltran.Commit()
            ' Once committed, the transaction object is disposed and dropped, and Finally then
            ' closes the connection.
            l_Sqltran.Dispose()
            l_Sqltran = Nothing
            ' The return value is read from the _NewTransferOwner_Index field, which BalTran
            ' itself does not assign.
            Return Me._NewTransferOwner_Index
        Catch ex As Exception
            ' The transaction is rolled back before the exception is rethrown. After rollback the
            ' transaction no longer has a connection.
            Try
                ' Rollback undoes every balance, location, tag, log and status change made since
                ' BeginTransaction, including the lines that had already finished.
                l_Sqltran.Rollback()
            Catch SQLex As SqlClient.SqlException
                ' A failure of Rollback itself is rethrown only while the transaction still
                ' reports a connection. Otherwise it is dropped, and the exception that stopped
                ' the transfer is rethrown below.
                If l_Sqltran.Connection Is Nothing = False Then
                    Throw SQLex
                End If
            End Try
            ' The caller receives the exception that stopped the transfer, not one from the
            ' rollback, unless the rollback failure was rethrown above.
            Throw ex
        Finally
            ' The connection is closed on every path, including after commit and after rollback.
            Call disconnectDB()
        End Try
    End Function

End Class
