' Handles clicks on the order-item grid grdOrderItem, choosing a branch by the name of the clicked
' cell's column. Most button columns open a popup and write its result back into the clicked row.
' Chosen indexes usually go into a cell's Tag and display text into its Value. Clicking the
' location or quantity cells instead recomputes the put-away figures held in the private fields,
' converting the row quantity by the ratio from ms_SKU.getRatio. Form-level values
' _Customer_Index, _order_index, _USE_RECEIVED_QTY and _WithdrawStatus are read here. Any
' exception inside a branch is caught and shown as an error message instead of reaching the grid.
Imports System.Windows.Forms
Imports WMS_STD_Master
Imports WMS_STD_Master.frmResource_Master
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master.WMS_Master.ADO_MS_USER

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid column fields declared WithEvents; the click handler below finds columns by their Name
    ''' strings, so renaming a column also means updating the matching Case label and Cells(...)
    ''' lookups.
    ''' </summary>
    Friend WithEvents col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_SKU_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_SkuItem As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_OrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_PO_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Col_Consignee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Consignee_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btnSplit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btnSplit_Qty As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_Item_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_location As System.Windows.Forms.DataGridViewTextBoxColumn


#Region "Private"

    ''' <summary>
    ''' Location text last read from the clicked row by the Col_location or col_Qty branch; it stays
    ''' as it is when a branch exits early.
    ''' </summary>
    Private _tmpLocation_Alias As String       '''ค่าตำแหน่งที่จัดเก็บ
    ''' <summary>
    ''' Row quantity multiplied by the package ratio from getRatio, recomputed by the Col_location
    ''' and col_Qty branches; for example 5 units at a ratio of 12 gives 60.
    ''' </summary>
    Private _tmpTotalQty_PutAway As Double     ''' ยอดรวมของจำนวน ที่จัดเก็บทั้งหมด
    ''' <summary>
    ''' Row quantity before the ratio is applied, set in the same steps as _tmpTotalQty_PutAway, so
    ''' the two always come from the same click.
    ''' </summary>
    Private _tmpQty_PutAway As Double
    ''' <summary>
    ''' Read by the col_SkuItem branch: when True, the SKU-item popup opens with saving disabled and
    ''' its grid read-only.
    ''' </summary>
    Private _WithdrawStatus As Boolean         '''สถานะว่าขาดหรือเกิน
#End Region

    ''' <summary>
    ''' Every branch works on e.RowIndex. Validation failures show a message and leave the handler,
    ''' and nothing already written to the row is rolled back.
    ''' </summary>
    Private Sub grdList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellClick
        ' Header-row and row-header clicks report index -1 and are ignored, so every later
        ' e.RowIndex lookup refers to a real row.
        If e.RowIndex <= -1 Then Exit Sub
        If e.ColumnIndex <= -1 Then Exit Sub

        Try
            ' The branch is chosen from the sender's current cell column name rather than
            ' e.ColumnIndex, so the Case labels must match the columns' Name values exactly.
            Select Case CType(sender, DataGridView).CurrentCell.OwningColumn.Name
                Case "btn_PO_Popup"
                    Dim strSKU_Index As String = ""
                    ' A row with no SKU index cannot be matched to purchase orders, so the click
                    ' does nothing; the PO number may still be empty and is passed on as read.
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value Is Nothing Then Exit Select
                    strSKU_Index = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value)
                    Dim strPonumber As String = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_PO_Number").Value)
                    ' Setting_PoBySku receives the row index so it can write the chosen PO data
                    ' back into this same row.
                    Setting_PoBySku(strSKU_Index, e.RowIndex, strPonumber)
                Case "btn_ItemDefinition"
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                        MessageBox.Show(" กรุณาระบุ SKU!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
                    End If

                    Dim frmDefinition_Popup As New WMS_STD_Master.frmDefinition_Popup
                    ' Process ids are passed as a pre-quoted, comma-separated list, in the form an
                    ' SQL IN clause takes.
                    frmDefinition_Popup.Proces_id = "'1','4'"
                    frmDefinition_Popup.ShowDialog()

                    ' The index and description are written even if the popup was closed without a
                    ' choice, so the cell takes whatever the popup's properties hold at that
                    ' point.
                    grdOrderItem.Rows(e.RowIndex).Cells("col_ItemDefinition").Tag = frmDefinition_Popup.ItemDefinition_Index
                    grdOrderItem.Rows(e.RowIndex).Cells("col_ItemDefinition").Value = frmDefinition_Popup.ItemDefinition_Description
                    frmDefinition_Popup.Close()
                Case "btn_Consignee_Popup"

                    If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                        MessageBox.Show(" กรุณาระบุ SKU!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
                    End If

                    Dim frmConsignee_Popup As New WMS_STD_Master.frmConsignee_Popup()
                    ' The consignee popup is limited to the form's current customer through
                    ' _Customer_Index.
                    frmConsignee_Popup.Customer_Index = _Customer_Index
                    frmConsignee_Popup.ShowDialog()
                    grdOrderItem.Rows(e.RowIndex).Cells("Col_Consignee").Tag = frmConsignee_Popup.Consignee_Index
                    grdOrderItem.Rows(e.RowIndex).Cells("Col_Consignee").Value = frmConsignee_Popup.Consignee_Name
                    frmConsignee_Popup.Close()

                Case "btn_SKU_Popup"

                    ' A customer must be chosen first, because the product popup is built for
                    ' _Customer_Index; a stock message is shown by index.
                    If txtCustomer_Id.Text = "" Then
                        W_Language.W_MSG_Information_ByIndex(8) : Exit Sub
                    End If

                    ' A Tag of "NULL" marks the SKU button as disabled for this row; any other
                    ' Tag, including none, lets the popup open.
                    If grdOrderItem.Rows(e.RowIndex).Cells("btn_SKU_Popup").Tag <> "NULL" Then

                        ' A row linked to a document plan number keeps its SKU, so a non-blank
                        ' plan number ends the click silently.
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_DocumentPlan_No").Value <> Nothing Then
                            If grdOrderItem.Rows(e.RowIndex).Cells("col_DocumentPlan_No").Value.ToString.Trim <> "" Then
                                Exit Sub
                            End If
                        End If
                        ' The popup is opened in Order_Customer mode for the current customer, and
                        ' its Sku_ID and Sku_Index are read after it closes.
                        Dim frm As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.Order_Customer, _Customer_Index)

                        frm.Customer_Index = _Customer_Index
                        frm.ShowDialog()
                        frm.Dispose()
                        Dim _objTransaction As WMS_STD_INB_Receive_Datalayer.OrderTransaction

                        ' An empty Sku_ID means no product was picked, and the row is left
                        ' unchanged.
                        If frm.Sku_ID = "" Then
                            Exit Sub
                        ElseIf grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value IsNot Nothing Then
                            ' Changing an existing SKU is checked against stock: when the order
                            ' item already has stored items (isItemLocation), the change is
                            ' refused with a warning.
                            If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value <> frm.Sku_Index Then
                                _objTransaction = New OrderTransaction(OrderTransaction.enuOperation_Type.CheckLocation)
                                ' This check reads the order item index from CurrentRow rather
                                ' than from e.RowIndex; a blank index means the item was never
                                ' saved, so no stock check is done.
                                If Not grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value = "" Then
                                    If _objTransaction.isItemLocation(CStr(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value)) Then
                                        MessageBox.Show("ไม่สามารถเปลี่ยนข้อมูล SKU ได้ เนื่องจากสินค้ามีการจัดเก็บแล้วกรุณาตรวจสอบสินค้าในคลัง" _
                                                             , "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        _objTransaction = Nothing
                                        Exit Sub
                                    End If
                                End If
                            End If
                            ' Only col_SKU_Id is written here; the same assignment is made whether
                            ' or not the row already had an SKU index.
                            grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value = frm.Sku_ID
                        Else
                            grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value = frm.Sku_ID
                        End If
                    End If

                Case "btn_Serial_No"

                    If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                        WMS_STD_Master.W_Language.W_MSG_Information("กรุณาเลือกข้อมูล SKU")
                        Exit Sub
                    End If

                    ' As with the SKU button, a Tag of "NULL" disables the serial-number popup for
                    ' this row.
                    If grdOrderItem.Rows(e.RowIndex).Cells("btn_Serial_No").Tag <> "NULL" Then
                        Dim _frm As New frmSerialNo_PopUp()
                        _frm.intKey = e.RowIndex
                        _frm.Order_Index = _order_index
                        ' The popup gets the row number, order and order item indexes and SKU
                        ' details so it can load and save serials for this exact line.
                        _frm.OrderItem_Index = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_OrderItem_Index").Value)
                        _frm.SKU_Id = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value)
                        _frm.SKU_Index = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value)
                        _frm.SKU_Name = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Description").Value)
                        _frm.SKU_Package = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Package").Value)

                        _frm.ShowDialog()

                        ' The quantity returned by the serial popup replaces both quantity cells;
                        ' col_Item_Qty is written through CurrentRow, which matches the clicked
                        ' row after a normal cell click.
                        grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value = _frm.intQty
                        grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value = _frm.intQty

                        ' Once serials give a positive quantity, the quantity cell is locked and
                        ' greyed and the SKU cell turns pink, so the count can only change through
                        ' the serial popup.
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value > 0 Then
                            grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").ReadOnly = True
                            grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Style.BackColor = Color.Gainsboro
                            grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Style.BackColor = Color.Pink
                        End If

                        ' GetAsset reloads order data for _order_index after the serial popup has
                        ' saved.
                        GetAsset(_order_index)
                        _frm.Close()
                    End If

                Case "btnSplit"
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                        WMS_STD_Master.W_Language.W_MSG_Information("กรุณาเลือกข้อมูล SKU")
                        Exit Sub
                    End If

                    ' Splitting needs a non-zero quantity on the row; otherwise the user is asked
                    ' to enter one.
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value <> 0 Then
                        '' ถ้ามีการกรอกจำนวนสินค้า
                        Dim _frmSplit As New frmSplitLot_Popup
                        _frmSplit.SKU_Id = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value      ''' รหัสสินค้า
                        _frmSplit.SKU_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value  ''' รหัส index สินค้า
                        _frmSplit.SKU_Name = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Description").Value    ''' ชื่อสินค้า
                        _frmSplit.SKU_Package = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Package").Value      ''' หน่วยสินค้า
                        _frmSplit.intQty = grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value      ''' จำนวน

                        _frmSplit.ShowDialog()

                        ' A zero intQty after the popup closes is treated as a cancelled split,
                        ' and the grid is not changed.
                        If _frmSplit.intQty <> 0 Then

                            grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value = _frmSplit.intQty

                            ' intRow_Idx is taken from the row count before Rows.Add, and the
                            ' split lot values are written to the row at that index.
                            Dim intRow_Idx As Integer = grdOrderItem.Rows.Count - 1
                            With grdOrderItem
                                grdOrderItem.Rows.Add()
                                grdOrderItem.Rows(intRow_Idx).Cells("col_SKU_Id").Value = _frmSplit.SKU_Id
                                grdOrderItem.Rows(intRow_Idx).Cells("col_SKU_Id").Style.BackColor = Color.Violet
                                ' The new row takes the split-off lot quantity, lot and item
                                ' status, while the original row keeps the remaining intQty
                                ' written above.
                                grdOrderItem.Rows(intRow_Idx).Cells("col_Qty").Value = _frmSplit.LOTSplit
                                grdOrderItem.Rows(intRow_Idx).Cells("col_Plot").Value = _frmSplit.PLOT
                                grdOrderItem.Rows(intRow_Idx).Cells("cbo_ItemStatus").Value = _frmSplit.strItemStatus

                                grdOrderItem.Update()
                            End With
                        End If
                    Else
                        W_Language.W_MSG_Information("กรุณากรอกจำนวนสินค้า")
                        Exit Sub
                    End If

                Case "btnSplit_Qty"
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                        WMS_STD_Master.W_Language.W_MSG_Information("กรุณาเลือกข้อมูล SKU")
                        Exit Sub
                    End If

                    ' Same guard as the lot split: no SKU or a zero quantity stops the quantity
                    ' split before the popup opens.
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value <> 0 Then
                        Dim _frmSplit As New frmSplitQty_Popup
                        _frmSplit.SKU_Id = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value      ''' รหัสสินค้า
                        _frmSplit.SKU_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value  ''' รหัส index สินค้า
                        _frmSplit.SKU_Name = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Description").Value    ''' ชื่อสินค้า
                        _frmSplit.SKU_Package = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Package").Value      ''' หน่วยสินค้า
                        _frmSplit.intQty = grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value      ''' จำนวน
                        _frmSplit.strPlot = grdOrderItem.Rows(e.RowIndex).Cells("col_Plot").Value      ''' ล็อต

                        _frmSplit.intWeight = grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value      ''' น้ำหนัก
                        _frmSplit.intVolume = grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value      ''' ปริมาตร

                        _frmSplit.ShowDialog()

                        ' A non-zero intSplit_Qty means the user confirmed a split; RowCopyGrd is
                        ' called with e.RowIndex + 1, and the code then fills that row.
                        If _frmSplit.intSplit_Qty <> 0 Then
                            Call RowCopyGrd(grdOrderItem, e.RowIndex + 1)

                            Dim intRow_Idx As Integer = e.RowIndex + 1
                            With grdOrderItem
                                ' The new row reuses the original row's sequence number, so both
                                ' lines show as the same item sequence.
                                grdOrderItem.Rows(intRow_Idx).Cells("col_Seq").Value = grdOrderItem.Rows(e.RowIndex).Cells("col_Seq").Value
                                grdOrderItem.Rows(intRow_Idx).Cells("col_SKU_Id").Value = _frmSplit.SKU_Id
                                grdOrderItem.Rows(intRow_Idx).Cells("col_SKU_Id").Style.BackColor = Color.Violet
                                ' For example, if the popup returns intQty 7 and intSplit_Qty 3,
                                ' this row shows 3 and the original row is set to 7, with weight
                                ' and volume split the same way from the popup's values.
                                grdOrderItem.Rows(intRow_Idx).Cells("col_Qty").Value = _frmSplit.intSplit_Qty
                                grdOrderItem.Rows(intRow_Idx).Cells("col_Weight").Value = _frmSplit.intSplit_Weight
                                grdOrderItem.Rows(intRow_Idx).Cells("col_Volume").Value = _frmSplit.intSplit_Volume
                                grdOrderItem.Rows(intRow_Idx).Cells("col_Plot").Value = _frmSplit.strPlot
                                grdOrderItem.Rows(intRow_Idx).Cells("cbo_ItemStatus").Value = _frmSplit.strItemStatus

                                ''' ปรับจำนวนในรายการแรก
                                grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value = _frmSplit.intQty
                                grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value = _frmSplit.intWeight
                                grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value = _frmSplit.intVolume
                            End With

                        End If
                    Else
                        W_Language.W_MSG_Information("กรุณากรอกจำนวนสินค้า")
                        Exit Sub
                    End If


                Case "col_SkuItem"
                    ' A row without an SKU index has nothing to look up, so the click is ignored.
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value = "" Then
                        Exit Sub
                    End If
                    Dim _sqlFormula As New SQLCommands
                    ' Counts ms_sku rows for this SKU whose str10 is '2'; the index is embedded in
                    ' the SQL text with single quotes doubled.
                    _sqlFormula.SQLComand("Select count(*) as Count from ms_sku where sku_index = '" & CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value).Replace("'", "''") & "' and str10='2'")

                    ' A count of zero means this SKU does not qualify for the SKU-item popup, so
                    ' the click does nothing.
                    If _sqlFormula.DataTable.Rows(0).Item("Count").ToString = 0 Then
                        Exit Sub
                    End If

                    _sqlFormula = Nothing

                    Dim frmOrderItemSku As New frmOrderItemSku
                    frmOrderItemSku.Order_ItemIndex = grdOrderItem.Rows(e.RowIndex).Cells("col_OrderItem_Index").Value  '''' OrderItemIndex
                    frmOrderItemSku.OrderItem_RowIndex = e.RowIndex  ''''ลำดับของข้อมูลรายการสินค้าในใบงาน
                    frmOrderItemSku.Sku_index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value    ''''รหัสสินค้า
                    ' Empty volume or weight cells are sent as 0; otherwise the cell text is
                    ' passed through.
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value Is Nothing Then
                        frmOrderItemSku.Sku_Volume = 0
                    Else
                        frmOrderItemSku.Sku_Volume = grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value.ToString
                    End If
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value Is Nothing Then
                        frmOrderItemSku.Sku_Weight = 0
                    Else
                        frmOrderItemSku.Sku_Weight = grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value.ToString
                    End If

                    ' When _WithdrawStatus is set, the popup is only for viewing: save is disabled
                    ' and its grid is read-only.
                    If _WithdrawStatus = True Then

                        frmOrderItemSku.btnSave.Enabled = False
                        frmOrderItemSku.grd_OrderItemSku.ReadOnly = True

                    End If


                    ' Show opens the popup without waiting, so this handler returns while it is
                    ' still open; OrderItem_RowIndex lets it refer back to this grid row.
                    frmOrderItemSku.Show()

                Case "Col_location"
                    ' All four cells must hold values before the put-away figures can be computed;
                    ' Or evaluates every test, which is harmless here because each one is only an
                    ' Is Nothing check.
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Or _
                        grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value Is Nothing Or _
                        grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value Is Nothing Or _
                        grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value Is Nothing Then
                        Exit Sub
                    End If

                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString = "" Then Exit Sub

                    Dim strPackage_Idx As String = ""
                    Dim strSKU_Idx As String = ""
                    ' The starting values of 1.0 are always overwritten by the row quantity and
                    ' getRatio before use.
                    Dim ratio As Double = 1.0
                    Dim qty As Double = 1.0
                    Dim _ms_SKU As ms_SKU

                    strPackage_Idx = grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value.ToString
                    strSKU_Idx = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value.ToString
                    _tmpLocation_Alias = grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString
                    ' CDbl throws on quantity text that is not a number; the Catch below then
                    ' shows the message and the put-away fields keep their old values.
                    qty = CDbl(grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value.ToString)

                    _ms_SKU = New ms_SKU(ms_SKU.enuOperation_Type.Order_Customer)
                    ' The ratio converts one unit of the row's receive package for this SKU into
                    ' the quantity used for put-away.
                    ratio = _ms_SKU.getRatio(strSKU_Idx, strPackage_Idx)
                    _ms_SKU = Nothing

                    ' For example, a quantity of 5 in a package with ratio 12 gives a total of 60,
                    ' and _tmpQty_PutAway stays 5.
                    _tmpTotalQty_PutAway = qty * ratio
                    _tmpQty_PutAway = qty

                Case "col_Qty"
                    ' When received quantities are in use, clicking the quantity cell compares it
                    ' with the planned quantity and prompts for a shortage or excess reason; this
                    ' is only a message and the click goes on.
                    If _USE_RECEIVED_QTY = True Then
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value IsNot Nothing And grdOrderItem.Rows(e.RowIndex).Cells("col_Plan_Qty").Value IsNot Nothing Then

                            Dim intQty As String = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value)
                            Dim intPlanQty As String = CStr(grdOrderItem.Rows(e.RowIndex).Cells("col_Plan_Qty").Value)
                            ' Val reads the leading number of each text, so planned 10 against
                            ' received 8 gives the shortage prompt, and received 12 against
                            ' planned 10 gives the excess prompt; equal values give neither.
                            If Val(intPlanQty) > Val(intQty) Then
                                WMS_STD_Master.W_Language.W_MSG_Information("กรุณากรอกสาเหตุของการรับสินค้าขาด")
                            ElseIf Val(intQty) > Val(intPlanQty) Then
                                WMS_STD_Master.W_Language.W_MSG_Information("กรุณากรอกสาเหตุของการรับสินค้ามากเกิน")
                            End If
                        End If
                    End If

                    ' Same null guard as the location branch, so a quantity click with no location
                    ' or package still ends here after any reason prompt.
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Or _
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value Is Nothing Or _
                    grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value Is Nothing Or _
                    grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value Is Nothing Then
                        Exit Sub
                    End If

                    ' Unlike the location branch, blank quantity, SKU index or package text also
                    ' stops the calculation before CDbl and getRatio run.
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value.ToString = "" Or _
                        grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value.ToString = "" Or _
                        grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value.ToString = "" Then Exit Sub

                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString = "" Then Exit Sub

                    Dim strPackage_Idx As String = ""
                    Dim strSKU_Idx As String = ""
                    Dim ratio As Double = 1.0
                    Dim qty As Double = 1.0
                    Dim _ms_SKU As ms_SKU

                    strPackage_Idx = grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value.ToString
                    strSKU_Idx = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value.ToString
                    If Not grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Then
                        _tmpLocation_Alias = grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString
                    End If

                    ' The same conversion as the location branch follows: a quantity of 3 with a
                    ' ratio of 24 leaves 72 in _tmpTotalQty_PutAway.
                    qty = CDbl(grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value.ToString)

                    _ms_SKU = New ms_SKU(ms_SKU.enuOperation_Type.Order_Customer)
                    ratio = _ms_SKU.getRatio(strSKU_Idx, strPackage_Idx)
                    _ms_SKU = Nothing

                    ' Both put-away fields are set together here, so code reading them always sees
                    ' a matching pair from the last valid click.
                    _tmpTotalQty_PutAway = qty * ratio
                    _tmpQty_PutAway = qty

            End Select
        Catch ex As Exception
            ' Any failure in a branch, such as a bad number or a data-layer error, is shown as an
            ' error message instead of being passed on to the grid's event loop.
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
