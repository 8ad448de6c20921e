' Manages the order images of this receiving form and loads planned receive items into
' grdOrderItem. Image records go through tb_Order_Image and are tied to the form's _order_index.
' Clicking a grid row previews that image. Removing an image deletes its record, its file and its
' grid row, in that order. A plan number typed into txtPlanReceive goes to one of four loaders,
' chosen by the code selected in cboPlanReceive. Each loader fetches rows through its own logic
' object, appends one grdOrderItem row per data row and stamps the plan code and source document
' keys into the row. Each loader rethrows its errors so that btnOrder_Click reports them in one
' place.
Imports WMS_SM_Formula


Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' btnRemovePic_Click checks only this table's row count as its empty-list guard; it takes the
    ''' row to remove from grdOrderImage, so this reference must already be assigned when that
    ''' button is clicked.
    ''' </summary>
    Public odtOrderImage As DataTable

    ''' <summary>
    ''' GetPOItem fills this column from the purchase order's UnitPrice for each loaded row.
    ''' </summary>
    Friend WithEvents col_ItemPrice_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Builds one image record from the caller's index and file path, links it to the current order
    ''' through _order_index and stores it with an empty comment; _order_index must be set before
    ''' this is called, and any failure is rethrown for the caller to handle.
    ''' </summary>
    Private Sub InsertOrderImage(ByVal pstrOrder_Image_Index As String, ByVal pstrPathName As String)
        Dim _OrderImage As New tb_Order_Image
        Try
            With _OrderImage
                .Order_Image_Index = pstrOrder_Image_Index
                .Order_Index = _order_index
                .Image_Path = pstrPathName
                .Comment = ""
                .InsertOrderImage()
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btnRemovePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePic.Click
        Dim dtb As New tb_Order_Image
        Try
            ' An empty image table ends the handler before the grid's CurrentRow is read.
            If odtOrderImage.Rows.Count = 0 Then Return
            ' A row whose index cell is empty is left alone: no record, file or grid row is
            ' removed for it.
            If Not (grdOrderImage.CurrentRow.Cells("Col_Order_Image_Index").Value = "") Then
                ' Each single quote in the index is doubled so the value sits inside the quoted
                ' literal of the WHERE clause; for example ab'c becomes 'ab''c'.
                dtb.DeleteOrderImage(" WHERE Order_Image_Index = '" & Replace(grdOrderImage.CurrentRow.Cells("Col_Order_Image_Index").Value.ToString, "'", "''") & "'")
                ' The database record is deleted first; if deleting the file then throws, the
                ' record is already gone, the grid row stays and the catch shows the message.
                System.IO.File.Delete(CStr(grdOrderImage.CurrentRow.Cells("Col_Image_Path").Value))
                ' Clearing ImageLocation unloads the preview so it stops showing the picture that
                ' was just deleted.
                imgPreview.ImageLocation = ""
                ' The grid row is removed last because the steps above still read their values
                ' through CurrentRow.
                grdOrderImage.Rows.RemoveAt(grdOrderImage.CurrentRow.Index())
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnRotatetion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotatePic.Click
        Try
            If grdOrderImage.Rows.Count = 0 Then Return
            ' Rotate270FlipNone turns the preview bitmap a quarter turn counterclockwise; only the
            ' image in memory changes, not the file at Image_Path.
            Me.imgPreview.Image.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipNone)
            ' RotateFlip changes the bitmap in place, so the PictureBox is refreshed to repaint
            ' it.
            Me.imgPreview.Refresh()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdOrderImage_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderImage.CellClick
        Try
            ' A click on the column header arrives with RowIndex -1 and is ignored.
            If e.RowIndex <= -1 Then Return
            If Not grdOrderImage.Rows(e.RowIndex).Cells("Col_Image_Path").Value Is Nothing Then
                ' Clicking any cell of a row previews that row's file, because the path is read
                ' from the row and not from the clicked cell.
                Me.imgPreview.ImageLocation = CStr(grdOrderImage.Rows(e.RowIndex).Cells("Col_Image_Path").Value)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPo_Item.Click
        Try
            ' An empty plan number does nothing, so no loader runs and no status is updated.
            If txtPlanReceive.Text = "" Then Exit Sub
            ' Plan codes map to loaders as 9 to purchase orders, 7 to packing, 16 to advance ship
            ' notices and 103 to shipments; any other selection adds nothing.
            Select Case cboPlanReceive.SelectedValue
                Case 9
                    GetPOItem()
                Case 7
                    GetPACKINGItem()
                Case 16
                    GetASNItem()
                Case 103
                    GetShipmentItem()
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the packing key from txtPlanReceive.Tag, not from the typed text, and appends one grid
    ''' row per packing line; USE_PACKING_NEW_PRODUCTION selects which view is queried and how many
    ''' columns are filled.
    ''' </summary>
    Public Sub GetPACKINGItem()
        Try
            If Not USE_PACKING_NEW_PRODUCTION Then
                Dim MyOpPacking As New ml_tb_Packing
                Dim MyDT As New DataTable
                If txtPlanReceive.Tag Is Nothing Then Exit Sub
                MyOpPacking.getView_Packing_Header(CStr(txtPlanReceive.Tag), "")
                MyDT = MyOpPacking.DataTable
                ' When no rows come back the user sees a message and the grid is left unchanged.
                If MyDT.Rows.Count < 1 Then
                    W_Language.W_MSG_Information_ByIndex(300044)
                End If
                If MyDT.Rows.Count > 0 Then
                    With grdOrderItem
                        For Each dr As DataRow In MyDT.Rows
                            Dim numRow As Integer
                            numRow = grdOrderItem.Rows.Add
                            .Rows(numRow).Cells("col_Plan_Package").Tag = dr("Package_Index").ToString
                            .Rows(numRow).Cells("col_SKU_Id").Value = dr("Sku_Id").ToString
                            .Rows(numRow).Cells("ColumnPO_Item").Value = dr("Packing_Index").ToString
                            .Rows(numRow).Cells("col_PO_Number").Value = dr("Packing_No").ToString
                            .Rows(numRow).Cells("cbo_ItemStatus").Value = dr("ItemStatus_Index").ToString
                            ' Dates pass through CDate on their string form and are then written
                            ' as dd/MM/yyyy; an empty or unparsable date throws, and the exception
                            ' ends the loop for the remaining rows.
                            .Rows(numRow).Cells("col_mfg_Date").Value = CDate(dr("mfg_Date").ToString).ToString("dd/MM/yyyy")
                            .Rows(numRow).Cells("col_Exp_Date").Value = CDate(dr("Exp_Date").ToString).ToString("dd/MM/yyyy")
                            .Rows(numRow).Cells("ColumnPO_Item").Value = dr("Packing_Index").ToString
                            .Rows(numRow).Cells("col_Plot").Value = dr("Plot").ToString
                            ' Each dimension cell is written only when the source value is
                            ' non-empty, so a missing one leaves that cell as the new row created
                            ' it.
                            If dr("VolumeX").ToString <> "" Then .Rows(numRow).Cells("col_Width_PerPackage").Value = dr("VolumeX").ToString
                            If dr("VolumeY").ToString <> "" Then .Rows(numRow).Cells("col_Long_PerPackage").Value = dr("VolumeY").ToString
                            If dr("VolumeZ").ToString <> "" Then .Rows(numRow).Cells("col_Height_PerPackage").Value = dr("VolumeZ").ToString
                            ' Per-package volume is width times length times height, for example
                            ' 0.5 * 0.4 * 0.3 = 0.06. The guard tests Volume and each of VolumeX,
                            ' VolumeY and VolumeZ, so an empty one of these leaves the cell empty.
                            If dr("Volume").ToString <> "" AndAlso dr("VolumeX").ToString <> "" AndAlso dr("VolumeY").ToString <> "" AndAlso dr("VolumeZ").ToString <> "" Then .Rows(numRow).Cells("col_Volume_PerPackage").Value = CDbl(dr("VolumeX").ToString) * CDbl(dr("VolumeY").ToString) * CDbl(dr("VolumeZ").ToString)
                            If dr("Weight").ToString <> "" Then .Rows(numRow).Cells("col_Weight_PerPackage").Value = dr("Weight").ToString
                            .Rows(numRow).Cells("col_Qty").Value = dr("Qty_Product").ToString
                            ' With one unit per package, col_Item_Qty carries the same count as
                            ' the product quantity.
                            .Rows(numRow).Cells("col_Qty_PerPackage").Value = 1
                            .Rows(numRow).Cells("col_Item_Qty").Value = dr("Qty_Product").ToString
                            .Rows(numRow).Cells("col_Volume").Value = dr("Volume").ToString
                            .Rows(numRow).Cells("col_Weight").Value = dr("Weight_Sum").ToString
                            .Rows(numRow).Cells("col_Plan_Process").Value = 7
                            .Rows(numRow).Cells("col_DocumentPlan_Index").Value = dr("Packing_Index").ToString
                            .Rows(numRow).Cells("col_DocumentPlan_No").Value = dr("Packing_No").ToString
                            .Rows(numRow).Cells("col_DocumentPlanItem_Index").Value = ""
                            If dr("Package_Index").ToString <> "" Then .Rows(numRow).Cells("cbo_Receive_Package").Value = dr("Package_Index").ToString
                            ' col_Qty is written a second time, from Qty_Bal, so the row keeps the
                            ' balance; for example, Qty_Product 10 with Qty_Bal 4 leaves col_Qty
                            ' at 4 while col_Item_Qty stays 10.
                            grdOrderItem.Rows(numRow).Cells("col_Qty").Value = dr("Qty_Bal").ToString
                            ' The typed text is cleared on each pass, but the key stays in Tag.
                            txtPlanReceive.Text = ""
                        Next
                    End With
                End If
            Else
                ' This view fills fewer columns: no dimensions, volume or weight are copied,
                ' col_Qty keeps Qty_Product, and the receive package is set even when
                ' Package_Index is empty.
                Dim MyOpPacking As New ml_tb_Packing
                Dim MyDT As New DataTable
                If txtPlanReceive.Tag Is Nothing Then Exit Sub
                MyOpPacking.getVIEW_Packing_Order(CStr(txtPlanReceive.Tag), "")
                MyDT = MyOpPacking.DataTable
                If MyDT.Rows.Count < 1 Then
                    W_Language.W_MSG_Information_ByIndex(300044)
                End If
                If MyDT.Rows.Count > 0 Then
                    With grdOrderItem
                        For Each dr As DataRow In MyDT.Rows
                            Dim numRow As Integer
                            numRow = grdOrderItem.Rows.Add
                            .Rows(numRow).Cells("col_Plan_Package").Tag = dr("Package_Index").ToString
                            .Rows(numRow).Cells("col_SKU_Id").Value = dr("Sku_Id").ToString
                            .Rows(numRow).Cells("ColumnPO_Item").Value = dr("Packing_Index").ToString
                            .Rows(numRow).Cells("col_PO_Number").Value = dr("Packing_No").ToString
                            .Rows(numRow).Cells("cbo_ItemStatus").Value = dr("ItemStatus_Index").ToString
                            .Rows(numRow).Cells("col_mfg_Date").Value = CDate(dr("mfg_Date").ToString).ToString("dd/MM/yyyy")
                            .Rows(numRow).Cells("col_Exp_Date").Value = CDate(dr("Exp_Date").ToString).ToString("dd/MM/yyyy")
                            .Rows(numRow).Cells("ColumnPO_Item").Value = dr("Packing_Index").ToString
                            .Rows(numRow).Cells("col_Plot").Value = dr("Plot").ToString
                            .Rows(numRow).Cells("col_Qty").Value = dr("Qty_Product").ToString
                            .Rows(numRow).Cells("col_Qty_PerPackage").Value = 1
                            .Rows(numRow).Cells("col_Item_Qty").Value = dr("Qty_Product").ToString
                            .Rows(numRow).Cells("col_Plan_Process").Value = 7
                            .Rows(numRow).Cells("col_DocumentPlan_Index").Value = dr("Packing_Index").ToString
                            .Rows(numRow).Cells("col_DocumentPlan_No").Value = dr("Packing_No").ToString
                            .Rows(numRow).Cells("col_DocumentPlanItem_Index").Value = ""
                            .Rows(numRow).Cells("cbo_Receive_Package").Value = dr("Package_Index").ToString
                            txtPlanReceive.Text = ""
                        Next
                    End With
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub GetASNItem()
        Dim Mylogic As New ml_Receive_ASN
        Dim MyDT As New DataTable
        Try
            ' When CheckGetASNReceive returns True the method exits with no message, and no rows
            ' are added and no status is changed.
            If Mylogic.CheckGetASNReceive(txtPlanReceive.Text) Then Exit Sub
            Mylogic.getAdvanceShipNotice_No(txtPlanReceive.Text)
            MyDT = Mylogic.DataTable
            ' The status update with -2 runs straight after the fetch and before the row count is
            ' checked, so it happens even when no rows were returned.
            Mylogic.UpdateStatusReceive(txtPlanReceive.Text, -2)
            If MyDT.Rows.Count > 0 Then
                With grdOrderItem
                    For Each dr As DataRow In MyDT.Rows
                        Dim numRow As Integer
                        numRow = grdOrderItem.Rows.Add
                        .Rows(numRow).Cells("ColumnPO_Item").Value = dr("AdvanceShipNotice_Index").ToString
                        .Rows(numRow).Cells("col_PO_Number").Value = dr("AdvanceShipNotice_No").ToString
                        .Rows(numRow).Cells("col_Plan_Qty").Value = dr("Total_Qty").ToString
                        ' An ASN row carries no production or expiry date, so both start at
                        ' today's date for the user to edit.
                        .Rows(numRow).Cells("col_mfg_Date").Value = Now.ToString("dd/MM/yyyy")
                        .Rows(numRow).Cells("col_Exp_Date").Value = Now.ToString("dd/MM/yyyy")
                        .Rows(numRow).Cells("col_Qty_PerPackage").Value = 1
                        .Rows(numRow).Cells("col_Item_Qty").Value = dr("Total_Qty").ToString
                        .Rows(numRow).Cells("col_Qty").Value = dr("Total_Qty").ToString
                        .Rows(numRow).Cells("cbo_Receive_Package").Value = dr("Package_Index").ToString
                        .Rows(numRow).Cells("col_Plan_Process").Value = 16

                        ' The text box is set back to the ASN number for each row, so it still
                        ' shows the plan number after loading.
                        txtPlanReceive.Text = dr("AdvanceShipNotice_No").ToString
                        grdOrderItem.Rows(numRow).Cells("col_Plan_Package").Tag = dr("Package_Index").ToString
                        grdOrderItem.Rows(numRow).Cells("col_SKU_Id").Value = dr("Sku_Id").ToString
                        grdOrderItem.Rows(numRow).Cells("col_Plan_Package").Value = dr("Package_Des").ToString
                        ' These transport, port, country and terminal fields are written once per
                        ' row, so with several rows the values of the last row remain.
                        txtVessel_Name.Text = dr("Vassel_Name").ToString
                        txtFlight_No.Text = dr("Flight_No").ToString
                        txtTransport_by.Text = dr("Transport_by").ToString
                        txtOrigin_Port.Text = dr("Origin_Port_Id").ToString
                        txtDestination_Port.Text = dr("Destination_Port_Id").ToString
                        txtOrigin_Country.Text = dr("Origin_Country_Id").ToString
                        txtDestination_Country.Text = dr("Destination_Country_Id").ToString
                        txtTerminal.Text = dr("Terminal_Id").ToString
                        ' Tags keep the index keys beside the displayed ids, in the same way
                        ' txtPlanReceive.Tag holds the packing key.
                        txtOrigin_Port.Tag = dr("Origin_Port_Index").ToString
                        txtDestination_Port.Tag = dr("Destination_Port_Index").ToString
                        txtOrigin_Country.Tag = dr("Origin_Country_Index").ToString
                        txtDestination_Country.Tag = dr("Destination_Country_Index").ToString
                        txtTerminal.Tag = dr("Terminal_Index").ToString
                        ' Departure and arrival dates pass through CDate, so an empty value throws
                        ' and stops the load partway through the rows.
                        dtpDeparture_Date.Text = CDate(dr("Departure_Date").ToString).ToString("dd/MM/yyyy")
                        dtpArrival_Date.Text = CDate(dr("Arrival_Date").ToString).ToString("dd/MM/yyyy")

                        .Rows(numRow).Cells("col_Plan_Process").Value = 16
                        .Rows(numRow).Cells("col_DocumentPlan_Index").Value = dr("AdvanceShipNotice_Index").ToString
                        .Rows(numRow).Cells("col_DocumentPlan_No").Value = dr("AdvanceShipNotice_No").ToString
                        ' The ASN line index links each grid row back to its source item, and the
                        ' packing loaders leave this value empty.
                        .Rows(numRow).Cells("col_DocumentPlanItem_Index").Value = dr("AdvanceShipNoticeItem_Index").ToString

                    Next
                End With
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' The references are dropped in Finally so this happens on both the normal and the
            ' rethrow path.
            Mylogic = Nothing
            MyDT = Nothing
        End Try
    End Sub
    Public Sub GetShipmentItem()
        Dim Mylogic As New ml_Receive_Shipment
        Dim MyDT As New DataTable
        Try
            ' The shipment is looked up by the typed text, and, unlike the ASN loader, no prior
            ' check can skip the fetch.
            Mylogic.getShipment_No(txtPlanReceive.Text)
            MyDT = Mylogic.DataTable
            ' As with ASN, the -2 status update comes before the row count check.
            Mylogic.UpdateStatusReceive(txtPlanReceive.Text, -2)
            If MyDT.Rows.Count < 1 Then
                W_Language.W_MSG_Information_ByIndex(300043)
            End If
            If MyDT.Rows.Count > 0 Then
                With grdOrderItem
                    For Each dr As DataRow In MyDT.Rows
                        Dim numRow As Integer
                        numRow = grdOrderItem.Rows.Add
                        .Rows(numRow).Cells("ColumnPO_Item").Value = dr("Shipment_Index").ToString
                        .Rows(numRow).Cells("col_PO_Number").Value = dr("Shipment_No").ToString
                        .Rows(numRow).Cells("col_Plan_Package").Tag = dr("Package_Index").ToString
                        .Rows(numRow).Cells("col_SKU_Id").Value = dr("Sku_Id").ToString
                        .Rows(numRow).Cells("col_Plan_Qty").Value = dr("Total_Qty").ToString
                        .Rows(numRow).Cells("col_mfg_Date").Value = Now.ToString("dd/MM/yyyy")
                        .Rows(numRow).Cells("col_Exp_Date").Value = Now.ToString("dd/MM/yyyy")
                        .Rows(numRow).Cells("col_Qty_PerPackage").Value = 1
                        .Rows(numRow).Cells("col_Item_Qty").Value = dr("Total_Qty").ToString
                        .Rows(numRow).Cells("col_Qty").Value = dr("Total_Qty").ToString

                        .Rows(numRow).Cells("cbo_Receive_Package").Value = dr("Package_Index").ToString
                        ' Code 103 matches the shipment branch of btnOrder_Click.
                        .Rows(numRow).Cells("col_Plan_Process").Value = 103

                        .Rows(numRow).Cells("col_DocumentPlan_Index").Value = dr("Shipment_Index").ToString
                        .Rows(numRow).Cells("col_DocumentPlan_No").Value = dr("Shipment_No").ToString
                        ' The ShipmentReceived_Index becomes the document item index for the row.
                        .Rows(numRow).Cells("col_DocumentPlanItem_Index").Value = dr("ShipmentReceived_Index").ToString
                    Next
                End With
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Mylogic = Nothing
            MyDT = Nothing
        End Try
    End Sub
    Public Sub GetPOItem()
        Dim Mylogic As New ml_Receive_PO
        Dim MyDT As New DataTable
        Try
            ' The fetch and the -2 update both use the typed text, so clearing the text inside the
            ' loop below has no effect on them.
            Mylogic.GetPOItem(txtPlanReceive.Text)
            MyDT = Mylogic.DataTable
            Mylogic.UpdatePOItem(txtPlanReceive.Text, -2)
            If MyDT.Rows.Count < 1 Then
                W_Language.W_MSG_Information_ByIndex(300043)
            End If
            If MyDT.Rows.Count > 0 Then
                With grdOrderItem
                    For Each dr As DataRow In MyDT.Rows
                        Dim numRow As Integer
                        numRow = grdOrderItem.Rows.Add
                        .Rows(numRow).Cells("ColumnPO_Item").Value = dr("PurchaseOrder_Index").ToString
                        .Rows(numRow).Cells("col_PO_Number").Value = dr("PurchaseOrder_No").ToString
                        .Rows(numRow).Cells("col_Plan_Qty").Value = dr("Total_Qty").ToString
                        .Rows(numRow).Cells("col_Qty_PerPackage").Value = 1
                        .Rows(numRow).Cells("col_Item_Qty").Value = dr("Total_Qty").ToString
                        .Rows(numRow).Cells("col_Qty").Value = dr("Total_Qty").ToString
                        ' The unit price and the line amount are copied as the source gives them;
                        ' no price is worked out here.
                        .Rows(numRow).Cells("col_ItemPrice_PerPackage").Value = dr("UnitPrice").ToString
                        .Rows(numRow).Cells("col_ItemPrice").Value = dr("Amount").ToString
                        .Rows(numRow).Cells("col_SKU_Id").Value = dr("Sku_Id").ToString
                        .Rows(numRow).Cells("col_Plan_Package").Tag = dr("Package_Index").ToString
                        .Rows(numRow).Cells("cbo_Receive_Package").Value = dr("Package_Index").ToString
                        .Rows(numRow).Cells("col_Plan_Package").Value = dr("Package_DES").ToString
                        .Rows(numRow).Cells("col_mfg_Date").Value = Now.ToString("dd/MM/yyyy")
                        .Rows(numRow).Cells("col_Exp_Date").Value = Now.ToString("dd/MM/yyyy")
                        .Rows(numRow).Cells("col_Plan_Process").Value = 9
                        .Rows(numRow).Cells("col_DocumentPlan_Index").Value = dr("PurchaseOrder_Index").ToString
                        .Rows(numRow).Cells("col_DocumentPlan_No").Value = dr("PurchaseOrder_No").ToString
                        .Rows(numRow).Cells("col_DocumentPlanItem_Index").Value = dr("PurchaseOrderItem_Index").ToString
                        ' getSupplier runs once for each row that carries a supplier, so with
                        ' several suppliers the last row's supplier remains on the form.
                        If dr("Supplier_Index").ToString <> "" Then
                            txtSupplier_Id.Tag = dr("Supplier_Index").ToString
                            getSupplier()
                        End If
                        ' Clearing the text after each row leaves the box empty once loading ends,
                        ' ready for the next plan number.
                        txtPlanReceive.Text = ""
                    Next
                End With
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Mylogic = Nothing
            MyDT = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' KeyPress fires before the pressed character reaches Text, so Text holds the value typed so
    ''' far. Only the Enter key on non-empty text runs a lookup, through btnOrder_Click, for the
    ''' plan type cboPlanReceive shows.
    ''' </summary>
    Private Sub txtPo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPlanReceive.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr AndAlso txtPlanReceive.Text <> "" Then
                ' The KeyPress arguments are passed on as they are, because btnOrder_Click uses
                ' neither sender nor e.
                btnOrder_Click(sender, e)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub



End Class
