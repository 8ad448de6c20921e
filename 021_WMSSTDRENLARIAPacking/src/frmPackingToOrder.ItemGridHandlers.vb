' Handles the order-item grid and the save button of the packing-to-order form. Saving gathers the
' header controls and every entered grid row into order and item objects, then passes them to
' ml_Packing_Receive_OrderTransaction to add or edit, depending on objStatus. Grid clicks open
' popups whose chosen values are written back into row cells. Those writes fire the
' CellValueChanged handler, which reloads SKU or status details and links the manufacturing and
' expiry checkboxes. The Delete key removes a row, deleting it in the database first when it
' already has an item index, and Insert copies a row.
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_RENLARIA_Report
Imports System.Data.SqlClient
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer

Partial Public Class frmPackingToOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the header and one item object per grid row, then saves them in a single transaction
    ''' call. Nothing reaches the transaction until every row has passed the quantity check.
    ''' </summary>
    Private Sub btnTestSave_Click(sender As Object, e As EventArgs) Handles btnTestSave.Click

        ' The customer index lives in the text box's Tag, set by the customer popup; an empty Tag
        ' means no customer was chosen, so the user is warned and nothing is saved.
        If txtCustomer_Id.Tag = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้า", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        Dim objOrder_Header As New ml_Packing_Receive_Order
        Dim objOrder_Item As New ml_Packing_Receive_OrderItem
        Dim pItemList As New List(Of ml_Packing_Receive_OrderItem)
        Try

            objOrder_Header.Order_Index = lblOrder_Index.Text
            objOrder_Header.Order_Date = dtpOrder_Date.Value
            objOrder_Header.Order_No = txtOrder_No.Text
            objOrder_Header.Lot_No = txtLot_No.Text
            objOrder_Header.Customer_Index = txtCustomer_Id.Tag
            objOrder_Header.Order_Date = dtpOrder_Date.Value
            objOrder_Header.Order_Time = txtTime.Text
            objOrder_Header.Ref_No1 = txtRef_No1.Text
            objOrder_Header.Ref_No2 = txtRef_No2.Text
            objOrder_Header.Ref_No3 = txtRef_No3.Text
            objOrder_Header.Ref_No4 = txtRef_No4.Text
            objOrder_Header.Ref_No5 = txtRef_No5.Text
            objOrder_Header.DocumentType_Index = cboDocumentType.SelectedValue
            objOrder_Header.Comment = txtComment.Text


            ' The contact combo's text is stored in the header's Str8 field.
            objOrder_Header.Str8 = cboContact_Name.Text

            Dim index As Integer = 0

            ' Stops at Count - 2 to skip the grid's trailing new-entry row. For example, three
            ' filled rows give Count = 4, so index runs 0 to 2.
            For index = 0 To grdOrderItem.Rows.Count - 2
                With grdOrderItem
                    objOrder_Item = New ml_Packing_Receive_OrderItem
                    ' A row with an item index keeps it, so an edit updates the same item.
                    ' Otherwise a new index is taken from Sy_AutoNumber and also written back into
                    ' the cell, so later saves and the Delete key treat the row as stored.
                    If Not .Rows(index).Cells("col_OrderItem_Index").Value = "" Then
                        objOrder_Item.OrderItem_Index = .Rows(index).Cells("col_OrderItem_Index").Value.ToString()
                    Else
                        Dim objAutonumber As New Sy_AutoNumber
                        .Rows(index).Cells("col_OrderItem_Index").Value = objAutonumber.getSys_Value("OrderItem_Index")
                        objOrder_Item.OrderItem_Index = CStr(.Rows(index).Cells("col_OrderItem_Index").Value)
                        objAutonumber = Nothing
                    End If
                    objOrder_Item.Order_Index = (objOrder_Header.Order_Index)
                    objOrder_Item.Lot_No = objOrder_Header.Lot_No

                    If Not .Rows(index).Cells("col_SKU_Index").Value Is Nothing Then
                        objOrder_Item.Sku_Index = .Rows(index).Cells("col_SKU_Index").Value.ToString()
                    End If

                    If Not .Rows(index).Cells("col_Plan_Qty").Value Is Nothing Then
                        objOrder_Item.Plan_Qty = Val(.Rows(index).Cells("col_Plan_Qty").Value.ToString())
                    End If
                    ' Val returns 0 for blank or non-numeric text, so an empty quantity stops the
                    ' save here. Indexes already written into earlier rows stay in the grid.
                    objOrder_Item.Qty = Val(.Rows(index).Cells("col_Qty").Value)
                    If objOrder_Item.Qty = 0 Then
                        MessageBox.Show("กรุณากรอกจำนวนสินค้า", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        grdOrderItem.Rows(index).Selected = True
                        Exit Sub
                    End If
                    If Not .Rows(index).Cells("cbo_Receive_Package").Tag Is Nothing Then
                        objOrder_Item.Package_Index = .Rows(index).Cells("cbo_Receive_Package").Tag.ToString()
                    End If

                    If Not .Rows(index).Cells("col_Weight").Tag Is Nothing Then
                        objOrder_Item.Weight = Val(.Rows(index).Cells("col_Weight").Value.ToString())
                    End If

                    If Not .Rows(index).Cells("col_Volume").Tag Is Nothing Then
                        objOrder_Item.Volume = Val(.Rows(index).Cells("col_Volume").Value.ToString())
                    End If

                    If Not .Rows(index).Cells("cbo_PalletType").Tag Is Nothing Then
                        objOrder_Item.PalletType_Index = .Rows(index).Cells("cbo_PalletType").Tag.ToString()
                    End If

                    If Not .Rows(index).Cells("col_Pallet_Qty").Tag Is Nothing Then
                        objOrder_Item.Pallet_Qty = Val(.Rows(index).Cells("col_Pallet_Qty").Value.ToString())
                    End If

                    If Not .Rows(index).Cells("col_Plot").Value Is Nothing Then
                        objOrder_Item.Plot = .Rows(index).Cells("col_Plot").Value
                    End If

                    If Not .Rows(index).Cells("cbo_ItemStatus").Value Is Nothing Then
                        objOrder_Item.ItemStatus_Index = .Rows(index).Cells("cbo_ItemStatus").Value.ToString()
                    End If
                    If Not .Rows(index).Cells("col_Serial_No").Value Is Nothing Then
                        objOrder_Item.Serial_No = .Rows(index).Cells("col_Serial_No").Value
                    End If
                    ' The checkbox cells must hold a value whose text Convert.ToBoolean accepts,
                    ' such as "True" or "False". Otherwise the exception is caught below and shown
                    ' as an error.
                    Dim UseMfg As String = .Rows(index).Cells("chk_Mfg_Date").Value.ToString()
                    objOrder_Item.IsMfg_Date = Convert.ToBoolean(UseMfg)

                    If Not .Rows(index).Cells("Col_Mfg_Date").Value Is Nothing Then
                        Dim mfg_Date As String = .Rows(index).Cells("Col_Mfg_Date").Value.ToString()
                        objOrder_Item.Mfg_Date = Convert.ToDateTime(mfg_Date)
                    End If


                    Dim UseExp As String = .Rows(index).Cells("chkExp_Date").Value.ToString()
                    objOrder_Item.IsExp_Date = Convert.ToBoolean(UseExp)
                    If Not .Rows(index).Cells("col_Exp_Date").Value Is Nothing Then
                        Dim objExp_Date As String = .Rows(index).Cells("col_Exp_Date").Value.ToString()
                        objOrder_Item.Exp_date = Convert.ToDateTime(objExp_Date)
                    End If

                End With
                pItemList.Add(objOrder_Item)

            Next
            ' Only Add_New and Edit call SaveData. For any other objStatus, _order_index keeps its
            ' earlier value, and that value decides which message follows.
            Select Case objStatus
                Case enuOperation_Type.Add_New
                    Dim objTransaction As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Add_New, objOrder_Header, pItemList)
                    Me._order_index = objTransaction.SaveData
                    objTransaction = Nothing
                Case enuOperation_Type.Edit

                    Dim objTransaction As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Edit, objOrder_Header, pItemList)
                    Me._order_index = objTransaction.SaveData
                    objTransaction = Nothing
            End Select

            ' A non-empty index from SaveData counts as success and is shown in lblOrder_Index so
            ' later saves use it.
            If Not Me._order_index = "" Then
                Me.lblOrder_Index.Text = Me._order_index
                MessageBox.Show("Save Successfull")
            Else
                MessageBox.Show("Save Failed")
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            objOrder_Header.Dispose()
            objOrder_Item.Dispose()
            pItemList = Nothing
        Finally
            objOrder_Header.Dispose()
            objOrder_Item.Dispose()
            pItemList = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the packing popup and, if a packing index was chosen, loads its rows through
    ''' LoadRowDataPacking. Returns 1 when it finishes and -10 after showing an error.
    ''' </summary>
    Public Function Setting_PoBySku(ByVal sku_index As String, ByVal grdRow As Integer) As Integer
        Try


            Dim frmPopupPo As New frmPackingToOrder_popup
            frmPopupPo.ShowDialog()
            If Not frmPopupPo.Packing_Index = "" Then

                LoadRowDataPacking(frmPopupPo.Packing_Index)


            End If

            frmPopupPo.Dispose()
            Return 1
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Return -10
        End Try
    End Function

    ''' <summary>
    ''' Dispatches on the name of the clicked column. Each popup's result is written into cells of
    ''' the clicked row.
    ''' </summary>
    Private Sub grdList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellClick
        Dim colName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name


        If colName = "btn_PO_Popup" Then
            Dim sku_index As String = ""
            Setting_PoBySku(sku_index, e.RowIndex)


        ElseIf colName = "btn_ItemDefinition" Then
            ' The item definition popup is only offered once the row has an SKU id.
            If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing = True Then
                MessageBox.Show(" กรุณาระบุ SKU!!!   ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim objPopupPro As New WMS_STD_Master.frmDefinition_Popup
            objPopupPro.Proces_id = "'1','4'"
            objPopupPro.ShowDialog()

            ' The popup's values are written whether or not the user picked anything, so closing
            ' it without choosing stores whatever the popup properties hold.
            grdOrderItem.Rows(e.RowIndex).Cells("col_ItemDefinition").Tag = objPopupPro.ItemDefinition_Index
            grdOrderItem.Rows(e.RowIndex).Cells("col_ItemDefinition").Value = objPopupPro.ItemDefinition_Description

            objPopupPro.Dispose()

        ElseIf colName = "btn_SKU_Popup" Then
            If grdOrderItem.Rows(e.RowIndex).Cells("btn_SKU_Popup").Tag <> "NULL" Then

            End If

        ElseIf colName = "btn_ItemStatus" Then

            ' The popup is created before the SKU check, so leaving early skips its Dispose call.
            Dim objPopupPro As New frmItemStatus_Popup
            If grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value Is Nothing = True Then
                W_Language.W_MSG_Information_ByIndex(300008)
                Exit Sub
            End If
            objPopupPro.ShowDialog()
            grdOrderItem.Rows(e.RowIndex).Cells("col_ItemStatus").Tag = objPopupPro.ItemStatus_Index
            ' Setting this cell's value raises CellValueChanged, which then calls
            ' getItemStatus_To_LineItem for this row.
            grdOrderItem.Rows(e.RowIndex).Cells("col_ItemStatus").Value = objPopupPro.Item_Id

            objPopupPro.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Reacts to edits in three columns: SKU id reloads SKU details, item status reloads status
    ''' data, and the manufacturing-date checkbox drives the expiry checkbox.
    ''' </summary>
    Private Sub grdList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellValueChanged
        Try
            Dim dgv As DataGridView = CType(sender, DataGridView)
            ' ColumnIndex -1 is the row header, which has no column name to check.
            If e.ColumnIndex = -1 Then Exit Sub


            Dim _Sku_Id As String = ""
            Dim colName As String = dgv.Columns(e.ColumnIndex).Name

            If colName = "col_SKU_Id" Then

                _Sku_Id = grdOrderItem.Rows(e.RowIndex).Cells("Col_SKU_Id").Value.ToString()

                getSKU_Detail(_Sku_Id, e.RowIndex)

            ElseIf colName = "col_ItemStatus" Then

                Dim status As String = ""
                status = grdOrderItem.Rows(e.RowIndex).Cells("col_ItemStatus").Value.ToString()

                getItemStatus_To_LineItem(status, e.RowIndex)

            ElseIf colName = "chk_Mfg_Date" Then
                ' Ticking manufacturing date recalculates the row's dates and also ticks expiry
                ' date, while unticking it clears expiry. Changing chkExp_date raises this event
                ' again but matches no branch.
                If grdOrderItem.Rows(e.RowIndex).Cells("chk_Mfg_Date").Value = True Then
                    CalcualateDate_In_Gridview(e.RowIndex)

                    grdOrderItem.Rows(e.RowIndex).Cells("chkExp_date").Value = True
                Else
                    grdOrderItem.Rows(e.RowIndex).Cells("chkExp_date").Value = False
                End If

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Shows the customer popup and fills the customer fields from the chosen index.
    ''' getCustomerContact is called before the empty check, so it also runs when nothing was
    ''' chosen.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try


            Dim objPopupCustomer As New frmCustmer_Popup
            objPopupCustomer.ShowDialog()
            Dim customer As String = ""
            customer = objPopupCustomer.Customer_Index

            getCustomerContact(customer)

            If Not customer = "" Then

                Me.txtCustomer_Id.Tag = customer
                getCustomer()


            Else
                ' With no customer chosen, the Tag and the displayed fields are cleared, so the
                ' save check rejects the order.
                Me.txtCustomer_Id.Tag = ""
                Me.txtCustomer_Id.Text = ""
                Me.txtCustomer_Name.Text = ""
            End If


            objPopupCustomer.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Maps the value "CMD" to "XXX" and returns every other value unchanged.
    ''' </summary>
    Private Function Convert_CMD(ByVal value As String) As String
        Select Case value
            Case "CMD"
                Return "XXX"
            Case Else
                Return value
        End Select

    End Function

    ''' <summary>
    ''' Delete removes only the first selected row, and never the trailing new-entry row, whose
    ''' index is Rows.Count - 1.
    ''' </summary>
    Private Sub grdList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdOrderItem.KeyDown
        If e.KeyCode = Keys.Delete Then

            If (grdOrderItem.SelectedRows.Count > 0) AndAlso grdOrderItem.SelectedRows(0).Index <> grdOrderItem.Rows.Count - 1 Then
                ' A row with an item index already exists in the database, so after confirmation
                ' Delete_OrderItem removes it there before the row leaves the grid. A row without
                ' an index is removed at once, with no prompt.
                If Not grdOrderItem.SelectedRows(0).Cells("col_OrderItem_Index").Value = "" Then
                    If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then


                        Dim objTransaction As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Delete)
                        objTransaction.Delete_OrderItem(grdOrderItem.SelectedRows(0).Cells("col_OrderItem_Index").Value)
                        objTransaction = Nothing
                        grdOrderItem.Rows.RemoveAt(grdOrderItem.SelectedRows(0).Index)

                    End If
                Else
                    grdOrderItem.Rows.RemoveAt(grdOrderItem.SelectedRows(0).Index)

                End If

            End If

        End If

        ' Insert duplicates a row through RowCopyGrd.
        If e.KeyCode = Keys.Insert Then
            RowCopyGrd(grdOrderItem)

        End If

    End Sub

End Class
