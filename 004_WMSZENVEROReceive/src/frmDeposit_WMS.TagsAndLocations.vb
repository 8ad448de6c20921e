' Handles the receiving side of a deposit order form, where rows of grdOrderItem are turned into
' tag records and putaway location rows. SetTagItem fills one tag from the form header and one
' grid row. SaveTag and SetLocation_fromitemAll build their tags through it and write them in one
' InsertData call, following the mode in _DEFAULT_AUTO_TAG. SetLocation_fromitemAll also loads the
' order item from the database through GetOrderItem and the job order header from setObjJobOrder,
' then links each location row to its tag by a shared OrderItemLocation_Index. The button handlers
' delete or duplicate grid rows, and CheckPO_use checks each row against its purchase order before
' the data is used.
Imports WMS_SM_VR.WareHouse
Imports WMS_SM_VR
Imports GarteMex
Imports CaltaZo
Imports WMS_SM_Formula
Imports WMS_OP_Barcode
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_InventoryHandling

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form
#Region "Method"
    ''' <summary>
    ''' Writes the tags for one grid row, and the shape follows _DEFAULT_AUTO_TAG. AllGen gives a
    ''' single tag that carries the whole row quantity. GenOne gives one tag per unit, and NotGen
    ''' leaves the list empty, though it is still passed to InsertData.
    ''' </summary>
    Public Sub SaveTag(pRowIndex As Int32)


        Try
            Dim items As New List(Of tb_TAG)
            Dim poTagItem As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
            ' Two separate number generators are used: one supplies TAG_Index and the other
            ' TAG_NO, and each tag asks both for a value.
            Dim poRNAutoNumber As New Sy_AutoNumber
            Dim poRNAutoNumber_TAG As New Sy_AutoNumber

            SetTagItem(poTagItem, pRowIndex)
            Select Case _DEFAULT_AUTO_TAG
                Case enmGenTag_Type.AllGen
                    poTagItem.TAG_Index = poRNAutoNumber.getSys_Value("TAG_Index")
                    poTagItem.TAG_No = poRNAutoNumber_TAG.getSys_Value("TAG_NO")
                    items.Add(poTagItem)
                Case enmGenTag_Type.GenOne
                    ' CInt rounds the cell value to even, so a quantity of 2.5 gives 2 iterations,
                    ' and a quantity of 0 gives none.
                    For i As Int32 = 1 To CInt(grdOrderItem.Rows(pRowIndex).Cells("col_Qty").Value)
                        Dim objitemtag As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                        SetTagItem(objitemtag, pRowIndex)

                        With objitemtag
                            .TAG_Index = poRNAutoNumber.getSys_Value("TAG_Index")
                            .TAG_No = poRNAutoNumber_TAG.getSys_Value("TAG_NO")
                            .Qty_per_TAG = 1
                            ' The per-tag share divides by the full row quantity. For Qty 3 and
                            ' Weight 12, each of the three tags gets Weight_per_TAG 4, and Ref_No3
                            ' runs "1/3", "2/3", "3/3".
                            .Weight_per_TAG = .Weight / .Qty
                            .Volume_per_TAG = .Volume / .Qty
                            .Ref_No3 = i.ToString & "/" & .Qty

                        End With
                        items.Add(objitemtag)

                    Next
                Case enmGenTag_Type.NotGen
            End Select
            poRNAutoNumber = Nothing
            poRNAutoNumber_TAG = Nothing

            ' A separate empty tb_TAG acts only as the carrier of the whole collection, so every
            ' tag built above is inserted by this single InsertData call.
            Dim objTag As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
            objTag.objItemCollection = items
            objTag.InsertData()
            Return
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Fills the passed tag in place and returns the same instance. Header fields come from the
    ''' form controls and the item fields come from grid row pRowIndex. A cell holding Nothing
    ''' becomes "" for text fields and 0 for numeric ones.
    ''' </summary>
    Public Function SetTagItem(poTagItem As tb_TAG, pRowIndex As Int32) As tb_TAG
        Try
            poTagItem.Order_No = txtOrder_No.Text
            poTagItem.Order_Index = _order_index
            poTagItem.Order_Date = dtOrder.Value
            ' Order_Time, OrderItemLocation_Index, Unit_Weight and Size_Index are given fixed
            ' values here and are not read from the form.
            poTagItem.Order_Time = ""
            poTagItem.Customer_Index = _CustomerIndex
            If txtSupplier_Id.Tag IsNot Nothing Then
                ' The supplier index is kept in the text box's Tag property, not in its Text.
                poTagItem.Supplier_Index = txtSupplier_Id.Tag
            Else
                poTagItem.Supplier_Index = ""
            End If

            If grdOrderItem.Rows(pRowIndex).Cells("col_OrderItem_Index").Value IsNot Nothing Then
                poTagItem.OrderItem_Index = grdOrderItem.Rows(pRowIndex).Cells("col_OrderItem_Index").Value.ToString
            Else
                poTagItem.OrderItem_Index = ""
            End If
            poTagItem.OrderItemLocation_Index = ""
            If grdOrderItem.Rows(pRowIndex).Cells("col_SKU_Index").Value IsNot Nothing Then
                poTagItem.Sku_Index = grdOrderItem.Rows(pRowIndex).Cells("col_SKU_Index").Value.ToString
            Else
                poTagItem.Sku_Index = ""
            End If
            If grdOrderItem.Rows(pRowIndex).Cells("col_Plot").Value IsNot Nothing Then
                poTagItem.PLot = grdOrderItem.Rows(pRowIndex).Cells("col_Plot").Value
            Else
                poTagItem.PLot = ""
            End If
            If grdOrderItem.Rows(pRowIndex).Cells("cbo_ItemStatus").Value IsNot Nothing Then
                poTagItem.ItemStatus_Index = grdOrderItem.Rows(pRowIndex).Cells("cbo_ItemStatus").Value
            Else
                poTagItem.ItemStatus_Index = ""
            End If

            If grdOrderItem.Rows(pRowIndex).Cells("cbo_Receive_Package").Value IsNot Nothing Then
                poTagItem.Package_Index = grdOrderItem.Rows(pRowIndex).Cells("cbo_Receive_Package").Value
            Else
                poTagItem.Package_Index = ""
            End If
            poTagItem.Unit_Weight = 0
            poTagItem.Size_Index = CStr(-1)
            If grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value IsNot Nothing Then
                poTagItem.Pallet_No = grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value
            Else
                poTagItem.Pallet_No = ""
            End If
            ' Every tag built through this method starts in the Receive status.
            poTagItem.TAG_Status = enuTag_Status.Receive

            If grdOrderItem.Rows(pRowIndex).Cells("col_Reference").Value IsNot Nothing Then
                poTagItem.Ref_No1 = grdOrderItem.Rows(pRowIndex).Cells("col_Reference").Value
            Else
                poTagItem.Ref_No1 = ""
            End If
            If grdOrderItem.Rows(pRowIndex).Cells("col_Reference2").Value IsNot Nothing Then
                poTagItem.Ref_No2 = grdOrderItem.Rows(pRowIndex).Cells("col_Reference2").Value
            Else
                poTagItem.Ref_No2 = ""
            End If
            If grdOrderItem.Rows(pRowIndex).Cells("col_Qty").Value IsNot Nothing Then
                poTagItem.Qty = grdOrderItem.Rows(pRowIndex).Cells("col_Qty").Value
            Else
                poTagItem.Qty = 0
            End If
            If grdOrderItem.Rows(pRowIndex).Cells("col_Weight").Value IsNot Nothing Then
                poTagItem.Weight = grdOrderItem.Rows(pRowIndex).Cells("col_Weight").Value
            Else
                poTagItem.Weight = 0
            End If
            If grdOrderItem.Rows(pRowIndex).Cells("col_Volume").Value IsNot Nothing Then
                poTagItem.Volume = grdOrderItem.Rows(pRowIndex).Cells("col_Volume").Value
            Else
                poTagItem.Volume = 0
            End If
            ' By default one tag covers the whole row: its per-tag figures equal the row totals
            ' and Ref_No3 is "1/1". The GenOne branches of the callers overwrite these with unit
            ' values.
            poTagItem.Qty_per_TAG = poTagItem.Qty
            poTagItem.Weight_per_TAG = poTagItem.Weight
            poTagItem.Volume_per_TAG = poTagItem.Volume
            poTagItem.Ref_No3 = "1/1"
            Return poTagItem
        Catch ex As Exception
            Throw ex
        End Try


    End Function
    ''' <summary>
    ''' Builds the putaway location rows for one grid row and creates the matching tags. Both sides
    ''' come from the same _DEFAULT_AUTO_TAG mode. The tags are inserted first, the location rows
    ''' are then written through Insert_OrderItemLocation, and each location row and its tag share
    ''' one OrderItemLocation_Index.
    ''' </summary>
    Public Sub SetLocation_fromitemAll(pRowIndex As Int32)

        Try
            Dim objOrderItem As New tb_OrderItem
            Dim objJobOrder As New tb_JobOrder
            Dim objLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
            Dim item As New tb_OrderItemLocation
            Dim objCollection As New List(Of tb_OrderItemLocation)

            Dim pReceiveQty As Double = 0
            Dim pReceiveTotal_Qty As Double = 0
            Dim pQty As Double = 0
            Dim pTotal_Qty As Double = 0

            ' setObjJobOrder is declared without a return type, so its result is Object and has to
            ' be cast back here.
            objJobOrder = CType(setObjJobOrder(), tb_JobOrder)
            ' The order item is read from the database by the form-level OrderItem_Id, not from
            ' the grid row. Its Qty becomes the expected receive quantity for the comparison after
            ' the loop.
            objOrderItem = GetOrderItem(OrderItem_Id)

            objCollection.Clear()

            pReceiveQty = objOrderItem.Qty
            pReceiveTotal_Qty = objOrderItem.Total_Qty

            ' item holds the template for the location rows. Its SKU, lot and status fields come
            ' from the database record, while its tag, pallet and price fields come from grid row
            ' pRowIndex.
            item = New tb_OrderItemLocation
            Dim objAutoNumber As New Sy_AutoNumber
            Dim order_item As String = ""

            With item
                .Order_Index = objOrderItem.Order_Index
                .OrderItem_Index = objOrderItem.OrderItem_Index
                .Sku_Index = objOrderItem.Sku_Index
                .Package_Index = objOrderItem.Package_Index
                .Lot_No = objOrderItem.Lot_No
                .PLot = objOrderItem.Plot
                .ItemStatus_Index = objOrderItem.ItemStatus_Index
                .Serial_No = objOrderItem.Serial_No
                .Tag_No = grdOrderItem.Rows(pRowIndex).Cells("COL_Tag").Value
                ' The location index is looked up from the form-level _LocationID through a
                ' search-mode ms_Location.
                .Location_Index = objLocation.getLocation_Index(_LocationID).ToString
                .PalletType_Index = grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value
                .Pallet_Qty = CInt(grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_Qty").Value)

                ' PalletType_Index and Pallet_Qty are given again here with a Nothing check, so
                ' the values kept are these checked ones and not the direct reads above.
                If grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value IsNot Nothing Then
                    .PalletType_Index = grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value.ToString
                Else
                    .PalletType_Index = ""
                End If

                .Tag_No = grdOrderItem.Rows(pRowIndex).Cells("COL_Tag").Value
                If grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_Qty").Value IsNot Nothing Then
                    .Pallet_Qty = CInt(grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_Qty").Value)
                Else
                    .Pallet_Qty = 0
                End If
                .Qty = objOrderItem.Qty
                .Total_Qty = objOrderItem.Total_Qty
                .Weight = objOrderItem.Weight
                .Volume = objOrderItem.Volume
                .Ratio = objOrderItem.Ratio
                .MixPallet = False

                If grdOrderItem.Rows(pRowIndex).Cells("col_Item_Qty").Value IsNot Nothing Then
                    .Qty_Item = CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_Item_Qty").Value.ToString)
                Else
                    .Qty_Item = 0
                End If

                If grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice").Value IsNot Nothing Then
                    .OrderItem_Price = CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice").Value.ToString)
                Else
                    .OrderItem_Price = 0
                End If

                ' Per-package quantity and price are kept in locals, because only the per-unit
                ' rows in GenOne use them.
                Dim pQty_Item As Double = 0
                Dim pOrderItem_Price As Double = 0
                If grdOrderItem.Rows(pRowIndex).Cells("col_Qty_PerPackage").Value IsNot Nothing Then
                    pQty_Item = CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_Qty_PerPackage").Value.ToString)
                Else
                    pQty_Item = 0
                End If

                If grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice_PerPackage").Value IsNot Nothing Then
                    pOrderItem_Price = CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice_PerPackage").Value.ToString)
                Else
                    pOrderItem_Price = 0
                End If
                If grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice").Value IsNot Nothing Then
                    .OrderItem_Price = CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice").Value.ToString)
                Else
                    .OrderItem_Price = 0
                End If

                ' pQty adds up the quantity that has been assigned to locations, so it can be
                ' compared with pReceiveQty once the tag step has run.
                pQty += .Qty
                pTotal_Qty += .Total_Qty

                Dim poTagItem_Collection As New List(Of tb_TAG)
                Dim poTAG As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                Dim poRNAutoNumber_TAG As New Sy_AutoNumber

                SetTagItem(poTAG, pRowIndex)

                Select Case _DEFAULT_AUTO_TAG
                    ' In AllGen a single location row and a single tag are created. The tag's new
                    ' number is copied into the location row's Tag_No, and one
                    ' OrderItemLocation_Index value is stamped on both so they stay linked.
                    Case enmGenTag_Type.AllGen
                        poTAG.TAG_Index = objAutoNumber.getSys_Value("TAG_Index")
                        poTAG.TAG_No = poRNAutoNumber_TAG.getSys_Value("TAG_NO")
                        .Tag_No = poTAG.TAG_No
                        order_item = objAutoNumber.getSys_Value("OrderItemLocation_Index")
                        .OrderItemLocation_Index = order_item
                        objCollection.Add(item)
                        poTAG.OrderItemLocation_Index = order_item
                        poTagItem_Collection.Add(poTAG)

                    Case enmGenTag_Type.GenOne
                        ' In GenOne each unit gets its own tag and its own location row. For an
                        ' item with Ratio 12 and a quantity of 4, four rows are produced, each
                        ' with Qty 1 and Total_Qty 12.
                        For i As Int32 = 1 To CInt(grdOrderItem.Rows(pRowIndex).Cells("col_Qty").Value)
                            Dim objitemtag As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                            SetTagItem(objitemtag, pRowIndex)

                            With objitemtag
                                .TAG_Index = objAutoNumber.getSys_Value("TAG_Index")
                                .TAG_No = poRNAutoNumber_TAG.getSys_Value("TAG_NO")
                                .Qty_per_TAG = 1
                                .Weight_per_TAG = .Weight / .Qty
                                .Volume_per_TAG = .Volume / .Qty
                                .Ref_No3 = i & "/" & .Qty

                            End With

                            ' The per-unit row copies its identifying fields from the template
                            ' item, but its quantities are set to one unit's values.
                            Dim itemOrderTemp As New tb_OrderItemLocation
                            With itemOrderTemp
                                .Order_Index = item.Order_Index
                                .OrderItem_Index = item.OrderItem_Index
                                .Sku_Index = item.Sku_Index
                                .Package_Index = item.Package_Index
                                .Lot_No = item.Lot_No
                                .PLot = item.PLot
                                .ItemStatus_Index = item.ItemStatus_Index
                                .Serial_No = item.Serial_No
                                .Location_Index = item.Location_Index
                                .PalletType_Index = item.PalletType_Index
                                .Tag_No = objitemtag.TAG_No
                                .Ratio = objOrderItem.Ratio
                                If .Pallet_Qty Then
                                    .Pallet_Qty = 0
                                Else
                                    .Pallet_Qty = 0
                                End If
                                .Qty = 1
                                .Total_Qty = .Qty * item.Ratio
                                ' Weight and Volume come from the tag's Weight_per_TAG and
                                ' Volume_per_TAG, so each unit row carries one unit's share.
                                .Weight = objitemtag.Weight_per_TAG
                                .Volume = objitemtag.Volume_per_TAG

                                If CInt(item.MixPallet) Then
                                    .MixPallet = False
                                Else
                                    .MixPallet = False
                                End If
                                ' The per-package quantity and price are used only when the
                                ' template's matching value is non-zero, because a Double is
                                ' converted to True when it is non-zero. Otherwise the per-unit
                                ' row gets 0.
                                If item.Qty_Item Then
                                    .Qty_Item = pQty_Item
                                Else
                                    .Qty_Item = 0
                                End If
                                If item.OrderItem_Price Then
                                    .OrderItem_Price = (pOrderItem_Price)
                                Else
                                    .OrderItem_Price = 0
                                End If
                                ' A new OrderItemLocation_Index is taken for each unit and is also
                                ' written onto that unit's tag on the next lines, which ties each
                                ' tag to exactly one location row.
                                order_item = objAutoNumber.getSys_Value("OrderItemLocation_Index")
                                .OrderItemLocation_Index = order_item
                            End With
                            objCollection.Add(itemOrderTemp)
                            objitemtag.OrderItemLocation_Index = order_item
                            poTagItem_Collection.Add(objitemtag)

                        Next
                    ' NotGen adds nothing to objCollection, so Insert_OrderItemLocation later
                    ' receives an empty list.
                    Case enmGenTag_Type.NotGen
                End Select
                objAutoNumber = Nothing
                poRNAutoNumber_TAG = Nothing

                Dim objTempTag As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                objTempTag.objItemCollection = poTagItem_Collection
                ' NotGen skips the tag insert completely. Every other mode writes the collected
                ' tags before the quantity check below.
                Select Case _DEFAULT_AUTO_TAG
                    Case enmGenTag_Type.NotGen
                    Case Else
                        objTempTag.InsertData()
                End Select

            End With

            ' Compares the order item quantity read from the database with the quantity assigned
            ' to locations. If they differ, a warning is shown and the method returns without
            ' writing any location rows.
            If pReceiveQty <> pQty Then
                MessageBox.Show("รายการสินค้าที่เข้ากับรายการทึ่จัดเก็บไม่เท่ากัน (หน่วยสินค้ารับเข้า)", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If


            ' The location rows and the job order header are sent together in one
            ' Insert_OrderItemLocation call.
            Dim objTran As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.ADDNEW)
            objTran.Insert_OrderItemLocation(objCollection, objJobOrder)
            objTran = Nothing


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Builds a job order header from the form. _order_index is used both as the job order index
    ''' and as the order index, and the five reference text boxes are mapped to Str1 through Str5.
    ''' </summary>
    Public Function setObjJobOrder()
        Try

            Dim objJobOrder As New tb_JobOrder
            objJobOrder.JobOrder_Index = _order_index
            objJobOrder.JobOrder_Date = dtOrder.Value
            objJobOrder.JobOrder_No = txtOrder_No.Text

            objJobOrder.Order_Index = _order_index
            '*############### ข้อมูลอ้างอิง ##############

            objJobOrder.Str1 = txtRef_No1.Text
            objJobOrder.Str2 = txtRef_No2.Text
            objJobOrder.Str3 = txtRef_No3.Text
            objJobOrder.Str4 = txtRef_No4.Text
            objJobOrder.Str5 = txtRef_No5.Text

            '*########################################################

            Return objJobOrder

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Loads one order item through getProductSelection and copies only the first returned row.
    ''' When no row is found, a new, unfilled tb_OrderItem is returned.
    ''' </summary>
    Public Function GetOrderItem(ByVal pOrderItem_Index As String) As tb_OrderItem
        Dim objOrderItem As New tb_OrderItem
        Dim objTran As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)
        Dim objTable As New DataTable

        Try
            objTran.getProductSelection(pOrderItem_Index)
            objTable = objTran.DataTable
            If objTable.Rows.Count > 0 Then
                With objOrderItem
                    .Sku_Index = objTable.Rows(0)("SKU_Index").ToString
                    .OrderItem_Index = objTable.Rows(0)("OrderItem_Index").ToString
                    .Order_Index = objTable.Rows(0)("Order_Index").ToString
                    .Plot = objTable.Rows(0)("Plot").ToString
                    .Lot_No = objTable.Rows(0)("Lot_No").ToString
                    .Serial_No = objTable.Rows(0)("Serial_No").ToString
                    .ItemStatus_Index = objTable.Rows(0)("ItemStatus_Index").ToString
                    .Package_Index = objTable.Rows(0)("Package_Index").ToString
                    ' Each numeric column goes through ToString and then a conversion to Double. A
                    ' NULL database value becomes an empty string, and that conversion throws,
                    ' which is then rethrown to the caller.
                    .Qty = CType(objTable.Rows(0)("Qty").ToString, Double)
                    .Total_Qty = CType(objTable.Rows(0)("Total_Qty").ToString, Double)
                    .Ratio = CType(objTable.Rows(0)("Ratio").ToString, Double)
                    .Weight = CType(objTable.Rows(0)("Weight").ToString, Double)
                    .Volume = CType(objTable.Rows(0)("Volume").ToString, Double)
                    .Item_Qty = CType(objTable.Rows(0)("Item_Qty").ToString, Double)
                    .OrderItem_Price = CType(objTable.Rows(0)("OrderItem_Price").ToString, Double)
                End With
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objTran = Nothing
            objTable = Nothing
        End Try

        Return objOrderItem
    End Function
    ''' <summary>
    ''' Removes the current grid row. A row with an OrderItem_Index is a saved row: it is refused if
    ''' stock has already been put away, the user must confirm, and it is deleted from the database
    ''' before its asset balance is removed. A row with no index has only its asset balance removed
    ''' and then leaves the grid.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Dim objBalance As New tb_AssetLocationBalance
        If grdOrderItem.Rows.Count = 0 Then Exit Sub
        Try
            ' With late binding, a cell value of Nothing compares equal to "", so rows that were
            ' never saved, or that were cleared by RowCopyGrd, go to the unsaved path below.
            If Not (grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value = "") Then
                Dim objOrderTran As New OrderTransaction(OrderTransaction.enuOperation_Type.DELETE)
                ' isItemLocation blocks the delete while the item already has stock in storage,
                ' and it shows a warning.
                If objOrderTran.isItemLocation(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value) Then
                    MessageBox.Show("ไม่สามารถลบรายการได้ เนื่องจากสินค้ามีการจัดเก็บแล้วกรุณาตรวจสอบสินค้าในคลัง", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    objOrderTran = Nothing
                    Exit Sub
                End If
                If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    ' The asset balance and the grid row are removed only when Delete_OrderItem
                    ' reports success. If the user answers No, nothing is changed.
                    If objOrderTran.Delete_OrderItem(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value) Then

                        ' The filter is built as SQL text. Single quotes in the two cell values
                        ' are doubled, so each value stays inside its quoted literal.
                        objBalance.DeleteAsset(" WHERE OrderItem_Index = '" & Convert.ToString(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value).Replace("'", "''") & "'AND SKU_Index = '" & Convert.ToString(grdOrderItem.CurrentRow.Cells("col_SKU_Index").Value).Replace("'", "''") & "'")
                        grdOrderItem.Rows.RemoveAt(grdOrderItem.CurrentRow.Index)
                    End If
                    objOrderTran = Nothing

                End If
                Exit Sub
            End If
            objBalance.DeleteAsset(" WHERE OrderItem_Index = '" & Convert.ToString(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value).Replace("'", "''") & "'AND SKU_Index = '" & Convert.ToString(grdOrderItem.CurrentRow.Cells("col_SKU_Index").Value).Replace("'", "''") & "'")
            grdOrderItem.Rows.RemoveAt(grdOrderItem.CurrentRow.Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks each grid row against its purchase order. A row with an empty PO cell passes without
    ''' a lookup. Otherwise the PO and SKU must match a record, the quantity cell must be filled,
    ''' and the quantity must not exceed the planned quantity.
    ''' </summary>
    Public Function CheckPO_use() As Boolean
        Try
            Dim countcheckrow As Int32 = grdOrderItem.Rows.Count
            Dim check_use As Boolean = False
            Dim j As Int32 = 0
            ' The loop stops at Count - 2, so the last grid row is never checked.
            For j = 0 To countcheckrow - 2
                Dim i As Int32 = j
                check_use = False


                If (grdOrderItem.Rows(i).Cells("ColumnPO_Remain").Value = "") Then
                    check_use = True
                Else
                    Dim po As String = grdOrderItem.Rows(i).Cells("ColumnPO_Remain").Value.ToString
                    Dim skuid As String = grdOrderItem.Rows(i).Cells("col_SKU_Id").Value.ToString

                    Dim objpurchase_Order As New ml_Receive_PO()
                    objpurchase_Order.Select_OrderID(po, skuid)
                    Dim dt As DataTable = objpurchase_Order.DataTable
                    If dt.Rows.Count = 0 Then
                        MessageBox.Show(" PO ไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Exit Function returns the default Boolean, False, so each failed check
                        ' makes the result False after its warning is shown.
                        Exit Function
                    End If
                    ' The planned and received quantities are parsed as Double and stored in
                    ' Int32, which rounds them. For Plan 5 and Qty 6 the check fails, and for Plan
                    ' 5 and Qty 5 it passes.
                    Dim Plan_Qty As Int32 = CType(grdOrderItem.Rows(i).Cells("col_Plan_Qty").Value.ToString, Double)
                    If grdOrderItem.Rows(i).Cells("col_Qty").Value Is Nothing Then
                        MessageBox.Show(" จำนวนไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Function
                    End If
                    Dim Qty As Int32 = CType(grdOrderItem.Rows(i).Cells("col_Qty").Value.ToString, Double)
                    If Plan_Qty < Qty Then
                        MessageBox.Show(" จำนวนไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Function
                    End If
                End If
            Next
            ' The result is True only when the loop finishes without an early exit.
            check_use = True
            Return check_use
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub btnCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCopy.Click

        Try
            RowCopy_OrderItem(grdOrderItem)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Duplicates the current row of grd, either at the end or at InsertRowIndex, and returns 1.
    ''' Values and cell Tags are copied column by column, and OrderItem_Index is cleared, so the
    ''' copy counts as a new, unsaved row.
    ''' </summary>
    Public Function RowCopyGrd(grd As DataGridView, Optional ByVal InsertRowIndex As Integer = -1) As Integer
        Dim rw As Integer
        Dim index As Integer
        Dim cl As Integer
        Try
            rw = grd.CurrentRow.Index
            index = 0
            cl = 0
            ' Counter holds -9 while the copy runs and is set back to 0 on both the success path
            ' and the error path.
            Counter = -9
            ' A negative value, including the default -1, appends at the end; any other value
            ' goes through Rows.Insert.
            If InsertRowIndex < 0 Then
                index = grd.Rows.Add
            Else
                grd.Rows.Insert(InsertRowIndex, "")
                index = InsertRowIndex
                ' Inserting at or above the source row pushes the source down by one. For example,
                ' copying row 3 with InsertRowIndex 2 means the source is then read from row 4.
                If InsertRowIndex <= rw Then rw += 1
            End If
            Dim sku As String = grd.Rows(rw).Cells("col_SKU_Index").Value
            Dim Plan_Package As String = ""
            If grd.Rows(rw).Cells("col_Plan_Package").Tag IsNot Nothing Then
                Plan_Package = grd.Rows(rw).Cells("col_Plan_Package").Tag.ToString
            Else
                Plan_Package = ""
            End If

            ' The package lookups run on the new row before any values are copied into it. They
            ' use the source row's SKU and the planned package kept in the cell's Tag.
            getSKU_Package(sku, Plan_Package, index)
            get_Package(index, sku)
            For cl = 0 To grd.Columns.Count - 1
                grd.Rows(index).Cells(cl).Value = grd.Rows(rw).Cells(cl).Value
            Next
            For cl = 0 To grd.Columns.Count - 1
                grd.Rows(index).Cells(cl).Tag = grd.Rows(rw).Cells(cl).Tag
            Next
            grd.Rows(index).Cells("cbo_Receive_Package").Tag = grd.Rows(rw).Cells("cbo_Receive_Package").Tag
            ' A blank OrderItem_Index makes btnDelete treat the copy as unsaved, and it is not
            ' deleted from the database.
            grd.Rows(index).Cells("col_OrderItem_Index").Value = ""
            ' getgrdHandlingType runs last, after all values and Tags are on the new row.
            getgrdHandlingType(index)


            Counter = 0
            Return 1
        Catch ex As Exception
            Counter = 0
            Throw ex
        End Try
    End Function

#End Region

End Class
