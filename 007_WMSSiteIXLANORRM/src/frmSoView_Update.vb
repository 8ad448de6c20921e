' Lists sales orders for Process_Id 10 in grdSOView and runs the actions taken on them. On load
' the combo boxes are filled first: document status, manifest status, document type and report
' list. getSOViewSearch then builds a SQL filter fragment from the chosen search radio button, the
' key text or date range and those combos, loads rows through tb_SalesOrder, and binds them with
' an extra Boolean chkSelect column. Batch actions (confirm, close, picking, barcode) read the
' ticked rows, while cancel, edit, print and reference update act on the current row. Most actions
' reload the grid afterwards. setSelecttionChange enables buttons from the current row's status,
' and row colouring is reapplied after each load and on every activation.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.IO
Imports System.Configuration

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Imports WMS_Site_IXLANOR_RM.SOTransaction_Update
Imports WMS_STD_Master
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_Formula

Public Class frmSoView_Update
    ''' <summary>
    ''' Application settings reader, shared by btnBarcode_Click (report path) and GetNamePrinter
    ''' (printer names used when no ConfigPrinter.xml exists).
    ''' </summary>
    Dim appSet As New System.Configuration.AppSettingsReader
    Public SaveType As Integer = 0

    Private Sub frmSOView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lan As New W_Language(0)
        lan.SwitchLanguage(Me, 10)
        lan.SW_Language_Column(Me, grdSOView, 10)
        lan = Nothing

        ' With auto-generation off, binding a DataTable fills only the designer columns whose
        ' DataPropertyName matches. Any other columns the query returns stay hidden, but they
        ' remain in the table for Select calls.
        grdSOView.AutoGenerateColumns = False

        ' The combos must be bound before the search because getSOViewSearch reads their
        ' SelectedValue. Assigning a combo's DataSource can raise
        ' cboDocumentStatus_SelectedIndexChanged, which searches before the later combos are
        ' bound; the Nothing checks in getSOViewSearch cover that case. Exceptions rethrown by the
        ' helpers all end in this one message.
        Try
            getProcessStatus()
            getProcessStatus_Manifest()
            getDocType()
            getReportName(10)
            getSOViewSearch()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Binds the document-type filter for process 10 and appends a placeholder entry so that the
    ''' search can start without a type restriction.
    ''' </summary>
    Private Sub getDocType()
        Dim DocTypeService As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            DocTypeService.getDocumentType(10)
            dt = DocTypeService.DataTable

            Dim row As DataRow = dt.NewRow()
            ' "-11" is the value getSOViewSearch treats as "no document-type filter". The same
            ' sentinel is used for the manifest-status combo.
            row("DocumentType_Index") = "-11"
            row("Description") = "ไม่ระบุ"
            dt.Rows.Add(row)

            With cbSOType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With
            ' The placeholder was added last, so selecting the last item starts the form with the
            ' type filter off.
            cbSOType.SelectedIndex = cbSOType.Items.Count - 1

        Catch ex As Exception
            Throw ex
        Finally
            DocTypeService = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the document-status filter without adding a placeholder. getSOViewSearch skips the
    ''' status clause only when the selected value equals 0.
    ''' </summary>
    Private Sub getProcessStatus()
        Dim Doc As New tb_SalesOrder
        Dim dt As New DataTable
        Try
            Doc.getProcessStatus()
            dt = Doc.DataTable

            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = dt

            End With

        Catch ex As Exception
            Throw ex
        Finally
            Doc = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as getDocType, but for manifest statuses from getProcessStatus(24). Its value
    ''' is appended to the filter inside an IN (...) list.
    ''' </summary>
    Private Sub getProcessStatus_Manifest()
        Dim Doc As New tb_SalesOrder
        Dim dt As New DataTable
        Try
            Doc.getProcessStatus(24)
            dt = Doc.DataTable

            Dim row As DataRow = dt.NewRow()
            row("Description") = "ไม่ระบุ"
            row("Status") = "-11"
            dt.Rows.Add(row)
            With cboDocumentStatus2
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = dt

            End With

            ' Selected by value rather than by position. The placeholder "-11" therefore means no
            ' manifest filter at start-up.
            cboDocumentStatus2.SelectedValue = "-11"
        Catch ex As Exception
            Throw ex
        Finally
            Doc = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The ValueMember Report_Name is the string that btn_Print_Click passes to Loading_Report.
    ''' Description is only what the user sees.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim report As New config_Report
        Dim dt As New DataTable
        Try
            report.GetListReportName(Process_Id)
            dt = report.DataTable

            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dt

            End With

        Catch ex As Exception
            Throw ex
        Finally
            report = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Date mode shows the two date pickers and the "to" label and hides and clears the key text.
    ''' Each text-based search mode below does the reverse.
    ''' </summary>
    Private Sub rdbSO_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSO_Date.CheckedChanged
        dtpBeginDate.Visible = True
        dtpEndDate.Visible = True

        txtKeySearch.Visible = False
        txtKeySearch.Text = ""

        lbl_to.Visible = True
    End Sub

    Private Sub rdbSO_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSO_No.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False

        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCustomer.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False

        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Despite its name, this handler belongs to rdbConsignee, whose search matches Company_Name.
    ''' </summary>
    Private Sub rdbCarrier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbConsignee.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False

        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the editor modally in add mode. The grid is reloaded after the dialog closes, whether
    ''' or not anything was saved.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try

            Dim frmDetail As New frmSO_Update
            frmDetail.Icon = Me.Icon
            frmDetail.objStatus = frmSO_Update.enuOperation_Type.ADDNEW
            frmDetail.ShowDialog()
            getSOViewSearch()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Edit works on the current row, not on ticked rows. If there is no current row, or its status
    ''' is empty, the exception lands in the catch. Double-clicking a cell also comes here.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try

            If grdSOView.Rows.Count > 0 Then
                Dim frmDetail As New frmSO_Update

                frmDetail.objStatus = frmSO_Update.enuOperation_Type.UPDATE
                frmDetail.SalesOrder_Index = grdSOView.Rows(grdSOView.CurrentRow.Index).Cells("Col_SalesOrder_Index").Value.ToString()
                ' The status is converted with CInt, so a non-numeric status cell throws before
                ' the dialog opens.
                frmDetail.Status = CInt(grdSOView.Rows(grdSOView.CurrentRow.Index).Cells("Col_Status").Value.ToString())
                frmDetail.ShowDialog()
                getSOViewSearch()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Confirms every ticked order, but only when all ticked orders have status 1. If any ticked
    ''' order has another status, all of their numbers are listed and nothing is confirmed. Example:
    ''' ticking orders with statuses 1 and 2 lists the status-2 order and confirms neither.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        If grdSOView.Rows.Count <= 0 Then
            Exit Sub
        End If

        ' The service is set up from the current row. Each ticked order's index is then passed to
        ' Confirm_SO one at a time.
        Dim service As New SOTransaction_Update(enuOperation_Type.DELETE)
        service.newSaleOrder_Index = grdSOView.Rows(grdSOView.CurrentRow.Index).Cells("Col_SalesOrder_Index").Value

        Dim bChk As Boolean = False
        Dim i As Integer

        ' The current row's tick is committed to its DataRow first, so the Select calls below see it.
        grdSOView.EndEdit()
        BindingContext(grdSOView.DataSource).EndCurrentEdit()
        ' The cells of the added chkSelect column start as DBNull. True.Equals therefore counts
        ' only cells that actually hold True, with no cast error on unticked rows.
        For i = 0 To grdSOView.Rows.Count - 1
            If True.Equals(grdSOView.Rows(i).Cells("chkSelect").Value) Then
                bChk = True
            End If
        Next
        If bChk = False Then
            W_Language.W_MSG_Information_ByIndex(400060)

            Exit Sub
        End If

        Try
            If (W_Language.W_MSG_Confirm(W_Language.GetMessage_Data("100048")) = DialogResult.Yes) Then

                Dim Result() As System.Data.DataRow
                ' The filter runs on the bound DataTable. chkSelect=1 matches only rows whose
                ' Boolean is True, and DBNull rows never match.
                Result = CType(grdSOView.DataSource, DataTable).Select("chkSelect=1 and Status not in (1)")
                If Result.Length > 0 Then
                    Dim str As String = W_Language.GetMessage_Data("400013") & vbCrLf & "==================" & vbCrLf
                    Dim drStr As DataRow

                    For Each drStr In Result

                        str = str & drStr("SalesOrder_No").ToString() & vbCrLf

                    Next
                    str = str & "==================" & vbCrLf & W_Language.GetMessage_Data("400014")

                    W_Language.W_MSG_Information(str)

                    Exit Sub
                End If

                Result = CType(grdSOView.DataSource, DataTable).Select("chkSelect=1 and Status in (1)")
                If Result.Length > 0 Then

                    For Each dr As DataRow In Result
                        ' Orders are confirmed one call at a time. If one call throws, the earlier
                        ' ones are already done and the catch skips the reload, so the grid shows
                        ' old statuses.
                        service.Confirm_SO(dr.Item("SalesOrder_Index").ToString)
                    Next
                    W_Language.W_MSG_Information_ByIndex(300036)

                    service = Nothing
                End If

            Else
                ' Answering No only shows a message. Execution still falls through to the reload
                ' below.
                W_Language.W_MSG_Information_ByIndex("300032")
            End If


            getSOViewSearch()
        Catch ex As Exception
            service = Nothing
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Cancels only the current row, after a prompt that embeds its sales-order number between two
    ''' message texts. The grid is reloaded only when Cancel_SO reports success.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If grdSOView.Rows.Count <= 0 Then
            Exit Sub
        End If
        Dim serviceDetail As New SOTransaction_Update(enuOperation_Type.DELETE)
        serviceDetail.newSaleOrder_Index = grdSOView.Rows(grdSOView.CurrentRow.Index).Cells("Col_SalesOrder_Index").Value
        Dim service As New tb_SalesOrder
        Try
            If W_Language.W_MSG_Confirm(W_Language.GetMessage_Data("100039") & grdSOView.CurrentRow.Cells("Col_SalesOrder_No").Value & W_Language.GetMessage_Data("100040")) = DialogResult.Yes Then
                service.SalesOrder_Index = grdSOView.CurrentRow.Cells("Col_SalesOrder_Index").Value.ToString
                service.SalesOrder_No = grdSOView.CurrentRow.Cells("Col_SalesOrder_No").Value.ToString

                If serviceDetail.Cancel_SO(service) Then
                    W_Language.W_MSG_Information_ByIndex("300034")

                    getSOViewSearch()
                Else
                    W_Language.W_MSG_Information_ByIndex("300035")

                End If
                serviceDetail = Nothing

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            serviceDetail = Nothing
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try

            getSOViewSearch()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the report chosen in cboPrint for the current row only. The filter fragment "And
    ''' SalesOrder_Index ='…'" is appended by Loading_Report. An empty report list makes
    ''' SelectedValue Nothing, and that error is caught here.
    ''' </summary>
    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Try

            If grdSOView.RowCount = 0 Then Exit Sub
            Dim rName As String = cboPrint.SelectedValue.ToString()
            Dim frm As New WMS_STD_OUTB_Report.frmReportViewerMain
            Dim load As New WMS_STD_OUTB_Report.Loading_Report(rName, "And SalesOrder_Index ='" & grdSOView.CurrentRow.Cells("Col_SalesOrder_Index").Value & "'")
            frm.CrystalReportViewer1.ReportSource = load.LoadReport()
            frm.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Sends ticked orders to the withdrawal form, but only if every ticked order has status 2 or
    ''' 6. The loop below stops at the first ticked order outside those statuses, names it, and
    ''' aborts the whole action.
    ''' </summary>
    Private Sub btnPicking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicking.Click
        Try
            If grdSOView.Rows.Count = 0 Then Exit Sub
            ' Commits the pending checkbox edit so that the current row's tick is visible to the
            ' Select calls below.
            grdSOView.EndEdit()
            BindingContext(grdSOView.DataSource).EndCurrentEdit()

            Dim Result() As System.Data.DataRow
            Result = CType(grdSOView.DataSource, DataTable).Select("chkSelect=1 and Status not in (2,6)")

            For Each dr As DataRow In Result
                W_Language.W_MSG_Information(W_Language.GetMessage_Data("400030") & dr.Item("SalesOrder_No") & W_Language.GetMessage_Data("400059"))
                Exit Sub
            Next

            Result = CType(grdSOView.DataSource, DataTable).Select("chkSelect=1 and Status in (2,6)")

            Dim listOSalesOrder_Index As New System.Collections.Generic.List(Of String)

            For Each dr As DataRow In Result
                listOSalesOrder_Index.Add(dr.Item("SalesOrder_Index").ToString)
            Next

            ' An empty list means nothing was ticked, because any ticked row with a wrong status
            ' already caused an exit above.
            If listOSalesOrder_Index.Count > 0 Then
                Dim frm As New frmWithdrawAsset_Update(frmWithdrawAsset_Update.enuOperation_Type.ADDNEW)
                frm.ArrSalesOrder_Index = listOSalesOrder_Index
                frm.ShowDialog()
                getSOViewSearch()
            Else
                W_Language.W_MSG_Information_ByIndex("400060")
                Exit Sub
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdSOView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSOView.SelectionChanged
        setSelecttionChange()
    End Sub

    Private Sub grdSOView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSOView.CellClick
        setSelecttionChange()
    End Sub

    ''' <summary>
    ''' Enables the action buttons from the current row's status. Status -1 allows edit only. Status
    ''' 1 allows cancel, edit and confirm. Statuses 2 and 6 allow all four. Status 3 allows cancel
    ''' and edit. Statuses 4 and 5 allow edit only. Any other value disables all four. Buttons not
    ''' set here keep their state.
    ''' </summary>
    Public Sub setSelecttionChange()
        If grdSOView.CurrentRow Is Nothing Then Exit Sub
        ' When the current row is not selected, the method exits and the buttons keep whatever
        ' state the previous row gave them.
        If grdSOView.CurrentRow.Selected = False Then Exit Sub

        ' The cell value is compared as Object with string literals, so Visual Basic's late-bound
        ' comparison decides the match. A numeric -1 and the text "-1" both go into the first
        ' branch.
        Dim oStatus As Object = grdSOView.CurrentRow.Cells("Col_Status").Value
        If oStatus = "-1" Then '"ยกเลิก"
            btnCancel.Enabled = False
            btnEdit.Enabled = True
            btnConfirm.Enabled = False
            btnPicking.Enabled = False
        ElseIf oStatus = "1" Then '"สร้างใบสั่งขาย"
            btnCancel.Enabled = True
            btnEdit.Enabled = True
            btnConfirm.Enabled = True
            btnPicking.Enabled = False
        ElseIf oStatus = "2" OrElse oStatus = "6" Then '"ยืนยัน"
            btnCancel.Enabled = True
            btnEdit.Enabled = True
            btnConfirm.Enabled = True
            btnPicking.Enabled = True
        ElseIf oStatus = "3" Then '"เบิกบางส่วน"
            btnCancel.Enabled = True
            btnEdit.Enabled = True
            btnConfirm.Enabled = False
            btnPicking.Enabled = False
        ElseIf oStatus = "4" OrElse oStatus = "5" Then '"เบิกเรียบร้อย" or "ปิดใบสั่งขาย"
            btnCancel.Enabled = False
            btnEdit.Enabled = True
            btnConfirm.Enabled = False
            btnPicking.Enabled = False
        Else
            btnCancel.Enabled = False
            btnEdit.Enabled = False
            btnConfirm.Enabled = False
            btnPicking.Enabled = False
        End If

    End Sub

    Private Sub grdSOView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSOView.CellDoubleClick
        Try
            btnEdit_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinding or clearing the grid removes and adds rows, so these two handlers keep the count
    ''' label in step with every reload. Clearing shows the empty-grid message.
    ''' </summary>
    Private Sub grdSOView_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdSOView.RowsRemoved
        SetnumRows()
    End Sub
    Private Sub grdSOView_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdSOView.RowsAdded
        SetnumRows()
    End Sub

    Private Sub cboDocumentStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentStatus.SelectedIndexChanged
        Try
            getSOViewSearch()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The label joins three message texts with the row count inserted twice. With 12 rows it reads
    ''' message 400028, then 12, then 400029, then 12, then 400030. With no rows it shows message
    ''' 400031 only.
    ''' </summary>
    Public Sub SetnumRows()
        Dim numRows As Integer = 0
        numRows = grdSOView.Rows.Count
        If numRows > 0 Then
            lblCountRows.Text = W_Language.GetMessage_Data("400028") & numRows & W_Language.GetMessage_Data("400029") & numRows & W_Language.GetMessage_Data("400030")
        Else
            lblCountRows.Text = W_Language.GetMessage_Data("400031")
        End If
    End Sub
    ''' <summary>
    ''' Builds the WHERE fragment and reloads the grid. Only one radio mode's clause survives,
    ''' because each mode assigns strSearch rather than appending. The status, manifest,
    ''' document-type and Process_Id clauses are then appended in that order.
    ''' </summary>
    Private Sub getSOViewSearch()
        Dim service As New tb_SalesOrder()
        Dim dt As New DataTable
        Dim strSearch As String = ""

        Try
            If rdbSO_Date.Checked = True Then
                Dim dt1 As String = Format(dtpBeginDate.Value, "MM/dd/yyyy").ToString() & " 00:00:00"
                ' The end date is moved forward one day and used as an exclusive bound. An end
                ' date of day D gives "< midnight at the start of D+1", so every time on day D is
                ' included. Both bounds are sent as month-first text with a midnight time.
                Dim dt2 As String = Format(dtpEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString() & " 00:00:00"

                strSearch = " AND ((SalesOrder_Date >= '" & dt1 & "') AND (SalesOrder_Date < '" & dt2 & "'))"
            End If

            If rdbSO_No.Checked = True Then
                ' Order-number mode always adds a prefix LIKE clause, even when the text is empty.
                ' The other text modes add nothing when the box is empty. Single quotes are
                ' doubled before the text is inserted into the literal.
                strSearch = " AND (SalesOrder_No like '" & txtKeySearch.Text.Replace("'", "''").Trim() & "%') "
            End If
            If rdbCustomer.Checked = True Then
                If txtKeySearch.Text <> "" Then strSearch = " AND (Customer_Name Like '" & txtKeySearch.Text.Replace("'", "''") & "%') "
            End If
            If rdbConsignee.Checked = True Then
                If txtKeySearch.Text <> "" Then strSearch = " AND (Company_Name Like '" & txtKeySearch.Text.Replace("'", "''") & "%') "
            End If

            If rdbCustomerShippingLocation.Checked = True Then
                If txtKeySearch.Text <> "" Then strSearch = " AND (Shipping_Location_Name Like '" & txtKeySearch.Text.Replace("'", "''") & "%') "
            End If

            If rdbCustomerShippingLocationID.Checked = True Then
                If txtKeySearch.Text <> "" Then strSearch = " AND (Customer_Shipping_Location_ID Like '" & txtKeySearch.Text.Replace("'", "''") & "%') "
            End If

            If rdbRef_No1.Checked = True Then
                If txtKeySearch.Text <> "" Then strSearch = " AND (str1 Like '" & txtKeySearch.Text.Replace("'", "''") & "%') "
            End If
            If rdbRef_No2.Checked = True Then
                If txtKeySearch.Text <> "" Then strSearch = " AND (str2 Like '" & txtKeySearch.Text.Replace("'", "''") & "%') "
            End If

            Dim Doc_Status As Object = cboDocumentStatus.SelectedValue
            ' A selected status of 0 means all statuses. Any other value is inserted into the SQL
            ' as a bare number.
            If Doc_Status = 0 Then
                strSearch &= " "
            Else
                strSearch &= " AND (Status=" & cboDocumentStatus.SelectedValue & ") "
            End If

            Dim Doc_Status2 As Object = cboDocumentStatus2.SelectedValue
            ' Nothing occurs when this runs before the combo is bound (see the load order above).
            ' Both Nothing and "-11" leave the manifest status unfiltered.
            If Doc_Status2 = "-11" OrElse Doc_Status2 = Nothing Then
                strSearch &= " "
            Else
                strSearch &= " AND (Status_Manifest IN (" & cboDocumentStatus2.SelectedValue & ")) "
            End If

            'ประเภทใบสั่งขาย
            Dim DocType_Row As Object = cbSOType.SelectedValue
            If DocType_Row = "-11" OrElse DocType_Row = Nothing Then
                strSearch &= " "
            Else
                strSearch &= " AND (documentType_index='" & cbSOType.SelectedValue & "') "
            End If

            ' Every search is limited to Process_Id 10. The ORDER BY is appended after all
            ' filters, so rows arrive newest first by add_date, with ties broken by descending
            ' order number.
            strSearch &= " AND (Process_Id=10) "

            service.getSOViewSearch(strSearch & " ORDER BY add_date DESC,SalesOrder_No DESC ")

            dt = service.DataTable

            Dim columns As DataColumnCollection = dt.Columns
            ' The selection column exists only in memory. Checking Contains avoids a
            ' duplicate-column error if the data layer already supplies it. Every reload starts
            ' with no ticks, because the whole table is replaced.
            If Not columns.Contains("chkSelect") Then
                columns.Add("chkSelect", GetType(Boolean))
            End If
            dt.AcceptChanges()

            grdSOView.DataSource = dt
            grdSOView.Update()

            Dim i, iStatus As Integer
            ' Grid row i is assumed to show DataTable row i. That holds right after binding, when
            ' the grid uses the table's default row order.
            For i = 0 To dt.Rows.Count - 1
                With grdSOView
                    ' The date cell is overwritten with a day-first dd/MM/yyyy string for display.
                    ' The order status then chooses the colour of the order-number cell below.
                    .Rows(i).Cells("Col_SalesOrder_Date").Value = Format(CDate(dt.Rows(i)("SalesOrder_Date")), "dd/MM/yyyy").ToString
                    iStatus = CInt(dt.Rows(i)("Status"))

                    ' Colour code shared with the two loops further down: -1 pink, 2 and 6 light
                    ' yellow, 3 and 5 light green, and every other status keeps the default
                    ' colour.
                    Select Case iStatus
                        Case -1
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.Pink

                        Case 2
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightYellow

                        Case 3
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightGreen

                        Case 5
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightGreen

                        Case 6
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightYellow

                    End Select
                End With
            Next

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            service = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Copies the select-all checkbox state into every row's chkSelect cell. Any error during the
    ''' loop is swallowed.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim i As Integer

        Try
            If grdSOView.RowCount > 0 Then
                For i = 0 To grdSOView.RowCount - 1
                    grdSOView.Rows(i).Cells("chkSelect").Value = chkSelectAll.Checked
                Next
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            ' Unbinding empties the grid. The batch and row actions then exit early on their
            ' zero-row checks.
            grdSOView.DataSource = Nothing
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On Enter in order-number mode, this looks up the exact order number, with the status filter
    ''' applied. If the first returned order is not already in the grid's table, the result is
    ''' merged into that table and the rows are re-formatted. It does nothing in other modes or when
    ''' nothing is found.
    ''' </summary>
    Private Sub txtKeySearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode <> Keys.Enter Then
                Exit Sub
            End If

            Dim DocService As New tb_SalesOrder
            Dim DocDT As New DataTable
            Dim strSearch As String = ""

            If rdbSO_No.Checked = True Then
                strSearch = " AND (SalesOrder_No ='" & txtKeySearch.Text.Replace("'", "''").Trim() & "') "
            Else
                Exit Sub
            End If

            Dim Doc_Status As Object = cboDocumentStatus.SelectedValue
            If Doc_Status = 0 Then
                strSearch &= " "
            Else
                strSearch &= " AND (Status=" & cboDocumentStatus.SelectedValue & ") "
            End If

            DocService.getSOViewSearch(strSearch)
            DocDT = DocService.DataTable
            Dim dtGrid As New DataTable
            dtGrid = CType(grdSOView.DataSource, DataTable)

            If DocDT.Rows.Count = 0 Then
                Exit Sub
            End If

            If Not (dtGrid Is Nothing) Then
                Dim Result() As System.Data.DataRow
                ' Duplicate detection checks only the first returned row's SalesOrder_Index
                ' against the rows already bound.
                Result = dtGrid.Select("SalesOrder_Index ='" & DocDT.Rows(0).Item("SalesOrder_Index").ToString() & "'")
                If Result.Length > 0 Then
                    Exit Sub
                End If
            End If

            dtGrid.Merge(DocDT)
            dtGrid.AcceptChanges()

            grdSOView.DataSource = dtGrid
            grdSOView.Update()

            Dim i, iStatus As Integer
            ' Unlike getSOViewSearch, this loop reads date and status from the grid cells
            ' themselves, because merged rows can sit in any position.
            For i = 0 To grdSOView.Rows.Count - 1
                With grdSOView
                    .Rows(i).Cells("Col_SalesOrder_Date").Value = Format(CDate(.Rows(i).Cells("col_SalesOrder_Date").Value), "dd/MM/yyyy").ToString
                    iStatus = CInt(.Rows(i).Cells("Col_Status").Value)

                    Select Case iStatus
                        Case -1
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.Pink

                        Case 2
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightYellow

                        Case 3
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightGreen

                        Case 5
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightGreen

                        Case 6
                            .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightYellow

                    End Select
                End With
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the key box runs the same full search as the Search button.
    ''' </summary>
    Private Sub txtKeySearch_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeySearch.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then
                getSOViewSearch()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmSOView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Ctrl+Shift+C opens the sales-order configuration window, but only when the custom
            ' setting USE_WINDOWNS_CONFIG allows it. Language captions are reapplied afterwards so
            ' that changed captions show without reopening the form.
            If (e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.C) Then
                Dim cfg As New config_CustomSetting
                If cfg.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim frm As New WMS_STD_CONFIGURATION.frmConfigSalesOrder
                    frm.ShowDialog()

                    Dim lan As New W_Language(0)
                    lan.SwitchLanguage(Me, 10)
                    lan.SW_Language_Column(Me, grdSOView, 10)
                    lan = Nothing
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the import dialog modally and reloads the grid afterwards.
    ''' </summary>
    Private Sub btnImportSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportSO.Click
        Try
            Dim frmDetail As New frmImportInvoice

            frmDetail.ShowDialog()

            getSOViewSearch()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes ticked orders that have status 2. Ticked orders with other statuses are skipped
    ''' without notice, provided at least one ticked order qualifies. If none qualifies, a message
    ''' is shown and the grid is not reloaded.
    ''' </summary>
    Private Sub btnCloseSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSO.Click
        If grdSOView.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim service As New SOTransaction_Update(enuOperation_Type.DELETE)
        service.newSaleOrder_Index = grdSOView.Rows(grdSOView.CurrentRow.Index).Cells("Col_SalesOrder_Index").Value

        Dim bChk As Boolean = False
        Dim i As Integer

        ' The same DBNull-tolerant tick check as in btnConfirm_Click.
        For i = 0 To grdSOView.Rows.Count - 1
            If True.Equals(grdSOView.Rows(i).Cells("chkSelect").Value) Then
                bChk = True
            End If
        Next
        If bChk = False Then
            W_Language.W_MSG_Information_ByIndex(400060)

            Exit Sub
        End If

        Try
            If (W_Language.W_MSG_Confirm("ต้องการปิดเอกสารใบสั่งขายนี้หรือไม่") = DialogResult.Yes) Then
                Dim Result() As System.Data.DataRow

                Result = CType(grdSOView.DataSource, DataTable).Select("chkSelect=1 and Status =2 ")
                Result = CType(grdSOView.DataSource, DataTable).Select("chkSelect=1  and Status =2")

                If Result.Length > 0 Then

                    For Each dr As DataRow In Result
                        ' Each order is closed in its own call, so an exception partway leaves
                        ' earlier orders closed and skips the reload.
                        service.Close_SO(dr.Item("SalesOrder_Index").ToString)
                    Next
                    W_Language.W_MSG_Information("ปิดใบสั่งขาย เรียบร้อย")

                    service = Nothing
                Else
                    W_Language.W_MSG_Information("ไม่สามารถปิดใบสั่งขายได้  (สถานะไม่ถูกต้อง)")
                    Exit Sub

                End If
            End If

            getSOViewSearch()
        Catch ex As Exception
            service = Nothing
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, builds a one-column table (Text_01) and prints it through the Crystal
    ''' report whose path comes from the PathReport_Pass setting. Two modes exist. With
    ''' chkBarcodePassOther ticked, N identical rows are created from a fixed text; otherwise each
    ''' ticked order with status 5 or 3 adds one row holding its col_Ref1 value.
    ''' </summary>
    Private Sub btnBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarcode.Click
        If W_Language.W_MSG_Confirm("ต้องการพิมพ์ Barcode ปล่อยผ่านหรือไม่?") <> Windows.Forms.DialogResult.Yes Then Return

        Dim reportDocument1 As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        reportDocument1.Load(System.Windows.Forms.Application.StartupPath & appSet.GetValue("PathReport_Pass", GetType(String)))

        Dim dr As DataRow

        Dim dsBarcodePass As New DataSet
        dsBarcodePass.Tables.Add("dsBarcodePass")
        ' Text_01 must match the field name the loaded report reads from its data source. A column
        ' added without a type defaults to String.
        dsBarcodePass.Tables(0).Columns.Add("Text_01")

        If chkBarcodePassOther.Checked Then
            ' Example: txtNumBarcodePass set to "3" produces three identical rows, so three labels
            ' print. Non-numeric text produces no rows, and the check below returns without
            ' printing.
            If IsNumeric(txtNumBarcodePass.Text) Then

                Dim i As Integer = 0
                i = CInt(txtNumBarcodePass.Text)
                For k As Integer = 0 To i - 1
                    dr = dsBarcodePass.Tables(0).NewRow()
                    dr("Text_01") = "ปฎิบัติการภายในประเทศ"
                    dsBarcodePass.Tables(0).Rows.Add(dr)
                Next

            End If

        Else

            If grdSOView.Rows.Count = 0 Then Return

            With grdSOView
                Dim i As Integer

                For i = 0 To .Rows.Count - 1
                    If Not True.Equals(.Rows(i).Cells("chkSelect").Value) Then
                        Continue For
                    End If

                    ' Or evaluates both comparisons. Each side compares an Object cell with a
                    ' string through late binding.
                    If (.Rows(i).Cells("Col_Status").Value = "5" Or .Rows(i).Cells("Col_Status").Value = "3") Then

                        dr = dsBarcodePass.Tables(0).NewRow()
                        dr("Text_01") = .Rows(i).Cells("col_Ref1").Value
                        dsBarcodePass.Tables(0).Rows.Add(dr)

                    End If

                Next

            End With

        End If

        If dsBarcodePass.Tables(0).Rows.Count = 0 Then Return

        ' Index 1 is the second printer name from GetNamePrinter: either the XML BOX column or the
        ' Printer_Name_Box setting. The job prints one copy of all pages.
        reportDocument1.PrintOptions.PrinterName = GetNamePrinter()(1)
        reportDocument1.SetDataSource(dsBarcodePass)
        reportDocument1.PrintToPrinter(1, False, 0, 0)

    End Sub

    ''' <summary>
    ''' Returns the printer names in a fixed order, pallet printer at index 0 and box printer at
    ''' index 1. ConfigPrinter.xml in the startup folder takes precedence, using only its first row.
    ''' When the file has no rows, the list comes back empty.
    ''' </summary>
    Public Function GetNamePrinter() As Generic.List(Of String)
        Dim lists As New Generic.List(Of String)

        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "/ConfigPrinter.xml") Then

            Dim ds As New DataSet
            ds.ReadXml(System.Windows.Forms.Application.StartupPath & "/ConfigPrinter.xml")

            If ds.Tables(0).Rows.Count > 0 Then

                lists.Add(ds.Tables(0).Rows(0).Item("PALLET"))
                lists.Add(ds.Tables(0).Rows(0).Item("BOX"))

            End If

        Else

            lists.Add(appSet.GetValue("Printer_Name_Pallet", GetType(String)))
            lists.Add(appSet.GetValue("Printer_Name_Box", GetType(String)))

        End If

        Return lists
    End Function

    ''' <summary>
    ''' Reference-number modes hide the date range and show an empty key box. getSOViewSearch
    ''' matches the key as a prefix of str1 or str2.
    ''' </summary>
    Private Sub rdbRef_No1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbRef_No1.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False

        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbRef_No2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbRef_No2.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False

        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbCustomerShippingLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCustomerShippingLocation.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False

        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    Private Sub rdbCustomerShippingLocationID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCustomerShippingLocationID.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False

        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Re-applies the day-first date text and the status colours to the rows already shown. It runs
    ''' on every activation, for example when a modal dialog opened from this form closes.
    ''' </summary>
    Private Sub frmSoView_Update_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        With grdSOView
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells("Col_SalesOrder_Date").Value = Format(CDate(.Rows(i).Cells("Col_SalesOrder_Date").Value), "dd/MM/yyyy").ToString
                Dim iStatus As Integer = CInt(.Rows(i).Cells("Col_Status").Value)
                Select Case iStatus
                    Case -1
                        .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.Pink

                    Case 2
                        .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightYellow

                    Case 3
                        .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightGreen

                    Case 5
                        .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightGreen

                    Case 6
                        .Rows(i).Cells("Col_SalesOrder_No").Style.BackColor = Color.LightYellow

                End Select
            Next
        End With
    End Sub

    ''' <summary>
    ''' Passes the current row's index, Ref1 value and order number to the reference editor, then
    ''' reloads the grid so that the change shows.
    ''' </summary>
    Private Sub btnUpdateRefNo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateRefNo1.Click
        If grdSOView.CurrentRow Is Nothing Then Exit Sub
        Dim frm As New frmUpdateRefno1
        frm.SalesOrder_Index = grdSOView.Rows(grdSOView.CurrentRow.Index).Cells("Col_SalesOrder_Index").Value
        frm.str1 = grdSOView.Rows(grdSOView.CurrentRow.Index).Cells("col_Ref1").Value
        frm.SalesOrder_No = grdSOView.Rows(grdSOView.CurrentRow.Index).Cells("Col_SalesOrder_No").Value
        frm.ShowDialog()
        getSOViewSearch()
    End Sub

End Class
