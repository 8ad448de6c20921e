' Lists invoices in a grid and drives the actions taken on them. SearchInvoice turns the search
' controls into a SQL WHERE fragment for tb_Invoice.getInvoiceView, binds the result, tints each
' row by status and then calls ManageButtom, which enables the buttons allowed for the current
' row's status. Add, edit, payment, cancel and confirm open editors or call the data layer, then
' re-run SearchInvoice so the grid shows the change. Printing branches on the Report_Name chosen
' in cboPrint; some branches first ask frmPrintCharge which charge groups to include and write a
' charge status back per group before a Crystal report is shown. txtKeySearch.Tag is shared state:
' it holds a customer index that narrows the customer search, the service charge list and the
' charge group list.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Public Class frmInvoiceView

    ''' <summary>
    ''' Public string slots that other forms can set or read. In this file only ParameterRPT_1 and
    ''' ParameterRPT_2 are written, by the INV_PRINTOUT print branch, as dd/MM/yyyy text.
    ''' </summary>
    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
    Public ParameterRPT_5 As String = ""
    Public ParameterRPT_6 As String = ""
    Public ParameterCusName As String = ""
    Public ParameterSku As String = ""
    Public Customer_Name As String = ""
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the invoice editor in Save mode as a modal dialog. The grid is re-queried only after
    ''' the dialog closes, so a newly saved invoice shows at once.
    ''' </summary>
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim frm As New frmInvoice
            frm.SaveType = frmInvoice.enuSaveType.Save
            frm.ShowDialog()
            SearchInvoice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies translated captions (code 22) to the form and to the grid's column headers, and
    ''' fixes the culture. It then binds the combos in order: status, which can already trigger a
    ''' first search; print reports for process 21; the user's default customer; and the service
    ''' charges. The service charges depend on the customer index that the previous step may have
    ''' put in txtKeySearch.Tag.
    ''' </summary>
    Private Sub frmMainInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim l As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.ENGLISH)
            l.SwitchLanguage(Me, 22)
            l.SW_Language_Column(Me, grdInvoiceItem, 22)
            ' en-GB fixes how dates and numbers are formatted and parsed from here on, including
            ' the date text this form writes into queries and DataTable.Select expressions.
            System.Windows.Forms.Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            ' Only columns designed on the grid are shown, so the lookups by names such as
            ' col_Invoice_index and Col_StatusID rely on those designed columns.
            grdInvoiceItem.AutoGenerateColumns = False
            getProcessStatus()
            cboPrint.SelectedIndex = 0
            getReportName(21)
            SET_DEFAULT_CUSTOMER_BYUSER()
            getCboServiceCharge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboPrint to the report list stored for the given process id. Each entry's value is its
    ''' Report_Name, which btn_Print_Click upper-cases and matches against its cases. Errors are
    ''' rethrown to the caller's handler.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim conf As New WMS_STD_Master.config_Report
        Dim dt As New DataTable
        Try
            conf.GetListReportName(Process_Id)
            dt = conf.DataTable

            With Me.cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            conf = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the document status combo with Status as its value. BeginUpdate and EndUpdate suppress
    ''' repainting while the data source is swapped.
    ''' </summary>
    Private Sub getProcessStatus()
        Dim rtv As New BelvaLia_Datalayer.tb_Invoice
        Dim dt As New DataTable
        cboDocumentStatus.BeginUpdate()
        Try
            rtv.getProcessStatus()
            dt = rtv.DataTable()
            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = dt
            End With
            cboDocumentStatus.EndUpdate()
            ' On success the GoTo leaves the Try, after the Finally has released the locals, and
            ' reaches the default selection. On an error the exception is rethrown and the
            ' selection is skipped.
            GoTo ExitRoutine
        Catch ex As Exception
            Throw ex
        Finally
            rtv = Nothing
            dt = Nothing
        End Try
ExitRoutine:
        ' Selecting the first status can raise SelectedIndexChanged, which runs SearchInvoice
        ' during form load.
        cboDocumentStatus.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Needs at least one row. Opens the editor in Edit mode for the invoice in the current row,
    ''' then re-queries the grid.
    ''' </summary>
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            If grdInvoiceItem.Rows.Count <= 0 Then Exit Sub
            Dim frm As New frmInvoice
            frm.SaveType = frmInvoice.enuSaveType.Edit
            frm.Invoice_index = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString
            frm.ShowDialog()
            SearchInvoice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switches the search to the date range: the pickers show, and the key text is hidden and
    ''' cleared. ChkActive is ticked here because SearchInvoice opens a parenthesis around the date
    ''' condition only when ChkActive is ticked and the status is 0.
    ''' </summary>
    Private Sub rad_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate.CheckedChanged
        Try
            dtpBegindate.Visible = True
            dtpEndDate.Visible = True
            txtKeySearch.Visible = False
            txtKeySearch.Text = ""
            lblto.Visible = True
            ChkActive.Checked = True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Switches to invoice-number search. The key text box is shown and cleared, and ChkActive is
    ''' unticked, so status 0 adds no status condition.
    ''' </summary>
    Private Sub rad_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNo.CheckedChanged
        Try
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""
            ChkActive.Checked = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub rad_CusName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCusName.CheckedChanged
        Try
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""
            ChkActive.Checked = False
            ' CheckedChanged also fires for the radio being unchecked. Tying the popup button's
            ' visibility to Checked therefore shows the button only in customer-name mode and
            ' hides it when another mode is picked.
            btnPop_Search.Visible = radCusName.Checked
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Memo search uses the key text as a Memo_ID prefix and unticks ChkActive like the other text
    ''' modes.
    ''' </summary>
    Private Sub radMemo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMemo.CheckedChanged
        Try
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""
            ChkActive.Checked = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' SearchInvoice rethrows its errors, and they are reported here.
    ''' </summary>
    Private Sub btn_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call SearchInvoice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Builds a WHERE fragment, which starts with AND whenever it is not empty. It passes the
    ''' fragment, an empty ORDER BY and the row limit from txttopView to getInvoiceView, binds the
    ''' result and recolours the rows. With boolChargeFilter True, the whole first block (number,
    ''' customer, date, memo and status) is skipped, leaving only the customer and charge conditions
    ''' built further down.
    ''' </summary>
    Private Sub SearchInvoice(Optional ByVal boolChargeFilter As Boolean = False)
        Dim rtv As New BelvaLia_Datalayer.tb_Invoice
        Dim dSet As New DataTable
        Dim stWhere As String = ""
        Dim stOrderBY As String = ""
        Try
            ' Returns without querying until the status combo has a value, which covers the
            ' SelectedIndexChanged calls raised while it is being bound.
            If cboDocumentStatus.SelectedValue Is Nothing Then Exit Sub

            If boolChargeFilter = False Then
                ' Single quotes in typed text are doubled before the text is embedded in an SQL
                ' literal. Number search is an exact match. Customer search is a prefix LIKE on
                ' the name, unless txtKeySearch.Tag holds a customer index, in which case that
                ' index is matched exactly.
                If radNo.Checked Then
                    If txtKeySearch.Text <> "" Then
                        stWhere = " AND Invoice_No ='" & txtKeySearch.Text.Replace("'", "''") & "'"
                    End If
                ElseIf radCusName.Checked Then
                    If txtKeySearch.Text <> "" Then
                        If txtKeySearch.Tag Is Nothing Then
                            stWhere = " AND Customer_Name Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
                        Else
                            stWhere = " AND VIEW_InvoiceView.customer_Index = '" & txtKeySearch.Tag & "' "
                        End If
                    End If

                End If
                If radDate.Checked Then
                    Dim intDate As Integer = dtpBegindate.Value.Day
                    Dim intMonth As Integer = dtpBegindate.Value.Month
                    Dim intYear As Integer = dtpBegindate.Value.Year
                    ' A year value above 2500 is reduced by 543 before it goes into the DatePart
                    ' comparison. Month and day are used as read from the picker.
                    If intYear > 2500 Then
                        intYear = intYear - 543
                    End If
                    Dim beginDate As String = Format(dtpBegindate.Value, "MM/dd/yyyy").ToString
                    Dim enedDate As String = Format(dtpEndDate.Value, "MM/dd/yyyy").ToString
                    ' If both pickers show the same text, the invoice date is matched on its year,
                    ' month and day parts. Otherwise a BETWEEN is built from MM/dd/yyyy text with
                    ' times 00:00:00 and 23:00:00. For example, day 3 to day 5 of month 1 gives
                    ' '01/03/… 00:00:00' and '01/05/… 23:00:00'.
                    If dtpBegindate.Text.Trim = dtpEndDate.Text.Trim Then
                        stWhere = " DatePart(yyyy,Invoice_date)=" & intYear & "  AND  DatePart(MM,Invoice_date)=" & intMonth & "  AND  DatePart(dd,Invoice_date)=" & intDate & "  "
                    Else
                        stWhere = "  Invoice_date between '" & beginDate & " 00:00:00 ' and  '" & enedDate & " 23:00:00'"
                    End If

                    ' When ChkActive is ticked and the status is 0, an opening parenthesis is
                    ' added here. The OR clause appended in the status block closes it, giving AND
                    ' ( date OR Status Not in (-1,2,3) ). Every other combination only prefixes
                    ' AND.
                    If ChkActive.Checked And cboDocumentStatus.SelectedValue = 0 Then
                        stWhere = " AND ( " & stWhere
                    Else
                        stWhere = " AND " & stWhere
                    End If

                End If
                ' Keeps invoices with at least one item linked to a memo header whose Memo_ID
                ' starts with the trimmed key text.
                If radMemo.Checked Then
                    stWhere = " AND (Invoice_Index In (select Invoice_Index from tb_Invoiceitem  inner join tb_MemoHeader on tb_Invoiceitem.Memo_Index  = tb_MemoHeader.Memo_Index  WHERE tb_MemoHeader.Memo_ID Like '" & txtKeySearch.Text.Trim.Replace("'", "''") & "%')) "

                End If
                ' Status value 0 does not pin a single status. With ChkActive ticked, statuses -1,
                ' 2 and 3 are excluded; in date mode this is the OR alternative inside the
                ' parenthesis. With ChkActive unticked, no status condition is added. Any other
                ' value restricts the result to exactly that status.
                If cboDocumentStatus.SelectedValue = "0" Then
                    If ChkActive.Checked = False Then
                        stWhere += ""
                    End If
                    If ChkActive.Checked Then
                        If radDate.Checked Then
                            stWhere += " OR VIEW_InvoiceView.Status Not in (-1, 2,3))"
                        Else
                            stWhere += " AND VIEW_InvoiceView.Status Not in (-1,2, 3)"
                        End If


                    End If
                Else
                    stWhere += " AND VIEW_InvoiceView.Status  = " & cboDocumentStatus.SelectedValue
                End If
            Else

            End If

            '-----------------------------------------------------
            If radCusName.Checked Then
                ' This customer condition is appended whatever boolChargeFilter is, so searches
                ' driven by the charge combos stay limited to the chosen customer.
                If txtKeySearch.Text <> "" Then
                    If txtKeySearch.Tag Is Nothing Then
                        stWhere += " AND Customer_Name Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
                    Else
                        stWhere += " AND VIEW_InvoiceView.customer_Index = '" & txtKeySearch.Tag & "' "
                    End If
                End If

            End If
            '------------------------------------------------------
            If chkStorageCharge.Checked Then
                ' Keeps invoices that have any item with the chosen service charge. This applies
                ' only while the checkbox is ticked and the combo has a value, and it can combine
                ' with the group condition below.
                If cboServiceCharge.SelectedValue IsNot Nothing Then
                    stWhere += " AND (Invoice_Index In (select Invoice_Index from tb_Invoiceitem WHERE ServiceCharge_Index = '" & cboServiceCharge.SelectedValue & "'))"
                End If
            End If
            '------------------------------------------------------
            If chkServiceChargeGroup.Checked Then
                ' Same rule as the service charge condition, for the chosen service charge group.
                If cboServiceChargeGroup.SelectedValue IsNot Nothing Then
                    stWhere += " AND (Invoice_Index In (select Invoice_Index from tb_Invoiceitem WHERE ServiceChargeGroup_Index = '" & cboServiceChargeGroup.SelectedValue & "'))"
                End If
            End If
            '--------------------------------------------------------
            rtv.getInvoiceView(stWhere, stOrderBY, Val(txttopView.Text))
            '--------------------------------------------------------
            dSet = rtv.DataTable
            '----------------------------------------------------------
            grdInvoiceItem.DataSource = dSet
            grdInvoiceItem.Update()
            '-----------------------------------------------------------
            For index = 0 To dSet.Rows.Count - 1
                ' Tints the invoice number cell by the row's status: -1 pink, 2 and 3 light green,
                ' 4 light yellow, and 1 left unchanged. The table row index is used as the grid
                ' row index, which matches because the grid has just been bound to this table in
                ' its own order.
                Select Case CInt(dSet.Rows(index)("status"))
                    Case -1
                        grdInvoiceItem.Rows(index).Cells("col_InvoiceNo").Style.BackColor = Color.Pink
                    Case 1
                    Case 2
                        grdInvoiceItem.Rows(index).Cells("col_InvoiceNo").Style.BackColor = Color.LightGreen
                    Case 3
                        grdInvoiceItem.Rows(index).Cells("col_InvoiceNo").Style.BackColor = Color.LightGreen
                    Case 4
                        grdInvoiceItem.Rows(index).Cells("col_InvoiceNo").Style.BackColor = Color.LightYellow
                End Select

            Next
            ' Button states are recomputed because the current row may have changed with the new
            ' data.
            ManageButtom()
        Catch ex As Exception
            Throw ex
        Finally
            rtv = Nothing
            dSet = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the upper-cased cboPrint value; a value without a case does nothing. Several
    ''' branches read the grid's current row. Several call Close() when a dialog is not confirmed or
    ''' data is empty, and that closes this list form, not only the print flow. Errors are reported
    ''' through the shared error message.
    ''' </summary>
    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim frm As New WMS_STD_RENLARIA_Report.frmReportViewerMain
            Dim rpt As New WMS_STD_Master.config_Report
            Dim DS As DataSet
            Dim DT As DataTable
            Dim Utilitly As New WMS_STD_RENLARIA_Report.Loading_Report_Customize
            Dim Process_Report As String = ""
            Dim strWhere_Param As String = ""
            Dim doc_index As String = ""
            Select Case cboPrint.SelectedValue.ToString.ToUpper
                Case "INV_PRINTOUT"
                    ' Asks for a date range first and stops if it is not confirmed. The dates go
                    ' into the public ParameterRPT_1 and ParameterRPT_2 fields. The report data
                    ' comes from getReport_DraftDebitNote for the current invoice index, wrapped
                    ' in quotes.
                    Dim frmD As New frmDate
                    frmD.ShowDialog()
                    If frmD.boolConfrim = False Then Exit Sub
                    Process_Report = cboPrint.SelectedValue.ToString.ToUpper
                    Me.ParameterRPT_1 = frmD.dtStartDate.Value.ToString("dd/MM/yyyy")
                    Me.ParameterRPT_2 = frmD.dtEndDate.Value.ToString("dd/MM/yyyy")


                    doc_index = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString
                    frm.CrystalReportViewer1.ReportSource = rpt.GetReportInfo(Process_Report, Utilitly.getReport_DraftDebitNote("'" & doc_index & "'"))
                    frm.ShowDialog()
                Case "STORAGECHARGE_DRAFTDEBITNOTE"
                    ' The debit note works on the ticked rows rather than the current row. With no
                    ' rows, or no ticked rows, a message is shown and the print stops.
                    If grdInvoiceItem.Rows.Count <= 0 Then
                        W_Language.W_MSG_Information("กรุณาเลือกรายการ") : Exit Sub
                    End If
                    ' Commits pending changes of the bound table before it is filtered on the
                    ' chkSelect column.
                    CType(grdInvoiceItem.DataSource, DataTable).AcceptChanges()
                    Dim DRArr() As DataRow = CType(grdInvoiceItem.DataSource, DataTable).Select("chkSelect=1")
                    If DRArr.Length = 0 Then W_Language.W_MSG_Information("กรุณาเลือกรายการ") : Exit Sub
                    Dim stQuery As String = ""
                    Dim strCheckCustomerShip As String = ""
                    ' Builds a comma-separated list of quoted indexes and requires every ticked
                    ' row to share one Shipping_Name; the first differing name stops the print.
                    ' For indexes A and B the loop yields " 'A', 'B'," and the trailing comma is
                    ' then removed.
                    For Each dr As DataRow In DRArr
                        stQuery &= " '" & dr("Invoice_Index").ToString & "'"
                        stQuery &= ","
                        If strCheckCustomerShip <> "" Then
                            If strCheckCustomerShip <> dr("Shipping_Name").ToString Then
                                W_Language.W_MSG_Information("กรุณาตรวจสอบผู้รับสินค้า : ต้องเป็นผู้รับเดียวกัน")
                                Exit Sub
                            End If
                        End If
                        strCheckCustomerShip = dr("Shipping_Name").ToString
                    Next
                    stQuery = stQuery.Remove(stQuery.Length - 1, 1)

                    DT = New DataTable
                    DS = New DataSet("dsInvoiceOtherCharge")
                    ' The returned data set replaces the one just created. Its first table is
                    ' renamed before GetReportInfo receives it, because the report gets its data
                    ' under that table name.
                    DS = Utilitly.getReport_DraftDebitNote(stQuery)
                    DS.Tables(0).TableName = "VIEW_RPT_InvoiceDraftDebitNote"
                    Process_Report = cboPrint.SelectedValue.ToString.ToUpper
                    frm.CrystalReportViewer1.ReportSource = rpt.GetReportInfo(Process_Report, DS)
                    frm.ShowDialog()
                ' Other-charge print. frmPrintCharge in OTHERCHARGE mode lets the user pick charge
                ' groups for the current invoice; cancelling closes this form.
                Case "STORAGECHARGE_OTHER", "STORAGECHARGE_OTHER_UPDATE"
                    Process_Report = cboPrint.SelectedValue.ToString.ToUpper
                    Dim DRArrReport() As DataRow

                    doc_index = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString
                    Dim frmC As New frmPrintCharge(frmPrintCharge.enuOperation_Type.OTHERCHARGE)
                    frmC.Invoice_Index = doc_index
                    frmC.ShowDialog()
                    If frmC.boolConfirm Then
                        '--------------------------------------------
                        Dim stQuery = ""
                        ' Turns the picked groups into an OR list. For example, groups G1 and G2
                        ' give " AND (  ServiceChargeGroup_Index='G1'  OR
                        ' ServiceChargeGroup_Index='G2')", which narrows Report_OtherCharge_Update
                        ' to those groups.
                        Dim intIndexOther As Integer = 1
                        For Each dr As DataRow In frmC.drArrReturnData
                            If intIndexOther = 1 Then
                                stQuery = "  ServiceChargeGroup_Index='" & dr("ServiceChargeGroup_Index").ToString & "'"
                            Else
                                stQuery &= "  OR ServiceChargeGroup_Index='" & dr("ServiceChargeGroup_Index").ToString & "'"
                            End If
                            intIndexOther += 1
                        Next
                        stQuery = " AND (" & stQuery & ")"
                        '-------------------------------------------------------------------
                        Dim dsRPTOther As DataSet
                        dsRPTOther = Utilitly.Report_OtherCharge_Update(doc_index, stQuery)
                        '------------------------------------------------------------------------

                        If dsRPTOther.Tables(0).Rows.Count = 0 Then W_Language.W_MSG_Information(" No Data In Report ! ") : Close() : Exit Sub


                        ' An empty result shows a message and closes this form. Otherwise the
                        ' output table starts as an empty copy of the result's schema and is
                        ' filled so that every day of the charge period has at least one row.
                        Dim dtNewOtherChange_blank As New DataTable
                        dtNewOtherChange_blank = dsRPTOther.Tables(0)
                        dtNewOtherChange_blank = dsRPTOther.Tables(0).Clone
                        ' The period comes from the Start_Date and End_Date of the first result
                        ' row.
                        Dim startDate As Date = CType(dsRPTOther.Tables(0).Rows(0)("Start_Date"), Date)
                        Dim endDate As Date = CType(dsRPTOther.Tables(0).Rows(0)("End_Date"), Date)
                        Dim iCountDate As Integer = 0

                        ' DateDiff counts whole days, and the loop runs from 0 to that count
                        ' inclusive. A period from day 1 to day 3 gives DateDiff 2 and three
                        ' transaction dates.
                        iCountDate = DateDiff(DateInterval.Day, startDate, endDate)
                        Dim dtTranstionDate As New DataTable
                        dtTranstionDate.Columns.Add("Transaction_Date", GetType(Date))
                        For i As Integer = 0 To iCountDate
                            Dim dr As DataRow = dtTranstionDate.NewRow
                            dr.Item("Transaction_Date") = startDate.AddDays(i)
                            dtTranstionDate.Rows.Add(dr)
                        Next
                        Dim strCheck As String = ""
                        For Each drDate As DataRow In dtTranstionDate.Rows
                            Dim newDr As DataRow = dsRPTOther.Tables(0).NewRow
                            strCheck = "Transaction_Date='" & drDate("Transaction_Date") & "'"
                            ' Looks up the result rows dated on this day. If there are none, a
                            ' filler row copied from the first result row is added. It keeps the
                            ' dates and the minimum charge, blanks the description, and sets
                            ' quantities, weight, volume, prices and amounts to 0. Its group text
                            ' is a fixed multi-group label when more than one group was picked,
                            ' otherwise the single group's description.
                            Dim foundRows As DataRow() = dsRPTOther.Tables(0).Select(strCheck)
                            If foundRows.Length = 0 Then
                                newDr.ItemArray = dsRPTOther.Tables(0).Rows(0).ItemArray.Clone
                                newDr.Item("Transaction_Date") = CType(drDate("Transaction_Date"), Date)
                                newDr.Item("Start_Date") = CType(dsRPTOther.Tables(0).Rows(0)("Start_Date"), Date)
                                newDr.Item("End_Date") = CType(dsRPTOther.Tables(0).Rows(0)("End_Date"), Date)
                                newDr.Item("Invoice_Date") = CType(dsRPTOther.Tables(0).Rows(0)("Invoice_Date"), Date)
                                newDr.Item("MinimumCharge") = dsRPTOther.Tables(0).Rows(0)("MinimumCharge")
                                newDr.Item("Description") = ""
                                newDr.Item("Qty") = 0
                                newDr.Item("Total_Qty") = 0
                                newDr.Item("Weight") = 0
                                newDr.Item("Volume") = 0
                                newDr.Item("UnitPrice") = 0
                                newDr.Item("Amount") = 0
                                newDr.Item("Charge_Value") = 0

                                If frmC.drArrReturnData.Length > 1 Then
                                    newDr.Item("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                Else
                                    newDr.Item("ServiceChargeGroup_desc") = frmC.drArrReturnData(0).Item("ServiceChargeGroup_desc").ToString
                                End If

                                dtNewOtherChange_blank.Rows.Add(newDr.ItemArray)
                            Else
                                ' When rows exist for this day, only those whose group is in the
                                ' picker's dtReturnData are copied, relabelled with the
                                ' multi-group label when several groups were picked. cCon counts
                                ' the copies; if none survives, the same zero-valued filler row is
                                ' added instead.
                                Dim cCon As Integer = 0
                                For Each droldOtherChange As DataRow In foundRows
                                    Dim foundRows_selecrt As DataRow() = frmC.dtReturnData.Select("ServiceChargeGroup_Index='" & droldOtherChange("ServiceChargeGroup_Index").ToString & "'")
                                    If foundRows_selecrt.Length > 0 Then
                                        cCon += 1
                                        If frmC.drArrReturnData.Length > 1 Then
                                            droldOtherChange("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                        End If
                                        dtNewOtherChange_blank.Rows.Add(droldOtherChange.ItemArray)
                                    End If

                                Next
                                If cCon = 0 Then
                                    newDr.ItemArray = dsRPTOther.Tables(0).Rows(0).ItemArray.Clone
                                    newDr.Item("Transaction_Date") = CType(drDate("Transaction_Date"), Date)
                                    newDr.Item("Start_Date") = CType(dsRPTOther.Tables(0).Rows(0)("Start_Date"), Date)
                                    newDr.Item("End_Date") = CType(dsRPTOther.Tables(0).Rows(0)("End_Date"), Date)
                                    newDr.Item("Invoice_Date") = CType(dsRPTOther.Tables(0).Rows(0)("Invoice_Date"), Date)
                                    newDr.Item("MinimumCharge") = dsRPTOther.Tables(0).Rows(0)("MinimumCharge")
                                    newDr.Item("Description") = ""
                                    newDr.Item("Qty") = 0
                                    newDr.Item("Total_Qty") = 0
                                    newDr.Item("Weight") = 0
                                    newDr.Item("Volume") = 0
                                    newDr.Item("UnitPrice") = 0
                                    newDr.Item("Amount") = 0
                                    newDr.Item("Charge_Value") = 0
                                    If frmC.drArrReturnData.Length > 1 Then
                                        newDr.Item("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                    Else
                                        newDr.Item("ServiceChargeGroup_desc") = frmC.drArrReturnData(0).Item("ServiceChargeGroup_desc").ToString
                                    End If


                                    dtNewOtherChange_blank.Rows.Add(newDr.ItemArray)
                                End If

                            End If

                            ' Writes charge status 99 for every group ticked in the picker. This
                            ' sits inside the per-day loop, so each ticked group is written once
                            ' for each day of the period.
                            For Each dQrCharge As DataRow In frmC.dtDataSource.Rows
                                If dQrCharge("chkSelect") Then
                                    Utilitly.UPDATE_INVOICEITEM_CHARGESTATUS(doc_index, dQrCharge("ServiceChargeGroup_Index").ToString, 99)
                                Else
                                End If

                            Next

                        Next

                        ' Groups the rows with Amount above 0 by group index, unit price and
                        ' minimum charge. These three columns form the primary key, so Rows.Find
                        ' can locate a group. Charge_Value holds the summed amount.
                        ' MinimumCharge_Value holds the larger of that sum and the minimum; on a
                        ' tie it takes the minimum.
                        Dim dtGroup As New DataTable
                        dtGroup.Columns.Add("Charge_Value", GetType(Double))
                        dtGroup.Columns.Add("MinimumCharge_Value", GetType(Double))
                        Dim pk(2) As DataColumn
                        pk(0) = dtGroup.Columns.Add("ServiceChargeGroup_Index", GetType(String))
                        pk(1) = dtGroup.Columns.Add("UnitPrice", GetType(Double))
                        pk(2) = dtGroup.Columns.Add("MinimumCharge", GetType(Double))
                        dtGroup.PrimaryKey = pk
                        DRArrReport = dtNewOtherChange_blank.Select("Amount > 0", "ServiceChargeGroup_Index,UnitPrice,MinimumCharge")
                        For Each drRunValue As DataRow In DRArrReport
                            Dim resultdrRunValue As DataRow() = dtGroup.Select("ServiceChargeGroup_Index = '" & drRunValue("ServiceChargeGroup_Index").ToString _
                                                                                & "' AND UnitPrice = " & drRunValue("UnitPrice") _
                                                                                & "  AND MinimumCharge = " & drRunValue("MinimumCharge"))

                            ' Example: with a minimum of 500 and amounts 200 and 150 in one group,
                            ' the first row creates Charge_Value 200 and MinimumCharge_Value 500.
                            ' The second row finds the key and raises Charge_Value to 350, while
                            ' MinimumCharge_Value stays 500. A further 300 would set both to 650.
                            If resultdrRunValue.Length = 0 Then
                                Dim ndrSub As DataRow = dtGroup.NewRow
                                ndrSub("ServiceChargeGroup_Index") = drRunValue("ServiceChargeGroup_Index").ToString
                                ndrSub("UnitPrice") = drRunValue("UnitPrice")
                                ndrSub("MinimumCharge") = drRunValue("MinimumCharge")
                                ndrSub("Charge_Value") = drRunValue("Amount")
                                If drRunValue("Amount") <= ndrSub("MinimumCharge") Then
                                    ndrSub("MinimumCharge_Value") = ndrSub("MinimumCharge")
                                Else
                                    ndrSub("MinimumCharge_Value") = ndrSub("Charge_Value")
                                End If

                                dtGroup.Rows.Add(ndrSub)
                            Else
                                Dim pk2(2) As Object

                                pk2(0) = drRunValue("ServiceChargeGroup_Index").ToString
                                pk2(1) = drRunValue("UnitPrice")
                                pk2(2) = drRunValue("MinimumCharge")

                                With dtGroup.Rows.Find(pk2)
                                    .BeginEdit()
                                    .Item("Charge_Value") += drRunValue("Amount")
                                    If .Item("Charge_Value") <= .Item("MinimumCharge") Then
                                        .Item("MinimumCharge_Value") = .Item("MinimumCharge")
                                    Else
                                        .Item("MinimumCharge_Value") = .Item("Charge_Value")
                                    End If
                                    .EndEdit()
                                End With
                            End If

                        Next
                        ' If the grand totals differ, at least one group was raised to its
                        ' minimum. Every output row's MinimumCharge is then overwritten with the
                        ' total of MinimumCharge_Value. In the example above the totals are 500
                        ' and 350, so every row gets 500.
                        Dim checkDataSoure As Double = dtGroup.Compute("sum(MinimumCharge_Value)", "")
                        Dim valueGroupCharge As Double = dtGroup.Compute("sum(Charge_Value)", "")
                        If checkDataSoure <> valueGroupCharge Then
                            For Each dr As DataRow In dtNewOtherChange_blank.Rows
                                dr.Item("MinimumCharge") = checkDataSoure
                            Next
                        End If

                        '--------------------------------------------------------------------
                        Dim ReportDocmentOtherCharge As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                        ' The filled table can be added to this new data set because Clone
                        ' produced it outside any data set. Its names are set before GetReportInfo
                        ' receives it.
                        Dim DataSource_OtherCharge As New DataSet("dsInvoiceOtherCharge")
                        DataSource_OtherCharge.Tables.Add(dtNewOtherChange_blank)
                        DataSource_OtherCharge.Tables(0).TableName = "VIEW_RPT_InvoiceOtherCharge"
                        ReportDocmentOtherCharge = rpt.GetReportInfo(Process_Report, DataSource_OtherCharge)
                        Dim SuDataSource_OtherCharge As New DataSet
                        stQuery = ""
                        intIndexOther = 1
                        ' The subreport data is limited to the picked groups only when the
                        ' picker's boolShowContrainer is set. Otherwise stQuery stays empty and
                        ' Report_SubOtherCharge gets no group condition.
                        If frmC.boolShowContrainer Then
                            For Each dr As DataRow In frmC.drArrReturnData

                                If intIndexOther = 1 Then
                                    stQuery = "  ServiceChargeGroup_Index='" & dr("ServiceChargeGroup_Index").ToString & "'"
                                Else
                                    stQuery &= "  OR ServiceChargeGroup_Index='" & dr("ServiceChargeGroup_Index").ToString & "'"
                                End If
                                intIndexOther += 1
                            Next
                            stQuery = " AND (" & stQuery & ")"
                        End If

                        SuDataSource_OtherCharge = Utilitly.Report_SubOtherCharge(doc_index, stQuery)
                        ReportDocmentOtherCharge.OpenSubreport("rptSubOtherCharge").SetDataSource(SuDataSource_OtherCharge)
                        ' The isSubReport parameter is read from the first subreport row, so the
                        ' sub data set has to return at least one row.
                        ReportDocmentOtherCharge.SetParameterValue("isSubReport", SuDataSource_OtherCharge.Tables(0).Rows(0).Item("isSubReport"))

                        frm.CrystalReportViewer1.ReportSource = ReportDocmentOtherCharge
                        frm.ShowDialog()
                    Else
                        ' Declining the group picker closes this list form.
                        Close() : Exit Sub
                    End If

                ' These report names share one flow. GetReportInfo loads the report with an
                ' Invoice_Index condition, and the loaded rows are read back through the
                ' DBType_SQLServer cast of rpt. Empty data shows a message and closes this form.
                Case "STORAGECHARGE_GROUPCHARGE" _
                    , "STORAGECHARGE_GROUPCHARGE_OVERFLOW" _
                    , "STORAGECHARGE_RT" _
                    , "STORAGECHARGE_OVERFLOW" _
                    , "STORAGECHARGE_RENTAL_FIX"
                    Process_Report = cboPrint.SelectedValue.ToString.ToUpper
                    doc_index = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString

                    Dim invReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument

                    invReport = rpt.GetReportInfo(Process_Report, "And Invoice_Index ='" & doc_index & "'")
                    Dim dt_rpt As New DataTable

                    dt_rpt = CType(rpt, WMS_STD_Formula.DBType_SQLServer).GetDataTable
                    If dt_rpt.Rows.Count = 0 Then W_Language.W_MSG_Information(" No Data In Report ! ") : Close() : Exit Sub


                    ' frmPrintCharge in STORAGEANDHANDLINGCHARGE mode picks charge groups. Every
                    ' slot parameter is first set to "-" or 0, so the report has a value for both
                    ' slots whatever is picked.
                    Dim frmFindQR As New frmPrintCharge(frmPrintCharge.enuOperation_Type.STORAGEANDHANDLINGCHARGE)
                    frmFindQR.Invoice_Index = doc_index
                    frmFindQR.ShowDialog()
                    invReport.SetParameterValue("Charge_Name1", "-")
                    invReport.SetParameterValue("Charge_Name2", "-")
                    invReport.SetParameterValue("Charge_UnitPrice1", 0)
                    invReport.SetParameterValue("Charge_UnitPrice2", 0)

                    invReport.SetParameterValue("Charge_Desc1", "-")
                    invReport.SetParameterValue("Charge_Desc2", "-")

                    invReport.SetParameterValue("Charge_Value1", 0)
                    invReport.SetParameterValue("Charge_Value2", 0)

                    invReport.SetParameterValue("Charge_Price1", 0)
                    invReport.SetParameterValue("Charge_Price2", 0)

                    invReport.SetParameterValue("MinimumRate1", 0)
                    invReport.SetParameterValue("MinimumRate2", 0)

                    Dim stChargeBymanday As String = ""
                    Dim stChargeBymandayUnit As String = ""

                    Dim dOM As Double = 0
                    Dim dOMUnitPrice As Double = 0

                    ' One picked row fills slot 1, and two fill slots 1 and 2 in pick order; any
                    ' other count leaves the defaults. Not confirming closes this form before any
                    ' status is written.
                    If frmFindQR.boolConfirm Then
                        If frmFindQR.drArrReturnData.Length = 1 Then
                            invReport.SetParameterValue("Charge_Name1", frmFindQR.drArrReturnData(0)("ServiceChargeGroup_Desc"))
                            invReport.SetParameterValue("Charge_UnitPrice1", frmFindQR.drArrReturnData(0)("UnitPrice"))
                            invReport.SetParameterValue("Charge_Value1", frmFindQR.drArrReturnData(0)("Charge_Value"))
                            invReport.SetParameterValue("Charge_Price1", frmFindQR.drArrReturnData(0)("Amount"))
                            invReport.SetParameterValue("MinimumRate1", frmFindQR.drArrReturnData(0)("MinimumRate"))
                        ElseIf frmFindQR.drArrReturnData.Length = 2 Then
                            invReport.SetParameterValue("Charge_Name1", frmFindQR.drArrReturnData(0)("ServiceChargeGroup_Desc"))
                            invReport.SetParameterValue("Charge_UnitPrice1", frmFindQR.drArrReturnData(0)("UnitPrice"))
                            invReport.SetParameterValue("Charge_Name2", frmFindQR.drArrReturnData(1)("ServiceChargeGroup_Desc"))
                            invReport.SetParameterValue("Charge_UnitPrice2", frmFindQR.drArrReturnData(1)("UnitPrice"))
                            invReport.SetParameterValue("Charge_Value1", frmFindQR.drArrReturnData(0)("Charge_Value"))
                            invReport.SetParameterValue("Charge_Price1", frmFindQR.drArrReturnData(0)("Amount"))
                            invReport.SetParameterValue("Charge_Value2", frmFindQR.drArrReturnData(1)("Charge_Value"))
                            invReport.SetParameterValue("Charge_Price2", frmFindQR.drArrReturnData(1)("Amount"))

                            invReport.SetParameterValue("MinimumRate1", frmFindQR.drArrReturnData(0)("MinimumRate"))
                            invReport.SetParameterValue("MinimumRate2", frmFindQR.drArrReturnData(1)("MinimumRate"))
                        End If

                    Else
                        Close() : Exit Sub
                    End If


                    '-----------------------------------------------
                    For Each dQrCharge As DataRow In frmFindQR.dtDataSource.Rows
                        ' Each group row in the picker gets charge status 9 when ticked and 1 when
                        ' not, so unticking a group resets it.
                        If dQrCharge("chkSelect") Then
                            Utilitly.UPDATE_INVOICEITEM_CHARGESTATUS(doc_index, dQrCharge("ServiceChargeGroup_Index").ToString, 9)
                        Else
                            Utilitly.UPDATE_INVOICEITEM_CHARGESTATUS(doc_index, dQrCharge("ServiceChargeGroup_Index").ToString, 1)
                        End If

                    Next
                    '-----------------------------------------------
                    invReport.SetParameterValue("UnitCharge_Movement_Index", frmFindQR.UnitCharge_Movement_Index)
                    ' The movement index chosen in the picker is passed last, just before the
                    ' report is shown.
                    frm.CrystalReportViewer1.ReportSource = invReport
                    frm.ShowDialog()

                ' Repeats the storage charge flow above step for step, including the slot defaults
                ' and the status writes of 9 and 1.
                Case "STORAGECHARGE_OTHERSPECIAL"
                    Process_Report = cboPrint.SelectedValue.ToString.ToUpper
                    doc_index = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString

                    Dim invReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument

                    invReport = rpt.GetReportInfo(Process_Report, "And Invoice_Index ='" & doc_index & "'")
                    Dim dt_rpt As New DataTable

                    dt_rpt = CType(rpt, WMS_STD_Formula.DBType_SQLServer).GetDataTable
                    If dt_rpt.Rows.Count = 0 Then W_Language.W_MSG_Information(" No Data In Report ! ") : Close() : Exit Sub


                    Dim frmFindQR As New frmPrintCharge(frmPrintCharge.enuOperation_Type.STORAGEANDHANDLINGCHARGE)
                    frmFindQR.Invoice_Index = doc_index
                    frmFindQR.ShowDialog()
                    invReport.SetParameterValue("Charge_Name1", "-")
                    invReport.SetParameterValue("Charge_Name2", "-")
                    invReport.SetParameterValue("Charge_UnitPrice1", 0)
                    invReport.SetParameterValue("Charge_UnitPrice2", 0)

                    invReport.SetParameterValue("Charge_Desc1", "-")
                    invReport.SetParameterValue("Charge_Desc2", "-")

                    invReport.SetParameterValue("Charge_Value1", 0)
                    invReport.SetParameterValue("Charge_Value2", 0)

                    invReport.SetParameterValue("Charge_Price1", 0)
                    invReport.SetParameterValue("Charge_Price2", 0)

                    invReport.SetParameterValue("MinimumRate1", 0)
                    invReport.SetParameterValue("MinimumRate2", 0)

                    Dim stChargeBymanday As String = ""
                    Dim stChargeBymandayUnit As String = ""

                    Dim dOM As Double = 0
                    Dim dOMUnitPrice As Double = 0

                    If frmFindQR.boolConfirm Then
                        If frmFindQR.drArrReturnData.Length = 1 Then
                            invReport.SetParameterValue("Charge_Name1", frmFindQR.drArrReturnData(0)("ServiceChargeGroup_Desc"))
                            invReport.SetParameterValue("Charge_UnitPrice1", frmFindQR.drArrReturnData(0)("UnitPrice"))
                            invReport.SetParameterValue("Charge_Value1", frmFindQR.drArrReturnData(0)("Charge_Value"))
                            invReport.SetParameterValue("Charge_Price1", frmFindQR.drArrReturnData(0)("Amount"))
                            invReport.SetParameterValue("MinimumRate1", frmFindQR.drArrReturnData(0)("MinimumRate"))
                        ElseIf frmFindQR.drArrReturnData.Length = 2 Then
                            invReport.SetParameterValue("Charge_Name1", frmFindQR.drArrReturnData(0)("ServiceChargeGroup_Desc"))
                            invReport.SetParameterValue("Charge_UnitPrice1", frmFindQR.drArrReturnData(0)("UnitPrice"))
                            invReport.SetParameterValue("Charge_Name2", frmFindQR.drArrReturnData(1)("ServiceChargeGroup_Desc"))
                            invReport.SetParameterValue("Charge_UnitPrice2", frmFindQR.drArrReturnData(1)("UnitPrice"))
                            invReport.SetParameterValue("Charge_Value1", frmFindQR.drArrReturnData(0)("Charge_Value"))
                            invReport.SetParameterValue("Charge_Price1", frmFindQR.drArrReturnData(0)("Amount"))
                            invReport.SetParameterValue("Charge_Value2", frmFindQR.drArrReturnData(1)("Charge_Value"))
                            invReport.SetParameterValue("Charge_Price2", frmFindQR.drArrReturnData(1)("Amount"))

                            invReport.SetParameterValue("MinimumRate1", frmFindQR.drArrReturnData(0)("MinimumRate"))
                            invReport.SetParameterValue("MinimumRate2", frmFindQR.drArrReturnData(1)("MinimumRate"))
                        End If

                    Else
                        Close() : Exit Sub
                    End If


                    '-----------------------------------------------
                    For Each dQrCharge As DataRow In frmFindQR.dtDataSource.Rows
                        If dQrCharge("chkSelect") Then
                            Utilitly.UPDATE_INVOICEITEM_CHARGESTATUS(doc_index, dQrCharge("ServiceChargeGroup_Index").ToString, 9)
                        Else
                            Utilitly.UPDATE_INVOICEITEM_CHARGESTATUS(doc_index, dQrCharge("ServiceChargeGroup_Index").ToString, 1)
                        End If

                    Next
                    '-----------------------------------------------
                    invReport.SetParameterValue("UnitCharge_Movement_Index", frmFindQR.UnitCharge_Movement_Index)
                    frm.CrystalReportViewer1.ReportSource = invReport
                    frm.ShowDialog()
                ' This report takes the bare invoice index as its second argument, without quotes
                ' or an AND clause.
                Case "RPTBILLING_SETTING"

                    Process_Report = cboPrint.SelectedValue.ToString.ToUpper
                    doc_index = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString

                    Dim invReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument

                    invReport = rpt.GetReportInfo(Process_Report, doc_index)
                    frm.CrystalReportViewer1.ReportSource = invReport
                    frm.ShowDialog()

            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the payment form for the current invoice and re-queries afterwards so any status
    ''' change shows.
    ''' </summary>
    Private Sub btnPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayment.Click
        Try
            If grdInvoiceItem.Rows.Count <= 0 Then Exit Sub
            Dim frm As New frmPayment
            frm.Invoice_index = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString
            frm.ShowDialog()
            SearchInvoice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Any status change re-runs the search. The Nothing check skips the event while the combo is
    ''' being bound.
    ''' </summary>
    Private Sub cboDocumentStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDocumentStatus.SelectedIndexChanged
        Try
            If cboDocumentStatus.SelectedValue Is Nothing Then Exit Sub
            SearchInvoice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Disables the action buttons first, then enables the set allowed for the current row's
    ''' Col_StatusID. Status 1 allows edit, cancel, print and confirm; 2 allows payment, cancel,
    ''' print and edit; 3 allows print and edit; 4 allows print, edit and payment; -1 allows edit
    ''' only. Any other value, or no current row, leaves them all disabled. The Add button is never
    ''' touched.
    ''' </summary>
    Private Sub ManageButtom()
        Dim iStatus As Integer
        Try
            btnPayment.Enabled = False
            btnEdit.Enabled = False
            btnCancel.Enabled = False
            btnPayment.Enabled = False
            btnPrint.Enabled = False
            btnConfirm.Enabled = False

            If grdInvoiceItem.CurrentRow Is Nothing Then Exit Sub
            iStatus = CInt(grdInvoiceItem.Rows(grdInvoiceItem.CurrentRow.Index).Cells("Col_StatusID").Value)
            Select Case iStatus
                Case CType("1", Integer)
                    'รอยืนยัน
                    btnEdit.Enabled = True
                    btnCancel.Enabled = True
                    btnPrint.Enabled = True
                    btnEdit.Enabled = True
                    btnConfirm.Enabled = True

                Case CType("2", Integer)
                    'ออกบิลแล้ว
                    btnPayment.Enabled = True
                    btnCancel.Enabled = True
                    btnPrint.Enabled = True
                    btnEdit.Enabled = True
                Case CType("3", Integer)
                    btnPrint.Enabled = True
                    btnEdit.Enabled = True

                Case CType("4", Integer)
                    btnPrint.Enabled = True
                    btnEdit.Enabled = True
                    btnPayment.Enabled = True
                Case CType("-1", Integer)
                    btnEdit.Enabled = True
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' After the confirmation prompt, builds an InvTransaction Action for the current invoice with
    ''' -1 and calls Delete. A result of "OK" shows the success message and re-queries; any other
    ''' result is passed to the message lookup by index.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim TransactionModule As BelvaLia_Datalayer.InvTransaction
        Try
            If grdInvoiceItem.Rows.Count <= 0 Then Exit Sub
            If W_Language.W_MSG_Confirm_ByIndex(100006) = Windows.Forms.DialogResult.Yes Then
                Dim stInvoiceIndex As String = ""
                Dim stresult As String = ""
                stInvoiceIndex = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString
                TransactionModule = New BelvaLia_Datalayer.InvTransaction(BelvaLia_Datalayer.InvTransaction.enuOperation_Type.Action, stInvoiceIndex, -1)
                stresult = TransactionModule.Delete
                If stresult = "OK" Then
                    W_Language.W_MSG_Information_ByIndex(1)
                    SearchInvoice()
                Else
                    W_Language.W_MSG_Information_ByIndex(stresult)
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Same flow as btn_Edit_Click: open the current invoice in Edit mode, then re-query.
    ''' </summary>
    Private Sub grdInvoiceItem_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdInvoiceItem.CellDoubleClick
        Try
            If grdInvoiceItem.Rows.Count <= 0 Then Exit Sub
            Dim frm As New frmInvoice
            frm.SaveType = frmInvoice.enuSaveType.Edit
            frm.Invoice_index = grdInvoiceItem.CurrentRow.Cells("col_Invoice_index").Value.ToString
            frm.ShowDialog()
            SearchInvoice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Keyboard shortcuts: Escape closes, F4 adds and F2 edits. Ctrl+Shift+C opens the billing
    ''' invoice configuration only when the USE_WINDOWNS_CONFIG setting is on. The captions are then
    ''' reapplied so changes made there show on this form.
    ''' </summary>
    Private Sub frmInvoiceView_Update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Try
                If e.KeyCode = Keys.Escape Then
                    Me.Close()
                End If
                If e.KeyCode = Keys.F4 Then
                    btn_Add_Click(sender, e)
                End If
                If e.KeyCode = Keys.F2 Then
                    btn_Edit_Click(sender, e)
                End If
                If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.C Then
                    Dim Config As New WMS_STD_Formula.config_CustomSetting
                    If Config.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                        Dim frm As New WMS_STD_CONFIGURATION.frmConfigBillingInvoice()
                        frm.ShowDialog()
                        Dim l As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.ENGLISH)
                        l.SwitchLanguage(Me, 22)
                        l.SW_Language_Column(Me, grdInvoiceItem, 22)
                        l = Nothing
                    End If


                End If

            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the key text box runs the same search as the Search button.
    ''' </summary>
    Private Sub txtKeySearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeySearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SearchInvoice()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Selection changes and cell clicks both recompute the buttons for the new current row.
    ''' </summary>
    Private Sub grdInvoiceItem_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdInvoiceItem.SelectionChanged
        Try
            If grdInvoiceItem.Rows.Count <= 0 Then Exit Sub
            ManageButtom()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub grd_InvoiceItem_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdInvoiceItem.CellClick
        Try
            If grdInvoiceItem.Rows.Count <= 0 Then Exit Sub
            ManageButtom()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' At least one ticked row is needed. If any ticked row has a status other than 1, its number
    ''' is shown and nothing is saved. Otherwise each ticked row is saved separately through
    ''' tb_Invoice UpdateStatus with 2, then the grid is re-queried.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click

        Try
            If grdInvoiceItem.Rows.Count <= 0 Then Exit Sub
            CType(grdInvoiceItem.DataSource, DataTable).AcceptChanges()
            Dim DRArr() As DataRow = CType(grdInvoiceItem.DataSource, DataTable).Select("chkSelect=1")

            If DRArr.Length = 0 Then W_Language.W_MSG_Information("กรุณาเลือกรายการ") : Exit Sub
            ' The loop exits on its first row, so only the first invoice that cannot be confirmed
            ' is reported.
            DRArr = CType(grdInvoiceItem.DataSource, DataTable).Select("chkSelect=1 and Status not in (1)")
            For Each dr As DataRow In DRArr
                W_Language.W_MSG_Information("รายการ : " & dr("Invoice_No") & "ไม่สามารถยืนยันรายการได้")
                Exit Sub
            Next

            Dim invModue As New BelvaLia_Datalayer.tb_Invoice
            DRArr = CType(grdInvoiceItem.DataSource, DataTable).Select("chkSelect=1 and Status in (1)")
            For Each dr As DataRow In DRArr

                invModue = New BelvaLia_Datalayer.tb_Invoice(BelvaLia_Datalayer.tb_Invoice.enuOperation_Type.UpdateStatus, dr("Invoice_Index").ToString, 2)
                invModue.SaveData()
            Next
            W_Language.W_MSG_Information_ByIndex(1)
            SearchInvoice()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Ticks or unticks the chkSelect cell of every grid row to match. The confirm and debit note
    ''' paths read these ticks from the bound table.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            If grdInvoiceItem.RowCount = 0 Then Exit Sub
            For index As Integer = 0 To grdInvoiceItem.RowCount - 1
                grdInvoiceItem.Rows(index).Cells("chkSelect").Value = chkSelectAll.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Activated fires whenever this form regains focus, including after its modal dialogs close,
    ''' so the grid is re-queried then too.
    ''' </summary>
    Private Sub frmInvoiceView_Update_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            Call SearchInvoice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the current user's default customer index and stores it in txtKeySearch.Tag when it
    ''' is not empty. The text box stays blank, so the grid is not filtered by this customer until
    ''' text is entered. The service charge and group lists are narrowed to it straight away.
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()
        Try

            Dim config As New WMS_STD_Master_Datalayer.config_UserByCustomer(WMS_STD_Master_Datalayer.config_UserByCustomer.enuOperation_Type.getScalar)
            config.GetCustomerDefault(WMS_STD_Formula.W_Module.WV_User_Index)
            Dim DF_Index As String = config.ScalarOutput

            If DF_Index <> "" Then
                txtKeySearch.Tag = DF_Index
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Lists only the service charges used by the customer in txtKeySearch.Tag when the Tag holds
    ''' one; otherwise all service charges are listed. Rebinding can raise SelectedIndexChanged,
    ''' which reloads the group combo.
    ''' </summary>
    Private Sub getCboServiceCharge()
        Dim serviceModule As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.search_combo)
        Dim dt As New DataTable
        Try
            If (radCusName.Checked = True) Or (Len(String.IsNullOrEmpty(txtKeySearch.Tag)) > 0) Then
                If Not String.IsNullOrEmpty(txtKeySearch.Tag) = True Then

                    serviceModule.SearchServiceCharge_Used(txtKeySearch.Tag)

                Else
                    serviceModule.SearchData_Click("", "")
                End If
            Else
                serviceModule.SearchData_Click("", "")
            End If

            dt = serviceModule.DataTable
            cboServiceCharge.BeginUpdate()
            With Me.cboServiceCharge
                .DisplayMember = "Description"
                .ValueMember = "ServiceCharge_Index"
                .DataSource = dt
            End With
            cboServiceCharge.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            serviceModule = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Loads the active charge groups for the customer in txtKeySearch.Tag and the chosen service
    ''' charge.
    ''' </summary>
    Public Sub getCboServiceChargeGroup()
        Try
            Dim rtv As New BelvaLia_Datalayer.svar_ServiceChargeGroup
            rtv.SearchData_Click(txtKeySearch.Tag, cboServiceCharge.SelectedValue, " AND IsActiveGroup = 1 ")
            With cboServiceChargeGroup
                .DisplayMember = "Description"
                .ValueMember = "ServiceChargeGroup_Index"
                .DataSource = rtv.DataTable
            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' A new service charge value reloads the group list; the Nothing check skips the event during
    ''' binding.
    ''' </summary>
    Private Sub cboServiceCharge_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboServiceCharge.SelectedIndexChanged
        Try
            If cboServiceCharge.SelectedValue Is Nothing Then Exit Sub
            getCboServiceChargeGroup()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A committed service charge choice runs a search. While chkStorageCharge is ticked, the
    ''' search uses charge filtering only and skips the status, date, number and memo conditions;
    ''' otherwise a full search runs.
    ''' </summary>
    Private Sub cboServiceCharge_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboServiceCharge.SelectionChangeCommitted
        Try
            If cboServiceCharge.SelectedValue Is Nothing Then Exit Sub
            If chkStorageCharge.Checked Then
                SearchInvoice(True)
            Else
                SearchInvoice()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Group choices trigger a search only while their checkbox is ticked.
    ''' </summary>
    Private Sub cboServiceChargeGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboServiceChargeGroup.SelectionChangeCommitted
        Try
            If cboServiceChargeGroup.SelectedValue Is Nothing Then Exit Sub
            If chkServiceChargeGroup.Checked Then
                SearchInvoice(True)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Enabling the combo and then calling both handlers refreshes the group list and re-runs the
    ''' search. When unticked, the committed handler runs a full search without the service charge
    ''' condition.
    ''' </summary>
    Private Sub chkStorageCharge_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStorageCharge.CheckedChanged
        cboServiceCharge.Enabled = chkStorageCharge.Checked
        Call cboServiceCharge_SelectedIndexChanged(sender, e)
        Call cboServiceCharge_SelectionChangeCommitted(sender, e)
    End Sub

    ''' <summary>
    ''' Unticking only disables the combo; the grid keeps its results until the next search.
    ''' </summary>
    Private Sub chkServiceChargeGroup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServiceChargeGroup.CheckedChanged
        cboServiceChargeGroup.Enabled = chkServiceChargeGroup.Checked
        Call cboServiceChargeGroup_SelectionChangeCommitted(sender, e)
    End Sub
    ''' <summary>
    ''' Customer popup. Unticking chkStorageCharge first drops the service charge filter. A picked
    ''' customer puts its name in the text and its index in the Tag; no pick clears both. The grid
    ''' is then re-queried, and the service charge list is reloaded for the new Tag.
    ''' </summary>
    Private Sub btnPop_Search_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPop_Search.Click
        Try

            If radCusName.Checked Then
                Dim frmPC As New WMS_STD_Master.frmCustmer_Popup
                frmPC.ShowDialog()
                Dim customer_Index As String = ""
                customer_Index = frmPC.Customer_Index
                chkStorageCharge.Checked = False
                If customer_Index <> "" Then
                    txtKeySearch.Text = frmPC.customerName
                    txtKeySearch.Tag = frmPC.Customer_Index
                    SearchInvoice()
                Else
                    txtKeySearch.Text = ""
                    txtKeySearch.Tag = ""

                    SearchInvoice()
                End If

                getCboServiceCharge()
                frmPC.Close()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets through only the key presses that CurrencyOnly accepts. SearchInvoice reads this value
    ''' with Val as the row limit for getInvoiceView, so blank text passes 0.
    ''' </summary>
    Private Sub txttopView_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttopView.KeyPress
        Try
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txttopView, e.KeyChar, False)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


End Class
