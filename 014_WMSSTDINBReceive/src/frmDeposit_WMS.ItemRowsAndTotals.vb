' Manages the order item grid of the deposit form and the totals shown under it. Rows are copied
' or deleted here, re-sorted by their sequence column and checked against purchase order
' quantities, and Get_SumData recomputes the footer totals after the grid changes. Deleting a
' saved row first checks that no stock is stored for it, then updates the linked plan document's
' receive status and quantities through OrderTransaction. Clearing the form reloads defaults and
' either takes a new order index or reloads the saved order. Closing a new order updates the
' status of each row's linked PO, ASN or shipment document.
Imports WMS_STD_Formula
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports System.ComponentModel


Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes one grid row and reverses its effect on the linked plan document. When isRemoveRow
    ''' is False, no confirmation is asked and the grid row stays, so only the database side
    ''' changes. Errors go to the caller.
    ''' </summary>
    Private Sub DeleteOrderItem(ByVal intRow As Integer, ByVal isRemoveRow As Boolean)
        Try


            Dim objOrderTransaction As New OrderTransaction(OrderTransaction.enuOperation_Type.Delete)
            Dim objtb_OrderItem As New tb_OrderItem

            objtb_OrderItem.Plan_Process = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.Rows(intRow).Cells("col_Plan_Process").Value, GetType(Integer))
            ' Whenever the cell reads back as 0, -9 is stored in Plan_Process instead before the
            ' plan status update.
            If objtb_OrderItem.Plan_Process = 0 Then
                objtb_OrderItem.Plan_Process = -9
            End If
            objtb_OrderItem.DocumentPlan_No = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.Rows(intRow).Cells("col_DocumentPlan_No").Value, GetType(String))
            objtb_OrderItem.DocumentPlan_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.Rows(intRow).Cells("col_DocumentPlan_Index").Value, GetType(String))
            objtb_OrderItem.DocumentPlanItem_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.Rows(intRow).Cells("col_DocumentPlanItem_Index").Value, GetType(String))
            ' This status update runs before the stored-stock check and the confirmation, so it
            ' still happens if the delete is refused or cancelled below.
            objOrderTransaction.UPDATE_STATUS_PLANRECEIVE(objtb_OrderItem, Nothing)
            Dim strOrderItem_Index As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.Rows(intRow).Cells("col_OrderItem_Index").Value, GetType(String))
            ' A row without an OrderItem_Index has never been saved, so the Else branch only drops
            ' it from the grid.
            If strOrderItem_Index <> "" Then


                    Dim objOrderTransaction1 As New OrderTransaction(OrderTransaction.enuOperation_Type.Delete)
                    ' A saved item that already has stock in a location cannot be deleted; a
                    ' warning is shown and nothing else changes.
                    If objOrderTransaction1.isItemLocation(grdOrderItem.Rows(intRow).Cells("col_OrderItem_Index").Value) Then
                        MessageBox.Show("ไม่สามารถลบรายการได้ เนื่องจากสินค้ามีการจัดเก็บแล้วกรุณาตรวจสอบสินค้าในคลัง", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        objOrderTransaction1 = Nothing
                        Exit Sub

                    End If
                    If isRemoveRow Then
                        If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                    End If


                    ' The saved item is read before it is deleted, so its stored Qty, Weight,
                    ' Volume, SKU, package and Total_Qty are still available for the plan update
                    ' once the row is gone.
                    objOrderTransaction1.getOrderItemAll(grdOrderItem.Rows(intRow).Cells("col_OrderItem_Index").Value)
                    Dim dtData As DataRow = objOrderTransaction1.GetDataTable.Rows(0)
                    If objOrderTransaction1.Delete_OrderItem(grdOrderItem.Rows(intRow).Cells("col_OrderItem_Index").Value) Then
                        objtb_OrderItem.Qty = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtData("Qty"), GetType(Double))
                        objtb_OrderItem.Weight = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtData("Weight"), GetType(Double))
                        objtb_OrderItem.Volume = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtData("Volume"), GetType(Double))
                        objtb_OrderItem.Sku_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtData("Sku_Index"), GetType(String))
                        objtb_OrderItem.Package_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtData("Package_Index"), GetType(String))
                        objtb_OrderItem.Total_Qty = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtData("Total_Qty"), GetType(Double))

                        ' The plan document is adjusted with the saved quantities from the
                        ' database, not with the values currently typed in the grid.
                        objOrderTransaction.UPDATE_DELETE_PLANRECEIVE(objtb_OrderItem, Nothing)
                        If isRemoveRow Then grdOrderItem.Rows.RemoveAt(grdOrderItem.Rows(intRow).Index)

                    End If
                    objOrderTransaction1 = Nothing

            Else
                If isRemoveRow Then grdOrderItem.Rows.RemoveAt(grdOrderItem.Rows(intRow).Index)

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the grid ascending by col_Seq. CommitEdit first pushes any value still being edited
    ''' into its cell, so an edited sequence number takes part in the sort.
    ''' </summary>
    Private Sub AutoSort(ByVal grd As DataGridView)


        Try


            grd.CommitEdit(DataGridViewDataErrorContexts.Commit)
            grd.Columns("col_Seq").ValueType = GetType(Integer)
            grd.Sort(grd.Columns("col_Seq"), ListSortDirection.Ascending)
        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    ''' <summary>
    ''' Numbers the rows 1, 2, 3 … in col_Seq in grid order, leaving the last row out as the other
    ''' row loops in this file also do; with 4 rows, rows 0 to 2 get 1 to 3.
    ''' </summary>
    Private Sub SetRunningNo(ByVal grd As DataGridView)

        For intRow As Integer = 0 To grd.RowCount - 2
            grd.Rows(intRow).Cells("col_Seq").Value = intRow + 1
        Next
    End Sub


    ''' <summary>
    ''' Checks every row but the last against its purchase order. Returns True only if the loop
    ''' finishes; any bad PO, missing quantity or excess quantity shows a warning and returns False
    ''' at once.
    ''' </summary>
    Public Function CheckPO_use() As Boolean

        Try
            Dim intRowCount As Integer = grdOrderItem.Rows.Count
            CheckPO_use = False
            Dim intRow As Integer = 0
            For intRow = 0 To intRowCount - 2

                Dim strPO As String
                Dim strSkuId As String
                Dim dblPlan_Qty As Double
                Dim dblQty As Double
                CheckPO_use = False
                ' A row with an empty PO cell is not checked; the True set here is overwritten at
                ' the next row and by the final assignment.
                If grdOrderItem.Rows(intRow).Cells("ColumnPO_Remain").Value = "" Then
                    CheckPO_use = True
                Else
                    strPO = grdOrderItem.Rows(intRow).Cells("ColumnPO_Remain").Value.ToString
                    strSkuId = grdOrderItem.Rows(intRow).Cells("col_SKU_Id").Value.ToString
                    Dim objPO As New WMS_STD_INB_Receive_Datalayer.ml_Receive_PO

                    objPO.Select_OrderID(strPO, strSkuId)
                    Dim dtt As DataTable = objPO.DataTable
                    ' No match for this PO and SKU pair means the PO number is not accepted.
                    If dtt.Rows.Count = 0 Then
                        MessageBox.Show(" PO ไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Function

                    Else
                        ' dblPlan_Qty and dblQty are Double, so fractional quantities are compared as
                        ' they are.
                        dblPlan_Qty = CDbl(grdOrderItem.Rows(intRow).Cells("col_Plan_Qty").Value.ToString)
                        If grdOrderItem.Rows(intRow).Cells("col_Qty").Value Is Nothing Then
                            MessageBox.Show(" จำนวนไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Function
                        Else
                            dblQty = CDbl(grdOrderItem.Rows(intRow).Cells("col_Qty").Value.ToString)
                        End If
                        ' The received quantity may not exceed the planned one: with Plan_Qty 10,
                        ' a Qty of 10 passes and 12 is rejected.
                        If dblPlan_Qty < dblQty Then
                            MessageBox.Show(" จำนวนไม่ถูกต้อง!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Function

                        End If


                    End If
                End If


            Next
            CheckPO_use = True

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Copies the current row to the end of the grid, sorts by sequence and refreshes the totals.
    ''' With one row or fewer there is nothing to copy.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try

            If grdOrderItem.Rows.Count <= 1 Then
                Exit Sub
            End If
            Me.RowCopy_OrderItem(grdOrderItem)
            Me.AutoSort(grdOrderItem)

            Get_SumData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current row into a new row and returns 1. A negative InsertRowIndex appends;
    ''' otherwise a blank row is inserted at that index. Counter is -9 during the copy and is put
    ''' back to 0 on both success and failure.
    ''' </summary>
    Public Function RowCopyGrd(ByVal grd As DataGridView, Optional ByVal InsertRowIndex As Integer = -1) As Integer


        Dim RowSource As Integer
        Dim RowDestination As Integer
        Dim ColumnIndex As Integer
        Dim strSKU As String = ""
        Dim strPackagePlan As String = ""
        Try
            RowSource = grd.CurrentRow.Index
            RowDestination = 0
            ColumnIndex = 0
            Counter = -9
            ' A negative value, including the default -1, appends at the end. Any other value
            ' inserts a blank row there and copies into it.
            If InsertRowIndex < 0 Then
                RowDestination = grd.Rows.Add()
            Else
                grd.Rows.Insert(InsertRowIndex, "")
                RowDestination = InsertRowIndex
                ' Inserting at or above the source pushes it down one place: source 3 with insert
                ' at 1 becomes source 4.
                If InsertRowIndex <= RowSource Then RowSource += 1
            End If

            'จัดการหน่วยนับซ้ำกับ default หน่วยนับ
            strSKU = CStr(grd.Rows(RowSource).Cells("col_SKU_Index").Value)
            strPackagePlan = ""
            If Not grd.Rows(RowSource).Cells("col_Plan_Package").Tag Is Nothing Then
                strPackagePlan = grd.Rows(RowSource).Cells("col_Plan_Package").Tag.ToString()
            Else
                strPackagePlan = ""
            End If
            ' These two calls run before the cell values are copied, so any Value they set in the
            ' destination row is replaced by the source's value in the loop below.
            getSKU_Package(strSKU, strPackagePlan, RowDestination)
            get_Package(RowDestination, strSKU)
            For ColumnIndex = 0 To grd.Columns.Count - 1
                grd.Rows(RowDestination).Cells(ColumnIndex).Value = grd.Rows(RowSource).Cells(ColumnIndex).Value
            Next
            For ColumnIndex = 0 To grd.Columns.Count - 1

                ' Tags are copied separately because they carry extra data, such as the planned
                ' package index read above.
                grd.Rows(RowDestination).Cells(ColumnIndex).Tag = grd.Rows(RowSource).Cells(ColumnIndex).Tag
            Next
            'ประเภทหน่วย
            grd.Rows(RowDestination).Cells("cbo_Receive_Package").Tag = grd.Rows(RowSource).Cells("cbo_Receive_Package").Tag
            ' Blanking OrderItem_Index makes the copy an unsaved item, so saving treats it as new
            ' and deleting it only removes the grid row.
            grd.Rows(RowDestination).Cells("col_OrderItem_Index").Value = ""
            getgrdHandlingType(RowDestination)
            Counter = 0
            Return 1
        Catch ex As Exception
            Counter = 0
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Like RowCopyGrd but always appends, writing into the row at Rows.Count - 2, the one before
    ''' the last. Returns 1 after a copy, or 0 when the current row has no SKU index, in which case
    ''' no row is added.
    ''' </summary>
    Public Function RowCopy_OrderItem(ByVal grd As DataGridView) As Integer


        Dim RowSource As Integer
        Dim RowDestination As Integer
        Dim ColumnIndex As Integer
        Dim strSKU As String = ""
        Dim strPackagePlan As String = ""
        Try
            RowSource = grd.CurrentRow.Index
            RowDestination = 0
            ColumnIndex = 0
            Counter = -9
            If Not grd.Rows(RowSource).Cells("col_SKU_Index").Value = Nothing Then


                If Not grd.Rows(RowSource).Cells("col_SKU_Index").Value.ToString = "" Then


                    ' After this Add the new row is the one at Rows.Count - 2, which every index
                    ' below points at; the source index is unaffected because the row is appended
                    ' after it.
                    grd.Rows.Add()
                    'จัดการหน่วยนับซ้ำกับ default หน่วยนับ
                    strSKU = CStr(grd.Rows(RowSource).Cells("col_SKU_Index").Value)
                    strPackagePlan = ""
                    If Not grd.Rows(RowSource).Cells("col_Plan_Package").Tag Is Nothing Then
                        strPackagePlan = grd.Rows(RowSource).Cells("col_Plan_Package").Tag.ToString()
                    Else
                        strPackagePlan = ""
                    End If
                    getSKU_Package(strSKU, strPackagePlan, grd.Rows.Count - 2)
                    get_Package(grd.Rows.Count - 2, strSKU)


                    'ย้ายย้าย
                    For ColumnIndex = 0 To grd.Columns.Count - 1
                        grd.Rows(grd.Rows.Count - 2).Cells(ColumnIndex).Value = grd.Rows(RowSource).Cells(ColumnIndex).Value
                        Dim strcol As Integer = grd.Rows(grd.Rows.Count - 2).Cells(ColumnIndex).ColumnIndex
                        ' The read-only state of the SKU Id cell is carried over, so a copy of a
                        ' locked row stays locked; other columns keep their own read-only state.
                        If strcol = grd.Columns("col_SKU_Id").Index Then

                            If grd.Rows(RowSource).Cells(ColumnIndex).ReadOnly = True Then
                                grd.Rows(grd.Rows.Count - 2).Cells(ColumnIndex).ReadOnly = True
                            End If
                        End If

                    Next
                    For ColumnIndex = 0 To grd.Columns.Count - 1

                        grd.Rows(grd.Rows.Count - 2).Cells(ColumnIndex).Tag = grd.Rows(RowSource).Cells(ColumnIndex).Tag
                    Next
                    'ประเภทหน่วย
                    grd.Rows(grd.Rows.Count - 2).Cells("cbo_Receive_Package").Tag = grd.Rows(RowSource).Cells("cbo_Receive_Package").Tag
                    grd.Rows(grd.Rows.Count - 2).Cells("col_OrderItem_Index").Value = ""
                    getgrdHandlingType(grd.Rows.Count - 2)
                    Counter = 0
                    Return 1
                End If
            End If
        Catch ex As Exception
            Counter = 0
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 when the custom settings hold a USE_AUTO_REFERENCE entry with Config_Value 1, and
    ''' 0 otherwise.
    ''' </summary>
    Public Function SetAUTO_REFERENCE() As Integer
        Dim objconfigsetting As New config_CustomSetting
        Dim dtt As New DataTable
        Try
            objconfigsetting.GetConfig_Value("USE_AUTO_REFERENCE", " AND Config_Value = 1 ")
            dtt = objconfigsetting.DataTable
            Dim intcn As Integer = 0
            If dtt.Rows.Count > 0 Then
                intcn = 1
            Else
                intcn = 0
            End If
            Return intcn
        Catch ex As Exception
            Throw ex
        Finally
            dtt = Nothing
            objconfigsetting = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Resets the form to its starting state: defaults, document type, an empty grid, enabled
    ''' buttons and a blank order number. The final step depends on the mode set when the form
    ''' opened.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            SetDEFAULT_QTY()
            SETDEFAULT_CUSTOMER_INDEX()
            getDocumentType(1)
            grdOrderItem.Rows.Clear()

            Me.btnDelete.Enabled = True
            Me.btnSave.Enabled = True
            Me.txtOrder_No.Text = ""
            Me.Config_Order()
            Config_OrderItem()
            getPalletType()
            Select Case objStatus


                ' A new order takes a fresh Order_Index from the auto-number table.
                Case enuOperation_Type.ADDNEW
                    Dim objTempAuto As New Sy_Temp_AutoNumber
                    Me._order_index = objTempAuto.getSys_Value("Order_Index")
                    objTempAuto = Nothing

                ' In update mode the order number stays locked and the header and items are
                ' reloaded from the database for the same order index.
                Case enuOperation_Type.Update
                    Me.txtOrder_No.ReadOnly = True

                    getOrderHeader(Me._order_index)
                    getOrderItemDetail(Me._order_index)

            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills txtStr2 with all containers, showing Description and returning Container_Index. The
    ''' DataSource is cleared first and reattached only after the display and value members are set.
    ''' </summary>
    Private Sub getCboCtnrSize()
        Dim objCtnrSize As New ms_Container(ms_Container.enuOperation_Type.SearchData)
        Dim dtbCtrnSize As New DataTable
        Try
            Me.txtStr2.DataSource = Nothing
            objCtnrSize.GetAllAsDataTable()
            dtbCtrnSize = objCtnrSize.DataTable
            Me.txtStr2.DisplayMember = "Description"
            Me.txtStr2.ValueMember = "Container_Index"
            Me.txtStr2.DataSource = dtbCtrnSize
        Catch ex As Exception
            Throw ex
        Finally
            objCtnrSize = Nothing
            dtbCtrnSize = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills txtStr9 with vehicle types in the same way, showing Description and returning
    ''' VehicleType_Index.
    ''' </summary>
    Private Sub getCboTypeTruck()
        Dim objTruckType As New ms_VehicleType(ms_VehicleType.enuOperation_Type.SearchData)
        Dim dtbTruckType As New DataTable
        Try
            Me.txtStr9.DataSource = Nothing
            objTruckType.SearchData_Click("", "")
            dtbTruckType = objTruckType.DataTable
            Me.txtStr9.DisplayMember = "Description"
            Me.txtStr9.ValueMember = "VehicleType_Index"
            Me.txtStr9.DataSource = dtbTruckType
        Catch ex As Exception
            Throw ex
        Finally
            objTruckType = Nothing
            dtbTruckType = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the item status column to the statuses allowed for the selected document type, then
    ''' sets a default status on one row. If the type allows none, an information message is shown
    ''' and no grid cell is changed.
    ''' </summary>
    Public Sub getDocumentType_Itemstatus(ByVal RowIndex As Integer)
        Dim objDocument_ItemStatus As New ms_DocumentType_ItemStatus(ms_DocumentType_ItemStatus.enuOperation_Type.SearchData)
        Dim dtbResult2 As DataTable
        Dim objDocType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SearchData)
        Try
            objDocument_ItemStatus.SearchDocumentType("", "", Me.cboDocumentType.SelectedValue)
            Dim dtt As New DataTable
            dtt = objDocument_ItemStatus.DataTable
            If dtt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่มีการกำหนดสถานะสินค้าในการรับ ประเภทการรับนี้ ")
                Exit Sub
            End If

            With Me.cbo_ItemStatus
                .DisplayMember = "ItemStatusDes"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dtt
            End With
            ' Under Mono the grid has no new row yet when Load asks for row 0.
            If RowIndex >= grdOrderItem.Rows.Count Then Exit Sub

            objDocType.SearchDocumentType(Me.cboDocumentType.SelectedValue)
            dtbResult2 = New DataTable
            dtbResult2 = objDocType.DataTable

            ' The document type's own ItemStatus_Index is used when it is set; otherwise the first
            ' allowed status is used.
            If dtbResult2.Rows.Count > 0 Then
                If dtbResult2.Rows(0)("ItemStatus_Index").ToString <> "" Then

                    grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dtbResult2.Rows(0)("ItemStatus_Index").ToString
                Else
                    grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dtt.Rows(0)("ItemStatus_Index").ToString

                End If
            Else
                grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dtt.Rows(0)("ItemStatus_Index").ToString
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objDocument_ItemStatus = Nothing


        End Try

    End Sub

    ''' <summary>
    ''' Whenever any cell in a pallet row changes, the pallets used are checked against the pallets
    ''' left. If 7 are used and 5 remain, a warning is shown and col_UsePallet is set back to "0".
    ''' </summary>
    Private Sub grdPallet_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPallet.CellValueChanged
        Dim intRowcn As Integer = 0
        Try
            If grdPallet.Rows.Count > 0 AndAlso e.RowIndex >= 0 Then
                intRowcn = e.RowIndex

                If CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdPallet.Rows(intRowcn).Cells("col_UsePallet").Value, GetType(Double))) > CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdPallet.Rows(intRowcn).Cells("col_Palletqty").Value, GetType(Double))) Then
                        MessageBox.Show("ขออภัยค่ะ จำนวนที่ใช้มีจำนวนมากกว่าจำนวนพาเลทคงเหลือ", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        grdPallet.Rows(intRowcn).Cells("col_UsePallet").Value = "0"
                    End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the new document type's item statuses and default status to every row but the last.
    ''' </summary>
    Private Sub cboDocumentType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectionChangeCommitted
        Dim intI As Integer

        Try
            For intI = 0 To grdOrderItem.Rows.Count - 2
                getDocumentType_Itemstatus(intI)

            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When a new order is closed, each row's linked plan document has its status updated through
    ''' the PO, ASN or shipment data layer, chosen by Plan_Process.
    ''' </summary>
    Private Sub frmDeposit_WMS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try


            If grdOrderItem.Rows(0).Cells("col_OrderItem_Index").Value Is Nothing Then

            End If

            If objStatus = enuOperation_Type.ADDNEW Then

                Dim objPO As New ml_Receive_PO
                Dim objASN As New ml_Receive_ASN
                Dim objShipment As New ml_Receive_Shipment
                Dim dtData As DataTable = New DataTable
                For row As Integer = 0 To grdOrderItem.Rows.Count - 1
                    Dim Doc_No As String = ""
                    If Not grdOrderItem.Rows(row).Cells("col_DocumentPlan_No").Value Is Nothing Then Doc_No = CStr(grdOrderItem.Rows(row).Cells("col_DocumentPlan_No").Value)
                    ' Plan_Process 9 updates the PO item, 16 the ASN and 103 the shipment, each
                    ' with status 2. Case 7 and any other value do nothing.
                    Select Case grdOrderItem.Rows(row).Cells("col_Plan_Process").Value
                        Case 9
                            objPO.UpdatePOItem(Doc_No, 2)
                        Case 7
                        Case 16
                            objASN.UpdateStatusReceive(Doc_No, 2)
                        Case 103
                            objShipment.UpdateStatusReceive(Doc_No, 2)
                    End Select
                Next



            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        Finally
            ' Closing always goes ahead, even if a status update above failed.
            e.Cancel = False
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the footer totals from every grid row, the last included. Empty cells are skipped
    ''' and all other values are added as they are.
    ''' </summary>
    Public Sub Get_SumData()
        Dim intRow As Integer
        Try
            Dim dblSumQty, dblSumNet_Wt, dblSumVolume, dblSumItem_Qty, dblSumRate, dblSumGrs_Wt As Double
            dblSumQty = 0
            dblSumNet_Wt = 0
            dblSumVolume = 0
            dblSumItem_Qty = 0
            dblSumRate = 0
            dblSumGrs_Wt = 0
            intRow = 0

            With grdOrderItem

                For intRow = 0 To grdOrderItem.Rows.Count - 1
                    With .Rows(intRow)
                        If .Cells("col_Qty").Value IsNot Nothing Then
                            dblSumQty = dblSumQty + .Cells("col_Qty").Value
                        End If
                        If .Cells("col_Weight").Value IsNot Nothing Then
                            dblSumGrs_Wt = dblSumGrs_Wt + .Cells("col_Weight").Value
                        End If
                        If .Cells("col_Volume").Value IsNot Nothing Then
                            dblSumVolume = dblSumVolume + .Cells("col_Volume").Value
                        End If
                        If .Cells("col_Item_Qty").Value IsNot Nothing Then
                            dblSumItem_Qty = dblSumItem_Qty + .Cells("col_Item_Qty").Value
                        End If
                        If .Cells("col_ItemPrice").Value IsNot Nothing Then
                            dblSumRate = dblSumRate + .Cells("col_ItemPrice").Value
                        End If
                        ' col_Weight goes to txtSumGrs_Wt and col_Net_Weight goes to txtSumNet_Wt.
                        If .Cells("col_Net_Weight").Value IsNot Nothing Then
                            dblSumNet_Wt = dblSumNet_Wt + .Cells("col_Net_Weight").Value
                        End If

                    End With
                Next
            End With
            ' Quantity is shown as a whole number and the weights and volume with four decimals,
            ' so a net weight of 1234.5 shows as 1,234.5000 and item count and price with two.
            Me.txtSumQty.Text = Format(dblSumQty, "0")
            Me.txtSumNet_Wt.Text = Format(dblSumNet_Wt, "#,##0.0000")
            Me.txtSumVolume.Text = Format(dblSumVolume, "#,##0.0000")
            Me.txtPackage.Text = Format(dblSumItem_Qty, "#,##0.00")
            Me.txtRate.Text = Format(dblSumRate, "#,##0.00")
            Me.txtSumGrs_Wt.Text = Format(dblSumGrs_Wt, "#,##0.0000")


        Catch ex As Exception
            Throw ex
        End Try

    End Sub
End Class
