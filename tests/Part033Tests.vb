' Tests for the withdrawal part that run against a shared database. Each test inserts its own rows
' through Exec, with keys from NewIndex. It then drives a data-layer class or a screen and reads
' tables or scalar values back to check quantities, statuses and stock balances. Withdrawal builds
' one fixed withdrawal, with live lines of 3 and 4 and a cancelled line of 5, which the print-out
' and tag-out tests share. Some tests point at fixed index values that they do not insert
' themselves. The "Database" collection makes xUnit run this class one at a time with the other
' classes in that collection.
Imports WMS_STD_OUTB_WithDraw_Datalayer

''' <summary>
''' Part 033 (withdrawal screens): the truck that takes a withdrawal out, the withdrawal print-out and
''' the tag-out list that sums a withdrawal per product.
''' </summary>
<Collection("Database")>
Public Class Part033Tests

    ''' <summary>
    ''' Builds "T" plus the first 12 hex digits of a GUID in "N" format (32 digits, no hyphens),
    ''' giving 13 characters. Fresh random keys make it unlikely that rows from separate tests or
    ''' earlier runs clash.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Runs one SQL statement as a non-query on a new DBType_SQLServer and reads no result. Callers
    ''' build the statement by joining values into the SQL text.
    ''' </summary>
    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>A withdrawal of one product picked as 3 + 4 from two balances, and a cancelled line of 5.</summary>
    Private Shared Function Withdrawal(ByRef sku As String) As String
        Dim wth = NewIndex()
        Dim customer = NewIndex()
        ' The product key goes back to the caller through the ByRef parameter, and the withdrawal
        ' key is the return value.
        sku = NewIndex()
        ' The customer and SKU rows come first so the print-out can join the header to its
        ' customer name and the lines to their description. Str1 "Drill" is what the print-out
        ' test expects under Sku_Description.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, Address) VALUES ('" & customer & "', 'C-" & customer & "', 'Siam Trading', '1 Rama IV')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1) VALUES ('" & sku & "', 'SKU-" & sku & "', 'Drill')")
        ' The header has status 1 and is tied to the new customer through Customer_Index.
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, Status) " &
             "VALUES ('" & wth & "', 'WN" & wth & "', '2024-03-01', '" & customer & "', 1)")
        ' Status -1 marks the cancelled line. The tests expect only the two status-1 lines to
        ' count: 3 + 4 = 7 in quantity and, with weight set to twice the quantity, 6 + 8 = 14 in
        ' weight. If the line of 5 were counted, the totals would be 12 and 24.
        For Each line In {New With {.Qty = 3, .Status = 1}, New With {.Qty = 4, .Status = 1}, New With {.Qty = 5, .Status = -1}}
            Dim item = NewIndex()
            ' Each item line gets a matching location line with the same quantity, weight and
            ' status, linked through WithdrawItem_Index. The tag-out list reads the location table
            ' and the print-out reads the item lines, so both tables must agree.
            Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Package_Index, PLot, Qty, Total_Qty, Weight, Volume, Status) " &
                 "VALUES ('" & item & "', '" & wth & "', '" & sku & "', '0010000000002', 'P1', " & line.Qty & ", " & line.Qty & ", " & line.Qty * 2 & ", 0, " & line.Status & ")")
            Exec("INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, WithdrawItem_Index, Sku_Index, Qty, Total_Qty, Weight, Volume, Status) " &
                 "VALUES ('" & NewIndex() & "', '" & wth & "', '" & item & "', '" & sku & "', " & line.Qty & ", " & line.Qty & ", " & line.Qty * 2 & ", 0, " & line.Status & ")")
        Next
        Return wth
    End Function

    <Fact>
    Public Sub TruckOut_IsSavedForTheWithdrawal_AndEditedUnderItsIndex()
        Dim wth = NewIndex()
        Dim truck As New tb_WithDrawTruckOut With {.WithDrawTruckOut_Index = NewIndex(), .WithDraw_Index = wth, .Driver_Name = "Somsak",
                                                  .Vehicle_No = "70-1234", .Time_InGate = "08:00", .Loading_Date = New Date(2024, 3, 1), .Round = "1"}
        ' ADDNEW is expected to keep the index the caller set on the object and to return it from
        ' SaveData.
        Dim index = New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.ADDNEW, truck).SaveData()
        Assert.Equal(truck.WithDrawTruckOut_Index, index)

        truck.Driver_Name = "Somchai"
        ' The same object is saved again in UPDATE mode with only the driver name changed, so the
        ' row under the same index is rewritten.
        Call New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.UPDATE, truck).SaveData()

        ' The NULL operation type is used here only to read. Each get call refills GetDataTable,
        ' and the asserts read it straight after each call.
        Dim reader As New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.NULL)
        reader.getWithDrawTruckOutItem(index)
        Assert.Equal("Somchai", reader.GetDataTable.Rows(0)("Driver_Name").ToString)
        ' Reading by the withdrawal key must find exactly one truck row. This shows that the
        ' UPDATE save did not add a second row.
        reader.getWithDrawTruckOutDetail(wth)
        Assert.Equal(1, reader.GetDataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub PrintOut_HasTheCustomerAndTheLiveLinesOnly()
        Dim sku = ""
        Dim wth = Withdrawal(sku)

        ' Report_JobWithdraw returns a DataSet with "Header" and "ItemDetail" tables. ItemDetail
        ' must hold 2 rows, so the cancelled line of 5 is left out.
        Dim ds = New WMS_STD_OUTB_WithDraw.Loading_Report_Withdraw().Report_JobWithdraw(wth)

        Assert.Equal("Siam Trading", ds.Tables("Header").Rows(0)("Customer_Name").ToString)
        Assert.Equal(2, ds.Tables("ItemDetail").Rows.Count)
        Assert.Equal("Drill", ds.Tables("ItemDetail").Rows(0)("Sku_Description").ToString)
    End Sub

    <Fact>
    Public Sub TagOutList_SumsTheLiveLinesPerProduct()
        Dim sku = ""
        Dim wth = Withdrawal(sku)

        Dim list As New tb_WithdrawItemLocation
        ' selectGroupBy_Sku sums the withdrawal's location lines per product. With one SKU it
        ' yields one row: Total_Qty 3 + 4 = 7 and Weight 6 + 8 = 14, without the status -1 line.
        list.selectGroupBy_Sku(wth)

        Assert.Equal(1, list.GetDataTable.Rows.Count)
        Assert.Equal(7.0, CDbl(list.GetDataTable.Rows(0)("Total_Qty")))
        Assert.Equal(14.0, CDbl(list.GetDataTable.Rows(0)("Weight")))
    End Sub

    <Fact>
    Public Sub Screens_OpenWithTheirImages()
        ' Each screen is built with the constructor argument it needs and disposed by Using. A
        ' non-empty Controls collection shows that construction ran through to adding controls
        ' without throwing.
        For Each frm As Form In New Form() {New WMS_STD_OUTB_WithDraw.frmWithDraw_Barcode(WMS_STD_OUTB_WithDraw.frmWithDraw_Barcode.WithDraw_Mode.PICKING),
                                           New WMS_STD_OUTB_WithDraw.frmWithDraw_BarcodeConfirm,
                                           New WMS_STD_OUTB_WithDraw.frmWithDrawItemGroup_Sku,
                                           New WMS_STD_OUTB_WithDraw.frmWithdrawTruckOut(WMS_STD_OUTB_WithDraw.frmWithdrawTruckOut.enuOperation_Type.ADDNEW),
                                           New WMS_STD_OUTB_WithDraw.frmWithdraw_ItemView(""),
                                           New WMS_STD_OUTB_WithDraw.frmWithdrawAssetItem,
                                           New WMS_STD_OUTB_WithDraw.PopupEnterPassword}
            Using frm
                Assert.NotEmpty(frm.Controls)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub WithdrawFromReservation_IsSavedWithItsLines_AndConfirmingTakesTheStockOut()
        ' The balance holds 10 with 4 already reserved (weight 8). A reserve header and one
        ' reserve-location line of 4 point at that balance.
        Dim balance = NewIndex(), reserve = NewIndex(), reserveNo = "RS" & NewIndex()
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, ReserveQty, ReserveWeight, ReserveVolume) " &
             "VALUES ('" & balance & "', '0010000000007', '0010000000001', 10, 10, 20, 0, 4, 8, 0)")
        Exec("INSERT INTO tb_Reserve (Reserve_Index, Reserve_No, Reserve_Date, Customer_Index, DocumentType_Index, Status) VALUES ('" & reserve & "', '" & reserveNo & "', '2024-03-01', '0010000000001', '0010000000050', 2)")
        Exec("INSERT INTO tb_ReserveLocation (ReserveLocation_Index, Reserve_Index, Sku_Index, LocationBalance_Index, Package_Index, Qty, Total_Qty, Weight, Volume, Status) " &
             "VALUES ('" & NewIndex() & "', '" & reserve & "', '0010000000007', '" & balance & "', '0010000000002', 4, 4, 8, 0, 1)")

        ' The ADDNEW form is given the reserve's index and number through properties.
        ' GetReserveLines turns the reserve into withdrawal lines, and SaveWithdraw saves them
        ' with the given date and returns the new withdrawal key.
        Dim frm As New WMS_STD_OUTB_WithDraw.frmWithdrawAsset(WMS_STD_OUTB_WithDraw.frmWithdrawAsset.enuOperation_Type.ADDNEW) With {.Reserve_Index = reserve, .DocumentPlan_No = reserveNo}
        Dim wth = frm.SaveWithdraw(frm.GetReserveLines(reserve), New Date(2024, 3, 2))

        ' After the save, CHECK_CANCEL on the reserve number must return False.
        Assert.False(New WMS_STD_OUTB_Reserv_Datalayer.ReserveTransaction(WMS_STD_OUTB_Reserv_Datalayer.ReserveTransaction.enuOperation_Type.SEARCH).CHECK_CANCEL(reserveNo))
        ' Withdraw_Confirm must succeed. Afterwards the balance row is read directly: Qty_Bal 10 -
        ' 4 = 6 and ReserveQty 4 - 4 = 0. Confirming takes the reserved 4 out of both stock and
        ' reservation.
        Assert.True(New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.chkBarCode_WithDraw).Withdraw_Confirm(wth))
        Dim db As New DBType_SQLServer
        db.SetSQLString = "SELECT Qty_Bal, ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"
        db.EXEC_DataAdapter()
        Assert.Equal(6.0, CDbl(db.GetDataTable.Rows(0)("Qty_Bal")))
        Assert.Equal(0.0, CDbl(db.GetDataTable.Rows(0)("ReserveQty")))
    End Sub

    <Fact>
    Public Sub WithdrawFromSalesOrder_ReservesWhatItPicks_AndGivesItBackWhenNotSaved()
        ' The balance has 10 in stock and nothing reserved. The sales order has one line of 3 for
        ' the same SKU and package.
        Dim balance = NewIndex(), so = NewIndex(), customer = NewIndex()
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, Package_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, " &
             " ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price) VALUES ('" & balance & "', '0010000000007', '" & customer & "', '0010000000002', 10, 10, 20, 0, 10, 0, 0, 0, 0, 0, 0)")
        Exec("INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, Customer_Index, Status) VALUES ('" & so & "', 'SO" & so & "', '" & customer & "', 1)")
        Exec("INSERT INTO tb_SalesOrderItem (SalesOrderItem_Index, SalesOrder_Index, Sku_Index, Package_Index, Qty, Total_Qty, status) VALUES ('" & NewIndex() & "', '" & so & "', '0010000000007', '0010000000002', 3, 3, 1)")

        Dim frm As New WMS_STD_OUTB_WithDraw.frmWithdrawAsset(WMS_STD_OUTB_WithDraw.frmWithdrawAsset.enuOperation_Type.ADDNEW)
        ' PickSalesOrders reserves stock as soon as it picks, before any save, so ReserveQty moves
        ' from 0 to 3.
        Dim lines = frm.PickSalesOrders(New List(Of String) From {so})
        ' reserved builds a new scalar command each time it is called, so each read runs the query
        ' again after the previous step. The scalar result is compared as text.
        Dim reserved = Function() New DBType_SQLServer With {.SetSQLString = "SELECT ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'", .SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar}
        Dim q = reserved() : q.EXEC_Command()
        Assert.Equal("3", q.GetScalarOutput)

        ' ReleasePicked takes the lines that were picked but never saved and returns their
        ' reservation, bringing ReserveQty back to 0.
        frm.ReleasePicked(lines)
        q = reserved() : q.EXEC_Command()
        Assert.Equal("0", q.GetScalarOutput)
    End Sub

    <Fact>
    Public Sub WithdrawMadeInTheList_ReservesThePickedStock_AndConfirmingTakesItOut()
        Dim balance = NewIndex(), customer = NewIndex()
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, Package_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, " &
             " ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price) VALUES ('" & balance & "', '0010000000007', '" & customer & "', '0010000000002', 10, 10, 20, 0, 10, 0, 0, 0, 0, 0, 0)")
        ' The customer key is new, so row 0 of GetLocationBalance("", "") is taken to be the
        ' balance just inserted. The test ticks chkSelect and sets Qty to 4 in the table itself,
        ' as a user would in the grid.
        Dim picking As New WMS_STD_OUTB.frmPicking_Reserv("") With {.Customer_Index = customer}
        Dim stock = picking.GetLocationBalance("", "")
        stock.Rows(0)("chkSelect") = True
        stock.Rows(0)("Qty") = 4
        Dim frm As New WMS_STD_OUTB_WithDraw.frmWithdrawAsset(WMS_STD_OUTB_WithDraw.frmWithdrawAsset.enuOperation_Type.ADDNEW)
        ' GetPickedRows keeps the ticked rows, and ReservePicked reserves them (ReserveQty 4,
        ' checked below). AddPickedLines, given Nothing as the existing lines, builds the
        ' withdrawal lines from the picked rows.
        Dim picked = WMS_STD_OUTB.frmPicking_Reserv.GetPickedRows(stock)
        WMS_STD_OUTB.frmPicking_Reserv.ReservePicked(picked)
        Dim lines = WMS_STD_OUTB_WithDraw.frmWithdrawAsset.AddPickedLines(Nothing, picked)
        ' Reads one column of the test's balance row as scalar text.
        Dim balanceOf = Function(column As String)
                            Dim db As New DBType_SQLServer With {.SetSQLString = "SELECT " & column & " FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'", .SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar}
                            db.EXEC_Command()
                            Return db.GetScalarOutput
                        End Function
        Assert.Equal("4", balanceOf("ReserveQty"))

        ' Saving and then confirming must take the 4 out: Qty_Bal and Qty_Item_Bal go from 10 to
        ' 6, and ReserveQty and ReserveQty_Item go from 4 to 0.
        Dim wth = frm.SaveWithdraw(lines, New Date(2024, 3, 2))
        Assert.True(New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.chkBarCode_WithDraw).Withdraw_Confirm(wth))
        Assert.Equal("6", balanceOf("Qty_Bal"))
        Assert.Equal("6", balanceOf("Qty_Item_Bal"))
        Assert.Equal("0", balanceOf("ReserveQty"))
        Assert.Equal("0", balanceOf("ReserveQty_Item"))
    End Sub

    <Fact>
    Public Sub WithdrawFromSalesOrder_Saved_BooksTheQuantityOnTheOrderLines_AndTheOrderIsWithdrawn()
        Dim so = NewIndex(), customer = NewIndex()
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, Package_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, " &
             " ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price) VALUES ('" & NewIndex() & "', '0010000000007', '" & customer & "', '0010000000002', 10, 10, 20, 0, 10, 0, 0, 0, 0, 0, 0)")
        ' The sales order is inserted with status 2 and Process_Id 10, and its single line of 3
        ' has status 2.
        Exec("INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, Customer_Index, Status, Process_Id) VALUES ('" & so & "', 'SO" & so & "', '" & customer & "', 2, 10)")
        Exec("INSERT INTO tb_SalesOrderItem (SalesOrderItem_Index, SalesOrder_Index, Sku_Index, Package_Index, Qty, Total_Qty, status) VALUES ('" & NewIndex() & "', '" & so & "', '0010000000007', '0010000000002', 3, 3, 2)")

        Dim frm As New WMS_STD_OUTB_WithDraw.frmWithdrawAsset(WMS_STD_OUTB_WithDraw.frmWithdrawAsset.enuOperation_Type.ADDNEW)
        ' The form's own ArrSalesOrder_Index list holds the order and is also what PickSalesOrders
        ' is given, so picking and saving work from the same list.
        frm.ArrSalesOrder_Index.Add(so)
        frm.SaveWithdraw(frm.PickSalesOrders(frm.ArrSalesOrder_Index), New Date(2024, 3, 2))
        ' After the save the order's status must read 4, and the order must no longer appear in
        ' VIEW_RPT_SOpendingWithdraw.
        Dim db As New DBType_SQLServer With {.SetSQLString = "SELECT Status FROM tb_SalesOrder WHERE SalesOrder_Index = '" & so & "'", .SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar}
        db.EXEC_Command()
        Assert.Equal("4", db.GetScalarOutput)
        ' The same command object is reused with new SQL. Its EXEC type stays Scalar, so COUNT(*)
        ' comes back as text.
        db.SetSQLString = "SELECT COUNT(*) FROM VIEW_RPT_SOpendingWithdraw WHERE SalesOrder_Index = '" & so & "'"
        db.EXEC_Command()
        Assert.Equal("0", db.GetScalarOutput)
    End Sub

    <Fact>
    Public Sub WithdrawEnteredByHand_CarriesAWithdrawProcessDocumentType()
        ' Lines entered by hand carry only Sku_Index and a Double Total_Qty. SaveWithdraw must
        ' accept this minimal shape, and the saved header's document type must have Process_Id 2.
        Dim lines As New DataTable
        lines.Columns.Add("Sku_Index") : lines.Columns.Add("Total_Qty", GetType(Double))
        lines.Rows.Add("0010000000007", 4)
        Dim wth = New WMS_STD_OUTB_WithDraw.frmWithdrawAsset(WMS_STD_OUTB_WithDraw.frmWithdrawAsset.enuOperation_Type.ADDNEW).SaveWithdraw(lines, New Date(2024, 3, 2))
        Dim db As New DBType_SQLServer With {.SetSQLString = "SELECT DT.Process_Id FROM tb_Withdraw W INNER JOIN ms_DocumentType DT ON DT.DocumentType_Index = W.DocumentType_Index " &
                                             "WHERE W.Withdraw_Index = '" & wth & "'", .SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar}
        db.EXEC_Command()
        Assert.Equal("2", db.GetScalarOutput)
    End Sub

    ''' <summary>Checking a withdrawal by barcode: a scan of a barcode two products share, refused because it overfills one of them, counts on neither.</summary>
    <Fact>
    Public Sub BarcodeCheck_ARefusedScanOfASharedBarcode_CountsOnNoLine()
        ' Two products share one barcode through Barcode1. The withdrawal has no header row here,
        ' only two item lines, of 10 and 3, with status 1.
        Dim wth = NewIndex(), barcode = "BC" & NewIndex()
        ' The line of 10 is listed first (its product code sorts first).
        For Each line In {New With {.Sku = NewIndex(), .Id = "A-", .Qty = 10}, New With {.Sku = NewIndex(), .Id = "B-", .Qty = 3}}
            Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Barcode1) VALUES ('" & line.Sku & "', '" & line.Id & line.Sku & "', 'Drill', '" & barcode & "')")
            Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Qty, Total_Qty, Status) VALUES ('" & NewIndex() & "', '" & wth & "', '" & line.Sku & "', " & line.Qty & ", " & line.Qty & ", 1)")
        Next

        Using frm As New WMS_STD_OUTB_WithDraw.frmWithDraw_BarcodeConfirm With {.WithDraw_Index = wth}
            ' Message boxes are closed as a user would.
            Part031Tests.MessagesClosed(frm, Sub()
                                                 frm.Show()
                                                 ' The grid's DataSource table is read after the
                                                 ' scans, so it shows the chkTotal_Qty values the
                                                 ' screen wrote into it.
                                                 Dim lines = CType(CType(frm.Controls.Find("grdWithDrawItem_Barcode", True)(0), DataGridView).DataSource, DataTable)
                                                 Dim scan = frm.Controls.Find("txtBarcode_No", True)(0)
                                                 ' 3 fits both lines; 5 more would overfill the line of 3.
                                                 For Each qty In {"3", "5"}
                                                     frm.Controls.Find("txtQty", True)(0).Text = qty
                                                     scan.Text = barcode
                                                     ' OnKeyDown is protected on Control, so it is called
                                                     ' through reflection with Enter. This runs the
                                                     ' barcode box's KeyDown handling as if the key had
                                                     ' been pressed.
                                                     GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(scan, {New KeyEventArgs(Keys.Enter)})
                                                 Next

                                                 ' The first scan of 3 counts on both lines, giving 3
                                                 ' and 3. The second scan of 5 would make 8 on each
                                                 ' line, which is over the line of 3, so it is
                                                 ' refused. Neither line changes, and the line of 10
                                                 ' stays at 3 rather than 8.
                                                 Assert.Equal({3.0, 3.0}, lines.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("chkTotal_Qty"))).ToArray)
                                             End Sub)
        End Using
    End Sub
End Class
