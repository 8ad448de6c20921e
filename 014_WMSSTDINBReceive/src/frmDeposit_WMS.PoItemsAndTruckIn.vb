' Fills the receive form's order-item grid from a chosen purchase order or shipment plan, and lets
' the user choose that plan through a popup that matches the plan type in cboPlanReceive. It also
' checks the keys typed into the numeric grid cells, prints a report for the current order, and
' adds or edits truck-in records. The plan box (txtPlanReceive, whose Text holds the number and
' Tag holds the index) feeds the loaders, and the popup copies both into _DocumentPlan_No and
' _DocumentPlan_Index. The ASN and shipment popups can also replace _Customer_Index and the
' supplier. _order_index ties the printed report and the truck-in dialogs to the same order.
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_INB_Barcode
Imports WMS_STD_Master
Imports WMS_STD_INB_Report
Imports WMS_STD_VRWareHouse


Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one grid row per shipment line found for the number in txtPlanReceive. Rows are
    ''' appended and the grid is never cleared here, so calling it twice for the same shipment lists
    ''' the lines twice.
    ''' </summary>
    Sub GetShipmentItem()
        Dim DB As New WMS_STD_INB_Receive_Datalayer.ml_Receive_Shipment
        Dim DT As New DataTable
        Try
            DB.getShipment_No(txtPlanReceive.Text)
            ' The data layer keeps the result of the last query in its DataTable property, so the
            ' rows are read from there after the query runs.
            DT = DB.DataTable

            ' The status update runs after the rows are read and before the grid is filled, so the
            ' grid shows the data as it was before the update. It runs even when the query
            ' returned no rows.
            Call DB.UpdateStatusReceive(txtPlanReceive.Text, -2)

            If DT.Rows.Count < 1 Then
                W_Language.W_MSG_Information_ByIndex(300043)
            End If
            Dim i As Integer
            If DT.Rows.Count > 0 Then

                For Each row As DataRow In DT.Rows
                    ' Rows.Add returns the index of the new row, and every cell assignment below
                    ' uses that index.
                    i = grdOrderItem.Rows.Add

                    grdOrderItem.Rows(i).Cells("ColumnPO_Item").Value = row("Shipment_Index").ToString
                    grdOrderItem.Rows(i).Cells("col_PO_Number").Value = row("Shipment_No").ToString
                    ' The package index is kept in the plan-package cell's Tag and also selected
                    ' in the receive-package combo, so the planned package and the received
                    ' package start out the same.
                    grdOrderItem.Rows(i).Cells("col_Plan_Package").Tag = row("Package_Index").ToString
                    grdOrderItem.Rows(i).Cells("col_SKU_Id").Value = row("Sku_Id").ToString
                    grdOrderItem.Rows(i).Cells("col_Plan_Qty").Value = row("Total_Qty").ToString
                    ' Manufacturing and expiry dates both default to today as dd/MM/yyyy text, for
                    ' the user to overwrite.
                    grdOrderItem.Rows(i).Cells("col_mfg_Date").Value = Now.ToString("dd/MM/yyyy")
                    grdOrderItem.Rows(i).Cells("col_Exp_Date").Value = Now.ToString("dd/MM/yyyy")
                    ' With one item per package, the item quantity and the total quantity both
                    ' start as Total_Qty. For example, a planned quantity of 40 gives 40 in each
                    ' of the three quantity cells.
                    grdOrderItem.Rows(i).Cells("col_Qty_PerPackage").Value = 1
                    grdOrderItem.Rows(i).Cells("col_Item_Qty").Value = row("Total_Qty").ToString
                    grdOrderItem.Rows(i).Cells("col_Qty").Value = row("Total_Qty").ToString
                    grdOrderItem.Rows(i).Cells("cbo_Receive_Package").Value = row("Package_Index").ToString
                    ' The process type and the DocumentPlan columns record which plan document and
                    ' line each grid row came from. The shipment and PO loaders fill these the
                    ' same way.
                    grdOrderItem.Rows(i).Cells("col_Plan_Process").Value = tb_Process_Flow_Detail.enuProcess_Type.Receive_shipment
                    grdOrderItem.Rows(i).Cells("col_DocumentPlan_Index").Value = row("Shipment_Index").ToString
                    grdOrderItem.Rows(i).Cells("col_DocumentPlan_No").Value = row("Shipment_No").ToString
                    grdOrderItem.Rows(i).Cells("col_DocumentPlanItem_Index").Value = row("ShipmentReceived_Index").ToString
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DB = Nothing
            DT = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Works like GetShipmentItem but reads purchase-order lines. It also fills the unit price, the
    ''' amount and the package description, and it sets the supplier from the order.
    ''' </summary>
    Sub GetPOItem()
        Dim DB As New WMS_STD_INB_Receive_Datalayer.ml_Receive_PO
        Dim DT As New DataTable
        Try
            DB.GetPOItem(txtPlanReceive.Text)
            DT = DB.DataTable

            ' As with shipments, the PO update is called with -2 after the lines have been read
            ' and before any grid row is added.
            Call DB.UpdatePOItem(txtPlanReceive.Text, -2)

            If DT.Rows.Count < 1 Then
                W_Language.W_MSG_Information_ByIndex(300043)
            End If

            Dim i As Integer
            If DT.Rows.Count > 0 Then

                For Each row As DataRow In DT.Rows
                    i = grdOrderItem.Rows.Add

                    grdOrderItem.Rows(i).Cells("ColumnPO_Item").Value = row("PurchaseOrder_Index").ToString
                    grdOrderItem.Rows(i).Cells("col_PO_Number").Value = row("PurchaseOrder_No").ToString
                    grdOrderItem.Rows(i).Cells("col_Plan_Qty").Value = row("Total_Qty").ToString
                    grdOrderItem.Rows(i).Cells("col_Qty_PerPackage").Value = 1
                    grdOrderItem.Rows(i).Cells("col_Item_Qty").Value = row("Total_Qty").ToString
                    grdOrderItem.Rows(i).Cells("col_Qty").Value = row("Total_Qty").ToString
                    grdOrderItem.Rows(i).Cells("col_ItemPrice_PerPackage").Value = row("UnitPrice").ToString
                    grdOrderItem.Rows(i).Cells("col_ItemPrice").Value = row("Amount").ToString
                    grdOrderItem.Rows(i).Cells("col_SKU_Id").Value = row("Sku_Id").ToString
                    grdOrderItem.Rows(i).Cells("col_Plan_Package").Tag = row("Package_Index").ToString
                    grdOrderItem.Rows(i).Cells("cbo_Receive_Package").Value = row("Package_Index").ToString
                    grdOrderItem.Rows(i).Cells("col_Plan_Package").Value = row("Package_DES").ToString
                    grdOrderItem.Rows(i).Cells("col_mfg_Date").Value = Now.ToString("dd/MM/yyyy")
                    grdOrderItem.Rows(i).Cells("col_Exp_Date").Value = Now.ToString("dd/MM/yyyy")
                    grdOrderItem.Rows(i).Cells("col_Plan_Process").Value = tb_Process_Flow_Detail.enuProcess_Type.Receive_PO
                    grdOrderItem.Rows(i).Cells("col_DocumentPlan_Index").Value = row("PurchaseOrder_Index").ToString
                    grdOrderItem.Rows(i).Cells("col_DocumentPlan_No").Value = row("PurchaseOrder_No").ToString
                    grdOrderItem.Rows(i).Cells("col_DocumentPlanItem_Index").Value = row("PurchaseOrderItem_Index").ToString

                    ' Runs for every line that has a supplier, so when lines name different
                    ' suppliers, the supplier of the last such line is the one left in
                    ' txtSupplier_Id.
                    If row("Supplier_Index").ToString <> "" Then
                        txtSupplier_Id.Tag = row("Supplier_Index").ToString
                        getSupplier()
                    End If

                    ' The plan number is cleared only when at least one line was read. With no
                    ' lines, the typed number stays in the box after the message. The query has
                    ' already run, so clearing it inside the loop does not change the lines being
                    ' added.
                    txtPlanReceive.Text = ""
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DB = Nothing
            DT = Nothing
        End Try
    End Sub
    Private Sub txtPo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPlanReceive.KeyPress
        Try
            ' KeyPress is raised before the typed character reaches the text. Only the Enter key
            ' on non-empty text runs a lookup, through btnOrder_Click, for the plan type shown.
            If e.KeyChar = ControlChars.Cr AndAlso txtPlanReceive.Text <> "" Then
                btnOrder_Click(sender, e)
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the chooser that matches the plan type selected in cboPlanReceive and writes the
    ''' chosen document into txtPlanReceive and _DocumentPlan_No/_DocumentPlan_Index. Cancelling or
    ''' choosing nothing clears all four. A plan type not listed below does nothing.
    ''' </summary>
    Private Sub btnPopUp_PO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopUp_PO.Click
        Try

            ' A customer must be chosen first, because the PO, ASN and shipment choosers are
            ' filtered by _Customer_Index.
            If _Customer_Index = "" Then
                Call W_Language.W_MSG_Information("กรุณาเลือกลูกค้า")
                Exit Sub
            End If

            Select Case cboPlanReceive.SelectedValue
                Case tb_Process_Flow_Detail.enuProcess_Type.Receive_PO

                    Dim frm As New frmPopUp_PO
                    frm.Customer_Index = _Customer_Index.ToString
                    frm.ShowDialog()

                    Dim Po_No As String = ""

                    Po_No = frm.Po_No
                    If Po_No <> "" Then
                        txtPlanReceive.Text = Po_No
                        txtPlanReceive.Tag = frm.Po_Index
                        _DocumentPlan_No = txtPlanReceive.Text
                        _DocumentPlan_Index = txtPlanReceive.Tag
                        ' getPO_PopUp looks the number up again and rewrites the box.
                        ' _DocumentPlan_No has already been set, so if the lookup finds nothing,
                        ' the box is emptied but _DocumentPlan_No keeps the chosen number.
                        Call getPO_PopUp()
                    Else
                        txtPlanReceive.Text = ""
                        txtPlanReceive.Tag = ""
                        _DocumentPlan_No = txtPlanReceive.Text
                        _DocumentPlan_Index = txtPlanReceive.Tag
                    End If
                    frm.Close()

                Case tb_Process_Flow_Detail.enuProcess_Type.Receive_Pcaking_Bom
                    ' The packing chooser is not given the customer. It only receives the
                    ' _USE_PACKING_NEW_PRODUCTION setting.
                    Dim frm As New frmPackingBom_Popup
                    frm.USE_PACKING_NEW_PRODUCTION = _USE_PACKING_NEW_PRODUCTION
                    frm.ShowDialog()

                    If frm.Packing_Index <> "" Then
                        txtPlanReceive.Tag = frm.Packing_Index
                        txtPlanReceive.Text = frm.Packing_ID
                        _DocumentPlan_No = txtPlanReceive.Text
                        _DocumentPlan_Index = txtPlanReceive.Tag
                    Else
                        txtPlanReceive.Tag = ""
                        txtPlanReceive.Text = ""
                        _DocumentPlan_No = txtPlanReceive.Text
                        _DocumentPlan_Index = txtPlanReceive.Tag
                    End If

                    frm.Close()
                Case tb_Process_Flow_Detail.enuProcess_Type.Receive_ASN
                    Dim frm As New frmPopUp_ASN
                    frm.Customer_Index = _Customer_Index.ToString
                    frm.ShowDialog()
                    If frm.ASN_Index <> "" Then
                        txtPlanReceive.Tag = frm.ASN_Index
                        txtPlanReceive.Text = frm.ASN_No
                        _DocumentPlan_No = txtPlanReceive.Text
                        _DocumentPlan_Index = txtPlanReceive.Tag
                        ' Choosing an ASN replaces the current customer and supplier with the ones
                        ' on the ASN. getCustomer and getSupplier then reload their details from
                        ' the new index values.
                        txtCustomer_Id.Text = frm.Customer_ID
                        _Customer_Index = frm.Customer_Index
                        txtCustomer_Name.Text = frm.Customer_Name
                        _Customer_Index = frm.Customer_Index
                        Call getCustomer()
                        txtSupplier_Id.Tag = frm.Supplier_Index
                        Call getSupplier()
                    Else
                        txtPlanReceive.Tag = ""
                        txtPlanReceive.Text = ""
                        _DocumentPlan_No = txtPlanReceive.Text
                        _DocumentPlan_Index = txtPlanReceive.Tag
                    End If
                    frm.Close()
                Case tb_Process_Flow_Detail.enuProcess_Type.Receive_shipment
                    Dim frm As New frmPopup_Shipment
                    frm.Customer_Index = _Customer_Index.ToString
                    frm.ShowDialog()
                    If frm.Shipment_Index <> "" Then
                        txtPlanReceive.Tag = frm.Shipment_Index
                        txtPlanReceive.Text = frm.Shipment_No
                        _DocumentPlan_No = txtPlanReceive.Text
                        _DocumentPlan_Index = txtPlanReceive.Tag
                        ' As with ASN, a chosen shipment brings its own customer and supplier,
                        ' replacing those already on the form.
                        txtCustomer_Id.Text = frm.Customer_ID
                        _Customer_Index = frm.Customer_Index
                        txtCustomer_Name.Text = frm.Customer_Name
                        _Customer_Index = frm.Customer_Index
                        Call getCustomer()
                        txtSupplier_Id.Tag = frm.Supplier_Index
                        Call getSupplier()
                    Else
                        txtPlanReceive.Tag = ""
                        txtPlanReceive.Text = ""
                        _DocumentPlan_No = txtPlanReceive.Text
                        _DocumentPlan_Index = txtPlanReceive.Tag
                    End If

            End Select
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces txtPlanReceive.Text with the PurchaseOrder_No from the first matching row, or with
    ''' empty text when the number is not found.
    ''' </summary>
    Private Sub getPO_PopUp()
        Dim DB As New ml_Receive_PO
        Dim DT As New DataTable
        Try
            DB.getPurchaseOrder_No(txtPlanReceive.Text)
            DT = DB.DataTable
            If DT.Rows.Count > 0 Then
                txtPlanReceive.Text = DT.Rows(0)("PurchaseOrder_No").ToString
            Else
                txtPlanReceive.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DB = Nothing
            DT = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Shows the report type selected in cboPrint for the current order in a modal viewer. A
    ''' missing selection makes ToString fail, and the catch shows that error as a message.
    ''' </summary>
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click
        Dim CReport_Layer As New config_Report
        Dim strType As String

        Try
            strType = cboPrint.SelectedValue.ToString

            Dim frmReport_Detail As New frmReportViewerMain
            ' Single quotes in the order index are doubled so they stay inside the SQL string
            ' literal of the filter. For example, A'1 becomes "And Order_Index ='A''1'".
            Dim LoadReport_FG As New Loading_Report(strType, "And Order_Index ='" & Replace(_order_index, "'", "''") & "'", Nothing)
            frmReport_Detail.CrystalReportViewer1.ReportSource = LoadReport_FG.LoadReport()

            frmReport_Detail.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Key filter for the grid's cell editor, with no Handles clause in this file. Each numeric
    ''' column listed sends the key to Check_GrdKeyPress in decimal mode (format 0). Keys typed in
    ''' any other column are left alone.
    ''' </summary>
    Private Sub txtEdit_Keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Column_Index As String
        Try
            Console.WriteLine("KeyPress " & e.KeyChar.ToString)
            Column_Index = grdOrderItem.CurrentCell.ColumnIndex


            Select Case Column_Index
                Case grdOrderItem.Columns("col_Item_Qty").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Qty_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Qty").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Weight").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Net_Weight").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Weight_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Width_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Height_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Long_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Volume_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_Volume").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_ItemPrice").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("col_ItemPrice_PerPackage").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("Col_Tax1").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("Col_Tax2").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("Col_Tax3").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("Col_Tax4").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

                Case grdOrderItem.Columns("Col_Tax5").Index
                    e.Handled = Check_GrdKeyPress(0, e, Column_Index)

            End Select

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True to reject the key, because callers assign the result to e.Handled, which stops
    ''' the character from reaching the cell. Format 0 accepts digits, Backspace and one decimal
    ''' point. Format 1 accepts only digits and Backspace. Any other format value, or an error after
    ''' its message is shown, returns False, which lets the key through.
    ''' </summary>
    Public Function Check_GrdKeyPress(ByVal format As Integer, ByVal e As KeyPressEventArgs, ByVal Column_Index As Integer) As Boolean
        Dim strValue As String
        Try
            Select Case format
                Case 0 'Number Decimal
                    If (Char.IsNumber(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = ".") Then
                        If e.KeyChar = "." Then
                            ' EditedFormattedValue is the editor's text before this key lands. A
                            ' point is rejected when the cell is still empty or already has one.
                            ' For example, "12" followed by "." is allowed and gives "12.", but a
                            ' second "." is refused. The caret position is not checked.
                            If grdOrderItem.CurrentRow.Cells(Column_Index).EditedFormattedValue <> "" Then
                                strValue = grdOrderItem.CurrentRow.Cells(Column_Index).EditedFormattedValue
                                If strValue.IndexOf(".") >= 0 Then
                                    Return True
                                End If
                            Else
                                Return True
                            End If
                        Else
                            Return False
                        End If
                    Else
                        ' Any character other than a digit, Backspace or "." is refused in decimal
                        ' mode.
                        Return True
                    End If
                Case 1 'Integer
                    If Char.IsNumber(e.KeyChar) = True Or e.KeyChar = ChrW(Keys.Back) Then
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
    ''' Opens the truck-in dialog in add mode for the current order and reloads the truck-in grid
    ''' after the dialog closes, whether or not anything was saved.
    ''' </summary>
    Private Sub btnAdd_TruckIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_TruckIn.Click
        Try
            Dim orderTruckIn As New frmOrderTruckIn(frmOrderTruckIn.enuOperation_Type.ADDNEW)
            orderTruckIn.Order_index = _order_index
            orderTruckIn.ShowDialog()
            Call getOrderTruckInDetail(Order_Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the truck-in grid from the order's truck-in rows.
    ''' </summary>
    Private Sub getOrderTruckInDetail(ByVal Order_Index As String)
        Dim DB As tb_OrderTruckIn
        Dim datatable As DataTable
        Try
            DB = New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.GET_ORDERTRUCKIN_DETAIL)
            datatable = New DataTable
            DB.getOrderTruckInDetail(Order_Index)
            datatable = DB.DataTable

            ' The grid is cleared first, so grid row K is the row just added for data row K and
            ' the index-based assignments below line up.
            grdOrderTruckIn.Rows.Clear()
            For K As Integer = 0 To datatable.Rows.Count - 1
                With grdOrderTruckIn
                    .Rows.Add()
                    .Rows(K).Cells("ColOrderTruckIn_Index").Value = datatable.Rows(K)("OrderTruckIn_Index").ToString
                    .Rows(K).Cells("ColContainer_Size").Value = datatable.Rows(K)("Container_Size").ToString
                    .Rows(K).Cells("ColContainer_No").Value = datatable.Rows(K)("Container_No").ToString
                    ' Container and vehicle-type cells show the readable values and keep the
                    ' matching index values in their Tag, in the same way as the package cell in
                    ' the item grid.
                    .Rows(K).Cells("ColContainer_No").Tag = datatable.Rows(K)("Container_Index").ToString
                    .Rows(K).Cells("ColDriver_Name").Value = datatable.Rows(K)("Driver_Name").ToString
                    .Rows(K).Cells("ColVehicle_No").Value = datatable.Rows(K)("Vehicle_No").ToString
                    .Rows(K).Cells("ColVehicle_Type").Value = datatable.Rows(K)("VehicleType").ToString
                    .Rows(K).Cells("ColVehicle_Type").Tag = datatable.Rows(K)("VehicleType_Index").ToString
                    .Rows(K).Cells("ColTime_Finish").Value = datatable.Rows(K)("Time_FinistLoad").ToString
                    .Rows(K).Cells("ColTime_Ingate").Value = datatable.Rows(K)("Time_Ingate").ToString
                    .Rows(K).Cells("ColTime_Outgate").Value = datatable.Rows(K)("Time_Outgate").ToString
                    .Rows(K).Cells("ColTime_Start").Value = datatable.Rows(K)("Time_StartLoad").ToString
                    .Rows(K).Cells("ColTransport_From").Value = datatable.Rows(K)("Transport_From").ToString
                    .Rows(K).Cells("ColTransport_To").Value = datatable.Rows(K)("Transport_To").ToString
                End With
            Next
            grdOrderTruckIn.Update()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Opens the truck-in dialog in update mode for the selected truck-in row and then reloads the
    ''' grid for _order_index. An empty grid ends the handler before any dialog is shown.
    ''' </summary>
    Private Sub btnEdit_TruckIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit_TruckIn.Click
        Try
            Dim orderTruckIn As New frmOrderTruckIn(frmOrderTruckIn.enuOperation_Type.UPDATE)
            If grdOrderTruckIn.RowCount = 0 Then Exit Sub
            Dim Order_TruckInID As String = grdOrderTruckIn.CurrentRow.Cells("ColOrderTruckIn_Index").Value.ToString
            orderTruckIn.Order_index = _order_index
            orderTruckIn.OrderTruckIn_Index = Order_TruckInID
            orderTruckIn.ShowDialog()
            Call getOrderTruckInDetail(_order_index)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
