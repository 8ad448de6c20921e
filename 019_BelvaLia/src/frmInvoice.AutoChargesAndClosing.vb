' Adds automatically calculated charge lines to the invoice item grid and handles the form's price
' entry, service charge group selection and closing. The storage, packing and memo routines each
' build a SQL date filter from the begin and end pickers, fetch charge rows for the current
' _Customer_Index through svar_StorageCharge, and append them to the DataTable bound to
' grdInvoiceItem. The storage charge button instead passes the dates to a calculation dialog and
' appends the one row it returns. The button handlers call CalNetTotalAmount after adding rows.
' The closing handlers use btnSave.Enabled to decide whether to prompt for a save and whether to
' walk the grid rows when the form closes.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends at most one storage charge line, taken from the first row svar_StorageCharge returns
    ''' for the customer, the date filter and the first free-zone Zone_Index.
    ''' </summary>
    Public Sub AutoStorageCharge()

        Dim Strcond As String = ""
        Dim DataM As svar_StorageCharge
        Dim dt As DataTable
        Dim dtSet As DataTable
        Dim Obj As svar_Service_Charge
        Dim Day_, Month_, Year_ As Integer
        Dim DateBegingStr As String
        Dim DataRowTmp As DataRow
        Dim DateEndStr As String
        Dim Add_Condition As String
        Dim dvFreeZone As svar_SetFreeZone
        Dim dtReturn As DataTable
        Dim CallFuncByInvoice_Type As String

        ' Day and month come straight from the begin picker. Only the year is adjusted below, and
        ' only the single-day filter uses these three values.
        Day_ = Me.dtpBegindate.Value.Day
        Month_ = Me.dtpBegindate.Value.Month
        Year_ = Me.dtpBegindate.Value.Year
        ' Year_ is used by the single-day DatePart filter. The range filter applies the same
        ' adjustment to the formatted dates.
        If Year_ > 2500 Then
            Year_ = Year_ - 543
        End If
        ' AddYears applies the same shift as Year_, e.g. a begin year of 2567 becomes 2024 and the
        ' text reads 2024/03/05.
        DateBegingStr = Format(dtpBegindate.Value.AddYears(Year_ - dtpBegindate.Value.Year), "yyyy/MM/dd").ToString
        ' One day is added before formatting so the exclusive upper bound still covers the whole
        ' end day: an end date of 2024/03/10 gives "< 2024/03/11 00:00:00".
        DateEndStr = Format(dtpEndDate.Value.AddDays(1).AddYears(IIf(dtpEndDate.Value.Year > 2500, -543, 0)), "yyyy/MM/dd").ToString

        ' The filter compares the pickers' displayed text, not their Value. Equal text means one
        ' calendar day matched by DatePart; otherwise it becomes a range from the begin date up
        ' to, not including, the day after the end date.
        If Me.dtpBegindate.Text.Trim = Me.dtpEndDate.Text.Trim Then
            Strcond = "  DatePart(yyyy,VIEW_ChargeStorage.add_Date)=" & Year_ & _
                                            "  AND  DatePart(MM,VIEW_ChargeStorage.add_Date)=" & Month_ & _
                                            "  AND  DatePart(dd,VIEW_ChargeStorage.add_Date)=" & Day_ & "  "
        Else
            Strcond = "   VIEW_ChargeStorage.add_Date >= '" & DateBegingStr & " 00:00:00 ' and VIEW_ChargeStorage.add_Date < '" & DateEndStr & " 00:00:00'"
        End If
        ' The first row of the free-zone search supplies the zone passed to AutoStorageCharge. An
        ' empty result makes Rows(0) throw, and the caller's handler reports it.
        dvFreeZone = New svar_SetFreeZone
        dtReturn = New DataTable
        CallFuncByInvoice_Type = ""
        dvFreeZone.SearchData_Click("", "")
        dtReturn = DirectCast(dvFreeZone, WMS_STD_Formula.DBType_SQLServer).GetDataTable
        CallFuncByInvoice_Type = dtReturn.Rows(0)("Zone_Index")

        ' Fixed ServiceCharge_Index whose Id and Description label the storage line in the grid.
        Add_Condition = "0010000000026"
        DataM = New svar_StorageCharge
        dtSet = New DataTable
        DataM.AutoStorageCharge(_Customer_Index, Strcond, 0, CallFuncByInvoice_Type)
        dtSet = DataM.DataTable

        ' With no charge rows nothing is added, so the grid is left as it was.
        If dtSet.Rows.Count = 0 Then
        Else

            Obj = New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.SearchData)
            dt = New DataTable
            Dim Strcondition As String = " And ServiceCharge_Index ='" & Add_Condition & "'"

            Obj.SearchData_Click("", Strcondition)
            dt = Obj.DataTable()

            ' The columns are added only when the fetched table lacks them, so they can be filled
            ' by name below.
            If Not dtSet.Columns.Contains("ServiceCharge_Index") Then
                dtSet.Columns.Add(New DataColumn("ServiceCharge_Index", GetType(System.String)))
            End If
            If Not dtSet.Columns.Contains("ServiceCharge_Id") Then
                dtSet.Columns.Add(New DataColumn("ServiceCharge_Id", GetType(System.String)))
            End If
            If Not dtSet.Columns.Contains("ServiceCharge_Name") Then
                dtSet.Columns.Add(New DataColumn("ServiceCharge_Name", GetType(System.String)))
            End If

            ' Every fetched row is tagged with the same service charge, but only row 0 is copied
            ' into the grid.
            For Each DataRowTmp In dtSet.Rows
                DataRowTmp("ServiceCharge_Index") = dt.Rows(0)("ServiceCharge_Index")
                DataRowTmp("ServiceCharge_Id") = dt.Rows(0)("ServiceCharge_Id")
                DataRowTmp("ServiceCharge_Name") = dt.Rows(0)("Description")
            Next

            Dim RowIndex As Integer = 0
            ' The count is read before the row is added, so it becomes the new row's index. With 3
            ' existing rows the line lands at index 3 and gets ColItemSeq 4.
            RowIndex = grdInvoiceItem.Rows.Count

            With grdInvoiceItem

                ' The row is added to the bound DataTable rather than to the grid, and its cells
                ' are then filled through the grid at the old count. This relies on the new table
                ' row appearing there.
                DirectCast(grdInvoiceItem.DataSource, DataTable).Rows.Add(DirectCast(grdInvoiceItem.DataSource, DataTable).NewRow())
                .Rows(RowIndex).Cells("Col_SVIndex").Value = dtSet.Rows(0)("ServiceCharge_Index").ToString()
                .Rows(RowIndex).Cells("Col_SvChargeName").Value = dtSet.Rows(0)("ServiceCharge_Name").ToString()
                .Rows(RowIndex).Cells("ColQty").Value = FormatNumber(dtSet.Rows(0)("Total_Qty"), 4)
                .Rows(RowIndex).Cells("ColUnitPrice").Value = FormatNumber(dtSet.Rows(0)("RatePerItem"), 2)
                .Rows(RowIndex).Cells("ColVolume").Value = FormatNumber(dtSet.Rows(0)("Volume"), 4)
                .Rows(RowIndex).Cells("ColWeight").Value = FormatNumber(dtSet.Rows(0)("Weight"), 4)
                .Rows(RowIndex).Cells("ColAmount").Value = FormatNumber(dtSet.Rows(0)("Amount"), 2)
                .Rows(RowIndex).Cells("ColItemSeq").Value = RowIndex + 1


            End With
        End If

    End Sub

    ''' <summary>
    ''' Same flow as AutoStorageCharge for packing charges filtered on Packing_Date, without the
    ''' free-zone lookup.
    ''' </summary>
    Public Sub AutoPackingCharge()

        Dim Strcond As String = ""
        Dim DataM As svar_StorageCharge
        Dim dt As DataTable
        Dim dtSet As DataTable
        Dim Obj As svar_Service_Charge
        Dim Day_, Month_, Year_ As Integer
        Dim DateBegingStr As String
        Dim DataRowTmp As DataRow
        Dim DateEndStr As String
        Dim Add_Condition As String

        Day_ = Me.dtpBegindate.Value.Day
        Month_ = Me.dtpBegindate.Value.Month
        Year_ = Me.dtpBegindate.Value.Year
        If Year_ > 2500 Then
            Year_ = Year_ - 543
        End If
        ' The range strings are formatted from the picker values as they are. Only Year_, used by
        ' the single-day filter, is shifted when it is above 2500.
        DateBegingStr = Format(dtpBegindate.Value, "yyyy/MM/dd").ToString
        DateEndStr = Format(dtpEndDate.Value.AddDays(1), "yyyy/MM/dd").ToString

        If Me.dtpBegindate.Text.Trim = Me.dtpEndDate.Text.Trim Then
            Strcond = "  DatePart(yyyy,VIEW_ChargePacking.Packing_Date)=" & Year_ & _
                                            "  AND  DatePart(MM,VIEW_ChargePacking.Packing_Date)=" & Month_ & _
                                            "  AND  DatePart(dd,VIEW_ChargePacking.Packing_Date)=" & Day_ & "  "
        Else
            Strcond = "   VIEW_ChargePacking.Packing_Date >= '" & DateBegingStr & " 00:00:00 ' and VIEW_ChargePacking.Packing_Date < '" & DateEndStr & " 00:00:00'"
        End If

        ' Fixed ServiceCharge_Index that labels the packing line.
        Add_Condition = "0010000000025"
        DataM = New svar_StorageCharge
        dtSet = New DataTable
        ' Called with only the customer, filter and 0. No zone is passed here.
        DataM.AutoPackingCharge(_Customer_Index, Strcond, 0)
        dtSet = DataM.DataTable

        If dtSet.Rows.Count = 0 Then
        Else

            Obj = New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.SearchData)
            dt = New DataTable
            Dim Strcondition As String = " And ServiceCharge_Index ='" & Add_Condition & "'"

            Obj.SearchData_Click("", Strcondition)
            dt = Obj.DataTable()

            If Not dtSet.Columns.Contains("ServiceCharge_Index") Then
                dtSet.Columns.Add(New DataColumn("ServiceCharge_Index", GetType(System.String)))
            End If
            If Not dtSet.Columns.Contains("ServiceCharge_Id") Then
                dtSet.Columns.Add(New DataColumn("ServiceCharge_Id", GetType(System.String)))
            End If
            If Not dtSet.Columns.Contains("ServiceCharge_Name") Then
                dtSet.Columns.Add(New DataColumn("ServiceCharge_Name", GetType(System.String)))
            End If

            For Each DataRowTmp In dtSet.Rows
                DataRowTmp("ServiceCharge_Index") = dt.Rows(0)("ServiceCharge_Index")
                DataRowTmp("ServiceCharge_Id") = dt.Rows(0)("ServiceCharge_Id")
                DataRowTmp("ServiceCharge_Name") = dt.Rows(0)("Description")
            Next

            Dim RowIndex As Integer = 0
            RowIndex = grdInvoiceItem.Rows.Count

            With grdInvoiceItem

                DirectCast(grdInvoiceItem.DataSource, DataTable).Rows.Add(DirectCast(grdInvoiceItem.DataSource, DataTable).NewRow())
                .Rows(RowIndex).Cells("Col_SVIndex").Value = dtSet.Rows(0)("ServiceCharge_Index").ToString()
                .Rows(RowIndex).Cells("Col_SvChargeName").Value = dtSet.Rows(0)("ServiceCharge_Name").ToString()
                .Rows(RowIndex).Cells("ColQty").Value = FormatNumber(dtSet.Rows(0)("Total_Qty"), 4)
                .Rows(RowIndex).Cells("ColUnitPrice").Value = FormatNumber(dtSet.Rows(0)("RatePerItem"), 2)
                .Rows(RowIndex).Cells("ColVolume").Value = FormatNumber(dtSet.Rows(0)("Volume"), 4)
                .Rows(RowIndex).Cells("ColWeight").Value = FormatNumber(dtSet.Rows(0)("Weight"), 4)
                .Rows(RowIndex).Cells("ColAmount").Value = FormatNumber(dtSet.Rows(0)("Amount"), 2)
                .Rows(RowIndex).Cells("ColItemSeq").Value = RowIndex + 1


            End With
        End If

    End Sub

    ''' <summary>
    ''' Adds every memo charge for the customer and period that is not already in the grid, and
    ''' records the added rows in _dtSendMemo.
    ''' </summary>
    Public Sub AutoMemo()

        Dim DataM As svar_StorageCharge
        Dim Day_, Month_, Year_ As Integer
        Dim DateBegingStr As String
        Dim DateEndStr As String
        Dim Strcond As String = ""
        Dim DataTable_ As DataTable

        Day_ = Me.dtpBegindate.Value.Day
        Month_ = Me.dtpBegindate.Value.Month
        Year_ = Me.dtpBegindate.Value.Year
        If Year_ > 2500 Then
            Year_ = Year_ - 543
        End If
        DateBegingStr = Format(dtpBegindate.Value, "yyyy/MM/dd").ToString
        ' No day is added here because the range below is inclusive and ends at 23:59:00 on the
        ' end date, e.g. 2024/03/01 00:00:00 through 2024/03/10 23:59:00.
        DateEndStr = Format(dtpEndDate.Value, "yyyy/MM/dd").ToString

        If Me.dtpBegindate.Text.Trim = Me.dtpEndDate.Text.Trim Then
            ' Unlike the storage and packing filters, both memo filters start with " AND ", so
            ' AutoMemoCharge receives a clause to append.
            Strcond = " AND  DatePart(yyyy,Memo_Date)=" & Year_ & _
                                                 "  AND  DatePart(MM,Memo_Date)=" & Month_ & _
                                                  "  AND  DatePart(dd,Memo_Date)=" & Day_ & "  "
        Else
            Strcond = " AND  Memo_Date between '" & DateBegingStr & " 00:00:00 ' and  '" & DateEndStr & " 23:59:00'"
        End If

        DataM = New svar_StorageCharge
        DataTable_ = New DataTable
        DataM.AutoMemoCharge(_Customer_Index, Strcond, False)
        DataTable_ = DataM.DataTable

        Dim dtMemo As New DataTable
        Dim DataRowH As DataRow
        Dim DataRowArry() As DataRow
        Dim DataRowTmp As DataRow

        ' Committing first drops rows that are marked deleted. Reading Memo_Index from a deleted
        ' row would throw inside the loop.
        DirectCast(grdInvoiceItem.DataSource, DataTable).AcceptChanges()

        dtMemo = grdInvoiceItem.DataSource

        ' Removes every fetched memo row whose Memo_Index already appears in the grid, so repeated
        ' clicks do not add the same memo twice. Rows with an empty Memo_Index are skipped.
        For Each DataRowH In dtMemo.Rows
            If DataRowH("Memo_Index").ToString <> "" Then
                DataRowArry = DataTable_.Select("Memo_Index ='" & DataRowH("Memo_Index").ToString & "'")
                ' Select returns a separate array, so removing its rows from DataTable_ does not
                ' disturb this loop.
                For Each DataRowTmp In DataRowArry
                    DataTable_.Rows.Remove(DataRowTmp)
                Next
            End If
        Next


        If DataTable_.Rows.Count = 0 Then
        Else
            ' Only memo rows that survive the de-duplication reach the grid and _dtSendMemo.
            AddNewRowDataSource(DataTable_)

            Dim dtMemoSend As New DataTable
            dtMemoSend = DataTable_

            If dtMemoSend Is Nothing = False Then
                _dtSendMemo.Merge(dtMemoSend)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns True when no grid row has Col_SVIndex equal to Sv_Index, meaning the charge is not
    ''' yet present, and False when any row matches. The loop checks every row even after a match.
    ''' </summary>
    Function ChkDuplicateAuto(ByVal Sv_Index As String) As Boolean

        Dim Duplicate As Integer = 0
        For iRow As Integer = 0 To grdInvoiceItem.Rows.Count - 1

            If grdInvoiceItem.Rows(iRow).Cells("Col_SVIndex").Value = Sv_Index Then
                Duplicate = 1
            End If

        Next

        If Duplicate = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' An auto memo needs a selected customer. Otherwise a message is shown and nothing is fetched.
    ''' </summary>
    Private Sub btnAutoMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoMemo.Click

        Try
            If _Customer_Index <> "" Then
                AutoMemo()
                CalNetTotalAmount("")
            Else
                MsgBox("ยังไม่ได้เลือกลูกค้า")
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Both price text boxes recalculate on every keystroke. Partial input that is not numeric
    ''' makes CalculatePrice return early.
    ''' </summary>
    Private Sub txtUnitPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnitPrice.TextChanged

        Try
            Call CalculatePrice()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub txtqty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCharge_Value.TextChanged

        Try
            Call CalculatePrice()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The amount is unit price × quantity × hours, and hours count as 1 when txtHour is zero,
    ''' negative or not numeric. For example 12.5 × 4 × 3 gives 150, or 50 with txtHour blank. If
    ''' either price or quantity is not positive, txtAmount keeps its previous value.
    ''' </summary>
    Private Sub CalculatePrice()

        Try
            Dim Amount_ As Double = 0

            If Not (IsNumeric(txtUnitPrice.Text) And IsNumeric(txtCharge_Value.Text)) Then
                Exit Sub
            End If

            If CDbl(txtUnitPrice.Text) > 0 And CDbl(txtCharge_Value.Text) > 0 Then
                txtAmount.Text = (CDbl(txtUnitPrice.Text) * CDbl(txtCharge_Value.Text)) * IIf(Val(txtHour.Text) <= 0, 1, Val(txtHour.Text))
            End If

            ' txtQty mirrors the charge value whenever both inputs are numeric, even when the
            ' amount was not recalculated.
            txtQty.Text = txtCharge_Value.Text
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Clearing the grid also discards the memo rows collected for sending.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If grdInvoiceItem.Rows.Count > 0 Then
            grdInvoiceItem.Rows.Clear()
            _dtSendMemo = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Remembers the selected group, opens the group editor for the customer and service charge,
    ''' reloads the combo and then reselects the remembered group.
    ''' </summary>
    Private Sub btnServiceChargeGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiceChargeGroup.Click
        Try
            If String.IsNullOrEmpty(_Customer_Index) Then

                W_Language.W_MSG_Information("Please Select : " & lblCustomer.Text)
                Exit Sub

            End If

            Dim Index_ As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(cboServiceChargeGroup.SelectedValue, GetType(String))
            Dim frm As New frmServiceChargeGroup_Main(_Customer_Index, cboServiceCharge.SelectedValue)
            frm.ShowDialog()
            ' Rebinding the combo's DataSource resets its selection, which is why Index_ is
            ' captured before the dialog and restored after it.
            Call getCboServiceChargeGroup()

            If Index_ <> "" Then
                cboServiceChargeGroup.SelectedValue = Index_
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    Sub getCboServiceChargeGroup()
        Try

            Dim dv As New svar_ServiceChargeGroup
            dv.SearchData_Click(_Customer_Index, cboServiceCharge.SelectedValue, "")

            With cboServiceChargeGroup
                ' The display and value members are set before DataSource so the combo binds with
                ' them straight away.
                .DisplayMember = "Description"
                .ValueMember = "ServiceChargeGroup_Index"
                .DataSource = dv.DataTable
            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A storage charge needs a customer and an end date no later than the stock-at date, and the
    ''' grid may hold only one line with the fixed storage ServiceCharge_Index.
    ''' </summary>
    Private Sub btnStorageCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStorageCharge.Click

        Try

            If _Customer_Index = "" Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If

            If dtpEndDate.Value > dtpStockAt.Value Then
                W_Language.W_MSG_Information("กรุณาตรวจสอบ " & Label2.Text)
                Exit Sub
            End If


            Dim RowIndex As Integer = 0

            RowIndex = grdInvoiceItem.Rows.Count

            If RowIndex > 0 Then

                Dim data() As Data.DataRow

                ' When a line with this index is already in the bound table, the message names its
                ' Servicecharge_desc and no new charge is calculated.
                data = DirectCast(grdInvoiceItem.DataSource, System.Data.DataTable).Select("ServiceCharge_Index='0010000000022'")

                If data.Length > 0 Then
                    W_Language.W_MSG_Information("มีการคิดเงินค่า " & data(0)("Servicecharge_desc").ToString() & " แล้ว")
                    Exit Sub

                End If


            End If

            ' The dialog receives the invoice, customer and all three dates. Its dtReturnValue and
            ' the Order_Nos and Ref_Nos properties are read back after it closes.
            Dim frm As New frmStorageChargeDaily_Calculate
            frm.Invoice_Index = _Invoice_index
            frm.Customer_Index = _Customer_Index
            frm.dtpBegindate.Value = dtpBegindate.Value
            frm.dtpEndDate.Value = dtpEndDate.Value
            frm.dtpStockAt.Value = dtpStockAt.Value
            frm.ShowDialog()

            Dim dt As New DataTable

            dt = frm.dtReturnValue

            ' A Nothing result adds no row, but the table is still committed and the total is
            ' still recalculated below.
            If Not dt Is Nothing Then


                Dim dtsource As New DataTable

                ' Only the first returned row is used. Quantities are formatted to 4 decimals and
                ' money to 2 before they are stored.
                DirectCast(grdInvoiceItem.DataSource, DataTable).AcceptChanges()

                dtsource = grdInvoiceItem.DataSource

                Dim DataRow_ As DataRow = dtsource.NewRow

                DataRow_("Servicecharge_Index") = dt.Rows(0)("Servicecharge_Index").ToString()
                DataRow_("Servicecharge_desc") = dt.Rows(0)("Servicecharge_desc").ToString()

                DataRow_("ServiceChargeGroup_Index") = dt.Rows(0)("ServiceChargeGroup_Index").ToString()
                DataRow_("ServiceChargeGroup_desc") = dt.Rows(0)("ServiceChargeGroup_desc").ToString()

                DataRow_("Remark") = dt.Rows(0)("Remark").ToString()


                DataRow_("Total_Qty") = FormatNumber(dt.Rows(0)("Total_Qty"), 4)
                DataRow_("Weight") = FormatNumber(dt.Rows(0)("Weight"), 4)
                DataRow_("Volume") = FormatNumber(dt.Rows(0)("Volume"), 4)

                DataRow_("Amount") = FormatNumber(dt.Rows(0)("Amount"), 2)
                DataRow_("UnitPrice") = FormatNumber(dt.Rows(0)("UnitPrice"), 2)

                ' Item_Seq is the row count plus 1, e.g. 2 existing rows give the new line
                ' sequence 3.
                RowIndex = RowIndex + 1

                DataRow_("Item_Seq") = RowIndex
                'StorageCharge
                DataRow_("ServiceCharge_Type") = 1

                ' Marks the row as added in this session. The memo fields are blanked because this
                ' line does not come from a memo.
                DataRow_("NewRow") = 1

                DataRow_("Memo_Item_Index") = ""
                DataRow_("Memo_Index") = ""
                DataRow_("Memo_Id") = ""

                txtRef1.Text = frm.Order_Nos
                txtRef2.Text = frm.Ref_Nos

                dtsource.Rows.Add(DataRow_)

            End If

            ' Commits the added row before the total is recalculated.
            DirectCast(grdInvoiceItem.DataSource, System.Data.DataTable).AcceptChanges()
            CalNetTotalAmount("")

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try


    End Sub


#Region "Close"

    ''' <summary>
    ''' Runs only while saving is still enabled. FormClosing disables btnSave when the user declines
    ''' to save, which skips this loop.
    ''' </summary>
    Private Sub frmInvoice_Update_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

            If Me.btnSave.Enabled = False Then
                Exit Sub
            End If


            ' RowCount is read once when the loop starts, and each index from 0 to that count
            ' minus 1 is passed to DeleteInvoiceItem in turn.
            For RowIndex As Integer = 0 To Me.grdInvoiceItem.RowCount - 1

                DeleteInvoiceItem(RowIndex)


            Next

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub frmInvoice_Update_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Asks the background worker to stop unless a cancellation is already pending.
            If Me.BackgroundWorker1.CancellationPending = False Then
                Me.BackgroundWorker1.CancelAsync()

            End If


            If Me.btnSave.Enabled = True Then

                ' An empty grid with _SaveType 0 closes without a prompt. Otherwise the user is
                ' asked whether to save.
                If Me.grdInvoiceItem.RowCount = 0 And _SaveType = 0 Then

                    Exit Sub
                Else
                    If MessageBox.Show("คุณต้องการบันทึกข้อมูลใช่หรือไม่ ", "ยืนยันการบันทึกข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        ' Answering Yes cancels the close and runs the save handler, so the form
                        ' stays open.
                        e.Cancel = True
                        btnSave_Click(sender, New System.EventArgs())

                    Else
                        ' Answering No lets the close go on, and the disabled button makes
                        ' FormClosed skip its row loop.
                        Me.btnSave.Enabled = False
                    End If

                End If


            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region



End Class
