' Handles the action buttons and input events of a packing screen: printing the packing report,
' switching to edit mode, and confirming, cancelling or withdrawing a job through
' PackingTransaction.UpdateStatus. Each status change builds a fresh tb_Packing that carries only
' Packing_Index and the text of txtPacking_No. Looking up a kit SKU runs when txtSku_Id gets Enter
' or loses focus. SearchSKU stores the found Sku_Index in txtSku_Id.Tag, which getSkuDetail and
' the row popups then read, and a failed lookup clears the item grid. Most handlers catch
' exceptions and show them through W_MSG_Error.
Imports WMS_STD_RENLARIA_Packing_Datalayer
Partial Public Class frmPacking_V2
    Inherits System.Windows.Forms.Form

#Region " Enum "
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        NULL
    End Enum
    ' SaveType: 0 saves a new packing job, 1 saves the loaded one.
    Public Enum enuSave_Type
        SaveNew = 0
        SaveEdit = 1
    End Enum
#End Region

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim ds As New DataSet
            Dim fRpt As WMS_STD_RENLARIA_Report.frmReportViewerMain
            Dim conReport As Report_Customize
            Dim StdReport As New WMS_STD_Master.config_Report
            fRpt = New WMS_STD_RENLARIA_Report.frmReportViewerMain
            conReport = New Report_Customize

            ' Report_Packing loads the report data for the current _Packing_Index. GetReportInfo
            ' pairs that DataSet with the report registered as "Packing", and the viewer is shown
            ' modally.
            ds = conReport.Report_Packing(_Packing_Index)

            fRpt.CrystalReportViewer1.ReportSource = (StdReport.GetReportInfo("Packing", ds))
            fRpt.ShowDialog()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnResiveOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens the order search form in SEARCH mode and rethrows any exception to the caller.
            Dim fsearch As New frmPackingToOrder(frmPackingToOrder.enuOperation_Type.SEARCH)
            fsearch.ShowDialog()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub getCurrency()
        Dim _dbc As New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing
        Try
            ' Both filters are passed empty. The table the data layer fills is then bound so the
            ' combo shows Description and returns Currency_index as SelectedValue.
            _dbc.getCurrency("", "")
            cboCurrency.DataSource = _dbc.GetDataTable
            cboCurrency.BeginUpdate()
            cboCurrency.DisplayMember = "Description"
            cboCurrency.ValueMember = "Currency_index"
            cboCurrency.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            _dbc = Nothing
        End Try
    End Sub

    Private Sub grdItem_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItem.CellClick
        Try
            ' Header clicks arrive with RowIndex -1 and are ignored.
            If e.RowIndex <= -1 Then Exit Sub
            If grdItem.CurrentRow.Index < 0 Then Exit Sub
            Dim colName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            Select Case colName
                Case "btn_Sku_Popup"
                    ' A customer must be chosen first, because the product popup is scoped by the
                    ' customer index kept in txtCustomer_Id.Tag.
                    If txtCustomer_Id.Text = "" Then
                        WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(8)
                        Exit Sub
                    End If
                    If grdItem.Rows(e.RowIndex).Cells("btn_Sku_Popup").Tag <> " " Then
                        Dim frmProduct_Popup As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.ADDNEW, txtCustomer_Id.Tag)
                        frmProduct_Popup.Customer_Index = txtCustomer_Id.Tag

                        ' When a kit SKU is already entered, its Sku_Index is excluded from the
                        ' popup. The value is quote-doubled before it is appended to the popup's
                        ' SQL condition.
                        If txtSku_Id.Text <> "" Then
                            frmProduct_Popup.ConditionSql = " and  ms_Sku.Sku_Index <> '" & txtSku_Id.Tag.ToString.Replace("'", "''") & "'"
                        End If
                        frmProduct_Popup.ShowDialog()
                        frmProduct_Popup.Close()
                        ' The popup's chosen Sku_ID is written back to the clicked row after the
                        ' dialog returns.
                        grdItem.Rows(e.RowIndex).Cells("ColSKU_Id").Value = frmProduct_Popup.Sku_ID
                        Exit Select
                    End If

                Case "btn_ItemStatus"
                    Dim frm As New WMS_STD_Master.frmItemStatus_Popup
                    ' An item status can be picked only for a row that already has a SKU.
                    If grdItem.Rows(e.RowIndex).Cells("ColSKU_Id").Value Is Nothing Then
                        WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300008)
                        Exit Sub
                    End If

                    frm.ShowDialog()
                    grdItem.Rows(e.RowIndex).Cells("cbo_ItemStatus").Value = frm.ItemStatus_Index
                    frm.Close()
                Case Else

            End Select
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmPacking_update_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The prompt appears only while btnSave is enabled. Answering Yes cancels this close
            ' so the form stays open while btnSave_Click runs. Answering No lets the form close
            ' without saving.
            If btnSave.Enabled = True Then
                If MessageBox.Show("คุณต้องการบันทึกข้อมูลใช่หรือไม่ ", "ยืนยันการบันทึกข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    e.Cancel = True
                    btnSave_Click(sender, New System.EventArgs)
                End If
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try

            ' Per the SaveType rule, 1 makes the next save update the loaded job instead of
            ' inserting a new one.
            SaveType = 1
            btnSave.Enabled = True
            btnPrint.Enabled = True
            btnEdit.Enabled = False
            btnDelete.Enabled = True

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            ' Confirmation sends status 2 for this Packing_Index. btnConfirm is disabled only when
            ' UpdateStatus reports success, so a failed attempt can be retried.
            If WMS_STD_Master.W_Language.W_MSG_Confirm_ByIndex(100005) = Windows.Forms.DialogResult.Yes Then
                Dim frm As New frmPacking_V2
                Dim _trans As New PackingTransaction
                frm.Packing_Index = Packing_Index
                Dim _dbc As New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing

                _dbc.Packing_Index = Packing_Index
                _dbc.Packing_No = txtPacking_No.Text


                If _trans.UpdateStatus(_dbc, 2) = True Then
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300036)
                    btnConfirm.Enabled = False
                Else
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300037)
                End If


            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Try
            ' Cancelling sends status -1. The form closes only on success and otherwise stays open
            ' with an information message.
            If WMS_STD_Master.W_Language.W_MSG_Confirm_ByIndex(100006) = Windows.Forms.DialogResult.Yes Then

                Dim frm As New frmPacking_V2
                Dim _trans As New PackingTransaction
                frm.Packing_Index = Packing_Index
                Dim _dbc As New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing

                _dbc.Packing_Index = Packing_Index
                _dbc.Packing_No = txtPacking_No.Text


                If _trans.UpdateStatus(_dbc, -1) = True Then
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300034)
                    Me.Close()
                Else
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300035)
                End If

            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub txtNumproduct_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumproduct.TextChanged
        Try
            ' Any edit to the kit count reruns the calculation, including the programmatic
            ' assignment in btnSubmitWithDraw_Click.
            btnCalculate_Click(sender, e)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSubmitWithDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitWithDraw.Click
        Try
            If grdItem.Rows.Count <= 0 Then Exit Sub

            Dim i As Integer = 0
            Dim PackingSKU As Double = 0
            Dim SKUQty As Double = 0

            ' The first pass works out, for each row except the last grid row, the quantity per
            ' kit as ColQty divided by the kit count, and stores it in ColQty.Tag. It then divides
            ' the withdrawn quantity by that figure and stores the number of kits in
            ' col_Qty_WithDraw.Tag. Example: ColQty 6, kit count 2 and withdraw 9 give 3 per kit
            ' and 3 kits. An empty or non-numeric kit count makes the Integer conversion throw,
            ' and the catch below reports it.
            For i = 0 To grdItem.Rows.Count - 2
                With grdItem.Rows(i)
                    .Cells("ColQty").Tag = CType(.Cells("ColQty").Value, Integer) / CType(txtNumproduct.Text, Integer)
                    .Cells("col_Qty_WithDraw").Tag = CType(.Cells("col_Qty_WithDraw").Value, Integer) / .Cells("ColQty").Tag
                End With
            Next

            ' The first row only has to be a whole number of kits. Every later row must match the
            ' row before it, so all rows carry the same kit count. Example: rows giving 3 and 3
            ' pass, but 3 and 2.5 stop at the second row. Rows already checked keep their new
            ' ColQty when a later row fails.
            For j As Integer = 0 To grdItem.Rows.Count - 2
                ' The Double tags are compared exactly, and each must be a whole number of kits.
                Dim kits As Double = CDbl(grdItem.Rows(j).Cells("col_Qty_WithDraw").Tag)
                If kits = Math.Floor(kits) AndAlso (j = 0 OrElse kits = CDbl(grdItem.Rows(j - 1).Cells("col_Qty_WithDraw").Tag)) Then
                    grdItem.Rows(j).Cells("ColQty").Value = grdItem.Rows(j).Cells("col_Qty_WithDraw").Value
                Else
                    WMS_STD_Master.W_Language.W_MSG_Error("กรุณาตรวจสอบจำนวนสินค้า")
                    grdItem.CurrentCell = grdItem.Rows(j).Cells("ColQty")
                    Exit Sub
                End If

            Next

            ' The shared kit count becomes the new product count. This assignment fires
            ' txtNumproduct_TextChanged and so recalculates.
            txtNumproduct.Text = grdItem.Rows(0).Cells("col_Qty_WithDraw").Tag.ToString
            Dim _trans As New PackingTransaction
            Dim _dbc As New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing

            _dbc.Packing_Index = Packing_Index
            _dbc.Packing_No = txtPacking_No.Text
            ' Status 5 is written first, then the grid is saved through btnSave_Click and editing
            ' is locked.
            Call _trans.UpdateStatus(_dbc, 5)

            Call btnSave_Click(sender, e)
            btnEdit.Enabled = False


        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmPacking_update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Escape closes the form, which goes through the save prompt in FormClosing.
            If e.KeyCode = Keys.Escape Then Me.Close()

            ' Ctrl+Shift+C opens the packing configuration only when the USE_WINDOWNS_CONFIG
            ' setting is on. Afterwards the form text and grid column captions are reapplied with
            ' language set 7.
            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Keys.C Then
                Dim _dbc As New WMS_STD_Formula.config_CustomSetting
                If _dbc.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then
                    Dim form As New WMS_STD_CONFIGURATION.frmConfigPacking
                    form.ShowDialog()
                    Dim lng As New WMS_STD_Master.W_Language
                    lng.SwitchLanguage(Me, 7)
                    lng.SW_Language_Column(Me, grdItem, 7)
                    lng = Nothing
                End If
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Function getSukBOMDetail(ByVal ptrSKUID As String, ByVal ptrCustomerIndex As String) As DataTable


        Try
            Dim strSQL As String = ""
            strSQL = "SELECT ms_SKU.Sku_Index, ms_SKU.SKU_Id , ms_SKU.UnitWeight_Index As UnitWeight, "
            strSQL &= "       ms_SKU.Product_Index, ms_SKU.Str1 As SKU_Name_Thai, ms_SKU.Sku_Id "
            strSQL &= "  , tb_PackingBom.PackingBom_Index "
            strSQL &= " FROM ms_SKU LEFT OUTER JOIN "
            strSQL &= " tb_PackingBom ON ms_SKU.Sku_Index = tb_PackingBom.Sku_Index  "

            ' The SKU id is quote-doubled and trimmed, then inlined into the SQL. The customer
            ' index goes in as a VarChar(13) parameter, and only when it is non-empty.
            strSQL &= " WHERE ms_SKU.SKU_Id = '" & ptrSKUID.Replace("'", "''").Trim & "' "

            ' In SQL, a NULL compared with <> is not true. This condition therefore removes SKUs
            ' with no tb_PackingBom row, even though the join is a LEFT OUTER JOIN.
            strSQL &= " AND (PackingBom_Index <> '' ) "

            Dim ado As New WMS_STD_Formula.SQLCommands
            If ptrCustomerIndex <> "" Then
                strSQL &= " AND ms_SKU.Customer_Index = @Customer_Index "
                ado.SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = ptrCustomerIndex
            End If

            Dim dtb As New DataTable
            ado.SQLComand(strSQL)
            dtb = ado.DataTable

            Return dtb

        Catch ex As Exception
            Throw ex
        End Try

    End Function


    Private Sub SearchSKU()
        Dim DT As New DataTable
        If txtSku_Id.Text.Trim <> "" Then
            DT = getSukBOMDetail(txtSku_Id.Text.Trim, txtCustomer_Id.Tag)

            ' Only the first matching row is used. A match fills the Tag and product name and
            ' enables btnBom. No match, or a blank id, clears the lookup and the item grid.
            If DT.Rows.Count > 0 Then
                txtSku_Id.Tag = DT.Rows(0).Item("Sku_Index").ToString
                txtProduct.Text = DT.Rows(0).Item("SKU_Name_Thai").ToString

                btnBom.Enabled = True
            Else
                ClearSearch()
            End If
        Else
            ClearSearch()
        End If
    End Sub


    Private Sub txtSku_Id_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSku_Id.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SearchSKU()
                ' getSkuDetail receives the Tag as set by SearchSKU, which is an empty string
                ' after a failed lookup. On Enter, a successful lookup also opens the BOM at once.
                getSkuDetail(txtSku_Id.Tag)
                If btnBom.Enabled = True Then
                    btnBom_Click(sender, e)
                End If
            ' Backspace, Delete or Space in the id box drops the lookup and the loaded items, so
            ' the SKU has to be looked up again.
            Case Keys.Back, Keys.Delete, Keys.Space
                ClearSearch()
            Case Else

        End Select
    End Sub

    Private Sub ClearSearch()
        txtSku_Id.Tag = ""
        txtProduct.Text = ""
        btnBom.Enabled = False

        grdItem.Rows.Clear()
        grdItem.DataSource = Nothing
    End Sub

    Private Sub txtSku_Id_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSku_Id.Leave
        ' Leaving the box repeats the lookup but does not open the BOM.
        SearchSKU()
        getSkuDetail(txtSku_Id.Tag)
    End Sub

    Private Sub btnMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemo.Click
        Try


        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
