' Code for an advance ship notice (ASN) entry form: it loads a saved ASN into the controls, fills
' the item grid, and writes header and items back through the ASN data layer. getASNHeader and
' getASNDetail copy database rows into controls. Text boxes show IDs and names, while their Tag
' holds the matching index. btnSave_Click later reads those Tags and the grid cells back, builds a
' header object and a list of item objects, and hands both to one save call. After a save,
' getASN_Index refreshes the ASN number shown. The two customer buttons open modal pickers and
' store the chosen index in a Tag before the helper that fills the related fields is called.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.Sy_Formula
Imports WMS_STD_Master.MST_Customer_Locations_DataLayer
Imports WMS_STD_Configuration
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.CrystalReports.Engine.ReportDocument
Imports WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNoticeTransaction
Imports WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNoticeItemTransaction
Imports WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
Imports WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNoticeItem
Partial Public Class frmASN_Old
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the header controls from the first row returned for the given ASN index. If no row
    ''' comes back, every control keeps its current value.
    ''' </summary>
    Private Sub getASNHeader(ByVal AdvanceShipNotice_Index As String)

        Dim objClass As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
        Dim dt As New DataTable
        Try
            With objClass
                ' The query result is read from the data object's DataTable property after
                ' GetASN_Heder has run, so the call must come first.
                .GetASN_Heder(AdvanceShipNotice_Index)
                dt = .DataTable
                If dt.Rows.Count > 0 Then

                    txtASN_No.Text = dt.Rows(0)("AdvanceShipNotice_No").ToString
                    txtUser.Text = dt.Rows(0)("add_by").ToString
                    txtSupplier_ID.Text = dt.Rows(0)("Supplier_ID").ToString
                    ' Tag keeps the supplier index and Text keeps the readable ID. The save
                    ' handler reads the Tag.
                    txtSupplier_ID.Tag = dt.Rows(0)("Supplier_Index").ToString
                    txtSupplier_Name.Text = dt.Rows(0)("Supplier_Name").ToString
                    txtSupplier_Address.Text = dt.Rows(0)("Address").ToString
                    txtSupplier_Phone.Text = dt.Rows(0)("Tel").ToString
                    txSupplier_Fax.Text = dt.Rows(0)("Fax").ToString
                    txtTax_No.Text = dt.Rows(0)("Tax_No").ToString

                    txtRef1.Text = dt.Rows(0)("Ref1").ToString
                    txtRef2.Text = dt.Rows(0)("Ref2").ToString
                    txtCreditTerm.Text = dt.Rows(0)("Credit_Term").ToString
                    txtRemark.Text = dt.Rows(0)("Remark").ToString
                    txtExRate.Text = dt.Rows(0)("Exchange_Rate").ToString
                    dtpDue_Date.Value = dt.Rows(0)("Expected_Delivery_Date").ToString
                    cboCurrency.SelectedValue = dt.Rows(0)("Currency_Index").ToString

                    cboConditionPay.SelectedValue = dt.Rows(0)("PaymentMethod_Index").ToString
                    txtStatus.Text = dt.Rows(0)("Status_Des").ToString
                    txtUser.Text = dt.Rows(0)("add_by").ToString
                    ' Blank money fields show 0. Other values go through Val and the "#,##0.000"
                    ' format, so an Amount of 1234.5 shows as "1,234.500".
                    If dt.Rows(0)("Amount").ToString = "" Then
                        txtSubtotal.Text = 0
                    Else
                        txtSubtotal.Text = Val(dt.Rows(0)("Amount").ToString).ToString("#,##0.000")
                    End If


                    ' Percentages are shown as stored, without the thousands format used for
                    ' amounts.
                    If dt.Rows(0)("Discount_Percent").ToString = "" Then
                        txtDiscount_Percent.Text = 0
                    Else
                        txtDiscount_Percent.Text = dt.Rows(0)("Discount_Percent").ToString
                    End If

                    If dt.Rows(0)("Discount_Amt").ToString = "" Then
                        txtDiscount_Amt.Text = 0
                    Else
                        txtDiscount_Amt.Text = Val(dt.Rows(0)("Discount_Amt").ToString).ToString("#,##0.000")
                    End If

                    If dt.Rows(0)("VAT_Percent").ToString = "" Then
                        txtVAT_Percent.Text = 0
                    Else
                        txtVAT_Percent.Text = dt.Rows(0)("VAT_Percent").ToString
                    End If

                    ' The checkbox follows the raw text, so only a blank value or exactly "0"
                    ' leaves VAT unchecked. A stored "0.00" would check it.
                    If dt.Rows(0)("VAT_Percent").ToString = "" Or dt.Rows(0)("VAT_Percent").ToString = "0" Then
                        chkVAT.Checked = False
                    Else
                        chkVAT.Checked = True
                    End If

                    If dt.Rows(0)("Discount_Percent").ToString = "" Or dt.Rows(0)("Discount_Percent").ToString = "0" Then
                        chkDiscount.Checked = False
                    Else
                        chkDiscount.Checked = True
                    End If

                    If dt.Rows(0)("VAT").ToString = "" Then
                        txtVAT.Text = 0
                    Else
                        txtVAT.Text = Val(dt.Rows(0)("VAT").ToString).ToString("#,##0.000")
                    End If

                    ' Deposit is shown unformatted, unlike the other amounts.
                    If dt.Rows(0)("Deposit_Amt").ToString = "" Then
                        txtDeposit_Amt.Text = 0
                    Else
                        txtDeposit_Amt.Text = dt.Rows(0)("Deposit_Amt").ToString
                    End If
                    If dt.Rows(0)("Net_Amt").ToString = "" Then
                        txtNet_Amt.Text = 0
                    Else
                        txtNet_Amt.Text = Val(dt.Rows(0)("Net_Amt").ToString).ToString("#,##0.000")
                    End If

                    txtCarrier_ID.Tag = dt.Rows(0)("Carrier_Index").ToString
                    txtCarrier_ID.Text = dt.Rows(0)("Carrier_Id").ToString
                    txtCarrier_Name.Text = dt.Rows(0)("Description").ToString

                    txtCustomer_Id.Tag = dt.Rows(0)("Customer_Index").ToString
                    txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString
                    txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString

                    ' The Tag holds Shipping_Location_Index while the text shows the receive
                    ' location name. The save handler does not write this Tag.
                    txtShipping_Location_Name.Tag = dt.Rows(0)("Shipping_Location_Index").ToString
                    txtShipping_Location_Name.Text = dt.Rows(0)("Receive_Location_Name").ToString

                    txtShip_Address.Text = dt.Rows(0)("Receive_Adress").ToString
                    txtShip_Phone.Text = dt.Rows(0)("Receive_Tel").ToString
                    txtShip_Fax.Text = dt.Rows(0)("Receive_Fax").ToString

                    'Delivery Details
                    txtVessel_Name.Text = dt.Rows(0)("Vassel_Name").ToString
                    txtFlight_No.Text = dt.Rows(0)("Flight_No").ToString
                    txtTransport_by.Text = dt.Rows(0)("Transport_by").ToString

                    txtOrigin_Port.Text = dt.Rows(0)("Origin_Port_Id").ToString
                    txtDestination_Port.Text = dt.Rows(0)("Destination_Port_Id").ToString
                    txtOrigin_Country.Text = dt.Rows(0)("Origin_Country_Id").ToString
                    txtDestination_Country.Text = dt.Rows(0)("Destination_Country_Id").ToString
                    txtTerminal.Text = dt.Rows(0)("Terminal_Name").ToString

                    ' These Tags hold port, country and terminal indexes. The save handler copies
                    ' them into the matching *_Id fields, so load and save stay paired.
                    txtOrigin_Port.Tag = dt.Rows(0)("Origin_Port_Index").ToString
                    txtDestination_Port.Tag = dt.Rows(0)("Destination_Port_Index").ToString
                    txtOrigin_Country.Tag = dt.Rows(0)("Origin_Country_Index").ToString
                    txtDestination_Country.Tag = dt.Rows(0)("Destination_Country_Index").ToString
                    txtTerminal.Tag = dt.Rows(0)("Terminal_Index").ToString

                    ' Dates are assigned through Text, so the pickers parse the string form of the
                    ' stored value.
                    dtpDeparture_Date.Text = dt.Rows(0)("Departure_Date").ToString
                    dtpArrival_Date.Text = dt.Rows(0)("Arrival_Date").ToString
                End If

            End With
        Catch ex As Exception
            Throw ex

        Finally
            objClass = Nothing
            dt = Nothing

        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the item grid from the detail rows of the given ASN, one grid row per data row, in
    ''' the same order.
    ''' </summary>
    Private Sub getASNDetail(ByVal AdvanceShipNotice_Index As String)
        Dim Row As Integer
        Dim objDetail As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
        Dim dt As New DataTable
        Try
            With objDetail
                .GetASN_Detail(AdvanceShipNotice_Index)
                dt = .DataTable
                With dgvASNItem
                    ' The grid is emptied first, so the grid row index Row lines up with the data
                    ' row index for each Rows.Add.
                    dgvASNItem.Rows.Clear()
                    ' DataGridClick stays False while rows are filled and is set back to True only
                    ' after the loop finishes.
                    DataGridClick = False
                    For Row = 0 To dt.Rows.Count - 1
                        dgvASNItem.Rows.Add()

                        ' ColIndex carries the stored item index. On save, a non-empty value is
                        ' reused as is, and an empty value gets a new index.
                        .Rows(Row).Cells("ColIndex").Value = dt.Rows(Row)("AdvanceShipNoticeItem_Index").ToString
                        .Rows(Row).Cells("ColItemCode").Value = dt.Rows(Row)("Sku_Id").ToString

                        ' The SKU index goes in the cell Tag, which the save handler reads as
                        ' Sku_Index. Loaded item codes are made read-only.
                        .Rows(Row).Cells("ColItemCode").Tag = dt.Rows(Row)("Sku_Index").ToString
                        .Rows(Row).Cells("ColItemCode").ReadOnly = True

                        ' getSKU_Package runs for this row before its package value is assigned.
                        ' If it returns False, a message is shown and the fill stops, leaving only
                        ' the rows added so far.
                        If getSKU_Package(dt.Rows(Row)("Sku_Index").ToString, Row) = False Then
                            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(500008)
                            Exit Sub
                        End If

                        ' The package index is set as both the cell value and the Tag. The save
                        ' handler reads the value.
                        .Rows(Row).Cells("Package_Index").Value = dt.Rows(Row)("Package_Index").ToString
                        .Rows(Row).Cells("Package_Index").Tag = dt.Rows(Row)("Package_Index").ToString

                        .Rows(Row).Cells("colProductType").Value = dt.Rows(Row)("Producttype").ToString
                        .Rows(Row).Cells("ColDescription").Value = dt.Rows(Row)("Str1").ToString

                        ' Blank numeric fields become 0. Only the amount column is reformatted
                        ' with "#,##0.000".
                        If dt.Rows(Row)("Qty").ToString = "" Then
                            .Rows(Row).Cells("ColQty").Value = 0
                        Else
                            .Rows(Row).Cells("ColQty").Value = dt.Rows(Row)("Qty").ToString

                        End If
                        If dt.Rows(Row)("UnitPrice").ToString = "" Then
                            .Rows(Row).Cells("ColUnitPrice").Value = 0
                        Else
                            .Rows(Row).Cells("ColUnitPrice").Value = dt.Rows(Row)("UnitPrice").ToString

                        End If
                        If dt.Rows(Row)("Amount").ToString = "" Then
                            .Rows(Row).Cells("ColAmount").Value = 0
                        Else
                            .Rows(Row).Cells("ColAmount").Value = Val(dt.Rows(Row)("Amount").ToString).ToString("#,##0.000")

                        End If

                        ' Flo3, Flo1 and Flo2 feed the weight, Col_Vet and Col_B_For_Vet columns.
                        ' The save handler writes them back to the same fields.
                        If dt.Rows(Row)("Flo3").ToString = "" Then
                            .Rows(Row).Cells("ColWeight").Value = 0
                        Else
                            .Rows(Row).Cells("ColWeight").Value = dt.Rows(Row)("Flo3").ToString
                        End If

                        If dt.Rows(Row)("Flo1").ToString = "" Then
                            .Rows(Row).Cells("Col_Vet").Value = 0
                        Else
                            .Rows(Row).Cells("Col_Vet").Value = dt.Rows(Row)("Flo1").ToString
                        End If

                        If dt.Rows(Row)("Flo2").ToString = "" Then
                            .Rows(Row).Cells("Col_B_For_Vet").Value = 0
                        Else
                            .Rows(Row).Cells("Col_B_For_Vet").Value = dt.Rows(Row)("Flo2").ToString
                        End If

                        .Rows(Row).Cells("ColRemark").Value = dt.Rows(Row)("Remark").ToString

                    Next
                    DataGridClick = True
                End With
            End With
        Catch ex As Exception
            Throw ex

        Finally
            objDetail = Nothing
            dt = Nothing


        End Try

    End Sub
    ''' <summary>
    ''' Validates the form, collects header and item values, saves them as a new or updated ASN, and
    ''' refreshes the displayed ASN number.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Each failed check shows a message and falls past the Else, so nothing is saved and the
        ' print controls stay as they were.
        If txtSupplier_ID.Text = "" Then
            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(8)
        ElseIf txtCustomer_Id.Text = "" Then
            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(9)
            Exit Sub

        ElseIf txtNet_Amt.Text = 0 Then
            MessageBox.Show("ไม่สามารถบันทึกรายการได้ กรุณาตรวจกรอกข้อมูลที่อยู่ในรายการให้ครบ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            dgvASNItem.Focus()
        Else

            Dim obj As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
            Dim objDetail As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNoticeItem
            Dim objListDetail As New List(Of WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNoticeItem) '    Generic List

            Dim Row As Integer

            Try
                With obj ' Advance ShipNotice
                    ' The form's current index is sent as is. The data layer's SaveData call
                    ' returns the index that is used afterwards.
                    .AdvanceShipNotice_Index = AdvanceShipNotice_Index
                    .AdvanceShipNotice_No = txtASN_No.Text
                    .AdvanceShipNotice_Date = dtpASN_Date.Value
                    ' A missing or empty Tag both send an empty index.
                    If txtCarrier_ID.Tag = Nothing Then
                        .Carrier_Index = ""
                    Else
                        .Carrier_Index = txtCarrier_ID.Tag.ToString
                    End If
                    .Expected_Delivery_Date = dtpDue_Date.Value

                    If txtCustomer_Id.Tag = Nothing Then
                        .Customer_Index = ""
                    Else
                        .Customer_Index = txtCustomer_Id.Tag.ToString
                    End If
                    If txtSupplier_ID.Tag = Nothing Then
                        .Supplier_Index = ""
                    Else
                        .Supplier_Index = txtSupplier_ID.Tag.ToString
                    End If

                    If cboDocumentType.SelectedValue Is Nothing Then
                        .DocumentType_Index = ""
                    Else
                        .DocumentType_Index = cboDocumentType.SelectedValue.ToString
                    End If
                    .Remark = txtRemark.Text
                    .Credit_Term = txtCreditTerm.Text
                    If cboCurrency.SelectedValue Is Nothing Then
                        .Currency_Index = ""
                    Else
                        .Currency_Index = cboCurrency.SelectedValue.ToString
                    End If
                    ' Exchange rate and the amounts below are passed as the text shown, including
                    ' any thousands separators from formatting.
                    .Exchange_Rate = txtExRate.Text

                    If cboConditionPay.SelectedValue Is Nothing Then
                        .PaymentMethod_Index = ""
                    Else
                        .PaymentMethod_Index = cboConditionPay.SelectedValue.ToString
                    End If
                    ' Payment reference and vehicle number are always sent empty. The full-paid
                    ' date reuses the due date.
                    .Payment_Ref = ""
                    .FullPaid_Date = dtpDue_Date.Value
                    .Amount = txtSubtotal.Text
                    .Discount_Percent = txtDiscount_Percent.Text
                    .Discount_Amt = txtDiscount_Amt.Text
                    .Deposit_Amt = txtDeposit_Amt.Text

                    ' Total_Amt takes the subtotal, the same value as Amount.
                    .Total_Amt = txtSubtotal.Text
                    .VAT_Percent = txtVAT_Percent.Text
                    .VAT = txtVAT.Text
                    .Net_Amt = txtNet_Amt.Text
                    .Supplier_Address = txtSupplier_Address.Text
                    .Supplier_Tel = txtSupplier_Phone.Text
                    .Supplier_Fax = txSupplier_Fax.Text

                    ' Ref1, Ref2 and the tax number travel in the generic Str3, Str4 and Str7
                    ' fields.
                    .Str3 = txtRef1.Text
                    .Str4 = txtRef2.Text


                    .Str7 = txtTax_No.Text
                    .add_by = txtUser.Text
                    .Vassel_Name = txtVessel_Name.Text
                    .Flight_No = txtFlight_No.Text
                    .Vehicle_No = ""
                    .Transport_by = txtTransport_by.Text

                    ' A Nothing Tag compares equal to "" here, so an unset Tag also sends an empty
                    ' ID.
                    If txtOrigin_Port.Tag = "" Then
                        .Origin_Port_Id = ""
                    Else
                        .Origin_Port_Id = txtOrigin_Port.Tag
                    End If

                    If txtDestination_Port.Tag = "" Then
                        .Destination_Port_Id = ""
                    Else
                        .Destination_Port_Id = txtDestination_Port.Tag
                    End If

                    If txtOrigin_Country.Tag = "" Then
                        .Origin_Country_Id = ""
                    Else
                        .Origin_Country_Id = txtOrigin_Country.Tag
                    End If

                    If txtDestination_Country.Tag = "" Then
                        .Destination_Country_Id = ""
                    Else
                        .Destination_Country_Id = txtDestination_Country.Tag
                    End If

                    If txtTerminal.Tag = "" Then
                        .Terminal_Id = ""
                    Else
                        .Terminal_Id = txtTerminal.Tag
                    End If

                    ' Only the date part of each picker is saved, so the time of day is dropped.
                    .Departure_Date = dtpDeparture_Date.Value.Date
                    .Arrival_Date = dtpArrival_Date.Value.Date

                    ' The loop stops one row short of the grid's row count, leaving out the
                    ' trailing row. When the grid allows users to add rows, that row is the blank
                    ' new-entry row.
                    For Row = 0 To dgvASNItem.Rows.Count - 2

                        With dgvASNItem
                            objDetail = New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNoticeItem
                            ' A row without an index gets a new one from the auto-number service.
                            ' The index is written back into the cell, so saving again reuses it
                            ' instead of drawing another.
                            If .Rows(Row).Cells("ColIndex").Value = "" Then
                                Dim NewID As New WMS_STD_Formula.Sy_AutoNumber
                                .Rows(Row).Cells("ColIndex").Value = NewID.getSys_Value("AdvanceShipNoticeItem_Index")
                                objDetail.AdvanceShipNoticeItem_Index = .Rows(Row).Cells("ColIndex").Value
                                NewID = Nothing
                            Else
                                objDetail.AdvanceShipNoticeItem_Index = .Rows(Row).Cells("ColIndex").Value.ToString

                            End If

                            ' Every item is linked to the header's index as it stands before the
                            ' save call.
                            objDetail.AdvanceShipNotice_Index = obj.AdvanceShipNotice_Index
                            If Not (.Rows(Row).Cells("ColItemCode").Tag Is Nothing) Then objDetail.Sku_Index = .Rows(Row).Cells("ColItemCode").Tag.ToString
                            Dim DgvPackage As New DataGridViewComboBoxCell
                            ' The package cell is treated as a combo box cell. Its value is copied
                            ' only when set, otherwise Package_Index keeps the item object's
                            ' default.
                            DgvPackage = dgvASNItem.Rows(Row).Cells("Package_Index")
                            If DgvPackage.Value IsNot Nothing Then
                                objDetail.Package_Index = DgvPackage.Value
                            End If

                            ' Quantity fills both Qty and Total_Qty, and further down, amount
                            ' fills both Amount and Total_Amt.
                            If Not (.Rows(Row).Cells("ColQty").Value Is Nothing) Then objDetail.Qty = .Rows(Row).Cells("ColQty").Value.ToString

                            If Not (.Rows(Row).Cells("ColQty").Value Is Nothing) Then objDetail.Total_Qty = .Rows(Row).Cells("ColQty").Value.ToString


                            ' The column-to-field mapping mirrors getASNDetail: weight to Flo3,
                            ' Col_Vet to Flo1, and Col_B_For_Vet to Flo2.
                            If Not (.Rows(Row).Cells("ColWeight").Value Is Nothing) Then objDetail.Flo3 = .Rows(Row).Cells("ColWeight").Value.ToString
                            If Not (.Rows(Row).Cells("ColUnitPrice").Value Is Nothing) Then objDetail.UnitPrice = .Rows(Row).Cells("ColUnitPrice").Value.ToString

                            If Not (.Rows(Row).Cells("Col_Vet").Value Is Nothing) Then objDetail.Flo1 = .Rows(Row).Cells("Col_Vet").Value.ToString

                            If Not (.Rows(Row).Cells("Col_B_For_Vet").Value Is Nothing) Then objDetail.Flo2 = .Rows(Row).Cells("Col_B_For_Vet").Value.ToString

                            If Not (.Rows(Row).Cells("ColAmount").Value Is Nothing) Then objDetail.Amount = .Rows(Row).Cells("ColAmount").Value.ToString

                            If Not (.Rows(Row).Cells("ColAmount").Value Is Nothing) Then objDetail.Total_Amt = .Rows(Row).Cells("ColAmount").Value.ToString



                            ' An empty remark cell is sent as an empty string rather than left
                            ' unset.
                            If .Rows(Row).Cells("ColRemark").Value Is Nothing Then
                                objDetail.Remark = ""
                            Else
                                objDetail.Remark = .Rows(Row).Cells("ColRemark").Value.ToString
                            End If
                            objListDetail.Add(objDetail)

                        End With
                    Next
                    ' objStatus picks the data-layer operation. Add and Edit map to the
                    ' transaction's Add and Update, and any other status saves nothing.
                    Select Case objStatus
                        Case enuOperation_Type.Add
                            Dim tx As New WMS_STD_INB_ASN_Datalayer.AdvanceShipNoticeTransaction(WMS_STD_INB_ASN_Datalayer.AdvanceShipNoticeTransaction.enuOperation_Type.Add, obj, objListDetail)
                            ' The header and the item list go to the transaction together.
                            ' SaveData returns the ASN index, and an empty string means the save
                            ' failed.
                            _AdvanceShipNotice_Index = tx.SaveData()
                            tx = Nothing

                        Case enuOperation_Type.Edit
                            Dim tx As New WMS_STD_INB_ASN_Datalayer.AdvanceShipNoticeTransaction(WMS_STD_INB_ASN_Datalayer.AdvanceShipNoticeTransaction.enuOperation_Type.Update, obj, objListDetail)
                            _AdvanceShipNotice_Index = tx.SaveData()
                            tx = Nothing

                    End Select


                    ' On success, the returned index becomes the form's index, and Save and Delete
                    ' are disabled so the same data is not submitted twice.
                    If _AdvanceShipNotice_Index <> "" Then
                        AdvanceShipNotice_Index = _AdvanceShipNotice_Index
                        btnSave.Enabled = False
                        btnDelete.Enabled = False


                        MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "ผลการบันทึกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else


                        MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้", "ผลการบันทีกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If


                    ' This runs after either outcome and re-reads the number for the current
                    ' index, so a number assigned during saving appears in the box.
                    getASN_Index(AdvanceShipNotice_Index)

                End With

            Catch ex As Exception
                Throw ex

            Finally
                objListDetail = Nothing


            End Try


            ' Printing is enabled once the save path completes without an exception, whatever the
            ' save result was.
            btnPrint.Enabled = True
            cboPrint.Enabled = True

        End If
    End Sub


    ''' <summary>
    ''' Reloads only the ASN number for the given index through getASNHERDER. If no row comes back,
    ''' the text box keeps its value.
    ''' </summary>
    Private Sub getASN_Index(ByVal AdvanceShipNotice_Index As String)

        Dim objClass As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
        Dim dtss As New DataTable
        Try

            objClass.getASNHERDER(AdvanceShipNotice_Index)
            dtss = objClass.DataTable
            If dtss.Rows.Count > 0 Then
                txtASN_No.Text = dtss.Rows(0)("AdvanceShipNotice_No").ToString

            End If
        Catch ex As Exception
            Throw ex

        Finally
            objClass = Nothing
            dtss = Nothing


        End Try

    End Sub

    ''' <summary>
    ''' Opens the customer picker modally. The chosen index is stored in the customer Tag before
    ''' getCustomer is called.
    ''' </summary>
    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Try
            Dim frm As New WMS_STD_Master.frmCustmer_Popup
            frm.ShowDialog()
            Dim strCustomerIndex As String = ""
            ' The picker's Customer_Index is read after ShowDialog returns. An empty value means
            ' nothing was chosen, and the handler leaves the current customer as it was.
            strCustomerIndex = frm.Customer_Index
            If strCustomerIndex = "" Then
                Exit Sub
            ElseIf strCustomerIndex <> "" Then
                ' getCustomer runs after the Tag is set.
                txtCustomer_Id.Tag = strCustomerIndex
                getCustomer()

            Else ' No Data
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
            frm.Close()
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub


    ''' <summary>
    ''' Lets the user pick a receive location for the chosen customer and fills the shipping fields
    ''' from it.
    ''' </summary>
    Private Sub btnCustomer_Receive_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCustomer_Receive.Click
        Try
            ' A customer must be chosen first. The warning text is built around the customer
            ' label's caption.
            If txtCustomer_Id.Text = "" Then
                WMS_STD_Master.W_Language.W_MSG_Information("กรุณาเลือก" & lblCustomer.Text & "ก่อน")
                Exit Sub
            End If

            Dim frmCoustomer_Receive_Location As New WMS_STD_Master.frmCustomer_Receive_Location_PopUp

            ' The picker gets the customer's index from the Tag that btnCustomer_Click or
            ' getASNHeader set.
            frmCoustomer_Receive_Location.Customer_Index = txtCustomer_Id.Tag
            frmCoustomer_Receive_Location.ShowDialog()

            Dim strRece_LocationIndex As String = ""
            strRece_LocationIndex = frmCoustomer_Receive_Location.Customer_Receive_Location_Index
            If strRece_LocationIndex = "" Then
                Exit Sub
            ElseIf strRece_LocationIndex <> "" Then

                ' The chosen location index goes into the Tag before getShipping_Location_Index is
                ' called.
                txtShipping_Location_Name.Tag = strRece_LocationIndex

                getShipping_Location_Index()

            Else ' No Data
                txtShipping_Location_Name.Tag = ""
                txtShipping_Location_Name.Text = ""
                txtShip_Address.Text = ""

            End If
            ' If the location name or ship address is still blank after filling, the Tag is
            ' cleared so no index is kept without its details.
            If txtShipping_Location_Name.Text = "" Or txtShip_Address.Text = "" Then
                txtShipping_Location_Name.Tag = ""
            End If
            frmCoustomer_Receive_Location.Close()

        Catch ex As Exception
            ' Unlike btnCustomer_Click, which rethrows, this handler shows any error as a message.
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub gbShippingAddress_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbShippingAddress.Enter

    End Sub

End Class
