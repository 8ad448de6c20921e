' Saves a packing receive order from the header controls and the item grid, then adds a stock
' location record and a job order for each row that names a location, and moves each row's packing
' record to status 3. The form fields _order_index, _LocationID and OrderItem_Id carry state
' between steps: btnSave_Click sets them, SetLocation_fromitemAll and setObjJobOrder read them.
' The order and its items must be saved before any location work, because getProductSelection
' reads the saved item back by its index and setObjJobOrder takes the index that the save
' returned. Item rows can also be deleted from the grid, checked against their PO, or copied.
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_CONFIGURATION

Imports WMS_STD_RENLARIA_Report

Partial Public Class frmPackingToOrder
    Inherits System.Windows.Forms.Form

#Region " Public Event "

    ''' <summary>
    ''' Checks the customer and that item lines exist, then saves the order header and one item per
    ''' grid row. It then writes each row's location and job order and marks each row's packing
    ''' record with status 3; a row whose location is refused (its tag already exists) stops it there.
    ''' After a successful save, the Save, Delete and Copy buttons stay off.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Tag is an Object, and VB compares Nothing as equal to an empty string, so a Tag that was
        ' never set also stops the save here.
        If txtCustomer_Id.Tag = "" Then
            W_Language.W_MSG_Information("กรุณาเลือกลูกค้า")
            Exit Sub
        End If
        ' The grid keeps a trailing blank new row, so a count of one means there are no item
        ' lines; both loops below stop at Count - 2 for the same reason.
        If grdOrderItem.Rows.Count = 1 Then
            W_Language.W_MSG_Information("กรุณากรอกรายการสินค้า")
            Exit Sub
        End If
        Dim ObjOrder As New WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_Order
        Dim ObjOrderItem As New WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_OrderItem
        Dim ObjsSelect As WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing
        Dim colObjOrderItem As New List(Of WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_OrderItem)
        Dim objOrderItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.OrderDataLayer)
        Dim i_RowIndex As Integer
        Dim i_Delete_RowIndex As Integer
        Dim expDate As String
        Dim MfgDate As String

        Try
            ObjOrder.Order_Index = lblOrder_Index.Text
            ObjOrder.Order_Date = dtpOrder_Date.Value
            ObjOrder.Order_No = txtOrder_No.Text
            ObjOrder.Lot_No = txtLot_No.Text
            ObjOrder.Order_Date = dtpOrder_Date.Value
            ObjOrder.Order_Time = txtTime.Text
            ObjOrder.Ref_No1 = txtRef_No1.Text
            ObjOrder.Ref_No2 = txtRef_No2.Text
            ObjOrder.Ref_No3 = txtRef_No3.Text
            ObjOrder.Ref_No4 = txtRef_No4.Text
            ObjOrder.Ref_No5 = txtRef_No5.Text
            ObjOrder.DocumentType_Index = cboDocumentType.SelectedValue
            ObjOrder.Comment = txtComment.Text
            ' The contact name goes into the generic Str8 field of the header.
            ObjOrder.Str8 = cboContact_Name.Text

            'recive
            For i_RowIndex = 0 To grdOrderItem.Rows.Count - 2
                ' A fresh object for each row, so each list entry is a separate item rather than
                ' the same reference added again.
                ObjOrderItem = New ml_Packing_Receive_OrderItem
                With grdOrderItem
                    ' A blank index marks a row that has never been saved. It takes the next
                    ' number from the OrderItem_Index sequence, and that number is written back
                    ' into the grid so the location loop below can read it.
                    If .Rows(i_RowIndex).Cells("col_OrderItem_Index").Value = "" Then
                        Dim getgenID As New WMS_STD_Formula.Sy_AutoNumber

                        .Rows(i_RowIndex).Cells("col_OrderItem_Index").Value = getgenID.getSys_Value("OrderItem_Index")
                        ObjOrderItem.OrderItem_Index = .Rows(i_RowIndex).Cells("col_OrderItem_Index").Value
                        OrderItem_Id = ObjOrderItem.OrderItem_Index
                        getgenID = Nothing

                    Else
                        ' Rows that already have an index keep it, so an update rewrites the same
                        ' item records.
                        ObjOrderItem.OrderItem_Index = .Rows(i_RowIndex).Cells("col_OrderItem_Index").Value.ToString
                    End If

                    ' Each item inherits the header's order index and lot number, not values from
                    ' its own row.
                    ObjOrderItem.Order_Index = ObjOrder.Order_Index
                    ObjOrderItem.Lot_No = ObjOrder.Lot_No
                    If Not (.Rows(i_RowIndex).Cells("col_SKU_Index").Value Is Nothing) Then
                        ObjOrderItem.Sku_Index = .Rows(i_RowIndex).Cells("col_SKU_Index").Value.ToString
                    End If
                    If Not (.Rows(i_RowIndex).Cells("col_Plan_Qty").Value Is Nothing) Then
                        ObjOrderItem.Plan_Qty = Val(.Rows(i_RowIndex).Cells("col_Plan_Qty").Value.ToString)
                    End If

                    ' Str7 is cleared on every save, whatever it held before.
                    ObjOrderItem.Str7 = ""
                    If Not (.Rows(i_RowIndex).Cells("col_PO_Number").Value Is Nothing) Then
                        ObjOrderItem.PO_No = .Rows(i_RowIndex).Cells("col_PO_Number").Value.ToString
                    End If
                    'COM
                    If Not (.Rows(i_RowIndex).Cells("col_Coment").Value Is Nothing) Then
                        ObjOrderItem.Comment = .Rows(i_RowIndex).Cells("col_Coment").Value.ToString
                    End If
                    'ใบส่งของ
                    If Not (.Rows(i_RowIndex).Cells("col_Reference").Value Is Nothing) Then
                        ObjOrderItem.Str1 = .Rows(i_RowIndex).Cells("col_Reference").Value.ToString
                    End If
                    'Invoice
                    If Not (.Rows(i_RowIndex).Cells("col_Invoice").Value Is Nothing) Then
                        ObjOrderItem.Invoice_No = .Rows(i_RowIndex).Cells("col_Invoice").Value.ToString
                    End If
                    'ฃพาเลท
                    If Not (.Rows(i_RowIndex).Cells("col_Pallet_No").Value Is Nothing) Then
                        ObjOrderItem.Str5 = .Rows(i_RowIndex).Cells("col_Pallet_No").Value.ToString
                    End If
                    'LN
                    If Not (.Rows(i_RowIndex).Cells("col_Reference2").Value Is Nothing) Then
                        ObjOrderItem.Str2 = .Rows(i_RowIndex).Cells("col_Reference2").Value.ToString
                    End If

                    'PO_Item
                    If Not (.Rows(i_RowIndex).Cells("ColumnPO_Item").Value Is Nothing) Then
                        ObjOrderItem.Str10 = .Rows(i_RowIndex).Cells("ColumnPO_Item").Value.ToString
                    End If

                    'จำนวน
                    ObjOrderItem.Qty = Val(.Rows(i_RowIndex).Cells("col_Qty").Value)
                    ' Val gives 0 for a blank or non-numeric cell, so these rows are refused too.
                    ' Because the transaction runs only after this loop, aborting here saves
                    ' nothing.
                    If ObjOrderItem.Qty = 0 Then
                        MessageBox.Show("กรุณากรอกจำนวนสินค้า", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        grdOrderItem.Rows(i_RowIndex).Selected = True
                        Exit Sub
                    End If
                    'หน่วยนับ
                    If Not (.Rows(i_RowIndex).Cells("cbo_Receive_Package").Value Is Nothing) Then
                        ObjOrderItem.Package_Index = .Rows(i_RowIndex).Cells("cbo_Receive_Package").Value
                    End If
                    'อัตรา
                    Dim Objtb_item As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.OrderDataLayer)
                    ' Example: a quantity of 5 in a package whose ratio is 12 gives a Total_Qty of
                    ' 60 in the base unit.
                    ObjOrderItem.Ratio = Objtb_item.getRatio(ObjOrderItem.Sku_Index, ObjOrderItem.Package_Index)
                    Objtb_item = Nothing
                    'จำนวนหน่วยย่อย
                    ObjOrderItem.Total_Qty = ObjOrderItem.Qty * ObjOrderItem.Ratio
                    'น้ำหนัก
                    If Not (.Rows(i_RowIndex).Cells("col_Weight").Value Is Nothing) Then
                        ObjOrderItem.Weight = Val(.Rows(i_RowIndex).Cells("col_Weight").Value)
                    End If
                    'NetWeight
                    If Not (.Rows(i_RowIndex).Cells("col_Net_Weight").Value Is Nothing) Then
                        ObjOrderItem.Flo1 = Val(.Rows(i_RowIndex).Cells("col_Net_Weight").Value)
                    End If

                    '*******************Volume 20121001
                    If Not (.Rows(i_RowIndex).Cells("col_Volume").Value Is Nothing) Then
                        ObjOrderItem.Volume = Val(.Rows(i_RowIndex).Cells("col_Volume").Value)
                    End If

                    '*******************
                    'ฃพาเลท
                    If Not (.Rows(i_RowIndex).Cells("col_Pallet_No").Tag Is Nothing) Then
                        ' The pallet cell holds two things: the pallet number in its Value (stored
                        ' as Str5 above) and the pallet type index in its Tag.
                        ObjOrderItem.PalletType_Index = .Rows(i_RowIndex).Cells("col_Pallet_No").Tag.ToString
                    End If
                    'จำนวน Pallet
                    If Not (.Rows(i_RowIndex).Cells("col_Pallet_Qty").Value Is Nothing) Then
                        ObjOrderItem.Pallet_Qty = Val(.Rows(i_RowIndex).Cells("col_Pallet_Qty").Value)
                    End If
                    'Lot_Plot
                    If Not (.Rows(i_RowIndex).Cells("col_Plot").Value Is Nothing) Then
                        ObjOrderItem.Plot = .Rows(i_RowIndex).Cells("col_Plot").Value
                    End If

                    If grdOrderItem.Rows(i_RowIndex).Cells("Col_location").Value Is Nothing Then
                    Else
                        ' This value is only provisional; the location loop after the save sets
                        ' _LocationID again from each row.
                        _LocationID = .Rows(i_RowIndex).Cells("Col_location").Value
                    End If


                    Dim objsku As New ms_SKU(ms_SKU.enuOperation_Type.OrderDataLayer)
                    ' An SKU flagged by isPlot_Value needs a production lot on every line. A blank
                    ' lot aborts the save before anything is written and selects the row.
                    If objsku.isPlot_Value(ObjOrderItem.Sku_Index) = True Then
                        If Trim(ObjOrderItem.Plot).ToString = "" Then
                            MessageBox.Show("กรุณากรอก Lot ผลิตด้วย", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            grdOrderItem.Rows(i_RowIndex).Selected = True
                            Exit Sub
                        End If
                    End If
                    'ItemStatus
                    ObjOrderItem.ItemStatus_Index = .Rows(i_RowIndex).Cells("col_ItemStatus").Tag


                    'Serial_No
                    If Not (.Rows(i_RowIndex).Cells("col_Serial_No").Value Is Nothing) Then
                        ObjOrderItem.Serial_No = .Rows(i_RowIndex).Cells("col_Serial_No").Value
                    End If

                    'ผลิต/หมดอายุ
                    CalcualateDate_In_Gridview(i_RowIndex)
                    'ผลิต/หมดอายุ

                    MfgDate = .Rows(i_RowIndex).Cells("chk_Mfg_Date").Value.ToString
                    ' Convert.ToBoolean accepts only "True" or "False" text. Convert.ToDateTime
                    ' below parses with the current culture, and a blank date cell throws, so the
                    ' Catch reports it and nothing is saved.
                    ObjOrderItem.IsMfg_Date = System.Convert.ToBoolean(MfgDate)

                    expDate = .Rows(i_RowIndex).Cells("chkExp_Date").Value.ToString
                    ObjOrderItem.IsExp_Date = System.Convert.ToBoolean(expDate)

                    MfgDate = .Rows(i_RowIndex).Cells("Col_Mfg_Date").Value.ToString

                    ObjOrderItem.Mfg_Date = System.Convert.ToDateTime(MfgDate)

                    expDate = .Rows(i_RowIndex).Cells("col_Exp_Date").Value.ToString

                    ObjOrderItem.Exp_date = System.Convert.ToDateTime(expDate)

                    'Update 
                    ObjOrderItem.IsMfg_Date = True
                    ObjOrderItem.IsExp_Date = True

                    ' An unset Tag also compares equal to "" here, so it gives an empty definition
                    ' index.
                    If .Rows(i_RowIndex).Cells("col_ItemDefinition").Tag = "" Then
                        ObjOrderItem.ItemDefinition_Index = ""
                    Else
                        ObjOrderItem.ItemDefinition_Index = .Rows(i_RowIndex).Cells("col_ItemDefinition").Tag.ToString
                    End If

                End With
                colObjOrderItem.Add(ObjOrderItem)

            Next

            '-----------------------------------------
            'Select case Page_Status
            Select Case objStatus
                ' objStatus picks the operation: 0 adds a new order and 1 updates an existing one.
                ' Any other value saves nothing, yet the loop below still runs using the existing
                ' _order_index.
                Case 0
                    Dim ObjOrderTrans As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.OrderAdd, ObjOrder, colObjOrderItem)
                    ' SaveData returns the order index. setObjJobOrder and the job order save
                    ' below both depend on it.
                    _order_index = ObjOrderTrans.SaveData()

                    ObjOrderTrans = Nothing
                Case 1
                    Dim ObjOrderTrans As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.UpdateOrder, ObjOrder, colObjOrderItem)
                    _order_index = ObjOrderTrans.SaveData()

                    ObjOrderTrans = Nothing

            End Select

            ' This loop runs only after the save, because SetLocation_fromitemAll reloads each
            ' item from the database by its index.
            Dim obj_Packing As New PackingTransaction
            '*****Insert Location All item 
            For i_Delete_RowIndex = 0 To grdOrderItem.Rows.Count - 2
                ' A row with no location skips the location and job order steps, but its packing
                ' record still gets status 3 below.
                _LocationID = grdOrderItem.Rows(i_Delete_RowIndex).Cells("Col_location").Value
                If Not _LocationID Is Nothing Then
                    ' Points OrderItem_Id at this row's item so that SetLocation_fromitemAll loads
                    ' the right record.
                    OrderItem_Id = grdOrderItem.Rows(i_Delete_RowIndex).Cells("col_OrderItem_Index").Value.ToString
                    ' Leaving here keeps everything already written: the order, its items, and the
                    ' locations and statuses of earlier rows. The buttons stay enabled and no
                    ' success message is shown.
                    If Not SetLocation_fromitemAll(i_Delete_RowIndex) Then Exit Sub
                    Dim objJobOrderTrans As New ml_Packing_Receive_JobOrderTransaction(ml_Packing_Receive_JobOrderTransaction.enuOperation_Type.JobOrder_Add)
                    ' One job order save runs for each row that has a location, all keyed by the
                    ' same _order_index.
                    Call objJobOrderTrans.SaveData(_order_index) 'locationAll
                End If

                ObjsSelect = New tb_Packing
                ObjsSelect.Packing_Index = grdOrderItem.Rows(i_Delete_RowIndex).Cells("col_Packing_Index").Value.ToString
                ' Every grid row's packing record gets status 3, whether or not it had a location.
                obj_Packing.UpdateStatus(ObjsSelect, 3)

            Next

            ' The label changes only when SaveData returned a non-empty index.
            If Not _order_index = "" Then
                lblOrder_Index.Text = _order_index
            End If

            ' After a successful save, the Save, Delete and Copy buttons are switched off.
            btnSave.Enabled = False
            btnDelete.Enabled = False
            btnCopy.Enabled = False
            W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            ' Any error inside the Try, including a failed conversion or a data layer exception,
            ' ends here with its message shown. The Finally also runs on each early Exit Sub
            ' above.
            ObjOrder.Dispose()
            ObjOrderItem.Dispose()
            colObjOrderItem = Nothing
            W_Language.W_MSG_Error(ex.Message.ToString)
        Finally
            ObjOrder.Dispose()
            ObjOrderItem.Dispose()
            colObjOrderItem = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds a single location record that puts the row's whole quantity in one location. RowIndex
    ''' is a String and is converted to the row number when used to index Rows. False when the row
    ''' stops before the insert.
    ''' </summary>
    Function SetLocation_fromitemAll(ByVal RowIndex As String) As Boolean

        Dim ObjOrderItemLocation As New ml_Packing_Receive_OrderItemLocation
        Dim ObjOrderItem As New ml_Packing_Receive_OrderItem
        Dim colObjOrderItemLocation As New List(Of WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_OrderItemLocation)
        Dim objsJobOrder As New ml_Packing_Receive_JobOrder

        '--------------------------------------------------
        objsJobOrder = setObjJobOrder()
        ' Loads the saved item named by OrderItem_Id. If no row is found, a blank item comes back,
        ' and the location fields copied from it stay empty.
        ObjOrderItem = getProductSelection(OrderItem_Id)
        '--------------------------------------------------
        colObjOrderItemLocation.Clear()
        Dim objLocation As WMS_STD_Master_Datalayer.ms_Location
        objLocation = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.OrderDataLayer)

        Dim sum_Qty As Double = Val(grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value)
        ' QtyCriterion holds the row quantity that the one location record must account for in
        ' full. sum_Qty is set here but not read anywhere below.
        Dim QtyCriterion As Double = Val(grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value)
        Dim sum_Qty_total As Double = 0
        Dim sum_Qty_tot As Double = 0

        With grdOrderItem.Rows(RowIndex)
            ' An empty tag cell gets the next Tag_Index number, written back to the grid. A tag
            ' typed by the user must not already exist: if isExistTag_Number finds it, the
            ' function returns False before anything is inserted.
            If .Cells("COL_Tag").Value Is Nothing Then
                Dim getgenID As New WMS_STD_Formula.Sy_AutoNumber
                Dim Str_Tag As String = getgenID.getSys_Value("Tag_Index")
                getgenID = Nothing
                .Cells("COL_Tag").Value = Str_Tag
            Else
                If objLocation.isExistTag_Number(.Cells("COL_Tag").Value) Then
                    MessageBox.Show("กรุณากรอก Tag No. ใหม่อีกครั้ง(Tag No ซ้ำกัน)  " & .Cells("COL_Tag").Value & "", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End If

        End With

        ObjOrderItemLocation = New ml_Packing_Receive_OrderItemLocation
        With ObjOrderItemLocation
            .OrderItem_Index = ObjOrderItem.OrderItem_Index
            .Order_Index = ObjOrderItem.Order_Index
            .Package_Index = ObjOrderItem.Package_Index
            .Lot_No = ObjOrderItem.Lot_No
            ' This lot from the database is replaced a few lines below by the grid's lot cell.
            .PLot = ObjOrderItem.Plot
            .ItemStatus_Index = ObjOrderItem.ItemStatus_Index
            .Serial_No = ObjOrderItem.Serial_No
            .Tag_No = grdOrderItem.Rows(RowIndex).Cells("COL_Tag").Value
            ' _LocationID was set by the caller from this row's location cell. Here it is turned
            ' into the location index.
            .Location_Index = objLocation.getLocation_Index(_LocationID)
            ' Both pallet fields are replaced below: the type by the pallet cell's Tag, and the
            ' quantity by a Val-converted number.
            .PalletType_Index = grdOrderItem.Rows(RowIndex).Cells("col_Pallet_No").Value
            .Pallet_Qty = grdOrderItem.Rows(RowIndex).Cells("col_Pallet_Qty").Value

            If grdOrderItem.Rows(RowIndex).Cells("col_SKU_Index").Value IsNot Nothing Then
                .Sku_Index = grdOrderItem.Rows(RowIndex).Cells("col_SKU_Index").Value.ToString
            Else
                .Sku_Index = ""
            End If

            If grdOrderItem.Rows(RowIndex).Cells("col_Plot").Value IsNot Nothing Then
                .PLot = grdOrderItem.Rows(RowIndex).Cells("col_Plot").Value.ToString
            Else
                .PLot = ""
            End If

            If grdOrderItem.Rows(RowIndex).Cells("col_Pallet_No").Tag IsNot Nothing Then
                .PalletType_Index = grdOrderItem.Rows(RowIndex).Cells("col_Pallet_No").Tag.ToString
            Else
                .PalletType_Index = ""
            End If
            If grdOrderItem.Rows(RowIndex).Cells("col_Pallet_Qty").Value IsNot Nothing Then
                .Pallet_Qty = Val(grdOrderItem.Rows(RowIndex).Cells("col_Pallet_Qty").Value)
            Else
                .Pallet_Qty = 0
            End If

            If grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value IsNot Nothing Then
                ' The cell text is converted to the numeric Qty property by VB's implicit
                ' conversion, so non-numeric text throws rather than giving 0.
                .Qty = grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value.ToString
            Else
                .Qty = 0
            End If

            If (grdOrderItem.Rows(RowIndex).Cells("col_Weight").Value IsNot Nothing) Then
                .Weight = grdOrderItem.Rows(RowIndex).Cells("col_Weight").Value.ToString
            Else
                .Weight = 0
            End If

            '*******************Volume 20121001
            If (grdOrderItem.Rows(RowIndex).Cells("col_Volume").Value IsNot Nothing) Then
                .Volume = grdOrderItem.Rows(RowIndex).Cells("col_Volume").Value.ToString
            Else
                .Volume = 0
            End If
            '*******************

            ' Total_Qty is the grid quantity multiplied by the package ratio, as on the item line.
            Dim objSkuRatio As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.OrderDataLayer)
            .Ratio = objSkuRatio.getRatio(.Sku_Index, .Package_Index)
            objSkuRatio = Nothing
            .Total_Qty = .Qty * .Ratio
            ' A single location carries the whole row, so the record is never marked as a mixed
            ' pallet.
            .MixPallet = False


            ' Only one record is ever added, so these totals equal that record's Qty and
            ' Total_Qty.
            sum_Qty_total += .Qty
            sum_Qty_tot += .Total_Qty

        End With
        colObjOrderItemLocation.Add(ObjOrderItemLocation)

        ' Example: a row quantity of 10 gives QtyCriterion 10 and a record Qty of 10, so they
        ' match. An empty quantity cell gives 0 on both sides and passes too.
        If Not QtyCriterion = sum_Qty_total Then
            MessageBox.Show("รายการสินค้าที่เข้ากับรายการทึ่จัดเก็บไม่เท่ากัน (หน่วยสินค้ารับเข้า)", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If


        Dim ObjOrderItemLocationTrans As New ml_Packing_Receive_JobOrderTransaction(ml_Packing_Receive_JobOrderTransaction.enuOperation_Type.OrderItemLocation_Add)
        ' The job order built at the start is passed together with the single-record list for
        ' insertion.
        Call ObjOrderItemLocationTrans.Insert_OrderItemLocation(colObjOrderItemLocation, objsJobOrder)
        ObjOrderItemLocationTrans = Nothing
        Return True

    End Function

    ''' <summary>
    ''' Builds a job order from the header controls. Both its own index and its order index are
    ''' _order_index, so it holds meaning only after the order has been saved. With no As clause, it
    ''' returns Object.
    ''' </summary>
    Public Function setObjJobOrder()
        Dim objsJobOrder As New ml_Packing_Receive_JobOrder
        objsJobOrder.JobOrder_Index = _order_index

        objsJobOrder.JobOrder_Date = dtpOrder_Date.Value
        objsJobOrder.JobOrder_No = txtOrder_No.Text

        '-----------------------------------------

        objsJobOrder.Order_Index = _order_index
        objsJobOrder.Str1 = txtRef_No1.Text
        objsJobOrder.Str2 = txtRef_No2.Text
        objsJobOrder.Str3 = txtRef_No3.Text
        objsJobOrder.Str4 = txtRef_No4.Text
        objsJobOrder.Str5 = txtRef_No5.Text
        '-----------------------------------------

        Return objsJobOrder

    End Function

    ''' <summary>
    ''' Reads one order item by index through the ProductSelection transaction and copies eight
    ''' fields from the first returned row. If there are no rows, it returns an empty item;
    ''' exceptions are passed to the caller.
    ''' </summary>
    Public Function getProductSelection(ByVal OrderItem_Index As String)
        Dim objs_Order_Selection_item As New ml_Packing_Receive_OrderItem
        Dim objsTrans_Selection As New WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_JobOrderTransaction(WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_JobOrderTransaction.enuOperation_Type.ProductSelection)
        Dim DT As New DataTable
        Try
            objsTrans_Selection.getProductSelection(OrderItem_Index)
            DT = objsTrans_Selection.DataTable
            If DT.Rows.Count > 0 Then
                objs_Order_Selection_item = New WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_OrderItem
                objs_Order_Selection_item.Sku_Index = DT.Rows(0).Item("SKU_Index").ToString
                objs_Order_Selection_item.OrderItem_Index = DT.Rows(0).Item("OrderItem_Index").ToString
                objs_Order_Selection_item.Order_Index = DT.Rows(0).Item("Order_Index").ToString
                objs_Order_Selection_item.Plot = DT.Rows(0).Item("Plot").ToString
                objs_Order_Selection_item.Lot_No = DT.Rows(0).Item("Lot_No").ToString
                objs_Order_Selection_item.Serial_No = DT.Rows(0).Item("Serial_No").ToString
                objs_Order_Selection_item.ItemStatus_Index = DT.Rows(0).Item("ItemStatus_Index").ToString
                objs_Order_Selection_item.Package_Index = DT.Rows(0).Item("Package_Index").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objsTrans_Selection = Nothing
            DT = Nothing
        End Try
        Return objs_Order_Selection_item
    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' Does nothing when no row is current or the current row is the grid's blank new row.
            If grdOrderItem.CurrentRow Is Nothing OrElse grdOrderItem.CurrentRow.IsNewRow Then Exit Sub
            ' A blank item index means the row was never saved, so it is only removed from the
            ' grid (else branch).
            If Not grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value = "" Then
                Dim ObjOrderTrans As New WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_OrderTransaction(WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_OrderTransaction.enuOperation_Type.isItemLocation)
                ' A saved item that already has location records cannot be deleted. For one that
                ' has none, the user must confirm first.
                If Not ObjOrderTrans.isItemLocation(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value) = True Then
                    If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If ObjOrderTrans.Delete_OrderItem(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value) Then
                            ' The grid row is removed only when the data layer reports that the
                            ' delete succeeded.
                            grdOrderItem.Rows.RemoveAt(grdOrderItem.CurrentRow.Index)
                        End If
                        ObjOrderTrans = Nothing
                    End If
                Else
                    MessageBox.Show("ไม่สามารถลบรายการได้ เนื่องจากสินค้ามีการจัดเก็บแล้วกรุณาตรวจสอบสินค้าในคลัง", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ObjOrderTrans = Nothing
                    Exit Sub
                End If

            Else
                grdOrderItem.Rows.RemoveAt(grdOrderItem.CurrentRow.Index)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Checks every item row that has a PO remain value. The PO must match the row's SKU id, and
    ''' the entered quantity must not exceed the planned quantity. A row that fails shows a message,
    ''' and Exit Function returns False, the default value. Rows with a blank PO value are not
    ''' checked.
    ''' </summary>
    Function CheckPO_use() As Boolean
        Dim kk As Integer
        Dim i_rowcount As Integer
        i_rowcount = grdOrderItem.Rows.Count
        Dim stcheckPo As Boolean = False
        For kk = 0 To i_rowcount - 2
            Dim i_rowIndex As Integer = kk
            Dim strPO As String
            stcheckPo = False

            If grdOrderItem.Rows(i_rowIndex).Cells("ColumnPO_Remain").Value = "" Then
                stcheckPo = True
            Else
                strPO = grdOrderItem.Rows(i_rowIndex).Cells("ColumnPO_Remain").Value.ToString
                Dim Str_sku_Index As String = grdOrderItem.Rows(i_rowIndex).Cells("col_SKU_Id").Value.ToString

                Dim objPO As New WMS_STD_RENLARIA_Packing_Datalayer.ml_Packing_Receive_PO
                objPO.Select_OrderID(strPO, Str_sku_Index)
                Dim DT As DataTable = objPO.DataTable
                ' No matching PO row for this PO and SKU pair fails the whole check.
                If DT.Rows.Count = 0 Then
                    MessageBox.Show(" PO ไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Function
                End If

                ' Val returns a Double, and the quantities are compared without rounding.
                Dim i_rowRqty As Double = Val(grdOrderItem.Rows(i_rowIndex).Cells("col_Plan_Qty").Value.ToString)
                If grdOrderItem.Rows(i_rowIndex).Cells("col_Qty").Value Is Nothing Then
                    MessageBox.Show(" จำนวนไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Function
                Else

                    Dim i_rowQty As Double = Val(grdOrderItem.Rows(i_rowIndex).Cells("col_Qty").Value.ToString)
                    ' Example: plan 10 with quantity 12 fails; plan 10 with quantity 10 passes.
                    If i_rowRqty < i_rowQty Then
                        MessageBox.Show(" จำนวนไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Function
                    End If
                End If
            End If

        Next
        ' Reached only when every row passed or was skipped, so only then does the function return
        ' True.
        stcheckPo = True
        CheckPO_use = stcheckPo
    End Function

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Passes the item grid to RowCopyGrd. After a successful save this button is disabled.
        RowCopyGrd(grdOrderItem)
    End Sub

#End Region

End Class
