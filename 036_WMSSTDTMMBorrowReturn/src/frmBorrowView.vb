' Lists borrow documents in a grid and is the launch point for adding, editing, confirming,
' cancelling and printing them. GetBorrow_Header builds an SQL condition from the search radio
' buttons, the text box, the status and document-type combos, and passes it to
' BorrowTransaction.GetBorrowView. It then copies the returned rows into grdBorrowView by hand.
' The form's handlers rely on the grid's hidden System_Index and col_StatusValue cells to pick the
' record and decide which buttons are enabled. Every action that changes a document reloads the
' grid by calling GetBorrow_Header again.
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Public Class frmBorrowView

    ''' <summary>
    ''' Builds the WHERE fragment, each piece starting with " AND ", then refills the grid. Errors
    ''' are rethrown, so the Load and Search handlers show the message. Only one of date, document
    ''' number, borrower name or Ref_No1 applies at a time. The status and document-type filters are
    ''' added to it.
    ''' </summary>
    Private Sub GetBorrow_Header()
        Dim objConn As New BorrowTransaction
        Dim dt As New DataTable
        Dim strWhere As String = ""
        Try
            '--------------------เวลาค้นหาตามวัน
            If rdbBorrow_Date.Checked = True Then
                ' Dates are formatted as yyyy/MM/dd and quoted as strings, and BETWEEN includes
                ' both end days.
                Dim Startdate As String = Format(CDate(dtpDate.Value), "yyyy/MM/dd").ToString()
                Dim Enddate As String = Format(CDate(dtpEndDate.Value), "yyyy/MM/dd").ToString()
                strWhere = "  AND tb_Borrow.Borrow_Date between '" & Startdate & "' AND  '" & Enddate & "'"
            Else
                '--------------------เวลาค้นหาตามเลขที่เอกสาร
                If rdbBorrow_No.Checked = True Then
                    ' With empty text no key condition is added, so the search then filters only
                    ' by status and type.
                    If txtKeySearch.Text <> "" Then
                        ' Doubling single quotes keeps the text inside the literal; typing A'1
                        ' yields Borrow_No='A''1'.
                        strWhere = " AND tb_Borrow.Borrow_No='" & txtKeySearch.Text.Replace("'", "''") & "'"
                    End If
                Else
                    '--------------------เวลาค้นหาตามชื่อผู้นำของออก
                    If Rad_Borrow_Name.Checked = True Then
                        If txtKeySearch.Text <> "" Then
                            ' Prefix match: typing Som gives LIKE 'Som%', so any name starting
                            ' with Som is returned.
                            strWhere = " AND tb_Borrow.Borrow_Name LIKE '" & txtKeySearch.Text.Replace("'", "''") & "%'"
                        End If
                    Else
                        If Rad_Ref1.Checked = True Then
                            If txtKeySearch.Text <> "" Then
                                strWhere = " AND tb_Borrow.Ref_No1='" & txtKeySearch.Text.Replace("'", "''") & "'"
                            End If
                        End If

                    End If
                End If
            End If
            ' The value comes from the Status column bound in GetProcessStatus. This combo must be
            ' bound before the first search.
            Dim Status_Selected = cboDocumentStatus.SelectedValue

            ' The values 0 and -11 both mean no status filter. Selecting status 2 appends " AND
            ' tb_Borrow.Status=2".
            If Status_Selected <> 0 AndAlso Status_Selected <> -11 Then
                strWhere &= " AND tb_Borrow.Status=" & cboDocumentStatus.SelectedValue
            Else
                strWhere &= " "
            End If

            ' A document type of 0 adds no filter. Any other index is compared as a quoted string.
            Dim Document_type = cboDocument_Type.SelectedValue
            If Document_type = 0 Then
                strWhere &= " "
            Else
                strWhere &= " AND tb_Borrow.documentType_index='" & cboDocument_Type.SelectedValue & "'"
            End If
            objConn.GetBorrowView(strWhere)
            dt = objConn.GetDataTable
            ' Clearing first makes the new row's position equal to i, so Rows(i) below refers to
            ' the row just added.
            grdBorrowView.Rows.Clear()
            grdBorrowView.Refresh()
            Dim i As Integer

            For i = 0 To dt.Rows.Count - 1
                With grdBorrowView
                    .Rows.Add()
                    .Rows(i).Cells("System_Index").Value = dt.Rows(i).Item("Borrow_Index").ToString
                    ' Both dates are shown as dd/MM/yyyy text. A null date in either column would
                    ' make CDate throw, and the whole load would fail.
                    .Rows(i).Cells("col_Document_Date").Value = CDate(dt.Rows(i).Item("Borrow_Date")).ToString("dd/MM/yyyy")
                    .Rows(i).Cells("col_Document_No").Value = dt.Rows(i).Item("Borrow_No").ToString
                    .Rows(i).Cells("col_Borrow_Name").Value = dt.Rows(i).Item("Borrow_Name").ToString
                    .Rows(i).Cells("col_StatusValue").Value = dt.Rows(i).Item("Status").ToString
                    .Rows(i).Cells("col_Status").Value = dt.Rows(i).Item("Status_Des").ToString
                    .Rows(i).Cells("col_Add_By").Value = dt.Rows(i).Item("Add_By").ToString
                    .Rows(i).Cells("col_Document_type").Value = dt.Rows(i).Item("Document_Des").ToString
                    .Rows(i).Cells("col_Department").Value = dt.Rows(i).Item("Department_Des").ToString
                    .Rows(i).Cells("Col_ExpectedReturn_Date").Value = CDate(dt.Rows(i).Item("ExpectedReturn_Date")).ToString("dd/MM/yyyy")

                    ' Only the document number cell is tinted, by status code. Codes other than
                    ' -1, 1, 2, 3 and 4 keep the default colour.
                    Select Case CInt(dt.Rows(i).Item("Status"))
                        Case -1
                            .Rows(i).Cells("Col_Document_No").Style.BackColor = Color.Pink
                        Case 2
                            .Rows(i).Cells("Col_Document_No").Style.BackColor = Color.LightYellow
                        Case 4
                            .Rows(i).Cells("Col_Document_No").Style.BackColor = Color.LightGreen
                        Case 3
                            .Rows(i).Cells("Col_Document_No").Style.BackColor = Color.Yellow
                        Case 1
                            .Rows(i).Cells("Col_Document_No").Style.BackColor = Color.LightGray

                    End Select
                End With
            Next
            If grdBorrowView.Rows.Count > 0 Then
                ' Clears the automatic first-row selection, so SelectionChanged does not enable
                ' buttons until the user picks a row.
                grdBorrowView.Rows(0).Selected = False
            End If
            ' Must run after the rows are filled, or the count label would show the previous
            ' result.
            Call SetnumRows()

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Switches the picker to a custom MM/dd/yyyy format just long enough to read its Text, then
    ''' restores the Long format. The returned string is month-first no matter how the control
    ''' displays the date.
    ''' </summary>
    Public Function SetDateTime(ByVal DTP As DateTimePicker) As String
        DTP.Format = DateTimePickerFormat.Custom
        DTP.CustomFormat = "MM/dd/yyyy"
        Dim tmpDate As String = DTP.Text.Trim
        DTP.Format = DateTimePickerFormat.Long
        Return tmpDate
    End Function
    ''' <summary>
    ''' Fills the status combo from BorrowTransaction.GetProcessStatus. Description is shown and
    ''' Status is used as the value that GetBorrow_Header compares.
    ''' </summary>
    Private Sub GetProcessStatus()
        Dim objConn As New BorrowTransaction
        Dim dt As New DataTable
        Try
            objConn.GetProcessStatus()
            dt = objConn.DataTable
            ' Display and value members are set before DataSource, so the binding uses them from
            ' the start.
            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objConn = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the document types for process 13 into cboDocument_Type. DocumentType_Index becomes
    ''' the value filtered on in GetBorrow_Header.
    ''' </summary>
    Private Sub GetDocumentType()
        Dim objConn As New ms_DocumentType(ms_DocumentType.enuOperation_Type.Document_Process)
        Dim dt As New DataTable
        Try
            objConn.getDocumentType(13)
            dt = objConn.DataTable
            With cboDocument_Type
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objConn = Nothing
            dt = Nothing
        End Try
    End Sub

#Region "Form"
    ''' <summary>
    ''' Order matters here. Language and column captions are applied first. Then the status and type
    ''' combos are bound, because GetBorrow_Header reads their SelectedValue. Only after that does
    ''' the first search run. Any failure is shown as an error message instead of closing the form.
    ''' </summary>
    Private Sub frmBorrowView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim tmpLanguage As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Default_Language)
            tmpLanguage.SwitchLanguage(Me, 13)
            tmpLanguage.SW_Language_Column(Me, grdBorrowView, 13)
            grdBorrowView.AutoGenerateColumns = False
            Call GetProcessStatus()
            Call GetDocumentType()
            cboPrint.SelectedIndex = 0
            Call GetBorrow_Header()
            ' The report list is bound after the grid is loaded. Its value member supplies the
            ' report name used by the print button.
            getReportName(13)
            Me.Refresh()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call GetBorrow_Header()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub But_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' frmBorrow is modal, so the grid reloads only after it closes, picking up any new document.
    ''' </summary>
    Private Sub But_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim FrmBorrow As New frmBorrow
        FrmBorrow.ShowDialog()
        Call GetBorrow_Header()
        btnEdit.Enabled = True
        btnCancel.Enabled = False
    End Sub
    ''' <summary>
    ''' Binds cboPrint to the reports configured for the given process id. Report_Name is the value
    ''' passed to the report loader when printing.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim conReport As New config_Report
        Dim dt As New DataTable

        Try
            conReport.GetListReportName(Process_Id)
            dt = conReport.DataTable
            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            conReport = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btnOverDue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOverDue.Click
    End Sub

    ''' <summary>
    ''' Both guards stop the handler when no row is current. After the user confirms with the
    ''' document number, the hidden System_Index is passed to Cancel_Borrow_Transaction.
    ''' </summary>
    Private Sub But_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If grdBorrowView.CurrentRow Is Nothing Then
            Exit Sub
        End If
        If grdBorrowView.Rows.Count <= 0 Then
            Exit Sub
        End If

        '-----------------------------------------------------
        'เลือกเอกสารที่จะยกเลิก
        Try

            If W_Language.W_MSG_Confirm("คุณต้องการยกเลิกรายการเลขที่เอกสาร " & grdBorrowView.CurrentRow.Cells("Col_Document_No").Value & "   ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then

                Dim objBorrowTran As New BorrowTransaction
                Dim Temp As String = ""
                ' A True result reloads the grid so the new status and button state show. False
                ' only shows a message and leaves the grid as it was.
                If objBorrowTran.Cancel_Borrow_Transaction(grdBorrowView.CurrentRow.Cells("System_Index").Value) Then

                    W_Language.W_MSG_Information("ยกเลิกรายการเรียบร้อยแล้ว")
                    objBorrowTran = Nothing
                    Call GetBorrow_Header()
                Else
                    W_Language.W_MSG_Information("ไม่สามารถยกเลิกรายการได้ ระบบทำงานผิดพลาด")
                    objBorrowTran = Nothing
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the report chosen in cboPrint for the current row only. The row's Borrow_Index is
    ''' added as an extra condition string for the report loader.
    ''' </summary>
    Private Sub But_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If grdBorrowView.RowCount <= 0 Then Exit Sub

        Dim m_Report As New config_Report

        Dim StrReportName As String = cboPrint.SelectedValue.ToString
        Try
            Dim frm As New WMS_STD_TMM_Report.frmReportViewerMain
            Dim Rpt As New WMS_STD_TMM_Report.Loading_Report(StrReportName, "And Borrow_Index ='" & grdBorrowView.CurrentRow.Cells("System_Index").Value & "'", Nothing)
            ' The loaded report is attached to the viewer before ShowDialog, so the modal viewer
            ' opens with content.
            frm.CrystalReportViewer1.ReportSource = Rpt.LoadReport()
            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
        End Try
    End Sub

#End Region


#Region "Condition "

    ''' <summary>
    ''' Borrower name, Ref1 and document number searches share this layout: date pickers hidden and
    ''' the key text box shown and cleared. Clearing it stops text typed for one mode from being
    ''' reused in another.
    ''' </summary>
    Private Sub Rad_CusName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_Borrow_Name.CheckedChanged
        dtpDate.Visible = False
        dtpEndDate.Visible = False
        L_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub Rad_Ref1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_Ref1.CheckedChanged
        dtpDate.Visible = False
        dtpEndDate.Visible = False
        L_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Date mode shows both pickers and the "to" label and hides the text box. GetBorrow_Header
    ''' then ignores the text.
    ''' </summary>
    Private Sub rdbMovement_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbBorrow_Date.CheckedChanged
        dtpDate.Visible = True
        dtpEndDate.Visible = True
        txtKeySearch.Visible = False
        txtKeySearch.Text = ""
        L_to.Visible = True
    End Sub

    Private Sub rdbMovement_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbBorrow_No.CheckedChanged
        dtpDate.Visible = False
        dtpEndDate.Visible = False
        L_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
#End Region

#Region "Function"
    ''' <summary>
    ''' Sets button states from the current row's status code, which is stored as text. Status 1
    ''' allows confirm, edit and cancel. Status 2 allows edit and cancel. Any other status allows
    ''' only edit.
    ''' </summary>
    Private Sub grdBorrowView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdBorrowView.SelectionChanged
        If grdBorrowView.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Checking Selected skips the moment after loading, when a current row exists but nothing
        ' is selected.
        If grdBorrowView.CurrentRow.Selected Then
            Dim Status = grdBorrowView.CurrentRow.Cells("col_StatusValue").Value

            If Status = "1" Then

                btnConfirm.Enabled = True
                btnEdit.Enabled = True
                btnCancel.Enabled = True
            ElseIf Status = "2" Then
                btnConfirm.Enabled = False
                btnEdit.Enabled = True
                btnCancel.Enabled = True
            Else
                btnConfirm.Enabled = False
                btnEdit.Enabled = True
                btnCancel.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every row from the query is shown, so the found and shown counts are always equal.
    ''' </summary>
    Sub SetnumRows()
        Dim rowCount As Integer = 0
        ''เอาตัวนี้ไปใส่ใน Sub GetBorrow_Header ไม่งั้น label จะไม่เปลี่ยนจำนวนรายการเมื่อ Query
        rowCount = grdBorrowView.Rows.Count
        If rowCount > 0 Then
            lbCountRows.Text = "พบจำนวน " & rowCount & " รายการ" & " แสดง " & rowCount & " รายการ"
        Else
            lbCountRows.Text = "ไม่พบรายการ"
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Confirms the current document through Confirm_Transaction. The index comes from the hidden
    ''' System_Index cell. Borrow_Date is taken from the grid's dd/MM/yyyy display text. Failures
    ''' appear in an information box and the grid is not reloaded.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        If grdBorrowView.CurrentRow Is Nothing Then
            Exit Sub
        End If
        If W_Language.W_MSG_Confirm("คุณต้องการยืนยันใบยืมอุปกรณ์ใช่หรือไม่") = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try

            Dim objBorrowTran As New BorrowTransaction
            Dim tempstr As String = ""
            Dim TransactionHeader As New tb_Borrow
            objBorrowTran.NewBorrow_Index = grdBorrowView.CurrentRow.Cells("System_Index").Value
            TransactionHeader.Borrow_Date = grdBorrowView.CurrentRow.Cells("col_Document_Date").Value
            TransactionHeader.Borrow_Index = grdBorrowView.CurrentRow.Cells("System_Index").Value
            tempstr = objBorrowTran.Confirm_Transaction(TransactionHeader)
            objBorrowTran = Nothing
            W_Language.W_MSG_Information("ยืนยันรายการเรียบร้อยแล้ว")
            grdBorrowView.Refresh()
            grdBorrowView.Rows.Clear()
            Call GetBorrow_Header()
        Catch ex As Exception
            W_Language.W_MSG_Information(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmBorrow in EDIT mode for the current row, passing its index and status code. The
    ''' grid is not reloaded after the dialog closes. Double-clicking a cell does the same.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Try
            If grdBorrowView.CurrentRow Is Nothing Then Exit Sub
            If grdBorrowView.CurrentRow.Index < 0 Then Exit Sub
            Dim frm As New frmBorrow
            frm.statusFrm = frmBorrow.enuOperation_Type.EDIT
            frm.Borrow_Index = grdBorrowView.Rows(grdBorrowView.CurrentRow.Index).Cells("System_Index").Value
            frm.DocumentStatusValue = grdBorrowView.CurrentRow.Cells("col_StatusValue").Value
            frm.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Information(ex.Message.ToString)
        End Try
    End Sub

    Private Sub grdBorrowView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBorrowView.CellDoubleClick
        Try
            If grdBorrowView.CurrentRow Is Nothing Then Exit Sub
            If grdBorrowView.CurrentRow.Index < 0 Then Exit Sub
            Dim frm As New frmBorrow
            frm.statusFrm = frmBorrow.enuOperation_Type.EDIT
            frm.Borrow_Index = grdBorrowView.Rows(grdBorrowView.CurrentRow.Index).Cells("System_Index").Value
            frm.DocumentStatusValue = grdBorrowView.CurrentRow.Cells("col_StatusValue").Value
            frm.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Information(ex.Message.ToString)
        End Try
    End Sub

    Private Sub grdBorrowView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBorrowView.CellContentClick

    End Sub

    ''' <summary>
    ''' Ctrl+Shift+C opens the borrow configuration window, but only when the USE_WINDOWNS_CONFIG
    ''' setting is on. Afterwards the language is reapplied for process 13 so that changed captions
    ''' and column headers show at once.
    ''' </summary>
    Private Sub frmBorrowView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Keys.C Then
                Dim Tmpconfig As New WMS_STD_Formula.config_CustomSetting
                If Tmpconfig.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim frmConfig As New WMS_STD_CONFIGURATION.frmConfigBorrow
                    frmConfig.ShowDialog()
                    Dim tmpLanguage As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Default_Language)
                    tmpLanguage.SwitchLanguage(Me, 13)
                    tmpLanguage.SW_Language_Column(Me, grdBorrowView, 13)
                    tmpLanguage = Nothing
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
