' Turns rows of the order-item grid into stored location records for a receiving job order, plus
' tag records depending on the tag mode. A store-screen click first checks that rows whose located
' quantity equals their total quantity have a location, then passes each row that has a location
' to SetLocation_fromitemAll. SetLocation_fromitem does the same for the grid's current row alone
' and writes no tags. Both build the header with setObjJobOrder and the item keys with
' getProductSelection, check tag and location through ms_Location, and hand the finished list to
' JobOrderTransaction.Insert_OrderItemLocation. Every tag path starts from SetTagItem and then
' overrides numbers and per-tag values.
Imports WMS_SM_Formula
Imports GarteMex
Imports CaltaZo
Partial Public Class frmJobOrderProductList
    Inherits Form


#Region "Setpoint"

    ''' <summary>
    ''' Saves one location record for the grid's current row. A failed check shows a numbered
    ''' message and returns without saving. Only a full success shows message 1.
    ''' </summary>
    Public Sub SetLocation_fromitem()

        Try
            Dim moJobOrder As New tb_JobOrder
            Dim objtb_OrderItemLocation As New tb_OrderItemLocation
            Dim objtb_OrderItemLocation_Collection As New List(Of tb_OrderItemLocation)
            Dim moOrderDetailDA As New tb_OrderItem
            Dim mlGridCount As Double
            Dim objJobOrderTransaction As JobOrderTransaction

            ' The header is a snapshot of the form's controls, and the item keys are read fresh
            ' from the database by the row's OrderItem index. If no row matches, the keys come
            ' back blank.
            moJobOrder = setObjJobOrder()
            moOrderDetailDA = getProductSelection(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index_Top").Value)
            objtb_OrderItemLocation_Collection.Clear()

            Dim objms_Location As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            Dim mlSum As Double
            Dim mlSumTotal As Double
            Dim mltotal_Location As Double

            ' These two values are the targets that the record sums below are compared against.
            ' Val turns an empty or non-numeric cell into 0.
            mlGridCount = Val(grdOrderItem.CurrentRow.Cells("col_Qty_Top").Value)
            mltotal_Location = Val(grdOrderItem.CurrentRow.Cells("col_Total_Qty_Top").Value)
            mlSum = 0
            mlSumTotal = 0


            With grdOrderItem.CurrentRow
                ' An empty tag cell is filled with a new auto number and written back into the
                ' grid, so the record below picks it up. A tag typed by the user must not already
                ' exist.
                If .Cells("col_Tag_Top").Value Is Nothing Then
                    Dim objsy_AutoNumber As New Sy_AutoNumber
                    Dim msTag_No As String = objsy_AutoNumber.getSys_Value("Tag_Index")
                    objsy_AutoNumber = Nothing
                    .Cells("col_Tag_Top").Value = msTag_No
                Else
                    If objms_Location.isExistTag_Number(.Cells("col_Tag_Top").Value) Then
                        W_MSG_Information_ByIndex(300017)
                        Exit Sub
                    End If
                End If
                If .Cells("col_Location_Top").Value Is Nothing Then
                    W_MSG_Information_ByIndex(300018)
                    Exit Sub
                End If
                If Not objms_Location.isExistLocation_ALias(.Cells("col_Location_Top").Value) Then
                    W_MSG_Information_ByIndex(300019)
                    Exit Sub
                End If
                ' The capacity check uses the row's total quantity, not its pack quantity.
                If objms_Location.isOverFlow_Qty(.Cells("col_Location_Top").Value, Val(.Cells("col_Total_Qty_Top").Value)) Then
                    W_MSG_Information_ByIndex(300020)
                    Exit Sub
                End If

            End With

            ' Item keys come from the database record, while tag, location, pallet and quantities
            ' come from the grid. Location_Index is looked up from the alias already checked
            ' above.
            objtb_OrderItemLocation = New tb_OrderItemLocation
            With objtb_OrderItemLocation
                .OrderItem_Index = moOrderDetailDA.OrderItem_Index
                .Order_Index = moOrderDetailDA.Order_Index
                .Sku_Index = moOrderDetailDA.Sku_Index
                .Package_Index = moOrderDetailDA.Package_Index
                .Lot_No = moOrderDetailDA.Lot_No
                .PLot = moOrderDetailDA.Plot
                .ItemStatus_Index = moOrderDetailDA.ItemStatus_Index
                .Serial_No = moOrderDetailDA.Serial_No
                .Tag_No = grdOrderItem.CurrentRow.Cells("col_Tag_Top").Value
                .Location_Index = objms_Location.getLocation_Index(grdOrderItem.CurrentRow.Cells("col_Location_Top").Value)
                .PalletType_Index = grdOrderItem.CurrentRow.Cells("col_PalletType_Top").Value
                .Pallet_Qty = grdOrderItem.CurrentRow.Cells("col_PalletQty1_Top").Value

            End With

            ' These overwrite the raw pallet values assigned just above. An empty type becomes ""
            ' and an empty quantity becomes 0.
            With objtb_OrderItemLocation
                If Not grdOrderItem.CurrentRow.Cells("col_PalletType_Top").Value Is Nothing Then
                    .PalletType_Index = grdOrderItem.CurrentRow.Cells("col_PalletType_Top").Value.ToString
                Else
                    .PalletType_Index = ""
                End If


                If Not grdOrderItem.CurrentRow.Cells("col_PalletQty1_Top").Value Is Nothing Then
                    .Pallet_Qty = Val(grdOrderItem.CurrentRow.Cells("col_PalletQty1_Top").Value)
                Else
                    .Pallet_Qty = 0
                End If


                .Qty = Val(grdOrderItem.CurrentRow.Cells("col_Qty_Top").Value)
                ' Here the ratio comes from the grid itself: a total of 24 over a quantity of 2
                ' gives 12. SetLocation_fromitemAll takes it from the SKU master instead.
                .Ratio = Val(grdOrderItem.CurrentRow.Cells("col_Total_Qty_Top").Value) / Val(grdOrderItem.CurrentRow.Cells("col_Qty_Top").Value)
                .Total_Qty = Val(grdOrderItem.CurrentRow.Cells("col_Total_Qty_Top").Value)
                .Weight = Val(grdOrderItem.CurrentRow.Cells("col_Weight_Top").Value)
                .Volume = Val(grdOrderItem.CurrentRow.Cells("col_Volume_Top").Value)
                .MixPallet = grdOrderItem.CurrentRow.Cells("col_MixPallet_Top").Value
                mlSum += .Qty
                mlSumTotal += .Total_Qty
            End With


            objtb_OrderItemLocation_Collection.Add(objtb_OrderItemLocation)

            ' The quantity and total are compared with the sums over the collection before
            ' anything is written. Either mismatch stops the save with its own message.
            If mlGridCount <> mlSum Then
                W_MSG_Information_ByIndex(300021)
                Exit Sub
            End If
            If mltotal_Location <> mlSumTotal Then
                W_MSG_Information_ByIndex(300022)
                Exit Sub
            End If

            ' The whole collection goes in one call, together with the job order header.
            objJobOrderTransaction = New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.ADDNEW)
            objJobOrderTransaction.Insert_OrderItemLocation(objtb_OrderItemLocation_Collection, moJobOrder)
            objJobOrderTransaction = Nothing


            W_MSG_Information_ByIndex(1)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Saves the row at RowIndex, and may also create tags for it according to _DEFAULT_AUTO_TAG.
    ''' Unlike SetLocation_fromitem, it never generates a tag number for an empty tag cell, shows no
    ''' success message, and also stores item quantity and price. A failed check shows a message and
    ''' returns normally, so a caller looping over rows goes on to the next row.
    ''' </summary>
    Public Sub SetLocation_fromitemAll(RowIndex As String)

        Try
            Dim moJobOrder As New tb_JobOrder()
            Dim objtb_OrderItemLocation As New tb_OrderItemLocation()
            Dim objtb_OrderItemLocation_Collection As New List(Of tb_OrderItemLocation)
            Dim objsy_Auto As WMS_SM_Formula.Sy_AutoNumber
            Dim objJobOrderTransaction As JobOrderTransaction

            Dim moOrderDetailDA As New tb_OrderItem
            Dim mlGridCount As Double


            moJobOrder = setObjJobOrder()
            moOrderDetailDA = getProductSelection(grdOrderItem.Rows(RowIndex).Cells("col_OrderItem_Index_Top").Value)
            objtb_OrderItemLocation_Collection.Clear()


            Dim mlSum As Double
            Dim mlSumTotal As Double
            Dim mltotal_Location As Double

            Dim objms_Location As New ms_Location(ms_Location.enuOperation_Type.SEARCH)


            mlGridCount = Val(grdOrderItem.Rows(RowIndex).Cells("col_Qty_Top").Value)
            mltotal_Location = Val(grdOrderItem.Rows(RowIndex).Cells("col_Total_Qty_Top").Value)
            mlSum = 0
            mlSumTotal = 0


            With grdOrderItem.Rows(RowIndex)
                ' An empty tag cell becomes "" rather than a new number. In Main mode the record's
                ' tag number is replaced by a generated one later anyway.
                If .Cells("col_Tag_Top").Value Is Nothing Then
                    .Cells("col_Tag_Top").Value = ""
                Else
                    If objms_Location.isExistTag_Number(.Cells("col_Tag_Top").Value) Then
                        W_MSG_Information_ByIndex(300017)
                        Exit Sub
                    End If
                End If
                If .Cells("col_Location_Top").Value Is Nothing Then
                    W_MSG_Information_ByIndex(300018)
                    Exit Sub
                End If
                If Not objms_Location.isExistLocation_ALias(.Cells("col_Location_Top").Value) Then
                    W_MSG_Information_ByIndex(300019)
                    Exit Sub
                End If
                If objms_Location.isOverFlow_Qty(.Cells("col_Location_Top").Value, Val(.Cells("col_Total_Qty_Top").Value)) Then
                    W_MSG_Information_ByIndex(300020)
                    Exit Sub
                End If
            End With

            ' This one number source supplies TAG_Index and OrderItemLocation_Index values, while
            ' objsy_AutoTag below supplies TAG_NO values.
            objsy_Auto = New WMS_SM_Formula.Sy_AutoNumber()


            objtb_OrderItemLocation = New tb_OrderItemLocation

            Dim msOrderItem_Index As String = ""

            With objtb_OrderItemLocation
                .OrderItem_Index = moOrderDetailDA.OrderItem_Index
                .Order_Index = moOrderDetailDA.Order_Index
                .Sku_Index = moOrderDetailDA.Sku_Index
                .Package_Index = moOrderDetailDA.Package_Index
                .Lot_No = moOrderDetailDA.Lot_No
                .PLot = moOrderDetailDA.Plot
                .ItemStatus_Index = moOrderDetailDA.ItemStatus_Index
                .Serial_No = moOrderDetailDA.Serial_No
                .Tag_No = grdOrderItem.Rows(RowIndex).Cells("col_Tag_Top").Value
                .Location_Index = objms_Location.getLocation_Index(grdOrderItem.Rows(RowIndex).Cells("col_Location_Top").Value)
                .Pallet_Qty = grdOrderItem.Rows(RowIndex).Cells("col_PalletQty1_Top").Value
            End With

            With objtb_OrderItemLocation
                If Not grdOrderItem.Rows(RowIndex).Cells("col_PalletType_Top").Value Is Nothing Then
                    .PalletType_Index = grdOrderItem.Rows(RowIndex).Cells("col_PalletType_Top").Value.ToString
                Else
                    .PalletType_Index = ""
                End If


                If Not grdOrderItem.Rows(RowIndex).Cells("col_PalletQty1_Top").Value Is Nothing Then
                    .Pallet_Qty = Val(grdOrderItem.Rows(RowIndex).Cells("col_PalletQty1_Top").Value)
                Else
                    .Pallet_Qty = 0
                End If

                .Qty = grdOrderItem.Rows(RowIndex).Cells("col_Qty_Top").Value
                Dim ms_Sku As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH)
                Dim ratio As Double = 0
                ' The ratio is looked up from the SKU master for the SKU and package pair, not
                ' derived from the grid's totals.
                ratio = ms_Sku.getRatio(.Sku_Index, .Package_Index)
                .Ratio = ratio


                .Total_Qty = Val(grdOrderItem.Rows(RowIndex).Cells("col_Total_Qty_Top").Value)
                .Weight = grdOrderItem.Rows(RowIndex).Cells("col_Weight_Top").Value
                .Volume = grdOrderItem.Rows(RowIndex).Cells("col_Volume_Top").Value
                .MixPallet = grdOrderItem.Rows(RowIndex).Cells("col_MixPallet_Top").Value
                .Qty_Item = grdOrderItem.Rows(RowIndex).Cells("col_Item_Qty_Top").Value
                .OrderItem_Price = grdOrderItem.Rows(RowIndex).Cells("col_Price_Top").Value
                Dim Price_Type As Double = 0
                ' These are per-unit shares used by the Sub mode records: an item quantity of 12
                ' over a quantity of 4 gives 3 per record, and a price of 100 over 4 gives 25.
                If Not grdOrderItem.Rows(RowIndex).Cells("col_Item_Qty_Top").Value Is Nothing Then
                    Price_Type = .Qty_Item / .Qty
                Else
                    Price_Type = 0
                End If
                Dim Price As Double = 0
                If Not grdOrderItem.Rows(RowIndex).Cells("col_Price_Top").Value Is Nothing Then
                    Price = .OrderItem_Price / .Qty
                Else
                    Price = 0
                End If

                ' The row is counted once here in every mode, so the later checks compare the row
                ' against itself and not against the per-unit records.
                mlSum += .Qty
                mlSumTotal += .Total_Qty
                Dim toTagCollection As List(Of tb_TAG) = New List(Of tb_TAG)
                Dim moTAG As tb_TAG = New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                Dim objsy_AutoTag As New WMS_SM_Formula.Sy_AutoNumber
                ' SetTagItem fills the tag with the row's whole quantity, weight and volume and
                ' Ref_No3 "1/1". That is the final form of the Main tag.
                SetTagItem(moTAG, RowIndex)
                ' Main makes one tag for the whole row and replaces the grid's tag number with it.
                ' Sub makes one tag and one location record per unit. NotGen adds the row record
                ' alone, and no tags are written.
                Select Case _DEFAULT_AUTO_TAG
                    Case enmGenTag_Type.Main
                        ' The tag and the location record share one new OrderItemLocation_Index,
                        ' which links the tag to its location row.
                        moTAG.TAG_Index = objsy_Auto.getSys_Value("TAG_Index")
                        moTAG.TAG_No = objsy_AutoTag.getSys_Value("TAG_NO")
                        objtb_OrderItemLocation.Tag_No = moTAG.TAG_No
                        msOrderItem_Index = objsy_Auto.getSys_Value("OrderItemLocation_Index")
                        objtb_OrderItemLocation.OrderItemLocation_Index = msOrderItem_Index
                        objtb_OrderItemLocation_Collection.Add(objtb_OrderItemLocation)

                        moTAG.OrderItemLocation_Index = msOrderItem_Index
                        toTagCollection.Add(moTAG)

                    Case enmGenTag_Type.Sub
                        ' The loop count is the row's quantity converted to Integer. A quantity of
                        ' 0 makes no records and no tags.
                        Dim Qty As Integer = Me.grdOrderItem.Rows(RowIndex).Cells("col_Qty_Top").Value


                        For i = 1 To Qty
                            Dim moTAGSub As tb_TAG = New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                            SetTagItem(moTAGSub, RowIndex)

                            With moTAGSub
                                .TAG_Index = objsy_Auto.getSys_Value("TAG_Index")
                                .TAG_No = objsy_AutoTag.getSys_Value("TAG_NO")
                                .Qty_per_TAG = 1
                                ' Each tag still holds the row's whole weight, volume and quantity
                                ' from SetTagItem, so this spreads them evenly: a weight of 30
                                ' over a quantity of 3 gives 10 per tag.
                                .Weight_per_TAG = .Weight / .Qty
                                .Volume_per_TAG = .Volume / .Qty
                                ' This numbers the tags of a row as "1/3", "2/3", "3/3" for a
                                ' quantity of 3.
                                .Ref_No3 = (i - 1 + 1) & "/" & .Qty
                            End With
                            ' Each per-unit record copies the row record's keys, location, pallet
                            ' type and ratio. It always ends with Pallet_Qty 0 and MixPallet
                            ' False, and its tag number is the tag made in this pass. The row
                            ' record itself is not added to the collection in this mode.
                            Dim moOrderItemLocation As New tb_OrderItemLocation
                            With moOrderItemLocation
                                .Order_Index = objtb_OrderItemLocation.Order_Index
                                .OrderItem_Index = objtb_OrderItemLocation.OrderItem_Index
                                .Sku_Index = objtb_OrderItemLocation.Sku_Index
                                .Package_Index = objtb_OrderItemLocation.Package_Index
                                .Lot_No = objtb_OrderItemLocation.Lot_No
                                .PLot = objtb_OrderItemLocation.PLot
                                .ItemStatus_Index = objtb_OrderItemLocation.ItemStatus_Index
                                .Serial_No = objtb_OrderItemLocation.Serial_No
                                .Ratio = objtb_OrderItemLocation.Ratio
                                .Location_Index = objtb_OrderItemLocation.Location_Index
                                .PalletType_Index = objtb_OrderItemLocation.PalletType_Index
                                .Tag_No = moTAGSub.TAG_No

                                If .Pallet_Qty <> 0 Then
                                    .Pallet_Qty = 0
                                Else
                                    .Pallet_Qty = 0
                                End If


                                .Qty = 1
                                ' One unit times the SKU ratio: a ratio of 12 gives a total of 12
                                ' per record.
                                .Total_Qty = .Qty * objtb_OrderItemLocation.Ratio
                                .Weight = moTAGSub.Weight_per_TAG
                                .Volume = moTAGSub.Volume_per_TAG
                                If objtb_OrderItemLocation.MixPallet = True Then
                                    .MixPallet = False
                                Else
                                    .MixPallet = False
                                End If
                                ' A per-unit item quantity or price is set only when the row holds
                                ' a non-zero value. Otherwise it stays 0.
                                If objtb_OrderItemLocation.Qty_Item <> 0 Then
                                    .Qty_Item = Price_Type
                                Else
                                    .Qty_Item = 0
                                End If

                                If objtb_OrderItemLocation.OrderItem_Price <> 0 Then
                                    .OrderItem_Price = Price
                                Else
                                    .OrderItem_Price = 0
                                End If

                                ' Each unit gets its own location index, and the same value is put
                                ' on its tag, so every tag points at exactly one location record.
                                msOrderItem_Index = objsy_Auto.getSys_Value("OrderItemLocation_Index")
                                .OrderItemLocation_Index = msOrderItem_Index
                                objtb_OrderItemLocation_Collection.Add(moOrderItemLocation)

                                moTAGSub.OrderItemLocation_Index = msOrderItem_Index
                                toTagCollection.Add(moTAGSub)
                            End With

                        Next
                    Case enmGenTag_Type.NotGen
                        ' In this mode the row record is stored with no OrderItemLocation_Index
                        ' set here, and the tag list stays empty.
                        objtb_OrderItemLocation_Collection.Add(objtb_OrderItemLocation)
                End Select

                objsy_Auto = Nothing
                objsy_AutoTag = Nothing

                Dim moTagDA As tb_TAG = New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                moTagDA.objItemCollection = toTagCollection

                ' Tags are written in one batch for Main and Sub. NotGen writes none.
                Select Case _DEFAULT_AUTO_TAG
                    Case enmGenTag_Type.NotGen
                    Case Else
                        moTagDA.InsertData()
                End Select


            End With

            ' Both checks run after the tag batch has been written and before the location records
            ' are inserted.
            If mlGridCount <> mlSum Then
                W_MSG_Information_ByIndex(300021)
                Exit Sub
            End If
            If mltotal_Location <> mlSumTotal Then
                W_MSG_Information_ByIndex(300022)
                Exit Sub
            End If


            ' For Sub mode the collection holds one record per unit; for the other modes it holds
            ' the single row record.
            objJobOrderTransaction = New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.ADDNEW)
            objJobOrderTransaction.Insert_OrderItemLocation(objtb_OrderItemLocation_Collection, moJobOrder)
            objJobOrderTransaction = Nothing

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Creates and stores a single whole-row tag bound to the given location index, with fresh
    ''' TAG_Index and TAG_NO numbers. It returns whatever tb_TAG.InsertData returns.
    ''' </summary>
    Private Function SaveTag(pRowIndex As Integer, OrderItemLocation_Index As String) As String
        Try

            Dim toTagCollection As List(Of tb_TAG) = New List(Of tb_TAG)
            Dim moTAG As tb_TAG = New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
            Dim objsy_Auto As New WMS_SM_Formula.Sy_AutoNumber
            Dim objsy_AutoTag As New WMS_SM_Formula.Sy_AutoNumber
            SetTagItem(moTAG, pRowIndex)
            moTAG.TAG_Index = objsy_Auto.getSys_Value("TAG_Index")
            moTAG.TAG_No = objsy_AutoTag.getSys_Value("TAG_NO")
            moTAG.OrderItemLocation_Index = OrderItemLocation_Index
            toTagCollection.Add(moTAG)
            objsy_Auto = Nothing
            objsy_AutoTag = Nothing

            Dim moTagDA As tb_TAG = New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
            moTagDA.objItemCollection = toTagCollection

            Return moTagDA.InsertData


        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Fills the passed tag in place from the form header and the row at pRowIndex, then returns
    ''' that same object. The defaults describe one tag covering the whole row, and callers
    ''' overwrite the numbers and the location index afterward.
    ''' </summary>
    Function SetTagItem(poTagItem As tb_TAG, pRowIndex As Integer) As tb_TAG
        Try

            poTagItem.Order_No = txtReciveNo.Text
            poTagItem.Order_Index = _order_index
            poTagItem.Order_Date = txtReciveDate.Text
            poTagItem.Order_Time = ""
            ' This is cleared here, so each caller must set the location index after this call.
            poTagItem.OrderItemLocation_Index = ""
            poTagItem.Customer_Index = txtCustomer.Tag
            poTagItem.Supplier_Index = _Supplier_Index
            ' The OrderItem and SKU index cells must hold values, since ToString is called on them
            ' directly.
            poTagItem.OrderItem_Index = grdOrderItem.Rows(pRowIndex).Cells("col_OrderItem_Index_Top").Value.ToString
            poTagItem.Sku_Index = grdOrderItem.Rows(pRowIndex).Cells("col_SKU_Index_Top").Value.ToString
            poTagItem.PLot = grdOrderItem.Rows(pRowIndex).Cells("col_Plot_Top").Value
            poTagItem.ItemStatus_Index = grdOrderItem.Rows(pRowIndex).Cells("col_ItemStatus_Index_Top").Value
            poTagItem.Package_Index = grdOrderItem.Rows(pRowIndex).Cells("col_Package_Index_Top").Value
            poTagItem.Unit_Weight = 0
            ' Fixed defaults for every new tag: no unit weight, size -1 and status 1.
            poTagItem.Size_Index = -1
            poTagItem.TAG_Status = 1
            poTagItem.Qty = grdOrderItem.Rows(pRowIndex).Cells("col_Qty_Top").Value
            poTagItem.Weight = grdOrderItem.Rows(pRowIndex).Cells("col_Weight_Top").Value
            poTagItem.Volume = grdOrderItem.Rows(pRowIndex).Cells("col_Volume_Top").Value
            poTagItem.Pallet_No = grdOrderItem.Rows(pRowIndex).Cells("Col_PalletNo").Value
            poTagItem.Ref_No1 = grdOrderItem.Rows(pRowIndex).Cells("col_Reference1_Top").Value


            poTagItem.Ref_No2 = grdOrderItem.Rows(pRowIndex).Cells("col_Reference2_Top").Value
            ' Per-tag values equal the row totals here. Sub mode divides them afterward.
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
    ''' Returns the item keys of the first matching row as a new tb_OrderItem. With no rows it
    ''' returns an empty tb_OrderItem. With no As clause the return type is Object, and callers
    ''' assign it to a tb_OrderItem.
    ''' </summary>
    Public Function getProductSelection(OrderItem_Index As String)

        Dim moOrderDetailDA As New tb_OrderItem

        Dim objJobOrderTransaction As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)
        Dim mDT As New DataTable
        Try
            objJobOrderTransaction.getProductSelection(OrderItem_Index)

            mDT = objJobOrderTransaction.DataTable
            ' Every field is taken as text through ToString, so a DBNull column becomes "".
            If mDT.Rows.Count > 0 Then
                moOrderDetailDA = New tb_OrderItem
                moOrderDetailDA.Sku_Index = mDT.Rows(0)("Sku_Index").ToString
                moOrderDetailDA.OrderItem_Index = mDT.Rows(0)("OrderItem_Index").ToString
                moOrderDetailDA.Order_Index = mDT.Rows(0)("Order_Index").ToString
                moOrderDetailDA.Plot = mDT.Rows(0)("Plot").ToString
                moOrderDetailDA.Lot_No = mDT.Rows(0)("Lot_No").ToString
                moOrderDetailDA.Serial_No = mDT.Rows(0)("Serial_No").ToString
                moOrderDetailDA.ItemStatus_Index = mDT.Rows(0)("ItemStatus_Index").ToString
                moOrderDetailDA.Package_Index = mDT.Rows(0)("Package_Index").ToString

            End If
        Catch ex As Exception
            Throw ex
        Finally
            objJobOrderTransaction = Nothing
            mDT = Nothing

        End Try


        Return moOrderDetailDA
    End Function
    ''' <summary>
    ''' Builds the job order header purely from the form's controls and _order_index, with no
    ''' database access. Both save methods pass it to Insert_OrderItemLocation.
    ''' </summary>
    Public Function setObjJobOrder()
        Try
            Dim moJobOrder As New tb_JobOrder()
            moJobOrder.JobOrder_Index = lblJobOrder_Index.Text
            moJobOrder.JobOrder_Date = dtpJobOrder_Date.Value
            moJobOrder.JobOrder_No = txtJobOrder_No.Text
            moJobOrder.Order_Index = _order_index
            moJobOrder.Str1 = txtStr1.Text
            moJobOrder.Str2 = txtStr2.Text
            moJobOrder.Str3 = txtStr3.Text
            moJobOrder.Str4 = txtStr4.Text
            moJobOrder.Str5 = txtStr5.Text
            Return moJobOrder
        Catch ex As Exception
            Throw ex
        End Try

    End Function

#End Region



    ''' <summary>
    ''' The first loop checks every row before anything is saved, so a missing location stops the
    ''' whole batch with message 300003. A failure inside a single row's save throws to the Catch
    ''' below, and rows saved before it stay saved.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnStoreScreen.Click
        Try
            If grdOrderItem.RowCount = 0 Then
                Exit Sub
            End If


            Dim iCount1 As Integer = 0
            For iCount1 = 0 To grdOrderItem.Rows.Count - 1
                ' Only rows whose located quantity equals their total quantity are required to
                ' have a location. Rows whose values differ pass this check.
                If grdOrderItem.Rows(iCount1).Cells("col_Qty_Location_Top").Value <> grdOrderItem.Rows(iCount1).Cells("col_Total_Qty_Top").Value Then
                Else
                    If grdOrderItem.Rows(iCount1).Cells("col_Location_Top").Value Is Nothing Or grdOrderItem.Rows(iCount1).Cells("col_Location_Top").Value = "" Then
                        W_MSG_Information_ByIndex(300003)
                        Exit Sub
                    End If

                End If
            Next

            ' Rows with a blank location are skipped. Each other row is saved independently, and
            ' one row's message does not stop the rest.
            For iCount1 = 0 To grdOrderItem.Rows.Count - 1
                If grdOrderItem.Rows(iCount1).Cells("col_Location_Top").Value = "" Then

                Else

                    SetLocation_fromitemAll(iCount1)

                End If
            Next

            ' These reload calls run once, after all rows have been processed, with the form's
            ' order index.
            getOrderItemDetail(_order_index)
            getProductLocation_By_OrderIndex(_order_index)
            getOrderitemStoreIn()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

End Class
