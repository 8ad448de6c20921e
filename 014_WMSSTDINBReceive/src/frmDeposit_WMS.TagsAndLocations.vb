' Builds tag records and order-item-location records from one row of the deposit form's order-item
' grid, and adds helpers that load an order item and assemble a job order header. SaveTag and
' SetLocation_fromitemAll both fill a tb_TAG from the row through SetTagItem. The form-level
' _DEFAULT_AUTO_TAG mode then decides between one tag for the whole row and one tag per unit of
' col_Qty, with indexes and numbers drawn from Sy_AutoNumber. SetLocation_fromitemAll also reads
' the stored order item through GetOrderItem and gives each tag a location row that shares its
' OrderItemLocation_Index. It inserts the tags first and the location rows afterwards, together
' with the header from setObjJobOrder. Grid row events keep the running numbers current, and the
' delete button removes the current row and refreshes the totals.
Imports System.Data
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_INB_Report

Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master_Datalayer

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

#Region "-------------------- Declare Menber --------------------"
    ''' <summary>
    ''' Location code that SetLocation_fromitemAll passes to ms_Location.getLocation_Index; the
    ''' result becomes the Location_Index on every location row it builds, so it needs a value
    ''' before that method runs.
    ''' </summary>
    Private _LocationID As String

#End Region

    ''' <summary>
    ''' Holds the tag number that SetLocation_fromitemAll first copies onto the location row; in
    ''' Gen_Auto_TAG mode the generated TAG_NO replaces it.
    ''' </summary>
    Friend WithEvents COL_Tag As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Per-package item quantity that SetLocation_fromitemAll gives to each per-unit location row
    ''' as Qty_Item.
    ''' </summary>
    Friend WithEvents col_Qty_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Builds the tags for grid row pRowIndex and saves them in one InsertData call, passing the
    ''' list through objItemCollection of a fresh carrier tb_TAG. When _DEFAULT_AUTO_TAG matches
    ''' neither case, the list stays empty but InsertData still runs.
    ''' </summary>
    Public Sub SaveTag(ByVal pRowIndex As Integer)

        Dim lstTag As New List(Of tb_TAG)
        Dim TagItem As New tb_TAG(tb_TAG.enuOperation_Type.Nothing)
        Dim oTag_Index As New Sy_AutoNumber
        Dim oTag_No As New Sy_AutoNumber

        Dim i As Integer
        Dim tagItem_new As tb_TAG
        Dim objTagItem As tb_TAG

        Try

            ' TagItem is filled in every mode but is added only in Gen_Auto_TAG mode; the per-unit
            ' branch builds its own tags.
            SetTagItem(TagItem, pRowIndex)


            Select Case _DEFAULT_AUTO_TAG
                Case enmGenTag_Type.Gen_Auto_TAG
                    ' Each getSys_Value call takes the next value for the named key, so every tag
                    ' gets its own TAG_Index and TAG_No.
                    TagItem.TAG_Index = oTag_Index.getSys_Value("TAG_Index")
                    TagItem.TAG_No = oTag_No.getSys_Value("TAG_NO")
                    lstTag.Add(TagItem)
                Case enmGenTag_Type.Gen_Auto_TAG_by_Qty
                    ' The cell is converted to Integer implicitly, so an empty (Nothing) cell
                    ' gives 0 and the loop adds no tags.
                    Dim Qty As Integer = grdOrderItem.Rows(pRowIndex).Cells("col_Qty").Value
                    For i = 1 To Qty
                        tagItem_new = New tb_TAG(tb_TAG.enuOperation_Type.Nothing)
                        ' Each unit gets its own tb_TAG filled from the same row, so changing one
                        ' tag never affects another.
                        SetTagItem(tagItem_new, pRowIndex)

                        With tagItem_new
                            .TAG_Index = oTag_Index.getSys_Value("TAG_Index")
                            .TAG_No = oTag_No.getSys_Value("TAG_NO")
                            .Qty_per_TAG = 1
                            ' .Qty and .Weight come from the row through SetTagItem, so with
                            ' col_Qty 4 and col_Weight 10 each tag carries 2.5, and Ref_No3 runs
                            ' from "1/4" to "4/4".
                            .Weight_per_TAG = .Weight / .Qty
                            .Volume_per_TAG = .Volume / .Qty
                            .Ref_No3 = (i) & "/" & .Qty
                        End With
                        lstTag.Add(tagItem_new)
                    Next
            End Select


            oTag_Index = Nothing
            oTag_No = Nothing

            objTagItem = New tb_TAG(tb_TAG.enuOperation_Type.Nothing)
            objTagItem.objItemCollection = lstTag
            objTagItem.InsertData()


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Copies the form header and the cells of grid row pRowIndex into poTagItem, replacing each
    ''' empty cell with "" or 0. The same object is returned, but callers ignore the result and rely
    ''' on the changes to the object they passed in.
    ''' </summary>
    Public Function SetTagItem(ByVal poTagItem As tb_TAG, ByVal pRowIndex As Integer) As tb_TAG
        Try

            With poTagItem
                .Order_No = Me.txtOrder_No.Text
                .Order_Index = _order_index
                .Order_Date = Me.dtOrder.Value
                .Order_Time = ""
                .Customer_Index = _Customer_Index

                ' The supplier index is taken from the text box's Tag, not from its text.
                If txtSupplier_Id.Tag IsNot Nothing Then
                    .Supplier_Index = txtSupplier_Id.Tag
                Else
                    .Supplier_Index = ""
                End If


                ' Each cell is checked only for Nothing before it is read, so an empty cell
                ' becomes "" or 0 rather than raising an exception.
                If grdOrderItem.Rows(pRowIndex).Cells("col_OrderItem_Index").Value IsNot Nothing Then
                    .OrderItem_Index = grdOrderItem.Rows(pRowIndex).Cells("col_OrderItem_Index").Value.ToString
                Else
                    .OrderItem_Index = ""
                End If

                .OrderItemLocation_Index = ""


                If grdOrderItem.Rows(pRowIndex).Cells("col_SKU_Index").Value IsNot Nothing Then
                    .Sku_Index = grdOrderItem.Rows(pRowIndex).Cells("col_SKU_Index").Value.ToString
                Else
                    .Sku_Index = ""
                End If


                If grdOrderItem.Rows(pRowIndex).Cells("col_Plot").Value IsNot Nothing Then
                    .PLot = grdOrderItem.Rows(pRowIndex).Cells("col_Plot").Value
                Else
                    .PLot = ""
                End If


                If grdOrderItem.Rows(pRowIndex).Cells("cbo_ItemStatus").Value IsNot Nothing Then
                    .ItemStatus_Index = grdOrderItem.Rows(pRowIndex).Cells("cbo_ItemStatus").Value
                Else
                    .ItemStatus_Index = ""
                End If


                If grdOrderItem.Rows(pRowIndex).Cells("cbo_Receive_Package").Value IsNot Nothing Then
                    .Package_Index = grdOrderItem.Rows(pRowIndex).Cells("cbo_Receive_Package").Value
                Else
                    .Package_Index = ""
                End If

                ' Unit weight, size and status are fixed values here rather than read from the
                ' grid.
                .Unit_Weight = 0
                .Size_Index = -1

                If grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value IsNot Nothing Then
                    .Pallet_No = grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value
                Else
                    .Pallet_No = ""
                End If


                .TAG_Status = 1

                If grdOrderItem.Rows(pRowIndex).Cells("col_Reference").Value IsNot Nothing Then
                    .Ref_No1 = grdOrderItem.Rows(pRowIndex).Cells("col_Reference").Value
                Else
                    .Ref_No1 = ""
                End If

                If grdOrderItem.Rows(pRowIndex).Cells("col_Reference2").Value IsNot Nothing Then
                    .Ref_No2 = grdOrderItem.Rows(pRowIndex).Cells("col_Reference2").Value
                Else
                    .Ref_No2 = ""
                End If


                If grdOrderItem.Rows(pRowIndex).Cells("col_Qty").Value IsNot Nothing Then
                    .Qty = grdOrderItem.Rows(pRowIndex).Cells("col_Qty").Value
                Else
                    .Qty = 0
                End If

                If grdOrderItem.Rows(pRowIndex).Cells("col_Weight").Value IsNot Nothing Then
                    .Weight = grdOrderItem.Rows(pRowIndex).Cells("col_Weight").Value
                Else
                    .Weight = 0
                End If

                If grdOrderItem.Rows(pRowIndex).Cells("col_Volume").Value IsNot Nothing Then
                    .Volume = grdOrderItem.Rows(pRowIndex).Cells("col_Volume").Value
                Else
                    .Volume = 0
                End If

                ' Per-tag amounts start as the whole row's totals with Ref_No3 "1/1"; the per-unit
                ' loops overwrite these afterwards.
                .Qty_per_TAG = .Qty
                .Weight_per_TAG = .Weight
                .Volume_per_TAG = .Volume
                .Ref_No3 = "1/1"
            End With


            Return poTagItem

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Saves tags and order-item-location rows for grid row pRowIndex. Identity fields and
    ''' quantities come from the order item stored under Me.OrderItem_Id; tag, pallet, item-quantity
    ''' and price values come from the grid row. A template location row is built first. In
    ''' Gen_Auto_TAG mode the template itself is saved. In Gen_Auto_TAG_by_Qty mode it is only
    ''' copied into one row per unit, and in other modes no location rows or tags are produced.
    ''' </summary>
    Public Sub SetLocation_fromitemAll(ByVal pRowIndex As Integer)

        Dim scJobOrder As New tb_JobOrder
        Dim objJobOrderTran As JobOrderTransaction

        Dim scOrderItem As New tb_OrderItem
        Dim scOrderItemLocation As New tb_OrderItemLocation
        Dim objOrderitemLocation As List(Of tb_OrderItemLocation)

        Dim dblQty, dblTotal_Qty, dblKeepQty, dblKeepTotalQty As Double
        Dim strOrderItemLocation_Index As String

        Dim oLocation As New ms_Location(ms_Location.enuOperation_Type.SelectData)

        Dim oAutoTagno As Sy_AutoNumber
        Dim objTagItem As tb_TAG
        Dim dblQty_ItemPerPack As Double
        Dim dblItemPricePerPack As Double

        Try

            dblKeepQty = 0
            dblKeepTotalQty = 0
            scJobOrder = setObjJobOrder()
            ' GetOrderItem returns an empty tb_OrderItem when the query finds no row, so the
            ' quantities below then keep their type defaults.
            scOrderItem = GetOrderItem(Me.OrderItem_Id)


            objOrderitemLocation = New List(Of tb_OrderItemLocation)
            objOrderitemLocation.Clear()

            dblQty = scOrderItem.Qty
            dblTotal_Qty = scOrderItem.Total_Qty

            scOrderItemLocation = New tb_OrderItemLocation
            oAutoTagno = New Sy_AutoNumber
            strOrderItemLocation_Index = ""

            With scOrderItemLocation
                .Order_Index = scOrderItem.Order_Index
                .OrderItem_Index = scOrderItem.OrderItem_Index
                .Sku_Index = scOrderItem.Sku_Index
                .Package_Index = scOrderItem.Package_Index
                .Lot_No = scOrderItem.Lot_No
                .PLot = scOrderItem.Plot
                .ItemStatus_Index = scOrderItem.ItemStatus_Index
                .Serial_No = scOrderItem.Serial_No
                .Tag_No = grdOrderItem.Rows(pRowIndex).Cells("COL_Tag").Value

                ' The location code is converted into the index stored on the template; the
                ' per-unit rows copy it from there.
                .Location_Index = oLocation.getLocation_Index(_LocationID).ToString

                .PalletType_Index = grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value
                .Pallet_Qty = grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_Qty").Value

                If grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value IsNot Nothing Then
                    .PalletType_Index = grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_No").Value.ToString
                Else
                    .PalletType_Index = ""
                End If


                .Tag_No = grdOrderItem.Rows(pRowIndex).Cells("COL_Tag").Value


                If grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_Qty").Value IsNot Nothing Then
                    ' The cell is parsed as a Double and then rounded to an Integer, so "2.5"
                    ' becomes 2 under VB's round-half-to-even rule.
                    .Pallet_Qty = CInt(CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_Pallet_Qty").Value))
                Else
                    .Pallet_Qty = 0
                End If


                ' Quantities, weight, volume and ratio come from the stored order item, not from
                ' the grid cells.
                .Qty = scOrderItem.Qty
                .Total_Qty = scOrderItem.Total_Qty
                .Weight = scOrderItem.Weight
                .Volume = scOrderItem.Volume
                .Ratio = scOrderItem.Ratio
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


                ' The per-package quantity and price stay in local variables; only the per-unit
                ' rows use them.
                dblQty_ItemPerPack = 0
                If grdOrderItem.Rows(pRowIndex).Cells("col_Qty_PerPackage").Value IsNot Nothing Then
                    dblQty_ItemPerPack = CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_Qty_PerPackage").Value.ToString)
                Else
                    dblQty_ItemPerPack = 0
                End If

                dblItemPricePerPack = 0
                If grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice_PerPackage").Value IsNot Nothing Then
                    dblItemPricePerPack = CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice_PerPackage").Value.ToString)
                Else
                    dblItemPricePerPack = 0
                End If


                If grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice").Value IsNot Nothing Then
                    .OrderItem_Price = CDbl(grdOrderItem.Rows(pRowIndex).Cells("col_ItemPrice").Value.ToString)
                Else
                    .OrderItem_Price = 0
                End If


                ' Running totals that the quantity check after the With block compares with the
                ' stored order item.
                dblKeepQty += .Qty
                dblKeepTotalQty += .Total_Qty

                Dim lstTagitem As New List(Of tb_TAG)
                Dim TagItem As New tb_TAG(tb_TAG.enuOperation_Type.Nothing)
                Dim oTag_No As New Sy_AutoNumber

                ' Fills the single tag used in Gen_Auto_TAG mode from the grid row.
                SetTagItem(TagItem, pRowIndex)


                Select Case _DEFAULT_AUTO_TAG
                    Case enmGenTag_Type.Gen_Auto_TAG
                        ' oAutoTagno supplies both TAG_Index and OrderItemLocation_Index, while
                        ' oTag_No supplies TAG_NO.
                        TagItem.TAG_Index = oAutoTagno.getSys_Value("TAG_Index")
                        TagItem.TAG_No = oTag_No.getSys_Value("TAG_NO")

                        ' The generated tag number replaces the tag number copied from COL_Tag, so
                        ' the location row and the tag carry the same number.
                        .Tag_No = TagItem.TAG_No

                        ' The same new index is written to the location row and to the tag, which
                        ' links the two records.
                        strOrderItemLocation_Index = oAutoTagno.getSys_Value("OrderItemLocation_Index")
                        .OrderItemLocation_Index = strOrderItemLocation_Index
                        objOrderitemLocation.Add(scOrderItemLocation)

                        TagItem.OrderItemLocation_Index = strOrderItemLocation_Index
                        lstTagitem.Add(TagItem)

                    Case enmGenTag_Type.Gen_Auto_TAG_by_Qty
                        ' One tag and one location row are made for each unit; an empty cell
                        ' converts to 0, which produces neither.
                        Dim Qty As Integer = grdOrderItem.Rows(pRowIndex).Cells("col_Qty").Value
                        Dim i As Integer

                        For i = 1 To Qty
                            Dim tagItem_new As New tb_TAG(tb_TAG.enuOperation_Type.Nothing)
                            SetTagItem(tagItem_new, pRowIndex)

                            With tagItem_new
                                .TAG_Index = oAutoTagno.getSys_Value("TAG_Index")
                                .TAG_No = oTag_No.getSys_Value("TAG_NO")
                                .Qty_per_TAG = 1
                                .Weight_per_TAG = .Weight / .Qty
                                .Volume_per_TAG = .Volume / .Qty
                                .Ref_No3 = (i) & "/" & .Qty
                            End With
                            ' Copies the template's identity and location fields into a separate
                            ' row for this unit, with quantities scaled to a single unit.
                            Dim scOrderItemPerTag As New tb_OrderItemLocation

                            With scOrderItemPerTag
                                .Order_Index = scOrderItemLocation.Order_Index
                                .OrderItem_Index = scOrderItemLocation.OrderItem_Index
                                .Sku_Index = scOrderItemLocation.Sku_Index
                                .Package_Index = scOrderItemLocation.Package_Index
                                .Lot_No = scOrderItemLocation.Lot_No
                                .PLot = scOrderItemLocation.PLot
                                .ItemStatus_Index = scOrderItemLocation.ItemStatus_Index
                                .Serial_No = scOrderItemLocation.Serial_No
                                .Location_Index = scOrderItemLocation.Location_Index
                                .PalletType_Index = scOrderItemLocation.PalletType_Index
                                .Tag_No = tagItem_new.TAG_No
                                .Ratio = scOrderItem.Ratio

                                If .Pallet_Qty <> Nothing Then
                                    .Pallet_Qty = 0
                                Else
                                    .Pallet_Qty = 0
                                End If

                                .Qty = 1
                                ' Each unit row holds Qty 1 and Total_Qty equal to the ratio; for
                                ' example, ratio 12 and col_Qty 3 give three rows, each with
                                ' Total_Qty 12.
                                .Total_Qty = .Qty * scOrderItemLocation.Ratio
                                .Weight = tagItem_new.Weight_per_TAG
                                .Volume = tagItem_new.Volume_per_TAG

                                If scOrderItemLocation.MixPallet <> Nothing Then
                                    .MixPallet = False
                                Else
                                    .MixPallet = False
                                End If

                                ' A Double compared with Nothing is compared with 0, so the
                                ' per-package value is used only when the template's value is
                                ' nonzero; with Qty_Item 0 the row gets 0 even if
                                ' col_Qty_PerPackage holds 5.
                                If scOrderItemLocation.Qty_Item <> Nothing Then
                                    .Qty_Item = dblQty_ItemPerPack
                                Else
                                    .Qty_Item = 0
                                End If

                                If scOrderItemLocation.OrderItem_Price <> Nothing Then
                                    .OrderItem_Price = dblItemPricePerPack
                                Else
                                    .OrderItem_Price = 0
                                End If

                            End With

                            ' Each unit row gets a fresh OrderItemLocation_Index, which is then
                            ' copied onto its tag.
                            strOrderItemLocation_Index = oAutoTagno.getSys_Value("OrderItemLocation_Index")

                            scOrderItemPerTag.OrderItemLocation_Index = strOrderItemLocation_Index
                            objOrderitemLocation.Add(scOrderItemPerTag)


                            tagItem_new.OrderItemLocation_Index = strOrderItemLocation_Index
                            lstTagitem.Add(tagItem_new)

                        Next

                End Select


                oAutoTagno = Nothing
                oTag_No = Nothing


                objTagItem = New tb_TAG(tb_TAG.enuOperation_Type.Nothing)
                objTagItem.objItemCollection = lstTagitem

                ' In NotGen mode no tags are inserted; in every other mode the collected list is
                ' inserted, even when it is empty.
                Select Case _DEFAULT_AUTO_TAG
                    Case enmGenTag_Type.NotGen
                    Case Else
                        objTagItem.InsertData()
                End Select


            End With


            'Check Qty
            If dblQty <> dblKeepQty Then
                ' Shows a warning and leaves before the location rows are inserted; the tags have
                ' already been saved by this point.
                MessageBox.Show("รายการสินค้าที่เข้ากับรายการทึ่จัดเก็บไม่เท่ากัน (หน่วยสินค้ารับเข้า)", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Inserts all collected location rows together with the job order header built at the
            ' start of the method.
            objJobOrderTran = New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.Nothing)
            With objJobOrderTran
                .Insert_OrderItemLocation(objOrderitemLocation, scJobOrder)
            End With


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' No return type is declared, so this returns Object and the caller converts it to
    ''' tb_JobOrder. JobOrder_Index and Order_Index both take the form's _order_index, and Str1 to
    ''' Str5 copy the five reference text boxes.
    ''' </summary>
    Public Function setObjJobOrder()
        Try
            Dim scJobOrder As New tb_JobOrder
            scJobOrder.JobOrder_Index = _order_index
            scJobOrder.JobOrder_Date = dtOrder.Value
            scJobOrder.JobOrder_No = Me.txtOrder_No.Text
            scJobOrder.Order_Index = _order_index
            scJobOrder.Str1 = txtRef_No1.Text
            scJobOrder.Str2 = txtRef_No2.Text
            scJobOrder.Str3 = txtRef_No3.Text
            scJobOrder.Str4 = txtRef_No4.Text
            scJobOrder.Str5 = txtRef_No5.Text

            Return scJobOrder

        Catch ex As Exception
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Loads the order item through the facade and copies only the first row of the result. Numeric
    ''' fields are assigned from strings and converted implicitly. When no row comes back, an empty
    ''' tb_OrderItem is returned.
    ''' </summary>
    Public Function GetOrderItem(pOrderItem_Index As String) As tb_OrderItem
        Dim objFacade As JobOrderTransaction
        Dim scOrderItem As New tb_OrderItem
        Dim dt As New DataTable

        objFacade = New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SelectData)

        Try
            ' The query fills the facade's DataTable, which is read on the next line.
            objFacade.getProductSelection(pOrderItem_Index)

            dt = objFacade.DataTable
            If dt.Rows.Count > 0 Then
                With scOrderItem
                    .Sku_Index = dt.Rows(0).Item("SKU_Index").ToString
                    .OrderItem_Index = dt.Rows(0).Item("OrderItem_Index").ToString
                    .Order_Index = dt.Rows(0).Item("Order_Index").ToString
                    .Plot = dt.Rows(0).Item("Plot").ToString
                    .Lot_No = dt.Rows(0).Item("Lot_No").ToString
                    .Serial_No = dt.Rows(0).Item("Serial_No").ToString
                    .ItemStatus_Index = dt.Rows(0).Item("ItemStatus_Index").ToString
                    .Package_Index = dt.Rows(0).Item("Package_Index").ToString
                    .Qty = dt.Rows(0).Item("Qty").ToString
                    .Total_Qty = dt.Rows(0).Item("Total_Qty").ToString
                    .Ratio = dt.Rows(0).Item("Ratio").ToString
                    .Weight = dt.Rows(0).Item("Weight").ToString
                    .Volume = dt.Rows(0).Item("Volume").ToString
                    .Item_Qty = dt.Rows(0).Item("Item_Qty").ToString                '---------add 2009-10-30
                    .OrderItem_Price = dt.Rows(0).Item("OrderItem_Price").ToString  '---------add 2009-10-30
                End With
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Both references are cleared whether or not the query fails; the result is returned
            ' afterwards.
            objFacade = Nothing
            dt = Nothing
        End Try
        Return scOrderItem

    End Function

#Region "---------------------------- Item Control ---------------------------"

    ''' <summary>
    ''' Does nothing when the grid has one row or none. Otherwise it deletes the current row,
    ''' re-sorts the grid and recalculates the totals, and any error is shown as a message instead
    ''' of being thrown.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If Me.grdOrderItem.Rows.Count <= 1 Then Exit Sub

        Try
            DeleteOrderItem(grdOrderItem.CurrentRow.Index, True)
            AutoSort(grdOrderItem)
            Get_SumData()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Renumbers the rows after every addition so the running numbers stay in sequence.
    ''' </summary>
    Private Sub grdOrderItem_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdOrderItem.RowsAdded

        Try
            SetRunningNo(Me.grdOrderItem)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Renumbers the rows after every removal, including the removal made by the delete button.
    ''' </summary>
    Private Sub grdOrderItem_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdOrderItem.RowsRemoved

        Try
            SetRunningNo(Me.grdOrderItem)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

#End Region

End Class
