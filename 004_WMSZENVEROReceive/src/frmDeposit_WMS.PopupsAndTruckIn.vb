' Handles the deposit form's lookup buttons, print button and truck-in grid. Each lookup opens a
' modal popup and reads its properties after ShowDialog returns. The chosen index goes into a text
' box's Tag and the readable code into its Text. The plan-receive lookup picks its popup from
' cboPlanReceive. For ASN and shipment plans it also replaces the customer and supplier. Truck-in
' add, edit and delete all reload grdOrderTruckIn through getOrderTruckInDetail, and barcode rows
' are appended to grdOrderItem before Get_SumData runs.
Imports WMS_SM_Formula.W_Language
Imports GarteMex

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' A customer must be chosen before any plan lookup. Tag holds the plan's index and Text holds
    ''' what the user sees, so when a popup returns nothing both are cleared together.
    ''' </summary>
    Private Sub btnPopUp_PO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopUp_PO.Click
        Try

            If _CustomerIndex = "" Then
                W_MSG_Information("กรุณาเลือกลูกค้า")
                Exit Sub
            End If

            ' A plan type that matches none of the cases below opens no popup and leaves the
            ' current plan fields untouched.
            Select Case cboPlanReceive.SelectedValue

                Case 9  'BILL
                    Dim frm As New frmPopUp_PO
                    ' The customer index is set on the popup before it is shown, because the
                    ' popup's results are only read after ShowDialog returns.
                    frm.Customer_Index = _CustomerIndex.ToString
                    frm.ShowDialog()
                    Dim strPo_No As String = ""
                    strPo_No = frm.Po_No
                    ' An empty Po_No means nothing was picked. Text and Tag are then both cleared
                    ' so no stale order index stays behind.
                    If strPo_No <> "" Then
                        txtPlanReceive.Text = strPo_No
                        txtPlanReceive.Tag = frm.Po_Index
                        ' getPO_PopUp looks up the number just written to Text and rewrites Text
                        ' from the returned row, or blanks it if no row comes back. The Tag set
                        ' above is not changed.
                        getPO_PopUp()
                    Else
                        txtPlanReceive.Text = ""
                        txtPlanReceive.Tag = ""
                    End If
                    frm.Close()

                Case 7  'Pallet Sheet
                    Dim frm As New frmPackingBom_Popup
                    ' The packing popup gets no customer index, only the production setting flag.
                    frm.USE_PACKING_NEW_PRODUCTION = _USE_PACKING_NEW_PRODUCTION
                    frm.ShowDialog()

                    If frm.Packing_Index <> "" Then
                        txtPlanReceive.Tag = frm.Packing_Index
                        txtPlanReceive.Text = frm.Packing_ID
                    Else
                        txtPlanReceive.Tag = ""
                        txtPlanReceive.Text = ""
                    End If
                    frm.Close()

                Case 16 'ASN
                    Dim frm As New frmPopUp_ASN
                    frm.Customer_Index = _CustomerIndex.ToString
                    frm.ShowDialog()
                    If frm.ASN_Index <> "" Then
                        txtPlanReceive.Tag = frm.ASN_Index
                        txtPlanReceive.Text = frm.ASN_No

                        ' Picking an ASN replaces the customer chosen earlier with the ASN's
                        ' customer. _CustomerIndex is set before getCustomer, and the supplier Tag
                        ' is set before getSupplier, so each refresh call runs after its value has
                        ' changed.
                        txtCustomer_Id.Text = frm.Customer_ID
                        _CustomerIndex = frm.Customer_Index
                        txtCustomer_Name.Text = frm.Customer_Name
                        _CustomerIndex = frm.Customer_Index
                        getCustomer()
                        txtSupplier_Id.Tag = (frm.Supplier_Index)
                        getSupplier()

                    Else
                        txtPlanReceive.Tag = ""
                        txtPlanReceive.Text = ""
                    End If
                    frm.Close()

                Case 103 ' Receiving Note of Bonded.
                    Dim frm As New frmPopup_Shipment
                    frm.Customer_Index = _CustomerIndex.ToString
                    frm.ShowDialog()
                    ' Same flow as the ASN case: a chosen shipment fills the plan fields and
                    ' replaces the customer and supplier before they are refreshed.
                    If frm.Shipment_Index <> "" Then
                        txtPlanReceive.Tag = frm.Shipment_Index
                        txtPlanReceive.Text = frm.Shipment_No

                        txtCustomer_Id.Text = frm.Customer_ID
                        _CustomerIndex = frm.Customer_Index
                        txtCustomer_Name.Text = frm.Customer_Name
                        _CustomerIndex = frm.Customer_Index
                        getCustomer()
                        txtSupplier_Id.Tag = (frm.Supplier_Index)
                        getSupplier()

                    Else
                        txtPlanReceive.Tag = ""
                        txtPlanReceive.Text = ""
                    End If

            End Select

        Catch ex As Exception
            ' Errors from the popups, and from getPO_PopUp, which rethrows, are shown here as a
            ' message box.
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Queries the purchase order by the number in txtPlanReceive and writes back the stored order
    ''' number from the first row, or an empty string if none is found.
    ''' </summary>
    Private Sub getPO_PopUp()
        Dim objPO As New ml_Receive_PO
        Dim dt As New DataTable
        Try

            objPO.getPurchaseOrder_No(txtPlanReceive.Text)
            dt = objPO.DataTable
            If dt.Rows.Count > 0 Then
                txtPlanReceive.Text = dt.Rows(0).Item("PurchaseOrder_No").ToString
            Else
                txtPlanReceive.Text = ""
            End If
        Catch ex As Exception
            ' Rethrown so that btnPopUp_PO_Click reports the error.
            Throw ex
        Finally
            objPO = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Prints the report chosen in cboPrint for the current order. The order index is embedded in a
    ''' filter string with single quotes doubled, so a quote inside the index cannot end the literal
    ''' early. For example, an index of ab'c becomes 'ab''c'.
    ''' </summary>
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click
        Dim Report As New WMS_STD_Master.config_Report
        Dim reportname As String
        Try
            reportname = cboPrint.SelectedValue.ToString
            ' USE_REPORTPRINTOUT_BOND selects between the standard report viewer and the path that
            ' can open the bond report form.
            Select Case USE_REPORTPRINTOUT_BOND

                Case 0
                    Dim objRP_Recive_Note As New frmReportJobOrder
                    objRP_Recive_Note.CrystalReportViewer1.ReportSource = (Report.GetReportInfo(reportname, "And Order_Index ='" & Replace(_order_index, "'", "''") & "'"))
                    objRP_Recive_Note.ShowDialog()

                Case True

                    ' Only the print entry at SelectedIndex 1 opens the bond receive-note form.
                    ' Every other entry uses the same standard viewer as the first case.
                    Select Case cboPrint.SelectedIndex   '1 = RECEIVE_NOTE
                        Case 1
                            Dim objRP_Bond_Recive_Note As New frmReportMain_Bond
                            ' Document_Index is passed already wrapped in quotes, with any
                            ' embedded quotes doubled.
                            objRP_Bond_Recive_Note.Document_Index = "'" & Replace(_order_index, "'", "''") & "'"
                            objRP_Bond_Recive_Note.Report_Id = "RECEIVE_NOTE_BOND"
                            objRP_Bond_Recive_Note.ShowDialog()

                        Case Else
                            Dim objRP_Recive_Note As New frmReportJobOrder
                            objRP_Recive_Note.CrystalReportViewer1.ReportSource = (Report.GetReportInfo(reportname, "And Order_Index ='" & Replace(_order_index, "'", "''") & "'"))
                            objRP_Recive_Note.ShowDialog()

                    End Select


            End Select
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Keystroke filter for grid cell editing. For each listed numeric column, Check_GrdKeyPress
    ''' decides whether the key is swallowed by setting e.Handled.
    ''' </summary>
    Private Sub txtEdit_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            Console.WriteLine("KeyPress " & e.KeyChar.ToString)

            ' Column_Name holds the current column's index, not a name. Each Case compares it with
            ' a column's Index, and the same value is passed on as Column_Index.
            Dim Column_Name As String = grdOrderItem.CurrentCell.ColumnIndex

            ' Every listed column uses format 0: digits, backspace and one decimal point. Columns
            ' not listed get no filtering.
            Select Case Column_Name

                Case grdOrderItem.Columns("col_Item_Qty").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Qty_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Qty").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Weight").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Net_Weight").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Weight_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Width_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Height_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Long_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Volume_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_Volume").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_ItemPrice").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("col_ItemPrice_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("Col_Tax1").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("Col_Tax2").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("Col_Tax3").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("Col_Tax4").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)

                Case grdOrderItem.Columns("Col_Tax5").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Name)
            End Select

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True to reject a key and False to accept it. Format 0 accepts digits, backspace and
    ''' a single '.', while format 1 accepts only digits and backspace. For example, if a cell shows
    ''' 12.5, a '.' is rejected; if it shows 12, the '.' falls through to the end and is accepted. A
    ''' '.' in an empty cell is rejected.
    ''' </summary>
    Public Function Check_GrdKeyPress(ByVal format As Integer, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal Column_Index As Integer) As Boolean
        Try
            Dim strValue As String

            Select Case format
                Case 0
                    ' Char.IsNumber also accepts other Unicode number characters, not only 0 to 9.
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "." Then

                        If (e.KeyChar = ".") Then
                            ' EditedFormattedValue is the text as it stands during editing, not
                            ' the committed value, so a point typed earlier in this edit is
                            ' already counted.
                            If (grdOrderItem.CurrentRow.Cells(Column_Index).EditedFormattedValue <> "") Then
                                strValue = grdOrderItem.CurrentRow.Cells(Column_Index).EditedFormattedValue
                                If (strValue.IndexOf(".") >= 0) Then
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
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
                        Return False
                    Else
                        Return True
                    End If


            End Select
        Catch ex As Exception
            ' After an error the function falls out and returns False, so the key is accepted.
            W_MSG_Error(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the truck-in dialog in add mode for the current order and reloads the truck-in grid
    ''' once it closes, whether or not anything was saved.
    ''' </summary>
    Private Sub btnAdd_TruckIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd_TruckIn.Click
        Try
            Dim frm As New frmOrderTruckIn(frmOrderTruckIn.enuOperation_Type.ADDNEW)
            frm.Order_index = _order_index
            frm.ShowDialog()
            getOrderTruckInDetail(Order_Index)

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grdOrderTruckIn from the order's stored truck-in rows. The container and
    ''' vehicle-type cells keep their index in Tag next to the shown text, for the edit and delete
    ''' handlers to read.
    ''' </summary>
    Private Sub getOrderTruckInDetail(ByVal Order_Index As String)


        Try
            Dim objTruck As New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.SEARCH)
            Dim dt As New DataTable

            objTruck.getOrderTruckInDetail(Order_Index)
            dt = objTruck.DataTable

            ' The grid is cleared first so that row i of the table lands in grid row i when the
            ' new rows are addressed by i below.
            grdOrderTruckIn.Rows.Clear()

            For i As Integer = 0 To dt.Rows.Count - 1
                With grdOrderTruckIn
                    .Rows.Add()
                    .Rows(i).Cells("ColOrderTruckIn_Index").Value = dt.Rows(i).Item("OrderTruckIn_Index").ToString()
                    .Rows(i).Cells("ColContainer_Size").Value = dt.Rows(i).Item("Container_Size").ToString()
                    .Rows(i).Cells("ColContainer_No").Value = dt.Rows(i).Item("Container_No").ToString()
                    .Rows(i).Cells("ColContainer_No").Tag = dt.Rows(i).Item("Container_Index").ToString()
                    .Rows(i).Cells("ColDriver_Name").Value = dt.Rows(i).Item("Driver_Name").ToString()
                    .Rows(i).Cells("ColVehicle_No").Value = dt.Rows(i).Item("Vehicle_No").ToString()
                    .Rows(i).Cells("ColVehicle_Type").Value = dt.Rows(i).Item("VehicleType").ToString()
                    .Rows(i).Cells("ColVehicle_Type").Tag = dt.Rows(i).Item("VehicleType_Index").ToString()
                    ' The finish-load time comes from the column named Time_FinistLoad, spelled
                    ' exactly as the table returns it.
                    .Rows(i).Cells("ColTime_Finish").Value = dt.Rows(i).Item("Time_FinistLoad").ToString()
                    .Rows(i).Cells("ColTime_Ingate").Value = dt.Rows(i).Item("Time_Ingate").ToString()
                    .Rows(i).Cells("ColTime_Outgate").Value = dt.Rows(i).Item("Time_Outgate").ToString()
                    .Rows(i).Cells("ColTime_Start").Value = dt.Rows(i).Item("Time_StartLoad").ToString()
                    .Rows(i).Cells("ColTransport_From").Value = dt.Rows(i).Item("Transport_From").ToString()
                    .Rows(i).Cells("ColTransport_To").Value = dt.Rows(i).Item("Transport_To").ToString()
                End With
            Next

            grdOrderTruckIn.Update()
        Catch ex As Exception
            ' Rethrown so that the calling button handler shows the message.
            Throw ex
        End Try
    End Sub

    Private Sub btnEdit_TruckIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit_TruckIn.Click
        Try
            Dim frm As New frmOrderTruckIn(frmOrderTruckIn.enuOperation_Type.UPDATE)
            ' With no rows there is no current row to read a truck-in index from, so the dialog is
            ' not shown.
            If grdOrderTruckIn.RowCount = 0 Then Exit Sub
            Dim OrderTruck_Index As String = grdOrderTruckIn.CurrentRow.Cells("ColOrderTruckIn_Index").Value.ToString()
            frm.Order_index = _order_index
            ' The dialog receives both the order and the selected truck-in index, and the grid is
            ' reloaded after it closes.
            frm.OrderTruckIn_Index = OrderTruck_Index
            frm.ShowDialog()
            getOrderTruckInDetail(_order_index)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_TruckIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete_TruckIn.Click
        Try
            ' Deletes the selected truck-in row only after the user answers Yes to the
            ' confirmation, then reloads the grid from storage.
            If grdOrderTruckIn.RowCount <= 0 Then Exit Sub
            Dim Delete_row As Integer = grdOrderTruckIn.CurrentRow.Index
            If W_MSG_Confirm_ByIndex(100004) = Windows.Forms.DialogResult.Yes Then
                Dim objOrderTruckIn As New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.DELETE)
                objOrderTruckIn.OrderTruckIn_Index = grdOrderTruckIn.CurrentRow.Cells("ColOrderTruckIn_Index").Value.ToString
                ' The object holding the index is passed into a second DELETE instance, and
                ' SaveData is called on that second one.
                objOrderTruckIn = New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.DELETE, objOrderTruckIn)
                objOrderTruckIn.SaveData()
                getOrderTruckInDetail(_order_index)
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The terminal name and index are copied without checking for an empty choice, so whatever the
    ''' popup returns replaces the current terminal.
    ''' </summary>
    Private Sub btnSearch_Terminal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch_Terminal.Click
        Try
            Dim frm As New CaltaZo.frmTerminal_Popup
            frm.ShowDialog()
            txtTerminal.Text = frm.TerminalName
            txtTerminal.Tag = frm.TerminalIndex
            frm.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Origin_Port_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch_Origin_Port.Click
        Try
            ' Same pattern as the terminal lookup: the port ID goes to Text and its index to Tag,
            ' with no check for an empty choice.
            Dim frm As New CaltaZo.frmPort_Popup
            frm.ShowDialog()
            txtOrigin_Port.Text = frm.PortId
            txtOrigin_Port.Tag = frm.PortIndex
            frm.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Destination_Port_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch_Destination_Port.Click
        Try
            ' The same port popup serves the destination field, filling it the same way as the
            ' origin port.
            Dim frm As New CaltaZo.frmPort_Popup
            frm.ShowDialog()
            txtDestination_Port.Text = frm.PortId
            txtDestination_Port.Tag = frm.PortIndex
            frm.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnSearch_Origin_Country_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch_Origin_Country.Click
        Try
            ' The country ID goes to Text and its index to Tag, whatever the popup returns.
            Dim frm As New WMS_STD_Master.frmCountry_Popup
            frm.ShowDialog()
            txtOrigin_Country.Text = frm.CountryId
            txtOrigin_Country.Tag = frm.CountryIndex
            frm.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Destination_Country_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch_Destination_Country.Click
        Try
            ' The destination country is filled from the same popup type in the same way as the
            ' origin country.
            Dim frm As New WMS_STD_Master.frmCountry_Popup
            frm.ShowDialog()
            txtDestination_Country.Text = frm.CountryId
            txtDestination_Country.Tag = frm.CountryIndex
            frm.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the USE_PRODUCT_CUSTOMER setting. The extra filter keeps only rows whose Config_Value
    ''' is 1, so any returned row means the setting is on and no row means it is off.
    ''' </summary>
    Private Function USE_PRODUCT_CUSTOMER() As Boolean
        Dim Config As New WMS_SM_Formula.config_CustomSetting
        Dim dt As New DataTable

        Try

            Config.GetConfig_Value("USE_PRODUCT_CUSTOMER", " AND Config_Value = 1 ")

            dt = Config.DataTable
            Dim idx As Integer = 0
            If dt.Rows.Count > 0 Then

                Return True

            End If
            Return False

        Catch ex As Exception
            ' Rethrown so that btnBarCode_Click shows the error.
            Throw ex
        Finally
            dt = Nothing
            Config = Nothing
        End Try
    End Function

    Private Sub btnBarCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarCode.Click

        Try
            ' When the product-customer setting is on, a customer must be chosen before barcode
            ' entry. Otherwise the popup may run with an empty customer index.
            If USE_PRODUCT_CUSTOMER() Then

                If _CustomerIndex = "" Then
                    WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(8)
                    Exit Sub
                End If

            End If

            Dim frm As New frmOrderBarcode
            frm.Customer_Index = _CustomerIndex
            frm.ShowDialog()
            frm.Dispose()
            Dim dt As DataTable
            dt = New DataTable
            ' A missing table means the popup returned nothing, and the grid is left as it is.
            If frm.DataTable Is Nothing Then Exit Sub
            dt = frm.DataTable
            Dim cc As Integer
            ' Rows.Count - 2 targets the row just added, which sits one above the grid's trailing
            ' new-row placeholder. For example, 3 data rows plus the placeholder give 4 rows;
            ' after Add there are 5, and index 3 is the new row.
            cc = grdOrderItem.Rows.Count - 1
            For Each row As DataRow In dt.Rows
                With grdOrderItem
                    grdOrderItem.Rows.Add()
                    grdOrderItem.Rows(grdOrderItem.Rows.Count - 2).Cells("col_Qty").Value = row("Qty").ToString
                    grdOrderItem.Rows(grdOrderItem.Rows.Count - 2).Cells("col_Plot").Value = row("Plot").ToString
                    grdOrderItem.Rows(grdOrderItem.Rows.Count - 2).Cells("cbo_ItemStatus").Value = row("Status").ToString
                    grdOrderItem.Rows(grdOrderItem.Rows.Count - 2).Cells("col_SKU_Id").Value = row("Sku_Id").ToString
                    grdOrderItem.Update()
                End With
            Next
            ' The sums are recomputed once, after all barcode rows are added, rather than once per
            ' row.
            Get_SumData()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Acts only when a sales order ID is entered and the receive type value is 10. Any other value
    ''' does nothing.
    ''' </summary>
    Private Sub btnReceive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReceive.Click
        Try
            If txtSaleOrderID.Text = "" Then
                Exit Sub
            End If

            Select Case cboNOReceive.SelectedValue

                Case 10  'Deliver Receive

                    GetDeliveryReceive()

                Case Else

            End Select
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtOrderReturn.ValueChanged

    End Sub

    ''' <summary>
    ''' An empty department index ends the handler and keeps the current department. Otherwise the
    ''' index is stored in the Tag before getDepartmentReturn is called.
    ''' </summary>
    Private Sub btnDeOrderReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeOrderReturn.Click
        Try
            Dim frm As New WMS_STD_Master.frmDepartment_Popup
            frm.ShowDialog()
            Dim ID As String = ""
            ID = frm.Department_index
            If ID = "" Then
                Exit Sub
            End If
            If ID <> "" Then
                txtDeIdOrderReturn.Tag = ID
                getDepartmentReturn()
            Else
                txtDeIdOrderReturn.Tag = ""
                txtDeIdOrderReturn.Text = ""
                txtDeNameOrderReturn.Text = ""
            End If
            frm.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
