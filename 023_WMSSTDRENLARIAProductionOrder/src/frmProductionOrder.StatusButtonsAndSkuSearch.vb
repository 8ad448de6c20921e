' Fills the form's lookup combo boxes and handles the SKU search, the grid's popup buttons and the
' buttons that change the order's status. Plant, production line and machinery cascade: choosing a
' plant reloads the lines, and a change of line reloads the machinery. A customer must be entered
' before any SKU lookup, and the looked-up Sku_Index is kept in txtSku_Id.Tag for later steps.
' Confirm, cancel and submit-withdraw each build a tb_ProductionOrder from ProductionOrder_Index
' and the order number, then pass a numeric status to ProductionOrderTransaction.UpdateStatus.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer.ms_Sku
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction
Imports System.Data.SqlClient
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_Formula

Partial Public Class frmProductionOrder
    Inherits System.Windows.Forms.Form

#Region ""
    ''' <summary>
    ''' Rebinds cboLine to the lines of one plant. Binding a new DataSource can raise
    ''' cboLine.SelectedIndexChanged, which then reloads the machinery list for the newly selected
    ''' line.
    ''' </summary>
    Private Sub GetLineFilterBy_Plant(ByVal pIndex As String)
        Try
            Dim _Dal As New ms_ProductionLine(ms_ProductionLine.enuOperation_Type.SEARCH)
            Dim _Dt As New DataTable

            ' Single quotes in the index are doubled before it goes into the SQL filter text, so
            ' A'B becomes A''B.
            _Dal.getAllProductionLine(" AND Plant_Index = '" & Replace(pIndex, "'", "''") & "'")
            _Dt = _Dal.GetDataTable

            ' NewRow copies the schema of the returned table, so the ProductionLine_Index and
            ' Description columns must exist in the result. If either is missing, the assignment
            ' throws and the Catch below shows the message.
            Dim row As DataRow = _Dt.NewRow
            row("ProductionLine_Index") = "-11"
            row("Description") = "ไม่ระบุ"
            ' The placeholder row, keyed "-11", is inserted at position 0 so it is listed first
            ' and is what the combo selects after binding.
            _Dt.Rows.InsertAt(row, 0)

            With cboLine
                .ValueMember = "ProductionLine_Index"
                .DisplayMember = "Description"
                .DataSource = _Dt
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every machinery row, since the filter is empty, and binds it to cboMachinery with the
    ''' same placeholder row at the top.
    ''' </summary>
    Private Sub GetMachinery()
        Try
            Dim _Dal As New ProductionOrderTransaction
            Dim _Dt As New DataTable

            _Dal.SearchData_Machinery("")
            _Dt = _Dal.GetDataTable

            Dim row As DataRow = _Dt.NewRow
            row("Machinery_Index") = "-11"
            row("Description") = "ไม่ระบุ"
            _Dt.Rows.InsertAt(row, 0)

            With cboMachinery
                .ValueMember = "Machinery_Index"
                .DisplayMember = "Description"
                .DataSource = _Dt
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same binding as GetMachinery, but only for one production line. When the line
    ''' placeholder is selected, "-11" is passed on as the filter value.
    ''' </summary>
    Private Sub GetMachinery_FilterBy_ProductionLine(ByVal pIndex As String)
        Try
            Dim _Dal As New ProductionOrderTransaction
            Dim _Dt As New DataTable

            _Dal.SearchData_Machinery_FilterBy_ProductionLine(pIndex)
            _Dt = _Dal.GetDataTable

            Dim row As DataRow = _Dt.NewRow
            row("Machinery_Index") = "-11"
            row("Description") = "ไม่ระบุ"
            _Dt.Rows.InsertAt(row, 0)

            With cboMachinery
                .ValueMember = "Machinery_Index"
                .DisplayMember = "Description"
                .DataSource = _Dt
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds all shifts to cboShift, with the placeholder row at the top.
    ''' </summary>
    Private Sub GetShift()
        Try
            Dim _Dal As New ProductionOrderTransaction
            Dim _Dt As New DataTable

            _Dal.SearchData_Shift("")
            _Dt = _Dal.GetDataTable

            Dim row As DataRow = _Dt.NewRow
            row("Shift_Index") = "-11"
            row("Description") = "ไม่ระบุ"
            _Dt.Rows.InsertAt(row, 0)

            With cboShift
                .ValueMember = "Shift_Index"
                .DisplayMember = "Description"
                .DataSource = _Dt
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
    End Sub

#End Region

    ''' <summary>
    ''' Unlike the other loaders, this one adds no placeholder row and rethrows errors to its caller
    ''' instead of showing them. DisplayMember and ValueMember are set after DataSource, inside
    ''' BeginUpdate/EndUpdate, so the list is not redrawn between the two settings.
    ''' </summary>
    Private Sub getCurrency()
        Dim objCurrency As New svms_Currency
        Try
            With objCurrency
                .SearchData_Click("", "")
                cboCurrency.DataSource = .GetDataTable
                cboCurrency.BeginUpdate()
                cboCurrency.DisplayMember = "Description"
                cboCurrency.ValueMember = "Currency_index"
                cboCurrency.EndUpdate()
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objCurrency = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Handles clicks on the button columns of grdItemPRO. The column is identified by its Name,
    ''' not by its header text.
    ''' </summary>
    Private Sub grdItem_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItemPRO.CellClick
        Try

            ' RowIndex -1 is the column header and ColumnIndex -1 is the row header; neither is a
            ' real cell.
            If e.RowIndex <= -1 Then Exit Sub
            If e.ColumnIndex = -1 Then Exit Sub
            If grdItemPRO.CurrentRow.Index < 0 Then Exit Sub

            Dim headerText As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name


            If headerText = "btn_Sku_Popup" Then
                ' The SKU popup is filtered by customer, so an empty customer stops here with
                ' message 8.
                If txtCustomer_Id.Text = "" Then
                    W_Language.W_MSG_Information_ByIndex(8) : Exit Sub
                End If
                ' A row whose button cell Tag is a single space never opens the popup.
                If grdItemPRO.Rows(e.RowIndex).Cells("btn_Sku_Popup").Tag <> " " Then
                    Dim frmProduct_Popup As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, txtCustomer_Id.Tag)
                    frmProduct_Popup.Customer_Index = txtCustomer_Id.Tag
                    ' When a header SKU is entered, its Sku_Index is excluded from the popup list
                    ' through ConditionSql.
                    If txtSku_Id.Text <> "" Then
                        frmProduct_Popup.ConditionSql = " and  ms_Sku.Sku_Index <> '" & txtSku_Id.Tag.ToString() & "'"
                    End If
                    frmProduct_Popup.ShowDialog()
                    frmProduct_Popup.Close()

                    ' Sku_ID is read after the dialog closes but before Dispose, then written into
                    ' the clicked row's ColSKU_Id cell.
                    grdItemPRO.Rows(e.RowIndex).Cells("ColSKU_Id").Value = frmProduct_Popup.Sku_ID
                    frmProduct_Popup.Dispose()
                End If

            ElseIf headerText = "btn_ItemStatus" Then
                Dim frmItemStatus_Popup As New frmItemStatus_Popup

                ' A row must already hold a SKU before its item status can be chosen.
                If grdItemPRO.Rows(e.RowIndex).Cells("ColSKU_Id").Value Is Nothing Then
                    W_Language.W_MSG_Information_ByIndex(300008) : Exit Sub
                End If
                frmItemStatus_Popup.ShowDialog()
                grdItemPRO.Rows(e.RowIndex).Cells("cbo_ItemStatus").Value = frmItemStatus_Popup.ItemStatus_Index
                frmItemStatus_Popup.Close()
                frmItemStatus_Popup.Dispose()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This prompt only appears while btnSave is enabled. Answering Yes cancels the close and runs
    ''' the save, so the form stays open; answering No lets it close without saving.
    ''' </summary>
    Private Sub frmPacking_update_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If btnSave.Enabled = True Then
                If MessageBox.Show("คุณต้องการบันทึกข้อมูลใช่หรือไม่ ", "ยืนยันการบันทึกข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    e.Cancel = True
                    btnSave_Click(sender, New EventArgs)
                End If

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switches the form into edit mode. SaveType becomes 1, save, print and delete are enabled,
    ''' and edit is disabled so it cannot be pressed twice.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            SaveType = 1
            btnSave.Enabled = True
            btnPrint.Enabled = True
            btnEdit.Enabled = False
            btnDelete.Enabled = True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After the user confirms, the order is passed to UpdateStatus with status 2. On success the
    ''' confirm button is disabled; on failure message 300037 is shown and the button stays enabled.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            If W_Language.W_MSG_Confirm_ByIndex(100005) = Windows.Forms.DialogResult.Yes Then
                Dim f As New frmProductionOrder
                Dim _Tran As New ProductionOrderTransaction

                f.ProductionOrder_Index = Me.ProductionOrder_Index

                Dim _Dal As New tb_ProductionOrder
                _Dal.ProductionOrder_Index = Me.ProductionOrder_Index
                _Dal.ProductionOrder_No = txtProductionOrder_No.Text
                If _Tran.UpdateStatus(_Dal, 2) = True Then
                    W_Language.W_MSG_Information_ByIndex(300036)
                    btnConfirm.Enabled = False
                Else
                    W_Language.W_MSG_Information_ByIndex(300037)
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern as confirm, with status -1. On success Me.Close runs, which passes
    ''' through FormClosing and can still prompt to save if btnSave is enabled.
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Try
            If W_Language.W_MSG_Confirm_ByIndex(100006) = Windows.Forms.DialogResult.Yes Then
                Dim f As New frmProductionOrder
                Dim _Tran As New ProductionOrderTransaction

                f.ProductionOrder_Index = Me.ProductionOrder_Index

                Dim _Dal As New tb_ProductionOrder
                _Dal.ProductionOrder_Index = Me.ProductionOrder_Index
                _Dal.ProductionOrder_No = txtProductionOrder_No.Text
                If _Tran.UpdateStatus(_Dal, -1) = True Then
                    W_Language.W_MSG_Information_ByIndex(300034)
                    Me.Close()
                Else
                    W_Language.W_MSG_Information_ByIndex(300035)
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every change to the quantity text reruns the calculation, including the change made in code
    ''' by btnSubmitWithDraw_Click.
    ''' </summary>
    Private Sub txtNumproduct_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumproduct.TextChanged
        Try
            btnCalculate_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Derives a production quantity from the withdrawn quantities and needs every item row to give
    ''' the same count. Example: ColQty 20 with txtNumproduct 10 gives a per-unit Tag of 2; a
    ''' withdrawal of 30 then gives 30 / 2 = 15. The loops stop at Count - 2, so the grid's last row
    ''' is never read.
    ''' </summary>
    Private Sub btnSubmitWithDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitWithDraw.Click
        Try
            If grdItemPRO.Rows.Count <= 0 Then Exit Sub
            Dim i As Integer = 0 : Dim total As Double = 0.0 : Dim percent As Double = 0.0

            For i = 0 To grdItemPRO.Rows.Count - 2
                With grdItemPRO.Rows(i)
                    ' CInt rounds the cell value and the product count to whole numbers before
                    ' dividing. The result is a Double and is kept in the cell's Tag, not its
                    ' Value.
                    .Cells("ColQty").Tag = CInt(.Cells("ColQty").Value) / CInt(txtNumproduct.Text)
                    .Cells("col_Qty_WithDraw").Tag = CInt(.Cells("col_Qty_WithDraw").Value) / .Cells("ColQty").Tag

                End With
            Next

            ' Each row is compared with the row before it, so one mismatch anywhere stops the
            ' whole submit. Row 0 is the first reference.
            For j As Integer = 0 To grdItemPRO.Rows.Count - 2
                If j = 0 Then
                    ' Row 0 only sets the reference ratio, and its ColQty is overwritten with its
                    ' withdrawn quantity without any check.
                    grdItemPRO.Rows(j).Cells("ColQty").Value = grdItemPRO.Rows(j).Cells("col_Qty_WithDraw").Value
                    Continue For
                End If
                ' Ratios are compared after CInt, so 14.6 and 15.4 both become 15 and are treated
                ' as equal.
                If CInt(grdItemPRO.Rows(j).Cells("col_Qty_WithDraw").Tag) = CInt(grdItemPRO.Rows(j - 1).Cells("col_Qty_WithDraw").Tag) Then
                    grdItemPRO.Rows(j).Cells("ColQty").Value = grdItemPRO.Rows(j).Cells("col_Qty_WithDraw").Value
                Else
                    ' The check stops at the first mismatching row and moves the current cell
                    ' there. Rows checked before it keep their ColQty values, already overwritten.
                    W_Language.W_MSG_Error("กรุณาตรวจสอบจำนวนสินค้า") : grdItemPRO.CurrentCell = grdItemPRO.Rows(j).Cells("ColQty") : Exit Sub
                End If

            Next

            ' Setting this text raises TextChanged, which runs btnCalculate_Click with the new
            ' count before the status update and the save.
            txtNumproduct.Text = grdItemPRO.Rows(0).Cells("col_Qty_WithDraw").Tag.ToString()
            Dim _Tran As New ProductionOrderTransaction
            Dim _Dal As New tb_ProductionOrder
            _Dal.ProductionOrder_Index = ProductionOrder_Index
            _Dal.ProductionOrder_No = txtProductionOrder_No.Text
            ' The result of UpdateStatus with status 5 is not checked; the save runs whatever it
            ' returns.
            _Tran.UpdateStatus(_Dal, 5)
            btnSave_Click(sender, e)
            btnEdit.Enabled = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form, which goes through the FormClosing save prompt.
    ''' </summary>
    Private Sub frmPacking_update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If

            ' Ctrl+Shift+C opens the configuration form only when the USE_WINDOWNS_CONFIG setting
            ' is on. Afterwards the form labels and grid column headers are reapplied in Thai so
            ' changes made there appear at once.
            If e.Control = True And e.Shift = True And e.KeyCode = Keys.C Then
                Dim _config As New config_CustomSetting
                If _config.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim _frm As New frmConfigProductionOrder : _frm.ShowDialog()
                    Dim lang As W_Language = New W_Language(W_Module.enmLanguage.TH)
                    lang.SwitchLanguage(Me, W_Module.enuLanguageIndex.frmProductionOrder)
                    lang.SW_Language_Column(Me, grdItemPRO, W_Module.enuLanguageIndex.frmProductionOrder)
                    lang = Nothing
                End If
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a SKU by its code, joined to its packing BOM rows. The WHERE test on
    ''' PackingBom_Index drops SKUs that have no BOM row, because NULL fails the &lt;&gt;
    ''' comparison, so the LEFT join keeps only matches. One row is returned per BOM row.
    ''' </summary>
    Private Function getSukBOMDetail(ByVal ptrSKUID As String, ByVal ptrCustomerIndex As String) As DataTable
        Try
            Dim _com As SQLCommands
            Dim _dt As DataTable
            Dim strSql As String = ""

            strSql = "SELECT ms_SKU.Sku_Index, ms_SKU.SKU_Id , ms_SKU.UnitWeight_Index As UnitWeight, "
            strSql &= "       ms_SKU.Product_Index, ms_SKU.Str1 As SKU_Name_Thai, ms_SKU.Sku_Id "

            strSql &= "  , tb_PackingBom.PackingBom_Index "  '-- ส่วนผสมของบอส

            strSql &= " FROM ms_SKU LEFT OUTER JOIN "
            strSql &= " tb_PackingBom ON ms_SKU.Sku_Index = tb_PackingBom.Sku_Index  "

            ' The code has its quotes doubled and is then trimmed before it goes into the query.
            strSql &= " WHERE ms_SKU.SKU_Id = '" & ptrSKUID.Replace("'", "''").Trim & "' "
            strSql &= " AND (PackingBom_Index <> '' ) "
            _com = New SQLCommands
            _dt = New DataTable

            _com.SQLComand(strSql)
            _dt = _com.DataTable
            Return _dt

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the SKU code matches a SKU with a BOM. It then stores the first row's
    ''' Sku_Index in txtSku_Id.Tag, shows the name and enables btnBom. An empty code or no match
    ''' clears the search and returns False.
    ''' </summary>
    Private Function SearchSKU() As Boolean
        Dim _dt As New DataTable
        If txtSku_Id.Text.Trim <> "" Then
            _dt = getSukBOMDetail(txtSku_Id.Text.Trim(), txtCustomer_Id.Tag)

            If _dt.Rows.Count > 0 Then
                txtSku_Id.Tag = _dt.Rows(0)("Sku_Index").ToString
                txtProduct.Text = _dt.Rows(0)("SKU_Name_Thai").ToString

                btnBom.Enabled = True
                Return True
            Else
                ClearSearch()
                Return False
            End If
        Else
            ClearSearch()
            Return False
        End If


    End Function
    ''' <summary>
    ''' On Enter, and only once a customer is set, a successful lookup loads the SKU detail from the
    ''' stored Tag. Because SearchSKU has just enabled btnBom, the BOM step then runs at once.
    ''' Backspace, Delete or Space clear the lookup, so a stale Tag or grid is not left behind an
    ''' edited code.
    ''' </summary>
    Private Sub txtSku_Id_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSku_Id.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCustomer_Id.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(8) : Exit Sub
            End If
            If SearchSKU() Then
                getSkuDetail(txtSku_Id.Tag)
                If (btnBom.Enabled = True) Then
                    btnBom_Click(sender, e)
                End If
            End If

        ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Space Then
            ClearSearch()
        End If

    End Sub

    ''' <summary>
    ''' Resets everything SearchSKU fills in: the stored Sku_Index, the product name, the BOM button
    ''' and the item grid.
    ''' </summary>
    Private Sub ClearSearch()
        txtSku_Id.Tag = ""
        txtProduct.Text = ""

        btnBom.Enabled = False

        grdItemPRO.Rows.Clear()
        grdItemPRO.DataSource = Nothing
    End Sub


    Private Sub txtSku_Id_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSku_Id.Leave
    End Sub

    Private Sub btnMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemo.Click
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the machinery list for the selected line; SelectedValue may be the "-11"
    ''' placeholder.
    ''' </summary>
    Private Sub cboLine_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLine.SelectedIndexChanged
        Try
            GetMachinery_FilterBy_ProductionLine(cboLine.SelectedValue)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the production lines for the selected plant, which in turn cascades to the machinery
    ''' list.
    ''' </summary>
    Private Sub cboPlant_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPlant.SelectedIndexChanged
        Try
            GetLineFilterBy_Plant(cboPlant.SelectedValue)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Operation modes nested in the form, numbered 0 to 5 from ADDNEW to NULL.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        CANCEL = 4
        NULL = 5
    End Enum

End Class
