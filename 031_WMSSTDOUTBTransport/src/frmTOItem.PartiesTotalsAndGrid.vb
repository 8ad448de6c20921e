' Keeps the transport order form's party details, money totals and item grid in step, and loads a
' saved order header into the form. Each party lookup reads its private index field
' (_Customer_Index, _Carrier_Index, _Customer_Shipping_Index, _Customer_Shipping_Location_Index)
' as the search key, then either replaces it with the found row's index and fills the text boxes,
' or clears both. Grid edits flow one way: a quantity or price change recomputes the row's
' Col_Amount, writing Col_Amount raises the value-changed event again, and that pass sums all
' amounts into txtSubtotal before CalNetAmount derives VAT and net. getSOHeader fills the same
' index fields, controls and totals from one stored header row.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_OUTB_SO
Imports WMS_STD_OUTB_Transport_Datalayer
Partial Public Class frmTOItem
    Inherits System.Windows.Forms.Form

#Region "Part TO ---------------------------------------------------------------------------"


    ''' <summary>
    ''' Fills the customer text boxes from a supplier master record, so the customer fields of this
    ''' form are sourced from supplier data.
    ''' </summary>
    Private Sub getSupplier()
        Dim mdt_Supplier, mdt_ms_Supplier As DataTable
        Dim mc_ms_Supplier As New ms_Supplier(ms_Supplier.enuOperation_Type.Transaction)
        mdt_ms_Supplier = New DataTable()

        Try
            ' The current _Customer_Index is used as the Supplier_Index search value, so the field
            ' must already hold a key (or be empty) before this runs.
            mc_ms_Supplier.getPopup_Supplier("Supplier_Index", _Customer_Index.ToString)
            mdt_Supplier = mc_ms_Supplier.DataTable
            ' Only the first matching row is used; an empty result clears the index along with
            ' every customer box, so a stale key cannot survive a failed lookup.
            If mdt_Supplier.Rows.Count > 0 Then
                _Customer_Index = mdt_Supplier.Rows(0).Item("Supplier_Index").ToString()
                txtCustomer_Id.Text = mdt_Supplier.Rows(0).Item("Supplier_Id").ToString
                txtCustomer_Name.Text = mdt_Supplier.Rows(0).Item("Supplier_Name").ToString
                txtCustomer_Address.Text = mdt_Supplier.Rows(0).Item("Address").ToString
                txtCustomer_Phone.Text = mdt_Supplier.Rows(0).Item("tel").ToString
                txtCustomer_Fax.Text = mdt_Supplier.Rows(0).Item("fax").ToString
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
            mc_ms_Supplier = Nothing
            mdt_ms_Supplier = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup-then-fill pattern as getSupplier, keyed on _Carrier_Index; the carrier name
    ''' comes from the Description column.
    ''' </summary>
    Private Sub getCarrier()
        Dim mdt_Carrier, mdt_ms_Carrier As DataTable
        Dim mc_ms_Carrier As New ms_Carrier(ms_Carrier.enuOperation_Type.Transaction)
        mdt_ms_Carrier = New DataTable()

        Try
            mc_ms_Carrier.getPopup_Carrier("Carrier_Index", _Carrier_Index.ToString)
            mdt_Carrier = mc_ms_Carrier.DataTable
            If mdt_Carrier.Rows.Count > 0 Then
                _Carrier_Index = mdt_Carrier.Rows(0).Item("Carrier_Index").ToString()
                txtCarrier_ID.Text = mdt_Carrier.Rows(0).Item("Carrier_Id").ToString
                txtCarrier_Name.Text = mdt_Carrier.Rows(0).Item("Description").ToString
            Else
                _Carrier_Index = ""
                txtCarrier_ID.Text = ""
                txtCarrier_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            mc_ms_Carrier = Nothing
            mdt_ms_Carrier = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the consignee by _Customer_Shipping_Index; the consignee ID box is filled from the
    ''' generic Str1 column, not from a column named as an ID.
    ''' </summary>
    Private Sub getCustomer_Shipping()
        Dim mdt_Customer_Shipping, mdt_ms_Customer_Shipping As DataTable
        Dim mc_ms_Customer_Shipping As New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.Transaction)
        mdt_ms_Customer_Shipping = New DataTable()

        Try
            mc_ms_Customer_Shipping.getPopup_CustomerShip("Customer_Shipping_Index", _Customer_Shipping_Index.ToString)
            mdt_Customer_Shipping = mc_ms_Customer_Shipping.DataTable
            If mdt_Customer_Shipping.Rows.Count > 0 Then
                _Customer_Shipping_Index = mdt_Customer_Shipping.Rows(0).Item("Customer_Shipping_Index").ToString()
                txtConsignee_Id.Text = mdt_Customer_Shipping.Rows(0).Item("Str1").ToString
                txtConsignee_Name.Text = mdt_Customer_Shipping.Rows(0).Item("Company_Name").ToString
            Else
                _Customer_Shipping_Index = ""
                txtConsignee_Id.Text = ""
                txtConsignee_Name.Text = ""

            End If

        Catch ex As Exception
            Throw ex
        Finally
            mc_ms_Customer_Shipping = Nothing
            mdt_ms_Customer_Shipping = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the shipping location from _Customer_Shipping_Location_Index, fills address, phone
    ''' and fax, selects province and district, and derives route and sub-route from the location's
    ''' postcode.
    ''' </summary>
    Private Sub getCus_Shipping_Location_Index()
        Dim mdt_Customer_Shipping_Location, mdt_ms_Customer_Shipping_Location As DataTable
        Dim mc_ms_Customer_Shipping_Location As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Transaction)
        mdt_ms_Customer_Shipping_Location = New DataTable()
        Dim strPostCode As String = ""
        Try
            ' The filter is passed as a ready-made WHERE clause with the index appended as text,
            ' so an empty index produces a clause with nothing after the equals sign.
            mc_ms_Customer_Shipping_Location.getCus_Ship_Locartion_SearchPopUp(" WHERE Customer_Shipping_Location_Index = " & _Customer_Shipping_Location_Index.ToString)
            mdt_Customer_Shipping_Location = mc_ms_Customer_Shipping_Location.GetDataTable
            If mdt_Customer_Shipping_Location.Rows.Count > 0 Then
                _Customer_Shipping_Location_Index = mdt_Customer_Shipping_Location.Rows(0).Item("Customer_Shipping_Location_Index").ToString()
                txtShipping_Location_ID.Text = mdt_Customer_Shipping_Location.Rows(0).Item("Shipping_Location_Name").ToString()
                txtShip_Address.Text = mdt_Customer_Shipping_Location.Rows(0).Item("AddressShipping_Location").ToString()
                txtShip_Phone.Text = mdt_Customer_Shipping_Location.Rows(0).Item("Tel").ToString()
                txtShip_Fax.Text = mdt_Customer_Shipping_Location.Rows(0).Item("Fax").ToString()
                ' Province and district are set only when the row has a value; otherwise the combo
                ' boxes keep whatever was selected before.
                If mdt_Customer_Shipping_Location.Rows(0).Item("Province_Index").ToString() <> "" Then
                    cboProvince.SelectedValue = mdt_Customer_Shipping_Location.Rows(0).Item("Province_Index").ToString()
                End If
                If mdt_Customer_Shipping_Location.Rows(0).Item("District_Index").ToString() <> "" Then
                    cboDistrict.SelectedValue = mdt_Customer_Shipping_Location.Rows(0).Item("District_Index").ToString()
                End If
                strPostCode = mdt_Customer_Shipping_Location.Rows(0).Item("Postcode").ToString()
                ' The route lookup runs only for a non-empty postcode; if no sub-route row
                ' matches, cboRoute and cboSubRoute are left unchanged.
                If strPostCode <> "" Then
                    Dim mc_ms_tb_Sales_Order As New tb_SalesOrder()
                    Dim mdt_ms_tb_Sales_Order As New DataTable()
                    mc_ms_tb_Sales_Order.GetSubRouteByPostcode(strPostCode)
                    mdt_ms_tb_Sales_Order = mc_ms_tb_Sales_Order.GetDataTable
                    If mdt_ms_tb_Sales_Order.Rows.Count > 0 Then
                        cboRoute.SelectedValue = mdt_ms_tb_Sales_Order.Rows(0).Item("Route_Index").ToString()
                        cboSubRoute.SelectedValue = mdt_ms_tb_Sales_Order.Rows(0).Item("SubRoute_Index").ToString()
                    End If
                    mc_ms_tb_Sales_Order = Nothing
                End If
            Else
                ' The not-found branch clears the text boxes and the index but not the province,
                ' district, route or sub-route combos.
                _Customer_Shipping_Location_Index = ""
                txtShipping_Location_ID.Text = ""
                txtShip_Address.Text = ""
                txtShip_Phone.Text = ""
                txtShip_Fax.Text = ""
                strPostCode = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            mc_ms_Customer_Shipping_Location = Nothing
            mdt_ms_Customer_Shipping_Location = Nothing

        End Try
    End Sub
    ''2.calculate NetAmount
    Public Sub CalNetAmount()
        ' Net is subtotal minus discount plus VAT minus deposit, with VAT charged on the
        ' discounted subtotal. Example: subtotal 1,000.00, discount 10% gives 100.00, VAT 7% of
        ' 900.00 gives 63.00, deposit 50.00, so net is 913.00. chkVAT plays no part; VAT depends
        ' only on the text in txtVAT_Percent.
        Try
            Dim mdblDiscount_amount As Double = 0.0
            Dim mdblDeposit_amount As Double = 0.0
            Dim mdblVAT_amount As Double = 0.0
            Dim mdblSubTotal As Double = 0.0
            Dim mdblTotal As Double = 0.0
            Dim mintqty As Integer = 0
            ' A non-numeric subtotal is reset to "0.00" first so the CDbl below cannot fail on it.
            If Not IsNumeric(txtSubtotal.Text) Then txtSubtotal.Text = "0.00"
            mdblSubTotal = CDbl(txtSubtotal.Text)

            ' With chkDiscount ticked the percentage drives the amount, and the computed amount is
            ' written back to txtDiscount_Amt; unticked, the typed amount is used as is. The text
            ' checks skip only "" and a literal "0", so "0.00" is converted and yields zero.
            If chkDiscount.Checked = True Then
                If txtDiscount_Percent.Text <> "" And txtDiscount_Percent.Text <> "0" Then
                    mdblDiscount_amount = CDbl(txtDiscount_Percent.Text.ToString) * mdblSubTotal / 100
                    txtDiscount_Amt.Text = mdblDiscount_amount.ToString("#,##0.00")
                End If
            Else
                If txtDiscount_Amt.Text <> "" And txtDiscount_Amt.Text <> "0" Then
                    mdblDiscount_amount = CDbl(txtDiscount_Amt.Text.ToString)

                End If
            End If

            ' VAT is applied after discount: with subtotal 500.00, discount 50.00 and 7%, VAT is 7
            ' × 450 / 100 = 31.50.
            If txtVAT_Percent.Text <> "" And txtVAT_Percent.Text <> "0" Then
                mdblVAT_amount = CDbl(txtVAT_Percent.Text.ToString) * (mdblSubTotal - mdblDiscount_amount) / 100
            End If

            If txtDeposit_Amt.Text <> "" And txtDeposit_Amt.Text <> "0" Then
                mdblDeposit_amount = CDbl(txtDeposit_Amt.Text.ToString)
            End If
            txtVAT.Text = Format(mdblVAT_amount, "#,##0.00")

            ' The input fields are normalised to two-decimal text only after their values have
            ' been read, so a non-numeric entry here becomes "0.00" for the next calculation.
            If Not IsNumeric(txtDiscount_Percent.Text) Then
                txtDiscount_Percent.Text = "0.00"
            Else
                txtDiscount_Percent.Text = Format(CDbl(txtDiscount_Percent.Text.ToString), "#,##0.00")
            End If

            If Not IsNumeric(txtDeposit_Amt.Text) Then
                txtDeposit_Amt.Text = "0.00"
            Else
                txtDeposit_Amt.Text = Format(CDbl(txtDeposit_Amt.Text.ToString), "#,##0.00")
            End If

            If Not IsNumeric(txtVAT_Percent.Text) Then
                txtVAT_Percent.Text = "0.00"
            Else
                txtVAT_Percent.Text = Format(CDbl(txtVAT_Percent.Text.ToString), "#,##0.00")
            End If

            ' Deposit is subtracted last and is not taxed; a deposit larger than the other terms
            ' gives a negative net.
            txtNet_Amt.Text = Format(mdblSubTotal - mdblDiscount_amount + mdblVAT_amount - mdblDeposit_amount, "#,##0.00")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds txtSubtotal from the Col_Amount cells of every grid row and then refreshes the net
    ''' total.
    ''' </summary>
    Private Sub CalSubtotalAmount()
        Try
            Dim mdblSubTotal As Double = 0.0
            Dim mdblQty As Double = 0.0
            ' Rows whose amount is blank or non-numeric are skipped rather than treated as errors,
            ' so a partly filled row adds nothing.
            For intIndex As Integer = 0 To grdSOItem.Rows.Count - 1
                If IsNumeric(grdSOItem.Rows(intIndex).Cells("Col_Amount").Value) = True Then
                    mdblQty = CDbl(grdSOItem.Rows(intIndex).Cells("Col_Amount").Value)
                    mdblSubTotal = mdblSubTotal + mdblQty
                End If
            Next

            txtSubtotal.Text = Format(mdblSubTotal, "#,##0.00")
            ' CalNetAmount reads txtSubtotal, so it must run after the subtotal text is written.
            CalNetAmount()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Selecting the tab at index 1 refreshes remaining item quantities for the current sales
    ''' order; other tabs do nothing here. SelectedIndex is stored as text and compared to 1 through
    ''' implicit conversion.
    ''' </summary>
    Private Sub tbcSO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcSO.Click
        Dim indext As String = tbcSO.SelectedIndex
        If indext = 1 Then
            ShowRemainSOItemQty(SalesOrder_Index)
        End If
    End Sub
    ''' <summary>
    ''' Opens the product picker when the SKU button column is clicked; the column is taken from the
    ''' current cell rather than the event arguments.
    ''' </summary>
    Private Sub grdSOItem_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSOItem.CellClick
        Try
            Dim mstrColumnName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            Select Case mstrColumnName
                Case "Col_Btn_GetSKU"
                    ' A button cell tagged "NULL" is treated as disabled and opens no picker.
                    If grdSOItem.Rows(e.RowIndex).Cells("Col_Btn_GetSKU").Tag <> "NULL" Then
                        ' The picker is opened modally and filtered by _Customer_Index, so the
                        ' customer should be chosen before picking products.
                        Dim frm As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.Transaction, _Customer_Index)
                        frm.ShowDialog()
                        If frm.Sku_ID <> "" Then
                            ' Writing the SKU raises CellValueChanged for Col_SKU_ID, which loads
                            ' the SKU details for the row; cancelling the picker leaves the cell
                            ' untouched.
                            grdSOItem.Rows(e.RowIndex).Cells("Col_SKU_ID").Value = frm.Sku_ID
                        End If
                        frm.Close()
                    End If
                Case Else
            End Select

        Catch ex As Exception
            ' Errors are shown to the user here instead of rethrown because this is an event
            ' handler with no caller to catch them.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Central recalculation point for grid edits; writing a cell from inside this handler
    ''' re-enters it for that cell's column.
    ''' </summary>
    Private Sub grdSOItem_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSOItem.CellValueChanged
        ' Negative indexes come from header cells and carry no item data.
        If e.ColumnIndex <= -1 Then
            Exit Sub
        ElseIf e.RowIndex <= -1 Then
            Exit Sub
        End If
        ' Mono raises this for an edit of the grid's new row before it adds the row: handled again once it is in.
        If e.RowIndex = grdSOItem.NewRowIndex AndAlso grdSOItem.IsCurrentCellInEditMode Then BeginInvoke(New DataGridViewCellEventHandler(AddressOf grdSOItem_CellValueChanged), sender, e) : Exit Sub
        Dim mstrSKU_ID As String = ""
        Dim mdblAmount As Double = 0.0
        Dim mdblQty As Double = 0.0
        Dim mdblPrice As Double = 0.0
        Try

            With grdSOItem
                Select Case .Columns(e.ColumnIndex).Name
                    ' A new SKU ID triggers a detail lookup for that row; a null cell value would
                    ' make ToString fail and be reported by the catch below.
                    Case "Col_SKU_ID" ' Scan SKU_ID
                        mstrSKU_ID = .Rows(e.RowIndex).Cells("Col_SKU_ID").Value.ToString
                        getSKU_Detail(mstrSKU_ID, e.RowIndex)
                    ' Amount needs both quantity and price numeric; if either is missing the
                    ' Select is left and the old amount stays. Example: quantity 3 and price 12.50
                    ' give "37.50".
                    Case "Col_Qty", "Col_Unit_Price"
                        If IsNumeric(.Rows(e.RowIndex).Cells("Col_Qty").Value) = True Then
                            mdblQty = CDbl(.Rows(e.RowIndex).Cells("Col_Qty").Value)
                        Else
                            Exit Select
                        End If
                        If IsNumeric(.Rows(e.RowIndex).Cells("Col_Unit_Price").Value) = True Then
                            mdblPrice = CDbl(.Rows(e.RowIndex).Cells("Col_Unit_Price").Value)
                        Else
                            Exit Select
                        End If
                        mdblAmount = mdblQty * mdblPrice

                        ' This write re-enters the handler as a Col_Amount change, which is what
                        ' updates the subtotal and net amount.
                        .Rows(e.RowIndex).Cells("Col_Amount").Value = Format(mdblAmount, "#,##0.00")
                        txtTotal.Text = CalcTotal()
                    ' Any amount change, typed or computed, refreshes subtotal and net through
                    ' CalSubtotalAmount.
                    Case "Col_Amount"
                        CalSubtotalAmount()

                End Select

            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Normalises a finished edit of price, quantity or amount to two-decimal text, replacing
    ''' non-numeric input with "0.00".
    ''' </summary>
    Private Sub grdSOItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSOItem.CellEndEdit

        Try
            If grdSOItem.RowCount < 0 Then Exit Sub
            Dim mintColumn As Integer
            mintColumn = e.ColumnIndex
            ' Each Case compares the edited column's index with a named column's index, so the
            ' order of the grid's columns does not matter.
            Select Case mintColumn
                Case grdSOItem.CurrentRow.Cells("Col_Unit_Price").ColumnIndex
                    If Not IsNumeric(grdSOItem.CurrentRow.Cells("Col_Unit_Price").Value) Then
                        ' The replacement value raises CellValueChanged, so a reset price or
                        ' quantity also sets the row amount to 0.00 and refreshes the totals.
                        grdSOItem.CurrentRow.Cells("Col_Unit_Price").Value = "0.00"
                    Else
                        grdSOItem.CurrentRow.Cells("Col_Unit_Price").Value = CDbl(grdSOItem.CurrentRow.Cells("Col_Unit_Price").Value).ToString("#,##0.00")
                    End If
                Case grdSOItem.CurrentRow.Cells("Col_Qty").ColumnIndex
                    If Not IsNumeric(grdSOItem.CurrentRow.Cells("Col_Qty").Value) Then
                        grdSOItem.CurrentRow.Cells("Col_Qty").Value = "0.00"
                    Else
                        grdSOItem.CurrentRow.Cells("Col_Qty").Value = CDbl(grdSOItem.CurrentRow.Cells("Col_Qty").Value).ToString("#,##0.00")
                    End If
                Case grdSOItem.CurrentRow.Cells("Col_Amount").ColumnIndex
                    If Not IsNumeric(grdSOItem.CurrentRow.Cells("Col_Amount").Value) Then
                        grdSOItem.CurrentRow.Cells("Col_Amount").Value = "0.00"
                    Else
                        grdSOItem.CurrentRow.Cells("Col_Amount").Value = CDbl(grdSOItem.CurrentRow.Cells("Col_Amount").Value).ToString("#,##0.00")
                    End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
#Region "Part TO Detail--------------------------------------------------------------------------"

    ''' <summary>
    ''' Loads one stored order header and copies it into the party fields, money boxes, combos and
    ''' dates. The SalesOrder_Index parameter hides the form member of the same name within this
    ''' method.
    ''' </summary>
    Private Sub getSOHeader(ByVal SalesOrder_Index As String, Optional ByVal pboolRef As Boolean = False)
        Dim mdtb_TOTransaction As DataTable
        Dim mc_TOTransaction As New TOTransaction(TOTransaction.enuOperation_Type.Transaction)
        mdtb_TOTransaction = New DataTable()

        Try
            mc_TOTransaction.getTOHeader(SalesOrder_Index)
            mdtb_TOTransaction = mc_TOTransaction.DataTable
            ' Only the first row is read; an empty result throws here and the error is rethrown to
            ' the caller with nothing filled.
            Dim dr As DataRow = mdtb_TOTransaction.Rows(0)

            _DocumentPlan_TO = dr.Item("SalesOrder_Index").ToString()
            txtSO_No.Text = dr.Item("SalesOrder_No").ToString()
            dtpSO_Date.Value = dr.Item("SalesOrder_Date").ToShortDateString()
            txtUser.Text = dr.Item("add_by").ToString()
            txtCustomer_Id.Text = dr.Item("Customer_Id").ToString()
            _Customer_Index = dr.Item("Customer_Index").ToString()
            txtCustomer_Name.Text = dr.Item("Customer_Name").ToString()
            ' The Str10, Str6 and Str7 columns override address, phone and fax when non-empty. A
            ' database null is not Nothing but gives "" from ToString, so it falls back to
            ' Address, Tel or Fax.
            If IsNothing(dr.Item("Str10")) = True Then
                txtCustomer_Address.Text = dr.Item("Address").ToString()
            ElseIf dr.Item("Str10").ToString() = "" Then
                txtCustomer_Address.Text = dr.Item("Address").ToString()
            Else
                txtCustomer_Address.Text = dr.Item("Str10").ToString()

            End If

            If IsNothing(dr.Item("Str6")) = True Then
                txtCustomer_Phone.Text = dr.Item("Tel").ToString()
            ElseIf dr.Item("Str6").ToString() = "" Then
                txtCustomer_Phone.Text = dr.Item("Tel").ToString()
            Else
                txtCustomer_Phone.Text = dr.Item("Str6").ToString()
            End If

            If IsNothing(dr.Item("Str7")) = True Then
                txtCustomer_Fax.Text = dr.Item("Fax").ToString()
            ElseIf dr.Item("Str7").ToString() = "" Then
                txtCustomer_Fax.Text = dr.Item("Fax").ToString()
            Else
                txtCustomer_Fax.Text = dr.Item("Str7").ToString()
            End If
            ' The reserve number text and its index are kept together, with the index in the box's
            ' Tag.
            txtReserve_NO.Text = dr.Item("PODDoc_Copy5").ToString()
            txtReserve_NO.Tag = dr.Item("Reserve_index").ToString()
            txtCreditTerm.Text = dr.Item("Credit_Term").ToString()
            txtRemark.Text = dr.Item("Remark").ToString()
            txtExRate.Text = dr.Item("Exchange_Rate").ToString()
            cboCurrency.SelectedValue = dr.Item("Currency_Index").ToString()
            cboConditionPay.SelectedValue = dr.Item("PaymentMethod_Index").ToString()
            _Carrier_Index = dr.Item("Carrier_Index").ToString()
            txtCarrier_ID.Text = dr.Item("Carrier_Id").ToString()
            txtCarrier_Name.Text = dr.Item("DesCar").ToString()

            _Customer_Shipping_Index = dr.Item("Customer_Shipping_Index").ToString()
            txtConsignee_Id.Text = dr.Item("Company_ID").ToString()
            txtConsignee_Name.Text = dr.Item("Company_Name").ToString()

            _Customer_Shipping_Location_Index = dr.Item("Customer_Shipping_Location_Index").ToString()
            txtShipping_Location_ID.Text = dr.Item("Shipping_Location_Name").ToString()
            txtShip_Address.Text = dr.Item("Str9").ToString()
            txtShip_Phone.Text = dr.Item("Str4").ToString()
            txtShip_Fax.Text = dr.Item("Str5").ToString()

            ' Blank stored money values become 0 and the rest are shown with thousands separators
            ' and two decimals; the saved VAT and net are shown as stored, not recalculated.
            If dr.Item("Amount").ToString() = "" Then
                txtSubtotal.Text = 0
            Else
                txtSubtotal.Text = CDbl((dr.Item("Amount").ToString())).ToString("#,##0.00")
            End If

            If dr.Item("Discount_Percent").ToString() = "" Then
                txtDiscount_Percent.Text = 0
            Else
                txtDiscount_Percent.Text = dr.Item("Discount_Percent").ToString()
            End If

            If dr.Item("Discount_Amt").ToString() = "" Then
                txtDiscount_Amt.Text = 0
            Else
                txtDiscount_Amt.Text = CDbl(dr.Item("Discount_Amt").ToString()).ToString("#,##0.00")
            End If

            If dr.Item("VAT_Percent").ToString() = "" Then
                txtVAT_Percent.Text = 0
            Else
                txtVAT_Percent.Text = dr.Item("VAT_Percent").ToString()
            End If

            txtUser.Text = dr.Item("add_by").ToString()
            ' The check boxes follow a textual test of the stored percentages: ticked unless the
            ' value is blank or exactly "0".
            If dr.Item("VAT_Percent").ToString() = "" Or _
            dr.Item("VAT_Percent").ToString() = "0" Then
                chkVAT.Checked = False

            Else
                chkVAT.Checked = True
            End If

            If dr.Item("Discount_Percent").ToString() = "" Or _
            dr.Item("Discount_Percent").ToString() = "0" Then
                chkDiscount.Checked = False
            Else
                chkDiscount.Checked = True
            End If

            If dr.Item("VAT").ToString() = "" Then
                txtVAT.Text = 0
            Else
                txtVAT.Text = CDbl(dr.Item("VAT").ToString()).ToString("#,##0.00")
            End If

            If dr.Item("Deposit_Amt").ToString() = "" Then
                txtDeposit_Amt.Text = 0
            Else
                txtDeposit_Amt.Text = CDbl(dr.Item("Deposit_Amt").ToString).ToString("#,##0.00")
            End If


            If dr.Item("Net_Amt").ToString() = "" Then
                txtNet_Amt.Text = 0
            Else
                txtNet_Amt.Text = CDbl(dr.Item("Net_Amt").ToString()).ToString("#,##0.00")
            End If

            ' Optional lookups are applied only when present, so a blank index keeps the combo's
            ' earlier selection; distribution centre and document type are always assigned.
            If dr.Item("Route_Index").ToString() <> "" Then
                cboRoute.SelectedValue = dr.Item("Route_Index").ToString()
            End If

            If dr.Item("SubRoute_Index").ToString() <> "" Then
                cboSubRoute.SelectedValue = dr.Item("SubRoute_Index").ToString()
            End If

            cboDistributionCenter.SelectedValue = dr.Item("DistributionCenter_Index").ToString()
            cboDocumentType.SelectedValue = dr.Item("DocumentType_Index").ToString()
            If dr.Item("Province_Index").ToString() <> "" Then
                cboProvince.SelectedValue = dr.Item("Province_Index").ToString()
            End If
            If dr.Item("District_Index").ToString() <> "" Then
                cboDistrict.SelectedValue = dr.Item("District_Index").ToString()
            End If

            If dr.Item("VehicleType_Index").ToString() <> "" Then
                cboVehicleType.SelectedValue = dr.Item("VehicleType_Index").ToString()
            End If

            ' Dates are parsed only when present, leaving the pickers at their current value for
            ' blank columns.
            If dr.Item("Time_DocPickup").ToString() <> "" Then
                dtpTime_DocPickup.Value = CDate(dr.Item("Time_DocPickup").ToString())
            End If
            If dr.Item("Expected_Delivery_Date").ToString() <> "" Then
                dtpDue_Date.Value = CDate(dr.Item("Expected_Delivery_Date").ToString)
            End If
            If dr.Item("TransportRegion_Index").ToString() <> "" Then
                cboRegion.SelectedValue = dr.Item("TransportRegion_Index").ToString
            End If
            txtPODRemark1.Text = dr.Item("PODRemark1").ToString()
            txtPODDoc_Copy1.Text = dr.Item("PODDoc_Copy1").ToString()
            txtPODDoc_Copy2.Text = dr.Item("PODDoc_Copy2").ToString()
            txtPODDoc_Copy3.Text = dr.Item("PODDoc_Copy3").ToString()

            ' The department index is stored with its ID and description so later lookups can use
            ' it as a key.
            _Department_Index = dr.Item("Department_Index").ToString()
            txtDepartment_Id.Text = dr.Item("Department_Id").ToString
            txtDepartment_Name.Text = dr.Item("Department_Desc").ToString

        Catch ex As Exception
            Throw ex
        Finally
            mc_TOTransaction = Nothing
            mdtb_TOTransaction = Nothing
        End Try
    End Sub

#End Region
End Class
