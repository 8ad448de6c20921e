' Loads one advance ship notice into the form: getASNHeader copies a single header row into the
' text boxes, date pickers, combo boxes and the form's index fields, and getASNDetail fills
' dgvASNItem with the notice's lines. Both ask the data layer object to run a query and then read
' its DataTable property. txtSubtotal is shared between them: the header sets it from the stored
' Amount, and getASNDetail parses it with CDbl and adds each line's Amount, so it must already
' hold a number before the lines load. Both methods pass any exception on to their caller.
Imports WMS_STD_Master

Partial Public Class frmASN
    Inherits System.Windows.Forms.Form

#Region "Function"
    ''' <summary>
    ''' Fills the header controls and the _..._Index fields from the first row returned for the
    ''' given index, then calls getCustomer when a customer index is present and ManageBottom at the
    ''' end.
    ''' </summary>
    Private Sub getASNHeader(ByVal AdvanceShipNotice_Index As String)
        Dim objASNDAL As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
        Dim dtb As New DataTable
        Try
            ' The query's result is not returned; the data layer keeps it in its DataTable
            ' property, which is read next.
            objASNDAL.GetASN_Heder(AdvanceShipNotice_Index)

            dtb = objASNDAL.DataTable
            ' With no row, every control and field keeps its previous value and ManageBottom is
            ' not called.
            If dtb.Rows.Count > 0 Then
                txtASN_No.Text = dtb.Rows(0)("AdvanceShipNotice_No").ToString
                txtUser.Text = dtb.Rows(0)("add_by").ToString
                txtSupplier_ID.Text = dtb.Rows(0)("Supplier_ID").ToString
                ' The supplier index goes into a field rather than a control, so it stays
                ' available after the ID and name boxes are filled.
                _Supplier_Index = dtb.Rows(0)("Supplier_Index").ToString
                txtSupplier_Name.Text = dtb.Rows(0)("Supplier_Name").ToString
                Dim D_RCV As Date
                D_RCV = CDate(dtb.Rows(0)("AdvanceShipNotice_Date").ToString)
                ' Formatting the date as yyyy/MM/dd and converting it back drops the time of day,
                ' so a stored 14:30 becomes midnight in the picker.
                dtpASN_Date.Value = CDate(D_RCV.ToString("yyyy/MM/dd"))
                txtSupplier_Address.Text = dtb.Rows(0)("Address").ToString
                txtSupplier_Phone.Text = dtb.Rows(0)("Tel").ToString
                txSupplier_Fax.Text = dtb.Rows(0)("Fax").ToString
                txtTax_No.Text = dtb.Rows(0)("Tax_No").ToString
                txtStr1.Text = dtb.Rows(0)("InvoiceNo").ToString
                txtStr2.Text = dtb.Rows(0)("PO").ToString
                txtStr3.Text = dtb.Rows(0)("Ref1").ToString
                txtStr4.Text = dtb.Rows(0)("Ref2").ToString
                txtStr5.Text = dtb.Rows(0)("Ref3").ToString
                txtStr6.Text = dtb.Rows(0)("Ref4").ToString
                txtCreditTerm.Text = dtb.Rows(0)("Credit_Term").ToString
                txtRemark.Text = dtb.Rows(0)("Remark").ToString
                ' An empty exchange rate leaves txtExRate as it was instead of clearing it; the
                ' due date and bond declaration date below follow the same rule.
                If Not String.IsNullOrEmpty(dtb.Rows(0)("Exchange_Rate").ToString) Then
                    txtExRate.Text = dtb.Rows(0)("Exchange_Rate").ToString
                End If
                If Not String.IsNullOrEmpty(dtb.Rows(0)("Expected_Delivery_Date").ToString) Then
                    ' The string is assigned straight to the picker's DateTime Value, relying on
                    ' late-bound conversion with the current culture.
                    dtpDue_Date.Value = dtb.Rows(0)("Expected_Delivery_Date").ToString
                End If
                If Not String.IsNullOrEmpty(dtb.Rows(0)("Bond_Declaration_Date").ToString) Then
                    dtpBondDeclarationDate.Value = CDate(dtb.Rows(0)("Bond_Declaration_Date").ToString)
                End If
                ' Both combo boxes are positioned by value, using the stored index as a string.
                cboCurrency.SelectedValue = dtb.Rows(0)("Currency_Index").ToString
                cboConditionPay.SelectedValue = dtb.Rows(0)("PaymentMethod_Index").ToString
                txtStatus.Text = dtb.Rows(0)("Status_Des").ToString
                txtUser.Text = dtb.Rows(0)("add_by").ToString
                ' The issue date shows day, month, year and a 24-hour time.
                txtIssueDate.Text = Format(dtb.Rows(0)("add_date"), "dd/MM/yyyy HH:mm")

                If dtb.Rows(0)("Amount").ToString = "" Then
                    ' An empty Amount shows as 0; otherwise Val parses it and it is shown with
                    ' three decimals and separators, e.g. 1234.5 becomes "1,234.500".
                    txtSubtotal.Text = 0
                Else
                    txtSubtotal.Text = (Val(dtb.Rows(0)("Amount").ToString)).ToString("#,##0.000")
                End If

                If dtb.Rows(0)("Discount_Percent").ToString = "" Then
                    txtDiscount_Percent.Text = 0
                Else
                    ' The discount and VAT percentages, and the deposit below, are shown as
                    ' stored, without formatting.
                    txtDiscount_Percent.Text = dtb.Rows(0)("Discount_Percent").ToString
                End If

                If dtb.Rows(0)("Discount_Amt").ToString = "" Then
                    txtDiscount_Amt.Text = 0
                Else
                    txtDiscount_Amt.Text = (Val(dtb.Rows(0)("Discount_Amt").ToString)).ToString("#,##0.000")
                End If

                If dtb.Rows(0)("VAT_Percent").ToString = "" Then
                    txtVAT_Percent.Text = 0
                Else
                    txtVAT_Percent.Text = dtb.Rows(0)("VAT_Percent").ToString
                End If

                ' The checkbox tracks the text, not the number: only "" or "0" leave it unchecked,
                ' so a stored "0.00" checks it.
                If dtb.Rows(0)("VAT_Percent").ToString = "" Or dtb.Rows(0)("VAT_Percent").ToString = "0" Then
                    chkVAT.Checked = False
                Else
                    chkVAT.Checked = True
                End If

                If dtb.Rows(0)("Discount_Percent").ToString = "" Or dtb.Rows(0)("Discount_Percent").ToString = "0" Then
                    chkDiscount.Checked = False
                Else
                    chkDiscount.Checked = True
                End If

                If dtb.Rows(0)("VAT").ToString = "" Then
                    txtVAT.Text = 0
                Else
                    txtVAT.Text = (Val(dtb.Rows(0)("VAT").ToString)).ToString("#,##0.000")
                End If

                If dtb.Rows(0)("Deposit_Amt").ToString = "" Then
                    txtDeposit_Amt.Text = 0
                Else
                    txtDeposit_Amt.Text = dtb.Rows(0)("Deposit_Amt").ToString
                End If

                If dtb.Rows(0)("Net_Amt").ToString = "" Then
                    txtNet_Amt.Text = 0
                Else
                    txtNet_Amt.Text = (Val(dtb.Rows(0)("Net_Amt").ToString)).ToString("#,##0.000")
                End If

                _Carrier_Index = dtb.Rows(0)("Carrier_Index").ToString
                txtCarrier_ID.Text = dtb.Rows(0)("Carrier_Id").ToString
                txtCarrier_Name.Text = dtb.Rows(0)("Description").ToString

                ' The customer index is stored before getCustomer runs, and the call is skipped
                ' when the index is empty.
                _Customer_Index = dtb.Rows(0)("Customer_Index").ToString
                If dtb.Rows(0)("Customer_Index").ToString <> "" Then
                    getCustomer()
                End If


                _Customer_Shipping_Location_Index = dtb.Rows(0)("Shipping_Location_Index").ToString
                txtCustomer_Shipping_Location_ID.Text = dtb.Rows(0)("Customer_Shipping_Location_Id").ToString
                txtCustomer_Shipping_Location_Name.Text = dtb.Rows(0)("Shipping_Location_Name").ToString
                txtShip_Phone.Text = dtb.Rows(0)("Receive_Tel").ToString
                txtShip_Fax.Text = dtb.Rows(0)("Receive_Fax").ToString

                _Customer_Shipping_Index = dtb.Rows(0)("Customer_Shipping_Index").ToString
                txtCustomerShipping_ID.Text = dtb.Rows(0)("Customer_Shipping_ID").ToString
                txtCustomerShipping_Name.Text = dtb.Rows(0)("Company_Name").ToString


                _Customer_Receive_Location_Index = dtb.Rows(0)("Customer_Receive_Location_Index").ToString
                txtCustomer_Receive_Location_ID.Text = dtb.Rows(0)("Customer_Receive_Location_Id").ToString
                txtCustomer_Receive_Location_Name.Text = dtb.Rows(0)("Receive_Location_Name").ToString


                _Department_Index = dtb.Rows(0)("Department_Index").ToString
                txtDepartment_ID.Text = dtb.Rows(0)("Department_Id").ToString
                txtDepartment_Name.Text = dtb.Rows(0)("Department_DES").ToString


                txtVessel_Name.Text = dtb.Rows(0)("Vassel_Name").ToString
                txtFlight_No.Text = dtb.Rows(0)("Flight_No").ToString
                txtTransport_by.Text = dtb.Rows(0)("Transport_by").ToString

                txtOrigin_Port.Text = dtb.Rows(0)("Origin_Port_Id").ToString
                txtDestination_Port.Text = dtb.Rows(0)("Destination_Port_Id").ToString
                txtOrigin_Country.Text = dtb.Rows(0)("Origin_Country_Id").ToString
                txtDestination_Country.Text = dtb.Rows(0)("Destination_Country_Id").ToString
                txtTerminal.Text = dtb.Rows(0)("Terminal_Id").ToString
                ' These dates are parsed with the current culture (the pickers' Text takes only
                ' their own dd/MM/yyyy display under Mono).
                dtpDeparture_Date.Value = CDate(dtb.Rows(0)("Departure_Date").ToString)
                dtpArrival_Date.Value = CDate(dtb.Rows(0)("Arrival_Date").ToString)
                status = dtb.Rows(0)("Status").ToString

                ' The column value is used directly as a Boolean through late binding.
                If dtb.Rows(0)("IsAdditional") Then
                    chkIsAdditional.Checked = True
                Else
                    chkIsAdditional.Checked = False
                End If
                txtChecker_Name.Text = dtb.Rows(0)("Checker_Name").ToString
                txtTrip_Qty.Text = dtb.Rows(0)("Trip_Qty").ToString
                cboDocumentType.SelectedValue = dtb.Rows(0)("DocumentType_Index").ToString
                ' Use_Car is taken as a position in the list, so a value of 1 selects the second
                ' entry.
                cboTruckOwner.SelectedIndex = dtb.Rows(0)("Use_Car")
                ' Called only after every header field, status included, has been set.
                ManageBottom()

            End If

        Catch ex As Exception
            ' Errors are not handled here; the caller receives them.
            Throw ex
        Finally
            objASNDAL = Nothing
            dtb = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds dgvASNItem from the detail rows of the given notice, computes each line's remaining
    ''' quantity, adds line amounts onto txtSubtotal, and recalculates the net amount after the last
    ''' line.
    ''' </summary>
    Private Sub getASNDetail(ByVal pstrAdvanceShipNotice_Index As String)
        Dim objASNDAL As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
        Dim dtb As New DataTable
        Try
            Dim i As Integer
            ' As in the header load, the rows are read from the data layer's DataTable property
            ' after the query.
            objASNDAL.GetASN_Detail(pstrAdvanceShipNotice_Index)

            dtb = objASNDAL.DataTable
            ' Rows without an item index are dropped. Walking backwards keeps RemoveAt from
            ' shifting rows that have not been checked yet. Once they are gone, table row i and
            ' grid row i match, because the grid is cleared and one row is added per table row.
            For j As Integer = dtb.Rows.Count - 1 To 0 Step -1
                If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtb.Rows(j)("AdvanceShipNoticeItem_Index").ToString, GetType(String)) = "" Then
                    dtb.Rows.RemoveAt(j)
                End If
            Next j
            dgvASNItem.Rows.Clear()

            ' Stays False while the grid is filled. The reset to True comes after the loop, not in
            ' Finally, so an early exit or an exception leaves it False.
            DataGridClick = False
            For i = 0 To dtb.Rows.Count - 1

                With dgvASNItem
                    If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtb.Rows(i)("AdvanceShipNoticeItem_Index").ToString, GetType(String)) <> "" Then
                        Dim NetOrder As Double
                        Dim NetRecive As Double
                        .Rows.Add()
                        .Rows(i).Cells("ColIndex").Value = dtb.Rows(i)("AdvanceShipNoticeItem_Index").ToString

                        .Rows(i).Cells("col_Sku_Id").Value = dtb.Rows(i)("Sku_Id").ToString


                        .Rows(i).Cells("col_Sku_Index").Value = dtb.Rows(i)("Sku_Index").ToString
                        ' Both package lookups run for grid row i before its package value is set.
                        ' If either returns False, message 500008 is shown and loading stops,
                        ' keeping only the rows added so far.
                        If Not getSKU_Package(dtb.Rows(i)("Sku_Index").ToString, i) Then
                            W_Language.W_MSG_Information_ByIndex(500008)
                            Exit Sub
                        End If
                        If Not getSKU_PackageCal(dtb.Rows(i)("Sku_Index").ToString, i) Then
                            W_Language.W_MSG_Information_ByIndex(500008)
                            Exit Sub
                        End If

                        .Rows(i).Cells("cbo_Package_Index").Value = dtb.Rows(i)("Package_Index").ToString

                        .Rows(i).Cells("colProductType").Value = dtb.Rows(i)("Producttype").ToString


                        .Rows(i).Cells("ColDescription").Value = dtb.Rows(i)("Sku_DES").ToString

                        If dtb.Rows(i)("Qty").ToString = "" Then
                            .Rows(i).Cells("ColQty").Value = 0
                        Else
                            ' CDbl removes trailing zeros from the quantity, so "5.000" is shown
                            ' as "5".
                            .Rows(i).Cells("ColQty").Value = CDbl(dtb.Rows(i)("Qty").ToString).ToString
                        End If

                        If dtb.Rows(i)("UnitPrice").ToString = "" Then
                            .Rows(i).Cells("ColUnitPrice").Value = 0
                        Else
                            ' Unit price and amount are shown with two decimals, e.g. 1234.5
                            ' becomes "1,234.50".
                            .Rows(i).Cells("ColUnitPrice").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtb.Rows(i)("UnitPrice"), GetType(Double))).ToString("#,##0.00")
                        End If

                        If dtb.Rows(i)("Amount").ToString = "" Then
                            .Rows(i).Cells("ColAmount").Value = 0
                        Else
                            .Rows(i).Cells("ColAmount").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtb.Rows(i)("Amount"), GetType(Double))).ToString("#,##0.00")
                        End If

                        ' An empty Flo3 shows the line's Weight, set further below (0 when that
                        ' is empty too). Otherwise it is shown with four decimals, e.g. 2.5
                        ' becomes "2.5000".
                        If dtb.Rows(i)("Flo3").ToString = "" Then
                            .Rows(i).Cells("ColWeight").Value = 0
                        Else
                            .Rows(i).Cells("ColWeight").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtb.Rows(i)("Flo3"), GetType(Double))).ToString("#,##0.0000")
                        End If

                        If dtb.Rows(i)("Net_weight").ToString = "" Then
                            .Rows(i).Cells("Col_Netweight").Value = 0
                        Else
                            ' Net weight, like weight and volume, is shown with four decimals.
                            .Rows(i).Cells("Col_Netweight").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtb.Rows(i)("Net_weight"), GetType(Double))).ToString("#,##0.0000")
                        End If

                        If dtb.Rows(i)("Flo1").ToString = "" Then
                            .Rows(i).Cells("Col_Vet").Value = 0
                        Else
                            ' The two Flo values, like the received quantity below, are shown as
                            ' stored.
                            .Rows(i).Cells("Col_Vet").Value = dtb.Rows(i)("Flo1").ToString
                        End If

                        If dtb.Rows(i)("Flo2").ToString = "" Then
                            .Rows(i).Cells("Col_B_For_Vet").Value = 0
                        Else
                            .Rows(i).Cells("Col_B_For_Vet").Value = dtb.Rows(i)("Flo2").ToString
                        End If

                        .Rows(i).Cells("ColRemark").Value = dtb.Rows(i)("Remark").ToString
                        .Rows(i).Cells("col_PLot").Value = dtb.Rows(i)("PLot").ToString
                        If dtb.Rows(i)("Flo3").ToString = "" Then
                            .Rows(i).Cells("ColWeight").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtb.Rows(i)("Weight"), GetType(Double))).ToString("#,##0.0000")
                        End If
                        ' Volume is formatted on every line, without an empty check of its own.
                        .Rows(i).Cells("ColVolume").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtb.Rows(i)("Volume"), GetType(Double))).ToString("#,##0.0000")
                        .Rows(i).Cells("col_Ref1").Value = dtb.Rows(i)("Ref_No1").ToString
                        .Rows(i).Cells("col_Ref2").Value = dtb.Rows(i)("Ref_No2").ToString

                        .Rows(i).Cells("col_Str1").Value = dtb.Rows(i)("Str1").ToString

                        .Rows(i).Cells("col_Str5").Value = dtb.Rows(i)("Str5").ToString

                        .Rows(i).Cells("col_SN_No").Value = dtb.Rows(i)("Str7").ToString
                        .Rows(i).Cells("Col_Receiving_Inv").Value = dtb.Rows(i)("Str8").ToString

                        ' A sequence that is not numeric, DBNull included, is shown as 0.
                        If IsNumeric(dtb.Rows(i)("Item_Seq")) Then
                            .Rows(i).Cells("Col_SeqNo").Value = dtb.Rows(i)("Item_Seq")
                        Else
                            .Rows(i).Cells("Col_SeqNo").Value = 0
                        End If

                        If dtb.Rows(i)("Received_Qty").ToString = "" Then
                            .Rows(i).Cells("col_ReciveQty").Value = 0
                        Else
                            .Rows(i).Cells("col_ReciveQty").Value = dtb.Rows(i)("Received_Qty").ToString
                        End If

                        ' Order and received quantities fall back to 0 when not numeric, so the
                        ' remaining-quantity subtraction cannot fail on missing values.
                        If Not IsNumeric(dtb.Rows(i)("Qty")) Then
                            NetOrder = 0
                        Else
                            NetOrder = dtb.Rows(i)("Qty")
                        End If

                        If Not IsNumeric(dtb.Rows(i)("Received_Qty")) Then
                            NetRecive = 0
                        Else
                            NetRecive = dtb.Rows(i)("Received_Qty")
                        End If
                        ' The cell holds either the number 0 or the stored text, and the
                        ' late-bound comparison treats "0" as equal to 0. The SKU stays editable
                        ' only while nothing has been received, e.g. a received quantity of 3
                        ' locks it.
                        If .Rows(i).Cells("col_ReciveQty").Value = 0 Then
                            .Rows(i).Cells("col_Sku_Id").ReadOnly = False
                        Else
                            .Rows(i).Cells("col_Sku_Id").ReadOnly = True
                        End If


                        ' Remaining quantity is ordered minus received, e.g. 10 and 4 give "6";
                        ' over-receipt gives a negative value, e.g. 10 and 12 give "-2".
                        .Rows(i).Cells("col_remain_Qty").Value = (NetOrder - NetRecive).ToString
                        Dim Subtotal As Double
                        ' Starts from whatever the subtotal box currently holds. CDbl accepts the
                        ' separators it was formatted with, so "1,000.000" plus a line amount of
                        ' 250 gives "1,250.000".
                        Subtotal = CDbl(txtSubtotal.Text)

                        ' Lines with an empty Amount leave the subtotal unchanged.
                        If Not dtb.Rows(i)("Amount").ToString = "" Then
                            Subtotal = Subtotal + CDbl(dtb.Rows(i)("Amount").ToString)
                            txtSubtotal.Text = Subtotal.ToString("#,##0.000")
                        End If

                        ' The net amount is recalculated once, after the last line's amount has
                        ' been added. It is not recalculated when no line has an item index.
                        If i = dtb.Rows.Count - 1 Then
                            CalNetAmount()
                        End If
                        .Rows(i).Cells("col_Str4").Value = dtb.Rows(i)("Str4").ToString
                    End If
                End With
            Next i
            ' Turned back on only after every line has been added.
            DataGridClick = True
        Catch ex As Exception
            ' As in the header load, the exception goes on to the caller unchanged.
            Throw ex
        Finally
            objASNDAL = Nothing
            dtb = Nothing
        End Try
    End Sub

#End Region
End Class
