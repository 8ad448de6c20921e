' Drives the billing data layer end to end against a live SQL Server database. Each test builds
' rows through the data-layer classes (MemoTransaction, InvTransaction, tb_Invoice_Payment,
' svar_ServiceChargeGroup and others) or through raw SQL. It then runs one operation and reads the
' outcome back with a scalar query or the class's DataTable. Keys come from fresh GUID fragments,
' so repeated runs add new rows instead of clashing. All three classes share the Database
' collection, so xUnit runs them one after another rather than in parallel.
Imports BelvaLia_Datalayer

''' <summary>Part 020 (BelvaLia_Datalayer): the billing data layer saves invoices and memos, moves their statuses,
''' keeps service-charge groups unique per customer and reads the module's settings.</summary>
<Collection("Database")>
Public Class Part020Tests

    ''' <summary>
    ''' Runs a statement without choosing an execution type, unlike Scalar, and ignores any result;
    ''' tests use it to seed or alter rows that the data layer under test then reads.
    ''' </summary>
    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Switches the command to scalar mode so that GetScalarOutput hands back the query's single
    ''' value as a string; that is why assertions compare against text such as "1" or "150" rather
    ''' than numbers.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    Private Shared Function NewKey() As String
        ' Twelve hex characters of a new GUID (the "N" format has no dashes), practically unique
        ' per call; callers take its first eight characters to build readable numbers such as
        ' Memo_Id, Invoice_No or Payment_No.
        Return Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>A saved memo (status 3, ready to invoice) with one item.</summary>
    Private Shared Function SaveMemo(ByRef memoItemIndex As String) As String
        ' Builds one header and one item for customer C1 and service charge SC1, with an empty
        ' detail list, and saves them through MemoTransaction in Save mode. The tests use
        ' SaveData's result as the memo key. The item key comes back through the ByRef argument so
        ' a test can query or invoice that exact line.
        Dim header As New tb_MemoHeader
        header.Memo_Index = NewKey()
        header.Memo_Id = "M" & header.Memo_Index.Substring(0, 8)
        header.Memo_Date = Date.Today
        header.Customer_Index = "C1"
        Dim item As New tb_MemoItem
        item.Memo_Index = header.Memo_Index
        item.Memo_Item_Index = NewKey()
        item.ServiceCharge_Index = "SC1"
        item.Amount = 150
        item.start_date = Date.Today
        item.end_date = Date.Today
        Dim saved = New MemoTransaction(MemoTransaction.enuOperation_Type.Save, header, New List(Of tb_MemoItem) From {item}, New List(Of tb_MemoItemDetail)).SaveData()
        memoItemIndex = item.Memo_Item_Index
        Return saved
    End Function

    <Fact>
    Public Sub MemoSave_WritesHeaderAndItems_AsSaved()
        Dim memoItemIndex As String = ""
        Dim memoIndex = SaveMemo(memoItemIndex)
        ' A fresh save leaves the header at status 1, and the stored item keeps the amount of 150
        ' set in SaveMemo.
        Assert.Equal("1", Scalar("SELECT status_id FROM tb_MemoHeader WHERE Memo_Index = '" & memoIndex & "'"))
        Assert.Equal("150", Scalar("SELECT Amount FROM tb_MemoItem WHERE Memo_Item_Index = '" & memoItemIndex & "' AND Memo_Index = '" & memoIndex & "'"))
    End Sub

    <Fact>
    Public Sub MemoStatusUpdate_MovesHeaderItemsAndDetails()
        Dim memoItemIndex As String = ""
        Dim memoIndex = SaveMemo(memoItemIndex)
        ' UDATE_STATUS returns a value that CBool reads as True on success; the two queries after
        ' it check that the header and its items reached the same status, 3.
        Assert.True(CBool(New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE).UDATE_STATUS(memoIndex, MemoTransaction.enuOperation_Type.SEARCH)))
        Assert.Equal("3", Scalar("SELECT status_id FROM tb_MemoHeader WHERE Memo_Index = '" & memoIndex & "'"))
        Assert.Equal("3", Scalar("SELECT status_id FROM tb_MemoItem WHERE Memo_Index = '" & memoIndex & "'"))
    End Sub

    <Fact>
    Public Sub InvoiceAdd_SavesHeaderAndItems_AndMarksTheMemoInvoiced()
        Dim memoItemIndex As String = ""
        Dim memoIndex = SaveMemo(memoItemIndex)
        ' Moves the memo to status 3 first; the invoice save below is expected to advance it to 4
        ' once its only item is billed.
        Call New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE).UDATE_STATUS(memoIndex, 3)

        Dim header As New tb_Invoice
        header.Invoice_Index = NewKey()
        header.Invoice_No = "INV" & header.Invoice_Index.Substring(0, 8)
        header.Invoice_Date = Date.Today
        header.Due_Date = Date.Today.AddDays(30)
        header.FullPaid_Date = header.Due_Date
        header.Start_Date = Date.Today.AddDays(-30)
        header.End_Date = Date.Today
        header.Customer_Index = "C1"
        header.Amount = 150
        Dim item As New tb_InvoiceItem
        item.InvoiceItem_Index = NewKey()
        item.Item_Seq = 1
        item.Amount = 150
        item.Memo_Index = memoIndex
        item.Memo_Item_Index = memoItemIndex
        item.DocumentPlan_Date = Date.Today

        ' In Add mode SaveData stores the header and items and returns the invoice key it actually
        ' used, which differs from the Invoice_Index set above, so every later query must use the
        ' returned key.
        Dim invoiceIndex = New InvTransaction(InvTransaction.enuOperation_Type.Add, header, New List(Of tb_InvoiceItem) From {item}).SaveData()

        Assert.NotEqual(header.Invoice_Index, invoiceIndex)
        ' The Status column holds the integer value of enumObjectStatus.Normal, turned into text
        ' to match the scalar result.
        Assert.Equal(CStr(CInt(enumObjectStatus.Normal)), Scalar("SELECT Status FROM tb_Invoice WHERE Invoice_Index = '" & invoiceIndex & "'"))
        Assert.Equal("1", Scalar("SELECT count(*) FROM tb_InvoiceItem WHERE Invoice_Index = '" & invoiceIndex & "'"))
        ' The memo's only item went into the invoice, so the memo counts as invoiced (4).
        Assert.Equal("4", Scalar("SELECT status_id FROM tb_MemoItem WHERE Memo_Item_Index = '" & memoItemIndex & "'"))
        Assert.Equal("4", Scalar("SELECT status_id FROM tb_MemoHeader WHERE Memo_Index = '" & memoIndex & "'"))
    End Sub

    <Fact>
    Public Sub InvoiceView_ListsTheSavedInvoice_WithItsStatusText_AndStatusFilter()
        Dim header As New tb_Invoice
        header.Invoice_Index = NewKey()
        header.Invoice_No = "INV" & header.Invoice_Index.Substring(0, 8)
        header.Invoice_Date = Date.Today
        header.Due_Date = Date.Today
        header.FullPaid_Date = Date.Today
        header.Start_Date = Date.Today
        header.End_Date = Date.Today
        ' An invoice with no items is enough here, since only the header row is needed for the
        ' view.
        Dim invoiceIndex = New InvTransaction(InvTransaction.enuOperation_Type.Add, header, New List(Of tb_InvoiceItem)).SaveData()

        Dim view As New tb_Invoice
        ' The first argument is appended to the view's WHERE clause, hence its leading AND. The
        ' empty second argument applies no status filter. The row's Description is the status
        ' text, "New" for a just-saved invoice.
        view.getInvoiceView(" AND Invoice_No = '" & header.Invoice_No & "'", "")
        Assert.Equal(1, view.DataTable.Rows.Count)
        Assert.Equal(invoiceIndex, view.DataTable.Rows(0)("Invoice_Index").ToString)
        Assert.Equal("New", view.DataTable.Rows(0)("Description").ToString)
        ' The status filter "2" drops the row because a newly added invoice is not in status 2,
        ' which shows that the second argument narrows the list by status.
        view.getInvoiceView(" AND Invoice_No = '" & header.Invoice_No & "'", "2")
        Assert.Equal(0, view.DataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub Payment_IsSaved_MovesTheInvoiceStatus_AndShowsInThePaymentHistory()
        Dim invoiceIndex = NewKey()
        ' The invoice is inserted directly with Status 2, so the later read can show 4 only if
        ' saving the payment rewrote it.
        Exec("INSERT INTO tb_Invoice (Invoice_Index, Invoice_No, Status) VALUES ('" & invoiceIndex & "', 'INV" & invoiceIndex.Substring(0, 8) & "', 2)")
        Dim payment As New tb_Invoice_Payment
        payment.Payment_Index = NewKey()
        payment.Payment_No = "P" & payment.Payment_Index.Substring(0, 8)
        payment.Payment_Date = Date.Today
        payment.Invoice_Index = invoiceIndex
        payment.Invoice_Date = Date.Today
        payment.Payment_Amount = 40
        payment.Invoice_Amount = 60
        ' status_invoice carries the status the payment save writes onto its invoice; here 40 is
        ' paid against 60, leaving a balance.
        payment.status_invoice = 4
        Call New tb_Invoice_Payment(tb_Invoice_Payment.enuOperation_Type.ADDNEW, payment).SaveData()

        Assert.Equal("4", Scalar("SELECT Status FROM tb_Invoice WHERE Invoice_Index = '" & invoiceIndex & "'"))
        Dim history As New tb_Invoice_Payment
        ' The filter is qualified with VIEW_PaymentHistory, the view this method reads. The one
        ' row found must show the Invoice_No of the invoice inserted above.
        history.getPaymentHistory(" AND VIEW_PaymentHistory.Payment_No = '" & payment.Payment_No & "'")
        Assert.Equal(1, history.DataTable.Rows.Count)
        Assert.Equal("INV" & invoiceIndex.Substring(0, 8), history.DataTable.Rows(0)("Invoice_No").ToString)
    End Sub

    ''' <summary>A service charge added and then edited on the service charge screen is listed among all charges.</summary>
    <Fact>
    Public Sub ServiceCharge_AddedAndEdited_IsListedAmongAllCharges()
        Dim k = NewKey()
        ' The same object is reused for the later Update, so the edit targets the row keyed by k;
        ' the VAT fields are given empty strings rather than left unset.
        Dim charge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.Insert_Master) With {
            .ServiceCharge_Index = k, .ServiceCharge_Id = "S" & k.Substring(0, 8), .Description = "Unloading", .VatType = "", .VatCode = "", .VatGroup = ""}
        charge.Insert_Master()
        Dim all As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.SelectData)
        all.GetAllAsDataTable()
        ' DataTable.Select filters the loaded table in memory, and Assert.Single proves that
        ' exactly one charge carries the new key.
        Assert.Single(all.DataTable.Select("ServiceCharge_Index = '" & k & "'"))

        charge.Description = "Unloading by pallet"
        charge.Update()
        ' The list is reloaded after the edit, since the table loaded before Update still holds
        ' the old description.
        all.GetAllAsDataTable()
        Assert.Equal({"Unloading by pallet"}, all.DataTable.Select("ServiceCharge_Index = '" & k & "'").Select(Function(r) r("Description").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub ServiceChargeGroup_IsExistDesc_FindsOnlyTheSameCustomersLiveGroup()
        Dim description = "G" & NewKey()
        Dim group As New svar_ServiceChargeGroup()
        group.ServiceChargeGroup_Index = NewKey()
        group.ServiceCharge_Index = "SC1"
        group.Customer_Index = "C1"
        group.Description = description
        group.IsActiveGroup = True
        group.Insert()

        Dim check As New svar_ServiceChargeGroup()
        ' isExistDesc matches customer, service charge and description together, so the same
        ' description under customer C2 is not found.
        Assert.True(check.isExistDesc("C1", "SC1", description))
        Assert.False(check.isExistDesc("C2", "SC1", description))
        ' A group set to status_id -1 is no longer live, and isExistDesc then ignores it even
        ' though customer, charge and description still match.
        Exec("UPDATE svar_ServiceChargeGroup SET status_id = -1 WHERE Description = '" & description & "'")
        Assert.False(check.isExistDesc("C1", "SC1", description))
    End Sub

    <Fact>
    Public Sub ServiceChargeGroup_Update_RecordsWhoChangedItAndWhen()
        Dim group As New svar_ServiceChargeGroup()
        group.ServiceChargeGroup_Index = NewKey()
        group.ServiceCharge_Index = "SC1"
        group.Customer_Index = "C1"
        group.Description = "G" & NewKey()
        group.IsActiveGroup = True
        group.Insert()
        ' update_by is cleared after Insert, so the final count can only be 1 if Update itself
        ' wrote WMS_STD_Formula.W_Module.WV_UserName and an update date.
        Exec("UPDATE svar_ServiceChargeGroup SET update_by = NULL WHERE ServiceChargeGroup_Index = '" & group.ServiceChargeGroup_Index & "'")
        group.Description &= " renamed"
        group.Update()
        Assert.Equal("1", Scalar("SELECT count(*) FROM svar_ServiceChargeGroup WHERE ServiceChargeGroup_Index = '" & group.ServiceChargeGroup_Index & "' AND update_by = '" & WMS_STD_Formula.W_Module.WV_UserName & "' AND update_date IS NOT NULL"))
    End Sub

    <Fact>
    Public Sub ConfigInvoice_ReadsTheFlag_AndAnEmptyOrMissingKeyIsOff()
        Dim key = "USE_T_" & NewKey()
        Dim config As New config_Invoice
        ' A key absent from config_Invoice reads as False rather than raising an error.
        Assert.False(config.getConfig_Key_USE(key))
        Exec("INSERT INTO config_Invoice (Config_Key, Config_Value) VALUES ('" & key & "', '')")
        ' A present key with an empty Config_Value also reads as False.
        Assert.False(config.getConfig_Key_USE(key))
        Exec("UPDATE config_Invoice SET Config_Value = 'True' WHERE Config_Key = '" & key & "'")
        Assert.True(config.getConfig_Key_USE(key))
        ' getConfig_Key_DEFUALT returns the stored value as text instead of interpreting it as a
        ' flag.
        Assert.Equal("True", config.getConfig_Key_DEFUALT(key))
    End Sub

    ''' <summary>The storage charge of an invoice's withdrawals, day by day (getReport_StorageCharge_WithDraw runs
    ''' spCalculateRateDaily_WithDraw for each withdrawn item): the customer's rate tier for the quantity, times the
    ''' quantity and the days kept after the free days, never below the tier's minimum.</summary>
    <Fact>
    Public Sub StorageChargeOfWithdrawals_UsesTheRateTierAndTheDaysAfterTheFreeOnes()
        ' The T20W prefix plus six GUID characters serves as the customer key and as the prefix of
        ' every rate and withdrawal row, so this test's report rows can be picked out and deleted.
        Dim t = "T20W" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Two tiers for the customer, both with 5 free days. The first covers 0 to 100 pieces at a
        ' rate of 2 with a minimum of 50. The second starts at 101, with an empty QtyEnd, at a
        ' rate of 1.5 with no minimum.
        Exec("INSERT INTO svar_StorageCharge (StorageCharge_Index, Customer_Index, QtyStart, QtyEnd, Rate, Minimumrate, Unit_Index, FreeDay, status_id) VALUES " &
             "('" & t & "1', '" & t & "', '0', '100', 2, 50, '1', 5, 0), ('" & t & "2', '" & t & "', '101', '', 1.5, 0, '1', 5, 0)")
        ' Three withdrawals: A keeps 20 pieces for 20 days, B keeps 150 pieces for 20 days and C
        ' keeps 1 piece for 6 days, each under its own WithDraw_No.
        Exec("INSERT INTO VIEW_STORAGECHARGE_WITHDRAW (Invoice_Index_StorageCharge, NumDay, WithDraw_Index, Order_date, WithDraw_No, WithDraw_date, Customer_Index, OrderItem_Index, Total_Qty, Weight, Volume) VALUES " &
             "(NULL, 20, '" & t & "A', '2030-03-01', '" & t & "A', '2030-03-21', '" & t & "', 'I1', 20, 2, 1), (NULL, 20, '" & t & "B', '2030-03-01', '" & t & "B', '2030-03-21', '" & t & "', 'I2', 150, 2, 1), " &
             "(NULL, 6, '" & t & "C', '2030-03-15', '" & t & "C', '2030-03-21', '" & t & "', 'I3', 1, 1, 1)")
        Try
            ' An empty filter is passed, so the report processes every row of
            ' VIEW_STORAGECHARGE_WITHDRAW; its results land in tmp_RPT_STORAGECHARGE_WITHDRAW,
            ' where the assertions read them.
            Call New svar_StorageCharge().getReport_StorageCharge_WithDraw("")
            ' A falls in the first tier: 20 days less 5 free gives 15 chargeable days, and 20 x 2
            ' x 15 = 600, above the minimum of 50.
            Assert.Equal("600", Scalar("SELECT RateTotal FROM tmp_RPT_STORAGECHARGE_WITHDRAW WHERE WithDraw_No = '" & t & "A'"))
            ' B's 150 pieces fall in the second tier: 150 x 1.5 x 15 = 3375, and that tier's
            ' minimum of 0 never applies.
            Assert.Equal("3375", Scalar("SELECT RateTotal FROM tmp_RPT_STORAGECHARGE_WITHDRAW WHERE WithDraw_No = '" & t & "B'"))
            ' C gets 6 - 5 = 1 chargeable day, so 1 x 2 x 1 = 2, which is below the first tier's
            ' minimum; 50 is charged instead.
            Assert.Equal("50", Scalar("SELECT RateTotal FROM tmp_RPT_STORAGECHARGE_WITHDRAW WHERE WithDraw_No = '" & t & "C'"))
        Finally
            ' The withdrawal rows are removed even when an assertion fails, so a later unfiltered
            ' report does not process them again; the rate rows stay.
            Exec("DELETE FROM VIEW_STORAGECHARGE_WITHDRAW WHERE Customer_Index = '" & t & "'")
        End Try
    End Sub

    <Fact>
    Public Sub DayEnd_ClosesEachDayWithTheOrderLinesBalance_AndKeepsTheLastDay()
        Dim customer = NewKey()
        ' One order line: 10 pieces in on the 1st under process 1, 4 out on the 2nd under process
        ' 2, and no movement on the 3rd.
        Exec("INSERT INTO tb_Transaction (Transaction_Index, Sku_Index, Order_Index, OrderItem_Index, Customer_Index, Process_Id, Transation_Date, Qty_In, Qty_Out) " &
             "VALUES ('" & NewKey() & "', 'S1', 'O1', 'OI1', '" & customer & "', 1, '2024-03-01', 10, 0), ('" & NewKey() & "', 'S1', 'O1', 'OI1', '" & customer & "', 2, '2024-03-02', 0, 4)")
        Dim day As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Save)

        ' Day-ends run in date order because each day carries forward the balance closed the day
        ' before; the 3rd's balance of 6 can only come from the 2nd's close.
        For Each d In {"2024/03/01", "2024/03/02", "2024/03/03"}
            day.sp_Billing_DayEnd(d, customer)
        Next
        ' UpdateLastReCal records the customer's latest closed balance in svar_LastRecalculate,
        ' which the last query reads back as 6.
        day.UpdateLastReCal(customer)

        Dim where = " FROM svar_DailyBalance WHERE Customer_Index = '" & customer & "' AND add_date = '"
        ' On the 1st, in is 10, out is 0 and the balance is 10; joining the columns with | lets
        ' one scalar query check all three.
        Assert.Equal("10|0|10", Scalar("SELECT CAST(Sum_QtyIn AS varchar(9)) + '|' + CAST(Sum_QtyOut AS varchar(9)) + '|' + CAST(Sum_QtyBal AS varchar(9))" & where & "2024-03-01'"))
        ' On the 2nd, 4 go out and the balance becomes 10 - 4 = 6.
        Assert.Equal("0|4|6", Scalar("SELECT CAST(Sum_QtyIn AS varchar(9)) + '|' + CAST(Sum_QtyOut AS varchar(9)) + '|' + CAST(Sum_QtyBal AS varchar(9))" & where & "2024-03-02'"))
        ' The 3rd has no movement yet still gets a row, with the balance of 6 carried forward and
        ' Num_Day 3.
        Assert.Equal("6|3", Scalar("SELECT CAST(Sum_QtyBal AS varchar(9)) + '|' + CAST(Num_Day AS varchar(9))" & where & "2024-03-03'"))
        Assert.True(day.isExistItemInDaily("2024/03/03", customer))
        Assert.Equal("6", Scalar("SELECT Sum_QtyBal FROM svar_LastRecalculate WHERE Customer_Index = '" & customer & "'"))

        ' NewRecal (frmNewLastRecal) back to the 2nd: the later day goes, the 2nd is the last day again.
        day.SetLastRecal(New Date(2024, 3, 2), customer)
        ' SetLastRecal back to the 2nd removes the day-end rows after that date, so the 3rd is
        ' gone while the 2nd stays.
        Assert.False(day.isExistItemInDaily("2024/03/03", customer))
        Assert.True(day.isExistItemInDaily("2024/03/02", customer))
    End Sub

    <Fact>
    Public Sub MemoSkuLines_ReadWithTheColumnsTheMemoScreenFiltersAndShows()
        Dim key = NewKey()
        ' Flo4 = 7 on the item is the value that comes back as RatePerItem on the detail read
        ' below.
        Dim item As New tb_MemoItem With {.Memo_Index = key, .Memo_Item_Index = NewKey(), .ServiceCharge_Index = "SC1", .Flo4 = 7, .start_date = Date.Today, .end_date = Date.Today}
        Dim detail As New tb_MemoItemDetail With {.Memo_Index = key, .Memo_Item_Index = item.Memo_Item_Index, .ServiceCharge_Index = "SC1", .Process_Id = 1, .DocumentPlan_Index = "D1", .Total_Qty = 3}
        Call New MemoTransaction(MemoTransaction.enuOperation_Type.Save, New tb_MemoHeader With {.Memo_Index = key, .Memo_Date = Date.Today}, New List(Of tb_MemoItem) From {item}, New List(Of tb_MemoItemDetail) From {detail}).SaveData()

        Dim memo As New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE)
        ' This method takes a complete WHERE clause, unlike the AND-prefixed filters the other
        ' readers take.
        memo.GET_MemoItemDetailItem(" Where Memo_Index ='" & key & "' ")
        ' The in-memory filter uses the columns the memo screen filters on, so it fails if the
        ' read does not return DocumentPlan_Index, Process_Id and ServiceCharge_Index; Single also
        ' fails if the detail comes back twice.
        Dim rows = memo.DataTable.Select("DocumentPlan_Index='D1' AND Process_Id =1 AND ServiceCharge_Index ='SC1' ")
        Assert.Equal(7.0, CDbl(rows.Single()("RatePerItem")))
    End Sub

    <Fact>
    Public Sub OtherChargeUpdate_RewritesTheStoredLine()
        Dim line As New tb_InvoiceOtherCharge With {.InvoiceOtherCharge_Index = NewKey(), .Invoice_Index = NewKey(), .Type_Id = "1", .Description = "Forklift",
            .Invoice_Date = Date.Today, .Start_Date = Date.Today, .End_Date = Date.Today, .Transaction_Date = Date.Today, .UnitPrice = 10, .Charge_Value = 3, .Amount = 30}
        ' The stored row starts with the old description and an amount of 30, so the update has
        ' something to rewrite.
        Exec("INSERT INTO tb_InvoiceOtherCharge (InvoiceOtherCharge_Index, Invoice_Index, Description, Amount) VALUES ('" & line.InvoiceOtherCharge_Index & "', '" & line.Invoice_Index & "', 'Forklift', 30)")
        line.Description = "Forklift 2h"
        line.Charge_Value = 5
        line.Amount = 50

        ' SaveData in UPDATE mode returns "OK" once the lines are written; the stored row then
        ' shows the new description and an amount of 50, that is 5 x 10.
        Assert.Equal("OK", New InvOCTransaction(InvOCTransaction.enuOperation_Type.UPDATE, New List(Of tb_InvoiceOtherCharge) From {line}).SaveData())
        Assert.Equal("Forklift 2h", Scalar("SELECT Description FROM tb_InvoiceOtherCharge WHERE InvoiceOtherCharge_Index = '" & line.InvoiceOtherCharge_Index & "'"))
        Assert.Equal(50.0, CDbl(Scalar("SELECT Amount FROM tb_InvoiceOtherCharge WHERE InvoiceOtherCharge_Index = '" & line.InvoiceOtherCharge_Index & "'")))
    End Sub

    <Fact>
    Public Sub MemoItemDetailList_HoldsTheDetailASavedMemoWrote()
        Dim key = NewKey()
        Dim item As New tb_MemoItem With {.Memo_Index = key, .Memo_Item_Index = NewKey(), .ServiceCharge_Index = "SC1", .start_date = Date.Today, .end_date = Date.Today}
        Dim detail As New tb_MemoItemDetail With {.Memo_Index = key, .Memo_Item_Index = item.Memo_Item_Index, .ServiceCharge_Index = "SC1", .Process_Id = 1, .DocumentPlan_Index = "D1", .Total_Qty = 3}
        Call New MemoTransaction(MemoTransaction.enuOperation_Type.Save, New tb_MemoHeader With {.Memo_Index = key, .Memo_Date = Date.Today}, New List(Of tb_MemoItem) From {item}, New List(Of tb_MemoItemDetail) From {detail}).SaveData()
        Dim list As New tb_MemoItemDetail
        ' GetAllAsDataTable loads every detail row, and the memo key narrows the result to the one
        ' row saved above.
        list.GetAllAsDataTable()
        Assert.Single(list.DataTable.Select("Memo_Index = '" & key & "'"))
    End Sub

    <Fact>
    Public Sub InvoiceDelete_ReleasesOnlyItsOwnOrdersUnloadAndStorageCharge()
        Dim k = NewKey(), other = NewKey()
        ' The invoice line has Charge_Status 0 and points through DocumentPlan_Index at order
        ' k&"O"; the packing test instead uses status 2 and a packing key, and the delete releases
        ' only the matching rows.
        Exec("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, DocumentPlan_Index, Charge_Status) VALUES ('" & k & "', '" & k & "', '" & k & "O', 0)")
        ' Two orders marked as charged, one tied to the invoice and one not, each with an order
        ' item at Charge_Status 3 and a daily balance at 1.
        For Each o In {k, other}
            Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Charge_Status) VALUES ('" & o & "I', '" & o & "O', 3)")
            Exec("INSERT INTO svar_DailyBalance (add_date, Order_Index, Charge_Status) VALUES ('2031-01-01', '" & o & "O', 1)")
        Next
        ' Deleting invoice k resets Charge_Status to 0 only on rows tied to its own line; the
        ' other order keeps its 3 and 1.
        Call New tb_Invoice(tb_Invoice.enuOperation_Type.DELETE) With {.Invoice_Index = k}.SaveData()
        Assert.Equal("0", Scalar("SELECT Charge_Status FROM tb_OrderItem WHERE Order_Index = '" & k & "O'"))
        Assert.Equal("0", Scalar("SELECT Charge_Status FROM svar_DailyBalance WHERE Order_Index = '" & k & "O'"))
        Assert.Equal("3", Scalar("SELECT Charge_Status FROM tb_OrderItem WHERE Order_Index = '" & other & "O'"))
        Assert.Equal("1", Scalar("SELECT Charge_Status FROM svar_DailyBalance WHERE Order_Index = '" & other & "O'"))
    End Sub

    <Fact>
    Public Sub InvoiceDelete_ReleasesOnlyItsOwnPackingCharge()
        Dim k = NewKey(), other = NewKey()
        ' Here the line has Charge_Status 2 and its DocumentPlan_Index is the packing key itself.
        Exec("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, DocumentPlan_Index, Charge_Status) VALUES ('" & k & "', '" & k & "', '" & k & "', 2)")
        For Each p In {k, other}
            Exec("INSERT INTO tb_Packing (Packing_Index, Charge_Status) VALUES ('" & p & "', 2)")
        Next
        ' The delete resets only packing k to 0; the other packing keeps its 2.
        Call New tb_Invoice(tb_Invoice.enuOperation_Type.DELETE) With {.Invoice_Index = k}.SaveData()
        Assert.Equal("0", Scalar("SELECT Charge_Status FROM tb_Packing WHERE Packing_Index = '" & k & "'"))
        Assert.Equal("2", Scalar("SELECT Charge_Status FROM tb_Packing WHERE Packing_Index = '" & other & "'"))
    End Sub
End Class

''' <summary>Part 020 billing jobs: an invoice numbered from its document type and read back
''' through VIEW_InvoiceItem, a part payment numbered and left owing, a customer's rate, and a memo's lines.</summary>
<Collection("Database")>
Public Class Part020BillingJobTests

    ''' <summary>
    ''' This class has its own helpers because the ones in Part020Tests are Private.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    Private Shared Function NewKey() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>A saved invoice of document type INV, with no number typed, and one line of 10 x 25.</summary>
    Private Shared Function SaveInvoice() As String
        ' No Invoice_No is set, so the number comes from the document type during SaveData. The
        ' return value is the stored invoice key. Flo5 = 10 is the charge value later read through
        ' VIEW_InvoiceItem.
        Dim header As New tb_Invoice
        header.Invoice_Index = NewKey()
        header.Invoice_Date = Date.Today
        header.Due_Date = Date.Today
        header.FullPaid_Date = Date.Today
        header.Start_Date = Date.Today
        header.End_Date = Date.Today
        header.DocumentType_Index = "0210000000001"
        header.Customer_Index = "C1"
        header.Net_Amt = 250
        Dim item As New tb_InvoiceItem
        item.InvoiceItem_Index = NewKey()
        item.Item_Seq = 1
        item.Qty = 10
        item.UnitPrice = 25
        item.Amount = 250
        item.Flo5 = 10
        item.DocumentPlan_Date = Date.Today
        Return New InvTransaction(InvTransaction.enuOperation_Type.Add, header, New List(Of tb_InvoiceItem) From {item}).SaveData()
    End Function

    <Fact>
    Public Sub InvoiceAdd_NumbersTheInvoiceFromItsDocumentType_AndItsLinesReadBackWithTheirChargeValue()
        Dim invoiceIndex = SaveInvoice()
        Dim invoiceNo = Scalar("SELECT Invoice_No FROM tb_Invoice WHERE Invoice_Index = '" & invoiceIndex & "'")
        ' "INV" plus the year and month as yyMM makes 7 characters; a length of 11 leaves 4 more,
        ' and a second invoice saved the same way must get a different number.
        Assert.StartsWith("INV" & Date.Today.ToString("yyMM"), invoiceNo)
        Assert.Equal(11, invoiceNo.Length)
        Assert.NotEqual(invoiceNo, Scalar("SELECT Invoice_No FROM tb_Invoice WHERE Invoice_Index = '" & SaveInvoice() & "'"))
        ' Charge_Value in VIEW_InvoiceItem is the Flo5 of the saved line.
        Assert.Equal("10", Scalar("SELECT Charge_Value FROM VIEW_InvoiceItem WHERE Invoice_Index = '" & invoiceIndex & "'"))
    End Sub

    <Fact>
    Public Sub PartPayment_IsNumbered_MarksTheInvoicePartlyPaid_AndLeavesTheRestOwing()
        Dim invoiceIndex = SaveInvoice()
        Dim payment As New tb_Invoice_Payment
        payment.Payment_Index = NewKey()
        ' Takes the next PAY number for Payment_No in tb_Invoice_Payment before the payment is
        ' saved.
        payment.Payment_No = New WMS_STD_Formula.Sy_DocumentNumber().getAuto_DocumentNumber("PAY", "Payment_No", "tb_Invoice_Payment")
        payment.Payment_Date = Date.Today
        payment.Invoice_Date = Date.Today
        payment.Invoice_Index = invoiceIndex
        payment.Customer_Index = "C1"
        payment.PaymentType_Index = "1"
        payment.Payment_Amount = 100
        payment.Invoice_Amount = 150
        payment.status_invoice = 4
        Call New tb_Invoice_Payment(tb_Invoice_Payment.enuOperation_Type.I_Insert, payment).SaveData()

        ' After the insert, the generator yields a different number, so saving the payment used up
        ' the number taken above.
        Assert.NotEqual(payment.Payment_No, New WMS_STD_Formula.Sy_DocumentNumber().getAuto_DocumentNumber("PAY", "Payment_No", "tb_Invoice_Payment"))
        Assert.Equal("4", Scalar("SELECT Status FROM tb_Invoice WHERE Invoice_Index = '" & invoiceIndex & "'"))
        ' The pending view shows 150, the payment's Invoice_Amount, not the invoice's Net_Amt of
        ' 250; the summary view shows the 100 paid.
        Assert.Equal("150", Scalar("SELECT Invoice_Amount FROM VIEW_RPT_Pending_Payment WHERE Invoice_Index = '" & invoiceIndex & "'"))
        Assert.Equal("100", Scalar("SELECT Payment_Amount FROM VIEW_RPT_PaymentSummary WHERE Invoice_Index = '" & invoiceIndex & "'"))
    End Sub

    <Fact>
    Public Sub SavedRate_IsListedForItsCustomerAndGroup_WithItsUnit()
        Dim customer = NewKey()
        Dim rate As New svar_Handling
        rate.Handling_Index = NewKey()
        rate.Customer_Index = customer
        rate.ServiceCharge_Index = "SC1"
        rate.ServiceChargeGroup_Index = "G1"
        rate.ServiceFee_Unit_Index = "1"
        rate.Rate = 25
        rate.IsActive = True
        ' SAVEHANDLINGCHARGE takes a list, so several rates can be saved in one call; here there
        ' is one.
        Call New SeviceStorageCharge().SAVEHANDLINGCHARGE(New List(Of svar_Handling) From {rate})

        Dim list As New svar_Handling
        ' The filter combines group, customer and the IsActive flag; UnitType in the result is the
        ' ServiceFee_Unit_Index that was saved.
        list.getServiceHandling(" and ServiceChargeGroup_index = 'G1' and Customer_index = '" & customer & "' and IsActive = 1")
        Assert.Equal(1, list.DataTable.Rows.Count)
        Assert.Equal(25.0, CDbl(list.DataTable.Rows(0)("Rate")))
        Assert.Equal("1", list.DataTable.Rows(0)("UnitType").ToString)
    End Sub

    <Fact>
    Public Sub MemoLines_ReadBackWithTheQuantityRateAndChargeTheyWereSavedWith()
        Dim header As New tb_MemoHeader
        header.Memo_Index = NewKey()
        header.Memo_Id = "M" & header.Memo_Index.Substring(0, 8)
        header.Memo_Date = Date.Today
        header.Customer_Index = "C1"
        Dim item As New tb_MemoItem
        item.Memo_Index = header.Memo_Index
        item.Memo_Item_Index = NewKey()
        item.ServiceCharge_Index = "SC1"
        item.Amount = 50
        item.Flo1 = 4
        item.Flo4 = 12.5
        item.Flo5 = 4
        item.start_date = Date.Today
        item.end_date = Date.Today
        ' Flo1 reads back as Qty, Flo4 as RatePerItem and Flo5 as Charge_Value; 4 x 12.5 = 50
        ' matches both the item's Amount and the memo's Total_Amount.
        Call New MemoTransaction(MemoTransaction.enuOperation_Type.Save, header, New List(Of tb_MemoItem) From {item}, New List(Of tb_MemoItemDetail)).SaveData()

        Dim memo As New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE)
        memo.GET_MemoItem(" WHERE Memo_Index = '" & header.Memo_Index & "'")
        Dim row = memo.DataTable.Rows(0)
        Assert.Equal(4.0, CDbl(row("Qty")))
        Assert.Equal(12.5, CDbl(row("RatePerItem")))
        Assert.Equal(4.0, CDbl(row("Charge_Value")))
        Assert.Equal("50", Scalar("SELECT Total_Amount FROM VIEW_Memo_View WHERE Memo_Index = '" & header.Memo_Index & "'"))
    End Sub
End Class

''' <summary>Part 020 jobs: an invoice's storage charge loads the day-end balance of the stock moved, and its
''' handling lines take a receipt's quantity at the customer's rate.</summary>
<Collection("Database")>
Public Class Part020InvoiceChargeTests

    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_Command()
    End Sub

    ''' <summary>A customer with one receipt (status 2) of 10 pieces of a SKU, received on 2030-05-01 into a location.</summary>
    Private Shared Function Receipt() As String
        Dim k = "4" & Guid.NewGuid().ToString("N").Substring(0, 11)
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('" & k & "C', 'C" & k & "', 'Cust')")
        Exec("INSERT INTO ms_Product (Product_Index, Product_Id) VALUES ('" & k & "P', 'P" & k & "')")
        Exec("INSERT INTO ms_Package (Package_Index, Package_Id, Description) VALUES ('" & k & "K', 'PCS', 'Piece')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Customer_Index, Product_Index, Sku_Id, Package_Index) VALUES ('" & k & "S', '" & k & "C', '" & k & "P', 'S" & k & "', '" & k & "K')")
        ' The order has Status 2 and an order date of 2030-05-01, the same day as its incoming
        ' transaction.
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index, DocumentType_Index, Status) VALUES ('" & k & "O', 'RC" & k & "', '2030-05-01', '" & k & "C', '0019000000001', 2)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Qty, Total_Qty, Weight, Volume, Package_Index) VALUES ('" & k & "I', '" & k & "O', '" & k & "S', 10, 10, 50, 1, '" & k & "K')")
        ' Process 1 moves 10 pieces, weight 50 and volume 1 into location k&"L"; the day-end and
        ' memo tests work from this one transaction.
        Exec("INSERT INTO tb_Transaction (Transaction_Index, Sku_Index, Process_Id, Transation_Date, To_Location_Index, Customer_Index, Order_Index, OrderItem_Index, Qty_In, Weight_In, Volume_In) " &
             "VALUES ('" & k & "T', '" & k & "S', 1, '2030-05-01', '" & k & "L', '" & k & "C', '" & k & "O', '" & k & "I', 10, 50, 1)")
        Return k
    End Function

    <Fact>
    Public Sub StorageCharge_LoadsEachDayEndsBalance_WithItsWeightAndVolumeBroughtForward()
        Dim k = Receipt()
        Dim dayEnd As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Save)
        ' Two day-ends produce two daily rows: the 1st holds the 10 received and the 2nd carries
        ' the balance forward.
        dayEnd.sp_Billing_DayEnd("2030/05/01", k & "C")
        dayEnd.sp_Billing_DayEnd("2030/05/02", k & "C")

        Dim daily As New svar_TransactionLocationBillingDaily
        daily.getDataDailyBalance(" AND svdb.Customer_Index = '" & k & "C'", 0, False, "", False)
        Dim rows = daily.DataTable.Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal(10.0, CDbl(rows(0)("Total_Qty_In")))
        ' Day two has no movement, so its brought-forward weight is the 50 received and all 10
        ' pieces remain chargeable.
        Assert.Equal(50.0, CDbl(rows(1)("Weight_BF")))
        Assert.Equal(10.0, CDbl(rows(1)("Total_Qty_Charge")))
    End Sub

    <Fact>
    Public Sub CrossDockOrderList_FindsTheReceiptOfThePeriod_UnderTheThaiCalendar()
        Dim k = Receipt()
        Call New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Save).sp_Billing_DayEnd("2030/05/01", k & "C")
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' th-TH uses the Thai Buddhist calendar by default, so dates formatted with the current
        ' culture carry a different year; the original culture is restored in Finally so later
        ' tests keep theirs.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("th-TH")
        Try
            Dim orders As New svar_TransactionLocationBillingDaily
            ' From and to are both 2030-05-01, the receipt's day; Single proves the receipt is
            ' listed exactly once.
            orders.getDataStorageChargeOrder_Crossdock(" AND svdb.Customer_Index = '" & k & "C'", New Date(2030, 5, 1), New Date(2030, 5, 1), 1, False)
            Assert.Equal("RC" & k, orders.DataTable.Rows.Cast(Of DataRow).Single()("Order_No").ToString)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub HandlingOfAReceipt_IsItsQuantityAtTheCustomersRate()
        Dim k = Receipt()
        ' Adds a handling service charge, a live group for it, and a rate of 5 for process 1 on
        ' the receipt's document type, marked IsAuto and IsActive.
        Exec("INSERT INTO svar_Service_Charge (ServiceCharge_Index, ServiceCharge_Id, Description, DEFAULT_Process_Id, status_id) VALUES ('" & k & "V', 'HIN', 'Handling-In', '1', 1)")
        Exec("INSERT INTO svar_ServiceChargeGroup (ServiceChargeGroup_Index, ServiceCharge_Index, Customer_Index, Description, status_id, IsActiveGroup) VALUES ('" & k & "G', '" & k & "V', '" & k & "C', 'In', 0, 1)")
        Exec("INSERT INTO svar_Handling (Handling_Index, ServiceCharge_Index, Customer_Index, DocumentType_Index, Process_Id, Rate, Minimumrate, ServiceFee_Unit_Index, ServiceChargeGroup_Index, IsAuto, IsActive, IsOverflow, IsFraction, IsHandlingType) " &
             "VALUES ('" & k & "H', '" & k & "V', '" & k & "C', '0019000000001', 1, 5, 0, '1', '" & k & "G', 1, 1, 0, 0, 0)")

        Dim memo As New MemoTransaction(MemoTransaction.enuOperation_Type.Create)
        ' AutoCreateMEMO returns "PASS" and leaves the created lines in DataTable: 10 pieces x 5 =
        ' 50, referencing the receipt's order number.
        Assert.Equal("PASS", memo.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.Accept, k & "O", MemoTransaction.enuOperation_Process.Order, ""))
        Dim line = memo.DataTable.Rows(0)
        Assert.Equal(10.0, CDbl(line("Total_Qty")))
        Assert.Equal(50.0, CDbl(line("Amount")))
        Assert.Equal("RC" & k, line("DocumentPlan_No").ToString)
    End Sub

    <Fact>
    Public Sub HandlingOfAConfirmedWithdrawal_IsItsQuantityAtTheCustomersRate()
        Dim k = Receipt()
        ' A withdrawal of 6 pieces with Status 2, dated the day after the receipt; its rate of 3
        ' is set for process 2 with no document type.
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, Status) VALUES ('" & k & "W', 'WTH" & k & "', '2030-05-02', '" & k & "C', 2)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty, Weight, Volume) VALUES ('" & k & "X', '" & k & "W', '" & k & "S', 6, 30, 0)")
        Exec("INSERT INTO svar_ServiceChargeGroup (ServiceChargeGroup_Index, ServiceCharge_Index, Customer_Index, Description, status_id, IsActiveGroup) VALUES ('" & k & "G', '" & k & "V', '" & k & "C', 'Out', 0, 1)")
        Exec("INSERT INTO svar_Handling (Handling_Index, ServiceCharge_Index, Customer_Index, DocumentType_Index, Process_Id, Rate, Minimumrate, ServiceFee_Unit_Index, ServiceChargeGroup_Index, IsAuto, IsActive, IsOverflow, IsFraction, IsHandlingType) " &
             "VALUES ('" & k & "H', '" & k & "V', '" & k & "C', '', 2, 3, 0, '1', '" & k & "G', 1, 1, 0, 0, 0)")

        Dim memo As New MemoTransaction(MemoTransaction.enuOperation_Type.Create)
        Assert.Equal("PASS", memo.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.Accept, k & "W", MemoTransaction.enuOperation_Process.WithDraw, ""))
        ' 6 pieces x 3 = 18.
        Assert.Equal(18.0, CDbl(memo.DataTable.Rows(0)("Amount")))
    End Sub

    <Fact>
    Public Sub OverflowOfAReceiptByRT_IsChargedOnTheLargerOfItsTonnesAndItsVolume()
        Dim k = Receipt()
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias) VALUES ('" & k & "L', 'L" & k & "')")
        Exec("INSERT INTO tb_Tag (TAG_Index, TAG_No, Order_Index, TAG_Status) VALUES ('" & k & "T', 'T" & k & "', '" & k & "O', 2)")
        ' The tag's location balance holds 10 pieces with a weight of 2500 and a volume of 1.8.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Tag_No, Sku_Index, Qty_Bal, Weight_Bal, Volume_Bal) VALUES ('" & k & "B', '" & k & "L', 'T" & k & "', '" & k & "S', 10, 2500, 1.8)")
        Exec("INSERT INTO svar_ServiceChargeGroup (ServiceChargeGroup_Index, ServiceCharge_Index, Customer_Index, Description, status_id, IsActiveGroup) VALUES ('" & k & "G', '" & k & "V', '" & k & "C', 'Over', 0, 1)")
        ' This rate is marked IsOverflow and charges 10 per unit.
        Exec("INSERT INTO svar_Handling (Handling_Index, ServiceCharge_Index, Customer_Index, DocumentType_Index, Process_Id, Rate, Minimumrate, ServiceFee_Unit_Index, ServiceChargeGroup_Index, IsAuto, IsActive, IsOverflow, IsFraction, IsHandlingType) " &
             "VALUES ('" & k & "H', '" & k & "V', '" & k & "C', '0019000000001', 1, 10, 0, '4', '" & k & "G', 1, 1, 1, 0, 0)")

        Dim memo As New MemoTransaction(MemoTransaction.enuOperation_Type.Create)
        Assert.Equal("PASS", memo.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.Accept, k & "O", MemoTransaction.enuOperation_Process.Order, ""))
        ' The weight of 2500 read as 2.5 tonnes is larger than the volume of 1.8, so the charge is
        ' 2.5 x 10 = 25.
        Assert.Equal(25.0, CDbl(memo.DataTable.Rows(0)("Amount")))
    End Sub

    ''' <summary>A payment number typed longer than the running numbers (the payment box takes 35 characters) is found as used.</summary>
    <Fact>
    Public Sub PaymentNumberCheck_FindsALongNumberAlreadyUsed()
        ' The stored number is 24 characters, longer than the generated ones; isExitPaymentNo
        ' finds that exact text but not a number that differs only in its last digit.
        Exec("INSERT INTO tb_Invoice_Payment (Payment_Index, Payment_No, status_id) VALUES ('T020PAYL1', 'T020-RECEIPT-2026-000001', 0)")
        Assert.True(New tb_Invoice_Payment().isExitPaymentNo("T020-RECEIPT-2026-000001"))
        Assert.False(New tb_Invoice_Payment().isExitPaymentNo("T020-RECEIPT-2026-000002"))
    End Sub

    <Fact>
    Public Sub ChargeOfAReceiptsDocumentReference_IsItsRate_WhenTheRateIsAboveTheMinimum()
        Dim k = Receipt()
        ' Ref_No1 is filled on the receipt's order, and the rate row names that column in
        ' DocumentRef, with a rate of 80 and a minimum of 30.
        Exec("UPDATE tb_Order SET Ref_No1 = 'INV-" & k & "' WHERE Order_Index = '" & k & "O'")
        Exec("INSERT INTO svar_ServiceChargeGroup (ServiceChargeGroup_Index, ServiceCharge_Index, Customer_Index, Description, status_id, IsActiveGroup) VALUES ('" & k & "G', '" & k & "V', '" & k & "C', 'Doc', 0, 1)")
        Exec("INSERT INTO svar_Handling (Handling_Index, ServiceCharge_Index, Customer_Index, DocumentType_Index, Process_Id, Rate, Minimumrate, ServiceFee_Unit_Index, DocumentRef, ServiceChargeGroup_Index, IsAuto, IsActive, IsOverflow, IsFraction, IsHandlingType) " &
             "VALUES ('" & k & "H', '" & k & "V', '" & k & "C', '0019000000001', 1, 80, 30, '7', 'Ref_No1', '" & k & "G', 1, 1, 0, 0, 0)")

        Dim memo As New MemoTransaction(MemoTransaction.enuOperation_Type.Create)
        Assert.Equal("PASS", memo.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.Accept, k & "O", MemoTransaction.enuOperation_Process.Order, ""))
        Assert.Equal(1, memo.DataTable.Rows.Count)
        ' A single line is created for the reference and charged the rate of 80, because 80 is
        ' above the minimum of 30.
        Assert.Equal(80.0, CDbl(memo.DataTable.Rows(0)("Amount")))
    End Sub

    <Fact>
    Public Sub DraftDebitNoteTotal_AddsTheFlatAmountOfEveryZeroRateCharge()
        ' The invoice index is passed already wrapped in single quotes; the Amount in row 0 totals
        ' that invoice's flat charges at 150.
        Dim rows = New Report_Customize_Invoice().getReport_DraftDebitNote("'" & Part025Tests.InvoiceWithTwoFlatCharges() & "'")
        Assert.Equal(150.0, CDbl(rows.Rows(0)("Amount")))
    End Sub
End Class
