' Handles the totals and extra-charge side of the invoice form. It recalculates subtotal,
' discount, VAT, deposit and net amount from the grid's ColAmount cells, keeps the due date in
' step with the credit term, and swaps the shipping fields with the billing ones. It also adds
' rows to grdInvoiceItem from memos picked in frmSelectMemo, from manual charges entered on
' pnlSvChargeOther, and from automatic load and unload storage charges. _dtSendMemo carries the
' accumulated memo selection between memo picks. Manual rows go into the grid's bound DataTable,
' after which CalNetTotalAmount refreshes the totals.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_Configuration

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the due date equal to the invoice date plus the credit term in days. For example, an
    ''' invoice date of 1 March with a term of 30 gives 31 March. An empty or "0" term resets the
    ''' due date to the current time, not to the invoice date. Text that CDbl cannot parse is
    ''' reported as an error message.
    ''' </summary>
    Private Sub txtCreditTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCreditTerm.TextChanged
        Try
            If txtCreditTerm.Text = "0" Or txtCreditTerm.Text = "" Then
                dtpDue_Date.Value = System.DateTime.Now
            Else
                ' CDbl accepts fractions, so a term of 2.5 adds two and a half days.
                dtpDue_Date.Value = dtpInvoice_Date.Value.AddDays(CDbl(txtCreditTerm.Text.ToString()))
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums ColAmount over the grid, derives discount and VAT as percentages of that sum, subtracts
    ''' the deposit, and writes formatted results back. txtBoxName names the box being edited,
    ''' compared case-insensitively, so that box is not overwritten under the user's cursor. Errors
    ''' are rethrown to the caller.
    ''' </summary>
    Public Sub CalNetTotalAmount(ByVal txtBoxName As String)

        Try
            Dim rowCount, row As Integer
            Dim Nettotalamount, Discount_amt, VAT_amt, Deposit_amt As Double
            ' Once the grid has rows, the date range is locked because the rows were loaded for
            ' that range. An empty grid unlocks it.
            If grdInvoiceItem.Rows.Count > 0 Then
                dtpBegindate.Enabled = False
                dtpEndDate.Enabled = False
            Else
                dtpBegindate.Enabled = True
                dtpEndDate.Enabled = True
            End If
            Nettotalamount = 0
            Discount_amt = 0
            VAT_amt = 0
            Deposit_amt = 0
            For row = 0 To grdInvoiceItem.Rows.Count - 1
                With grdInvoiceItem
                    If Not .Rows(row).Cells("ColAmount").Value Is Nothing Then
                        Nettotalamount = Nettotalamount + Convert.ToDouble(.Rows(row).Cells("ColAmount").Value.ToString())
                    End If
                End With
            Next
            'Discount
            If txtDiscount_Percent.Text <> "" And txtDiscount_Percent.Text <> "0" Then
                ' Discount and VAT are both taken from the undiscounted subtotal. With a subtotal
                ' of 1,000, 10 percent discount gives 100 and 7 percent VAT gives 70.
                Discount_amt = Convert.ToDouble(txtDiscount_Percent.Text.ToString()) * Nettotalamount / 100
            End If
            'Vat
            If txtVAT_Percent.Text <> "" And txtVAT_Percent.Text <> "0" Then
                VAT_amt = Convert.ToDouble(txtVAT_Percent.Text.ToString()) * Nettotalamount / 100
            End If
            'deposit
            If txtDeposit_Amt.Text <> "" And txtDeposit_Amt.Text <> "0" Then
                Deposit_amt = Convert.ToDouble(txtDeposit_Amt.Text.ToString())
            End If

            ' Upper-casing lets callers pass control names in any case.
            txtBoxName = txtBoxName.ToUpper
            If txtBoxName <> "TXTSUBTOTAL" Then
                Me.txtSubtotal.Text = Format(Nettotalamount, "#,##0.0000")
            End If
            ' txtSubtotal0 and txtVAT are refreshed whichever box triggered the call.
            Me.txtSubtotal0.Text = Format(Nettotalamount, "#,##0.0000")
            If txtBoxName <> "TXTDISCOUNT_AMT" Then
                Me.txtDiscount_Amt.Text = Format(Discount_amt, "#,##0.0000")
            End If
            Me.txtVAT.Text = Format(VAT_amt, "#,##0.0000")
            If txtBoxName <> "TXTNET_AMT" Then
                ' Net is subtotal plus VAT minus discount minus deposit. For example, 1,000 + 70 -
                ' 100 - 50 gives 920.0000.
                txtNet_Amt.Text = Format(Nettotalamount + VAT_amt - Discount_amt - Deposit_amt, "#,##0.0000")
            End If
            If txtBoxName <> "TXTVAT_PERCENT" Then
                ' Rewriting the percentage boxes normalises them to four decimals. An empty
                ' percentage box makes CDbl throw here, and that exception reaches the caller.
                txtVAT_Percent.Text = Format(CDbl(txtVAT_Percent.Text.ToString()), "#,##0.0000")
            End If
            If txtBoxName <> "TXTDISCOUNT_PERCENT" Then
                txtDiscount_Percent.Text = Format(CDbl(txtDiscount_Percent.Text.ToString()), "#,##0.0000")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Checking saves the current shipping values in the tmpCus fields before anything else. It
    ''' then copies the billing customer's address, id, index, fax, phone and name into the shipping
    ''' fields and disables the shipping-customer picker. Unchecking re-enables the picker and puts
    ''' the saved values back.
    ''' </summary>
    Private Sub chkUseBillingAddr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseBillingAddr.CheckedChanged
        Try
            If chkUseBillingAddr.Checked = True Then
                tmpCusAddress = txtShip_Address.Text
                tmpCusName = txtCustomerShipping_Name.Text
                tmpCusId = txtCustomerShipping_Id.Text
                tmpCusIndex = txtCustomerShipping_Id.Tag
                tmpCusFax = txtShip_Fax.Text
                tmpCusTel = txtShip_Phone.Text
                ' With no customer chosen, only the message is shown. The box stays checked and
                ' nothing is copied.
                If _Customer_Index = "" Then
                    W_Language.W_MSG_Information_ByIndex(8)
                Else
                    btnCustomerShip.Enabled = False
                    txtShip_Address.Text = txtBill_Address.Text
                    txtCustomerShipping_Id.Text = txtCustomer_Id.Text
                    ' The shipping id box's Tag holds the customer index, so _Customer_Index goes
                    ' there rather than display text.
                    txtCustomerShipping_Id.Tag = _Customer_Index
                    txtShip_Fax.Text = txtBill_Fax.Text
                    txtShip_Phone.Text = txtBill_Phone.Text
                    txtCustomerShipping_Name.Text = txtCustomer_Name.Text
                End If
            Else
                btnCustomerShip.Enabled = True
                txtShip_Address.Text = tmpCusAddress
                txtCustomerShipping_Id.Text = tmpCusId
                txtCustomerShipping_Id.Tag = tmpCusIndex
                txtShip_Fax.Text = tmpCusFax
                txtShip_Phone.Text = tmpCusTel
                txtCustomerShipping_Name.Text = tmpCusName
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reformats the exchange rate to four decimals on each change. Setting Text inside its own
    ''' TextChanged handler raises the event again with the formatted text. Clearing the box makes
    ''' CDbl fail, and that is shown as an error.
    ''' </summary>
    Private Sub txtExRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExRate.TextChanged
        Try
            txtExRate.Text = Format(CDbl(txtExRate.Text.ToString()), "#,##0.0000")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmSelectMemo for the current customer and date range and adds the memo rows it
    ''' returns to the grid. It then merges the dialog's memo table into _dtSendMemo, so the next
    ''' call passes the accumulated selection back in.
    ''' </summary>
    Private Sub btnSelectMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectMemo.Click

        Try
            If _Customer_Index <> "" Then
                ' _dtSendMemo starts fresh when the grid is empty. With grid rows present, it is
                ' also reset when it has rows but none of them has an empty Memo_Index; otherwise
                ' it is kept.
                If grdInvoiceItem.RowCount = 0 Then
                    _dtSendMemo = New DataTable
                Else
                    If _dtSendMemo.Rows.Count > 0 Then
                        Dim _DR() As DataRow
                        _DR = _dtSendMemo.Select("Memo_Index=''")
                        If _DR.Length = 0 Then
                            _dtSendMemo = New DataTable
                        End If
                    End If
                End If

                Dim mFrm As New frmSelectMemo
                If Not _dtSendMemo Is Nothing Then
                    ' dtMemo is assigned only when _dtSendMemo exists.
                    mFrm.dtMemo = _dtSendMemo
                End If
                mFrm.Customer_Index = _Customer_Index
                mFrm.dtpBegindate.Value = dtpBegindate.Value
                mFrm.dtpEndDate.Value = dtpEndDate.Value
                mFrm.ShowDialog()

                Dim mtable As New DataTable
                mtable = mFrm.DataTable
                ' An empty result means nothing was picked. The dialog is disposed, and neither
                ' the grid nor _dtSendMemo changes.
                If mtable.Rows.Count = 0 Then
                    mFrm.Dispose()
                    Exit Sub
                End If
                AddNewRowDataSource(mtable)

                Dim dt As New DataTable
                ' dtMemo is read before Dispose, and its rows are then merged into _dtSendMemo.
                dt = mFrm.dtMemo
                mFrm.Dispose()
                If Not dt Is Nothing Then
                    _dtSendMemo.Merge(dt)
                End If
            Else
                ' Without a selected customer, only an information message is shown.
                W_Language.W_MSG_Information("คุณยังไม่ได้เลือกลูกค้า")
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the charge-entry fields to zero and shows the panel. The entry is finished by
    ''' btnConfirm_Click or dropped by btnCancle2_Click.
    ''' </summary>
    Private Sub btnSVChargeOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSVChargeOther.Click
        Try
            If _Customer_Index = "" Then
                MsgBox("กรุณาเลือกลูกค้า")
            Else
                txtAmount.Text = 0
                txtQty.Text = 0
                txtWeight.Text = 0
                txtVolume.Text = 0
                txtCharge_Value.Text = 0
                txtUnitPrice.Text = 0
                txtHour.Text = 0
                txtDes.Text = ""
                pnlSvChargeOther.Visible = True
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboServiceCharge with the charges returned for _Customer_Index, showing Description
    ''' and holding ServiceCharge_Index as the value. BeginUpdate and EndUpdate bracket the query
    ''' and the binding so the combo does not redraw during the load. Exceptions are rethrown to the
    ''' caller.
    ''' </summary>
    Private Sub getServiceChargeOther()

        Dim mSvar_Service_Charge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.cmb_by_Customer)
        Dim _DataTabel As New DataTable
        Dim _sqlWhere As String = ""
        cboServiceCharge.BeginUpdate()
        Try
            mSvar_Service_Charge.SearchServiceCharge_Used(_Customer_Index)
            _DataTabel = mSvar_Service_Charge.DataTable

            With cboServiceCharge
                .DisplayMember = "Description"
                .ValueMember = "ServiceCharge_Index"
                ' Binding the DataSource can raise SelectedIndexChanged, which reloads the group
                ' combo.
                .DataSource = _DataTabel
            End With

            cboServiceCharge.EndUpdate()
        Catch ex As Exception
            Throw ex

        Finally
            mSvar_Service_Charge = Nothing
            _DataTabel = Nothing
        End Try
        ' The first charge is selected after binding. It is skipped when no row is returned.
        If cboServiceCharge.Items.Count > 0 Then
            cboServiceCharge.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Appends one manual charge row to the grid's bound DataTable, then hides the panel and
    ''' recalculates totals. If no charge group is selected, it stops with a message naming the
    ''' group label.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm2.Click
        Try
            If cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information("กรุณาระบุ : " & lblServiceChargeGroup.Text)
                Exit Sub
            End If

            Dim index As Integer = 1
            Dim i As Integer = 0
            i = grdInvoiceItem.Rows.Count

            Dim dr As DataRow
            Dim dt As New DataTable
            ' Pending edits are accepted before the new row is built. They are accepted again
            ' after the row is added, so the new row is committed in the table.
            CType(grdInvoiceItem.DataSource, DataTable).AcceptChanges()
            dt = CType(grdInvoiceItem.DataSource, DataTable)
            dr = dt.NewRow()
            ' cboServiceCharge must have a selection. If it is empty, this line throws and the
            ' error is shown.
            dr("Servicecharge_Index") = cboServiceCharge.SelectedValue.ToString
            dr("Servicecharge_desc") = cboServiceCharge.Text
            dr("ServiceChargeGroup_Index") = cboServiceChargeGroup.SelectedValue
            dr("ServiceChargeGroup_desc") = cboServiceChargeGroup.Text
            dr("Remark") = txtDes.Text
            dr("Total_Qty") = txtQty.Text
            dr("Charge_Value") = txtCharge_Value.Text
            dr("Weight") = txtWeight.Text
            dr("Volume") = txtVolume.Text
            dr("Amount") = txtAmount.Text
            dr("UnitPrice") = txtUnitPrice.Text
            ' Item_Seq is the grid's row count plus one; for example, three existing rows give 4.
            i += 1
            dr("Item_Seq") = i
            ' Marks the row as a new, non-memo charge: ServiceCharge_Type 0, NewRow 1, empty memo
            ' keys, RT and Pallet 0, and the form's Minimum_Rate.
            dr("ServiceCharge_Type") = 0
            dr("NewRow") = 1
            dr("Memo_Item_Index") = ""
            dr("Memo_Index") = ""
            dr("Memo_Id") = ""
            dr("minimumrate") = Minimum_Rate
            dr("RT") = 0
            dr("Pallet") = 0
            dt.Rows.Add(dr)

            CType(grdInvoiceItem.DataSource, DataTable).AcceptChanges()
            pnlSvChargeOther.Visible = False
            ' An empty name means no box is being edited, so every total box is rewritten.
            CalNetTotalAmount("")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the panel without adding a row. The typed values stay until btnSVChargeOther_Click
    ''' resets them.
    ''' </summary>
    Private Sub btnCancle2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle2.Click
        Try
            pnlSvChargeOther.Visible = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the group combo through getCboServiceChargeGroup each time the charge selection
    ''' changes. Failures are shown as messages.
    ''' </summary>
    Private Sub cboServiceCharge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServiceCharge.SelectedIndexChanged
        Try
            Call getCboServiceChargeGroup()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a date condition on VIEW_ChargeStorageLoad.Withdraw_Date and asks svar_StorageCharge
    ''' for load charges of _Customer_Index under a fixed charge index. It stamps each returned row
    ''' with that charge's index, id and description, then appends one grid row from the first
    ''' returned row. Nothing is added when the query returns no rows.
    ''' </summary>
    Public Sub AutoLoadCharge()
        Dim condition As String = ""
        Dim Begindate As String
        Dim Enddate As String
        Dim mDateFrom As Integer
        Dim mDateTo As Integer
        Dim DateFrom As Integer = dtpBegindate.Value.Day
        Dim MonthFrom As Integer = dtpBegindate.Value.Month
        Dim YearFrom As Integer = dtpBegindate.Value.Year

        ' A year above 2500 is reduced by 543; for example, 2567 becomes 2024. Only the same-day
        ' condition uses YearFrom.
        If YearFrom > 2500 Then
            YearFrom = YearFrom - 543
        End If

        ' Dates are formatted as yyyy/MM/dd and concatenated directly into the condition string.
        Begindate = Format(dtpBegindate.Value, "yyyy/MM/dd").ToString()
        ' The end bound is the day after dtpEndDate and is used with "<". A range of 1 to 31 May
        ' therefore selects up to, but not including, 1 June 00:00:00.
        Enddate = Format(dtpEndDate.Value.AddDays(1), "yyyy/MM/dd").ToString()

        ' Different dates select withdrawals from 00:00:00 on the begin date to the end of the
        ' end date. When the two pickers show the same text, the condition matches year, month and
        ' day of the begin date instead.
        If Not dtpBegindate.Text.Trim() = dtpEndDate.Text.Trim() Then
            condition = "   VIEW_ChargeStorageLoad.Withdraw_Date >= '" & Begindate & " 00:00:00 ' and VIEW_ChargeStorageLoad.Withdraw_Date < '" & Enddate & " 00:00:00'"
        Else
            condition = "  DatePart(yyyy,VIEW_ChargeStorageLoad.Withdraw_Date)=" & YearFrom & "  AND  DatePart(MM,VIEW_ChargeStorageLoad.Withdraw_Date)=" & MonthFrom & "  AND  DatePart(dd,VIEW_ChargeStorageLoad.Withdraw_Date)=" & DateFrom & "  "
        End If

        Dim ServiceChargeIndex As String = "0010000000024"
        Dim mSvar_StorageCharge As New svar_StorageCharge()
        Dim mDt As New DataTable

        mSvar_StorageCharge.AutoLoadCharge(_Customer_Index, condition, 0, ServiceChargeIndex)
        mDt = mSvar_StorageCharge.DataTable
        If mDt.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim mSvar_Service_Charge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.cmb_by_Customer)
        Dim _DataTabel As New DataTable
        ' The charge lookup is narrowed to the same fixed index. Its first row supplies the id and
        ' description, so an empty lookup throws at Rows(0).
        Dim _sqlWhere As String = " And ServiceCharge_Index ='" & ServiceChargeIndex & "'"

        mSvar_Service_Charge.SearchData_Click("", _sqlWhere)
        _DataTabel = mSvar_Service_Charge.DataTable


        ' Each column is added only if the query did not already return it, so the loop below can
        ' assign to it.
        If Not mDt.Columns.Contains("ServiceCharge_Index") Then
            mDt.Columns.Add(New DataColumn("ServiceCharge_Index", GetType(String)))
        End If

        If Not mDt.Columns.Contains("ServiceCharge_Id") Then
            mDt.Columns.Add(New DataColumn("ServiceCharge_Id", GetType(String)))
        End If

        If Not mDt.Columns.Contains("ServiceCharge_Name") Then
            mDt.Columns.Add(New DataColumn("ServiceCharge_Name", GetType(String)))
        End If

        Dim _Dr As DataRow
        For Each _Dr In mDt.Rows
            _Dr.Item("ServiceCharge_Index") = _DataTabel.Rows(0).Item("ServiceCharge_Index")
            _Dr.Item("ServiceCharge_Id") = _DataTabel.Rows(0).Item("ServiceCharge_Id")
            _Dr.Item("ServiceCharge_Name") = _DataTabel.Rows(0).Item("Description")
        Next
        ' Only the first charge row becomes a new grid row at the end of the grid. Quantity,
        ' volume and weight are formatted to four decimals; unit price and amount to two.
        Dim IntR As Integer = 0
        IntR = grdInvoiceItem.Rows.Count
        With grdInvoiceItem
            grdInvoiceItem.Rows.Add()

            .Rows(IntR).Cells("Col_SVIndex").Value = mDt.Rows(0).Item("ServiceCharge_Index").ToString
            .Rows(IntR).Cells("Col_SvChargeName").Value = mDt.Rows(0).Item("ServiceCharge_Name").ToString
            .Rows(IntR).Cells("ColQty").Value = FormatNumber(mDt.Rows(0).Item("Total_Qty"), 4)
            .Rows(IntR).Cells("ColUnitPrice").Value = FormatNumber(mDt.Rows(0).Item("RatePerItem"), 2)
            .Rows(IntR).Cells("ColVolume").Value = FormatNumber(mDt.Rows(0).Item("Volume"), 4)
            .Rows(IntR).Cells("ColWeight").Value = FormatNumber(mDt.Rows(0).Item("Weight"), 4)
            .Rows(IntR).Cells("ColAmount").Value = FormatNumber(mDt.Rows(0).Item("Amount"), 2)
            ' ColItemSeq is the new row's 1-based position; for example, 5 when four rows already
            ' existed.
            .Rows(IntR).Cells("ColItemSeq").Value = IntR + 1
        End With
    End Sub
    ''' <summary>
    ''' Follows the same steps as AutoLoadCharge, but for unload charges. The date condition is on
    ''' VIEW_ChargeStorageUnLoad.Order_Date, the fixed charge index differs, and the rows come from
    ''' AutoUnloadCharge. Nothing is added when that call returns no rows.
    ''' </summary>
    Public Sub AutoUnLoadCharge()
        Dim condition As String = ""
        Dim Begindate As String
        Dim Enddate As String
        Dim mDateFrom As Integer
        Dim mDateTo As Integer
        Dim DateFrom As Integer = dtpBegindate.Value.Day
        Dim MonthFrom As Integer = dtpBegindate.Value.Month
        Dim YearFrom As Integer = dtpBegindate.Value.Year

        ' Same year adjustment as the load version: 2567 becomes 2024, used only by the same-day
        ' condition.
        If YearFrom > 2500 Then
            YearFrom = YearFrom - 543
        End If

        Begindate = Format(dtpBegindate.Value, "yyyy/MM/dd").ToString()
        Enddate = Format(dtpEndDate.Value.AddDays(1), "yyyy/MM/dd").ToString()

        ' Different picker texts give a range from the begin date up to, but not including, the
        ' day after the end date. Identical texts match year, month and day of the begin date
        ' instead.
        If Not dtpBegindate.Text.Trim() = dtpEndDate.Text.Trim() Then
            condition = "   VIEW_ChargeStorageUnLoad.Order_Date >= '" & Begindate & " 00:00:00 ' and VIEW_ChargeStorageUnLoad.Order_Date < '" & Enddate & " 00:00:00'"
        Else
            condition = "  DatePart(yyyy,VIEW_ChargeStorageUnLoad.Order_Date)=" & YearFrom & "  AND  DatePart(MM,VIEW_ChargeStorageUnLoad.Order_Date)=" & MonthFrom & "  AND  DatePart(dd,VIEW_ChargeStorageUnLoad.Order_Date)=" & DateFrom & "  "
        End If

        Dim ServiceChargeIndex As String = "0010000000023"
        Dim mSvar_StorageCharge As New svar_StorageCharge()
        Dim mDt As New DataTable

        mSvar_StorageCharge.AutoUnloadCharge(_Customer_Index, condition, 0, ServiceChargeIndex)
        mDt = mSvar_StorageCharge.DataTable
        If mDt.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim mSvar_Service_Charge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.cmb_by_Customer)
        Dim _DataTabel As New DataTable
        ' The lookup's first row supplies the id and description stamped onto every unload row.
        Dim _sqlWhere As String = " And ServiceCharge_Index ='" & ServiceChargeIndex & "'"

        mSvar_Service_Charge.SearchData_Click("", _sqlWhere)
        _DataTabel = mSvar_Service_Charge.DataTable


        If Not mDt.Columns.Contains("ServiceCharge_Index") Then
            mDt.Columns.Add(New DataColumn("ServiceCharge_Index", GetType(String)))
        End If

        If Not mDt.Columns.Contains("ServiceCharge_Id") Then
            mDt.Columns.Add(New DataColumn("ServiceCharge_Id", GetType(String)))
        End If

        If Not mDt.Columns.Contains("ServiceCharge_Name") Then
            mDt.Columns.Add(New DataColumn("ServiceCharge_Name", GetType(String)))
        End If

        Dim _Dr As DataRow
        For Each _Dr In mDt.Rows
            _Dr.Item("ServiceCharge_Index") = _DataTabel.Rows(0).Item("ServiceCharge_Index")
            _Dr.Item("ServiceCharge_Id") = _DataTabel.Rows(0).Item("ServiceCharge_Id")
            _Dr.Item("ServiceCharge_Name") = _DataTabel.Rows(0).Item("Description")
        Next
        Dim IntR As Integer = 0
        ' The new grid row is filled from the first unload row only, with ColItemSeq set to its
        ' 1-based position.
        IntR = grdInvoiceItem.Rows.Count
        With grdInvoiceItem
            grdInvoiceItem.Rows.Add()

            .Rows(IntR).Cells("Col_SVIndex").Value = mDt.Rows(0).Item("ServiceCharge_Index").ToString
            .Rows(IntR).Cells("Col_SvChargeName").Value = mDt.Rows(0).Item("ServiceCharge_Name").ToString
            .Rows(IntR).Cells("ColQty").Value = FormatNumber(mDt.Rows(0).Item("Total_Qty"), 4)
            .Rows(IntR).Cells("ColUnitPrice").Value = FormatNumber(mDt.Rows(0).Item("RatePerItem"), 2)
            .Rows(IntR).Cells("ColVolume").Value = FormatNumber(mDt.Rows(0).Item("Volume"), 4)
            .Rows(IntR).Cells("ColWeight").Value = FormatNumber(mDt.Rows(0).Item("Weight"), 4)
            .Rows(IntR).Cells("ColAmount").Value = FormatNumber(mDt.Rows(0).Item("Amount"), 2)
            .Rows(IntR).Cells("ColItemSeq").Value = IntR + 1
        End With
    End Sub


End Class
