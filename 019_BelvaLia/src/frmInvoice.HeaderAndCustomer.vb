' Drives the header and customer side of an invoice form. It loads a stored invoice into the
' header controls and binds its item and other-charge grids from data-layer objects. It fills the
' currency, payment and document-type combo boxes and looks up the bill-to customer and ship-to
' party through modal popups. It deletes selected items, and it triggers net-total recalculation
' when VAT, discount, deposit or subtotal change. The customer is shared through _Customer_Index
' and the ship-to party through txtCustomerShipping_Id.Tag. The combo boxes must be bound before
' getInvoiceHeader sets their SelectedValue, because WinForms rejects SelectedValue on a list
' control that has no ValueMember.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_Formula
Imports WMS_STD_RENLARIA_Report
Imports Microsoft.Win32
Imports BelvaLia.FormulaClass_Invfunction

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

#Region "Get Currency"


    ''' <summary>
    ''' Routes KeyPress on the numeric text boxes through one filter. AddHandler does not remove
    ''' duplicates, so calling this twice makes each key run the filter twice per control.
    ''' </summary>
    Public Sub AddCurrencyTextBox()
        Try

            AddHandler txtWeight.KeyPress, AddressOf keypressed
            AddHandler txtVolume.KeyPress, AddressOf keypressed
            AddHandler txtCharge_Value.KeyPress, AddressOf keypressed
            AddHandler txtQty.KeyPress, AddressOf keypressed
            AddHandler txtUnitPrice.KeyPress, AddressOf keypressed
            AddHandler txtAmount.KeyPress, AddressOf keypressed
            AddHandler txtExRate.KeyPress, AddressOf keypressed
            AddHandler txtCreditTerm.KeyPress, AddressOf keypressed
            AddHandler txtSubtotal.KeyPress, AddressOf keypressed
            AddHandler txtDiscount_Amt.KeyPress, AddressOf keypressed
            AddHandler txtVAT.KeyPress, AddressOf keypressed
            AddHandler txtDeposit_Amt.KeyPress, AddressOf keypressed
            AddHandler txtNet_Amt.KeyPress, AddressOf keypressed
            AddHandler txtVAT_Percent.KeyPress, AddressOf keypressed
            AddHandler txtFlo5.KeyPress, AddressOf keypressed

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Setting e.Handled to True discards the typed character, so a key is kept only when
    ''' CurrencyTextBox.CurrencyOnly returns False for it.
    ''' </summary>
    Public Sub keypressed(ByVal o As Object, ByVal e As KeyPressEventArgs)
        e.Handled = CurrencyTextBox.CurrencyOnly(o, e.KeyChar, True)
    End Sub

#End Region

#Region "Header/Detail Click"
    ''' <summary>
    ''' Copies the first header row for the invoice into the controls, or leaves them untouched when
    ''' no row exists. Several assignments raise event handlers in this file, so the order of the
    ''' lines matters.
    ''' </summary>
    Public Sub getInvoiceHeader(ByVal Invoice_index As String)

        Dim sql As String
        Dim DT As New DataTable
        Dim objInvoice As New tb_Invoice
        objInvoice.getInvoiceHeader(Invoice_index)
        DT = objInvoice.DataTable

        Try
            If (DT.Rows.Count > 0) Then

                txtInvoice_No.Text = DT.Rows(0).Item("Invoice_No").ToString()
                dtpInvoice_Date.Value = CDate(DT.Rows(0).Item("Invoice_Date").ToString())
                txtCustomer_Id.Text = DT.Rows(0).Item("Customer_Id").ToString()
                _Customer_Index = DT.Rows(0).Item("Customer_Index").ToString()
                ' getCustomer fills the billing fields from the customer master. The lines that
                ' follow overwrite them with the values stored on the invoice, so moving this call
                ' lower would replace the invoice's saved billing data.
                getCustomer()
                cboDocumentType.SelectedValue = DT.Rows(0).Item("DocumentType_Index").ToString()
                txtBill_Address.Text = DT.Rows(0).Item("Billing_Address").ToString()
                txtBill_Phone.Text = DT.Rows(0).Item("Billing_Tel").ToString()
                txtBill_Fax.Text = DT.Rows(0).Item("Billing_Fax").ToString()
                txtStatus.Text = ""
                txtTax_No.Text = DT.Rows(0).Item("Tax_No").ToString()
                txtUser.Text = DT.Rows(0).Item("Add_by").ToString()
                txtRef1.Text = DT.Rows(0).Item("Ref_No1").ToString()
                txtRef2.Text = DT.Rows(0).Item("Ref_No2").ToString()
                ' Selecting the currency runs cboCurrency_SelectedIndexChanged, which writes the
                ' currency's current rate into txtExRate. The next line must follow so that the
                ' rate saved on the invoice wins.
                cboCurrency.SelectedValue = DT.Rows(0).Item("Currency_Index").ToString()
                cboConditionPay.SelectedValue = DT.Rows(0).Item("PaymentMethod_Index").ToString()
                txtExRate.Text = DT.Rows(0).Item("Exchange_Rate").ToString()
                txtCreditTerm.Text = DT.Rows(0).Item("Credit_Term").ToString()
                dtpDue_Date.Value = CDate(DT.Rows(0).Item("Due_Date").ToString())
                txtRemark.Text = DT.Rows(0).Item("Remark").ToString()

                txtCustomerShipping_Id.Text = DT.Rows(0).Item("Customer_Shipping_Id").ToString()
                txtCustomerShipping_Id.Tag = DT.Rows(0).Item("Customer_Shipping_Index").ToString()
                txtCustomerShipping_Name.Text = DT.Rows(0).Item("Company_Name").ToString()

                ' With no stored ship-to id or company name, the customer's id and name set above
                ' stand in for them.
                If (DT.Rows(0).Item("Customer_Shipping_Id").ToString() = "") Then
                    txtCustomerShipping_Id.Text = txtCustomer_Id.Text
                End If
                If (DT.Rows(0).Item("Company_Name").ToString() = "") Then
                    txtCustomerShipping_Name.Text = txtCustomer_Name.Text
                End If

                txtShip_Address.Text = DT.Rows(0).Item("Shipping_Address").ToString()
                txtShip_Phone.Text = DT.Rows(0).Item("Shipping_Tel").ToString()
                txtShip_Fax.Text = DT.Rows(0).Item("Shipping_Fax").ToString()

                txtSubtotal.Text = DT.Rows(0).Item("Amount").ToString()
                ' The stored percent is shown with four decimals and grouping, e.g. 7 becomes
                ' "7.0000". Because that text is not "0", it passes the guard in
                ' txtDiscount_Percent_TextChanged and triggers a recalculation.
                txtDiscount_Percent.Text = Format(CDbl(DT.Rows(0).Item("Discount_Percent").ToString()), "#,##0.0000")
                txtDiscount_Amt.Text = DT.Rows(0).Item("Discount_Amt").ToString()
                ' An empty or zero stored percent leaves VAT unchecked.
                If DT.Rows(0).Item("VAT_Percent").ToString() = "" OrElse CDbl(DT.Rows(0).Item("VAT_Percent").ToString()) = 0 Then
                    chkVAT.Checked = False
                Else
                    ' Checking the box fires chkVAT_CheckedChanged when the state changes, which
                    ' loads DEFAULT_VAT into txtVAT_Percent. The next line then replaces it with
                    ' the invoice's own percent.
                    chkVAT.Checked = True
                End If
                txtVAT_Percent.Text = Format(CDbl(DT.Rows(0).Item("VAT_Percent").ToString()), "#,##0.0000")
                txtVAT.Text = DT.Rows(0).Item("VAT").ToString()
                txtDeposit_Amt.Text = DT.Rows(0).Item("Deposit_Amt").ToString()
                txtNet_Amt.Text = DT.Rows(0).Item("Net_Amt").ToString()
                _Status = CInt(DT.Rows(0).Item("Status").ToString())

                ' Empty dates are skipped, so the pickers keep whatever value they held before.
                If (DT.Rows(0).Item("Start_Date").ToString() <> "") Then
                    dtpBegindate.Value = DT.Rows(0).Item("Start_Date")

                End If
                If (DT.Rows(0).Item("End_Date").ToString() <> "") Then
                    dtpEndDate.Value = DT.Rows(0).Item("End_Date")

                End If

                txtStr10.Text = DT.Rows(0).Item("Str10").ToString()

                ' FormatNumber rounds to two decimals with digit grouping, e.g. 1234.5 shows as
                ' "1,234.50", while txtSubtotal above keeps the raw stored text.
                txtSubtotal0.Text = FormatNumber(DT.Rows(0).Item("Amount"), 2)


                txtFlo5.Text = FormatNumber(DT.Rows(0).Item("Flo5"), 2)

            End If

            ' Runs whether or not a header row was found.
            ManageButtom()

        Catch ex As Exception
            Throw ex
        Finally

            DT = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Binds the invoice's item rows to grdInvoiceItem. Any previous binding is replaced.
    ''' </summary>
    Public Sub getInvoiceItem(ByVal Invoice_index As String)
        Dim objRcvItem As New tb_InvoiceItem
        Dim DT As New DataTable

        Try
            objRcvItem.getInvoiceItemView(Invoice_index)

            DT = objRcvItem.DataTable
            grdInvoiceItem.DataSource = DT
            grdInvoiceItem.Update()
            grdInvoiceItem.Refresh()

        Catch ex As Exception
            Throw ex
        Finally
            DT = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Binds the other-charge rows and sets the editing state. With rows present, totals are
    ''' computed, only Edit and Adjust stay enabled, and the value columns become read-only. With no
    ''' rows, only Show is enabled.
    ''' </summary>
    Public Sub getInvoiceOtherCharge(ByVal Invoice_index As String)

        Dim objRcvOtherChargeItem As New tb_InvoiceOtherCharge
        Dim DT As New DataTable
        Try
            objRcvOtherChargeItem.getInvoiceOtherChargeView(Invoice_index)

            DT = objRcvOtherChargeItem.DataTable

            grdOtherCharge.DataSource = DT
            grdOtherCharge.Update()
            grdOtherCharge.Refresh()

            If grdOtherCharge.RowCount > 0 Then
                Call CalAmountAllAndChargeValueAll(DT)

                btn_Del_OC.Enabled = False
                btn_Save_OC.Enabled = False
                btn_show_OC.Enabled = False
                btn_Edit_OC.Enabled = True
                btnAdjustOtherCharge.Enabled = True

                Col_Amount.ReadOnly = True
                Col_AmountItem.ReadOnly = True
                col_Charge_Value_2.ReadOnly = True
                Col_Pallet.ReadOnly = True
                Col_Weight.ReadOnly = True
                Col_Volume.ReadOnly = True
                col_total_Qty.ReadOnly = True
                col_RT.ReadOnly = True
                Col_UnitPrice.ReadOnly = True

            Else
                btn_Del_OC.Enabled = False
                btn_Save_OC.Enabled = False
                btn_show_OC.Enabled = True
                btn_Edit_OC.Enabled = False
                btnAdjustOtherCharge.Enabled = False
            End If

        Catch ex As Exception
            Throw ex
        Finally
            DT = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Sums the Amount and Charge_Value columns over all rows. Each cell's text is converted to
    ''' Double by implicit conversion, so empty or non-numeric text throws. Example: Amount 100 and
    ''' 50.5 give 150.5, written unformatted as "150.5".
    ''' </summary>
    Public Sub CalAmountAllAndChargeValueAll(ByVal pdtOtherCharge As DataTable)
        Try

            Dim _Amount_All As Double = 0
            Dim _Charge_Value_All As Double = 0
            For Index As Integer = 0 To pdtOtherCharge.Rows.Count - 1
                _Amount_All = _Amount_All + pdtOtherCharge.Rows(Index).Item("Amount").ToString()
                _Charge_Value_All = _Charge_Value_All + pdtOtherCharge.Rows(Index).Item("Charge_Value").ToString()

            Next


            txtAmountAll.Text = _Amount_All.ToString()
            txtCharge_Value_All.Text = _Charge_Value_All.ToString()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads the DEFAULT_VAT setting into txtVAT_Percent and checks chkVAT when the setting exists.
    ''' When chkVAT is already checked, as it is when called from chkVAT_CheckedChanged, setting
    ''' Checked again raises no event, so this does not recurse.
    ''' </summary>
    Public Sub SetDEFAULT_VAT()

        Dim Obj As New config_CustomSetting
        Dim DT As New DataTable

        Try

            Obj.GetConfig_Value("DEFAULT_VAT", "")
            DT = Obj.DataTable
            If Not DT.Rows.Count <= 0 Then

                txtVAT_Percent.Text = DT.Rows(0).Item("Config_Value").ToString()
                chkVAT.Checked = True
            Else


                ' The number is converted to the text "0", which txtVAT_Percent_TextChanged
                ' ignores, so no recalculation follows.
                txtVAT_Percent.Text = 0

            End If

        Catch ex As Exception
            Throw ex
        Finally

            DT = Nothing
            Obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds payment types to cboConditionPay. DisplayMember and ValueMember are set before
    ''' DataSource so the binding uses those columns from the start, and BeginUpdate/EndUpdate hold
    ''' back repainting meanwhile.
    ''' </summary>
    Private Sub getConditionPay()
        Dim objTerm As New tb_Invoice_PaymentType(tb_Invoice_PaymentType.enuOperation_Type.opr_Select)
        Dim DT As New DataTable
        Try

            objTerm.GetAllAsDataTable()

            DT = objTerm.DataTable

            With cboConditionPay
                .BeginUpdate()
                .DisplayMember = "Description"
                .ValueMember = "PaymentType_Index"
                .DataSource = DT
                .EndUpdate()
            End With

        Catch ex As Exception
            Throw ex

        Finally

            objTerm = Nothing
            DT = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Binds currencies to cboCurrency the same way. Assigning DataSource can select the first row
    ''' and so run cboCurrency_SelectedIndexChanged, which sets the labels and txtExRate.
    ''' </summary>
    Private Sub getCurrentCy()
        Dim objConfig As New svms_Currency
        Dim DT As New DataTable

        Try

            objConfig.GetAllAsDataTable()

            DT = objConfig.DataTable

            With cboCurrency
                .BeginUpdate()
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = DT
                .EndUpdate()
            End With

        Catch ex As Exception
            Throw ex

        Finally
            objConfig = Nothing
            DT = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Binds the document types that the data layer returns for the given process id.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim Obj As New ms_DocumentType(ms_DocumentType.enuOperation_Type.opr_Select)
        Dim DT As New DataTable
        Try
            Obj.getDocumentType(Process_Id)
            DT = Obj.DataTable
            With cboDocumentType
                .BeginUpdate()
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = DT
                .EndUpdate()
            End With
        Catch ex As Exception
            Throw ex
        Finally
            Obj = Nothing
            DT = Nothing
        End Try

    End Sub

#End Region

#Region "***  Close Button "

    ''' <summary>
    ''' When an unsaved new entry (SaveType 0 with Save enabled) has item rows,
    ''' DeleteFromDictWhenExit runs before the form closes. Errors are shown in a message box rather
    ''' than rethrown, so the form stays open when one occurs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            If (btnSave.Enabled = True) And (SaveType = 0) Then
                If (grdInvoiceItem.RowCount > 0) Then
                    DeleteFromDictWhenExit()
                End If
            End If
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets _EditType to 0 and re-enables Delete.
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            _EditType = 0
            btnDelete.Enabled = True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region "Customer"

    ''' <summary>
    ''' Opens the customer popup modally and reads its Customer_Index after it returns. An empty
    ''' index clears the customer fields.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim frm As New frmCustmer_Popup
            frm.ShowDialog()
            Dim strCustomer_Index As String = ""
            _Customer_Index = frm.Customer_Index
            strCustomer_Index = frm.Customer_Index

            If strCustomer_Index <> "" Then
                _Customer_Index = strCustomer_Index
                getCustomer()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

            ' After the lookup, _Customer_Index stays non-empty only when both id and name were
            ' filled, so btnCustomerShip_Click can rely on it.
            If txtCustomer_Id.Text = "" Or txtCustomer_Name.Text = "" Then
                _Customer_Index = ""
            End If

            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the customer in _Customer_Index. A found row overwrites the bill-to fields and runs
    ''' FindStockAt. No row clears the index and all bill-to fields. getServiceChargeOther runs in
    ''' both cases.
    ''' </summary>
    Private Sub getCustomer()
        Dim objCustomer As New ms_Customer(ms_Customer.enuOperation_Type.opr_Select)
        Dim DT As New DataTable
        Try
            objCustomer.selectCustomerInfo(_Customer_Index.ToString(), " ")
            DT = objCustomer.DataTable

            If DT.Rows.Count > 0 Then
                _Customer_Index = DT.Rows(0).Item("Customer_Index").ToString()
                txtCustomer_Id.Text = DT.Rows(0).Item("Customer_Id").ToString()
                txtCustomer_Name.Text = DT.Rows(0).Item("Customer_Name").ToString()
                Dim strAddress As String = DT.Rows(0).Item("Address").ToString()
                txtBill_Address.Text = strAddress
                txtBill_Phone.Text = DT.Rows(0).Item("Tel").ToString()
                txtBill_Fax.Text = DT.Rows(0).Item("Fax").ToString()
                FindStockAt()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                txtBill_Address.Text = ""
                txtBill_Phone.Text = ""
                txtBill_Fax.Text = ""
            End If

            getServiceChargeOther()

        Catch ex As Exception
            Throw ex
        Finally
            objCustomer = Nothing
            DT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Needs a chosen customer first, because the popup is filtered by _Customer_Index. Without
    ''' one, message 8 is shown and nothing opens.
    ''' </summary>
    Private Sub btnCustomerShip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerShip.Click
        Try
            If _Customer_Index = "" Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If

            Dim frm As New frmConsignee_Popup
            frm.Customer_Index = _Customer_Index
            frm.ShowDialog()
            Dim strConsignee_Index As String = ""
            strConsignee_Index = frm.Consignee_Index
            frm.Dispose()

            ' The chosen index is parked in the Tag, since getCustomer_Shipper reads its key from
            ' there.
            If strConsignee_Index <> "" Then
                txtCustomerShipping_Id.Tag = strConsignee_Index
                getCustomer_Shipper()
            Else
                txtCustomerShipping_Id.Tag = ""
                txtCustomerShipping_Id.Text = ""
                txtCustomerShipping_Name.Text = ""
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the ship-to record whose index is in txtCustomerShipping_Id.Tag, so the Tag must be
    ''' set beforehand or ToString fails. The displayed id comes from the "str1" column. An unknown
    ''' index clears all ship-to fields.
    ''' </summary>
    Private Sub getCustomer_Shipper()
        Dim objCustomerShipping As New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.opr_Select)
        Dim DT As New DataTable
        Try
            objCustomerShipping.SelectFor_EditData_Click(txtCustomerShipping_Id.Tag.ToString())
            DT = objCustomerShipping.DataTable

            If DT.Rows.Count > 0 Then
                txtCustomerShipping_Id.Tag = DT.Rows(0).Item("Customer_Shipping_Index").ToString()
                txtCustomerShipping_Id.Text = DT.Rows(0).Item("str1").ToString()
                txtCustomerShipping_Name.Text = DT.Rows(0).Item("Company_Name").ToString()
                Dim strAddress As String = DT.Rows(0).Item("Address").ToString()
                txtShip_Address.Text = strAddress
                txtShip_Phone.Text = DT.Rows(0).Item("Tel").ToString()
                txtShip_Fax.Text = DT.Rows(0).Item("Fax").ToString()
            Else
                txtCustomerShipping_Id.Tag = ""
                txtCustomerShipping_Id.Text = ""
                txtCustomerShipping_Name.Text = ""
                txtShip_Address.Text = ""
                txtShip_Phone.Text = ""
                txtShip_Fax.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objCustomerShipping = Nothing
            DT = Nothing
        End Try
    End Sub

#End Region

#Region "Currency"

    ''' <summary>
    ''' Keeps _Currency_Index and the five currency labels in step with the selection, then loads
    ''' that currency's rate. txtExRate changes only when a rate row is found. The label assignments
    ''' sit outside the Try, so their errors reach the caller.
    ''' </summary>
    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        _Currency_Index = cboCurrency.SelectedValue
        lblCurrency1.Text = cboCurrency.Text
        lblCurrency2.Text = cboCurrency.Text
        lblCurrency3.Text = cboCurrency.Text
        lblCurrency4.Text = cboCurrency.Text
        lblCurrency5.Text = cboCurrency.Text

        Dim objCurrency As New svms_Currency(svms_Currency.enuOperation_Type.opr_Select)
        Dim DT As New DataTable
        Try
            objCurrency.GetAllCurrency(cboCurrency.SelectedValue)
            DT = objCurrency.DataTable
            If DT.Rows.Count > 0 Then
                txtExRate.Text = DT.Rows(0).Item("ExRate").ToString()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            objCurrency = Nothing
            DT = Nothing
        End Try
    End Sub

#End Region

#Region "Delete Item"

    ''' <summary>
    ''' Deletes one grid row's item through InvTransaction, using the current Invoice_index, the
    ''' row's ColIndex and its ServiceCharge_Type. The helper converts the cell values to String and
    ''' Double before the call.
    ''' </summary>
    Private Sub DeleteInvoiceItem(ByVal iRowIndex As Integer)
        Try
            Dim dblServiceCharge_Type As Double
            Dim objInvTransaction As InvTransaction
            Dim strItem_Index As String

            strItem_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdInvoiceItem.Rows(iRowIndex).Cells("ColIndex").Value, GetType(String))
            dblServiceCharge_Type = 0
            dblServiceCharge_Type = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdInvoiceItem.Rows(iRowIndex).Cells("ServiceCharge_Type").Value, GetType(Double))

            objInvTransaction = New InvTransaction(InvTransaction.enuOperation_Type.opr_Delete)
            objInvTransaction.DeleteItem(Invoice_index, strItem_Index, dblServiceCharge_Type)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation and exits on No. It then deletes each selected item in the data layer
    ''' before removing its grid row.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If grdInvoiceItem.Rows.Count > 0 Then
                Dim intSelectedCount As Integer = grdInvoiceItem.Rows.GetRowCount(DataGridViewElementStates.Selected)

                If intSelectedCount > 0 Then
                    If W_Language.W_MSG_Confirm("ท่านต้องการลบรายการตามที่เลือก ใช่หรือไม่ ") = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If

                    ' Counting down keeps position i inside SelectedRows as each removal shrinks
                    ' that collection by one.
                    For i As Integer = intSelectedCount - 1 To 0 Step -1
                        Dim intRowIndex As Integer = grdInvoiceItem.SelectedRows(i).Index
                        DeleteInvoiceItem(intRowIndex)
                        grdInvoiceItem.Rows.RemoveAt(intRowIndex)
                    Next

                    ' Renumbers ColItemSeq from 1 without gaps, e.g. deleting the second of four
                    ' rows leaves 1, 2, 3.
                    For intSeq As Integer = 1 To grdInvoiceItem.Rows.Count
                        grdInvoiceItem.Rows(intSeq - 1).Cells("ColItemSeq").Value = intSeq
                    Next
                End If

                ' An empty or zero subtotal skips the recalculation.
                If txtSubtotal.Text = "0" Or txtSubtotal.Text = "" Then
                    Exit Sub
                End If

                CalNetTotalAmount("")
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub DeleteFromDictWhenSelectDataGrid(ByVal current_Index As Integer)
        Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub DeleteFromDictWhenExit()
        Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Calculate"

    ''' <summary>
    ''' Checking enables the percent box and loads the default rate. Unchecking disables it and
    ''' zeroes VAT and percent. Each branch then recalculates with an empty field name. The "0"
    ''' written to txtVAT_Percent is skipped by its TextChanged guard, but loading a non-zero
    ''' default also triggers a recalculation from that handler.
    ''' </summary>
    Private Sub chkVAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVAT.CheckedChanged
        Try
            If chkVAT.Checked Then
                txtVAT_Percent.Enabled = True
                SetDEFAULT_VAT()
                CalNetTotalAmount("")
            Else
                txtVAT_Percent.Enabled = False
                txtVAT.Text = "0"
                txtVAT_Percent.Text = "0"
                CalNetTotalAmount("")
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Text of exactly "0" or empty does not recalculate, while other zeros such as "0.0000" do.
    ''' The control's Name is passed so CalNetTotalAmount receives which field changed.
    ''' </summary>
    Private Sub txtVAT_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVAT_Percent.TextChanged
        Try
            If txtVAT_Percent.Text = "0" Or txtVAT_Percent.Text = "" Then
                Exit Sub
            End If
            CalNetTotalAmount(txtVAT_Percent.Name.ToString())
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same guard as the VAT percent box: "0" and empty text skip the recalculation, and the
    ''' control name is passed along.
    ''' </summary>
    Private Sub txtDiscount_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount_Percent.TextChanged
        Try
            If txtDiscount_Percent.Text = "0" Or txtDiscount_Percent.Text = "" Then
                Exit Sub
            End If
            CalNetTotalAmount(txtDiscount_Percent.Name.ToString())
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same guard: a deposit of exactly "0" or empty text does not recalculate.
    ''' </summary>
    Private Sub txtDeposit_Amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDeposit_Amt.TextChanged
        Try
            If txtDeposit_Amt.Text = "0" Or txtDeposit_Amt.Text = "" Then
                Exit Sub
            End If
            CalNetTotalAmount(txtDeposit_Amt.Name.ToString())
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same guard for the subtotal. Text set by getInvoiceHeader also lands here and recalculates
    ''' during loading.
    ''' </summary>
    Private Sub txtSubtotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubtotal.TextChanged
        Try
            If txtSubtotal.Text = "0" Or txtSubtotal.Text = "" Then
                Exit Sub
            End If
            CalNetTotalAmount(txtSubtotal.Name.ToString())
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

End Class
