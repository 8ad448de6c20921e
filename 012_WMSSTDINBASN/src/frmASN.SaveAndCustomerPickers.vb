' Partial frmASN code that saves an advance ship notice and lets the user pick a customer or a
' customer shipping location. The save click checks the header inputs, builds one
' tb_AdvanceShipNotice header plus one tb_AdvanceShipNoticeItem per grid row, and hands them to
' AdvanceShipNoticeTransaction as an insert or an update depending on objStatus. It then reloads
' the number, header and detail for _AdvanceShipNotice_Index. The picker handlers set form fields
' such as _Customer_Index and _Customer_Shipping_Location_Index, which the save reads later. The
' customer picker is blocked once the first grid row has a SKU or a location or shipping ID is
' filled.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_INB_ASN_Datalayer

Partial Public Class frmASN
    Inherits System.Windows.Forms.Form

#Region "Public Instance"
    '
    'Instance for preping the form.
    'Department

    'Carrier

    'Customer shipping location

    'Supplier

    'Customer shipping

    'Customer reciva location

    'Customer

    'AdvanceShipNotice_Index

    'AdvanceShipNotice_No

#End Region

#Region "Controls"
#End Region

#Region "Save data"
    ''' <summary>
    ''' Summary : Save data
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The outer Try shows any exception as an error message, including those rethrown by the
        ' inner block, so a failed conversion anywhere below ends the save without writing
        ' anything.
        Try

            'Valid CusTomer
            If txtCustomer_Id.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(9)
                Exit Sub
            End If
            ' Both the visible ID and the stored index must be non-empty, so a typed ID with no
            ' matching index still blocks the save.
            If txtCustomer_Receive_Location_ID.Text = "" Or _Customer_Receive_Location_Index = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ " + lblChstomerShippingLocation.Text)
                txtCustomer_Receive_Location_ID.Focus()
                Exit Sub
            End If

            ' The warning text is built from the label's own caption, so renaming the label
            ' changes the message.
            If cboTruckOwner.SelectedItem = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ " + lblTruckOwner.Text)
                Exit Sub
            End If

            ' Only when the document type's selected value equals this one code does Str5 become
            ' mandatory; its text is trimmed, so blanks alone count as empty.
            If cboDocumentType.SelectedValue.ToString() = "0010000000080" And txtStr5.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ " + lblStr5.Text)
                txtStr5.Focus()
                Exit Sub
            End If

            ' objItem is replaced by a fresh instance on every grid row, so this first instance is
            ' never added to li_Items.
            Dim objASN As New tb_AdvanceShipNotice()
            Dim objItem As New tb_AdvanceShipNoticeItem()
            Dim li_Items As New List(Of tb_AdvanceShipNoticeItem)
            Try

                ' The insert branch reads AdvanceShipNotice_Index and AdvanceShipNotice_No back
                ' from objASN after SaveData, so these header values are the ones the transaction
                ' works on.
                objASN.AdvanceShipNotice_Index = AdvanceShipNotice_Index
                objASN.AdvanceShipNotice_No = txtASN_No.Text
                objASN.AdvanceShipNotice_Date = Me.dtpASN_Date.Value
                ' In Visual Basic a String compared with Nothing is also equal to "", so both
                ' Nothing and empty map to "".
                If _Carrier_Index = Nothing Then
                    objASN.Carrier_Index = ""
                Else
                    objASN.Carrier_Index = _Carrier_Index
                End If

                If _Department_Index = Nothing Then
                    objASN.Department_Index = ""
                Else
                    objASN.Department_Index = _Department_Index
                End If
                ' A String that is Nothing also equals "" in Visual Basic, so each of these
                ' branches turns Nothing into an empty index.
                If _Customer_Shipping_Index = "" Then
                    objASN.Customer_Shipping_Index = ""
                Else
                    objASN.Customer_Shipping_Index = _Customer_Shipping_Index
                End If
                If _Customer_Shipping_Location_Index = "" Then
                    objASN.Customer_Shipping_Location_Index = ""
                Else
                    objASN.Customer_Shipping_Location_Index = _Customer_Shipping_Location_Index
                End If
                If _Customer_Receive_Location_Index = "" Then
                    objASN.Customer_Receive_Location_Index = ""
                Else
                    objASN.Customer_Receive_Location_Index = _Customer_Receive_Location_Index
                End If
                objASN.Expected_Delivery_Date = Me.dtpDue_Date.Value
                objASN.Bond_Declaration_Date = Me.dtpBondDeclarationDate.Value


                If _Customer_Index = "" Then
                    objASN.Customer_Index = ""
                Else
                    objASN.Customer_Index = _Customer_Index.ToString()
                End If
                ' The truck-owner choice is stored as the combo box position, not its text, so
                ' reordering the items changes what saved values mean.
                objASN.Use_car = cboTruckOwner.SelectedIndex
                If _Supplier_Index = "" Then
                    objASN.Supplier_Index = ""
                Else
                    objASN.Supplier_Index = _Supplier_Index
                End If
                If cboDocumentType.SelectedValue Is Nothing Then
                    objASN.DocumentType_Index = ""
                Else
                    objASN.DocumentType_Index = cboDocumentType.SelectedValue.ToString
                End If
                objASN.Remark = txtRemark.Text
                objASN.Credit_Term = txtCreditTerm.Text
                If cboCurrency.SelectedValue Is Nothing Then
                    objASN.Currency_Index = ""
                Else
                    objASN.Currency_Index = cboCurrency.SelectedValue.ToString()
                End If
                objASN.Exchange_Rate = txtExRate.Text
                If cboConditionPay.SelectedValue Is Nothing Then
                    objASN.PaymentMethod_Index = ""
                Else
                    objASN.PaymentMethod_Index = cboConditionPay.SelectedValue.ToString()
                End If
                objASN.Payment_Ref = ""
                ' The full-paid date is taken from the due-date picker, the same value as
                ' Expected_Delivery_Date.
                objASN.FullPaid_Date = Me.dtpDue_Date.Value
                objASN.Amount = txtSubtotal.Text
                ' CInt throws on empty or non-numeric text, which ends in the outer error message.
                ' It rounds halves to even, so "2.5" becomes 2 and "3.5" becomes 4.
                objASN.Discount_Percent = CInt(txtDiscount_Percent.Text)
                objASN.Discount_Amt = txtDiscount_Amt.Text
                objASN.Deposit_Amt = txtDeposit_Amt.Text
                ' Total_Amt is filled from the subtotal, the same text as Amount, not from the net
                ' amount.
                objASN.Total_Amt = txtSubtotal.Text
                objASN.VAT_Percent = CInt(txtVAT_Percent.Text)
                objASN.VAT = txtVAT.Text
                objASN.Net_Amt = txtNet_Amt.Text
                objASN.Supplier_Address = txtSupplier_Address.Text
                objASN.Supplier_Tel = txtSupplier_Phone.Text
                objASN.Supplier_Fax = txSupplier_Fax.Text
                objASN.Str1 = txtStr1.Text
                objASN.Str2 = txtStr2.Text
                objASN.Str3 = txtStr3.Text
                objASN.Str4 = txtStr4.Text
                objASN.Str5 = txtStr5.Text
                objASN.Str6 = txtStr6.Text
                ' Str7 carries the tax number rather than a txtStr7 box.
                objASN.Str7 = txtTax_No.Text

                objASN.add_by = txtUser.Text
                objASN.Vassel_Name = txtVessel_Name.Text
                objASN.Flight_No = txtFlight_No.Text
                objASN.Vehicle_No = ""
                objASN.Transport_by = txtTransport_by.Text
                objASN.Origin_Port_Id = txtOrigin_Port.Text
                objASN.Destination_Port_Id = txtDestination_Port.Text
                objASN.Origin_Country_Id = txtOrigin_Country.Text
                objASN.Destination_Country_Id = txtDestination_Country.Text
                objASN.Terminal_Id = txtTerminal.Text
                ' .Date drops the time part, so only the calendar day of departure and arrival is
                ' stored.
                objASN.Departure_Date = dtpDeparture_Date.Value.Date
                objASN.Arrival_Date = dtpArrival_Date.Value.Date
                objASN.IsAdditional = chkIsAdditional.Checked
                objASN.Checker_Name = txtChecker_Name.Text
                ' An empty trip box sends Nothing, the type's default, while any other text goes
                ' through CInt and throws if it is not a number.
                If txtTrip_Qty.Text = "" Then
                    objASN.Trip_Qty = Nothing
                Else
                    objASN.Trip_Qty = CInt(txtTrip_Qty.Text)
                End If

                Dim i As Integer = 0
                ' The loop stops at Count - 2, treating the last grid row as the blank new-entry
                ' row. For 4 rows, rows 0 to 2 are read.
                For i = 0 To dgvASNItem.Rows.Count - 2
                    With dgvASNItem
                        objItem = New tb_AdvanceShipNoticeItem

                        ' Any row without a SKU ID aborts the whole save, and the items built so
                        ' far are discarded. The Finally block still runs on this Exit Sub.
                        If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgvASNItem.Rows(i).Cells("col_Sku_Id").Value, GetType(String)) = "" Then
                            W_Language.W_MSG_Information("กรุณากรอกรายการสินค้าให้ครบ")
                            dgvASNItem.Rows(i).Selected = True
                            Exit Sub
                        End If

                        ' Empty or zero quantity is rejected, but a negative quantity passes this
                        ' check.
                        If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgvASNItem.Rows(i).Cells("ColQty").Value, GetType(Double)) = 0 Then
                            W_Language.W_MSG_Information("กรุณากรอกจำนวนให้มากกว่า 0")
                            Exit Sub
                        End If

                        If .Rows(i).Cells("ColIndex").Value = "" Then
                            objItem.AdvanceShipNoticeItem_Index = ""
                        Else
                            objItem.AdvanceShipNoticeItem_Index = .Rows(i).Cells("ColIndex").Value.ToString
                        End If
                        ' Every item carries the header's index as set above, so items of a new
                        ' notice share whatever index objASN holds before SaveData.
                        objItem.AdvanceShipNotice_Index = objASN.AdvanceShipNotice_Index
                        ' A non-numeric sequence cell falls back to the row position plus one, so
                        ' row 0 becomes item 1.
                        If IsNumeric(.Rows(i).Cells("Col_SeqNo").Value) Then
                            objItem.Item_Seq = CInt(.Rows(i).Cells("Col_SeqNo").Value)
                        Else
                            objItem.Item_Seq = i + 1
                        End If

                        objItem.Sku_Index = CStr(.Rows(i).Cells("col_Sku_Index").Value)
                        objItem.Package_Index = CStr(.Rows(i).Cells("cbo_Package_Index").Value)
                        objItem.Qty = CDbl(.Rows(i).Cells("ColQty").Value)

                        If IsNumeric(.Rows(i).Cells("col_ReciveQty").Value) Then
                            objItem.Received_Qty = CDbl(.Rows(i).Cells("col_ReciveQty").Value)
                        End If

                        'Cal Unit factor
                        Dim cls_sku As New ms_SKU(ms_SKU.enuOperation_Type.SelectOne)
                        ' A new ms_SKU is created per row to fetch the unit ratio for this SKU and
                        ' package. Total_Qty is Qty times ratio, so 5 packages at ratio 12 give
                        ' 60.
                        Dim ratio As Double = 0.0
                        ratio = cls_sku.getRatio(objItem.Sku_Index, objItem.Package_Index)
                        cls_sku = Nothing

                        objItem.Ratio = ratio
                        objItem.Total_Qty = CDbl(objItem.Qty * ratio)

                        ' ColWeight feeds both Flo3 here and Weight further down, so the two
                        ' fields always hold the same number when the cell is numeric.
                        If IsNumeric(.Rows(i).Cells("ColWeight").Value) Then
                            objItem.Flo3 = CDbl(.Rows(i).Cells("ColWeight").Value.ToString)
                        End If
                        If IsNumeric(.Rows(i).Cells("Col_Netweight").Value) Then
                            objItem.Net_Weight = CDbl(.Rows(i).Cells("Col_Netweight").Value)
                        End If
                        ' Numeric cells left blank or non-numeric are skipped, so the item keeps
                        ' its property default instead of failing.
                        If IsNumeric(.Rows(i).Cells("ColUnitPrice").Value) Then
                            objItem.UnitPrice = CDbl(.Rows(i).Cells("ColUnitPrice").Value.ToString)

                        End If
                        If IsNumeric(.Rows(i).Cells("Col_Vet").Value) Then
                            objItem.Flo1 = CDbl(.Rows(i).Cells("Col_Vet").Value.ToString)
                        End If
                        If IsNumeric(.Rows(i).Cells("Col_B_For_Vet").Value) Then
                            objItem.Flo2 = CDbl(.Rows(i).Cells("Col_B_For_Vet").Value.ToString)
                        End If

                        If IsNumeric(.Rows(i).Cells("ColAmount").Value) Then
                            objItem.Amount = CDbl(.Rows(i).Cells("ColAmount").Value.ToString)
                        End If
                        ' Each line's Total_Amt equals its Amount, with no line-level discount
                        ' applied.
                        objItem.Total_Amt = objItem.Amount

                        ' Only Nothing is replaced with "". Other values, such as DBNull, go
                        ' through ToString.
                        If .Rows(i).Cells("ColRemark").Value Is Nothing Then
                            objItem.Remark = ""
                        Else
                            objItem.Remark = .Rows(i).Cells("ColRemark").Value.ToString()
                        End If
                        If .Rows(i).Cells("col_PLot").Value Is Nothing Then
                            objItem.PLot = ""
                        Else
                            objItem.PLot = .Rows(i).Cells("col_PLot").Value.ToString()
                        End If

                        If IsNumeric(.Rows(i).Cells("ColWeight").Value) Then
                            objItem.Weight = CDbl(.Rows(i).Cells("ColWeight").Value)
                        End If


                        If IsNumeric(.Rows(i).Cells("ColVolume").Value) Then
                            objItem.Volume = CDbl(.Rows(i).Cells("ColVolume").Value.ToString)
                        End If

                        If .Rows(i).Cells("col_Ref1").Value Is Nothing Then
                            objItem.Ref_No1 = ""
                        Else
                            objItem.Ref_No1 = .Rows(i).Cells("col_Ref1").Value.ToString
                        End If

                        If .Rows(i).Cells("col_Ref2").Value Is Nothing Then
                            objItem.Ref_No2 = ""
                        Else
                            objItem.Ref_No2 = .Rows(i).Cells("col_Ref2").Value.ToString
                        End If
                        If .Rows(i).Cells("col_Str1").Value Is Nothing Then
                            objItem.Str1 = ""
                        Else
                            objItem.Str1 = .Rows(i).Cells("col_Str1").Value.ToString
                        End If
                        If .Rows(i).Cells("col_Str5").Value Is Nothing Then
                            objItem.Str5 = ""
                        Else
                            objItem.Str5 = .Rows(i).Cells("col_Str5").Value.ToString
                        End If
                        If .Rows(i).Cells("col_Str4").Value Is Nothing Then
                            objItem.Str4 = ""
                        Else
                            objItem.Str4 = .Rows(i).Cells("col_Str4").Value.ToString
                        End If
                        ' The serial number column is stored in Str7 and the receiving invoice
                        ' column in Str8 of the item.
                        If .Rows(i).Cells("col_SN_No").Value Is Nothing Then
                            objItem.Str7 = ""
                        Else
                            objItem.Str7 = .Rows(i).Cells("col_SN_No").Value.ToString
                        End If
                        If .Rows(i).Cells("Col_Receiving_Inv").Value Is Nothing Then
                            objItem.Str8 = ""
                        Else
                            objItem.Str8 = .Rows(i).Cells("Col_Receiving_Inv").Value.ToString
                        End If

                    End With
                    ' The item is added only after every check for its row has passed.
                    li_Items.Add(objItem)
                Next

                Dim strResult As String = ""
                ' Any objStatus other than INSERT or UPDATE leaves strResult empty, which the code
                ' below reports as a failed save.
                Select Case objStatus
                    Case enuOperation_Type.INSERT
                        Dim objTrans As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.INSERT, objASN, li_Items)
                        strResult = objTrans.SaveData()
                        ' The index and number are copied before the result is checked, so they
                        ' are overwritten even when the insert returns an empty result.
                        _AdvanceShipNotice_Index = objASN.AdvanceShipNotice_Index
                        _AdvanceShipNotice_No = objASN.AdvanceShipNotice_No
                        objTrans = Nothing
                        ' After the first successful insert the form switches to UPDATE. Saving
                        ' again then updates this notice instead of inserting a second one.
                        If Not (strResult = "") Then
                            objStatus = enuOperation_Type.UPDATE
                        End If
                    Case enuOperation_Type.UPDATE
                        Dim objTrans As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.UPDATE, objASN, li_Items)
                        strResult = objTrans.SaveData()
                        objTrans = Nothing
                End Select


                ' A non-empty result from SaveData counts as success. Save, delete, insert and
                ' copy are then disabled, so the same screen cannot be saved twice by clicking
                ' again.
                If Not (strResult = "") Then
                    btnSave.Enabled = False
                    btnDelete.Enabled = False
                    BtnInsert.Enabled = False
                    btnCopy.Enabled = False
                    W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
                Else
                    W_Language.W_MSG_Information("ไม่สามารถบันทึกข้อมูลได้")
                End If

                ' The reload runs whether or not the save succeeded, always using the stored
                ' _AdvanceShipNotice_Index.
                getASN_Index(_AdvanceShipNotice_Index)
                getASNHeader(_AdvanceShipNotice_Index)
                getASNDetail(_AdvanceShipNotice_Index)

                ' The filter box is cleared and the grid re-sorted after the detail reload, so the
                ' user sees the full reloaded item list.
                ChkFilter.Checked = False
                AutoSort(dgvASNItem)

            Catch ex As Exception
                ' Throw ex hands the exception to the outer Catch for display; rethrowing this way
                ' restarts its stack trace here.
                Throw ex
            Finally
                li_Items = Nothing
            End Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Get ASN"
    ''' <summary>
    ''' Loads the header for the given index and copies its document number into txtASN_No. When no
    ''' row comes back, the box keeps its current text. Errors are rethrown to the caller, which for
    ''' the save path is the outer handler.
    ''' </summary>
    Private Sub getASN_Index(ByVal AdvanceShipNotice_Index As String)
        Dim objASN_Header As New tb_AdvanceShipNotice()
        Dim dt_Headder As New DataTable()
        Try
            objASN_Header.getASNHERDER(AdvanceShipNotice_Index)
            dt_Headder = objASN_Header.DataTable
            If dt_Headder.Rows.Count > 0 Then
                txtASN_No.Text = dt_Headder.Rows(0)("AdvanceShipNotice_No").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objASN_Header = Nothing
            dt_Headder = Nothing
        End Try
    End Sub

#End Region

#Region "Customer"
    ''' <summary>
    ''' Summary : show customer popup
    ''' </summary>
    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click

        Try
            ' The customer cannot be changed once the first grid row has a SKU ID, or a receive
            ' location or shipping customer ID is filled. Each case shows the same message index.
            If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgvASNItem.Rows(0).Cells("col_Sku_Id").Value, GetType(String)) <> "" Then
                W_Language.W_MSG_Error_ByIndex("500021")
                Exit Sub
            End If

            If txtCustomer_Receive_Location_ID.Text.Trim() <> "" Then
                W_Language.W_MSG_Error_ByIndex("500021")
                Exit Sub
            ElseIf txtCustomerShipping_ID.Text.Trim() <> "" Then
                W_Language.W_MSG_Error_ByIndex("500021")
                Exit Sub
            End If

            ' ShowDialog blocks until the popup closes, so Customer_Index is read only after the
            ' user has finished picking.
            Dim frm As New WMS_STD_Master.frmCustmer_Popup()
            frm.ShowDialog()
            Dim Customer_Index As String = ""
            Customer_Index = frm.Customer_Index
            ' An empty index means the popup was closed without a choice. The current customer is
            ' kept and the popup is disposed before leaving.
            If Customer_Index = "" Then frm.Dispose() : Exit Sub
            If Customer_Index <> "" Then
                ' The field is set before getCustomer runs, so that method sees the newly picked
                ' index.
                _Customer_Index = Customer_Index
                getCustomer()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Customer_Shipping_Location"
    ''' <summary>
    ''' Summary : show customer shipping location popup
    ''' </summary>
    Private Sub btnCustomer_Receive_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles btnCustomer_Shipping_Location.Click

        Try
            ' Unlike the customer picker, this popup opens without checking grid rows or other
            ' filled fields.
            Dim frm As New WMS_STD_Master.frmCus_Ship_Location_Popup()
            frm.ShowDialog()
            Dim Cus_Ship_Location_Index As String = ""
            ' The chosen index is read after the modal popup closes, and an empty value leaves the
            ' current location unchanged.
            Cus_Ship_Location_Index = frm.Customer_Shipping_Location_Index
            If Cus_Ship_Location_Index = "" Then frm.Dispose() : Exit Sub
            If Cus_Ship_Location_Index <> "" Then
                _Customer_Shipping_Location_Index = Cus_Ship_Location_Index
                getCus_Shipping_Location_Index()
            Else
                _Customer_Shipping_Location_Index = ""
                txtCustomer_Shipping_Location_ID.Text = ""
                txtCustomer_Shipping_Location_Name.Text = ""
            End If
            ' If either location text box is still empty after the lookup, the stored index is
            ' cleared. This keeps the index from being saved without a visible ID and name.
            If txtCustomer_Shipping_Location_ID.Text = "" Or txtCustomer_Shipping_Location_Name.Text = "" Then
                _Customer_Shipping_Location_Index = ""
            End If
            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

End Class
