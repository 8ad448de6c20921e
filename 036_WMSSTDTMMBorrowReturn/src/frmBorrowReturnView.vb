' Lists borrow/return documents in a grid, filtered by date range, document number, name,
' reference number, status and document type, and lets the user add, edit, confirm, cancel and
' print them. On load, the status, document-type and report combo boxes are filled before the
' first search runs, because the search reads their selected values. Every search rebuilds a SQL
' WHERE fragment and passes it to the data layer, then refills the grid from the returned table.
' Each action that changes a document reloads the grid afterwards, and the grid's selected row
' decides which buttons are enabled.
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Formula.config_CustomSetting
Public Class frmBorrowReturnView


    ''' <summary>
    ''' Builds the filter from the selected search mode plus the two combo boxes, fetches the
    ''' matching headers and refills the grid from scratch. Errors are rethrown, so each caller's
    ''' Try decides how they are shown.
    ''' </summary>
    Private Sub GetBorrowReturn_Header()

        Dim _ClsBorrowReturn As New WMS_STD_TMM_BorrowReturn_Datalayer.BorrowReturnTransaction
        Dim _dt As New DataTable
        Dim _where As String = ""
        Dim _Date_Begin As String
        Dim _date_end As String

        Try

            ' The search modes are exclusive. Only the first checked radio button in this chain
            ' adds a condition, and if none is checked no condition is added here.
            If rdbBorrowReturn_Date.Checked = True Then
                _Date_Begin = Format(dtpDate.Value, "yyyy/MM/dd").ToString
                _date_end = Format(dateEnd.Value, "yyyy/MM/dd").ToString
                _where = "  AND tb_BorrowReturn.BorrowReturn_Date between '" & _Date_Begin & "' AND  '" & _date_end & "'"
            ElseIf rdbBorrowReturn_No.Checked = True Then
                ' An empty number box adds no condition, so every document number matches.
                If txtKeySearch.Text <> "" Then
                    _where = " AND tb_BorrowReturn.BorrowReturn_No= '" & Replace(txtKeySearch.Text, "'", "''") & "'"
                End If
            ElseIf rdbBorrowReturn_Name.Checked = True Then
                ' This is a prefix match: typing AB gives LIKE 'AB%'. Empty text gives LIKE '%',
                ' which still filters nothing out on name. Quotes are doubled, so A'B becomes
                ' 'A''B'.
                _where = " AND tb_BorrowReturn.BorrowReturn_Name LIKE '" & Replace(txtKeySearch.Text, "'", "''") & "%'"
            ElseIf rdbRef1.Checked = True Then
                ' Unlike the number search, an empty reference box is not skipped, so it matches
                ' only rows whose Ref_No1 is an empty string.
                _where = " AND tb_BorrowReturn.Ref_No1='" & Replace(txtKeySearch.Text, "'", "''") & "'"
            End If



            ' A selected value of 0 means no status filter. Any other value is appended unquoted
            ' as a numeric comparison.
            Select Case cboDocumentStatus.SelectedValue
                Case 0
                    _where += " "
                Case Else
                    _where &= " AND tb_BorrowReturn.Status=" & cboDocumentStatus.SelectedValue

            End Select

            ' A value of 0 again means any type. Other values are compared as a quoted string,
            ' with quotes doubled.
            Select Case cboDocument_Type.SelectedValue
                Case 0
                    _where += " "
                Case Else
                    _where &= " AND tb_BorrowReturn.documentType_index='" & Replace(cboDocument_Type.SelectedValue, "'", "''") & "'"

            End Select
            ' The fragment starts with AND, so the data layer's own query must already end in a
            ' WHERE clause it can be appended to.
            _ClsBorrowReturn.GetBorrowReturnView(_where)

            _dt = _ClsBorrowReturn.GetDataTable
            ' The old rows are cleared before adding new ones, because rows are then addressed by
            ' the loop index i, which assumes row i is the i-th row added.
            grdBorrowReturnView.Rows.Clear()
            grdBorrowReturnView.Refresh()
            Dim _status As Integer

            For i As Integer = 0 To _dt.Rows.Count - 1
                With grdBorrowReturnView
                    .Rows.Add()
                    .Rows(i).Cells("System_Index").Value = _dt.Rows(i)("BorrowReturn_Index").ToString
                    ' The stored date is shown as day/month/year. CDate fails on a null date, and
                    ' the Catch then rethrows that error to the caller.
                    .Rows(i).Cells("col_Document_Date").Value = Format(CDate(_dt.Rows(i)("BorrowReturn_Date")), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("col_Document_No").Value = _dt.Rows(i)("BorrowReturn_No").ToString
                    .Rows(i).Cells("col_BorrowReturn_Name").Value = _dt.Rows(i)("BorrowReturn_Name").ToString
                    ' The raw status is kept in a hidden-value column as text. The selection
                    ' handler compares it with the strings "-1", "1" and "2".
                    .Rows(i).Cells("col_StatusValue").Value = _dt.Rows(i)("Status").ToString
                    .Rows(i).Cells("col_Status").Value = _dt.Rows(i)("Status_Des").ToString
                    .Rows(i).Cells("col_Add_By").Value = _dt.Rows(i)("Add_By").ToString
                    .Rows(i).Cells("col_Document_type").Value = _dt.Rows(i)("Document_Des").ToString
                    .Rows(i).Cells("col_Department").Value = _dt.Rows(i)("Department_Des").ToString
                    ' Status is converted to Integer for colouring. The Case True branch below
                    ' matches -1, because VB converts True to -1 when it is compared with an
                    ' Integer.
                    _status = CInt(_dt.Rows(i)("Status"))
                    ' Colours only the document-number cell: -1 is pink, 1 is light yellow, 2 is
                    ' light green. Any other status keeps the default colour.
                    Select Case _status ' เช็คสถานะ
                        Case True
                            .Rows(i).Cells("Col_Document_No").Style.BackColor = Color.Pink
                        Case 1
                            .Rows(i).Cells("Col_Document_No").Style.BackColor = Color.LightYellow
                        Case 2
                            .Rows(i).Cells("Col_Document_No").Style.BackColor = Color.LightGreen
                    End Select

                End With

            Next

            ' Deselects the first row after the refill, so the selection handler finds no selected
            ' current row and leaves the buttons as they are until the user picks a row.
            If grdBorrowReturnView.Rows.Count > 0 Then
                grdBorrowReturnView.Rows(0).Selected = False
            End If

            ' Refreshes the count label from the grid rather than from the table, so the label
            ' always matches what is displayed.
            SetnumRows()

        Catch ex As Exception
            Throw ex
        Finally
            _dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Returns the picker's date as yyyy/MM/dd text by switching briefly to that custom format to
    ''' read Text. It then sets the format back to Long, which overwrites any format the picker had
    ''' before.
    ''' </summary>
    Function SetDateTime(ByVal DTP As DateTimePicker) As String
        Dim strDate As String
        DTP.Format = DateTimePickerFormat.Custom
        DTP.CustomFormat = "yyyy/MM/dd"
        strDate = DTP.Text.Trim
        DTP.Format = DateTimePickerFormat.Long
        Return strDate
    End Function
    ''' <summary>
    ''' Binds the status combo to the data layer's status list. Status is the value read by the
    ''' search filter, where 0 means all.
    ''' </summary>
    Private Sub GetProcessStatus()
        Dim _ClsBorrowReturn As New WMS_STD_TMM_BorrowReturn_Datalayer.BorrowReturnTransaction

        Dim _dt As New DataTable
        Try


            _ClsBorrowReturn.GetProcessStatus()
            _dt = _ClsBorrowReturn.DataTable
            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = _dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            _ClsBorrowReturn = Nothing
            _dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the document-type combo to the types returned for key 14. DocumentType_Index is the
    ''' value that the search compares against tb_BorrowReturn.documentType_index.
    ''' </summary>
    Private Sub GetDocumentType()
        Dim _ClsDocumentType As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.SEARCH)
        Dim _dt As New DataTable
        Try


            _ClsDocumentType.getDocumentType(14)
            _dt = _ClsDocumentType.DataTable()
            With cboDocument_Type
                .DisplayMember = "Description" ' แสดงชื่อ
                .ValueMember = "DocumentType_Index" ' รหัส
                .DataSource = _dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            _ClsDocumentType = Nothing
            _dt = Nothing
        End Try
    End Sub



    ''' <summary>
    ''' Load order matters: language switching first, then the combo boxes, then the first search,
    ''' which reads the combos. Key 14 is reused for language, document types and the report list.
    ''' </summary>
    Private Sub frmBorrowReturnView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim _ClsLanguage As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            _ClsLanguage.SwitchLanguage(Me, 14)
            _ClsLanguage.SW_Language_Column(Me, grdBorrowReturnView, 14)
            Me.cboPrint.SelectedIndex = 0
            GetProcessStatus()
            GetDocumentType()
            GetBorrowReturn_Header()
            ' The report list is bound after the first search. A failure here is caught below and
            ' shown as an error message, and the grid stays filled.
            getReportName(14)

            Me.Refresh()

        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString()) ' แสดงข้อความถ้าเกิดข้อผิดพลาดกับทางโปรแกรม
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetBorrowReturn_Header()
    End Sub

    Private Sub But_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the entry form modally, so the reload below runs only after it closes. Edit and Cancel
    ''' are re-enabled whatever the selection is.
    ''' </summary>
    Private Sub But_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim _frmBorrowReturn As New frmBorrowReturn
        _frmBorrowReturn.ShowDialog()
        GetBorrowReturn_Header()
        btnEdit.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the print combo with the report names for the given process. Report_Name is the value
    ''' the print button passes to the report loader.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim _clsReport As New WMS_STD_Master.config_Report
        Dim _dt As New DataTable
        Try

            _clsReport.GetListReportName(Process_Id)
            _dt = _clsReport.DataTable
            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = _dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _clsReport = Nothing
            _dt = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Cancels the current document after confirmation. Before calling the cancel transaction, it
    ''' asks the data layer which other documents reference this one.
    ''' </summary>
    Private Sub But_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If Me.grdBorrowReturnView.CurrentRow Is Nothing Then Exit Sub
        If grdBorrowReturnView.Rows.Count <= 0 Then
            Exit Sub
        End If
        Try
            If W_MSG_Confirm("คุณต้องการยกเลิกรายการเลขที่เอกสาร " & Me.grdBorrowReturnView.CurrentRow.Cells("Col_Document_No").Value & "   ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then
                Dim _ClsBorrowReturn As New WMS_STD_TMM_BorrowReturn_Datalayer.BorrowReturnTransaction

                Dim _result As String = ""
                Dim _DocNo As String
                ' A non-empty result lists the blocking document numbers. The user is shown them
                ' and nothing is cancelled.
                _DocNo = _ClsBorrowReturn.getDocument_NoCancel(CStr(Me.grdBorrowReturnView.CurrentRow.Cells("System_Index").Value))
                If _DocNo <> "" Then
                    _DocNo = " ไม่สามารถยกเลิกได้ เนื่องจากติดเอกสารดังนี้." + vbCr + _DocNo
                    W_MSG_Information(_DocNo)
                    _ClsBorrowReturn = Nothing
                    Exit Sub
                End If


                ' The cancel call reports success as a Boolean. Only on success is the grid
                ' reloaded, so a failed cancel leaves the displayed status unchanged.
                If _ClsBorrowReturn.Cancel_BorrowReturn_Transaction(CStr(Me.grdBorrowReturnView.CurrentRow.Cells("System_Index").Value)) = True Then
                    W_MSG_Information("ยกเลิกรายการเรียบร้อยแล้ว")
                    _ClsBorrowReturn = Nothing
                    GetBorrowReturn_Header()
                Else
                    W_MSG_Information("ไม่สามารถยกเลิกรายการได้ ระบบทำงานผิดพลาด")
                    _ClsBorrowReturn = Nothing
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Prints the current row using the report chosen in the print combo. An empty grid exits
    ''' before any report objects are created.
    ''' </summary>
    Private Sub But_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If grdBorrowReturnView.RowCount <= 0 Then Exit Sub
        Dim clsReport As New WMS_STD_Master.config_Report
        Dim rptContiner As String
        rptContiner = cboPrint.SelectedValue.ToString
        Try
            Dim viewReport As WMS_STD_TMM_Report.frmReportViewerMain = New WMS_STD_TMM_Report.frmReportViewerMain
            ' The report loader receives an extra condition that limits the report to the selected
            ' document's index.
            Dim loadReport As WMS_STD_TMM_Report.Loading_Report = New WMS_STD_TMM_Report.Loading_Report(rptContiner, "And BorrowReturn_Index ='" & grdBorrowReturnView.CurrentRow.Cells("System_Index").Value & "'", Nothing)
            viewReport.CrystalReportViewer1.ReportSource = loadReport.LoadReport
            viewReport.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' The name, reference and number modes hide the date pickers and show an empty key box. The
    ''' text is cleared so an old key is not reused under a different mode.
    ''' </summary>
    Private Sub Rad_CusName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbBorrowReturn_Name.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        L_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub Rad_Ref1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRef1.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        L_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""

    End Sub

    Private Sub rdbMovement_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbBorrowReturn_Date.CheckedChanged
        dtpDate.Visible = True
        dateEnd.Visible = True
        txtKeySearch.Visible = False
        txtKeySearch.Text = ""
        L_to.Visible = True
    End Sub

    Private Sub rdbMovement_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbBorrowReturn_No.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        L_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    ''' <summary>
    ''' Enables or disables the action buttons from the selected row's status text. Only a row that
    ''' is both current and selected is considered.
    ''' </summary>
    Private Sub grdTranferStatusView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdBorrowReturnView.SelectionChanged
        Dim _num As Object
        If Me.grdBorrowReturnView.CurrentRow Is Nothing Then Exit Sub
        If Me.grdBorrowReturnView.CurrentRow.Selected Then
            _num = Me.grdBorrowReturnView.CurrentRow.Cells("col_StatusValue").Value() 'ค่าตัวเลข
            ' Status -1 disallows confirm and cancel, status 2 allows cancel but not confirm, and
            ' status 1 allows both. Any other value leaves the buttons in their previous state.
            ' Edit is enabled in all three cases.
            Select Case _num
                Case "-1"
                    btnConfirm.Enabled = False
                    btnEdit.Enabled = True

                    btnCancel.Enabled = False

                Case "2"
                    btnConfirm.Enabled = False
                    btnEdit.Enabled = True
                    btnCancel.Enabled = True ''ยกเลิกเอกสาร
                Case "1"
                    btnConfirm.Enabled = True
                    btnEdit.Enabled = True
                    btnCancel.Enabled = True ''ยกเลิกเอกสาร
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Writes the row count into the label, showing the same count as both found and shown, or a
    ''' no-rows message when the grid is empty.
    ''' </summary>
    Sub SetnumRows()
        Dim _rowCount As Integer
        _rowCount = 0
        _rowCount = Me.grdBorrowReturnView.Rows.Count
        If _rowCount > 0 Then
            Me.lbCountRows.Text = "พบจำนวน " & _rowCount & " รายการ แสดง " & _rowCount & " รายการ"
        Else
            Me.lbCountRows.Text = "ไม่พบรายการ"
        End If
    End Sub

    ''' <summary>
    ''' Confirms the current document and then reloads the grid so its new status and colour appear.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        If Me.grdBorrowReturnView.CurrentRow Is Nothing Then Exit Sub
        ' Only an explicit No stops here. Any other dialog result continues to the confirmation.
        If W_MSG_Confirm("คุณต้องการยืนยันใบคืนอุปกรณ์ใช่หรือไม่") = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try


            Dim _clsBorrowReturn As New WMS_STD_TMM_BorrowReturn_Datalayer.BorrowReturnTransaction
            Dim _result As String = ""

            ' The index is set on the data-layer object and also passed as an argument to the
            ' confirm call.
            _clsBorrowReturn.NewBorrowReturn_Index = grdBorrowReturnView.CurrentRow.Cells("System_Index").Value
            _result = _clsBorrowReturn.ConfirmBorrowRetrun_Transaction(CStr(grdBorrowReturnView.CurrentRow.Cells("System_Index").Value))

            _clsBorrowReturn = Nothing

            grdBorrowReturnView.Refresh()
            grdBorrowReturnView.Rows.Clear()
            ' The rows are already cleared above, and the reload clears them again before
            ' refilling.
            GetBorrowReturn_Header()

        Catch ex As Exception
            W_MSG_Information(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entry form in edit mode for the current row, passing its index and status value.
    ''' The grid reloads after the modal form closes.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            If Me.grdBorrowReturnView.CurrentRow Is Nothing Then Exit Sub
            If Me.grdBorrowReturnView.CurrentRow.Index < 0 Then Exit Sub

            Dim FrmBorrowReturn As New frmBorrowReturn
            FrmBorrowReturn.statusFrm = frmBorrowReturn.enuOperation_Type.EDIT
            FrmBorrowReturn.BorrowReturn_Index = grdBorrowReturnView.Rows(grdBorrowReturnView.CurrentRow.Index).Cells("System_Index").Value
            FrmBorrowReturn.DocumentStatusValue = grdBorrowReturnView.CurrentRow.Cells("col_StatusValue").Value
            FrmBorrowReturn.ShowDialog()
            GetBorrowReturn_Header()
        Catch ex As Exception
            W_MSG_Information(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a cell does exactly what the Edit button does, including the reload
    ''' afterwards.
    ''' </summary>
    Private Sub grdBorrowReturnView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBorrowReturnView.CellDoubleClick
        Try
            If Me.grdBorrowReturnView.CurrentRow Is Nothing Then Exit Sub
            If Me.grdBorrowReturnView.CurrentRow.Index < 0 Then Exit Sub
            Dim FrmBorrowReturn As New frmBorrowReturn
            FrmBorrowReturn.statusFrm = frmBorrowReturn.enuOperation_Type.EDIT
            FrmBorrowReturn.BorrowReturn_Index = grdBorrowReturnView.Rows(grdBorrowReturnView.CurrentRow.Index).Cells("System_Index").Value
            FrmBorrowReturn.DocumentStatusValue = grdBorrowReturnView.CurrentRow.Cells("col_StatusValue").Value
            FrmBorrowReturn.ShowDialog()
            GetBorrowReturn_Header()
        Catch ex As Exception
            W_MSG_Information(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+Shift+C opens the borrow/return configuration dialog, but only when the
    ''' USE_WINDOWNS_CONFIG setting is enabled.
    ''' </summary>
    Private Sub frmBorrowReturnView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.C Then
                Dim config As New WMS_STD_Formula.config_CustomSetting
                If config.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim frm As New WMS_STD_CONFIGURATION.frmConfigBorrowReturn
                    frm.ShowDialog()
                    ' The language labels for the form and grid columns are applied again with key
                    ' 14 after the configuration dialog closes.
                    Dim _ClsLanguage As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
                    _ClsLanguage.SwitchLanguage(Me, 14)
                    _ClsLanguage.SW_Language_Column(Me, grdBorrowReturnView, 14)
                    _ClsLanguage = Nothing
                End If
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

End Class
