' Loads a production order's header and item lines into the form's controls and grid, and handles
' the customer and product lookups, line deletion and per-row SKU resolution that edit them. The
' header and detail loaders both read the order whose index is in _ProductionOrder_Index through
' tb_ProductionOrder, which fills its DataTable property for the caller to copy from. Popup forms
' return a chosen customer or SKU index, which is kept in the Tag of the matching ID textbox and
' then used to fill names, dimensions and the package list. Editing the SKU cell of a grid row
' triggers getSKU_Detail, which fills or clears the rest of that row.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer

Partial Public Class frmProductionOrder
    Inherits System.Windows.Forms.Form

    Private Sub getProductionOrderHeader(ByVal Packing_Index As String)
        Dim mTb_ProductionOrder As tb_ProductionOrder
        Dim mDataTable As New DataTable
        Dim mDataTable2 As New DataTable
        Dim strOrder_Index As String

        mTb_ProductionOrder = New tb_ProductionOrder
        strOrder_Index = _ProductionOrder_Index
        ' The order loaded is the one held in _ProductionOrder_Index; the query's result is
        ' exposed through mTb_ProductionOrder.DataTable, read on the next line.
        mTb_ProductionOrder.getView_ProductionOrder_Header(strOrder_Index, "")
        mDataTable = mTb_ProductionOrder.DataTable

        Try
            ' Only the first row is read; with no row every control keeps its previous value and
            ' only fn_status_buttom runs.
            If mDataTable.Rows.Count > 0 Then
                ' The date is assigned as a raw object, so this step requires ProductionOrder_Date
                ' to be present; any exception here reaches the caller through the rethrow below.
                dtpPacking_Date.Value = mDataTable.Rows(0).Item("ProductionOrder_Date")
                ' status is a form-level field set before fn_status_buttom runs at the end of this
                ' method.
                status = mDataTable.Rows(0).Item("status").ToString
                txtProductionOrder_No.Text = mDataTable.Rows(0).Item("ProductionOrder_No").ToString
                cboDocumentType.Text = mDataTable.Rows(0).Item("Description").ToString
                txtTime.Text = mDataTable.Rows(0).Item("Str1").ToString
                txtCustomer_Id.Text = mDataTable.Rows(0).Item("Customer_Id").ToString
                ' The Tag carries Customer_Index; SearchProduct_Click passes it to the product
                ' popup, and getCustomer looks the customer up by it.
                txtCustomer_Id.Tag = mDataTable.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Name.Text = mDataTable.Rows(0).Item("Customer_Name").ToString
                txtDocref1.Text = mDataTable.Rows(0).Item("Ref_No1").ToString
                txtDocref2.Text = mDataTable.Rows(0).Item("Ref_No2").ToString
                txtComment.Text = mDataTable.Rows(0).Item("comment").ToString


                txtSku_Id.Tag = mDataTable.Rows(0).Item("Sku_Index").ToString
                txtSku_Id.Text = mDataTable.Rows(0).Item("Sku_Id").ToString
                txtProduct.Text = mDataTable.Rows(0).Item("Product_Name_th").ToString
                txtNumproduct.Text = mDataTable.Rows(0).Item("Qty_Product").ToString
                ' The "0.0000" format always shows four decimals, e.g. a weight of 12.5 is shown
                ' as "12.5000".
                txtWeight.Text = Format(mDataTable.Rows(0).Item("Weight"), "0.0000")
                txtWeightTotal.Text = Format(mDataTable.Rows(0).Item("Weight_Sum"), "0.0000")
                txtValumeX.Text = Format(mDataTable.Rows(0).Item("VolumeX"), "0.0000")
                txtValumeY.Text = Format(mDataTable.Rows(0).Item("VolumeY"), "0.0000")
                txtValumeZ.Text = Format(mDataTable.Rows(0).Item("VolumeZ"), "0.0000")
                txtValume.Text = Format(mDataTable.Rows(0).Item("Volume"), "0.0000")
                txtTotalValue.Text = mDataTable.Rows(0).Item("Product_Value").ToString
                DtpMfgDate.Text = mDataTable.Rows(0).Item("Mfg_Date").ToString
                DtpExpDate.Text = mDataTable.Rows(0).Item("Exp_Date").ToString
                txtLot.Text = mDataTable.Rows(0).Item("Plot").ToString
                ' The package list is rebound for this SKU first, so the Package_Index set on the
                ' next line is a value that exists in cboPackage's bound list.
                getPackage(mDataTable.Rows(0).Item("Sku_Index").ToString)
                cboPackage.SelectedValue = mDataTable.Rows(0).Item("Package_Index").ToString
                cboCurrency.SelectedValue = mDataTable.Rows(0).Item("Currency_Index").ToString
                cboItemStatus.SelectedValue = mDataTable.Rows(0).Item("ItemStatus_Index").ToString

                ' CBool on the column's text accepts "True"/"False"; setting Checked to a
                ' different value raises chkServiceRate_CheckedChanged, which enables or disables
                ' the radio buttons.
                chkServiceRate.Checked = CBool(mDataTable.Rows(0).Item("Cost").ToString)

                'แรงงาน
                If Not (mDataTable.Rows(0).Item("Cost_WorkTotal").ToString = "" Or mDataTable.Rows(0).Item("Cost_WorkTotal").ToString = "0") Then rbtNum.Checked = True
                txtNumQuantity.Text = mDataTable.Rows(0).Item("Qty_Work").ToString
                txtTypeQuantity.Text = mDataTable.Rows(0).Item("Type_Work").ToString
                txtCostperwork.Text = mDataTable.Rows(0).Item("Cost_PerWork").ToString
                ' rbtNum was checked just above when Cost_WorkTotal is neither empty nor the exact
                ' text "0"; e.g. "0.00" is not equal to "0", so it still checks rbtNum.
                txtCostworktotal.Text = mDataTable.Rows(0).Item("Cost_WorkTotal").ToString

                'คนงาน
                txtTimetotal.Text = mDataTable.Rows(0).Item("House_Total").ToString
                txtNumEmtotal.Text = mDataTable.Rows(0).Item("Employee_Total").ToString
                txtHperEmtotal.Text = mDataTable.Rows(0).Item("House_perEmployee_Total").ToString
                txtCosttotal.Text = mDataTable.Rows(0).Item("Cost_Time_Total").ToString
                ' Same text test as for rbtNum; when both totals pass, rbtTime is set after
                ' rbtNum.
                If Not (mDataTable.Rows(0).Item("Cost_Time_Total").ToString = "" OrElse mDataTable.Rows(0).Item("Cost_Time_Total").ToString = "0") Then rbtTime.Checked = True

                cboPlant.SelectedValue = mDataTable.Rows(0).Item("Plant_Index").ToString
                cboLine.SelectedValue = mDataTable.Rows(0).Item("ProductionLine_Index").ToString
                cboMachinery.SelectedValue = mDataTable.Rows(0).Item("Machinery_Index").ToString
                cboShift.SelectedValue = mDataTable.Rows(0).Item("Shift_Index").ToString


                ' Repeats the unchecked-state handling because CheckedChanged fires only on a
                ' change; if the box was already unchecked, the radio buttons checked above would
                ' otherwise stay set.
                If chkServiceRate.Checked = False Then
                    rbtNum.Enabled = False
                    rbtTime.Enabled = False
                    rbtNum.Checked = False
                    rbtTime.Checked = False
                    gbInOut.Enabled = False
                    gbWork.Enabled = False
                End If


            End If

            ' Runs whether or not a header row was found, using whatever value status holds.
            fn_status_buttom()

        Catch ex As Exception
            Throw ex
        Finally
            mDataTable = Nothing
            mDataTable2 = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds grdItemPRO from the order's detail rows; after Rows.Clear each Rows.Add lands at
    ''' index i, so grid row i is filled from table row i.
    ''' </summary>
    Private Sub getProductionOrderDetail(ByVal ProductionOrder_Index As String)
        Dim mTb_ProductionOrder As New tb_ProductionOrder
        Dim mDataTable As New DataTable()
        Dim strOrder_Index As String


        strOrder_Index = _ProductionOrder_Index
        mTb_ProductionOrder.getView_ProductionOrder_Detail(strOrder_Index)
        mDataTable = mTb_ProductionOrder.DataTable

        grdItemPRO.Update()
        Try
            grdItemPRO.Rows.Clear()

            For i As Integer = 0 To mDataTable.Rows.Count - 1
                With grdItemPRO
                    .Rows.Add()
                    ' ColIndex keeps ProductionOrderItem_Index; btnDelete_Click treats a row with
                    ' a value here as saved and deletes it through ProductionOrderTransaction.
                    .Rows(i).Cells("ColIndex").Value = mDataTable.Rows(i).Item("ProductionOrderItem_Index").ToString
                    .Rows(i).Cells("ColDetailNo").Value = i + 1
                    ' Setting this cell raises grdItem_CellValueChanged, which looks the SKU up
                    ' and fills the row; ColUnit is assigned afterwards so the saved Package_Index
                    ' replaces the master default written there.
                    .Rows(i).Cells("ColSKU_Id").Value = mDataTable.Rows(i).Item("Sku_Id").ToString
                    ' Qty text is converted with CDbl and shown with two decimals, e.g. 5 becomes
                    ' "5.00" (with the culture's digit grouping for larger numbers).
                    .Rows(i).Cells("ColQty").Value = FormatNumber(CDbl(mDataTable.Rows(i).Item("Qty").ToString), 2)
                    .Rows(i).Cells("cbo_ItemStatus").Value = mDataTable.Rows(i).Item("ItemStatus_Index").ToString
                    .Rows(i).Cells("ColUnit").Value = mDataTable.Rows(i).Item("Package_Index").ToString
                    .Rows(i).Cells("ColComment").Value = mDataTable.Rows(i).Item("comment").ToString
                    .Rows(i).Cells("col_Qty_WithDraw").Value = FormatNumber(CDbl(mDataTable.Rows(i).Item("Qty_WithDraw").ToString), 2)
                End With
            Next

            grdItemPRO.Update()
            grdItemPRO.Refresh()


        Catch ex As Exception
            Throw ex
        Finally
            mDataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Checking only enables the two radio buttons; the group boxes are disabled when unchecking,
    ''' and nothing in this handler enables them again.
    ''' </summary>
    Private Sub chkServiceRate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServiceRate.CheckedChanged
        Try
            If chkServiceRate.Checked = True Then
                rbtNum.Enabled = True
                rbtTime.Enabled = True

            Else
                chkServiceRate.Checked = False
                rbtNum.Checked = False
                rbtTime.Checked = False
                rbtNum.Enabled = False
                rbtTime.Enabled = False
                gbInOut.Enabled = False
                gbWork.Enabled = False
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the popup closes; its Customer_Index is read afterwards, and an
    ''' empty value means nothing was chosen, which blanks the three customer fields.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim strCustomer_Index As String
        Dim frmCustomer_Popup As frmCustmer_Popup

        Try

            frmCustomer_Popup = New frmCustmer_Popup
            frmCustomer_Popup.ShowDialog()

            strCustomer_Index = ""
            strCustomer_Index = frmCustomer_Popup.Customer_Index


            If strCustomer_Index <> "" Then
                txtCustomer_Id.Tag = strCustomer_Index
                getCustomer()
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

            ' getCustomer may leave an empty Id or Name from the lookup row; clearing the Tag then
            ' keeps a customer index only when both texts are present.
            If txtCustomer_Id.Text = "" Or txtCustomer_Name.Text = "" Then
                txtCustomer_Id.Tag = ""
            End If

            ' Close is called only after Customer_Index has been read from the popup.
            frmCustomer_Popup.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks the customer up by the index in txtCustomer_Id.Tag and rewrites Tag, Id and Name from
    ''' the first row, or blanks all three when nothing matches; the Tag must not be Nothing because
    ''' ToString is called on it.
    ''' </summary>
    Private Sub getCustomer()
        Dim mC_Customer As New ms_Customer(ms_Customer.enuOperation_Type.Other)
        Dim mDataTable As New DataTable

        Try
            mC_Customer.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            mDataTable = mC_Customer.DataTable
            If (mDataTable.Rows.Count > 0) Then
                txtCustomer_Id.Tag = mDataTable.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = mDataTable.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = mDataTable.Rows(0).Item("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            mC_Customer = Nothing
            mDataTable = Nothing
        End Try
    End Sub

    Private Sub SearchProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchProduct.Click
        Dim frmProduct_Popup As frmProduct_Popup

        Try

            ' A customer must be chosen first, since the product popup is built with the customer
            ' index from txtCustomer_Id.Tag.
            If Me.txtCustomer_Id.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(8)
                Return
            End If

            frmProduct_Popup = New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.Other, Me.txtCustomer_Id.Tag)
            frmProduct_Popup.Picking_Bom_Filter = "Filter"
            frmProduct_Popup.ShowDialog()
            frmProduct_Popup.Close()

            ' The textboxes are overwritten even when nothing was picked; then Sku_Index is empty
            ' and the method returns before getSkuDetail.
            txtSku_Id.Text = frmProduct_Popup.Sku_ID
            txtSku_Id.Tag = frmProduct_Popup.Sku_Index
            txtProduct.Text = frmProduct_Popup.Sku_Des_th

            If frmProduct_Popup.Sku_Index = "" Then
                Return
            Else
                getSkuDetail(frmProduct_Popup.Sku_Index)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds cboPackage for the SKU index before anything else, so the default Package_Index
    ''' selected below exists in the list.
    ''' </summary>
    Private Sub getSkuDetail(ByVal pstrSku_Index As String)
        Try
            getPackage(pstrSku_Index)

            Dim mC_SKU As New ms_SKU(ms_SKU.enuOperation_Type.Other)
            Dim mDataTable As New DataTable
            Dim mStr_Product_Name As String = ""

            ' The master lookup uses the SKU ID text, while getPackage and the BOM check use the
            ' index from the Tag; both must describe the same SKU.
            mC_SKU.getSKU_Detail(txtSku_Id.Text.ToString)
            mDataTable = mC_SKU.DataTable

            If mDataTable.Rows.Count > 0 Then
                ' A blank master field leaves the textbox's current value, so dimensions and
                ' weight from an earlier SKU can remain.
                If mDataTable.Rows(0).Item("Unit_Width").ToString <> "" Then txtValumeX.Text = mDataTable.Rows(0).Item("Unit_Width").ToString
                If mDataTable.Rows(0).Item("Unit_Length").ToString <> "" Then txtValumeY.Text = mDataTable.Rows(0).Item("Unit_Length").ToString
                If mDataTable.Rows(0).Item("Unit_Height").ToString <> "" Then txtValumeZ.Text = mDataTable.Rows(0).Item("Unit_Height").ToString
                If mDataTable.Rows(0).Item("Unit_Volume").ToString <> "" Then txtValume.Text = mDataTable.Rows(0).Item("Unit_Volume").ToString
                If mDataTable.Rows(0).Item("UnitWeight").ToString <> "" Then txtWeight.Text = mDataTable.Rows(0).Item("UnitWeight").ToString
                If mDataTable.Rows(0).Item("Package_Index").ToString <> "" Then cboPackage.SelectedValue = mDataTable.Rows(0).Item("Package_Index").ToString
            End If

            Dim mTb_PackingBom As New tb_PackingBom

            ' btnBom is enabled only when isExistID reports a packing BOM record for the SKU
            ' index.
            If mTb_PackingBom.isExistID(txtSku_Id.Tag.ToString) = True Then
                btnBom.Enabled = True
            Else
                btnBom.Enabled = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboPackage to the SKU's package rows, showing Package and using Package_Index as the
    ''' value; DisplayMember and ValueMember are set before DataSource so the binding uses them at
    ''' once.
    ''' </summary>
    Private Sub getPackage(ByVal SKU_Index As String)
        Dim mC_SKU As New ms_SKU(ms_SKU.enuOperation_Type.Other)
        Dim mDataTable As New DataTable
        Try
            mC_SKU.getSKU_Package(SKU_Index)
            mDataTable = mC_SKU.DataTable

            With cboPackage
                .DisplayMember = "Package"
                .ValueMember = "Package_Index"
                .DataSource = mDataTable
            End With

            cboPackage.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            mC_SKU = Nothing
            ' Clearing the local reference does not unbind the table; cboPackage's DataSource
            ' still holds it.
            mDataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as getCustomer for the SKU: lookup by the index in txtSku_Id.Tag, copying
    ''' Sku_Index, Sku_Id and Product_Name_th from the first row, or blanking all three when nothing
    ''' matches.
    ''' </summary>
    Private Sub getProduct()
        Dim mC_Product As New ms_SKU(ms_SKU.enuOperation_Type.Other)
        Dim mDataTable As New DataTable

        Try
            mC_Product.getPopup_Product(txtSku_Id.Tag.ToString)
            mDataTable = mC_Product.DataTable
            If (mDataTable.Rows.Count > 0) Then
                txtSku_Id.Tag = mDataTable.Rows(0).Item("Sku_Index").ToString
                txtSku_Id.Text = mDataTable.Rows(0).Item("Sku_Id").ToString
                txtProduct.Text = mDataTable.Rows(0).Item("Product_Name_th").ToString
            Else
                txtSku_Id.Tag = ""
                txtSku_Id.Text = ""
                txtProduct.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            mC_Product = Nothing
            mDataTable = Nothing
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim tb_ProductionOrder_Item As ProductionOrderTransaction
        Dim strOrder_Index As String
        Dim strOrderItem_Index As String
        Dim strMsg As String

        Try

            ' A grid with at most one row has nothing to delete.
            If Me.grdItemPRO.RowCount <= 1 Then
                Return
            End If
            ' The last row is never deleted; e.g. with 3 rows and the current row at index 2,
            ' Rows.Count - 1 equals 2 and the method returns.
            If Me.grdItemPRO.Rows.Count - 1 = grdItemPRO.CurrentRow.Index Then
                Return
            End If

            ' An empty ColIndex marks a row that was never saved, so it is only removed from the
            ' grid; a filled one is also deleted from storage below.
            If (Me.grdItemPRO.CurrentRow.Cells("ColIndex").Value Is Nothing) Then
                If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                    Me.grdItemPRO.Rows.RemoveAt(Me.grdItemPRO.CurrentRow.Index)
                End If
            Else
                If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                    strOrder_Index = _ProductionOrder_Index
                    If grdItemPRO.Rows(grdItemPRO.CurrentRow.Index).Cells("ColIndex").Value Is Nothing Then
                        Me.grdItemPRO.Rows.RemoveAt(Me.grdItemPRO.CurrentRow.Index)
                        Return
                    End If
                    strOrderItem_Index = grdItemPRO.Rows(grdItemPRO.CurrentRow.Index).Cells("ColIndex").Value.ToString

                    tb_ProductionOrder_Item = New ProductionOrderTransaction(ProductionOrderTransaction.enuOperation_Type.Delete, strOrder_Index, strOrderItem_Index)
                    ' SaveData returns a message; a non-empty one shows information message 1 and
                    ' an empty one message 2, and the grid row is removed in both cases.
                    strMsg = tb_ProductionOrder_Item.SaveData
                    tb_ProductionOrder_Item = Nothing

                    ' Removal happens after SaveData returns, so if SaveData throws, the row stays
                    ' and the catch shows the error.
                    Me.grdItemPRO.Rows.RemoveAt(Me.grdItemPRO.CurrentRow.Index)
                    grdItemPRO.Refresh()
                    grdItemPRO.Update()

                    If strMsg <> "" Then
                        W_Language.W_MSG_Information_ByIndex(1)
                    Else
                        W_Language.W_MSG_Information_ByIndex(2)
                    End If
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdItem_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItemPRO.CellValueChanged
        Dim pobjDataGridView As DataGridView
        Dim pstrSku_Id As String
        Dim pstrColumn_Name As String

        Try
            ' Header-row events (-1) and row-header events (column -1) are ignored; only edits to
            ' ColSKU_Id trigger a SKU lookup.
            If e.RowIndex <= -1 Then Return
            If e.ColumnIndex = -1 Then Return

            pobjDataGridView = CType(sender, DataGridView)
            pstrSku_Id = ""
            pstrColumn_Name = pobjDataGridView.Columns(e.ColumnIndex).Name
            If pstrColumn_Name = "ColSKU_Id" Then

                pstrSku_Id = grdItemPRO.Rows(e.RowIndex).Cells("ColSKU_Id").Value.ToString
                getSKU_Detail(pstrSku_Id, e.RowIndex)

            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the row's cbo_ItemStatus to the ItemStatus_Index of the first status returned by
    ''' getItemStatus; with no match the cell keeps its value.
    ''' </summary>
    Private Sub getItemStatus_To_LineItem(ByVal ItemStatus_Id As String, ByVal RowIndex As Integer)
        Dim mC_ItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Other)
        Dim mDataTable As New DataTable

        Try
            mC_ItemStatus.getItemStatus(ItemStatus_Id)
            mDataTable = mC_ItemStatus.DataTable

            If (mDataTable.Rows.Count > 0) Then
                grdItemPRO.Rows(RowIndex).Cells("cbo_ItemStatus").Value = mDataTable.Rows(0).Item("ItemStatus_Index").ToString

            End If

        Catch ex As Exception
            Throw ex
        Finally
            mC_ItemStatus = Nothing
            mDataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills one grid row from the SKU master found by Sku_Id, or clears its SKU cells when none
    ''' matches; ColSku_Package keeps the master default package with its index in the Tag and its
    ''' name in the Value.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim mC_SKU As New ms_SKU(ms_SKU.enuOperation_Type.Other)
        Dim mDataTable As New DataTable
        Dim strSku_Index_Master As String = ""
        Dim strPackage_Index As String = ""
        Dim strPackage_Index_Transaction As String = ""

        Try
            mC_SKU.getSKU_Detail(Sku_Id)
            mDataTable = mC_SKU.DataTable

            If (mDataTable.Rows.Count > 0) Then
                ' The line number is the 1-based row position as text, e.g. row 0 shows "1".
                grdItemPRO.Rows(RowIndex).Cells("ColDetailNo").Value = (RowIndex + 1).ToString
                grdItemPRO.Rows(RowIndex).Cells("ColProductName").Value = mDataTable.Rows(0).Item("Str1").ToString
                grdItemPRO.Rows(RowIndex).Cells("ColSku_Index").Value = mDataTable.Rows(0).Item("SKU_Index").ToString
                grdItemPRO.Rows(RowIndex).Cells("ColSKU_Id").Tag = mDataTable.Rows(0).Item("SKU_Index").ToString
                grdItemPRO.Rows(RowIndex).Cells("ColSKU_Id").Value = mDataTable.Rows(0).Item("SKU_Id").ToString
                grdItemPRO.Rows(RowIndex).Cells("ColSku_Package").Tag = mDataTable.Rows(0).Item("Package_Index").ToString
                grdItemPRO.Rows(RowIndex).Cells("ColSku_Package").Value = mDataTable.Rows(0).Item("Package").ToString

                grdItemPRO.Rows(RowIndex).Cells("ColUnit").Tag = mDataTable.Rows(0).Item("Package_Index").ToString
                grdItemPRO.Rows(RowIndex).Cells("ColUnit").Value = mDataTable.Rows(0).Item("Package").ToString

                strPackage_Index = mDataTable.Rows(0).Item("Package_Index").ToString
                strSku_Index_Master = grdItemPRO.Rows(RowIndex).Cells("ColSku_Index").Value

            Else
                ' The not-found message appears only for a non-empty typed ID; an emptied cell is
                ' cleared silently.
                If grdItemPRO.Rows(RowIndex).Cells("ColSKU_Id").Value <> "" Then
                    W_Language.W_MSG_Information("ไม่พบรหัส SKU นี้ ในฐานข้อมูล กรุณาป้อนรหัส SKU ใหม่อีกครั้ง")
                End If
                grdItemPRO.Rows(RowIndex).Cells("ColSku_Index").Value = ""
                grdItemPRO.Rows(RowIndex).Cells("ColProductName").Value = ""
                grdItemPRO.Rows(RowIndex).Cells("ColSku_Package").Value = ""
                grdItemPRO.Rows(RowIndex).Cells("ColSku_Package").Tag = ""
                ' ColSku_Index was cleared just above, so this is always "". The package step below is
                ' then skipped for an unknown SKU.
                strSku_Index_Master = grdItemPRO.Rows(RowIndex).Cells("ColSku_Index").Value
                grdItemPRO.Rows(RowIndex).Cells("ColSKU_Id").Tag = ""
                grdItemPRO.Rows(RowIndex).Cells("ColSKU_Id").Value = ""
                grdItemPRO.Rows(RowIndex).Cells("ColDetailNo").Value = ""
                grdItemPRO.Rows(RowIndex).Cells("ColSku_Index").Value = ""
            End If


            ' Only a found SKU reaches this step, with its master index, default package index and
            ' row number passed to getSKU_Package.
            If strSku_Index_Master <> "" Then
                getSKU_Package(strSku_Index_Master, strPackage_Index, RowIndex)

                ' A Tag of Nothing compares equal to "" here, so such rows take the else branch,
                ' where ColUnit gets the default package index from ColSku_Package.Tag, replacing
                ' the package name written to ColUnit above.
                If Not grdItemPRO.Rows(RowIndex).Cells("ColIndex").Tag = "" Then
                    grdItemPRO.Rows(RowIndex).Cells("ColUnit").Value = grdItemPRO.Rows(RowIndex).Cells("ColIndex").Tag
                    grdItemPRO.Rows(RowIndex).Cells("ColUnit").Tag = grdItemPRO.Rows(RowIndex).Cells("ColIndex").Tag
                Else
                    grdItemPRO.Rows(RowIndex).Cells("ColUnit").Value = grdItemPRO.Rows(RowIndex).Cells("ColSku_Package").Tag
                    grdItemPRO.Rows(RowIndex).Cells("ColUnit").Tag = grdItemPRO.Rows(RowIndex).Cells("ColSku_Package").Tag
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            mC_SKU = Nothing
            mDataTable = Nothing
        End Try
    End Sub

End Class
