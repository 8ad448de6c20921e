' Lets the user list, filter and cancel the tags (pallet slips) of one production order, and fills
' the lookup combos and header fields that this search uses. GetTAG turns the radio buttons, the
' key text, the combos, the date pickers and the status combo into a string of " AND ..." clauses.
' It passes that string to the data layer and binds the resulting table to grdProductionOrderTAG,
' which btnCancel_Click and ChkAll_CheckedChanged later read back. The order index
' (ProductionOrder_Index / _ProductionOrder_Index) must be set before GetTAG runs, or GetTAG
' returns without doing anything. cboDocumentStatus should be bound through getProcessStatus
' first, because GetTAG reads its SelectedValue. Creating tags goes through the
' frmPallet_Slip_OneByone dialog, after which the header and tag list are reloaded.
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports System.Drawing.Printing

Partial Public Class frmPallet_Slip_Main
    Inherits System.Windows.Forms.Form

#Region " Enum Section "

#End Region

#Region " Method Section "

    ''' <summary>
    ''' Binds cboLine to every production line. Its ProductionLine_Index value is what GetTAG puts
    ''' into the ProductionLine_Index clause when rdbLine is checked. Errors are shown to the user
    ''' and not rethrown.
    ''' </summary>
    Private Sub GetLine()
        Try
            Dim objProductionLine As New ms_ProductionLine(ms_ProductionLine.enuOperation_Type.SELECTION)
            Dim dtPlant As New DataTable
            objProductionLine.getAllProductionLine("")
            dtPlant = objProductionLine.GetDataTable
            With cboLine
                .ValueMember = "ProductionLine_Index"
                .DisplayMember = "Description"
                .DataSource = dtPlant
            End With
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboMachinery to the machinery list from ProductionOrderTransaction. GetTAG uses its
    ''' Machinery_Index value when rdbMachinery is checked.
    ''' </summary>
    Private Sub GetMachinery()
        Try
            Dim objMachinery As New ProductionOrderTransaction
            Dim dtMachinery As New DataTable
            objMachinery.SearchData_Machinery("")
            dtMachinery = objMachinery.GetDataTable
            With cboMachinery
                .ValueMember = "Machinery_Index"
                .DisplayMember = "Description"
                .DataSource = dtMachinery
            End With
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboShift to the shift list. GetTAG uses its Shift_Index value when rdbShift is
    ''' checked.
    ''' </summary>
    Private Sub GetShift()
        Try
            Dim objShift As New ProductionOrderTransaction
            Dim dtShift As New DataTable
            objShift.SearchData_Shift("")
            dtShift = objShift.GetDataTable
            With cboShift
                .ValueMember = "Shift_Index"
                .DisplayMember = "Description"
                .DataSource = dtShift
            End With
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region " Method Control Section "
    ''' <summary>
    ''' GetTAG adds a date-range clause only when dtpDate is visible, so this handler is what turns
    ''' date filtering on. Clearing the key text keeps an earlier tag-number or batch value out of
    ''' the next search.
    ''' </summary>
    Private Sub rdbOrder_Date_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbOrder_Date.CheckedChanged
        dtpDate.Visible = True
        txtKeySearch.Visible = False
        cboMachinery.Visible = False
        cboPlant.Visible = False
        cboShift.Visible = False
        cboLine.Visible = False
        txtKeySearch.Text = ""
        If rdbOrder_Date.Checked Then
            lb_to.Visible = True
            dateEnd.Visible = True
        Else
            lb_to.Visible = False
            dateEnd.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Shows only the key-text box. GetTAG then matches the text exactly against
    ''' ProductionOrderTAG_No.
    ''' </summary>
    Private Sub rdbProductionOrderTAG_No_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbProductionOrderTAG_No.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = True
        cboMachinery.Visible = False
        cboPlant.Visible = False
        cboShift.Visible = False
        cboLine.Visible = False
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        dtpDate.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbSupplier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        dtpDate.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Wired to rdbOrder_No. It hides the date picker and the combos, so GetTAG drops the date and
    ''' combo clauses for that choice. GetTAG reads txtKeySearch only when rdbProductionOrderTAG_No
    ''' or rdbBatch is checked.
    ''' </summary>
    Private Sub rdbDepartment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbOrder_No.CheckedChanged
        dtpDate.Visible = False
        cboMachinery.Visible = False
        cboPlant.Visible = False
        cboShift.Visible = False
        cboLine.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the tag-entry dialog in ADDNEW mode when no order is loaded yet and in UPDATE mode
    ''' otherwise. For example, with ProductionOrder_Index = "" the dialog starts as ADDNEW. Once it
    ''' returns an index, GetTAG stops exiting early and the new tags appear.
    ''' </summary>
    Private Sub btnNewOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTAG.Click
        Dim frm As New frmPallet_Slip_OneByOne(frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW)
        Try


            If ProductionOrder_Index = "" Then
                frm.objStatus = frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW
            Else
                frm.objStatus = frmPallet_Slip_OneByOne.enuOperation_Type.UPDATE
            End If

            frm.ProductionOrder_Index = ProductionOrder_Index
            frm.ProductionOrder_No = txtProductionOrder_No.Text
            frm.chkQc = 3
            frm.ShowDialog()

            ' The dialog may create the order, so its index is copied back before the header and
            ' tag list are reloaded with it.
            ProductionOrder_Index = frm.ProductionOrder_Index
            objStatus = enuOperation_Type.UPDATE

            GetProductionOrder_No()
            GetTAG()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try


    End Sub
    Private Sub btnEditOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the ticked tags. The steps run in order: the grid must have rows, at least one row
    ''' must be ticked, no ticked row may have TAG_Status 2, at least one ticked row must have
    ''' TAG_Status 1, and the user must confirm through the remark popup. Any failed step recolours
    ''' the grid and leaves without changing anything.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try


            Dim objTransaction As tb_ProductionOrderTAG

            Dim flag As New Boolean
            Dim rowDelete() As DataRow
            Dim dtbBrowse As New DataTable
            Dim dr As DataRow
            If grdProductionOrderTAG.Rows.Count = 0 Then
                W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            dtbBrowse = CType(Me.grdProductionOrderTAG.DataSource, DataTable)
            ' Commits pending edits in the bound table before selecting from it, so the chkSelect
            ' values set through the grid are the ones Select filters on.
            dtbBrowse.AcceptChanges()
            ' Picks the rows whose chkSelect column equals 1, ordered by that column.
            rowDelete = dtbBrowse.Select( _
                    "chkSelect" _
                    & "=1", "chkSelect")

            If rowDelete.Length <= 0 Then
                SetGridColor()
                Exit Sub
            End If

            objTransaction = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.DELETE)
            ' This check runs over all ticked rows before any delete call. One row with status 2
            ' stops the whole cancel, so nothing is cancelled partly.
            For Each dr In rowDelete
                If dr("TAG_Status") = 2 Then
                    W_MSG_Information("ไม่สามารถยกเลิก Pallet ID: " & dr("ProductionOrderTAG_No") & " นี้ ได้ เนื่องจากมีการรับจัดเก็บแล้ว")
                    SetGridColor()
                    Exit Sub
                End If
            Next

            ' flag is set only if some ticked row has status 1. A selection made only of status -1
            ' rows shows the message and exits.
            flag = False
            For Each dr In rowDelete
                If dr("TAG_Status") = 1 Then
                    flag = True
                End If
            Next

            If False = flag Then
                W_MSG_Information("ไม่มีรายการที่สามารถยกเลิกได้")
                SetGridColor()
                Exit Sub
            End If
            Dim frm As New frmCancelRemark_Popup

            frm.ShowDialog()

            ' Only a confirmed remark goes ahead. Closing the popup without confirming leaves
            ' every tag unchanged.
            If frm.ResultCancelRemark Then
                ' Rows already at -1 are skipped. Each other ticked row passes its own index, the
                ' order index, its Qty_per_TAG and the remark to DeleteAllTagForOrderItem. The
                ' form field ProductionOrderTAG_Index ends up holding the last processed row's
                ' index.
                For Each dr In rowDelete
                    If dr("TAG_Status") <> -1 Then
                        ProductionOrderTAG_Index = dr("ProductionOrderTAG_Index").ToString
                        objTransaction.DeleteAllTagForOrderItem(ProductionOrderTAG_Index, _ProductionOrder_Index, dr("Qty_per_TAG"), frm.cancel_Remark)
                    End If
                Next
            Else
                SetGridColor()
                Exit Sub
            End If

            ' Reloads the header and the list so the cancelled tags show their new status.
            GetProductionOrder_No()
            GetTAG()
            SetGridColor()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim obj As New Object
        obj.ShowDialog()
    End Sub
    ''' <summary>
    ''' GetTAG rethrows its errors, so this handler is where a failed search is reported.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            GetTAG()
            SetGridColor()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ticking ChkAll selects every row except cancelled ones (Col_TAG_Status -1), matching the
    ''' rows btnCancel_Click will process. Unticking it clears every row.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        Dim i As Integer
        Dim rowCount As Integer
        Try
            If grdProductionOrderTAG.Rows.Count = 0 Then
                Exit Sub
            End If

            rowCount = grdProductionOrderTAG.Rows.Count - 1
            For i = 0 To rowCount
                If ChkAll.Checked = True Then


                    If grdProductionOrderTAG.Rows(i).Cells("Col_TAG_Status").Value = -1 Then
                        grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = False
                    Else
                        grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = True
                    End If


                Else
                    grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = False
                End If
            Next
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnAutoGenTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AutoGenTag()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The condition reduces to "status is Assigned or Prepared", and in that case btnCancel is
    ''' enabled. This handler never disables it, so it stays enabled after it has been turned on
    ''' once.
    ''' </summary>
    Private Sub grdTag_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdProductionOrderTAG.SelectionChanged
        Try
            If grdProductionOrderTAG.CurrentRow Is Nothing Then Exit Sub
            If grdProductionOrderTAG.CurrentRow.Index < 0 Then Exit Sub

            Dim StatusTAG As Object


            StatusTAG = grdProductionOrderTAG.CurrentRow.Cells("col_OrderStatus").Value

            If Not (Not (StatusTAG = enuProductionOrderTAG_OrderStatus.Assigned) _
                AndAlso Not (StatusTAG = enuProductionOrderTAG_OrderStatus.Prepared)) Then

                btnCancel.Enabled = True

            Else


            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#End Region

#Region "GetTAG"
    ''' <summary>
    ''' Builds a filter in which each clause starts with " AND ", so the data layer receives a
    ''' fragment to append. Example: index PO1 with rdbProductionOrderTAG_No checked and text T'1
    ''' gives " AND ProductionOrder_Index = 'PO1' AND ProductionOrderTAG_No = 'T''1'".
    ''' </summary>
    Private Sub GetTAG()

        If ProductionOrder_Index = "" Or ProductionOrder_Index Is Nothing Then Exit Sub

        Dim objProductionOrder As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.SELECTION)
        Dim dtProductionOrder As New DataTable
        Dim strSQL As String = ""
        Try

            ' Single quotes are doubled so a quote in the value stays inside the SQL string
            ' literal.
            If Len(_ProductionOrder_Index) > 0 Then
                strSQL = strSQL & " AND ProductionOrder_Index = '" & _ProductionOrder_Index.Replace("'", "''") & "'"
            End If

            If txtKeySearch.Text.Trim <> "" Then
                If rdbProductionOrderTAG_No.Checked Then
                    strSQL = strSQL & " AND ProductionOrderTAG_No = '" & txtKeySearch.Text.Replace("'", "''") & "'"
                ElseIf rdbBatch.Checked Then
                    ' Batch is a prefix match. The text is escaped, trimmed, then followed by %,
                    ' so "AB" matches "AB01" and "AB02".
                    strSQL = strSQL & " AND Batch LIKE '" & txtKeySearch.Text.Replace("'", "''").Trim & "%'"
                End If
            End If

            ' Only one combo clause is added, chosen by whichever of these radios is checked first
            ' in this order. Its SelectedValue is inserted as it is.
            If rdbShift.Checked Then
                strSQL = strSQL & " AND Shift_Index = '" & cboShift.SelectedValue & "'"
            ElseIf rdbPlant.Checked Then
                strSQL = strSQL & " AND Plant_Index = '" & cboPlant.SelectedValue & "'"
            ElseIf rdbMachinery.Checked Then
                strSQL = strSQL & " AND Machinery_Index = '" & cboMachinery.SelectedValue & "'"
            ElseIf rdbLine.Checked Then
                strSQL = strSQL & " AND ProductionLine_Index = '" & cboLine.SelectedValue & "'"
            End If

            ' The range runs from the start of dtpDate's day to 23:59:59 of dateEnd's day, both
            ' written as yyyy/MM/dd. If dateEnd is earlier than dtpDate, BETWEEN returns no rows.
            If dtpDate.Visible Then
                strSQL = strSQL & " AND ProductionOrder_date BETWEEN '" & dtpDate.Value.ToString("yyyy/MM/dd 00:00:00 ") & "' AND '" _
                    & dateEnd.Value.ToString("yyyy/MM/dd 23:59:59") & "'"
            End If


            ' A status value of 0 adds no clause, so all statuses are listed. Any other value adds
            ' an exact TAG_Status match.
            Dim DocumentStatus As Object = cboDocumentStatus.SelectedValue
            If DocumentStatus = 0 Then
                strSQL &= " "
            Else
                strSQL += " AND TAG_Status=" & cboDocumentStatus.SelectedValue
            End If

            ' The message appears only when no clause at all was added.
            If strSQL.Trim = "" Then
                W_MSG_Information("กรุณาป้อนเงื่อนไขการค้นหา")
                Exit Sub
            End If

            objProductionOrder.getVIEW_ProductionOrderTAG_Header(strSQL)
            dtProductionOrder = objProductionOrder.DataTable
            grdProductionOrderTAG.Refresh()
            grdProductionOrderTAG.DataSource = dtProductionOrder


            If dtProductionOrder.Rows.Count = 0 Then
            End If

            Dim i As Integer
            Dim rowCount As Integer
            Dim sel As DataGridView

            ' Pairs grid row i with table row i. This holds while the grid shows the table in its
            ' bound order. Each row's tick is cleared, a cancelled tag's number is coloured pink,
            ' and weight and volume are reformatted to two decimals, so 12.5 becomes "12.50".
            rowCount = grdProductionOrderTAG.Rows.Count - 1

            For i = 0 To rowCount

                If dtProductionOrder.Rows(i)("Print_Status").ToString = "1" Then
                    sel = grdProductionOrderTAG
                    sel = Nothing

                End If

                If dtProductionOrder.Rows(i)("TAG_Status").ToString = "-1" Then
                    grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Style.BackColor = Color.Pink
                    grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = False


                Else
                    grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = False
                End If

                grdProductionOrderTAG.Rows(i).Cells("col_weight").Value = CType(grdProductionOrderTAG.Rows(i).Cells("col_weight").Value, Double).ToString("#0.00")
                grdProductionOrderTAG.Rows(i).Cells("col_volume").Value = CType(grdProductionOrderTAG.Rows(i).Cells("col_volume").Value, Double).ToString("#0.00")


            Next
            ' Shows the number of rows returned by the query, then lets SetnumRows update the
            ' grid's row numbering.
            txtTAGCount.Text = dtProductionOrder.Rows.Count
            SetnumRows()
        Catch ex As Exception
            ' Errors go back to the caller. btnSearch_Click, btnNewOrder_Click and btnCancel_Click
            ' report them.
            Throw ex

        Finally
            objProductionOrder = Nothing
            dtProductionOrder = Nothing
        End Try

    End Sub
#End Region

#Region "GetProductionOrder_No"
    ''' <summary>
    ''' Loads the header of the current order into the read-only fields. Ref_No5 is stored in both
    ''' _Ref and _DocumentPlan_No. A header Status of 2 disables the new, save and confirm buttons,
    ''' and nothing here re-enables them when the status differs. No rows leaves all fields as they
    ''' were.
    ''' </summary>
    Private Sub GetProductionOrder_No()
        Dim obj As New ProductionOrderTransaction_TAG(ProductionOrderTransaction_TAG.enuOperation_Type.GetHeader)
        Dim dt As New DataTable
        Try
            obj.getProductionHeader(_ProductionOrder_Index)
            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                txtProductionOrder_No.Text = dt.Rows(0).Item("ProductionOrder_No").ToString
                txtProductionOrder_date.Text = Format(dt.Rows(0).Item("ProductionOrder_date"), "dd/MM/yyyy").ToString
                txtCustomer.Text = dt.Rows(0).Item("Customer_Name").ToString
                _Ref = dt.Rows(0).Item("Ref_No5").ToString
                _DocumentPlan_No = _Ref
                txtRef.Text = _Ref
                If CDbl(dt.Rows(0).Item("Status").ToString) = 2 Then
                    btnNewTAG.Enabled = False
                    btnSaveTag.Enabled = False
                    btnConfirm.Enabled = False
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Get Item non Tag"

    ''' <summary>
    ''' Returns the items of the current order that the data layer reports as having no tag yet.
    ''' Failures are rethrown to the caller.
    ''' </summary>
    Private Function GetOrderItemNonTag() As DataTable
        Dim EntItem As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.SELECTION)
        Try

            EntItem.getOrderItemNonTag(_ProductionOrder_Index)
            Return EntItem.GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Binds cboDocumentStatus. Its Status value is what GetTAG compares with TAG_Status, and 0
    ''' means no status filter.
    ''' </summary>
    Private Sub getProcessStatus()
        Dim obj As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.SELECTION)
        Dim dt As New DataTable
        Try

            obj.getProcessStatus()
            dt = obj.DataTable
            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = dt

            End With

        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

#Region "GETAUTO_GENTAG "

    ''' <summary>
    ''' Reads the AUTO_GENTAG setting into _DEFAULT_AUTO_TAG. A missing setting gives NotGen, and a
    ''' non-numeric value makes CInt throw, which is passed to the caller.
    ''' </summary>
    Public Sub SetAUTO_GENTAG()


        Dim ent As New config_CustomSetting
        Dim dt As New DataTable
        Try
            ent.GetConfig_Value("AUTO_GENTAG", "")
            dt = ent.DataTable
            If dt.Rows.Count > 0 Then
                _DEFAULT_AUTO_TAG = CInt(dt.Rows(0).Item("Config_Value").ToString())
            Else
                _DEFAULT_AUTO_TAG = enmGenTag_Type.NotGen
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            ent = Nothing
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Writes "name,driver,port" as the Device entry of the windows profile section. For example,
    ''' LabelPrn, winspool and USB001 give "LabelPrn,winspool,USB001".
    ''' </summary>
    Private Sub SetDefaultPrinter(ByVal PrinterName As String, ByVal DriverName As String, ByVal PrinterPort As String)
        Dim str As String
        str = PrinterName & "," & DriverName & "," & PrinterPort

        WriteProfileString("windows", "Device", str)
    End Sub

    ''' <summary>
    ''' Returns the ITEM_BARCODE_TEMPLATE setting, or an empty string when the setting is missing or
    ''' the lookup fails. A failure is shown to the user here and not thrown.
    ''' </summary>
    Private Function GetItemBarcode_TemplateFile()
        Dim strTemplateFile As String = ""

        Dim ent As New config_CustomSetting
        Dim dt As New DataTable
        Try
            ent.GetConfig_Value("ITEM_BARCODE_TEMPLATE", "")
            dt = ent.DataTable
            If dt.Rows.Count > 0 Then
                strTemplateFile = dt.Rows(0).Item("Config_Value").ToString()

            End If


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        Finally
            dt = Nothing
            ent = Nothing
        End Try

        Return strTemplateFile
    End Function


    ''' <summary>
    ''' Prints a fixed line of text at position (10,10). HasMorePages is never set, so each print
    ''' job ends after this single page.
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles docToPrint.PrintPage

        Dim printFont As Font
        Dim st As String

        ' Get and display the data to be printed.
        st = "In document_PrintPage method."

        ' This code will simply print an indicator string.

        ' Create the printing font.
        ' This font prints at 35 points with no formatting effects.

        printFont = New Font("Arial", 35, FontStyle.Regular)

        ' Draw the string to the PrintPageEventArgs e.Graphics object.

        e.Graphics.DrawString(st, printFont, System.Drawing.Brushes.Black, 10, 10)
        ' The font is created for every page, so it is disposed here once drawing is done.
        printFont.Dispose()

    End Sub


End Class
