' Runs the goods-receipt data layer and screens: saving receive orders with their lines, tagging
' untagged lines, putting lines away and the statuses that result, pallet splits, deleting lines,
' the bonded reports, the spreadsheet import and several receive screens. Data-layer tests start
' from NewOrder, which saves through OrderTransaction and returns the order with the Order_Index
' the save filled in. They then check rows through Scalar. Screen tests run the form on a separate
' STA background thread (OnScreen or an inline thread), or pass it to Part031Tests.MessagesClosed,
' and work the controls found by name through Controls.Find. Keys made from new GUIDs keep each
' test's rows apart in the shared database.
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master_Datalayer

''' <summary>
''' Part 004 (goods receipt): a receive order is saved with its lines and pallets in one go and
''' saved again as an update; the lines without tags get tags (one per line), and a tagged line
''' no longer waits for tags; putting a line away (Insert_OrderItemLocation) sets the order's status
''' from what is stored and SaveData posts what is stored as stock; deleting a line takes its tags.
''' </summary>
<Collection("Database")>
Public Class Part004Tests

    ''' <summary>
    ''' Runs a single-value query and returns GetScalarOutput as text, so sums and counts are
    ''' compared as strings.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Saves a new order with one line per quantity given. The lines get SKU0, SKU1 and so on,
    ''' plots P0, P1 and so on, a 1-based Seq, weight 12 and volume 3. The assertion requires
    ''' SaveData to return the same index it wrote onto the order, so every caller starts from an
    ''' order that is already saved.
    ''' </summary>
    Private Shared Function NewOrder(ParamArray qty() As Double) As tb_Order
        Dim order As New tb_Order With {.Order_No = "RC" & Guid.NewGuid().ToString("N").Substring(0, 8), .Order_Date = New Date(2024, 5, 2),
                                        .Order_Time = "10:30", .Customer_Index = "0010000000001", .DocumentType_Index = "0010000000001", .Lot_No = "L1"}
        Dim items As New List(Of tb_OrderItem)
        For i As Integer = 0 To qty.Length - 1
            items.Add(New tb_OrderItem With {.Sku_Index = "SKU" & i, .Plot = "P" & i, .ItemStatus_Index = "0010000000001", .Package_Index = "0010000000001",
                                             .Qty = qty(i), .Ratio = 1, .Total_Qty = qty(i), .Weight = 12, .Volume = 3, .Seq = i + 1})
        Next
        Dim trans As New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, order, items, New List(Of tb_PalletType_History))
        Dim saved = trans.SaveData()
        Assert.Equal(order.Order_Index, saved)
        Return order
    End Function

    ''' <summary>
    ''' Reads the saved line indexes of an order through getOrderItem, in the order that query
    ''' returns them. Tests work on the first entry.
    ''' </summary>
    Private Shared Function ItemIndexes(order As tb_Order) As List(Of String)
        Dim trans As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        trans.getOrderItem(order.Order_Index)
        Return trans.DataTable.Rows.Cast(Of DataRow).Select(Function(r) r("OrderItem_Index").ToString).ToList()
    End Function

    <Fact>
    Public Sub SaveData_AddsTheOrderAndItsLines_ThenUpdatesThemInPlace()
        ' Two lines: 5 + 2 gives the 7 summed below.
        Dim order = NewOrder(5, 2)

        Assert.NotEqual("", order.Order_Index)
        Assert.Equal(order.Order_No, Scalar("SELECT Order_No FROM tb_Order WHERE Order_Index = '" & order.Order_Index & "'"))
        Assert.Equal("7", Scalar("SELECT SUM(Total_Qty) FROM tb_OrderItem WHERE Order_Index = '" & order.Order_Index & "'"))

        Dim lines = ItemIndexes(order)
        ' The update list holds only the first line, now 9. The order keeps its one row and both
        ' of its lines, so a line left out of an update's list is kept, not dropped.
        Dim items As New List(Of tb_OrderItem) From {New tb_OrderItem With {.OrderItem_Index = lines(0), .Sku_Index = "SKU0", .Qty = 9, .Ratio = 1, .Total_Qty = 9}}
        order.Comment = "checked"
        Dim update As New OrderTransaction(OrderTransaction.enuOperation_Type.UPDATE, order, items, New List(Of tb_PalletType_History))
        update.SaveData()

        Assert.Equal("checked", Scalar("SELECT Comment FROM tb_Order WHERE Order_Index = '" & order.Order_Index & "'"))
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_Order WHERE Order_Index = '" & order.Order_Index & "'"))
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM tb_OrderItem WHERE Order_Index = '" & order.Order_Index & "'"))
        Assert.Equal("9", Scalar("SELECT Total_Qty FROM tb_OrderItem WHERE OrderItem_Index = '" & lines(0) & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_AnUpdate_KeepsTheOrdersStatus()
        Dim order = NewOrder(5)
        ' The status is set to 2 outside the save. An update that carries no lines must keep it at
        ' 2.
        Dim db As New DBType_SQLServer With {.SetSQLString = "UPDATE tb_Order SET Status = 2 WHERE Order_Index = '" & order.Order_Index & "'", .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
        db.EXEC_Command()
        Call New OrderTransaction(OrderTransaction.enuOperation_Type.UPDATE, order, New List(Of tb_OrderItem), New List(Of tb_PalletType_History)).SaveData()
        Assert.Equal("2", Scalar("SELECT Status FROM tb_Order WHERE Order_Index = '" & order.Order_Index & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_ANewOrderWithNoNumber_GetsOneFromItsDocumentType_AndStartsNew()
        ' With no Order_No, the save is expected to fill one in that starts with RC and the
        ' current two-digit year and month, and to store the new order at status 1.
        Dim order As New tb_Order With {.Order_Date = Today, .Customer_Index = "0010000000001", .DocumentType_Index = "0019000000001"}
        Call New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, order, New List(Of tb_OrderItem), New List(Of tb_PalletType_History)).SaveData()
        Assert.StartsWith("RC" & Now.ToString("yyMM"), order.Order_No)
        Assert.Equal("1", Scalar("SELECT Status FROM tb_Order WHERE Order_Index = '" & order.Order_Index & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_ANewLineReceivedFromAnAsnLine_CountsAsReceivedThereOnce()
        ' An advance shipping notice line with 10 planned and none received yet.
        Dim asnItem As String = "N" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO tb_AdvanceShipNoticeItem (AdvanceShipNoticeItem_Index, Qty, Received_Qty, Status) VALUES ('" & asnItem & "', 10, 0, 1)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim order As New tb_Order With {.Order_No = "RC" & asnItem, .Order_Date = Today, .Customer_Index = "0010000000001"}
        ' The receive line is marked as processed against the plan and linked to the notice line
        ' through DocumentPlanItem_Index.
        Dim items As New List(Of tb_OrderItem) From {New tb_OrderItem With {.Sku_Index = "SKU0", .Qty = 4, .Ratio = 1, .Total_Qty = 4,
            .Plan_Process = WMS_ZENVERO_Receive.ml_Receive_ASN.enuPlanStatusASN.Process, .DocumentPlanItem_Index = asnItem}}
        Call New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, order, items, New List(Of tb_PalletType_History)).SaveData()
        ' Saving the same lines again as an update must not count them again: Received_Qty stays
        ' 4, not 8.
        Call New OrderTransaction(OrderTransaction.enuOperation_Type.UPDATE, order, items, New List(Of tb_PalletType_History)).SaveData()
        Assert.Equal("4", Scalar("SELECT Received_Qty FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNoticeItem_Index = '" & asnItem & "'"))
    End Sub

    <Fact>
    Public Sub Tags_AreMadeForUntaggedLinesOnly_AndCountAgainstTheLinesBalance()
        ' Two lines of 4 and 6, neither tagged yet, so both are listed.
        Dim order = NewOrder(4, 6)
        Dim tag As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        tag.getOrderItemNonTag(order.Order_Index)
        Assert.Equal(2, tag.DataTable.Rows.Count)

        Dim row = tag.DataTable.Rows(0)
        ' One tag takes the whole first line: 4 on the tag with 4 per tag, and the weight and
        ' volume match that line.
        Dim one As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW) With {.Order_Index = order.Order_Index, .Order_No = row("Order_No").ToString,
            .OrderItem_Index = row("OrderItem_Index").ToString, .Sku_Index = row("Sku_Index").ToString, .Qty = 4, .Qty_per_TAG = 4, .Weight_per_TAG = 12, .Volume_per_TAG = 3}
        ' InsertData works through objItemCollection and returns the new tag's number.
        Dim multi As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW) With {.objItemCollection = New List(Of tb_TAG) From {one}}
        Dim tagNo = multi.InsertData()

        Assert.NotEqual("", tagNo)
        tag.getOrderItemNonTag(order.Order_Index)
        ' Only the second line still waits for a tag.
        Assert.Equal(1, tag.DataTable.Rows.Count)
        Assert.NotEqual(one.OrderItem_Index, tag.DataTable.Rows(0)("OrderItem_Index").ToString)

        Dim item As New tb_OrderItem
        item.searchByOrderItem_Index(one.OrderItem_Index)
        ' The tagged 4 leave the first line's Qty_Bal at 0.
        Assert.Equal(0.0, CDbl(item.DataTable.Rows(0)("Qty_Bal")))

        ' The view filter uses the alias T for the tag table.
        tag.getView_Tag(" AND T.TAG_No = '" & tagNo & "'")
        Assert.Equal(order.Order_Index, tag.DataTable.Rows(0)("Order_Index").ToString)
    End Sub

    <Fact>
    Public Sub PutAway_SetsTheStatusFromWhatIsStored_ThenSaveDataPostsItAsStock()
        ' One line of 10 to put away.
        Dim order = NewOrder(10)
        Dim line = ItemIndexes(order)(0)
        Dim job As New tb_JobOrder With {.JobOrder_Index = "J" & Guid.NewGuid().ToString("N").Substring(0, 12), .JobOrder_No = "JO1",
                                         .JobOrder_Date = New Date(2024, 5, 2), .Order_Index = order.Order_Index}
        ' Reads the order's status again on each call.
        Dim status = Function() Scalar("SELECT Status FROM tb_Order WHERE Order_Index = '" & order.Order_Index & "'")

        ' Builds a put-away row of the given quantity for the line, into location NOLOC. No
        ' location row with that index is seeded in this test.
        Dim put = Function(qty As Double) New tb_OrderItemLocation With {.Order_Index = order.Order_Index, .OrderItem_Index = line, .JobOrder_Index = job.JobOrder_Index,
                                                                         .Sku_Index = "SKU0", .Location_Index = "NOLOC", .Qty = qty, .Total_Qty = qty, .Ratio = 1}
        Dim store As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.ADDNEW)
        ' Storing 4 of the 10 gives the order status "4".
        store.Insert_OrderItemLocation(New List(Of tb_OrderItemLocation) From {put(4)}, job)
        Assert.Equal("4", status())

        ' Storing the remaining 6 brings the order, and its job order, to status "5", and the line
        ' now counts as having stored rows.
        store.Insert_OrderItemLocation(New List(Of tb_OrderItemLocation) From {put(6)}, job)
        Assert.Equal("5", status())
        Assert.Equal("5", Scalar("SELECT Status FROM tb_JobOrder WHERE JobOrder_Index = '" & job.JobOrder_Index & "'"))
        Assert.True(New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH).isItemLocation(line))

        ' Posting moves the order to status "2". The 10 appear in the balance at NOLOC with empty
        ' lot and serial numbers, and two transaction rows are written under the order number, one
        ' for each stored row.
        Call New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.CHECK_BALANCE).SaveData(order.Order_Index)
        Assert.Equal("2", status())
        Assert.Equal("10", Scalar("SELECT SUM(Qty_Bal) FROM tb_LocationBalance WHERE Order_Index = '" & order.Order_Index & "' AND Location_Index = 'NOLOC' AND Lot_No = '' AND Serial_No = ''"))
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM tb_Transaction WHERE Transaction_Id = '" & order.Order_No & "'"))
    End Sub

    <Fact>
    Public Sub PutAway_OnTwoLinesOfOneSku_CountsEachStoredRowOnce()
        ' Two lines of 10 each. Below, both are moved to SKU0 and a real location with no stock is
        ' added, so both lines share a SKU and a location.
        Dim order = NewOrder(10, 10)
        Dim lines = ItemIndexes(order)
        Dim loc = "L" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Dim db As New DBType_SQLServer With {.SetSQLString = "UPDATE tb_OrderItem SET Sku_Index = 'SKU0' WHERE Order_Index = '" & order.Order_Index & "'", .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
        db.EXEC_Command()
        db.SetSQLString = "INSERT INTO ms_Location (Location_Index, Location_Alias, Current_Qty, Current_Weight, Current_Volume) VALUES ('" & loc & "', '" & loc & "', 0, 0, 0)"
        db.EXEC_Command()
        Dim job As New tb_JobOrder With {.JobOrder_Index = "J" & Guid.NewGuid().ToString("N").Substring(0, 12), .JobOrder_No = "JO1",
                                         .JobOrder_Date = New Date(2024, 5, 2), .Order_Index = order.Order_Index}
        Dim put = Function(line As String, qty As Double) New tb_OrderItemLocation With {.Order_Index = order.Order_Index, .OrderItem_Index = line, .JobOrder_Index = job.JobOrder_Index,
                                                                                          .Sku_Index = "SKU0", .Location_Index = loc, .Qty = qty, .Total_Qty = qty, .Ratio = 1}
        Dim status = Function() Scalar("SELECT Status FROM tb_Order WHERE Order_Index = '" & order.Order_Index & "'")

        ' Storing all of the first line puts the order at status "4".
        Call New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.ADDNEW).Insert_OrderItemLocation(New List(Of tb_OrderItemLocation) From {put(lines(0), 10)}, job)
        Assert.Equal("4", status())

        ' Part of the second line is stored and the stored row is then deleted. The status is
        ' still "4", so the first line's stored row is counted once, not once for each line with
        ' the same SKU and location.
        Dim second = put(lines(1), 5)
        Call New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.ADDNEW).Insert_OrderItemLocation(New List(Of tb_OrderItemLocation) From {second}, job)
        Call New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.DELETE).Delete_ItemLocation(second.OrderItemLocation_Index)
        Assert.Equal("4", status())
    End Sub

    <Fact>
    Public Sub AllocateQty_WithAFractionalQtyPerPallet_MakesOnePalletPerStartedShare()
        Dim order = NewOrder(10)
        Dim line = ItemIndexes(order)(0)
        ' 10 at 2.5 per pallet comes to exactly 4 pallets, so 4 allocation rows.
        Call New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.CHECK_BALANCE).insert_temp_Allocate_Qty(line, 10, 2.5)
        Assert.Equal("4", Scalar("SELECT COUNT(*) FROM temp_Allocate_Qty WHERE OrderItem_Index = '" & line & "'"))
    End Sub

    <Fact>
    Public Sub AllocateQty_AnUnevenSplit_GivesTheLastPalletWhatTheOthersLeave()
        Dim order = NewOrder(29)
        Dim line = ItemIndexes(order)(0)
        ' 29 at 4.5 per pallet is about 6.44, so 7 pallets are started.
        Call New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.CHECK_BALANCE).insert_temp_Allocate_Qty(line, 29, 4.5)
        ' 29 over 7 pallets: about 4.14 on each, the last one included.
        Assert.Equal("7", Scalar("SELECT COUNT(*) FROM temp_Allocate_Qty WHERE OrderItem_Index = '" & line & "' AND Qty > 4.1 AND Qty < 4.2"))
    End Sub

    <Fact>
    Public Sub DeleteOrderItem_RemovesTheLineAndItsTags()
        Dim order = NewOrder(3, 1)
        Dim line = ItemIndexes(order)(0)
        ' A single tag on the first line.
        Dim tag As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW) With {.Order_Index = order.Order_Index, .OrderItem_Index = line, .Qty_per_TAG = 3}
        tag.Insert()

        ' Deleting returns True, removes the line and its tag, keeps the second line and leaves
        ' the removed line with no stored rows.
        Assert.True(New OrderTransaction(OrderTransaction.enuOperation_Type.DELETE).Delete_OrderItem(line))

        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_OrderItem WHERE OrderItem_Index = '" & line & "'"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_Tag WHERE OrderItem_Index = '" & line & "'"))
        Assert.Single(ItemIndexes(order))
        Assert.False(New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH).isItemLocation(line))
    End Sub

    ''' <summary>The bonded movement-balance report (frmReportMain_Bond, MOVEMENT_BAL): brought forward before the
    ''' period, in and out within it (its last day included) and the balance at its end, per customer and SKU.</summary>
    <Fact>
    Public Sub BondedMovementBalance_CarriesTheBalanceThroughThePeriod()
        ' A new key that serves as both SKU and customer. Each transaction index adds a digit 1 to
        ' 4 to it.
        Dim t = "T4B" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim db As New DBType_SQLServer
        ' Four movements: 10 in before the period, 4 in during it, 3 out on its last day in the
        ' afternoon and 1 out the day after it ends.
        db.SetSQLString = "INSERT INTO tb_Transaction (Transaction_Index, Sku_Index, Customer_Index, Transation_Date, Qty_In, Qty_Out, Weight_In, Weight_Out) VALUES " &
            "('" & t & "1', '" & t & "', '" & t & "', '2030-02-10', 10, 0, 5, 0), ('" & t & "2', '" & t & "', '" & t & "', '2030-03-05', 4, 0, 2, 0), " &
            "('" & t & "3', '" & t & "', '" & t & "', '2030-03-31 15:00', 0, 3, 0, 1.5), ('" & t & "4', '" & t & "', '" & t & "', '2030-04-01', 0, 1, 0, 0.5)"
        db.EXEC_Command()
        Dim report As New WMS_ZENVERO_Receive.Loading_Report_Bond
        ' The period is given as whole days. The procedure fills the output view that is read
        ' next.
        report.sp_RPT_Bonded_Movement_Bal(New Date(2030, 3, 1), New Date(2030, 3, 31))
        Dim row = report.Report_Movement_Bal_Report("SELECT * FROM VIEW_RPT_Bonded_Movement_Bal_Output WHERE Sku_Index = '" & t & "'").Tables("VIEW_RPT_Bonded_Movement_Bal_Output").Rows(0)
        ' Brought forward 10, in 4 and out 3, so the afternoon movement on the last day is inside
        ' the period. Balance 10 + 4 − 3 = 11 and weight 5 + 2 − 1.5 = 5.5; the movement after the
        ' period is left out.
        Assert.Equal({"10", "4", "3", "11", "5.5"}, {CStr(row("Qty_BF")), CStr(row("Qty_In")), CStr(row("Qty_Out")), CStr(row("Qty_Bal")), CStr(row("Weight_Bal"))})
    End Sub
    ''' <summary>The bonded receipt note (frmDeposit_WMS's print in bonded mode opens frmReportMain_Bond, RECEIVE_NOTE_BOND):
    ''' the order's lines, their invoices and the truck that brought them.</summary>
    <Fact>
    Public Sub BondedReceiptNote_ShowsTheLinesInvoicesAndTruck()
        Dim order = NewOrder(5, 7)
        Dim db As New DBType_SQLServer
        ' Each line's invoice becomes INV- plus its Seq, so INV-1 and INV-2.
        db.SetSQLString = "UPDATE tb_OrderItem SET Invoice_No = 'INV-' + CAST(Seq AS varchar(5)) WHERE Order_Index = '" & order.Order_Index & "'"
        db.EXEC_Command()
        ' A truck record for the order, with the order's index also used as the record's own
        ' index.
        db.SetSQLString = "INSERT INTO tb_OrderTruckIn (status_id, OrderTruckIn_index, Order_Index, Transport_From, Vehicle_No, Driver_Name) VALUES (0, '" & order.Order_Index & "', '" & order.Order_Index & "', 'Port', '70-1', 'Somchai')"
        db.EXEC_Command()
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing, rows As Integer
        Dim screen As New Threading.Thread(Sub()
                                               ' Document_Index is given already wrapped in single
                                               ' quotes.
                                               Using frm As New WMS_ZENVERO_Receive.frmReportMain_Bond With {.Document_Index = "'" & order.Order_Index & "'", .Report_Id = "RECEIVE_NOTE_BOND"}
                                                   frm.Show()
                                                   Dim viewer = DirectCast(frm.Controls.Find("CrystalReportViewer1", True)(0), CrystalDecisions.Windows.Forms.CrystalReportViewer)
                                                   rpt = DirectCast(viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                                                   ' The line count comes from the grid inside the
                                                   ' viewer, one row per order line.
                                                   rows = viewer.Controls.OfType(Of DataGridView).First.Rows.Count
                                               End Using
                                           End Sub) With {.IsBackground = True}
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the report stopped on a message")
        Assert.Equal(2, rows)
        ' The report parameter joins the invoices with commas, in Seq order.
        Assert.Equal("INV-1,INV-2", rpt.DataDefinition.ParameterFields("strInvoice_In").CurrentValue)
        Assert.Equal("Port", rpt.DataDefinition.ParameterFields("strTransport_From").CurrentValue)
        Assert.Equal("Somchai", rpt.DataDefinition.ParameterFields("strDriver_Name").CurrentValue)
    End Sub
    ''' <summary>The receipt note's truck line: a truck with no size shows its number alone, not the size of the truck before it.</summary>
    <Fact>
    Public Sub BondedReceiptNote_TruckLine_ShowsEachTrucksOwnSize()
        Dim ix = "T4V" & Guid.NewGuid().ToString("N").Substring(0, 9)
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO ms_VehicleType (VehicleType_Index, Description) VALUES ('" & ix & "', '6W')"
        db.EXEC_Command()
        ' Two trucks for one key. The first has vehicle type 6W and the second has no type at all.
        db.SetSQLString = "INSERT INTO tb_OrderTruckIn (status_id, OrderTruckIn_index, Order_Index, Vehicle_No, VehicleType_Index) VALUES " &
            "(0, '" & ix & "1', '" & ix & "', '70-1', '" & ix & "'), (0, '" & ix & "2', '" & ix & "', '70-2', NULL)"
        db.EXEC_Command()

        ' The second truck shows only its number, with no size taken from the first truck.
        Assert.Equal("70-1/6W , 70-2", New WMS_ZENVERO_Receive.Loading_Report_Bond().GetVehicle_No_Report("'" & ix & "'", 0))
    End Sub
    <Fact>
    Public Sub ImportOrders_ReadsTheNamedSheetOfAnXlsFile_IntoTheColumnsTheSaveReads()
        Using screen As New WMS_ZENVERO_Receive.frmImport_Order
            ' Reads the "Orders" sheet of the sample workbook in the Data folder next to the test
            ' binaries.
            screen.LoadDataFromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "import_orders.xls"), "Orders")
            ' The DataSource is read late-bound here, so Rows is resolved at run time.
            Dim rows = CType(screen.Controls.Find("grdPreviewData", True)(0), DataGridView).DataSource.Rows
            Assert.Equal(2, rows.Count)
            Assert.Equal("Customer Two", rows(1)("Customer").ToString)
            Assert.Equal("Dock 5", rows(0)("Delivery_Adress").ToString)
            Assert.Equal(3.0, CDbl(rows(0)("Qty")))
        End Using
    End Sub

    ''' <summary>A save that stops at a row with no delivery date, saved again once the date is filled in, adds
    ''' each row's order once.</summary>
    <Fact>
    Public Sub ImportOrders_SavedAgainAfterARowFailed_SavesEachRowOnce()
        Dim mawb = "M" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The thread's culture is kept so the Finally block can restore it for later tests on this
        ' thread.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' as frmMain sets it (the sheet's dates are dd/MM/yyyy)
        Try
            Using frm As New WMS_ZENVERO_Receive.frmImport_Order
                Part031Tests.MessagesClosed(frm, Sub()
                                                     frm.Show()
                                                     frm.LoadDataFromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "import_orders.xls"), "Orders")
                                                     ' The SKU box's Tag is given an index before saving.
                                                     frm.Controls.Find("txtSku_Id", True)(0).Tag = "SKU0"
                                                     Dim rows = CType(CType(frm.Controls.Find("grdPreviewData", True)(0), DataGridView).DataSource, DataTable).Rows
                                                     ' Both rows share a fresh MAWB, so the final count
                                                     ' finds only this test's orders.
                                                     rows(0)("MAWB") = mawb : rows(1)("MAWB") = mawb
                                                     ' The second row has no delivery date, so the first
                                                     ' save stops there.
                                                     rows(1)("Delivery_Date") = DBNull.Value
                                                     CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                                     ' With the date filled in, the second save goes
                                                     ' through the rows again.
                                                     rows(1)("Delivery_Date") = "2024-05-02"
                                                     CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                                 End Sub)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' Two orders: the row saved before the stop is not added a second time.
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM tb_Order WHERE Ref_No2 = '" & mawb & "'"))
    End Sub

    ''' <summary>A receive document type with its item status, named key; with a SKU, also a SKU and its package
    ''' (one piece a package) of that name.</summary>
    Private Shared Sub SeedReceiving(key As String, withSku As Boolean)
        ' The document type's id is the key with a leading '!', under process 1, and it is linked
        ' to its item status for that process.
        Dim statements As New List(Of String) From {
            "INSERT INTO ms_ItemStatus (ItemStatus_Index, ItemStatus_Id, Description, status_id) VALUES ('" & key & "', 'G', 'Good', 0)",
            "INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, ItemStatus_Index, status_id) VALUES ('" & key & "', '!" & key & "', 'Receive', 1, '" & key & "', 0)",
            "INSERT INTO ms_DocumentType_ItemStatus (DocumentType_Index, ItemStatus_Index, Process_Id, status_id) VALUES ('" & key & "', '" & key & "', 1, 0)"}
        If withSku Then
            ' A 1×1×1 item package, a SKU whose id is the key, and a 1:1 ratio between them.
            statements.Add("INSERT INTO ms_Package (Package_Index, Package_Id, Description, isItem_Package, Dimension_Wd, Dimension_Len, Dimension_Hi, status_id) VALUES ('" & key & "', 'P', 'Piece', 1, 1, 1, 1, 0)")
            statements.Add("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index, Item_Package_index, Unit_Weight, Unit_Volume, status_id) VALUES ('" & key & "', '" & key & "', 'Item', '" & key & "', '" & key & "', 1, 1, 0)")
            statements.Add("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & key & "', '" & key & "', '" & key & "', 1, 0)")
        End If
        ' Each statement runs as its own command.
        For Each Statement As String In statements
            Dim db As New DBType_SQLServer With {.SetSQLString = Statement, .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
            db.EXEC_Command()
        Next
    End Sub

    ''' <summary>Types the SKU id on the receiving screen's first line, as a user does, and gives back the line grid.</summary>
    Private Shared Function TypedOnTheFirstLine(frm As Form, sku As String) As DataGridView
        ' Types through the grid's editing control, so the grid's edit handling runs as it does
        ' for a user. DoEvents processes queued messages before the grid is returned.
        Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
        grd.CurrentCell = grd.Rows(0).Cells("col_SKU_Id")
        grd.BeginEdit(True)
        grd.EditingControl.Text = sku
        grd.EndEdit()
        Application.DoEvents()
        Return grd
    End Function

    ''' <summary>Runs the action on its own STA thread: the screen shows its errors in a message box, where a stop
    ''' can't hold the tests.</summary>
    Private Shared Sub OnScreen(action As Action)
        ' The action's exception is rethrown on the test thread once the screen thread has
        ' finished.
        Dim failure As Exception = Nothing
        Dim screen As New Threading.Thread(
            Sub()
                Try
                    action()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub ReceivingForm_FillsALineTypedOnItsNewRow_WithTheLinesOwnPackageCell()
        Dim sku = "T004S" & Guid.NewGuid().ToString("N").Substring(0, 8)
        SeedReceiving(sku, True)
        OnScreen(Sub()
                     ' A new receipt with no order loaded.
                     Using frm As New WMS_ZENVERO_Receive.frmDeposit_WMS(WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.ADDNEW)
                         frm.Show()
                         Dim grd = TypedOnTheFirstLine(frm, sku)
                         ' The typed id fills the line's SKU index and its own package cell, and
                         ' the row has a cell for every column.
                         Assert.Equal(sku, CStr(grd.Rows(0).Cells("col_SKU_Index").Value))
                         Assert.Equal(sku, CStr(grd.Rows(0).Cells("cbo_Receive_Package").Value))
                         Assert.Equal(grd.Columns.Count, grd.Rows(0).Cells.Count)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub ReceivingForm_TheInsertKeysCopy_AddsTheCurrentLineAsANewRow()
        Dim ix = "C" & Guid.NewGuid().ToString("N").Substring(0, 8)
        SeedReceiving(ix, True)
        OnScreen(Sub()
                     Using frm As New WMS_ZENVERO_Receive.frmDeposit_WMS(WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.ADDNEW)
                         frm.Show()
                         Dim grd = TypedOnTheFirstLine(frm, ix)
                         grd.CurrentCell = grd.Rows(0).Cells("col_SKU_Id")
                         ' With -1, RowCopyGrd copies the current line into a new row, so both
                         ' rows carry the same SKU.
                         frm.RowCopyGrd(grd, -1)
                         Assert.Equal({ix, ix}, {0, 1}.Select(Function(i) CStr(grd.Rows(i).Cells("col_SKU_Index").Value)).ToArray)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub ReceivingForm_AReopenedReceipt_KeepsEachLinesOwnWeightAndAmount()
        Dim ix = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The same document-type and item-status seeding as SeedReceiving, without a SKU.
        For Each Statement As String In {"INSERT INTO ms_ItemStatus (ItemStatus_Index, ItemStatus_Id, Description, status_id) VALUES ('" & ix & "', 'G', 'Good', 0)",
                                         "INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, ItemStatus_Index, status_id) VALUES ('" & ix & "', '!" & ix & "', 'Receive', 1, '" & ix & "', 0)",
                                         "INSERT INTO ms_DocumentType_ItemStatus (DocumentType_Index, ItemStatus_Index, Process_Id, status_id) VALUES ('" & ix & "', '" & ix & "', 1, 0)"}
            Dim db As New DBType_SQLServer With {.SetSQLString = Statement, .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
            db.EXEC_Command()
        Next
        Dim order As New tb_Order With {.Order_No = ix, .Order_Date = New Date(2024, 5, 2), .Customer_Index = "0010000000001", .DocumentType_Index = ix}
        ' Weight is quantity times weight per package (10 × 1 = 10, 24 × 2 = 48). Price is
        ' quantity times price per package (10 × 5 = 50, 24 × 7 = 168).
        Dim items As New List(Of tb_OrderItem) From {
            New tb_OrderItem With {.Sku_Index = "SKU0", .Package_Index = "0010000000001", .Qty = 10, .Ratio = 1, .Total_Qty = 10, .Weight_Per_Pck = 1, .Weight = 10, .Price_Per_Pck = 5, .OrderItem_Price = 50, .Seq = 1},
            New tb_OrderItem With {.Sku_Index = "SKU1", .Package_Index = "0010000000001", .Qty = 24, .Ratio = 1, .Total_Qty = 24, .Weight_Per_Pck = 2, .Weight = 48, .Price_Per_Pck = 7, .OrderItem_Price = 168, .Seq = 2}}
        Call New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, order, items, New List(Of tb_PalletType_History)).SaveData()
        OnScreen(Sub()
                     Using frm As New WMS_ZENVERO_Receive.frmDeposit_WMS(WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.UPDATE, order.Order_Index)
                         frm.Show()
                         Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
                         ' Each row shows its own stored weight, and its price with two decimals.
                         Assert.Equal({"10|50.00", "48|168.00"}, {0, 1}.Select(Function(i) grd.Rows(i).Cells("col_Weight").Value & "|" & grd.Rows(i).Cells("col_ItemPrice").Value).ToArray)
                     End Using
                 End Sub)
    End Sub

    ''' <summary>Scanned lines (frmOrderBarcode) come back one per SKU, lot and status with their summed quantity,
    ''' in whatever order they were scanned.</summary>
    <Fact>
    Public Sub ScannedLines_AreSummedOncePerSkuLotAndStatus()
        ' Text columns for SKU, lot and status, and a Double column for the quantity.
        Dim scans As New DataTable
        For Each name As String In {"Sku_Index", "Plot", "Status"}
            scans.Columns.Add(name)
        Next
        scans.Columns.Add("Qty", GetType(Double))
        ' Four scans: S1/L1/G twice (2 and 4), S1/L2/G with 3, and S1/L1/D with 1.
        For Each scan As Object() In {New Object() {"S1", "L1", "G", 2}, New Object() {"S1", "L2", "G", 3}, New Object() {"S1", "L1", "D", 1}, New Object() {"S1", "L1", "G", 4}}
            scans.Rows.Add(scan)
        Next
        Dim result As DataTable = Nothing
        Using frm As New WMS_ZENVERO_Receive.frmOrderBarcode
            Part031Tests.MessagesClosed(frm, Sub()
                                                 frm.Show()
                                                 CType(frm.Controls.Find("grdSku_Detail", True)(0), DataGridView).DataSource = scans
                                                 CType(frm.Controls.Find("btnSelect", True)(0), Button).PerformClick()
                                             End Sub)
            result = frm.DataTable
        End Using
        ' Sorted before comparing, so the order of the result rows does not matter. L1/G sums to 2
        ' + 4 = 6.
        Assert.Equal({"L1|D|1", "L1|G|6", "L2|G|3"}, result.Rows.Cast(Of DataRow).Select(Function(r) r("Plot") & "|" & r("Status") & "|" & r("Qty")).OrderBy(Function(x) x).ToArray)
    End Sub

    ''' <summary>Splitting a line (frmSplitQty_Popup) hands back the split and the rest, which add up to the line's
    ''' weight and volume, fractions kept.</summary>
    <Fact>
    Public Sub SplittingALine_LeavesTheRestOfItsWeightAndVolume()
        Dim rest, split As Double()
        ' A line of 10 with weight 10.5 and volume 2.
        Using frm As New WMS_ZENVERO_Receive.frmSplitQty_Popup With {.intQty = 10, .intWeight = 10.5, .intVolume = 2}
            Part031Tests.MessagesClosed(frm, Sub()
                                                 frm.Show()
                                                 ' Only quantity and weight are typed; the volume is
                                                 ' left to the popup.
                                                 frm.Controls.Find("txtSplitQty", True)(0).Text = "4"
                                                 frm.Controls.Find("txtSplitWeight", True)(0).Text = "2.25"
                                                 CType(frm.Controls.Find("btn_select", True)(0), Button).PerformClick()
                                             End Sub)
            rest = {frm.intQty, frm.intWeight, frm.intVolume}
            split = {frm.intSplit_Qty, frm.intSplit_Weight, frm.intSplit_Volume}
        End Using
        ' The rest is 10 − 4 = 6 and 10.5 − 2.25 = 8.25. Volume is checked only as rest plus split
        ' adding up to 2, since its share is never typed.
        Assert.Equal({6.0, 8.25, 2.0}, {rest(0), rest(1), rest(2) + split(2)})
        Assert.Equal({4.0, 2.25}, {split(0), split(1)})
    End Sub

    ''' <summary>A fractional split quantity leaves the exact rest, so the two lines still add up to the quantity received.</summary>
    <Fact>
    Public Sub SplittingALine_ByAFractionalQuantity_LeavesTheExactRest()
        Using frm As New WMS_ZENVERO_Receive.frmSplitQty_Popup With {.intQty = 10, .intWeight = 10, .intVolume = 2}
            Part031Tests.MessagesClosed(frm, Sub()
                                                 frm.Show()
                                                 ' A split of 2.5 leaves exactly 7.5.
                                                 frm.Controls.Find("txtSplitQty", True)(0).Text = "2.5"
                                                 CType(frm.Controls.Find("btn_select", True)(0), Button).PerformClick()
                                             End Sub)
            Assert.Equal({2.5, 7.5}, {frm.intSplit_Qty, frm.intQty})
        End Using
    End Sub

    <Fact>
    Public Sub ReceivingForm_AReopenedReceipt_ShowsAnUndatedLine_AndTheWeightsAsTheGrossTotal()
        Dim ix = "U" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' No SKU is seeded; the lines use plain SKU0 and SKU1.
        SeedReceiving(ix, False)
        Dim order As New tb_Order With {.Order_No = ix, .Order_Date = New Date(2024, 5, 2), .Customer_Index = "0010000000001", .DocumentType_Index = ix}
        Dim items As New List(Of tb_OrderItem) From {
            New tb_OrderItem With {.Sku_Index = "SKU0", .Package_Index = "0010000000001", .Qty = 10, .Ratio = 1, .Total_Qty = 10, .Weight_Per_Pck = 1, .Weight = 10, .Seq = 1},
            New tb_OrderItem With {.Sku_Index = "SKU1", .Package_Index = "0010000000001", .Qty = 24, .Ratio = 1, .Total_Qty = 24, .Weight_Per_Pck = 2, .Weight = 48, .Seq = 2}}
        Call New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, order, items, New List(Of tb_PalletType_History)).SaveData()
        ' The second line's manufacture and expiry dates are cleared to NULL.
        Dim undate As New DBType_SQLServer With {.SetSQLString = "UPDATE tb_OrderItem SET Mfg_Date = NULL, Exp_date = NULL WHERE Seq = 2 AND Order_Index = '" & order.Order_Index & "'",
                                                 .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
        undate.EXEC_Command()
        OnScreen(Sub()
                     Using frm As New WMS_ZENVERO_Receive.frmDeposit_WMS(WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.UPDATE, order.Order_Index)
                         frm.Show()
                         Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
                         Assert.Equal({"SKU0", "SKU1"}, {0, 1}.Select(Function(i) CStr(grd.Rows(i).Cells("col_SKU_Index").Value)).ToArray)
                         ' The gross total is 10 + 48 = 58, shown with four decimals.
                         Assert.Equal("58.0000", frm.Controls.Find("txtSumGrs_Wt", True)(0).Text)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub ReceiptAgainstAPlan_OffersThePlans_AndTheCustomersConfirmedPurchaseOrderWithItsLines()
        Dim refs As New ms_DocumentType(ms_DocumentType.enuOperation_Type.LOADED)
        ' Process 1 offers exactly these three reference processes, in this order.
        refs.getProcess_Reference(1)
        Assert.Equal(New Integer() {9, 7, 16}, refs.DataTable.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Ref_Process_Id"))).ToArray)

        Dim ix = "P" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Two purchase orders for a new customer, at status 2 and status 1. The first has one line
        ' of 10 with 4 already received.
        For Each Statement As String In {"INSERT INTO tb_PurchaseOrder (PurchaseOrder_Index, PurchaseOrder_No, Customer_Index, Status) VALUES ('" & ix & "1', '" & ix & "-1', '" & ix & "', 2), ('" & ix & "2', '" & ix & "-2', '" & ix & "', 1)",
                                         "INSERT INTO tb_PurchaseOrderItem (PurchaseOrderItem_Index, PurchaseOrder_Index, Sku_Index, Qty, Received_Qty) VALUES ('" & ix & "1', '" & ix & "1', 'SKU0', 10, 4)"}
            Dim db As New DBType_SQLServer With {.SetSQLString = Statement, .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
            db.EXEC_Command()
        Next
        Dim po As New ml_Receive_PO
        ' Only the status-2 order is offered.
        po.getPopUp_POSearch(" AND Customer_Index = '" & ix & "'")
        Assert.Equal({ix & "-1"}, po.DataTable.Rows.Cast(Of DataRow).Select(Function(r) r("PurchaseOrder_No").ToString).ToArray)
        po.GetPOItem(ix & "-1")
        ' The line offers the 10 − 4 = 6 not yet received.
        Assert.Equal(6.0, CDbl(po.DataTable.Rows(0)("Total_Qty")))
    End Sub

    ''' <summary>The tag screens' pick-list of an order's untagged lines (frmOrderTag_Popup) lists, after a search, only
    ''' the lines whose product code, or product name, holds the searched text.</summary>
    <Fact>
    Public Sub OrderTagPopup_ListsOnlyTheLinesMatchingTheSearch()
        Dim ix = "G" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim order = NewOrder(4, 6)
        For Each Statement As String In {"INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('" & ix & "0', '" & ix & "-NUT', 'Nut', 0), ('" & ix & "1', '" & ix & "-BOLT', 'Bolt', 0)",
                                         "UPDATE tb_OrderItem SET Sku_Index = '" & ix & "' + CAST(Seq - 1 AS varchar(1)) WHERE Order_Index = '" & order.Order_Index & "'"}
            Dim db As New DBType_SQLServer With {.SetSQLString = Statement, .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
            db.EXEC_Command()
        Next
        Dim found As New List(Of String)
        Using frm As New WMS_ZENVERO_Receive.frmOrderTag_Popup With {.Order_Index = order.Order_Index}
            Dim grd = CType(frm.Controls.Find("grdPopupList", True)(0), DataGridView)
            Part031Tests.MessagesClosed(frm, Sub()
                                                 frm.Show()
                                                 ' Condition 0 searches the code for BOLT and
                                                 ' condition 1 searches the name for Nut. After each
                                                 ' search the visible codes are joined into one
                                                 ' entry.
                                                 For Each search In {(0, "BOLT"), (1, "Nut")}
                                                     CType(frm.Controls.Find("cboCondition", True)(0), ComboBox).SelectedIndex = search.Item1
                                                     frm.Controls.Find("txtCondition", True)(0).Text = search.Item2
                                                     CType(frm.Controls.Find("btnSearch", True)(0), Button).PerformClick()
                                                     found.Add(String.Join(",", grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ColSku_Id").Value))))
                                                 Next
                                             End Sub)
        End Using
        ' Each search lists exactly one line.
        Assert.Equal({ix & "-BOLT", ix & "-NUT"}, found.ToArray)
    End Sub
End Class
