' Exercises the borrow and return code against a live SQL Server database. Each test inserts its
' own rows under fresh indexes from NewIndex, drives the data layer classes or the forms, and
' reads results back through Scalar. Nothing is deleted, so the random indexes are what keep one
' test's rows apart from another's and from earlier runs. InsertBalance and ConfirmedBorrow are
' shared setup. The tests that show a form run it on an STA thread or through
' Part031Tests.MessagesClosed. The Collection attribute puts the class in xUnit's "Database"
' collection, so it does not run in parallel with other classes of that collection.
Imports WMS_STD_OBVIBEX_BorrowReturn_Datalayer

''' <summary>
''' Part 036 (borrow and return screens): the picking dialog they add stock with, the return
''' quantities their screens book on the borrow lines, the borrow confirmation and their settings dialogs.
''' </summary>
<Collection("Database")>
Public Class Part036Tests

    ''' <summary>
    ''' Builds "R" plus the first 12 hex digits of a GUID, 13 characters in all. The leading letter
    ''' matters because InsertBalance swaps it for "O" to derive an order index.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "R" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Uses a fresh DBType_SQLServer on every call and returns the single value as a string. That
    ''' is why assertions compare against text such as "2" or "0".
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Runs one statement that returns no rows. Every caller splices generated indexes and fixed
    ''' literals straight into the SQL text.
    ''' </summary>
    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ' A balance of the customer's receive order (the balance index with "O" for its first letter) at the location.
    Private Shared Sub InsertBalance(index As String, customer As String, location As String, qty As Double, reserved As Double, weight As Double)
        ' Example: balance "R0123456789ab" gets order "O0123456789ab" with number "ON" + the
        ' balance index and Status 2. This ties the balance to the given customer through its
        ' order.
        Execute("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index, Status) VALUES ('O" & index.Substring(1) & "', 'ON" & index & "', '2024-02-01', '" & customer & "', 2)")
        ' Qty_Recieve_Package, Qty_Bal and Qty_Item_Bal all take qty, Ratio is 1, and reserved
        ' goes into ReserveQty only. So qty 10 with reserved 2 leaves 8 free, which is what the
        ' first picking test expects.
        Execute("INSERT INTO tb_LocationBalance (LocationBalance_Index, Order_Index, Location_Index, Sku_Index, Customer_Index, Package_Index, Item_Package_Index, Tag_No, Lot_No, PLot, ItemStatus_Index, " &
                " Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price, Ratio, Mfg_Date, Exp_Date) " &
                " VALUES ('" & index & "', 'O" & index.Substring(1) & "', '" & location & "', '0010000000007', '" & customer & "', '0010000000002', '0010000000002', 'TAG-" & index & "', 'L1', 'P1', '0010000000001', " &
                qty & ", " & qty & ", " & weight & ", 0, " & qty & ", 0, " & reserved & ", 0, 0, 0, 0, 1, '2024-01-01', '2025-01-01')")
    End Sub

    <Fact>
    Public Sub PickingDialog_ListsTheCustomersFreeStock_AndHandsBackTheTickedShare()
        Dim customer = NewIndex()
        Dim balance = NewIndex()
        InsertBalance(balance, customer, "LOC-A", 10, 2, 20)
        ' A balance of another customer at the same location. The row count of 1 below shows that
        ' the dialog keeps only the given customer's stock.
        InsertBalance(NewIndex(), NewIndex(), "LOC-A", 10, 0, 20)

        Dim dlg As New WMS_STD_OUTB.frmPicking_Reserv("0010000000050") With {.Customer_Index = customer}
        Dim dt = dlg.GetLocationBalance("", "")
        Assert.Equal(1, dt.Rows.Count)
        ' Qty starts at the free quantity, 10 minus the reserved 2, not at Qty_Bal.
        Assert.Equal(8.0, CDbl(dt.Rows(0)("Qty")))

        dt.Rows(0)("chkSelect") = True
        dt.Rows(0)("Qty") = 4
        Dim picked = WMS_STD_OUTB.frmPicking_Reserv.GetPickedRows(dt)
        Assert.Equal(balance, picked.Rows(0)("LocationBalance_Index").ToString)
        ' Weight 20 over quantity 10 is 2 per unit, so ticking 4 gives WeightOut 8.
        Assert.Equal(8.0, CDbl(picked.Rows(0)("WeightOut")))
    End Sub

    <Fact>
    Public Sub PickingDialog_RefusesMoreThanTheFreeStock_AndGivesNothingWhenNoRowIsTicked()
        ' Builds the grid table by hand, with the columns GetPickedRows reads, so no database is
        ' involved.
        Dim dt As New DataTable
        For Each col In {"LocationBalance_Index", "Sku_Id", "Location_Alias"}
            dt.Columns.Add(col, GetType(String))
        Next
        For Each col In {"Qty_Bal", "Qty_Free", "Weight_Bal", "Volume_Bal", "Qty_Item_Bal", "OrderItem_Price_Bal", "Qty"}
            dt.Columns.Add(col, GetType(Double))
        Next
        dt.Columns.Add("chkSelect", GetType(Boolean))
        ' Qty_Free is 8 while the asked Qty is 9, one more than is free.
        dt.Rows.Add("LB1", "SKU1", "A-01", 10, 8, 20, 0, 10, 0, 9, False)
        ' With no row ticked, the result is Nothing rather than an empty table.
        Assert.Null(WMS_STD_OUTB.frmPicking_Reserv.GetPickedRows(dt))

        dt.Rows(0)("chkSelect") = True
        ' Once the row is ticked, asking 9 of 8 free throws. Any exception type passes.
        Assert.ThrowsAny(Of Exception)(Function() WMS_STD_OUTB.frmPicking_Reserv.GetPickedRows(dt))
    End Sub

    <Fact>
    Public Sub ReturnScreens_BookAReturnOnTheBorrowLine_AndTakeItOffWhenTheReturnLineGoes()
        Dim lineIndex = NewIndex()
        Dim header As New tb_Borrow With {.Borrow_No = NewIndex(), .Borrow_Date = New Date(2024, 3, 1), .ExpectedReturn_Date = New Date(2024, 3, 15),
                                          .Customer_Index = "0010000000001", .DocumentType_Index = "0010000000050", .Borrow_Name = "Somchai"}
        Dim line As New tb_BorrowLocation With {.BorrowLocation_Index = lineIndex, .Sku_Index = "0010000000007", .Package_Index = "0010000000002",
                                                .Total_Qty = 10, .Item_Qty = 10, .Status = 1, .MfgDate = New Date(2024, 1, 1), .ExpDate = New Date(2025, 1, 1)}
        ' SaveBorrow returns the new borrow index. A non-empty result shows the header and its
        ' line were written.
        Assert.NotEqual("", New BorrowTransaction().SaveBorrow(header, {line}))

        ' frmBorrowReturn adds a borrow line to the return (Returned), then deletes the return line (Borrow).
        Call New BorrowReturnTransaction().UPDATEBORROW_ALLSTATUS(lineIndex, 4, BorrowReturnTransaction.enuReturn_Borrow.Returned)
        ' Returning 4 of the total 10 leaves 6.
        Assert.Equal(6, New BorrowReturnTransaction().GetRemain_BorrowLocation(lineIndex))
        ' Borrow mode takes the same 4 back off, so the remain returns to the full 10.
        Call New BorrowReturnTransaction().UPDATEBORROW_ALLSTATUS(lineIndex, 4, BorrowReturnTransaction.enuReturn_Borrow.Borrow)
        Assert.Equal(10, New BorrowReturnTransaction().GetRemain_BorrowLocation(lineIndex))
    End Sub

    ''' <summary>A borrow of a whole balance of 5 (its line index in lineIndex), confirmed.</summary>
    Private Shared Function ConfirmedBorrow(ByRef balance As String, ByRef lineIndex As String) As String
        Dim customer = NewIndex()
        balance = NewIndex()
        lineIndex = NewIndex()
        ' ReserveQty equals Qty_Bal (5 of 5), so the whole balance is reserved before
        ' confirmation.
        InsertBalance(balance, customer, "LOC-FROM", 5, 5, 10)
        Dim header As New tb_Borrow With {.Borrow_No = NewIndex(), .Borrow_Date = New Date(2024, 3, 1), .ExpectedReturn_Date = New Date(2024, 3, 15),
                                          .Customer_Index = customer, .DocumentType_Index = "0010000000050", .Borrow_Name = "Somchai"}
        ' Order_Index and Tag_No are derived from the balance exactly as InsertBalance does, so
        ' the line points at that same stock.
        Dim line As New tb_BorrowLocation With {.BorrowLocation_Index = lineIndex, .Sku_Index = "0010000000007", .Package_Index = "0010000000002", .Order_Index = "O" & balance.Substring(1),
                                                .Item_Package_Index = "0010000000002", .Total_Qty = 5, .Item_Qty = 5, .Weight = 10, .Status = 1,
                                                .From_LocationBalance_Index = balance, .From_Location_Index = "LOC-FROM", .To_Location_Index = "LOC-BORROW",
                                                .Old_ItemStatus_Index = "0010000000001", .New_ItemStatus_Index = "0010000000001", .Tag_No = "TAG-" & balance,
                                                .MfgDate = New Date(2024, 1, 1), .ExpDate = New Date(2025, 1, 1)}
        Dim index = New BorrowTransaction().SaveBorrow(header, {line})
        ' Confirm_Transaction is given the index twice: on the object as NewBorrow_Index and in
        ' the header passed in.
        Dim trans As New BorrowTransaction With {.NewBorrow_Index = index}
        trans.Confirm_Transaction(New tb_Borrow With {.Borrow_Index = index, .Borrow_Date = New Date(2024, 3, 1)})
        Return index
    End Function

    <Fact>
    Public Sub BorrowConfirm_MovesTheWholeBalanceToTheBorrowLocation_AndConfirmsTheDocument()
        Dim balance = "", lineIndex = ""
        Dim index = ConfirmedBorrow(balance, lineIndex)

        ' Status 2 marks the confirmed document.
        Assert.Equal("2", Scalar("SELECT Status FROM tb_Borrow WHERE Borrow_Index = '" & index & "'"))
        ' The balance row itself moves to the borrow location rather than being split, because the
        ' line takes all 5.
        Assert.Equal("LOC-BORROW", Scalar("SELECT Location_Index FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
        ' Confirmation releases the reservation of 5 on the moved row.
        Assert.Equal("0", Scalar("SELECT ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
    End Sub

    <Fact>
    Public Sub ReturnScreen_ListsWhatIsStillOutOfAConfirmedBorrow()
        Dim balance = "", lineIndex = ""
        Dim index = ConfirmedBorrow(balance, lineIndex)
        ' Returning 2 of the 5 borrowed should leave 3 still out.
        Call New BorrowReturnTransaction().UPDATEBORROW_ALLSTATUS(lineIndex, 2, BorrowReturnTransaction.enuReturn_Borrow.Returned)

        Dim trans As New BorrowReturnTransaction
        ' GetBorrowLocation fills the object's DataTable property, which the assertions then read.
        trans.GetBorrowLocation(index)
        Assert.Equal(1, trans.DataTable.Rows.Count)
        Assert.Equal(3.0, CDbl(trans.DataTable.Rows(0)("Remain_Qty")))
        Assert.Equal(lineIndex, trans.DataTable.Rows(0)("BorrowLocation_Index").ToString)
    End Sub

    <Fact>
    Public Sub Settings_AColumnTurnedOffIsTheOneTheReturnGridHides_AndNotTheBorrowGrid()
        ' A unique control name, so rows left by earlier runs never match the Select filters.
        Dim column = "Col_" & NewIndex()
        Execute("INSERT INTO config_BorrowReturn (Controls_Name, Description, IsUse) VALUES ('" & column & "', 'Lot', 1)")
        ' The same column goes into both config tables with IsUse 1. Only the return settings are
        ' then changed.
        Execute("INSERT INTO config_Borrow (Controls_Name, Description, IsUse) VALUES ('" & column & "', 'Lot', 1)")

        Dim dlg As New WMS_STD_CONFIGURATION.frmConfigBorrowReturn
        Dim dt = dlg.LoadConfig()
        ' Select hands back the live row, so clearing IsUse here changes the table that SaveConfig
        ' writes.
        dt.Select("Controls_Name = '" & column & "'")(0)("IsUse") = False
        dlg.SaveConfig(dt)

        ' The test expects the return line's getFieldConfig to list the turned-off column exactly
        ' once.
        Assert.Single(New tb_BorrowReturnLocation().getFieldConfig().Select("Controls_Name = '" & column & "'"))
        ' config_Borrow still has IsUse 1 for the column, so the borrow line's list must not
        ' contain it.
        Assert.Empty(New tb_BorrowLocation().getFieldConfig().Select("Controls_Name = '" & column & "'"))
    End Sub

    <Fact>
    Public Sub Screens_OpenWithTheirImages()
        ' Each form is only constructed and disposed. A constructor that fails to load its
        ' resources fails the test.
        Using frm As New WMS_STD_TMM_BorrowReturn.frmBorrowView
            Assert.NotNull(frm)
        End Using
        Using frm As New WMS_STD_TMM_BorrowReturn.frmBorrow
            Assert.NotNull(frm)
        End Using
        Using frm As New WMS_STD_TMM_BorrowReturn.frmBorrowReturnView
            Assert.NotNull(frm)
        End Using
        Using frm As New WMS_STD_TMM_BorrowReturn.frmBorrowReturn
            Assert.NotNull(frm)
        End Using
        Using frm As New WMS_STD_TMM_BorrowReturn.frmBorrow_Popup
            Assert.NotNull(frm)
        End Using
    End Sub
    <Fact>
    Public Sub PickingDialog_Select_ReservesWhatItHandsBack()
        Dim customer = NewIndex()
        Dim balance = NewIndex()
        InsertBalance(balance, customer, "LOC-A", 10, 2, 20)
        Dim picked As DataTable = Nothing
        ' On its own STA thread: an error would show a message box that no one answers.
        Dim screen As New Threading.Thread(
            Sub()
                ' The dialog is created inside the thread so that it belongs to the STA thread
                ' that shows it.
                Using dlg As New WMS_STD_OUTB.frmPicking_Reserv("0019000000013") With {.Customer_Index = customer}
                    ' Showing the dialog fills grdLocationBalance, whose bound DataTable is edited
                    ' directly next.
                    dlg.Show()
                    Dim dt = CType(CType(dlg.Controls.Find("grdLocationBalance", True)(0), DataGridView).DataSource, DataTable)
                    dt.Rows(0)("chkSelect") = True
                    dt.Rows(0)("Qty") = 4
                    ' The click goes through the button's own handler, which is the path that
                    ' writes the reservation.
                    CType(dlg.Controls.Find("btnSelect", True)(0), Button).PerformClick()
                    picked = dlg.objTmpWithDrawItem
                End Using
            End Sub) With {.IsBackground = True}
        ' WinForms controls need a single-threaded apartment, so this must be set before Start.
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        ' IsBackground lets the process end even if the dialog hangs past the 60-second wait.
        Assert.True(screen.Join(60000), "the dialog stopped (an error message?)")

        Assert.Equal(4.0, CDbl(picked.Rows(0)("Qty")))
        ' The existing reservation of 2 plus the 4 picked gives 6.
        Assert.Equal("6", Scalar("SELECT ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
    End Sub

    <Fact>
    Public Sub PickingDialog_ListsTheStockOfTheCustomersReceipts()
        Dim customer = NewIndex(), order = NewIndex(), balance = NewIndex()
        ' This order index starts with "R" and has an "RC" number, and the balance row below has
        ' no Customer_Index. So the customer reaches the dialog only through the order.
        Execute("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index, Status) VALUES ('" & order & "', 'RC" & order & "', '2024-02-01', '" & customer & "', 2)")
        Execute("INSERT INTO tb_LocationBalance (LocationBalance_Index, Order_Index, Location_Index, Sku_Index, Qty_Bal, ReserveQty, Weight_Bal, Volume_Bal) VALUES ('" &
                balance & "', '" & order & "', 'LOC-A', '0010000000007', 7, 0, 0, 0)")

        Dim dlg As New WMS_STD_OUTB.frmPicking_Reserv("0010000000050") With {.Customer_Index = customer}
        Assert.Equal(balance, dlg.GetLocationBalance("", "").Rows(0)("LocationBalance_Index").ToString)
    End Sub

    ''' <summary>
    ''' The return screen with two borrows loaded one after the other: the second shows what remains of it, and after a line's
    ''' quantity is changed, closing unsaved gives back every reservation (quantity, weight, volume, item count, value)
    ''' and every return booked on the borrow lines.
    ''' </summary>
    <Fact>
    Public Sub ReturnScreen_TwoBorrowsLoaded_ALineChanged_ClosingUnsavedGivesAllBack()
        Dim customer = NewIndex(), sku = NewIndex()
        Dim docs As New List(Of String), balances As New List(Of String), lines As New List(Of String)
        ' A new SKU with a ratio of 1 for the package, so the return screen can resolve the item
        ' of each line.
        Execute("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1) VALUES ('" & sku & "', 'SKU-" & sku & "', 'Drill')")
        Execute("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & NewIndex() & "', '" & sku & "', '0010000000002', 1, 0)")
        ' Two borrows of 4 and 3 units, each drawing on its own balance of 10 with nothing
        ' reserved.
        For Each qty In {4, 3}
            Dim doc = NewIndex(), balance = NewIndex(), line = NewIndex()
            Execute("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, Package_Index, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, " &
                    " Qty_Bal_Begin, Weight_Bal_Begin, Volume_Bal_Begin, Qty_Item_Begin, OrderItem_Price_Begin, ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price) " &
                    " VALUES ('" & balance & "', '" & sku & "', '" & customer & "', '0010000000002', 10, 20, 5, 30, 100, 10, 20, 5, 30, 100, 0, 0, 0, 0, 0)")
            ' The borrow is inserted already at Status 2, bypassing confirmation.
            Execute("INSERT INTO tb_Borrow (Borrow_Index, Borrow_No, Borrow_Date, ExpectedReturn_Date, Customer_Index, DocumentType_Index, Status) VALUES ('" & doc & "', 'BN" & doc & "', '2024-03-01', '2024-03-15', '" & customer & "', '0019000000013', 2)")
            ' Weight, volume, item count and price scale with qty as 2x, 0.5x, 3x and 10x. For 4
            ' units that is 8, 2, 12 and 40, all zero returned so far.
            Execute("INSERT INTO tb_BorrowLocation (BorrowLocation_Index, Borrow_Index, Sku_Index, Package_Index, Total_Qty, Return_Qty, Weight, Volume, Item_Qty, Price, Status, To_LocationBalance_Index) " &
                    " VALUES ('" & line & "', '" & doc & "', '" & sku & "', '0010000000002', " & qty & ", 0, " & 2 * qty & ", " & 0.5 * qty & ", " & 3 * qty & ", " & 10 * qty & ", 2, '" & balance & "')")
            docs.Add(doc) : balances.Add(balance) : lines.Add(line)
        Next

        Dim remain As New List(Of String)
        ' Message boxes are closed as a user would (not No): the confirmation of the change and any note on opening.
        Using frm As New WMS_STD_TMM_BorrowReturn.frmBorrowReturn
            Part031Tests.MessagesClosed(frm, Sub()
                                                 frm.Show()
                                                 Dim grid = CType(frm.Controls.Find("grdBorrowReturnLocation", True)(0), DataGridView)
                                                 Dim plan = frm.Controls.Find("txtPlanBorrow_NO", True)(0)
                                                 For Each doc In docs
                                                     ' Both Tag (the borrow index) and Text (its number)
                                                     ' are set before each load.
                                                     plan.Tag = doc : plan.Text = "BN" & doc
                                                     CType(frm.Controls.Find("btnBorrow_Item", True)(0), Button).PerformClick()
                                                 Next
                                                 ' Reads the Remain_Qty of every grid row once both
                                                 ' borrows are loaded.
                                                 remain.AddRange(grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("Col_Remain_Qty").Value)))

                                                 ' The first line goes from 4 to 2.
                                                 grid.CurrentCell = grid.Rows(0).Cells("Col_Move_Total_Qty")
                                                 ' Editing through the editing control and EndEdit
                                                 ' runs the grid's own cell-change handling, as a
                                                 ' user's typing would.
                                                 grid.BeginEdit(True)
                                                 grid.EditingControl.Text = "2"
                                                 grid.EndEdit()
                                                 ' Closes without saving, which must undo everything
                                                 ' the loads and the edit booked.
                                                 frm.Close()
                                             End Sub)
        End Using

        ' Each loaded line shows a remain of 0.
        Assert.Equal({"0", "0"}, remain.ToArray)
        For Each balance In balances
            ' The five reserve columns are joined into one string, so a single read checks that
            ' all are back to zero.
            Assert.Equal("0|0|0|0|0", Scalar("SELECT CAST(ReserveQty AS varchar(20)) + '|' + CAST(ReserveWeight AS varchar(20)) + '|' + CAST(ReserveVolume AS varchar(20)) + '|' + " &
                                             " CAST(ReserveQty_Item AS varchar(20)) + '|' + CAST(ReserveOrderItem_Price AS varchar(20)) FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
        Next
        For Each line In lines
            ' No return may stay booked on either borrow line after the unsaved close.
            Assert.Equal("0", Scalar("SELECT Return_Qty FROM tb_BorrowLocation WHERE BorrowLocation_Index = '" & line & "'"))
        Next
    End Sub
End Class
