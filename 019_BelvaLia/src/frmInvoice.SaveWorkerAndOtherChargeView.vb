' Saves an invoice on a background worker, then reloads it and builds the other-charge grid from
' the saved data. DoWork reads the header controls and every row of the item grid on the UI
' thread. It saves them as one header and a detail list through InvTransaction and keeps the
' returned index in _Invoice_index. RunWorkerCompleted then uses that index to rebuild the
' other-charge grid, save the other charges, recompute the invoice amount and reload the form.
' From then on, _SaveType is 1. The combo handlers keep the index fields that DoWork reads, and
' the grid handlers keep sequence numbers and amounts current before a save.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form
#Region "BackgroundWorker"
    ''' <summary>
    ''' Runs off the UI thread. Cancelling while rows are read stops it before anything is saved,
    ''' and a save error is shown and rethrown.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Forces the Gregorian calendar and the "/" date separator on this worker thread, and
            ' on the UI thread while the form values are read below, so the "yyyy/MM/dd" strings
            ' below always carry Gregorian years, whatever culture the machine uses.
            Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            ' The sender is the worker that raised the event. Progress is reported through it: 1
            ' at the start, 0 for each grid row and 100 after the save.
            Dim BackgroundWorker As System.ComponentModel.BackgroundWorker = TryCast(sender, System.ComponentModel.BackgroundWorker)
            BackgroundWorker.ReportProgress(1)

            Dim item As tb_Invoice = New tb_Invoice
            Dim detail As New List(Of tb_InvoiceItem)
            ' Set inside the UI delegate and checked after Invoke returns. A Return inside the
            ' lambda only leaves the delegate, so this flag is what stops the save.
            Dim cancelled As Boolean = False
            ' Form controls and the grid's table are read on the UI thread.
            Me.Invoke(New System.Windows.Forms.MethodInvoker(Sub()
                Dim uiCulture As System.Globalization.CultureInfo = Application.CurrentCulture
                Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
                Try
                    item.Invoice_Index = _Invoice_index
                    item.Invoice_No = txtInvoice_No.Text
                    item.Invoice_Date = dtpInvoice_Date.Value.ToString("yyyy/MM/dd")
                    item.Start_Date = dtpBegindate.Value.ToString("yyyy/MM/dd")
                    item.End_Date = dtpEndDate.Value.ToString("yyyy/MM/dd")
                    item.Customer_Index = _Customer_Index

                    item.Order_Index = ""
                    item.DocumentType_Index = _DocumentType_Index
                    item.Billing_Address = txtBill_Address.Text
                    item.Billing_Tel = txtBill_Phone.Text
                    item.Billing_Fax = txtBill_Fax.Text

                    item.Order_Index = ""

                    item.Remark = txtRemark.Text
                    item.Tax_No = txtTax_No.Text
                    item.Ref_No1 = txtRef1.Text  'Ref
                    item.Ref_No2 = txtRef2.Text  'Ref2
                    item.Currency_Index = _Currency_Index
                    ' A blank exchange rate is stored as "0", and a non-numeric Flo5 is stored as
                    ' 0. The other amount boxes are passed through as typed.
                    If txtExRate.Text = "" Then
                        item.Exchange_Rate = "0"
                    Else
                        item.Exchange_Rate = txtExRate.Text
                    End If

                    item.PaymentMethod_Index = _PaymentMethod_Index
                    item.Payment_Ref = ""
                    item.Credit_Term = txtCreditTerm.Text
                    item.Due_Date = dtpDue_Date.Value.ToString("yyyy/MM/dd")
                    item.FullPaid_Date = dtpDue_Date.Value.ToString("yyyy/MM/dd")

                    ' The shipping customer index comes from the text box's Tag, not its text.
                    item.Customer_Shipping_Index = txtCustomerShipping_Id.Tag
                    item.Shipping_Address = txtShip_Address.Text
                    item.Shipping_Tel = txtShip_Phone.Text
                    item.Shipping_Fax = txtShip_Fax.Text
                    item.Amount = txtSubtotal.Text
                    item.Discount_Percent = txtDiscount_Percent.Text
                    item.Discount_Amt = txtDiscount_Amt.Text
                    item.VAT_Percent = txtVAT_Percent.Text
                    item.VAT = txtVAT.Text
                    item.Deposit_Amt = txtDeposit_Amt.Text
                    item.Net_Amt = txtNet_Amt.Text

                    item.Str10 = txtStr10.Text
                    item.Flo5 = IIf(IsNumeric(txtFlo5.Text), txtFlo5.Text, 0)


                    Dim dt_Item As New DataTable
                    ' AcceptChanges commits pending edits and drops rows deleted in the grid from
                    ' the table. That way the loop below sends only rows that still exist.
                    DirectCast(grdInvoiceItem.DataSource, DataTable).AcceptChanges()
                    dt_Item = DirectCast(grdInvoiceItem.DataSource, DataTable)
                    ' _iRow counts the rows read so far. ProgressChanged shows this count, and
                    ' each item's sequence number is also taken from it.
                    _iRow = 0
                    For Each dtRow As DataRow In dt_Item.Rows
                        If BackgroundWorker1.CancellationPending Then
                            BackgroundWorker1.CancelAsync()
                            cancelled = True
                            Return
                        Else
                            BackgroundWorker.ReportProgress(0)
                        End If

                        Dim itm_detail As New tb_InvoiceItem
                        ' Rows added in the grid have no index yet, so a new one is drawn from the
                        ' auto-number service. Existing rows keep theirs, which lets an Edit save
                        ' match them.
                        If dtRow("InvoiceItem_Index").ToString = "" Then
                            Dim auto As New WMS_STD_Formula.Sy_AutoNumber
                            itm_detail.InvoiceItem_Index = auto.getSys_Value("InvoiceItem_Index")
                            auto = Nothing

                        Else
                            itm_detail.InvoiceItem_Index = dtRow("InvoiceItem_Index").ToString
                        End If
                        _iRow = _iRow + 1
                        ' Item_Seq becomes the row's position in the table, not the value in the
                        ' cell. It is set only when that cell holds a number. For example, the
                        ' third row gets 3 even if its cell showed 7.
                        If IsNumeric(dtRow("Item_Seq")) Then itm_detail.Item_Seq = _iRow
                        ' Each numeric field is copied only when the cell holds a number.
                        ' Otherwise it keeps the default of a new tb_InvoiceItem.
                        If IsNumeric(dtRow("Total_Qty")) Then itm_detail.Qty = dtRow("Total_Qty")
                        If IsNumeric(dtRow("UnitPrice")) Then itm_detail.UnitPrice = dtRow("UnitPrice")
                        If IsNumeric(dtRow("Amount")) Then itm_detail.Amount = dtRow("Amount")
                        If IsNumeric(dtRow("Weight")) Then itm_detail.Weight = dtRow("Weight")
                        If IsNumeric(dtRow("Volume")) Then itm_detail.Volume = dtRow("Volume")
                        If IsNumeric(dtRow("Pallet")) Then itm_detail.Flo3 = dtRow("Pallet")
                        If IsNumeric(dtRow("MinimumRate")) Then itm_detail.Flo4 = dtRow("MinimumRate")
                        If IsNumeric(dtRow("Charge_Value")) Then itm_detail.Flo5 = dtRow("Charge_Value")
                        If IsNumeric(dtRow("ServiceCharge_Type")) Then itm_detail.ServiceCharge_Type = dtRow("ServiceCharge_Type")
                        If IsNumeric(dtRow("Charge_Status")) Then itm_detail.Charge_Status = dtRow("Charge_Status")
                        ' Flo1 is always sent as 0. Flo2 is 0 unless the row has a numeric RT.
                        itm_detail.Flo1 = 0
                        itm_detail.Flo2 = 0

                        If IsNumeric(dtRow("RT")) Then
                            itm_detail.Flo2 = dtRow("RT")
                        End If

                        itm_detail.Order_Index = dtRow("Order_Index").ToString
                        itm_detail.Description = dtRow("Servicecharge_desc").ToString
                        itm_detail.Package_Index = dtRow("Package_Index").ToString
                        itm_detail.Remark = dtRow("Remark").ToString
                        itm_detail.Item_Code = dtRow("Item_Code").ToString
                        itm_detail.ServiceCharge_Index = dtRow("ServiceCharge_Index").ToString
                        itm_detail.Memo_Index = dtRow("Memo_Index").ToString
                        itm_detail.Memo_Item_Index = dtRow("Memo_Item_Index").ToString
                        itm_detail.ServiceChargeGroup_Index = dtRow("ServiceChargeGroup_Index").ToString
                        itm_detail.Currency_Index = _Currency_Index
                        itm_detail.Type = dtRow("Type").ToString
                        itm_detail.Type_Index = dtRow("Type_Index").ToString

                        itm_detail.SKU_Index = dtRow("SKU_Index").ToString
                        itm_detail.Container_Index = dtRow("Container_Index").ToString
                        itm_detail.VehicleType_Index = dtRow("VehicleType_Index").ToString


                        ' Blank container and vehicle-type indexes are replaced with the fixed
                        ' code used here, so these fields are never sent empty.
                        If dtRow("Container_Index").ToString = "" Then
                            itm_detail.Container_Index = "0010000000000"
                        End If
                        If dtRow("VehicleType_Index").ToString = "" Then
                            itm_detail.VehicleType_Index = "0010000000000"
                        End If

                        itm_detail.DocumentRef = dtRow("DocumentRef").ToString
                        'Invoice & Debit Note Detail
                        itm_detail.Str1 = dtRow("Str1").ToString
                        itm_detail.Str2 = dtRow("Str2").ToString
                        itm_detail.Str3 = dtRow("Str3").ToString
                        itm_detail.Str4 = dtRow("Str4").ToString
                        itm_detail.Str5 = dtRow("Str5").ToString
                        itm_detail.Str6 = dtRow("Str6").ToString


                        ' The header's Str1 to Str6 are overwritten on every pass, so the saved
                        ' header carries the values of the last grid row. If the grid has no rows,
                        ' they are not set here.
                        item.Str1 = dtRow("Str1").ToString
                        item.Str2 = dtRow("Str2").ToString
                        item.Str3 = dtRow("Str3").ToString
                        item.Str4 = dtRow("Str4").ToString
                        item.Str5 = dtRow("Str5").ToString
                        item.Str6 = dtRow("Str6").ToString

                        'InvoicePlan Info
                        itm_detail.DocumentPlan_Index = dtRow("DocumentPlan_Index").ToString
                        itm_detail.DocumentPlan_No = dtRow("DocumentPlan_No").ToString

                        ' When the row has no valid plan date, the invoice date is used in the
                        ' same yyyy/MM/dd form.
                        If IsDate(dtRow("DocumentPlan_Date")) Then
                            itm_detail.DocumentPlan_Date = dtRow("DocumentPlan_Date")
                        Else
                            itm_detail.DocumentPlan_Date = dtpInvoice_Date.Value.ToString("yyyy/MM/dd")
                        End If
                        ' A row without a numeric Process_Id gets 21.
                        If IsNumeric(dtRow("Process_Id")) Then
                            itm_detail.Process_Id = dtRow("Process_Id")
                        Else
                            itm_detail.Process_Id = 21
                        End If

                        itm_detail.HandlingType_Index = dtRow("HandlingType_Index").ToString

                        detail.Add(itm_detail)
                    Next
                Finally
                    ' The UI thread's culture is restored even if reading the form throws.
                    Application.CurrentCulture = uiCulture
                End Try
            End Sub))
            If cancelled Then Return

            ' SaveType 0 adds a new invoice and 1 edits the existing one. Any other value saves
            ' nothing but still reports 100.
            Select Case SaveType
                Case 0
                    Dim data As New InvTransaction(InvTransaction.enuOperation_Type.Add, item, detail)
                    _Invoice_index = data.SaveData
                    data = Nothing
                Case 1
                    Dim data As New InvTransaction(InvTransaction.enuOperation_Type.Edit, item, detail)
                    _Invoice_index = data.SaveData
                    data = Nothing


            End Select
            BackgroundWorker.ReportProgress(100)


        Catch ex As Exception
            ' The exception is shown and then rethrown, so RunWorkerCompleted receives it in
            ' e.Error and skips its post-save steps. An error raised while the form is read comes
            ' wrapped by Invoke, so its own message is shown.
            W_Language.W_MSG_Error(If(TypeOf ex Is System.Reflection.TargetInvocationException, ex.InnerException, ex).Message)
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Runs on the UI thread. The label shows its Tag text followed by _iRow as it stands when the
    ''' event is handled. The reported percentage is not used.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            lblProgress.Text = lblProgress.Tag & _iRow

            ProgressBar1.MarqueeAnimationSpeed = 100

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' On success, the follow-up steps must run in this order. The other-charge grid is rebuilt
    ''' from the saved invoice, the other charges are saved, the header amount is recomputed, and
    ''' only then is the form reloaded.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error Is Nothing Then
                ProgressBar1.MarqueeAnimationSpeed = 0
                EnableCal(True)


                ' Reuses the show-other-charge handler to fill grdOtherCharge for the index that
                ' DoWork just stored.
                btn_show_OC_Click(sender, e)

                DoSaveOtherCharge()
                Dim rpt As New Report_Customize_Invoice
                Dim dt As New DataTable
                ' The draft debit note report for the invoice is summed over Amount and rounded to
                ' 2 places, and that sum becomes the invoice amount. For example, rows of 100.005
                ' and 50 store 150.01. With no report rows, the amount is left as saved.
                rpt.getReport_DraftDebitNote(_Invoice_index)
                dt = rpt.GetDataTable
                If dt.Rows.Count > 0 Then
                    Dim data As New BelvaLia_Datalayer.InvTransaction(InvTransaction.enuOperation_Type.Edit)

                    Dim SumAmount As Double = FormatNumber(dt.Compute("sum(Amount)", ""), 2)
                    data.UpdateInvoice_Amount(_Invoice_index, SumAmount)


                End If


                ' The items, header and other charges are read back from the database, so the form
                ' shows what was stored.
                getInvoiceItem(_Invoice_index)
                getInvoiceHeader(_Invoice_index)
                getInvoiceOtherCharge(_Invoice_index)

                W_Language.W_MSG_Information_ByIndex(1)
                ' Save stays off, and _SaveType 1 makes any later save of this invoice an edit.
                btnSave.Enabled = False
                _SaveType = 1


            Else
                ' DoWork has shown the error. The controls are unlocked so the save can be retried.
                ProgressBar1.MarqueeAnimationSpeed = 0
                EnableCal(True)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Keeps the selected document type in the field that DoWork copies into the header.
    ''' </summary>
    Private Sub cboDocumentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectedIndexChanged
        _DocumentType_Index = cboDocumentType.SelectedValue
    End Sub
    ''' <summary>
    ''' Keeps the selected payment method in the field that DoWork copies into the header.
    ''' </summary>
    Private Sub cboConditionPay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboConditionPay.SelectedIndexChanged
        _PaymentMethod_Index = cboConditionPay.SelectedValue
    End Sub
    ''' <summary>
    ''' After sorting, ColItemSeq is renumbered 1 to n in the new display order. For example, three
    ''' sorted rows get 1, 2 and 3 from top to bottom.
    ''' </summary>
    Private Sub grdInvoiceItem_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdInvoiceItem.Sorted
        Dim strtRow As Integer = 1
        Dim RowItem As Integer = grdInvoiceItem.Rows.Count
        For i As Integer = strtRow To RowItem
            grdInvoiceItem.Rows(i - 1).Cells("ColItemSeq").Value = i
        Next
    End Sub
    Private Sub txtHour_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHour.TextChanged
        Try
            CalculatePrice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When the charge value or unit price cell is edited, the row's amount becomes their product.
    ''' For example, 3 × 25 gives 75. The net total is then recalculated whenever the grid has rows.
    ''' A blank or non-numeric cell makes CDbl throw, and the error is shown.
    ''' </summary>
    Private Sub grdInvoiceItem_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdInvoiceItem.CellEndEdit
        Try
            Select Case CStr(grdInvoiceItem.CurrentCell.ColumnIndex)
                Case grdInvoiceItem.Columns("col_Charge_Value").Index,
                     grdInvoiceItem.Columns("ColUnitPrice").Index
                    grdInvoiceItem.CurrentRow.Cells("ColAmount").Value = CDbl(grdInvoiceItem.CurrentRow.Cells("col_Charge_Value").Value) * CDbl(grdInvoiceItem.CurrentRow.Cells("ColUnitPrice").Value)

            End Select
            If grdInvoiceItem.Rows.Count > 0 Then
                CalNetTotalAmount("")
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#Region "Toolbar Event"
    ''' <summary>
    ''' Asks for confirmation first. A Cancelled, Completed or Billed invoice also needs the
    ''' password popup to pass, and closing it without a correct password ends the handler.
    ''' </summary>
    Private Sub CmdResetStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdResetStatus.Click
        Try
            If W_Language.W_MSG_Confirm("ท่านต้องการ Reset สถานะเอกสาร " & txtInvoice_No.Text & " ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then
                Select Case _Status
                    Case InvStatus.Cancel, InvStatus.Complete, InvStatus.Billed
                        Dim pass As New PopupEnterPassword
                        pass.ShowDialog()
                        If pass.passwordistrue = False Then
                            Exit Sub
                        End If
                End Select


                ' Only a Billed invoice is reset, and it goes back to Planing. Every other status
                ' gets the "cannot reset" message, even after a correct password.
                Select Case (_Status)
                    Case InvStatus.Billed
                        Dim Data As New tb_Invoice(tb_Invoice.enuOperation_Type.ResetStatus, _Invoice_index, InvStatus.Planing)
                        Data.SaveData()
                        W_Language.W_MSG_Information("Reset สถานะเอกสารเรียบร้อยแล้ว")
                        _Status = InvStatus.Planing
                        ManageButtom()
                    Case Else
                        W_Language.W_MSG_Information("ไม่สามารถ Reset สถานะเอกสารได้")

                End Select
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

#End Region
#Region "Other Charge Master"
    ''' <summary>
    ''' Builds one group of grid rows for each calendar day from the first row's Start_Date to its
    ''' End_Date, inclusive. Each day's rows are numbered with that day's position in the range.
    ''' </summary>
    Private Sub btn_show_OC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_show_OC.Click

        Try
            Dim Data As New tb_InvoiceOtherCharge(tb_InvoiceOtherCharge.enuOperation_Type.GetByInvoice_Index)
            Dim dsOC As DataSet = Data.Search_InvoiceOtherCharge(_Invoice_index)

            ' With no saved other charges, the handler returns and leaves the grid and the buttons
            ' as they were.
            If dsOC.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If


            Dim dt_OC As New DataTable

            ' Clone copies only the columns, so dt_OC starts empty and is filled with copies of
            ' row values.
            dt_OC = dsOC.Tables(0).Clone()


            Dim przm_Start_Date As Date = dsOC.Tables(0).Rows(0).Item("Start_Date")
            Dim przm_End_Date As Date = dsOC.Tables(0).Rows(0).Item("End_Date")


            Dim przm_Date_Diff As Integer = 0
            ' The day difference sets the number of days: Start 1 Jan and End 3 Jan give 2, so the
            ' loop makes 3 dates. If End is before Start, the difference is negative, no days are
            ' made and the grid is bound empty.
            przm_Date_Diff = DateDiff(DateInterval.Day, przm_Start_Date, przm_End_Date)


            Dim dtdate As New DataTable
            dtdate.Columns.Add("Transaction_Date", GetType(Date))

            For i As Integer = 0 To przm_Date_Diff
                Dim dr_Date As DataRow
                dr_Date = dtdate.NewRow
                dr_Date.Item("Transaction_Date") = przm_Start_Date.AddDays(i)
                dtdate.Rows.Add(dr_Date)

            Next
            Dim przm_filter As String = ""
            Dim przm_seq As Integer = 1
            For Each dr_Trans As DataRow In dtdate.Rows
                Dim dr_new As DataRow = dsOC.Tables(0).NewRow
                Dim dr() As DataRow
                Dim dr2() As DataRow
                Dim drTemp As DataRow
                ' The date is joined into the filter as its default string in the current culture,
                ' so Select matches rows with the same Transaction_Date.
                przm_filter = "Transaction_Date='" & dr_Trans.Item("Transaction_Date") & "'"

                dr = dsOC.Tables(0).Select(przm_filter)


                ' A day with no charge rows gets a placeholder built from the first row. It keeps
                ' the invoice dates, has blank descriptions and indexes and zero quantities and
                ' amounts, and carries the day's Item_Seq.
                If dr.Length = 0 Then
                    dr_new.ItemArray = dsOC.Tables(0).Rows(0).ItemArray.Clone()
                    dr_new.Item("Transaction_Date") = CDate(dr_Trans.Item("Transaction_Date"))

                    dr_new.Item("Start_Date") = CDate(dsOC.Tables(0).Rows(0).Item("Start_Date"))
                    dr_new.Item("End_Date") = CDate(dsOC.Tables(0).Rows(0).Item("End_Date"))
                    dr_new.Item("Invoice_Date") = CDate(dsOC.Tables(0).Rows(0).Item("Invoice_Date"))

                    dr_new.Item("Servicecharge_desc") = ""
                    dr_new.Item("ServiceChargeGroup_desc") = ""
                    dr_new.Item("remark") = ""
                    dr_new.Item("Type") = ""
                    dr_new.Item("Type_Id") = ""
                    dr_new.Item("Type_Desc") = ""
                    dr_new.Item("Container_desc") = ""
                    dr_new.Item("VehicleType_desc") = ""
                    dr_new.Item("Type_Index") = ""
                    dr_new.Item("ServiceChargeGroup_Index") = ""
                    dr_new.Item("Container_Index") = ""
                    dr_new.Item("VehicleType_Index") = ""
                    dr_new.Item("ServiceCharge_Index") = ""
                    dr_new.Item("Description") = ""
                    dr_new.Item("Total_Qty") = 0
                    dr_new.Item("Qty") = 0
                    dr_new.Item("Volume") = 0
                    dr_new.Item("Weight") = 0
                    dr_new.Item("Charge_Value") = 0
                    dr_new.Item("UnitPrice") = 0
                    dr_new.Item("Amount") = 0
                    dr_new.Item("AmountItem") = 0
                    dr_new.Item("Pallet") = 0
                    dr_new.Item("RT") = 0
                    dr_new.Item("MinimumCharge") = 0
                    dr_new.Item("ServiceChargeGroup_desc") = ""
                    dr_new.Item("Item_Seq") = przm_seq
                    ' Adding by ItemArray puts a copy in dt_OC. dr_new itself never joins any
                    ' table.
                    dt_OC.Rows.Add(dr_new.ItemArray)
                Else
                    Dim przm_i As Integer = 0
                    ' Every row for the day is copied into the grid with the day's Item_Seq, so
                    ' one day can hold several rows with the same number. That Item_Seq is also
                    ' written into the source row.
                    For Each drTemp In dr
                        ' The second Select uses the same date plus the row's own group index.
                        dr2 = dsOC.Tables(0).Select(przm_filter + " AND ServiceChargeGroup_Index='" + drTemp.Item("ServiceChargeGroup_Index").ToString + "'")
                        If dr2.Length > 0 Then
                            przm_i = przm_i + 1
                            drTemp.Item("ServiceChargeGroup_desc") = drTemp.Item("ServiceChargeGroup_desc")
                            drTemp.Item("Item_Seq") = przm_seq
                            dt_OC.Rows.Add(drTemp.ItemArray)
                        End If

                    Next
                    ' If no row for the day was copied, the same placeholder as for an empty day
                    ' is added instead.
                    If przm_i = 0 Then
                        dr_new.ItemArray = dsOC.Tables(0).Rows(0).ItemArray.Clone()
                        dr_new.Item("Transaction_Date") = CDate(dr_Trans.Item("Transaction_Date"))

                        dr_new.Item("Start_Date") = CDate(dsOC.Tables(0).Rows(0).Item("Start_Date"))
                        dr_new.Item("End_Date") = CDate(dsOC.Tables(0).Rows(0).Item("End_Date"))
                        dr_new.Item("Invoice_Date") = CDate(dsOC.Tables(0).Rows(0).Item("Invoice_Date"))

                        dr_new.Item("Servicecharge_desc") = ""
                        dr_new.Item("ServiceChargeGroup_desc") = ""
                        dr_new.Item("remark") = ""
                        dr_new.Item("Type") = ""
                        dr_new.Item("Type_Id") = ""
                        dr_new.Item("Type_Desc") = ""
                        dr_new.Item("Container_desc") = ""
                        dr_new.Item("VehicleType_desc") = ""
                        dr_new.Item("Type_Index") = ""
                        dr_new.Item("ServiceChargeGroup_Index") = ""
                        dr_new.Item("Container_Index") = ""
                        dr_new.Item("VehicleType_Index") = ""
                        dr_new.Item("ServiceCharge_Index") = ""
                        dr_new.Item("Description") = ""
                        dr_new.Item("Total_Qty") = 0
                        dr_new.Item("Qty") = 0
                        dr_new.Item("Volume") = 0
                        dr_new.Item("Weight") = 0
                        dr_new.Item("Charge_Value") = 0
                        dr_new.Item("UnitPrice") = 0
                        dr_new.Item("Amount") = 0
                        dr_new.Item("AmountItem") = 0
                        dr_new.Item("Pallet") = 0
                        dr_new.Item("RT") = 0
                        dr_new.Item("MinimumCharge") = 0
                        dr_new.Item("ServiceChargeGroup_desc") = ""
                        dr_new.Item("Item_Seq") = przm_seq
                        dt_OC.Rows.Add(dr_new.ItemArray)

                    End If

                End If
                przm_seq = przm_seq + 1
            Next


            grdOtherCharge.DataSource = dt_OC

            ' Runs after binding, on the same table the grid now shows.
            CalAmountAllAndChargeValueAll(dt_OC)


            ' Save and delete become available only once the grid has been built from saved
            ' charges.
            btn_Save_OC.Enabled = True
            btn_Del_OC.Enabled = True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the other-charge grid into edit mode. Show, save and delete are enabled, while edit
    ''' and adjust are disabled until something turns them back on.
    ''' </summary>
    Private Sub btn_Edit_OC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit_OC.Click
        Try
            btn_show_OC.Enabled = True
            btn_Save_OC.Enabled = True
            btn_Del_OC.Enabled = True
            btn_Edit_OC.Enabled = False
            btnAdjustOtherCharge.Enabled = False
            ' Editable
            Col_Amount.ReadOnly = False
            Col_AmountItem.ReadOnly = False
            col_Charge_Value_2.ReadOnly = False
            Col_Pallet.ReadOnly = False
            Col_Weight.ReadOnly = False
            Col_Volume.ReadOnly = False
            col_total_Qty.ReadOnly = False
            col_RT.ReadOnly = False
            Col_UnitPrice.ReadOnly = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub
#End Region
End Class
