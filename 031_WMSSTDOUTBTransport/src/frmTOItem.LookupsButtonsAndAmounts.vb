' Fills the lookup combo boxes of a transport-order item form, lets the user pick a customer,
' carrier, consignee and shipping location through popup forms, and handles saving, deleting and
' printing the order. Picked values live in form-level fields such as _Customer_Index and
' _Customer_Shipping_Location_Index, which the loaders read and reset, so the consignee button
' needs a customer chosen first. Route loading cascades into sub-route loading, and a chosen
' consignee can preselect route, sub-route and region. The amount boxes reformat their own text to
' two decimals and then ask CalNetAmount to recompute totals.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Report
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_SO_Datalayer

Partial Public Class frmTOItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds cboDocumentType to the document types returned for the given process id, showing
    ''' Description and storing DocumentType_Index as the value. Display and value members are set
    ''' before DataSource so the combo binds once with the right columns.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim m_DocumentType As ms_DocumentType = New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)
        With m_DocumentType
            Dim m_Datatable As DataTable = New DataTable
            Try
                .getDocumentType(Process_Id)
                m_Datatable = .DataTable

                With Me.cboDocumentType
                    .DisplayMember = "Description"
                    .ValueMember = "DocumentType_Index"
                    .DataSource = m_Datatable
                End With

            Catch ex As Exception
                ' Lookup failures are not handled here; they go back to the caller.
                Throw ex
            Finally
                m_DocumentType = Nothing
                m_Datatable = Nothing
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Binds cboPrint to the report list for the given process id. The value of each entry is a
    ''' report file name, which btnPrint_Click later passes to Loading_Report.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim m_Report As config_Report = New config_Report
        With m_Report
            Dim m_dt As DataTable = New DataTable
            Try
                .GetListReportName(Process_Id)
                m_dt = .DataTable

                With Me.cboPrint
                    .DisplayMember = "Description"
                    .ValueMember = "Report_Name"
                    .DataSource = m_dt
                End With
            Catch ex As Exception
                Throw ex
            Finally
                m_Report = Nothing
                m_dt = Nothing
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Binds cboCurrency to every currency returned by a search with empty criteria. Binding can
    ''' raise cboCurrency_SelectedIndexChanged, which fills txtExRate from the selected row.
    ''' </summary>
    Private Sub getCurrency()
        Dim m_Currency As svms_Currency = New svms_Currency(svms_Currency.enuOperation_Type.SEARCH)
        With m_Currency
            Dim m_dt As DataTable = New DataTable
            Try

                .SearchData_Click("", "")
                m_dt = .DataTable
                Me.cboCurrency.DisplayMember = "Description"
                Me.cboCurrency.ValueMember = "Currency_Index"
                Me.cboCurrency.DataSource = m_dt
            Catch ex As Exception
                Throw ex
            Finally
                m_Currency = Nothing
                m_dt = Nothing
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Binds cboConditionPay to the payment types held by ml_SO_Invoice. BeginUpdate and EndUpdate
    ''' stop the list redrawing while the data source is swapped in.
    ''' </summary>
    Public Sub getPaymentType()
        Dim m_ml_SO_Invoice As ml_SO_Invoice = New ml_SO_Invoice
        Dim m_Datatable As DataTable = New DataTable
        Try
            m_ml_SO_Invoice.GetAllAsDataTable()
            m_Datatable = m_ml_SO_Invoice.DataTable
            cboConditionPay.BeginUpdate()
            With cboConditionPay
                .DisplayMember = "Description"
                .ValueMember = "PaymentType_Index"
                .DataSource = m_Datatable

            End With
            cboConditionPay.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            m_ml_SO_Invoice = Nothing
            m_Datatable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Puts the configured DEFAULT_VAT value into txtVAT_Percent, or 0 when no config row exists.
    ''' The assignment raises txtVAT_Percent_TextChanged, which formats the value (0 shows as
    ''' "0.00") and recalculates the net amount.
    ''' </summary>
    Public Sub SetDEFAULT_VAT()
        Dim o As config_CustomSetting = New config_CustomSetting
        Dim dt As DataTable = New DataTable
        Try
            o.GetConfig_Value("DEFAULT_VAT", "")
            dt = o.DataTable
            If dt.Rows.Count > 0 Then
                txtVAT_Percent.Text = dt.Rows(0).Item("Config_Value").ToString
            Else
                ' The integer is converted implicitly to the string "0".
                txtVAT_Percent.Text = 0
            End If


        Catch ex As Exception
            Throw ex

        Finally
            dt = Nothing
            o = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the default customer's index, id and name into the form fields only; no text box is
    ''' filled here. With no config row the fields keep their values. Errors are shown in a message
    ''' box rather than rethrown, so a caller carries on after a failure.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim o As config_CustomSetting = New config_CustomSetting
        Dim dt As DataTable = New DataTable
        Try
            o.GetDEFAULT_CUSTOMER_INDEX()
            dt = o.DataTable
            If dt.Rows.Count > 0 Then
                _Customer_Index = dt.Rows(0).Item("Customer_Index").ToString
                _Customer_ID = dt.Rows(0).Item("Customer_Id").ToString
                _Customer_Name = dt.Rows(0).Item("Customer_Name").ToString

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            o = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboSubRoute to the sub-routes of one route. When the route has none, the method exits
    ''' before rebinding, so the combo keeps whatever list it held before; the Finally block still
    ''' runs on that exit.
    ''' </summary>
    Private Sub getComboSubRoute(ByVal vRoute_Index As String)
        Dim DT As ms_SubRoute = New ms_SubRoute(ms_SubRoute.enuOperation_Type.SEARCH)
        Dim m_dt As DataTable = New DataTable
        Try
            DT.GetAllAsDataTable(vRoute_Index)
            m_dt = DT.DataTable
            If m_dt.Rows.Count = 0 Then
                Exit Sub
            End If
            cboSubRoute.BeginUpdate()
            With cboSubRoute
                .DisplayMember = "Description"
                .ValueMember = "SubRoute_Index"
                .DataSource = m_dt
            End With
            cboSubRoute.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            DT = Nothing
            m_dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboRoute to every route and then loads the sub-routes of whichever route is selected
    ''' after binding, normally the first row. With no routes the sub-route step is skipped, because
    ''' SelectedValue would be Nothing and ToString would fail.
    ''' </summary>
    Private Sub getComboRoute()
        Dim DT As ms_Route = New ms_Route(ms_Route.enuOperation_Type.SEARCH)
        Dim m_dt As DataTable = New DataTable
        Try
            DT.GetAllAsDataTable()
            m_dt = DT.DataTable
            cboRoute.BeginUpdate()
            With cboRoute
                .DisplayMember = "Description"
                .ValueMember = "Route_Index"
                .DataSource = m_dt
            End With
            cboRoute.EndUpdate()
            If cboRoute.Items.Count = 0 Then
                Exit Sub
            End If
            getComboSubRoute(cboRoute.SelectedValue.ToString)
        Catch ex As Exception
            Throw ex
        Finally
            DT = Nothing
            m_dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboDistributionCenter to all distribution centers, using an empty filter.
    ''' </summary>
    Private Sub getDistributionCenter()
        Dim m_DistributionCenter As ms_DistributionCenter = New ms_DistributionCenter(ms_DistributionCenter.enuOperation_Type.SEARCH)
        With m_DistributionCenter
            Dim m_Datatable As DataTable = New DataTable
            Try
                .GetAllAsDataTable("")
                m_Datatable = .DataTable

                Me.cboDistributionCenter.DisplayMember = "Description"
                Me.cboDistributionCenter.ValueMember = "DistributionCenter_Index"
                Me.cboDistributionCenter.DataSource = m_Datatable

            Catch ex As Exception
                Throw ex
            Finally
                m_DistributionCenter = Nothing
                m_Datatable = Nothing
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Opens the customer popup modally and reads the index it exposes afterwards. An empty index
    ''' means nothing was picked, and the handler leaves at once, so the current customer stays as
    ''' it was.
    ''' </summary>
    Private Sub btnSearchCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCustomer.Click
        Try
            Dim rFrm As New WMS_STD_Master.frmCustmer_Popup()
            rFrm.ShowDialog()
            Dim str_index As String = ""
            str_index = rFrm.Customer_Index
            If str_index = "" Then Exit Sub
            If str_index <> "" Then
                _Customer_Index = str_index
                ' getCustomer reloads id, name, address, phone and fax from _Customer_Index and
                ' clears them all if no row matches.
                getCustomer()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
            rFrm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same popup pattern as the customer button: an empty Carrier_Index leaves the current carrier
    ''' untouched. A picked index is stored in _Carrier_Index and getCarrier fills the carrier
    ''' fields from it.
    ''' </summary>
    Private Sub btnCarrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarrier.Click
        Try
            Dim rFrm As New WMS_STD_Master.frmCarrier_PopUp()
            rFrm.ShowDialog()
            Dim str_index As String = ""
            str_index = rFrm.Carrier_Index
            If str_index = "" Then Exit Sub
            If str_index <> "" Then
                _Carrier_Index = str_index
                getCarrier()
            Else
                _Carrier_Index = ""
                txtCarrier_ID.Text = ""
                txtCarrier_Name.Text = ""
            End If

            rFrm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A consignee can only be chosen within a customer, so without _Customer_Index the user gets
    ''' information message 8 and no popup opens. The popup receives the customer index to limit its
    ''' list.
    ''' </summary>
    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            If _Customer_Index = "" Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If

            Dim rFrm As New WMS_STD_Master.frmConsignee_Popup()
            rFrm.Customer_Index = _Customer_Index
            rFrm.ShowDialog()
            Dim str_index As String = ""
            str_index = rFrm.Consignee_Index
            ' Unlike the customer and carrier buttons, an empty result here clears the consignee
            ' index and text boxes (the Else branch below).
            If str_index <> "" Then
                _Customer_Shipping_Index = str_index
                txtConsignee_Id.Tag = str_index
                txtConsignee_Id.Text = rFrm.Consignee_ID
                txtConsignee_Name.Text = rFrm.Consignee_Name

                ' Looks up the consignee's shipping record by the id just shown and copies its
                ' route, sub-route and transport region into the combos. Each is set only when
                ' non-empty, so blank columns leave the user's earlier choice. The route is set
                ' before the sub-route.
                Dim m_cus_Shipping As ms_Customer_Shipping = New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.SEARCH)
                m_cus_Shipping.SelectCustomer_Shipping_ByID(txtConsignee_Id.Text)
                Dim m_dt As DataTable = New DataTable
                m_dt = m_cus_Shipping.GetDataTable

                If m_dt.Rows.Count > 0 Then
                    If m_dt.Rows(0).Item("Route_Index").ToString <> "" Then
                        cboRoute.SelectedValue = m_dt.Rows(0).Item("Route_Index").ToString
                    End If
                    If m_dt.Rows(0).Item("SubRoute_Index").ToString <> "" Then
                        cboSubRoute.SelectedValue = m_dt.Rows(0).Item("SubRoute_Index").ToString
                    End If
                    If m_dt.Rows(0).Item("TransportRegion_Index").ToString <> "" Then
                        cboRegion.SelectedValue = m_dt.Rows(0).Item("TransportRegion_Index").ToString
                    End If

                End If

            Else
                _Customer_Shipping_Index = ""
                txtConsignee_Id.Text = ""
                txtConsignee_Name.Text = ""
            End If
            rFrm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' When the USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION setting is on, locations are limited
    ''' to the chosen consignee. The popup then gets a WHERE clause on Str1, and without a consignee
    ''' the user is asked to select one first. When the setting is off, the popup gets an empty
    ''' filter and lists all locations.
    ''' </summary>
    Private Sub btnCustomer_Shipping_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer_Shipping_Location.Click
        Try
            Dim str_where As String = ""
            Dim str As config_CustomSetting
            str = New config_CustomSetting
            If str.getConfig_Key_USE("USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION") Then
                If txtConsignee_Id.Text = "" Then
                    W_Language.W_MSG_Information("กรุณาเลือก" & lblConsignee.Text & "ก่อน")
                    Exit Sub
                Else
                    ' Single quotes in the consignee id are doubled so the value stays inside the
                    ' SQL string literal; for example O'Neil becomes O''Neil.
                    str_where = " Where Str1 = '" & Replace(txtConsignee_Id.Text, "'", "''") & "'"
                End If

            Else
                str_where = ""
            End If
            Dim rFrm As New WMS_STD_Master.frmCus_Ship_Location_Popup()
            rFrm.strAddStrWhere = str_where
            rFrm.ShowDialog()
            Dim str_index As String = ""

            str_index = rFrm.Customer_Shipping_Location_Index
            ' An empty index means the popup closed with no pick, so the current location is kept.
            If str_index = "" Then Exit Sub
            If str_index <> "" Then
                _Customer_Shipping_Location_Index = str_index
                ' getCus_Shipping_Location_Index fills the location id, address, phone and fax
                ' text boxes from _Customer_Shipping_Location_Index.
                getCus_Shipping_Location_Index()
            Else
                _Customer_Shipping_Location_Index = ""
                txtShipping_Location_ID.Text = ""
                txtShip_Address.Text = ""
                txtShip_Phone.Text = ""
                txtShip_Fax.Text = ""
            End If
            ' A location counts as chosen only if both its id and its address came back non-empty;
            ' otherwise the stored index is cleared so the form does not keep a half-filled
            ' location.
            If txtShipping_Location_ID.Text = "" Or txtShip_Address.Text = "" Then
                _Customer_Shipping_Location_Index = ""
            End If
            rFrm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Prints the report file chosen in cboPrint, filtered to the current SalesOrder_Index. The
    ''' filter text starts with "And", so Loading_Report is given a condition to append; quotes in
    ''' the index are doubled as in the shipping location filter.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim c As config_Report = New config_Report
        Try
            Dim str_reportfilename As String = cboPrint.SelectedValue.ToString
            Dim RptVMS As New frmReportViewerMain
            Dim rptLoad As New Loading_Report(str_reportfilename, "And SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "'")
            RptVMS.CrystalReportViewer1.ReportSource = rptLoad.LoadReport()
            RptVMS.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs ValidateDataBeforeSave first and stops on failure. DoSaveDocument returns the saved
    ''' transport index, and an empty string means the save failed.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim _transport_Index As String = ""
        If Not ValidateDataBeforeSave() Then
            Exit Sub
        End If

        _transport_Index = DoSaveDocument()
        If _transport_Index <> "" Then
            ' After a successful save, Save and Delete are disabled and Print enabled, so the same
            ' document cannot be saved twice from this form.
            btnSave.Enabled = False
            btnDelete.Enabled = False
            btnPrint.Enabled = True
            W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
        Else
            W_Language.W_MSG_Information("ไม่สามารถบันทึกข้อมูลได้")
            Exit Sub
        End If
        ' The saved index is used to refresh the document number on screen, and _isSAVETO records
        ' that this form has saved its transport order.
        getSalesOrderNoFromIndex(_transport_Index)
        btnPrint.Enabled = True
        cboPrint.Enabled = True
        _isSAVETO = True
    End Sub

    ''' <summary>
    ''' Removes the current item row. Rows carrying a sales-order item index with Status 1, 2 or 6
    ''' are deleted as sales-order items after confirmation. Every other row is released by calling
    ''' SetItemSOisUSETO with its TO item index and 0. In each case the grid row is removed only
    ''' when the data layer returns True, and the subtotal is recalculated afterwards.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' An empty grid has no CurrentRow, so the handler stops before touching it.
            If grdSOItem.Rows.Count <= 0 Then
                Exit Sub
            End If
            Dim m_TO_Transaction As TOTransaction = New TOTransaction(TOTransaction.enuOperation_Type.UPDATE)
            With m_TO_Transaction
                Dim m_result As Boolean
                If Not grdSOItem.CurrentRow.Cells("Col_SOItem_Index").Value = "" Then

                    Select Case Status
                        Case 1, 2, 6
                            If W_Language.W_MSG_Confirm("คุณต้องการลบรายการใช่หรือไม่") = Windows.Forms.DialogResult.Yes Then

                                m_result = .Delete_SalesOrderItem(grdSOItem.CurrentRow.Cells("Col_SOItem_Index").Value)
                                If m_result Then
                                    grdSOItem.Rows.RemoveAt(grdSOItem.CurrentRow.Index)
                                End If
                                m_TO_Transaction = Nothing
                            End If
                        Case Else
                            m_result = m_TO_Transaction.SetItemSOisUSETO(grdSOItem.CurrentRow.Cells("Col_TOItem_Index").Value, 0)

                            If m_result Then
                                grdSOItem.Rows.RemoveAt(grdSOItem.CurrentRow.Index)
                            End If


                    End Select
                Else
                    m_result = m_TO_Transaction.SetItemSOisUSETO(grdSOItem.CurrentRow.Cells("Col_TOItem_Index").Value, 0)

                    If m_result Then
                        grdSOItem.Rows.RemoveAt(grdSOItem.CurrentRow.Index)
                    End If

                End If
                ' Runs even when nothing was removed, so the subtotal is recomputed from whatever
                ' rows remain.
                CalSubtotalAmount()
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Normalises the discount percent: non-numeric text becomes "0.00", and numeric text is
    ''' rewritten with thousands separators and two decimals, for example "12.5" to "12.50" and
    ''' "1500" to "1,500.00". The assignment raises this handler again with already formatted text.
    ''' CalNetAmount then recomputes the totals.
    ''' </summary>
    Private Sub txtDiscount_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount_Percent.TextChanged
        Try
            If Not IsNumeric(txtDiscount_Percent.Text) Then
                txtDiscount_Percent.Text = "0.00"
            Else
                txtDiscount_Percent.Text = CDbl(txtDiscount_Percent.Text).ToString("#,##0.00")
            End If
            CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same normalise-then-recalculate pattern as the discount percent. SetDEFAULT_VAT and
    ''' chkVAT_CheckedChanged both reach CalNetAmount through this handler when they set the
    ''' percent.
    ''' </summary>
    Private Sub txtVAT_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVAT_Percent.TextChanged
        Try
            If Not IsNumeric(txtVAT_Percent.Text) Then
                txtVAT_Percent.Text = "0.00"
            Else
                txtVAT_Percent.Text = CDbl(txtVAT_Percent.Text).ToString("#,##0.00")
            End If
            CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for the deposit amount; an empty box turns into "0.00" because an empty string
    ''' is not numeric.
    ''' </summary>
    Private Sub txtDeposit_Amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDeposit_Amt.TextChanged
        Try
            If Not IsNumeric(txtDeposit_Amt.Text) Then
                txtDeposit_Amt.Text = "0.00"
            Else
                txtDeposit_Amt.Text = CDbl(txtDeposit_Amt.Text).ToString("#,##0.00")
            End If
            CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checking VAT enables the percent box and loads the default rate. Unchecking disables it and
    ''' zeroes both the VAT amount and the percent. Setting the percent also fires its TextChanged
    ''' handler, so CalNetAmount can run twice here.
    ''' </summary>
    Private Sub chkVAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVAT.CheckedChanged
        Try
            If chkVAT.Checked Then
                txtVAT_Percent.Enabled = True
                SetDEFAULT_VAT()
            Else
                txtVAT_Percent.Enabled = False
                txtVAT.Text = "0.00"
                txtVAT_Percent.Text = "0.00"
            End If
            CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same normalise-then-recalculate pattern for the discount amount.
    ''' </summary>
    Private Sub txtDiscount_Amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount_Amt.TextChanged
        Try
            If Not IsNumeric(txtDiscount_Amt.Text) Then
                txtDiscount_Amt.Text = "0.00"
            Else
                txtDiscount_Amt.Text = CDbl(txtDiscount_Amt.Text).ToString("#,##0.00")
            End If
            CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only enables or disables the percent box; the value already in it is kept and no
    ''' recalculation happens here.
    ''' </summary>
    Private Sub chkDiscount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDiscount.CheckedChanged
        txtDiscount_Percent.Enabled = chkDiscount.Checked
    End Sub

    ''' <summary>
    ''' e.Handled takes CurrencyTextBox.CurrencyOnly's result, so a True return discards the key
    ''' before it reaches the box. The same guard is attached to each amount box below.
    ''' </summary>
    Private Sub txtSubtotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSubtotal.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtSubtotal, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key filter as txtSubtotal, for the discount percent.
    ''' </summary>
    Private Sub txtDiscount_Percent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount_Percent.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtDiscount_Percent, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key filter, for the discount amount.
    ''' </summary>
    Private Sub txtDiscount_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount_Amt.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtDiscount_Amt, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key filter, for the VAT percent.
    ''' </summary>
    Private Sub txtVAT_Percent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAT_Percent.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtVAT_Percent, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key filter, for the VAT amount.
    ''' </summary>
    Private Sub txtVAT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAT.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtVAT, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key filter, for the deposit amount.
    ''' </summary>
    Private Sub txtDeposit_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDeposit_Amt.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtDeposit_Amt, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key filter, for the net amount.
    ''' </summary>
    Private Sub txtNet_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNet_Amt.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtNet_Amt, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the newly selected currency and copies its ExRate into txtExRate. If no row
    ''' matches, the previous rate stays. Setting the text triggers txtExRate_TextChanged, which
    ''' formats it.
    ''' </summary>
    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        Dim m_Currency As svms_Currency = New svms_Currency(svms_Currency.enuOperation_Type.SEARCH)
        With m_Currency
            Dim m_dt As DataTable = New DataTable

            Try
                .GetAllCurrency(cboCurrency.SelectedValue)

                m_dt = .DataTable
                If m_dt.Rows.Count > 0 Then
                    txtExRate.Text = m_dt.Rows(0).Item("ExRate").ToString
                End If
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            Finally
                m_Currency = Nothing
                m_dt = Nothing
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Rewrites a numeric exchange rate to two decimals, for example "35.1234" to "35.12".
    ''' Non-numeric text is left as typed, unlike the amount boxes, which reset it to "0.00".
    ''' </summary>
    Private Sub txtExRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExRate.TextChanged
        If IsNumeric(txtExRate.Text) Then
            txtExRate.Text = Format(CDbl(txtExRate.Text.ToString), "#,##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Loads the customer whose index is in _Customer_Index and fills the index and the id, name,
    ''' address, phone and fax boxes from the first matching row. With no match, the index and every
    ''' customer box are cleared, so a stale index cannot survive a failed lookup.
    ''' </summary>
    Private Sub getCustomer()
        Dim m_ms_Customer As ms_Customer = New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        With m_ms_Customer
            Dim m_dt As DataTable = New DataTable

            Try
                .getPopup_Customer("Customer_Index", _Customer_Index.ToString)
                m_dt = .DataTable
                If m_dt.Rows.Count > 0 Then
                    _Customer_Index = m_dt.Rows(0).Item("Customer_Index").ToString
                    txtCustomer_Id.Text = m_dt.Rows(0).Item("Customer_Id").ToString
                    txtCustomer_Name.Text = m_dt.Rows(0).Item("Customer_Name").ToString
                    txtCustomer_Address.Text = m_dt.Rows(0).Item("Address").ToString
                    txtCustomer_Phone.Text = m_dt.Rows(0).Item("Tel").ToString
                    txtCustomer_Fax.Text = m_dt.Rows(0).Item("Fax").ToString
                Else
                    _Customer_Index = ""
                    txtCustomer_Id.Text = ""
                    txtCustomer_Name.Text = ""
                    txtCustomer_Address.Text = ""
                    txtCustomer_Phone.Text = ""
                    txtCustomer_Fax.Text = ""
                End If
            Catch ex As Exception
                Throw ex
            Finally
                m_ms_Customer = Nothing
                m_dt = Nothing
            End Try
        End With
    End Sub
End Class
