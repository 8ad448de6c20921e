' Partial form code that fills and maintains the order item grid built from packings.
' LoadOrderFromPacking_Select clears the grid, then passes each Packing_Index in Packing_No to
' LoadRowDataPacking, which queries that packing's header and adds at most one grid row.
' btnClear_Click relabels controls from the config table, reloads the lookups and, depending on
' objStatus, either fetches a new order index or reloads the existing header and items. RowCopyGrd
' duplicates the current grid row, and Counter holds -9 while it runs.
Imports WMS_STD_Formula.Convertor
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master.Constant
Imports WMS_STD_Master_Database
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_RENLARIA_Report
Imports WMS_STD_RENLARIA_Report.RPT_All

Imports WMS_STD_Master_Datalayer.Config_SQL
Imports WMS_STD_Master.config_txtfile
Imports WMS_STD_Master.Utilities

Partial Public Class frmPackingToOrder
    Inherits System.Windows.Forms.Form

    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        NULL
        ''' <summary>
        ''' These aliases share values with the members above, so a Select Case on ADDNEW also
        ''' matches a status set as Add or Add_New, and UPDATE matches Edit.
        ''' </summary>
        Add_New = ADDNEW
        Add = ADDNEW
        Edit = UPDATE
    End Enum
    ' Process_Id of ms_DocumentType for the document types of receive orders.
    Enum enuDocument_Type_External
        InboundOrder_Type = 1
    End Enum

    Public Function RowCopyGrd(ByVal grd As DataGridView) As Integer
        Dim intCol As Integer
        Dim intCurrentRow As Integer
        Dim strSKU_Index As String
        Try
            intCurrentRow = grd.CurrentRow.Index
            intCol = 0
            ' Counter stays at -9 only while the copy runs; both the success path and the Catch
            ' put it back to 0.
            Counter = -9
            grd.Rows.Add()
            strSKU_Index = CStr(grd.Rows(intCurrentRow).Cells("col_SKU_Index").Value)
            ' If the grid keeps its trailing new-row placeholder, Rows.Add inserts before it, so
            ' Count - 2 is the row just added. With 3 data rows plus the placeholder, Count
            ' becomes 5 and the copy goes to index 3.
            getSKU_Package(strSKU_Index, grd.Rows.Count - 2)
            For intCol = 0 To grd.Columns.Count - 1
                grd.Rows(grd.Rows.Count - 2).Cells(intCol).Value = grd.Rows(intCurrentRow).Cells(intCol).Value
            Next
            For intCol = 0 To grd.Columns.Count - 1
                grd.Rows(grd.Rows.Count - 2).Cells(intCol).Tag = grd.Rows(intCurrentRow).Cells(intCol).Tag
            Next
            grd.Rows(grd.Rows.Count - 2).Cells("cbo_Receive_Package").Tag = grd.Rows(intCurrentRow).Cells("cbo_Receive_Package").Tag
            ' This is cleared after the value and tag copy, so the duplicate does not keep the
            ' source row's order item index.
            grd.Rows(grd.Rows.Count - 2).Cells("col_OrderItem_Index").Value = ""
            Counter = 0
            ' The method returns 1 on every successful copy. Failures surface only as rethrown
            ' exceptions.
            Return 1
        Catch ex As Exception
            Counter = 0
            Throw ex
        End Try
    End Function

    Public Sub config_txtField()
        Dim objConfig As New WMS_STD_Formula.config_txtfile
        Dim dtConfig As DataTable
        Dim intRow As Integer
        ' intLanguage is fixed at 0 here, so the text always comes from the control_name_th
        ' column.
        Dim intLanguage As Integer = 0
        dtConfig = New DataTable
        dtConfig = objConfig.DataTable
        intRow = 0
        Dim strText As String
        Dim strControl_Name As String
        For intRow = 0 To dtConfig.Rows.Count - 1
            strText = ""
            Select Case intLanguage
                Case 0
                    strText = dtConfig.Rows(intRow)("control_name_th").ToString
                Case 1
                    strText = dtConfig.Rows(intRow)("control_name_eng").ToString
            End Select
            strControl_Name = dtConfig.Rows(intRow)("control_txt").ToString
            ' Each control_txt value must name a control held directly in the form's Controls
            ' collection. A name that is not found gives Nothing, and setting Text on it throws.
            Me.Controls(strControl_Name).Text = strText
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        config_txtField()
        getDocumentType(1)
        grdOrderItem.Rows.Clear()
        btnDelete.Enabled = True
        btnSave.Enabled = True
        txtOrder_No.Text = ""
        getPalletType()
        Dim objAutoNumber As WMS_STD_Formula.Sy_Temp_AutoNumber
        ' Any status other than ADDNEW or UPDATE leaves the form in the reset state set by the
        ' lines above.
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                objAutoNumber = New WMS_STD_Formula.Sy_Temp_AutoNumber
                ' A new order gets its index from the Order_Index system value. An update instead
                ' reuses the index already in lblOrder_Index to reload the header and items.
                lblOrder_Index.Text = objAutoNumber.getSys_Value("Order_Index")
                objAutoNumber = Nothing
            Case enuOperation_Type.UPDATE
                txtOrder_No.ReadOnly = True
                getOrderHeader(lblOrder_Index.Text)
                getOrderItemDetail(lblOrder_Index.Text)
        End Select
    End Sub

    Private Sub txtCustomer_Id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomer_Id.TextChanged, txtConsignee_id.TextChanged

    End Sub

    Private Sub LoadOrderFromPacking_Select()
        ' The grid is emptied first, so after loading it reflects only the packings currently in
        ' Packing_No.
        grdOrderItem.Rows.Clear()
        Dim drPacking As DataRow
        Try
            For Each drPacking In Packing_No.Rows
                LoadRowDataPacking(drPacking("Packing_Index").ToString)
            Next
            grdOrderItem.Refresh()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LoadRowDataPacking(ByVal pstrPacking_Index As String)
        Dim intRow As Integer
        Dim drPacking As DataRow
        Dim dtPacking As DataTable
        Dim objPacking As WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing
        Dim strWhere As String
        Try
            objPacking = New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing
            dtPacking = New DataTable
            intRow = 0
            ' The where fragment is appended to the header query, so only packings with Status 2
            ' produce a row.
            strWhere = " And Status = 2 "
            objPacking.getView_Packing_Header(pstrPacking_Index, strWhere)
            dtPacking = objPacking.GetDataTable
            ' A packing whose filtered header query returns no rows adds nothing. When rows come
            ' back, only the first one is used.
            If dtPacking.Rows.Count > 0 Then
                drPacking = dtPacking.Rows(0)
                intRow = grdOrderItem.Rows.Add()
                With grdOrderItem.Rows(intRow)
                    ' New rows start with both date checkboxes cleared and both dates set to
                    ' today's date as dd/MM/yyyy text.
                    .Cells("chk_Mfg_Date").Value = False
                    .Cells("chkExp_Date").Value = False
                    .Cells("col_Mfg_Date").Value = Format(Now, "dd/MM/yyyy").ToString
                    .Cells("col_Exp_Date").Value = Format(Now, "dd/MM/yyyy").ToString
                    .Cells("col_Packing_Index").Value = pstrPacking_Index
                    ' The reference values are copied from the header text boxes at load time.
                    ' Editing those boxes later does not update rows already loaded.
                    .Cells("col_Reference").Value = txtRef_No1.Text
                    .Cells("col_Reference2").Value = txtRef_No2.Text
                    .Cells("col_Packing_No").Value = drPacking("Packing_No").ToString
                    .Cells("col_SKU_Index").Value = drPacking("Sku_Index").ToString
                    .Cells("col_SKU_Id").Value = drPacking("SKU_Id").ToString
                    .Cells("col_SKU_Description").Value = drPacking("Product_Name_Th").ToString
                    .Cells("cbo_Receive_Package").Value = drPacking("Package_Index").ToString
                    .Cells("col_SKU_Package").Value = drPacking("Package_Index").ToString
                    .Cells("col_SKU_Package").Value = drPacking("Package").ToString
                    ' Quantity, volume and weight are stored as the text of the header fields, not
                    ' as numbers.
                    .Cells("col_Qty").Value = drPacking("Qty_Product").ToString
                    .Cells("col_Volume").Value = drPacking("Volume").ToString
                    .Cells("col_Weight").Value = drPacking("Weight").ToString
                    .Cells("col_Plot").Value = drPacking("PLot").ToString
                    .Cells("col_Serial_No").Value = ""
                End With
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click

    End Sub
End Class
