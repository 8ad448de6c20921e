' A Windows Forms list screen for production orders. On load it localizes the form and grid, fills
' the document-type, status and report combo boxes, and then runs SearchProductionOrder. That
' search builds an SQL filter from the search mode, date range and status, binds the returned
' table to grdProductionOrderItem, colors the rows by status and lets ManageButton set the buttons
' from the current row's colStatus_Id. Add, Edit and double-click open frmProductionOrder modally
' and search again when it closes, while Cancel and Confirm call
' ProductionOrderTransaction.UpdateStatus with -1 or 2. The row actions all read the grid's
' current row, so the list must be loaded before they run.
Imports WMS_STD_Master
Imports WMS_STD_INB_Receive_DataLayer

Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_Master_Datalayer
Imports System.Data.SqlClient
Public Class frmProductionOrderView

    Public Property ProductionOrder_Index As String = ""
    ''' <summary>
    ''' The order matters: the combo boxes are bound before the first search because
    ''' SearchProductionOrder reads cboDocumentStatus.SelectedValue. The helpers rethrow, so any
    ''' failure during loading ends up in this Catch and is shown as an error message.
    ''' </summary>
    Private Sub frmPackingView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The value 202 goes to the caption switch, the column-header switch and
            ' getDocumentType, so all three use the same key. The same pair of switches is run
            ' again after the config dialog in the KeyDown handler.
            Dim lang As New WMS_STD_Master.W_Language(WMS_STD_FORMULA.W_Module.enmLanguage.TH)
            Call lang.SwitchLanguage(Me, 202)
            Call lang.SW_Language_Column(Me, Me.grdProductionOrderItem, 202)

            ' With auto-generation off, only the columns already defined on the grid are shown.
            ' Otherwise binding a DataTable would add a column for each of its fields.
            grdProductionOrderItem.AutoGenerateColumns = False

            Call getDocumentType(202)
            Call getProcessStatus()
            SearchProductionOrder()
            getReportName(7)
            ' This selects the first report. If getReportName returned no rows, index 0 is out of
            ' range and the assignment throws, which the Catch below reports.
            cbPrint.SelectedIndex = 0
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the grid's row count into lbCountRows, using the same number in both places of the
    ''' message, or shows the no-items text when the grid is empty. For example, 12 rows give 12 in
    ''' both spots.
    ''' </summary>
    Public Sub SetnumRows()
        Dim rows As Integer = 0

        rows = grdProductionOrderItem.Rows.Count
        If rows > 0 Then
            lbCountRows.Text = "พบจำนวน " & rows & " รายการ แสดง " & rows & " รายการ"
        Else
            lbCountRows.Text = "ไม่พบรายการ"
        End If

    End Sub

    ''' <summary>
    ''' Binds cbPrint to the report list for the given process id, showing Description with
    ''' Report_Name as the value. Errors are rethrown, so during loading they surface in the Load
    ''' handler's message.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim C_config_Report As New config_Report
        Dim dt As New DataTable
        Try
            C_config_Report.GetListReportName(Process_Id)
            dt = C_config_Report.DataTable

            With cbPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the local references does not release the table, because cbPrint still
            ' holds it as its DataSource.
            C_config_Report = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboDocType with the document types for the process id, showing Description with
    ''' DocumentType_Index as the value. BeginUpdate and EndUpdate stop the box repainting while its
    ''' DataSource is replaced.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim C_DocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.DocTypeUse)

        Dim dt As New DataTable

        Try
            C_DocumentType.getDocumentType(Process_Id)
            dt = C_DocumentType.DataTable
            cboDocType.BeginUpdate()
            With cboDocType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With
            cboDocType.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            C_DocumentType = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sets control captions from a table of Name and txt pairs. Me.Controls(name) only searches
    ''' the form's direct children, so a name that is nested in a container or absent returns
    ''' Nothing, and the assignment throws and is rethrown.
    ''' </summary>
    Public Sub config_txtField(ByVal dtLanguage As DataTable)
        Try
            Dim nrow As Integer = 0
            Dim name As String
            Dim txt As String

            For nrow = 0 To dtLanguage.Rows.Count - 1
                name = dtLanguage.Rows(nrow)("Name").ToString
                txt = dtLanguage.Rows(nrow)("txt").ToString
                Me.Controls(name).Text = txt
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboDocumentStatus to the status list from tb_ProductionOrder, with Status as the
    ''' value. SearchProductionOrder treats a selected value of 0 as no status filter, so the entry
    ''' with value 0 decides what the default search shows.
    ''' </summary>
    Private Sub getProcessStatus()

        Dim C_PO As New tb_ProductionOrder
        Dim DT As New DataTable
        cboDocumentStatus.BeginUpdate()
        Try
            C_PO.getProcessStatus()


            DT = C_PO.DataTable

            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = DT
            End With

            cboDocumentStatus.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            C_PO = Nothing
            DT = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' SaveType 0 is passed with no order index set, unlike Edit, which passes 1 and the row's
    ''' index. The dialog is modal, so the search after it only runs once the dialog closes.
    ''' </summary>
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Try
            Dim F_ProductionOrder As New frmProductionOrder
            F_ProductionOrder.SaveType = 0

            F_ProductionOrder.ShowDialog()
            F_ProductionOrder.Dispose()

            SearchProductionOrder()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Try
            ' An empty grid has no current row, so the handler leaves before reading CurrentRow.
            If grdProductionOrderItem.Rows.Count <= 0 Then : Exit Sub : End If
            Dim F_ProductionOrder As New frmProductionOrder()
            F_ProductionOrder.SaveType = 1
            ' The order key is the ColIndex cell of the current row, passed as a string to the
            ' edit form.
            F_ProductionOrder.ProductionOrder_Index = grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells("ColIndex").Value.ToString()
            Dim Status As String = grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells("colStatus_Id").Value

            F_ProductionOrder.ShowDialog()
            F_ProductionOrder.Dispose()

            SearchProductionOrder()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After the confirmation question, UpdateStatus gets the current row's index from ColIndex and
    ''' its number from ColPack_No, together with status -1.
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Try
            If grdProductionOrderItem.Rows.Count <= 0 Then : Exit Sub : End If

            If W_Language.W_MSG_Confirm_ByIndex(100006) = Windows.Forms.DialogResult.Yes Then : Else : Exit Sub : End If

            Dim F_ProductionOrder As New frmProductionOrder
            Dim C_PO As New ProductionOrderTransaction
            F_ProductionOrder.ProductionOrder_Index = grdProductionOrderItem.CurrentRow.Cells.Item("ColIndex").Value.ToString
            Dim tb_Order As New tb_ProductionOrder
            tb_Order.ProductionOrder_Index = grdProductionOrderItem.CurrentRow.Cells.Item("ColIndex").Value.ToString
            tb_Order.ProductionOrder_No = grdProductionOrderItem.CurrentRow.Cells.Item("ColPack_No").Value.ToString

            ' On success the list is reloaded before the success message, so the row already shows
            ' its new color. A False result only shows the failure message and leaves the grid as
            ' it was.
            If C_PO.UpdateStatus(tb_Order, -1) Then
                'cancel
                SearchProductionOrder()
                W_Language.W_MSG_Information_ByIndex(300034)
            Else
                W_Language.W_MSG_Information_ByIndex(300035)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as Cancel but with status 2. Here the confirmation question is asked
    ''' before the empty-grid check, so it appears even when there is nothing to confirm.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            If W_Language.W_MSG_Confirm_ByIndex(100005) = Windows.Forms.DialogResult.Yes Then : Else : Exit Sub : End If
            If grdProductionOrderItem.Rows.Count <= 0 Then : Exit Sub : End If

            Dim F_ProductionOrder As New frmProductionOrderView

            Dim C_PO As New ProductionOrderTransaction
            F_ProductionOrder.ProductionOrder_Index = grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells.Item("ColIndex").Value.ToString

            Dim tb_Order As New tb_ProductionOrder
            tb_Order.ProductionOrder_Index = grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells.Item("ColIndex").Value.ToString
            ' The cell is looked up as colPack_No here and as ColPack_No in Cancel. DataGridView
            ' matches column names without regard to case, so both reach the same column.
            tb_Order.ProductionOrder_No = grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells.Item("colPack_No").Value.ToString

            If C_PO.UpdateStatus(tb_Order, 2) Then
                ''confirm
                SearchProductionOrder()
                W_Language.W_MSG_Information_ByIndex(300036)
                ' The reload above may already have run ManageButton, and this line comes after
                ' it. Confirm therefore stays disabled until the next cell click or search
                ' recomputes it.
                btnConfirm.Enabled = False
            Else
                W_Language.W_MSG_Information_ByIndex(300037)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Date mode shows both pickers and the "to" label, hides and clears the key box and ticks
    ''' ChkActive. The four key modes below do the reverse.
    ''' </summary>
    Private Sub rdbDO_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDO_Date.CheckedChanged
        dtpDate.Visible = True
        dateEnd.Visible = True
        txtKeySearch.Visible = False
        txtKeySearch.Text = ""
        lb_to.Visible = True
        ChkActive.Checked = True
    End Sub

    ''' <summary>
    ''' The key modes share the same layout; only SearchProductionOrder tells them apart, by which
    ''' radio button is checked.
    ''' </summary>
    Private Sub rdbDO_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDO_No.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        ChkActive.Checked = False
    End Sub

    Private Sub rdbCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCustomer.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        ChkActive.Checked = False
    End Sub

    Private Sub rdbReference_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbReference.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        ChkActive.Checked = False
    End Sub

    Private Sub rdbSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSKU.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        ChkActive.Checked = False
    End Sub

    ''' <summary>
    ''' Also reached from the Enter handler of txtKeySearch. The Catch turns errors rethrown by
    ''' SearchProductionOrder into a message.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            SearchProductionOrder()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a string of " AND ..." clauses over VIEW_ProductionOrderView and passes it, with the
    ''' top-view count, to getProductionOrderView. It then binds the result, colors and counts the
    ''' rows, and updates the buttons.
    ''' </summary>
    Private Sub SearchProductionOrder()
        Dim C_PO As New tb_ProductionOrder
        Dim DT As New DataTable
        Try

            Dim Condition As String = ""
            Dim DayBF As String = ""
            Dim DayEnd As String = ""
            ' Single quotes are doubled because the key is placed inside quoted SQL literals; for
            ' example, O'Neil becomes O''Neil.
            Dim KeySearch As String = txtKeySearch.Text.Replace("'", "''")

            ' Order-number and reference modes add no clause when the box is empty. Customer and
            ' SKU modes always add one, which with an empty key becomes LIKE '%%'.
            If rdbDO_No.Checked Then
                If txtKeySearch.Text <> "" Then
                    Condition = " AND VIEW_ProductionOrderView.ProductionOrder_No like '%" & KeySearch & "%'"
                End If

            ElseIf rdbCustomer.Checked Then
                Condition = " AND VIEW_ProductionOrderView.Customer_Name like '%" & KeySearch & "%'"

            ElseIf rdbReference.Checked Then
                If txtKeySearch.Text <> "" Then
                    Condition = " AND ((VIEW_ProductionOrderView.Ref_No1 LIKE '%" & KeySearch & "%') OR (VIEW_ProductionOrderView.Ref_No2 LIKE '%" & KeySearch & "%'))"
                End If
            ElseIf rdbSKU.Checked Then
                Condition = " AND VIEW_ProductionOrderView.Sku_Id LIKE '%" & KeySearch & "%'"

            End If

            ' Date mode assigns Condition instead of appending to it; since the radio buttons are
            ' exclusive, no key clause is lost. The yyyy/MM/dd format with the invariant culture
            ' keeps the written year independent of the machine's regional calendar.
            If rdbDO_Date.Checked Then
                DayBF = Me.dtpDate.Value.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
                DayEnd = Me.dateEnd.Value.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
                Condition = "  AND VIEW_ProductionOrderView.ProductionOrder_date between '" & DayBF & "' AND  '" & DayEnd & "'"
            End If

            ' A selected status other than 0 filters on that status, while 0 excludes statuses -1
            ' and 3. SelectedValue is an Object compared with an Integer under late binding, so
            ' the combo box must already be bound.
            If cboDocumentStatus.SelectedValue <> 0 Then
                Condition = Condition & " AND VIEW_ProductionOrderView.Status = " & cboDocumentStatus.SelectedValue

            Else
                If ChkActive.Checked = False Then : Condition += " " : Else : End If
                Condition += " AND VIEW_ProductionOrderView.Status Not in (-1, 3)"
            End If

            ' Val reads only the leading number in txttopView, so an empty or non-numeric box
            ' gives 0; how 0 is treated is left to getProductionOrderView.
            C_PO.getProductionOrderView(Condition, Val(txttopView.Text))
            DT = C_PO.DataTable


            grdProductionOrderItem.DataSource = DT
            grdProductionOrderItem.Update()
            grdProductionOrderItem.Refresh()

            Dim I As Integer = 0
            Dim status As Integer

            ' Only the colPack_No cell is colored, using the values in the inline comments: -1
            ' pink, 2 light yellow, 3 light green, 4 medium spring green, 5 blue violet and 6
            ' yellow. Other codes, such as 0 and 1, keep the default color.
            For I = 0 To grdProductionOrderItem.RowCount - 1

                ' A DBNull status cannot be converted to Integer, so such a row ends the search
                ' with an error.
                status = grdProductionOrderItem.Rows(I).Cells("colStatus_Id").Value
                Select Case status
                    Case WMS_STD_FORMULA.W_Module.enuWorkingStatus.Cancel 'Cancel = -1
                        grdProductionOrderItem.Rows(I).Cells.Item("colPack_No").Style.BackColor = Color.Pink


                    Case WMS_STD_FORMULA.W_Module.enuWorkingStatus.Confirm 'Confirm = 2
                        grdProductionOrderItem.Rows(I).Cells.Item("colPack_No").Style.BackColor = Color.LightYellow

                    Case WMS_STD_FORMULA.W_Module.enuProductionOrderStatus.Pending 'Pending = 3
                        grdProductionOrderItem.Rows(I).Cells.Item("colPack_No").Style.BackColor = Color.LightGreen
                    Case WMS_STD_FORMULA.W_Module.enuProductionOrderStatus.IsComplete 'Complete = 4
                        grdProductionOrderItem.Rows(I).Cells.Item("colPack_No").Style.BackColor = Color.MediumSpringGreen
                    Case WMS_STD_FORMULA.W_Module.enuProductionOrderStatus.Start 'Start = 5
                        grdProductionOrderItem.Rows(I).Cells.Item("colPack_No").Style.BackColor = Color.BlueViolet
                    Case WMS_STD_FORMULA.W_Module.enuProductionOrderStatus.Close 'closed = 6
                        grdProductionOrderItem.Rows(I).Cells.Item("colPack_No").Style.BackColor = Color.Yellow
                    Case Else
                End Select
            Next
            Call SetnumRows()

            ' The first row is deselected so nothing looks highlighted after a reload. CurrentRow
            ' can still point at that row, and ManageButton then sets the buttons for it.
            If grdProductionOrderItem.Rows.Count > 0 Then grdProductionOrderItem.Rows(0).Selected = False
            If grdProductionOrderItem.CurrentRow IsNot Nothing Then Call ManageButton()

        Catch ex As Exception
            Throw ex
        Finally
            C_PO = Nothing
            DT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ManageButton reads the grid's current row rather than e.RowIndex, so a click on a header
    ''' recomputes the buttons for whichever row is current.
    ''' </summary>
    Private Sub grdOrderItem_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdProductionOrderItem.CellMouseClick
        Try
            Call ManageButton()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This sets which buttons are enabled from the current row's status. It runs on a cell
    ''' click and after each search that leaves a current row.
    ''' </summary>
    Private Sub ManageButton()
        Try
            If grdProductionOrderItem.Rows.Count <= 0 Then : Exit Sub : End If

            ' The status is held as a string and each Case compares it with an enum value through
            ' late-bound conversion, so "1" matches Awaiting.
            Dim Status As String = grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells("colStatus_Id").Value


            ' Memo is enabled first, and only the Cancel case turns it off again.
            btnMemo.Enabled = True

            ' Each case sets only some of the buttons, and any button a case leaves alone keeps
            ' the state set for the previously managed row. For example, btnSubmit changes only in
            ' the Pending and Cancel cases.
            Select Case Status

                Case WMS_STD_FORMULA.W_Module.enuWorkingStatus.Open '= 0
                    btnConfirm.Enabled = False
                    btn_Cancel.Enabled = False
                    btn_Edit.Enabled = False
                    btnStatus.Enabled = False
                    ' Every case except Confirm makes this row's colselectPackingBill cell
                    ' read-only, and nothing here makes it writable again.
                    grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                    btn_Cancel.Enabled = False

                Case WMS_STD_FORMULA.W_Module.enuWorkingStatus.Awaiting '= 1
                    btnConfirm.Enabled = True
                    btn_Cancel.Enabled = True
                    btn_Edit.Enabled = True
                    btnStatus.Enabled = False
                    grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True

                Case WMS_STD_FORMULA.W_Module.enuWorkingStatus.Confirm '= 2
                    btn_Cancel.Enabled = True
                    btnConfirm.Enabled = False
                    btn_Edit.Enabled = True
                    btnStatus.Enabled = False
                    btn_Print.Enabled = True

                Case WMS_STD_FORMULA.W_Module.enuProductionOrderStatus.Pending '= 3 จัดเสร็จแล้ว
                    btn_Cancel.Enabled = False
                    btnConfirm.Enabled = False
                    btnSubmit.Enabled = True
                    btn_Print.Enabled = True
                    btn_Edit.Enabled = True
                    grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                    btn_Cancel.Enabled = False

                Case WMS_STD_FORMULA.W_Module.enuWorkingStatus.Cancel '= -1
                    btnConfirm.Enabled = False
                    btnSubmit.Enabled = False
                    btnMemo.Enabled = False
                    btn_Print.Enabled = False
                    btn_Edit.Enabled = True
                    grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                    btn_Cancel.Enabled = False
                ' Any other status, such as 4, 5 or 6 from the color table, allows Edit and Print.
                ' Cancel is set True and then False here, so it ends disabled.
                Case Else
                    btn_Cancel.Enabled = True
                    btnConfirm.Enabled = False
                    btn_Edit.Enabled = True
                    btnStatus.Enabled = False
                    btn_Print.Enabled = True
                    grdProductionOrderItem.Rows(grdProductionOrderItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                    btn_Cancel.Enabled = False
            End Select


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnResiveOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResiveOrder.Click
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatus.Click
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the key box runs the same search as the Search button.
    ''' </summary>
    Private Sub txtKeySearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeySearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then : btnSearch_Click(sender, e) : End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' CurrencyOnly judges the typed character, and a True result marks the key handled so the
    ''' character never reaches txttopView.
    ''' </summary>
    Private Sub txttopView_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttopView.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txttopView, e.KeyChar, False)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking reuses the Edit handler, including its empty-grid check and its own error
    ''' handling.
    ''' </summary>
    Private Sub grdPackingItem_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdProductionOrderItem.CellMouseDoubleClick
        btn_Edit_Click(sender, e)
    End Sub

    Private Sub btnMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemo.Click
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the pallet slip form in UPDATE mode for the current row's index. There is no
    ''' empty-grid check here, so with no current row the access throws and the Catch shows the
    ''' error.
    ''' </summary>
    Private Sub btnTAG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTAG.Click
        Try
            Dim frmPalletSlip As New frmPallet_Slip_Main()
            frmPalletSlip.objStatus = frmPallet_Slip_Main.enuOperation_Type.UPDATE
            frmPalletSlip.ProductionOrder_Index = grdProductionOrderItem.CurrentRow.Cells("colIndex").Value.ToString()

            frmPalletSlip.ShowDialog()
            frmPalletSlip.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+Shift+C opens the production order configuration dialog only when the
    ''' USE_WINDOWNS_CONFIG setting is on. Afterwards the language is applied again, so changed
    ''' captions or column headers show without reopening the form.
    ''' </summary>
    Private Sub frmProductionOrderView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.C Then
                Dim C_config_CustomSetting As New WMS_STD_FORMULA.config_CustomSetting
                If C_config_CustomSetting.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then
                    Dim frm As New WMS_STD_CONFIGURATION.frmConfigProductionOrder
                    frm.ShowDialog()
                    frm.Dispose()

                    Dim lang As New WMS_STD_Master.W_Language(WMS_STD_FORMULA.W_Module.enmLanguage.TH)
                    Call lang.SwitchLanguage(Me, 202)
                    Call lang.SW_Language_Column(Me, Me.grdProductionOrderItem, 202)
                    lang = Nothing
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
