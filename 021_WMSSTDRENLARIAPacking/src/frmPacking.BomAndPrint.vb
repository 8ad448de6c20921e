' Handles numeric-only key entry, builds the item grid from a product's bill of materials, prints
' the packing record and runs popup lookups for item grid cells. The BOM button reads the SKU
' index kept in txtSku_Id.Tag and scales each component quantity by txtNumproduct. Grid cell
' clicks open SKU or item status popups and write the chosen value back into the clicked row.
' Printing filters the report by _Packing_Index, which is set elsewhere in the class. Button and
' grid handlers show exceptions through W_MSG_Error, while getCurrency rethrows to its caller.
Imports WMS_STD_Master
Imports WMS_STD_Formula

Partial Public Class frmPacking
    Inherits System.Windows.Forms.Form

#Region "VARIABLE"
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        CANCEL = 4
        NULL = 5
    End Enum
#End Region

    Private Sub txtNumEm1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEm1.KeyPress
        ' Setting Handled to CurrencyOnly's result drops keystrokes it rejects for an amount; the
        ' same filter guards the four other amount boxes below.
        e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txtNumEm1, e.KeyChar, True)
    End Sub

    Private Sub txtHperEm1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHperEm1.KeyPress
        e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txtHperEm1, e.KeyChar, True)
    End Sub

    Private Sub txtCosttotal1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCosttotal1.KeyPress
        e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txtCosttotal1, e.KeyChar, True)
    End Sub

    Private Sub txtWeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeight.KeyPress
        e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txtWeight, e.KeyChar, True)
    End Sub

    Private Sub txtWeightTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeightTotal.KeyPress
        e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txtWeightTotal, e.KeyChar, True)
    End Sub
    Private Sub btnBom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBom.Click
        Try
            ' Without a chosen SKU there is no index in txtSku_Id.Tag to look up, so the user is
            ' told and nothing is loaded.
            If txtSku_Id.Text = "" Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(CStr(30))
                Exit Sub
            End If
            Dim Dlayer As New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing
            Dim dt As New DataTable
            Dim sku_index As String = txtSku_Id.Tag
            ' The rows come back through Dlayer.DataTable, not as a return value.
            Dlayer.getPackingBomItem("", sku_index)
            dt = Dlayer.DataTable
            Try
                ' Clearing first makes a repeated click replace the grid contents instead of
                ' appending a second copy.
                grdItem.Rows.Clear()
                Dim indexRow As Integer
                For i = 0 To dt.Rows.Count - 1
                    grdItem.Rows.Add()
                    ' RowCount - 2 assumes the grid's blank new-row line stays last, so the row
                    ' just added sits directly above it.
                    indexRow = grdItem.RowCount - 2
                    With grdItem
                        .Rows(indexRow).Cells("ColDetailNo").Value = i + 1
                        .Rows(indexRow).Cells("ColSKU_Id").Value = dt.Rows(i).Item("Sku_Id").ToString
                        ' Val yields 0 for text it cannot read, so a BOM Qty of 2 with
                        ' txtNumproduct "5" gives 10, but an empty txtNumproduct gives 0.
                        .Rows(indexRow).Cells("ColQty").Value = Val(dt.Rows(i).Item("Qty").ToString) * Val(txtNumproduct.Text)
                        .Rows(indexRow).Cells("cbo_ItemStatus").Value = dt.Rows(i).Item("ItemStatus_Index").ToString
                        .Rows(indexRow).Cells("ColComment").Value = dt.Rows(i).Item("comment").ToString
                    End With
                Next
                grdItem.Update()
                grdItem.Refresh()
            Catch ex As Exception
                ' Rethrown here so the outer handler shows the message.
                Throw ex
            Finally
                dt = Nothing
            End Try

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim Config_Report As New WMS_STD_Master.config_Report
            Try
                Dim frmReport As New WMS_STD_RENLARIA_Report.frmReportViewerMain
                ' The filter is appended to the report query as SQL text, so single quotes in the
                ' index are doubled to keep it a literal.
                frmReport.CrystalReportViewer1.ReportSource = Config_Report.GetReportInfo("PCK_PrintOut", "And Packing_Index ='" & Replace(Me._Packing_Index, "'", "''") & "'")
                frmReport.ShowDialog()
            Catch ex As Exception
                ' Errors from building or showing the report appear in a plain MessageBox instead
                ' of through W_MSG_Error.
                MessageBox.Show(ex.Message)
            Finally

            End Try

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnResiveOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens the order search form modally and rethrows any failure to the caller.
            Dim frmObj As New frmPackingToOrder(frmPackingToOrder.enuOperation_Type.SEARCH)
            frmObj.ShowDialog()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub getCurrency()
        Dim objDt As New WMS_STD_Master_Datalayer.svms_Currency
        Try
            objDt.SearchData_Click("", "")
            ' DisplayMember and ValueMember are set after binding, so the combo shows Description
            ' and returns Currency_index as its value.
            cboCurrency.DataSource = objDt.GetDataTable()
            cboCurrency.BeginUpdate()
            cboCurrency.DisplayMember = "Description"
            cboCurrency.ValueMember = "Currency_index"
            cboCurrency.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            objDt = Nothing
        End Try
    End Sub

    Private Sub grdItem_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItem.CellClick
        Try

            ' Header clicks arrive with RowIndex -1 and have no row to edit.
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            If grdItem.CurrentRow.Index < 0 Then
                Exit Sub
            End If
            Dim strFiledName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            Select Case strFiledName
                Case "btn_Sku_Popup"

                    ' The SKU popup opens only when the button cell's Tag is anything other than a
                    ' single space.
                    If grdItem.Rows(e.RowIndex).Cells("btn_Sku_Popup").Tag <> " " Then
                        Dim frmObj As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.SEARCH, txtCustomer_Id.Tag)
                        frmObj.Customer_Index = txtCustomer_Id.Tag
                        If txtSku_Id.Text <> "" Then
                            ' Keeps the packing's own product out of the choices, with its index
                            ' quote-doubled for the SQL condition.
                            frmObj.ConditionSql = " and  ms_Sku.Sku_Index <> '" & Replace(txtSku_Id.Tag.ToString, "'", "''") & "'"
                        End If

                        frmObj.ShowDialog()
                        frmObj.Close()

                        ' Writes whatever Sku_ID the popup holds once it closes.
                        grdItem.Rows(e.RowIndex).Cells("ColSKU_Id").Value = frmObj.Sku_ID
                    End If

                Case "btn_ItemStatus"
                    Dim frmObj As New WMS_STD_Master.frmItemStatus_Popup()
                    ' An item status can only be set on a row that already has a SKU.
                    If grdItem.Rows(e.RowIndex).Cells("ColSKU_Id").Value Is Nothing Then
                        WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(CStr(300008))
                        Exit Sub
                    End If
                    frmObj.ShowDialog()
                    ' The status index goes into the combo cell, which displays its matching text.
                    grdItem.Rows(e.RowIndex).Cells("cbo_ItemStatus").Value = frmObj.ItemStatus_Index
                    frmObj.Close()
            End Select
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub
End Class
