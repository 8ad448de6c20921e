' Turns the transport-order form's header controls and item grid into datalayer objects and saves
' them through a TOTransaction, which returns the sales-order index the form keeps in
' _SalesOrder_Index. Event handlers keep dependent inputs in step: a route change recomputes the
' due date and reloads sub-routes, and a province change reloads the district list. Grid text
' editors get a key filter that limits the price, quantity, discount and amount columns to digits,
' backspace and one decimal point. The due date comes from KPI days added to the order date and
' needs both a district and a route selected.
Imports System.Windows.Forms
Imports WMS_STD_Formula
Imports WMS_STD_Formula.CalculateTo
Imports WMS_STD_Formula.StringFormat
Imports WMS_STD_Master
Imports WMS_STD_Master.ValidateValueType
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_OUTB_Transport_Datalayer

Partial Public Class frmTOItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every header field from controls and form fields, builds one item per grid row, and
    ''' saves with TO_Save or TO_Update according to objStatus. It returns the index from SaveData.
    ''' If objStatus is neither mode, nothing is saved and the current _SalesOrder_Index is
    ''' returned. On any exception the message is shown and the function ends without a Return, so
    ''' the caller gets Nothing.
    ''' </summary>
    Private Function DoSaveDocument() As String

        ' Holders for the current row's SKU and package values, passed to the package-ratio
        ' lookup.
        Dim Sku_ID1 As Object = ""
        Dim Package_ID1 As Object = ""
        ' Starting ratio only; it is replaced by the lookup result for every row.
        Dim PackageRatio As Double = 1

        Dim oSOHead As New WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrder_TO
        Dim oSOItem As New WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrderItem_TO
        Dim oSO_ItemList As New List(Of WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrderItem_TO)

        Try
            oSOHead.SalesOrder_Index = _SalesOrder_Index
            ' A Nothing string compares equal to "" in VB, so an unset plan value is also stored
            ' as "".
            If _DocumentPlan_TO <> "" Then
                oSOHead.DocumentPlanTO = _DocumentPlan_TO
            Else
                oSOHead.DocumentPlanTO = ""
            End If

            If cboDocumentType.SelectedValue Is Nothing Then
                oSOHead.DocumentType_Index = ""
            Else
                oSOHead.DocumentType_Index = cboDocumentType.SelectedValue.ToString
            End If


            ' An empty number box makes a new number from the document type and the order date.
            ' The number is written back to the box, so saving again after an error reuses it
            ' instead of generating another.
            If txtSO_No.Text = "" Then
                Dim objDocumentNumber As New WMS_STD_Formula.Sy_DocumentNumber

                oSOHead.SalesOrder_No = objDocumentNumber.Auto_DocumentType_Number(oSOHead.DocumentType_Index, "", dtpSO_Date.Value)
                txtSO_No.Text = oSOHead.SalesOrder_No

                objDocumentNumber = Nothing
            Else
                oSOHead.SalesOrder_No = txtSO_No.Text
            End If

            oSOHead.SalesOrder_Date = dtpSO_Date.Value


            ' Unset header indexes are stored as empty strings rather than left empty on the
            ' object.
            If _Carrier_Index = Nothing Then
                oSOHead.Carrier_Index = ""
            Else
                oSOHead.Carrier_Index = _Carrier_Index.ToString
            End If

            If _Customer_Shipping_Location_Index = Nothing Then
                oSOHead.Customer_Shipping_Location_Index = ""
            Else
                oSOHead.Customer_Shipping_Location_Index = _Customer_Shipping_Location_Index.ToString
            End If

            If _Customer_Shipping_Index = Nothing Then
                oSOHead.Customer_Shipping_Index = ""
            Else
                oSOHead.Customer_Shipping_Index = _Customer_Shipping_Index.ToString
            End If

            If _Customer_Index = Nothing Then
                oSOHead.Customer_Index = ""
            Else
                oSOHead.Customer_Index = _Customer_Index.ToString
            End If

            oSOHead.Remark = txtRemark.Text
            oSOHead.Credit_Term = txtCreditTerm.Text

            oSOHead.Process_Id = 25

            If cboCurrency.SelectedValue Is Nothing Then
                oSOHead.Currency_Index = ""
            Else
                oSOHead.Currency_Index = cboCurrency.SelectedValue.ToString()
            End If

            oSOHead.Exchange_Rate = txtExRate.Text

            If cboConditionPay.SelectedValue Is Nothing Then
                oSOHead.PaymentMethod_Index = ""
            Else
                oSOHead.PaymentMethod_Index = cboConditionPay.SelectedValue.ToString()
            End If

            oSOHead.Discount_Percent = txtDiscount_Percent.Text
            oSOHead.Discount_Amt = txtDiscount_Amt.Text
            oSOHead.Deposit_Amt = txtDeposit_Amt.Text
            oSOHead.Total_Amt = txtSubtotal.Text
            oSOHead.VAT_Percent = txtVAT_Percent.Text
            oSOHead.VAT = txtVAT.Text
            oSOHead.Net_Amt = txtNet_Amt.Text

            oSOHead.Str10 = txtCustomer_Address.Text

            oSOHead.Str6 = txtCustomer_Phone.Text
            oSOHead.Str7 = txtCustomer_Fax.Text

            oSOHead.Str1 = txtRef1.Text
            oSOHead.Str2 = txtRef2.Text

            oSOHead.Str9 = txtShip_Address.Text.ToString.Trim
            oSOHead.Str4 = txtShip_Phone.Text.ToString.Trim
            oSOHead.Str5 = txtShip_Fax.Text.ToString.Trim

            If cboDistributionCenter.SelectedValue Is Nothing Then
                oSOHead.DistributionCenter_Index = ""
            Else
                oSOHead.DistributionCenter_Index = cboDistributionCenter.SelectedValue.ToString
            End If

            If cboSubRoute.SelectedValue Is Nothing Then
                oSOHead.SubRoute_Index = ""
            Else
                oSOHead.SubRoute_Index = cboSubRoute.SelectedValue.ToString()
            End If

            If cboRoute.SelectedValue Is Nothing Then
                oSOHead.Route_Index = ""
            Else
                oSOHead.Route_Index = cboRoute.SelectedValue.ToString()
            End If

            'Time Pick up
            oSOHead.Time_ExpectedDocPickup = dtpTime_DocPickup.Value
            ' Expected and actual document pickup times both take the same picker value.
            oSOHead.Time_DocPickup = dtpTime_DocPickup.Value

            oSOHead.Expected_Delivery_Date = dtpDue_Date.Value
            ' Only one audit field is filled: add_by for a new order, update_by for an update.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    oSOHead.add_by = WMS_STD_Formula.W_Module.WV_UserName
                Case enuOperation_Type.UPDATE
                    oSOHead.update_by = WMS_STD_Formula.W_Module.WV_UserName
            End Select


            oSOHead.Status = Status
            ' The reserve index is carried in the Tag of txtReserve_NO, while its visible text is
            ' stored separately in PODDoc_Copy5.
            If IsNullOrEmptyOrDBNullOrNothingGetData(txtReserve_NO.Tag, GetType(String)) = "" Then
                oSOHead.Reserve_index = ""
            Else
                oSOHead.Reserve_index = txtReserve_NO.Tag
            End If

            oSOHead.chkTime_DocPickup = dtpTime_DocPickup.Checked
            oSOHead.chkExpected_Delivery_Date = dtpDue_Date.Checked

            If cboDistrict.SelectedValue Is Nothing Then
                oSOHead.District_Index = ""
            Else
                oSOHead.District_Index = cboDistrict.SelectedValue.ToString
            End If

            If cboProvince.SelectedValue Is Nothing Then
                oSOHead.Province_Index = ""
            Else
                oSOHead.Province_Index = cboProvince.SelectedValue.ToString
            End If

            If cboVehicleType.SelectedValue Is Nothing Then
                oSOHead.VehicleType_Index = ""
            Else
                oSOHead.VehicleType_Index = cboVehicleType.SelectedValue.ToString
            End If


            'Tab POD

            oSOHead.PODRemark1 = txtPODRemark1.Text
            oSOHead.PODDoc_Copy1 = txtPODDoc_Copy1.Text
            oSOHead.PODDoc_Copy2 = txtPODDoc_Copy2.Text
            oSOHead.PODDoc_Copy3 = txtPODDoc_Copy3.Text
            oSOHead.PODDoc_Copy4 = ""
            ' The reserve number text is stored here; its index went to Reserve_index above.
            oSOHead.PODDoc_Copy5 = txtReserve_NO.Text

            ' The GR remark and copy fields are always sent blank from this form.
            oSOHead.GRRemark1 = ""
            oSOHead.GRDoc_Copy1 = ""
            oSOHead.GRDoc_Copy2 = ""
            oSOHead.GRDoc_Copy3 = ""
            oSOHead.GRDoc_Copy4 = ""
            oSOHead.GRDoc_Copy5 = ""

            'Save Department_Index part
            oSOHead.Department_Index = _Department_Index
            '----------------------

            'Collect SO items
            For Intx As Integer = 0 To grdSOItem.Rows.Count - 2
                oSOItem = New WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrderItem_TO

                ' A row without a key gets one from the auto-number source. It is written back
                ' into the cell, so a repeated save sends the same key instead of a new one.
                If grdSOItem.Rows(Intx).Cells("Col_SOItem_Index").Value = "" Then
                    Dim objPK As New WMS_STD_Formula.Sy_AutoNumber()
                    grdSOItem.Rows(Intx).Cells("Col_SOItem_Index").Value = objPK.getSys_Value("SalesOrderItem_Index")
                    oSOItem.SalesOrderItem_Index = CStr(grdSOItem.Rows(Intx).Cells("Col_SOItem_Index").Value)
                    objPK = Nothing
                Else
                    oSOItem.SalesOrderItem_Index = grdSOItem.Rows(Intx).Cells("Col_SOItem_Index").Value.ToString
                End If

                oSOItem.SalesOrder_Index = oSOHead.SalesOrder_Index

                ' The TO item index of the row is sent as DocumentProcess, or an empty string when
                ' the cell is blank.
                If grdSOItem.Rows(Intx).Cells("Col_TOItem_Index").Value = "" Then
                    oSOItem.DocumentProcess = ""
                Else
                    oSOItem.DocumentProcess = grdSOItem.Rows(Intx).Cells("Col_TOItem_Index").Value
                End If

                Sku_ID1 = ""
                Package_ID1 = ""
                If Not grdSOItem.Rows(Intx).Cells("Col_SKU_ID").Tag Is Nothing Then
                    Sku_ID1 = grdSOItem.Rows(Intx).Cells("Col_SKU_ID").Tag.ToString
                    oSOItem.Sku_Index = Sku_ID1
                End If

                ' The new cell is replaced at once by the cast. If Col_UOM is not a combo-box
                ' cell, the cast throws and the save ends in the error message.
                Dim dgComboBoxCell As New DataGridViewComboBoxCell
                dgComboBoxCell = CType(grdSOItem.Rows(Intx).Cells("Col_UOM"), DataGridViewComboBoxCell)

                If Not dgComboBoxCell.Value Is Nothing Then
                    Package_ID1 = dgComboBoxCell.Value.ToString
                    oSOItem.Package_Index = Package_ID1
                End If

                ' The ratio is looked up with the SKU and package values held in Sku_ID1 and
                ' Package_ID1, which are cleared for each row.
                PackageRatio = getSKU_PackageRatio(Sku_ID1, Package_ID1)

                oSOItem.Qty = grdSOItem.Rows(Intx).Cells("Col_Qty").Value
                If IsNumeric(grdSOItem.Rows(Intx).Cells("Col_Qty").Value) Then

                    ' Total_Qty is the quantity in base units. For example, ratio 12 and Qty 3
                    ' give 36. A non-numeric quantity leaves Total_Qty unset.
                    oSOItem.Total_Qty = PackageRatio * grdSOItem.Rows(Intx).Cells("Col_Qty").Value
                Else

                End If
                ' Empty price, amount and discount cells count as zero, so the total below can
                ' always be computed.
                If Not grdSOItem.Rows(Intx).Cells("Col_Unit_Price").Value Is Nothing Then
                    oSOItem.UnitPrice = grdSOItem.Rows(Intx).Cells("Col_Unit_Price").Value.ToString
                Else
                    oSOItem.UnitPrice = 0
                End If

                If Not grdSOItem.Rows(Intx).Cells("Col_Amount").Value Is Nothing Then
                    oSOItem.Amount = grdSOItem.Rows(Intx).Cells("Col_Amount").Value.ToString
                Else
                    oSOItem.Amount = 0
                End If

                If Not grdSOItem.Rows(Intx).Cells("Col_Discount").Value Is Nothing Then
                    oSOItem.Discount_Amt = grdSOItem.Rows(Intx).Cells("Col_Discount").Value.ToString
                Else
                    oSOItem.Discount_Amt = 0
                End If

                ' Line total is amount minus discount. For example, 500 and 50 give 450.
                oSOItem.Total_Amt = oSOItem.Amount - oSOItem.Discount_Amt

                ' Empty weight and volume cells leave those fields unset instead of zero.
                If Not grdSOItem.Rows(Intx).Cells("Col_Weight").Value Is Nothing Then
                    oSOItem.Weight = grdSOItem.Rows(Intx).Cells("Col_Weight").Value.ToString
                End If


                If Not grdSOItem.Rows(Intx).Cells("Col_Volume").Value Is Nothing Then
                    oSOItem.Volume = grdSOItem.Rows(Intx).Cells("Col_Volume").Value.ToString
                End If

                If grdSOItem.Rows(Intx).Cells("Col_Remark").Value Is Nothing Then
                    oSOItem.Remark = ""
                Else
                    oSOItem.Remark = grdSOItem.Rows(Intx).Cells("Col_Remark").Value.ToString
                End If

                If grdSOItem.Rows(Intx).Cells("cbo_ItemStatus").Value Is Nothing Then
                    oSOItem.Itemstatus_index = ""
                Else
                    oSOItem.Itemstatus_index = grdSOItem.Rows(Intx).Cells("cbo_ItemStatus").Value
                End If

                oSO_ItemList.Add(oSOItem)
            Next

            ' The transaction receives the header and the full item list together. The index it
            ' returns replaces the form's _SalesOrder_Index.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Dim oTranSO As New WMS_STD_OUTB_Transport_Datalayer.TOTransaction(WMS_STD_OUTB_Transport_Datalayer.TOTransaction.enuOperation_Type.TO_Save, oSOHead, oSO_ItemList)
                    Me._SalesOrder_Index = oTranSO.SaveData()
                    oTranSO = Nothing
                Case enuOperation_Type.UPDATE
                    Dim oTranSO As New WMS_STD_OUTB_Transport_Datalayer.TOTransaction(WMS_STD_OUTB_Transport_Datalayer.TOTransaction.enuOperation_Type.TO_Update, oSOHead, oSO_ItemList)
                    Me._SalesOrder_Index = oTranSO.SaveData()
                    oTranSO = Nothing
            End Select
            Return _SalesOrder_Index

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown.
            W_Language.W_MSG_Error(ex.Message.ToString)
        Finally
            oSO_ItemList = Nothing
        End Try
    End Function


    ''' <summary>
    ''' The due date is recomputed before the sub-routes are reloaded. getDue_Date rethrows its
    ''' errors, so a failure there lands in this Catch and skips the sub-route reload. A Nothing
    ''' route value makes ToString throw and is reported the same way.
    ''' </summary>
    Private Sub cboRoute_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRoute.SelectedIndexChanged
        Try
            getDue_Date()
            getComboSubRoute(cboRoute.SelectedValue.ToString)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    Private Sub cboProvince_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProvince.SelectedIndexChanged
        Dim oDistrict As New ms_District(ms_District.enuOperation_Type.Read)
        Dim dt As New DataTable
        ' With no province selected the district list is cleared and nothing is searched.
        Dim Province As String = ""

        Try
            If cboProvince.SelectedValue Is Nothing Then
                cboDistrict.DataSource = Nothing
                Exit Sub
            End If
            Province = cboProvince.SelectedValue.ToString
            ' Districts are searched by province alone, with the first argument empty.
            oDistrict.SearchData_Click("", Province)
            dt = oDistrict.DataTable
            ' The district list is replaced when the province has districts. Otherwise
            ' the list is cleared.
            If dt.Rows.Count > 0 Then
                With cboDistrict
                    .DataSource = dt
                    .DisplayMember = "District"
                    .ValueMember = "District_Index"

                End With
            Else
                cboDistrict.DataSource = Nothing
            End If
        Catch ex As Exception
            ' Errors are passed on to whatever raised the selection change.
            Throw ex
        Finally
            dt = Nothing
            oDistrict = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The button column and the two combo columns are excluded. Every other column's editor is
    ''' cast to a TextBox.
    ''' </summary>
    Private Sub grdSOItem_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) _
Handles grdSOItem.EditingControlShowing
        Dim txtEditControl As TextBox
        Try
            Select Case grdSOItem.Columns(grdSOItem.CurrentCell.ColumnIndex).Name
                Case "Col_Btn_GetSKU", "Col_UOM", "cbo_ItemStatus"
                Case Else
                    txtEditControl = CType(e.Control, TextBox)
                    ' The grid reuses its editing control, so the handler is removed before it is
                    ' added. This keeps exactly one key filter attached however often editing
                    ' starts.
                    RemoveHandler txtEditControl.KeyPress, AddressOf txtEdit_Keypress
                    AddHandler txtEditControl.KeyPress, AddressOf txtEdit_Keypress
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Column indexes are compared as strings. Only the four numeric columns are filtered, and keys
    ''' in other text columns pass unchanged.
    ''' </summary>
    Private Sub txtEdit_Keypress(sender As Object, e As KeyPressEventArgs)
        Try
            Console.WriteLine("KeyPress " & e.KeyChar.ToString)
            Dim Column_Index = grdSOItem.CurrentCell.ColumnIndex
            Select Case Column_Index.ToString
                Case grdSOItem.Columns("Col_Unit_Price").Index.ToString
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)
                Case grdSOItem.Columns("Col_Qty").Index.ToString
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)
                Case grdSOItem.Columns("Col_Discount").Index.ToString
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)
                Case grdSOItem.Columns("Col_Amount").Index.ToString
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True to reject the key, and the caller assigns that to e.Handled. Format 0 allows
    ''' digits, backspace and one decimal point. Format 1 allows digits and backspace only. Any
    ''' other format value, or an exception, returns False, so the key is accepted.
    ''' </summary>
    Public Function Check_GrdKeyPress(ByVal format As Integer, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal Column_Index As Integer) As Boolean
        Try
            Select Case format
                Case 0
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Or e.KeyChar = "." Then
                        ' A dot is refused when the cell is still empty or already holds a dot.
                        ' For example, "12" accepts ".", "12.5" refuses a second ".", and ""
                        ' refuses a leading ".".
                        If e.KeyChar = "." Then
                            If grdSOItem.CurrentRow.Cells(Column_Index).EditedFormattedValue <> "" Then
                                Dim Number As String = grdSOItem.CurrentRow.Cells(Column_Index).EditedFormattedValue
                                If Number.IndexOf(".") >= 0 Then
                                    Return True
                                End If
                            Else
                                Return True
                            End If
                        Else
                            Return False

                        End If
                    Else
                        Return True
                    End If
                Case 1
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then

                        Return False
                    Else
                        Return True
                    End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds the shipping location whose ID matches the consignee box, with single quotes doubled.
    ''' The text is used as a Like pattern, so % or _ typed by the user act as wildcards. The first
    ''' matching row's index is stored, then getCus_Shipping_Location_Index is called. With no
    ''' match, the stored index is left unchanged.
    ''' </summary>
    Private Sub Get_CUSTOMERSHIPPINGLOCATION()
        Try
            Dim oshipLoc As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Read)
            Dim dtShipLoc As DataTable

            oshipLoc.getCus_Ship_Locartion_SearchPopUp(" WHERE  Customer_Shipping_Location_Id Like '" & Replace(Me.txtConsignee_Id.Text, "'", "''") & "' ")
            dtShipLoc = oshipLoc.GetDataTable

            If dtShipLoc.Rows.Count > 0 Then
                _Customer_Shipping_Location_Index = dtShipLoc.Rows(0).Item("Customer_Shipping_Location_Index").ToString
                getCus_Shipping_Location_Index()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the due date to the order date plus KPI days from fnTMS_GETKPIDUE_DATE. That call uses
    ''' the urgent flag, district, route and customer. For example, an order dated the 1st with a
    ''' KPI of 3 gives the 4th.
    ''' </summary>
    Private Sub getDue_Date()


        Try
            ' Without both a district and a route the due date is left as it is.
            If IsNothing(cboDistrict.SelectedValue) Or IsNothing(cboRoute.SelectedValue) Then Exit Sub
            Dim KPIdue_Date As Integer = 0
            Dim oTran_SO As New WMS_STD_OUTB_SO_Datalayer.SOTransaction(WMS_STD_OUTB_SO_Datalayer.SOTransaction.enuOperation_Type.ReadSKU)

            KPIdue_Date = oTran_SO.fnTMS_GETKPIDUE_DATE(10,
                                                         chkUrgentJob.Checked,
                                                         cboDistrict.SelectedValue,
                                                         cboRoute.SelectedValue,
                                                         _Customer_Index)
            ' A result of zero or less keeps the due date the user already has.
            If KPIdue_Date > 0 Then
                dtpDue_Date.Value = dtpSO_Date.Value.AddDays(KPIdue_Date)
            End If
        Catch ex As Exception
            ' Errors go to the caller, for example the route-change handler, which reports them.
            Throw ex
        End Try
    End Sub

End Class
