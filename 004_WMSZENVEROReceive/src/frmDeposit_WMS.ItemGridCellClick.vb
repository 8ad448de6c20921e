' Handles clicks on the receive form's order-item grid and sends each click to the action for the
' clicked column. The column is picked by the Name of the current cell's owning column, so a
' column is handled only if its Name matches one of the Case strings. Most actions read cells of
' the clicked row, open a modal popup, and write the popup's results back into that row. The two
' split actions add a row, and the location and quantity actions store put-away figures in
' form-level fields. Any exception thrown inside the dispatch is caught and shown through
' W_Language.W_MSG_Error.
Imports CaltaZo
Imports GarteMex
Imports WMS_SM_Formula

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid column whose cell opens the non-modal order-item SKU form. This happens only when the
    ''' row's SKU passes the ms_sku count check.
    ''' </summary>
    Friend WithEvents col_SkuItem As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Holds the saved order-item key of each row. When it is empty, the SKU-change logic uses the
    ''' grid row index as the key instead.
    ''' </summary>
    Friend WithEvents col_OrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Button column for serial-number entry. A cell whose Tag is the string "NULL" turns the
    ''' button off for that row.
    ''' </summary>
    Friend WithEvents btn_Serial_No As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btn_PO_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btn_Consignee_Popup As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Button column that splits a lot. The split part is appended as a new grid row.
    ''' </summary>
    Friend WithEvents btnSplit As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Button column that splits by quantity. The split part is inserted directly below the source
    ''' row and takes part of its weight and volume.
    ''' </summary>
    Friend WithEvents btnSplit_Qty As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Set along with col_Qty after serial entry. It is written through CurrentRow rather than
    ''' e.RowIndex.
    ''' </summary>
    Friend WithEvents col_Item_Qty As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Exits early for clicks on header cells, where the row or column index is -1. A cell value
    ''' read below may be Nothing; comparing it with "" through late binding treats Nothing as equal
    ''' to the empty string.
    ''' </summary>
    Private Sub grdList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellClick
        ' Created on every click but used only when a SKU is changed. It then loads the asset
        ' location balance rows of the current order item.
        Dim _tmpD_location As New tb_AssetLocationBalance
        ' A header row or column click gives an index of -1. Leaving before Rows(e.RowIndex)
        ' avoids an out-of-range index.
        Dim _Event_Row As Boolean = (e.RowIndex <= (-1))
        Dim _Event_Col As Boolean = (e.ColumnIndex <= (-1))
        If _Event_Row Then
            Exit Sub
        ElseIf _Event_Col Then
            Exit Sub
        Else
            Try

                ' Dispatches on the grid's CurrentCell, not on e.ColumnIndex. It relies on the
                ' grid making the clicked cell current before CellClick is raised.
                Select Case CType(sender, DataGridView).CurrentCell.OwningColumn.Name
                    Case "btn_PO_Popup"
                        Dim _PO_Index As String
                        Dim tmp_Sku_Index As String = ""
                        ' A PO lookup needs the row's SKU index. With no SKU, the Select is left
                        ' and nothing changes.
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value Is Nothing Then
                            Exit Select
                        Else
                            tmp_Sku_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value
                        End If
                        _PO_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_PO_Number").Value

                        ' Passes the row index along, so Setting_PoBySku can write its result back
                        ' into the same row.
                        Call Setting_PoBySku(tmp_Sku_Index, e.RowIndex, _PO_Index)
                    Case "btn_ItemDefinition"
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                            MessageBox.Show(" กรุณาระบุ SKU!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        Dim frm_Item_Define As frmDefinition_Popup = New frmDefinition_Popup
                        ' The process filter is passed as a ready-made quoted list string for the
                        ' popup to use.
                        frm_Item_Define.Proces_id = "'1','4'"
                        frm_Item_Define.ShowDialog()

                        ' The chosen index goes in the cell Tag and the description in the Value.
                        ' This happens after the dialog closes, whatever the popup holds.
                        grdOrderItem.Rows(e.RowIndex).Cells("col_ItemDefinition").Tag = frm_Item_Define.ItemDefinition_Index
                        grdOrderItem.Rows(e.RowIndex).Cells("col_ItemDefinition").Value = frm_Item_Define.ItemDefinition_Description
                        frm_Item_Define.Dispose()
                    Case "btn_Consignee_Popup"
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                            MessageBox.Show(" กรุณาระบุ SKU!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        Dim frm_Consignee As frmConsignee_Popup = New frmConsignee_Popup
                        ' The consignee list is scoped to the form's current customer.
                        frm_Consignee.Customer_Index = _CustomerIndex
                        frm_Consignee.ShowDialog()

                        ' As with item definition, Tag holds the consignee index and Value the
                        ' displayed name.
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_Consignee").Tag = frm_Consignee.Consignee_Index
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_Consignee").Value = frm_Consignee.Consignee_Name

                        frm_Consignee.Dispose()

                    Case "btn_SKU_Popup"
                        ' A Tag of "NULL" locks SKU selection for this row. Any other Tag,
                        ' including none, lets the popup open.
                        If grdOrderItem.Rows(e.RowIndex).Cells("btn_SKU_Popup").Tag <> "NULL" Then

                            ' The product popup opens in Receive mode for the current customer.
                            ' Using makes sure it is disposed on every exit path, including the
                            ' Exit Sub calls below.
                            Using frm_SKU_PopUp As frmProduct_Popup = New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.Receive, _CustomerIndex)
                                frm_SKU_PopUp.ShowDialog()

                                'Validate Empty or null object
                                If frm_SKU_PopUp.Sku_ID = "" Then
                                    ' An empty Sku_ID means no product was chosen, so the row is
                                    ' left untouched.
                                    Exit Sub
                                Else

                                    ' A row with no SKU yet simply takes the new SKU id. Extra
                                    ' checks run only when an existing SKU is being replaced.
                                    If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value IsNot Nothing Then

                                        ' Choosing the same SKU again skips the stock checks and
                                        ' only rewrites col_SKU_Id.
                                        If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value <> frm_SKU_PopUp.Sku_Index Then

                                            ' This transaction object is used only for its
                                            ' isItemLocation check.
                                            Dim _objTransaction As New OrderTransaction(OrderTransaction.enuOperation_Type.DELETE)

                                            ' Only a saved order item (non-empty key) can already
                                            ' be stored. A key that is Nothing also compares equal
                                            ' to "", so it skips this check.
                                            If Not grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value = "" Then
                                                ' If the order item already has stock placed in a
                                                ' location, the SKU change is refused. The handler
                                                ' then exits before any cell or balance row is
                                                ' touched.
                                                If _objTransaction.isItemLocation(CStr(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value)) Then

                                                    MessageBox.Show("ไม่สามารถเปลี่ยนข้อมูล SKU ได้ เนื่องจากสินค้ามีการจัดเก็บแล้วกรุณาตรวจสอบสินค้าในคลัง", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                    _objTransaction = Nothing
                                                    Exit Sub
                                                End If

                                            End If
                                            'Check Transection
                                            If grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value Is Nothing Then
                                                ' An unsaved row has no order-item key, so the grid
                                                ' row index stands in for it. For example, row 3
                                                ' gives the filter " AND OrderItem_Index = '3' AND
                                                ' Order_Index = '…'". Single quotes in the order
                                                ' index are doubled before being placed inside the
                                                ' SQL literal.
                                                _tmpD_location.GetAllAsDataTable(" AND OrderItem_Index = '" & grdOrderItem.CurrentRow.Index & "' AND Order_Index = '" & Replace(Me._order_index, "'", "''") & "'")
                                            Else
                                                ' Saved rows filter by their real order-item key,
                                                ' with single quotes doubled the same way.
                                                _tmpD_location.GetAllAsDataTable(" AND OrderItem_Index = '" & Replace(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value.ToString(), "'", "''") & "' AND Order_Index = '" & Replace(Me._order_index, "'", "''") & "'")
                                            End If

                                            ' Balance rows are rewritten only when the filter
                                            ' above found at least one. With none, only the grid
                                            ' cell changes.
                                            With _tmpD_location.GetDataTable

                                                If .Rows.Count > 0 Then
                                                    With _tmpD_location
                                                        If grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value Is Nothing Then
                                                            ' The same row-index-or-key choice as the filter
                                                            ' above is used. UpdateSKU then targets the same
                                                            ' rows that were just read.
                                                            .UpdateSKU(grdOrderItem.CurrentRow.Index, frm_SKU_PopUp.Sku_Index, Me._order_index)
                                                        Else
                                                            .UpdateSKU(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value, frm_SKU_PopUp.Sku_Index, Me._order_index)
                                                        End If

                                                    End With
                                                End If
                                            End With

                                        End If

                                        ' Only col_SKU_Id is written here. No other cell of the
                                        ' row is set by this case.
                                        grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value = frm_SKU_PopUp.Sku_ID

                                    Else
                                        ' A first SKU for the row needs no stock or balance
                                        ' checks.
                                        grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value = frm_SKU_PopUp.Sku_ID

                                    End If

                                End If
                            End Using

                        End If

                    Case "btn_Serial_No"

                        ' Serial numbers belong to a SKU, so the popup is refused until the row
                        ' has a SKU id.
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                            W_Language.W_MSG_Information("กรุณาเลือกข้อมูล SKU")
                            Exit Sub
                        End If

                        ' As with SKU selection, a Tag of "NULL" turns off serial entry for this
                        ' row.
                        If grdOrderItem.Rows(e.RowIndex).Cells("btn_Serial_No").Tag <> "NULL" Then
                            Dim _SerailP As New frmSerialNo_PopUp
                            ' The popup gets the grid row index as its key, along with the order
                            ' and order-item keys and the SKU details from the row.
                            _SerailP.intKey = e.RowIndex
                            _SerailP.Order_Index = _order_index
                            _SerailP.OrderItem_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_OrderItem_Index").Value
                            _SerailP.SKU_Id = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value
                            _SerailP.SKU_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value
                            _SerailP.SKU_Name = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Description").Value
                            _SerailP.SKU_Package = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Package").Value
                            _SerailP.ShowDialog()
                            ' The popup's intQty becomes the received quantity.
                            grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value = _SerailP.intQty
                            grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value = _SerailP.intQty
                            ' Once serials give a positive quantity, col_Qty is locked and greyed,
                            ' since it now follows the serial count. The pink SKU cell marks such
                            ' rows. A quantity of zero leaves the cell editable.
                            If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value > 0 Then
                                grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").ReadOnly = True
                                grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Style.BackColor = Color.Gainsboro
                                grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Style.BackColor = Color.Pink
                            End If
                            ' After serial entry, GetAsset reloads the order's asset data before
                            ' the popup is disposed.
                            Call GetAsset(_order_index)
                            _SerailP.Dispose()
                        End If

                    Case "btnSplit"
                        'Check if None Have No Sku_id
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                            ' Both split actions need a SKU on the source row.
                            W_Language.W_MSG_Information("กรุณาเลือกข้อมูล SKU")
                            Exit Sub
                        End If

                        '--- Open Split LOT ---
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value <> 0 Then

                            ' Splitting needs a nonzero quantity. Otherwise the user is prompted
                            ' to enter one and nothing opens.
                            Dim _frmSplit As New frmSplitLot_Popup

                            _frmSplit.SKU_Id = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value
                            _frmSplit.SKU_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value
                            _frmSplit.SKU_Name = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Description").Value
                            _frmSplit.SKU_Package = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Package").Value

                            ' The popup gets the current quantity and returns in intQty what
                            ' should stay on the source row.
                            _frmSplit.intQty = grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value

                            _frmSplit.ShowDialog()
                            ' A zero intQty after the dialog is taken as no split. The grid is
                            ' then left unchanged.
                            If _frmSplit.intQty <> 0 Then
                                ' The source row keeps the quantity the popup returns. The
                                ' split-off LOTSplit quantity goes on the new row.
                                grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value = _frmSplit.intQty

                                ''Insert GrideView LOT
                                Dim _index As Integer
                                ' The index is read before Rows.Add, and the writes below go to
                                ' it. If the grid keeps its new-row placeholder last, Add inserts
                                ' above it at this index. For example, 4 data rows plus the
                                ' placeholder give Count 5, so _index is 4 and the added row lands
                                ' at 4.
                                _index = grdOrderItem.Rows.Count - 1

                                With grdOrderItem
                                    grdOrderItem.Rows.Add()  'Add Empty rows
                                    ' The new row gets only the SKU id, quantity, plot and item
                                    ' status from the popup. Violet marks it as a split row.
                                    grdOrderItem.Rows(_index).Cells("col_SKU_Id").Value = _frmSplit.SKU_Id
                                    grdOrderItem.Rows(_index).Cells("col_SKU_Id").Style.BackColor = Color.Violet
                                    grdOrderItem.Rows(_index).Cells("col_Qty").Value = _frmSplit.LOTSplit
                                    grdOrderItem.Rows(_index).Cells("col_Plot").Value = _frmSplit.PLOT
                                    grdOrderItem.Rows(_index).Cells("cbo_ItemStatus").Value = _frmSplit.strItemStatus
                                    grdOrderItem.Update()
                                End With
                            End If
                            _frmSplit.Dispose()
                        Else
                            W_Language.W_MSG_Information("กรุณากรอกจำนวนสินค้า")
                            Exit Sub
                        End If

                    Case "btnSplit_Qty"
                        'Check if None Have No Sku_id
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing Then
                            W_Language.W_MSG_Information("กรุณาเลือกข้อมูล SKU")
                            Exit Sub
                        End If
                        '--- Open Split QTY ---
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value <> 0 Then

                            ' Quantity split also carries plot, weight and volume. The popup can
                            ' then share them out between the two rows.
                            Dim _frmSplit As New frmSplitQty_Popup

                            _frmSplit.SKU_Id = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value
                            _frmSplit.SKU_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value
                            _frmSplit.SKU_Name = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Description").Value
                            _frmSplit.SKU_Package = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Package").Value

                            ' These four values are the source row's current figures. The popup
                            ' returns the remaining amounts in the same properties.
                            _frmSplit.intQty = grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value
                            _frmSplit.strPlot = grdOrderItem.Rows(e.RowIndex).Cells("col_Plot").Value
                            _frmSplit.intWeight = grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value
                            _frmSplit.intVolume = grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value
                            _frmSplit.ShowDialog()

                            ' A zero intSplit_Qty means the user cancelled or split nothing. In
                            ' that case no row is copied.
                            If _frmSplit.intSplit_Qty <> 0 Then
                                ' RowCopyGrd places the copy directly under the source row, at
                                ' e.RowIndex + 1, where the lines below expect it.
                                Call RowCopyGrd(grdOrderItem, e.RowIndex + 1)

                                With grdOrderItem

                                    Dim _tempindex As Integer = e.RowIndex + 1
                                    ' The copied row keeps the source row's sequence value. Both
                                    ' parts then stay tied to the same order line.
                                    grdOrderItem.Rows(_tempindex).Cells("col_Seq").Value = grdOrderItem.Rows(e.RowIndex).Cells("col_Seq").Value
                                    grdOrderItem.Rows(_tempindex).Cells("col_SKU_Id").Value = _frmSplit.SKU_Id
                                    grdOrderItem.Rows(_tempindex).Cells("col_SKU_Id").Style.BackColor = Color.Violet
                                    grdOrderItem.Rows(_tempindex).Cells("col_Qty").Value = _frmSplit.intSplit_Qty
                                    grdOrderItem.Rows(_tempindex).Cells("col_Weight").Value = _frmSplit.intSplit_Weight
                                    grdOrderItem.Rows(_tempindex).Cells("col_Volume").Value = _frmSplit.intSplit_Volume
                                    grdOrderItem.Rows(_tempindex).Cells("col_Plot").Value = _frmSplit.strPlot
                                    grdOrderItem.Rows(_tempindex).Cells("cbo_ItemStatus").Value = _frmSplit.strItemStatus

                                    ' The source row is rewritten with the remaining quantity,
                                    ' weight and volume. The two rows together keep the original
                                    ' totals.
                                    grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value = _frmSplit.intQty
                                    grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value = _frmSplit.intWeight
                                    grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value = _frmSplit.intVolume

                                End With


                            End If
                            _frmSplit.Dispose()
                        Else
                            W_Language.W_MSG_Information("กรุณากรอกจำนวนสินค้า")
                            Exit Sub
                        End If
                    Case "col_SkuItem"
                        ' With no SKU index, the Select is left without opening anything. A
                        ' Nothing value also compares equal to "".
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value = "" Then
                            Exit Select
                        End If
                        Dim _sqlFormula As New SQLCommands
                        ' Counts ms_sku rows for this SKU that have str10 set to '2'. The SKU
                        ' index is quote-doubled inside the literal.
                        _sqlFormula.SQLComand("Select count(*) as Count from ms_sku where sku_index = '" & Replace(grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value.ToString(), "'", "''") & "' and str10='2'")
                        ' A count of 0 means this SKU does not use the order-item SKU form, so the
                        ' click does nothing.
                        If _sqlFormula.DataTable.Rows(0)("Count").ToString() = 0 Then
                            Exit Select
                        End If
                        _sqlFormula = Nothing
                        ' The form gets the order-item key, grid row index and SKU. It can then
                        ' tie its data to this row.
                        Dim OrderItem_Sku As New frmOrderItemSku
                        OrderItem_Sku.Order_ItemIndex = grdOrderItem.Rows(e.RowIndex).Cells("col_OrderItem_Index").Value
                        OrderItem_Sku.OrderItem_RowIndex = e.RowIndex
                        OrderItem_Sku.Sku_index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value
                        ' A missing volume or weight is passed as 0. A present one is passed as
                        ' its string form.
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value Is Nothing Then
                            OrderItem_Sku.Sku_Volume = 0
                        Else
                            OrderItem_Sku.Sku_Volume = grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value.ToString()
                        End If
                        If grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value Is Nothing Then
                            OrderItem_Sku.Sku_Weight = 0
                        Else
                            OrderItem_Sku.Sku_Weight = grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value.ToString()
                        End If
                        ' When withdrawal has started, the form opens read-only, with saving
                        ' turned off.
                        If _WithdrawStatus Then
                            OrderItem_Sku.btnSave.Enabled = False
                            OrderItem_Sku.grd_OrderItemSku.ReadOnly = True
                        End If
                        ' Show is non-modal, unlike the other popups. The handler returns at once
                        ' and does not dispose this form.
                        OrderItem_Sku.Show()

                    Case "Col_location"
                        ' Put-away figures need location, quantity, SKU and receive package. If
                        ' any is missing, the previous figures stay as they were.
                        If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Or _
                            grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value Is Nothing Or _
                            grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value Is Nothing Or _
                            grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value Is Nothing Then
                            Exit Sub
                        Else
                            '------------------------------------------------------------------
                            If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString() = "" Then
                                Exit Sub
                            End If
                            Dim tmp_Receive_Pack As String = ""
                            Dim tmp_Sku_Index As String = ""
                            Dim ratio As Double = 1
                            Dim qty As Double = 1

                            ' The SKU and receive package select the conversion ratio used below.
                            tmp_Receive_Pack = grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value.ToString()
                            tmp_Sku_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value.ToString()
                            ' The location alias is kept in a form field for use after this
                            ' handler returns.
                            _tmpLocation_Alias = grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString()
                            qty = grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value.ToString()

                            With New ms_SKU(ms_SKU.enuOperation_Type.GET)
                                ' getRatio returns the factor between the receive package and the
                                ' SKU's base unit for this SKU.
                                ratio = .getRatio(tmp_Sku_Index, tmp_Receive_Pack)
                            End With
                            ' The total put-away quantity is the entered quantity times the ratio.
                            ' For example, 5 units of a package with ratio 12 give 60.
                            ' _tmpQty_PutAway keeps the unconverted 5.
                            _tmpTotalQty_PutAway = qty * ratio
                            _tmpQty_PutAway = qty
                        End If

                    Case "col_Qty"
                        'Check Qty Put Away
                        If _USE_RECEIVED_QTY = True Then
                            ' Runs only when received-quantity tracking is on and both the
                            ' received and planned quantities exist.
                            If Not grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value Is Nothing And _
                            Not grdOrderItem.Rows(e.RowIndex).Cells("col_Plan_Qty").Value Is Nothing Then

                                Dim tmp_Qty As String = grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value
                                Dim tmp_Plan_Qty As String = grdOrderItem.Rows(e.RowIndex).Cells("col_Plan_Qty").Value

                                ' Val reads each string's leading number, and text that is not
                                ' numeric reads as 0. For example, plan 10 and received 8 asks for
                                ' a shortage reason, while received 12 asks for an over-receipt
                                ' reason. These are prompts only; the value is kept either way.
                                If Val(tmp_Plan_Qty) > Val(tmp_Qty) Then
                                    W_Language.W_MSG_Information("กรุณากรอกสาเหตุของการรับสินค้าขาด")

                                ElseIf Val(tmp_Qty) > Val(tmp_Plan_Qty) Then
                                    W_Language.W_MSG_Information("กรุณากรอกสาเหตุของการรับสินค้ามากเกิน")
                                End If

                            End If
                        End If

                        'Check Qty Put Away
                        If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Or _
                           grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value Is Nothing Or _
                           grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value Is Nothing Or _
                           grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value Is Nothing Then
                            Exit Sub
                        Else
                            ' Unlike the location case, empty quantity, SKU or package text also
                            ' stops the calculation here.
                            If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value.ToString() = "" Or _
                            grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value.ToString() = "" Or _
                            grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value.ToString() = "" Then
                                Exit Sub
                            End If

                            ' An empty location also leaves the put-away fields unchanged.
                            If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString() = "" Then
                                Exit Sub
                            End If
                            Dim tmp_Receive_Pack As String = ""
                            Dim tmp_Sku_Index As String = ""
                            Dim ratio As Double = 1
                            Dim qty As Double = 1


                            tmp_Receive_Pack = grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value.ToString()
                            tmp_Sku_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value.ToString()
                            ' The location was already checked above, so this always stores the
                            ' alias.
                            If Not grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Then
                                _tmpLocation_Alias = grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString()
                            End If
                            ' The cell value is converted to Double through its string form. Text
                            ' that is not numeric therefore throws, and the Catch below reports
                            ' it.
                            qty = grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value.ToString()

                            With New ms_SKU(ms_SKU.enuOperation_Type.GET)
                                ratio = .getRatio(tmp_Sku_Index, tmp_Receive_Pack)
                            End With
                            ' Uses the same formula as the location case, so either click leaves
                            ' both put-away fields consistent for the row.
                            _tmpTotalQty_PutAway = qty * ratio
                            _tmpQty_PutAway = qty

                        End If
                End Select
            Catch ex As Exception
                ' Errors from any case, such as failed conversions or missing columns, are shown
                ' as a message. They are not rethrown.
                W_Language.W_MSG_Error(ex.Message)
            End Try

        End If
    End Sub


End Class
