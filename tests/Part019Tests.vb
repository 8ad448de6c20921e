' Database and WinForms tests for the billing module: settings dialogs, memo confirm, invoice
' status and VAT, payments, service charge and group forms, the invoice summary query and the
' daily storage charge. Tests seed rows with Exec, drive a form or a data class, and read results
' back with Scalar. Answered runs a screen action while a timer clicks Yes or OK on open modal
' forms. Screens that finish on a worker are driven through HandedBack, a synchronization context
' whose posted callbacks run only when the test calls RunPosted. StoredTenPieces builds the
' receipt, day-end and rate rows that DailyStorageCharge then calculates over.
Imports BelvaLia
Imports BelvaLia_Datalayer
Imports WMS_STD_CONFIGURATION

''' <summary>Part 019 (BelvaLia): the billing screens' settings dialogs save the module's rows, and an invoice's
''' status reset returns it to the status a newly saved invoice has.</summary>
<Collection("Database")>
Public Class Part019Tests

    ''' <summary>
    ''' Runs a statement for its effect only; nothing is read back.
    ''' </summary>
    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Returns the query's single value as text, so asserts compare strings such as "3" or "1".
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' 12 hex digits from a new GUID. Tests append letters to one key (C, P, K, S and so on) so
    ''' that every row of a scenario shares it and can be found again.
    ''' </summary>
    Private Shared Function NewKey() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>Runs a screen's action with every message box it shows answered Yes / OK.</summary>
    Private Shared Sub Answered(action As Action)
        ' A WinForms Timer ticks on this thread's message loop every 300 ms. It therefore fires
        ' only while the action is pumping messages, as a modal dialog does while it waits.
        Using answer As New Timer With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        ' ToList takes a copy first, because clicking a button can
                                        ' close a form and change OpenForms during the loop. Each
                                        ' modal form must have a Yes or OK button once "&" is
                                        ' stripped; First throws if none matches.
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
                                            box.Controls.OfType(Of Button).First(Function(b) {"Yes", "OK"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                                        Next
                                    End Sub
            answer.Start()
            ' The action runs on the calling thread, so the timer is stopped and disposed as soon
            ' as the action returns.
            action()
        End Using
    End Sub

    <Fact>
    Public Sub ConfigBillingInvoice_SavesAValueTypedInItsGrid()
        Dim key = "A_" & NewKey()
        ' The key is random, so the row is new on each run and starts as 'False'.
        Exec("INSERT INTO config_Invoice (Config_Key, Config_Value) VALUES ('" & key & "', 'False')")
        Answered(Sub()
                     Using dialog As New frmConfigBillingInvoice
                         dialog.Show()
                         Dim grid = CType(dialog.Controls.Find("grdConfig", True)(0), DataGridView)
                         ' The current cell moves to this key's value cell, and BeginEdit opens
                         ' its editing control, so the typed text goes through the grid the way a
                         ' user's would.
                         grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Config_Key").Value.ToString = key).Cells("Config_Value")
                         grid.BeginEdit(True)
                         grid.EditingControl.Text = "True"
                         ' Save is clicked while the cell is still being edited. The assert below
                         ' shows the pending edit still reaches the database.
                         CType(dialog.Controls.Find("btnSave", True)(0), Button).PerformClick()
                     End Using
                 End Sub)
        Assert.True(New config_Invoice().getConfig_Key_USE(key))
    End Sub

    <Fact>
    Public Sub MemoConfirm_MakesTheMemoReadyToInvoice()
        Dim memo = NewKey()
        Dim item As New tb_MemoItem With {.Memo_Index = memo, .Memo_Item_Index = NewKey(), .ServiceCharge_Index = "SC1", .Amount = 50, .start_date = Date.Today, .end_date = Date.Today}
        ' SaveData's return value replaces memo, so the later query uses whatever index the save
        ' kept.
        memo = New MemoTransaction(MemoTransaction.enuOperation_Type.Save, New tb_MemoHeader With {.Memo_Index = memo, .Memo_Id = "M" & memo.Substring(0, 8), .Memo_Date = Date.Today, .Customer_Index = "C1"},
                                   New List(Of tb_MemoItem) From {item}, New List(Of tb_MemoItemDetail)).SaveData()
        Answered(Sub()
                     ' SaveType and Memo_Index are set in the initializer, before Show, so they
                     ' are in place when the form loads. The confirm must leave status_id 3 on the
                     ' header.
                     Using frm As New frmMemoMain With {.SaveType = 1, .Memo_Index = memo}
                         frm.Show()
                         CType(frm.Controls.Find("btnConfrim", True)(0), Button).PerformClick()
                     End Using
                 End Sub)
        Assert.Equal("3", Scalar("SELECT status_id FROM tb_MemoHeader WHERE Memo_Index = '" & memo & "'"))
    End Sub

    <Fact>
    Public Sub ConfigBillingInvoice_SavesTheEditedValue_WhichConfigInvoiceThenReads()
        Dim key = "USE_T_" & NewKey()
        Exec("INSERT INTO config_Invoice (Config_Key, Config_Value) VALUES ('" & key & "', 'False')")
        Exec("INSERT INTO config_Invoice (Config_Key, Config_Value) VALUES ('" & key & "_kept', 'False')")
        Using dialog As New frmConfigBillingInvoice
            ' LoadConfig and SaveConfig are called without showing the dialog. Only the edited row
            ' may change; the "_kept" row must still read False afterwards.
            Dim rows = dialog.LoadConfig()
            rows.Select("Config_Key = '" & key & "'")(0)("Config_Value") = "True"
            dialog.SaveConfig(rows)
        End Using
        Assert.True(New config_Invoice().getConfig_Key_USE(key))
        Assert.False(New config_Invoice().getConfig_Key_USE(key & "_kept"))
    End Sub

    <Fact>
    Public Sub ConfigBillingMemo_EditsOnlyTheMemoScreensRows()
        Dim control = "txt_" & NewKey()
        ' The same control_txt is stored for frmMemoMain and frmInvoice. The Single assert proves
        ' LoadCaptions returns only the memo screen's row, and the frmInvoice row keeping 'en'
        ' proves SaveConfig leaves it alone.
        Exec("INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name) VALUES ('" & control & "', 'th', 'en', 'frmMemoMain')")
        Exec("INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name) VALUES ('" & control & "', 'th', 'en', 'frmInvoice')")
        ' A grid column row for frmMemoView. Its IsUse is turned off below and read back through
        ' CBool.
        Exec("INSERT INTO config_DataGridColumn (Form_Name, DataGrid_Name, Column_Name, Column_Text_Th, Column_Text_Eng, IsUse, Seq) VALUES ('frmMemoView', 'grdMemoItem', '" & control & "', 'a', 'A', 1, 0)")
        Using dialog As New frmConfigBillingMemo
            Dim captions = dialog.LoadCaptions()
            Dim columns = dialog.LoadColumns()
            Dim caption = captions.Select("control_txt = '" & control & "'")
            Assert.Single(caption)
            caption(0)("control_name_eng") = "Memo No."
            columns.Select("Column_Name = '" & control & "'")(0)("IsUse") = False
            dialog.SaveConfig(captions, columns)
        End Using
        Assert.Equal("Memo No.", Scalar("SELECT control_name_eng FROM config_txtField WHERE control_txt = '" & control & "' AND field_name = 'frmMemoMain'"))
        Assert.Equal("en", Scalar("SELECT control_name_eng FROM config_txtField WHERE control_txt = '" & control & "' AND field_name = 'frmInvoice'"))
        Assert.False(CBool(Scalar("SELECT IsUse FROM config_DataGridColumn WHERE Column_Name = '" & control & "'")))
    End Sub

    <Fact>
    Public Sub InvoiceResetStatus_ReturnsABilledInvoiceToTheStatusOfANewOne()
        Dim header As New tb_Invoice
        header.Invoice_Index = NewKey()
        header.Invoice_No = "INV" & header.Invoice_Index.Substring(0, 8)
        header.Invoice_Date = Date.Today
        header.Due_Date = Date.Today
        header.FullPaid_Date = Date.Today
        header.Start_Date = Date.Today
        header.End_Date = Date.Today
        ' Saved through InvTransaction's Add, so newStatus is whatever status a new invoice gets
        ' rather than a hard-coded value.
        Dim invoiceIndex = New InvTransaction(InvTransaction.enuOperation_Type.Add, header, New List(Of tb_InvoiceItem)).SaveData()
        Dim newStatus = Scalar("SELECT Status FROM tb_Invoice WHERE Invoice_Index = '" & invoiceIndex & "'")
        ' The enum is cast to its integer for the SQL text.
        Exec("UPDATE tb_Invoice SET Status = " & CInt(frmInvoice.InvStatus.Billed) & " WHERE Invoice_Index = '" & invoiceIndex & "'")

        ' frmInvoice's reset-status button: a billed invoice goes back to Planing.
        Dim reset As New tb_Invoice(tb_Invoice.enuOperation_Type.ResetStatus, invoiceIndex, frmInvoice.InvStatus.Planing)
        ' After the reset, the status must equal the one read straight after the add.
        reset.SaveData()

        Assert.Equal(newStatus, Scalar("SELECT Status FROM tb_Invoice WHERE Invoice_Index = '" & invoiceIndex & "'"))
    End Sub

    <Fact>
    Public Sub PaymentView_ShowsWhatWasLeftAfterThatPayment()
        Dim invoice = NewKey()
        ' Net 300 paid in two payments: 100 leaving 200, then 200 leaving 0. Each payment row's
        ' Invoice_Amount holds what was left after it.
        Exec("INSERT INTO tb_Invoice (Invoice_Index, Invoice_No, Invoice_Date, Net_Amt, Status) VALUES ('" & invoice & "', 'T019P', '2026-12-01', 300, 3)")
        Exec("INSERT INTO tb_Invoice_Payment (Payment_Index, Payment_No, Payment_Date, Invoice_Index, Invoice_Date, Payment_Amount, Invoice_Amount, status_id) VALUES ('" & invoice & "1', 'T019P1', '2026-12-01', '" & invoice & "', '2026-12-01', 100, 200, 0), ('" & invoice & "2', 'T019P2', '2026-12-02', '" & invoice & "', '2026-12-01', 200, 0, 0)")
        ' The thread culture is captured before the form opens and restored after, so any culture
        ' the form sets does not carry into later tests on this thread.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Opening the first payment must show the 200 left after it, not the latest balance of 0.
        Using frm As New frmPayment With {.SaveType = 1, .Payment_index = invoice & "1"}
            frm.Show()
            Assert.Equal(200.0, CDbl(frm.Controls.Find("txtInvoice_Amount", True)(0).Text))
        End Using
        Threading.Thread.CurrentThread.CurrentCulture = culture
    End Sub

    ''' <summary>A customer (k &amp; "C") who received 10 pieces of a SKU packed in a "Box" on 2030-06-01, with the days
    ''' closed to 2030-06-02, and a daily storage service (k &amp; "V") whose group k &amp; "G" has the given rate set.</summary>
    Private Shared Sub StoredTenPieces(k As String, rateSetColumns As String, rateSetValues As String)
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('" & k & "C', 'C" & k & "', 'Cust')")
        Exec("INSERT INTO ms_Product (Product_Index, Product_Id) VALUES ('" & k & "P', 'P" & k & "')")
        Exec("INSERT INTO ms_Package (Package_Index, Package_Id, Description) VALUES ('" & k & "K', 'BOX', 'Box')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Customer_Index, Product_Index, Sku_Id, Package_Index) VALUES ('" & k & "S', '" & k & "C', '" & k & "P', 'S" & k & "', '" & k & "K')")
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index, DocumentType_Index, Status) VALUES ('" & k & "O', 'RC" & k & "', '2030-06-01', '" & k & "C', '0019000000001', 2)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Qty, Total_Qty, Weight, Volume, Package_Index) VALUES ('" & k & "I', '" & k & "O', '" & k & "S', 10, 10, 50, 1, '" & k & "K')")
        Exec("INSERT INTO tb_Transaction (Transaction_Index, Sku_Index, Process_Id, Transation_Date, To_Location_Index, Customer_Index, Order_Index, OrderItem_Index, Qty_In, Weight_In, Volume_In) " &
             "VALUES ('" & k & "T', '" & k & "S', 1, '2030-06-01', '" & k & "L', '" & k & "C', '" & k & "O', '" & k & "I', 10, 50, 1)")
        Dim dayEnd As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Save)
        ' Day-end runs once per day, in date order, over the same two days that DailyStorageCharge
        ' calculates.
        dayEnd.sp_Billing_DayEnd("2030/06/01", k & "C")
        dayEnd.sp_Billing_DayEnd("2030/06/02", k & "C")
        Exec("INSERT INTO svar_Service_Charge (ServiceCharge_Index, ServiceCharge_Id, Description, DEFAULT_Process_Id, status_id) VALUES ('" & k & "V', 'STO', 'Storage', '21', 0)")
        Exec("INSERT INTO svar_ServiceChargeGroup (ServiceChargeGroup_Index, ServiceCharge_Index, Customer_Index, Description, status_id, IsActiveGroup) VALUES ('" & k & "G', '" & k & "V', '" & k & "C', 'Storage', 0, 1)")
        ' Fixed columns include a quantity band of '0' to '0', Flo5 1 and FreeDay 0. The caller's
        ' column list and value list must name the remaining columns in the same order, each
        ' starting after a comma.
        Exec("INSERT INTO svar_StorageCharge (StorageCharge_Index, Customer_Index, Str2, ServiceCharge_Index, QtyStart, QtyEnd, Flo1, Flo2, Flo3, Flo5, FreeDay, Str1, Str3, Str5, Str7, status_id, " & rateSetColumns & ") " &
             "VALUES ('" & k & "R', '" & k & "C', '" & k & "G', '" & k & "V', '0', '0', 0, 0, 0, 1, 0, '1', '1', '1', '1', 0, " & rateSetValues & ")")
    End Sub

    ''' <summary>
    ''' Post only queues the callback, so nothing handed back runs until RunPosted is called on the
    ''' test's thread. Send is not overridden and keeps SynchronizationContext's behaviour.
    ''' Part018Tests uses it too.
    ''' </summary>
    Friend NotInheritable Class HandedBack
        Inherits Threading.SynchronizationContext
        Private ReadOnly posted As New Collections.Concurrent.ConcurrentQueue(Of Action)
        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            posted.Enqueue(Sub() d(state))
        End Sub
        Public Sub RunPosted()
            Dim run As Action = Nothing
            ' Drains everything queued, including callbacks posted while earlier ones run. The
            ' concurrent queue lets a worker thread post while this thread dequeues.
            While posted.TryDequeue(run)
                run()
            End While
        End Sub
    End Class

    ''' <summary>frmStorageChargeDaily_Calculate for k's customer and group over 2030-06-01 to 02: Load (F2), then Calculate
    ''' (F5); returns the storage charge and the summary the screen shows.</summary>
    Private Shared Function DailyStorageCharge(k As String) As Double()
        Dim shown As Double() = Nothing
        ' The screen's worker hands its completion back through the context of the thread that started it; this
        ' one runs what it is handed on this thread, between the DoEvents below.
        Dim previous = Threading.SynchronizationContext.Current
        Dim handedBack As New HandedBack
        Try
            Answered(Sub()
                         Using frm As New frmStorageChargeDaily_Calculate With {.Customer_Index = k & "C"}
                             frm.Show()
                             CType(frm.Controls.Find("dtpBegindate", True)(0), DateTimePicker).Value = New Date(2030, 6, 1)
                             CType(frm.Controls.Find("dtpEndDate", True)(0), DateTimePicker).Value = New Date(2030, 6, 2)
                             CType(frm.Controls.Find("cboServiceCharge", True)(0), ComboBox).SelectedValue = k & "V"
                             CType(frm.Controls.Find("cboServiceChargeGroup", True)(0), ComboBox).SelectedValue = k & "G"
                             Dim load = CType(frm.Controls.Find("btnLoadTransaction", True)(0), Button)
                             ' Installed just before the click, so a worker started by the Load
                             ' button finds this context and posts its completion here.
                             Threading.SynchronizationContext.SetSynchronizationContext(handedBack)
                             load.PerformClick()
                             ' The Enabled button is taken as the end of the load, with a
                             ' 60-second cap. Each pass runs what was handed back and pumps
                             ' messages so the form can update.
                             Dim until = Date.Now.AddSeconds(60)
                             Do Until load.Enabled OrElse Date.Now > until
                                 handedBack.RunPosted()
                                 Application.DoEvents()
                             Loop
                             CType(frm.Controls.Find("btnCalculateRate", True)(0), Button).PerformClick()
                             ' Both totals are read as text and parsed with CDbl under the
                             ' thread's current culture.
                             shown = {CDbl(frm.Controls.Find("txtStorage_Charge", True)(0).Text), CDbl(frm.Controls.Find("txtSummaryCharge", True)(0).Text)}
                         End Using
                     End Sub)
        Finally
            ' Restored in Finally, so a failing screen does not leave HandedBack as the context
            ' for later tests on this thread.
            Threading.SynchronizationContext.SetSynchronizationContext(previous)
        End Try
        Return shown
    End Function

    ''' <summary>A fixed-rental group (Str4 2, rental 1000) whose rate set has a minimum of 150 bills the rental alone.</summary>
    <Fact>
    Public Sub DailyStorageCharge_FixedRentalGroup_BillsTheRentalWithoutTheStorageMinimum()
        Dim k = "7" & NewKey().Substring(0, 11)
        ' The rate is 2 with a minimum of 150. With Str4 '2' and Flo4 1000, storage must come to 0
        ' and the summary to 1000.
        StoredTenPieces(k, "Str4, Unit_Index, ServiceFee_Unit_Index, Rate, Minimumrate, Flo4", "'2', '1', '1', 2, 150, 1000")
        Assert.Equal({0.0, 1000.0}, DailyStorageCharge(k))
    End Sub

    ''' <summary>Priced per package (unit -11) at 2 a piece: the Box is held in two ratios (1 and 2), so each day has two
    ''' lines of 10 and 20 pieces, 30 a day, and the two days cost 120.</summary>
    <Fact>
    Public Sub DailyStorageCharge_PerPackage_PricesEachLineOnce()
        Dim k = "7" & NewKey().Substring(0, 11)
        ' Unit −11 in both unit columns, with Str8 'PACKAGE' and Str9 'Box' naming the package the
        ' rate applies to. Flo4 is 0, so no rental is added to the summary.
        StoredTenPieces(k, "Str4, Unit_Index, ServiceFee_Unit_Index, Rate, Minimumrate, Flo4, Str8, Str9", "'0', '-11', '-11', 2, 0, 0, 'PACKAGE', 'Box'")
        ' Worked: 10 + 20 = 30 pieces a day, so the two days hold 60 pieces, and 60 × 2 = 120. The
        ' summary equals the storage charge.
        Exec("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & k & "1', '" & k & "S', '" & k & "K', 1, 0), ('" & k & "2', '" & k & "S', '" & k & "K', 2, 0)")
        Assert.Equal({120.0, 120.0}, DailyStorageCharge(k))
    End Sub

    <Fact>
    Public Sub ServiceRate_ProductConditionList_OffersTheFourTypesItsAddButtonOpens()
        Using screen As New frmServiceCharge_Config
            screen.Show()
            ' The DataSource is read after Show, so the check covers the list the form bound while
            ' loading, in its order.
            Dim types = CType(CType(screen.Controls.Find("cboSkuType_Handling", True)(0), ComboBox).DataSource, DataTable)
            Assert.Equal({"PRODUCTCLASS", "PACKAGE", "PRODUCT", "PRODUCTTYPE"}, types.Rows.Cast(Of DataRow).Select(Function(r) r("Type_Index").ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub ServiceCharge_ADuplicateCode_KeepsTheFormOpenForARetry()
        Dim code = "D" & NewKey().Substring(0, 8)
        ' An existing row already holds the code. The form opens with SaveType 0 and is given the
        ' same code.
        Exec("INSERT INTO svar_Service_Charge (ServiceCharge_Index, ServiceCharge_Id, Description, DEFAULT_Process_Id, status_id) VALUES ('" & code & "', '" & code & "', 'Kept', '22', 0)")
        Using frm As New frmServiceCharge With {.SaveType = 0}
            frm.Show()
            frm.Controls.Find("txtId", True)(0).Text = code
            frm.Controls.Find("txtDes", True)(0).Text = "Typed again"
            ' Save's prompts are answered. Afterwards the form must still be open with the typed
            ' description, and the table must still hold one row with the code.
            Answered(Sub() CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick())
            Assert.False(frm.IsDisposed)
            Assert.Equal("Typed again", frm.Controls.Find("txtDes", True)(0).Text)
        End Using
        Assert.Equal("1", Scalar("SELECT count(*) FROM svar_Service_Charge WHERE ServiceCharge_Id = '" & code & "'"))
    End Sub

    <Fact>
    Public Sub ServiceChargeGroup_ADescriptionTypedWithASpace_IsRefusedAsADuplicate()
        Dim k = NewKey()
        ' The stored description is "Rate " & k, and the form is given the same text with a
        ' leading space.
        Exec("INSERT INTO svar_ServiceChargeGroup (ServiceChargeGroup_Index, ServiceCharge_Index, Customer_Index, Description, status_id, IsActiveGroup) VALUES ('" & k & "G', '" & k & "V', '" & k & "C', 'Rate " & k & "', 0, 1)")
        Using frm As New frmServiceChargeGroup(k & "C", k & "V") With {.SaveType = 0}
            frm.Show()
            frm.Controls.Find("txtDes", True)(0).Text = " Rate " & k
            Answered(Sub() CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick())
        End Using
        ' The customer must still have one row whose status_id is not −1, so the spaced text was
        ' refused as the same description.
        Assert.Equal("1", Scalar("SELECT count(*) FROM svar_ServiceChargeGroup WHERE Customer_Index = '" & k & "C' AND status_id <> -1"))
    End Sub

    <Fact>
    Public Sub InvoiceSummary_ListsAnInvoiceMadeLateOnTheEndDay()
        Dim invoice = NewKey()
        ' The invoice is timed 23:55, and both pickers are set to that same day, so the query must
        ' take in the whole end day to list it.
        Exec("INSERT INTO tb_Invoice (Invoice_Index, Invoice_No, Invoice_Date, Status) VALUES ('" & invoice & "', 'T019S" & invoice.Substring(0, 6) & "', '2031-09-04 23:55:00', 1)")
        Exec("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, Item_Seq, Amount) VALUES ('" & invoice & "', '" & invoice & "', 1, 10)")
        Using screen As New BelvaLia.frmInvoieSummary
            screen.Show()
            CType(screen.Controls.Find("dtStartDate", True)(0), DateTimePicker).Value = New Date(2031, 9, 4)
            CType(screen.Controls.Find("dtEndDate", True)(0), DateTimePicker).Value = New Date(2031, 9, 4)
            ' Set_strSQL builds the query from the pickers. It is run here directly rather than
            ' through the screen's grid.
            Dim db As New DBType_SQLServer With {.SetSQLString = screen.Set_strSQL()}
            db.EXEC_DataAdapter()
            ' The Where keeps only this test's invoice, so other invoices in the range do not
            ' affect the result; exactly one matching row is expected.
            Assert.Equal({invoice}, db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Invoice_Index").ToString).Where(Function(i) i = invoice).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub Invoice_OpenedForEditing_ShowsItsStoredVatPercent()
        Dim header As New tb_Invoice
        header.Invoice_Index = NewKey()
        header.Invoice_No = "INV" & header.Invoice_Index.Substring(0, 8)
        header.Invoice_Date = Date.Today
        header.Due_Date = Date.Today
        header.FullPaid_Date = Date.Today
        header.Start_Date = Date.Today
        header.End_Date = Date.Today
        header.Amount = 1000
        header.VAT_Percent = 7
        header.VAT = 70
        header.Net_Amt = 1070
        ' Stored as 7 percent of 1000, giving VAT 70 and net 1070. On reopening, the form must
        ' show 7 and have chkVAT ticked.
        Dim invoiceIndex = New InvTransaction(InvTransaction.enuOperation_Type.Add, header, New List(Of tb_InvoiceItem)).SaveData()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' The screen reads its day-first default dates in en-GB, as it sets it for the thread.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Using frm As New frmInvoice With {.SaveType = 1, .Invoice_index = invoiceIndex}
                frm.Show()
                Assert.Equal(7.0, CDbl(frm.Controls.Find("txtVAT_Percent", True)(0).Text))
                Assert.True(CType(frm.Controls.Find("chkVAT", True)(0), CheckBox).Checked)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub
End Class
