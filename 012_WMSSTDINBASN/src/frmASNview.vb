' Lists advance ship notice records in a grid, lets the user filter them, and passes the selected
' record on to add, edit, confirm, cancel and print actions. On load the form localises its
' captions and fills the status and report combo boxes. It then runs getASNViewSearch, which reads
' the status combo, so those combos must be bound before the first search. getASNViewSearch builds
' a condition string from the chosen search option and the status combo, fetches matching rows and
' fills the grid one row at a time. Grid row events keep the count label current, and selection
' events enable buttons by the current row's status. Every action that can change data re-runs the
' search afterwards, so the grid reflects stored state.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master
Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_CONFIGURATION
Public Class frmASNview

#Region "Field Form Level"

#End Region


    ''' <summary>
    ''' Errors thrown by the combo-loading helpers are passed up to this handler, which shows the
    ''' message; a failure in getProcessStatus also skips the report list and the first search.
    ''' </summary>
    Private Sub frmASNView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objLanguage As New W_Language(CType(0, enmLanguage))
            objLanguage.SwitchLanguage(Me, 16)
            objLanguage.SW_Language_Column(Me, grdASNView, 16)

            ' Columns come from the designer and are filled by name in getASNViewSearch, so no
            ' columns are generated from a data source.
            Me.grdASNView.AutoGenerateColumns = False

            getProcessStatus()
            getReportName(16)
            getASNViewSearch()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each row of dtLanguage must carry a Name column matching a child control of this form and a
    ''' txt column holding its caption; a Name with no matching control makes Controls(cName) return
    ''' Nothing, so setting Text throws.
    ''' </summary>
    Sub config_txtField(ByVal dtLanguage As DataTable)
        Dim Index As Integer = 0
        For Index = 0 To dtLanguage.Rows.Count - 1
            Dim cName As String = dtLanguage.Rows(Index).Item("Name").ToString()
            Dim cValue As String = dtLanguage.Rows(Index).Item("txt").ToString()
            Controls(cName).Text = cValue
        Next
    End Sub
    ''' <summary>
    ''' Binds cboDocumentStatus to the status table; its Status value is what getASNViewSearch reads
    ''' as the status filter. Clearing the local variables in Finally leaves the table alive because
    ''' the combo still holds it as DataSource.
    ''' </summary>
    Private Sub getProcessStatus()
        Dim AdvanceShipNotice As New tb_AdvanceShipNotice
        Dim DataTable As New DataTable
        Try
            AdvanceShipNotice.getProcessStatus()
            DataTable = AdvanceShipNotice.DataTable
            With Me.cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = DataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            AdvanceShipNotice = Nothing
            DataTable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboPrint with the reports listed for Process_Id; btnPrint_Click later reads the
    ''' selected Report_Name value.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim Report_Name As New config_Report
        Dim DataTable As New DataTable
        Try
            Report_Name.GetListReportName(Process_Id)
            DataTable = Report_Name.DataTable
            With Me.cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = DataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            Report_Name = Nothing
            DataTable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' None of these option handlers checks Checked, so each runs both when its option is selected
    ''' and when it is left. The text-key options hide the date range and clear any previous search
    ''' text.
    ''' </summary>
    Private Sub rdbASNNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbASNNo.CheckedChanged
        Try
            Me.dtpBeginDate.Visible = False
            Me.dtpEndDate.Visible = False
            Me.lbl_to.Visible = False
            Me.txtKeySearch.Visible = True
            Me.txtKeySearch.Text = ""

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub rdbSupplier_Name_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbSupplier_Name.CheckedChanged
        Try
            Me.dtpBeginDate.Visible = False
            Me.dtpEndDate.Visible = False
            Me.lbl_to.Visible = False
            Me.txtKeySearch.Visible = True
            Me.txtKeySearch.Text = ""

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub rdbCustomer_Name_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCustomer_Name.CheckedChanged
        Me.dtpBeginDate.Visible = False
        Me.dtpEndDate.Visible = False
        Me.lbl_to.Visible = False
        Me.txtKeySearch.Visible = True
        Me.txtKeySearch.Text = ""

    End Sub
    ''' <summary>
    ''' Date search shows the two pickers instead of the text box, and clears the text so the hidden
    ''' box holds no stale key.
    ''' </summary>
    Private Sub rdbASNDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbASNDate.CheckedChanged
        Me.dtpBeginDate.Visible = True
        Me.dtpEndDate.Visible = True
        Me.lbl_to.Visible = True
        Me.txtKeySearch.Visible = False
        Me.txtKeySearch.Text = ""
    End Sub
    ''' <summary>
    ''' ShowDialog blocks until the editor closes, so the refresh that follows picks up any record
    ''' just added.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try

            Dim frm As New frmASN()
            frm.Icon = Me.Icon
            frm.objStatus = frmASN.enuOperation_Type.ADDNEW
            frm.ShowDialog()
            getASNViewSearch()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing on an empty grid. Status cells hold strings from the query, so they are
    ''' compared with "2", "3" and "-1"; those statuses open the editor with AdvanceShipNoticeStatus
    ''' set to True and return. Any other status, for example "1", falls through to the second block
    ''' and opens the editor without that flag.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If Me.grdASNView.Rows.Count = 0 Then Exit Sub

        Try
            If Me.grdASNView.CurrentRow.Cells("Col_Status").Value = "2" Or _
               Me.grdASNView.CurrentRow.Cells("Col_Status").Value = "3" Or _
               Me.grdASNView.CurrentRow.Cells("Col_Status").Value = "-1" Then
                Dim frm As New frmASN()
                frm.AdvanceShipNotice_Index = Me.grdASNView.Rows(Me.grdASNView.CurrentRow.Index).Cells("Col_ASN_Index").Value.ToString()
                frm.objStatus = frmASN.enuOperation_Type.UPDATE
                frm.AdvanceShipNoticeStatus = True
                frm.Icon = Me.Icon
                frm.ShowDialog()
                Call getASNViewSearch()
                Exit Sub
            End If


            If Me.grdASNView.Rows.Count > 0 Then
                Dim frm As New frmASN()
                frm.AdvanceShipNotice_Index = Me.grdASNView.Rows(Me.grdASNView.CurrentRow.Index).Cells("Col_ASN_Index").Value.ToString()
                frm.objStatus = frmASN.enuOperation_Type.UPDATE
                frm.Icon = Me.Icon
                frm.ShowDialog()
                Call getASNViewSearch()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' The transaction object is created before the prompt, with update mode and no further
    ''' arguments. Confirm receives the index from Col_ASN_Index, while the prompt shows the number
    ''' from Col_ASN_No. The grid is searched again whether Confirm returns True or False.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        If Me.grdASNView.Rows.Count <= 0 Then Exit Sub

        Dim AdvanceShipNotice As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.UPDATE, Nothing, Nothing)

        Try

            If W_Language.W_MSG_Confirm("ท่านต้องการยืนยันใบแจ้งรับสินค้าเลขที่ " & Me.grdASNView.CurrentRow.Cells("Col_ASN_No").Value & " ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then
                If AdvanceShipNotice.Confirm(Me.grdASNView.CurrentRow.Cells("Col_ASN_Index").Value) Then
                    W_Language.W_MSG_Information("ยืนยันรายการเรียบร้อยแล้ว")
                    getASNViewSearch()
                Else
                    W_Language.W_MSG_Information("ไม่สามารถยืนยันรายการได้ ระบบทำงานผิดพลาด")
                    getASNViewSearch()
                End If
                AdvanceShipNotice = Nothing
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors btnConfirm_Click but calls Cancel on the current row's index; the grid is refreshed
    ''' on success and failure alike.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If Me.grdASNView.Rows.Count <= 0 Then Exit Sub

        Dim AdvanceShipNotice As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.UPDATE, Nothing, Nothing)

        Try

            If W_Language.W_MSG_Confirm("คุณต้องการยกเลิกรายการเลขที่เอกสาร " & Me.grdASNView.CurrentRow.Cells("Col_ASN_No").Value & " ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then
                If AdvanceShipNotice.Cancel(Me.grdASNView.CurrentRow.Cells("Col_ASN_Index").Value) Then
                    W_Language.W_MSG_Information("ยกเลิกรายการเรียบร้อยแล้ว")
                    getASNViewSearch()
                Else
                    W_Language.W_MSG_Information("ไม่สามารถยกเลิกรายการได้ ระบบทำงานผิดพลาด")
                    getASNViewSearch()
                End If
                AdvanceShipNotice = Nothing
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call getASNViewSearch()
        btnSearch.Focus()
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the report from cboPrint and the current row's number and index; with no report
    ''' selected, SelectedValue is Nothing and ToString throws, which the Catch shows as an error
    ''' message.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try
            Dim Report_Name As String = cboPrint.SelectedValue.ToString
            Dim objASNSelectItemPrint As New frmASN_SelectItemPrint()
            objASNSelectItemPrint.Report_Name = Report_Name

            objASNSelectItemPrint.ProcessID = 1
            objASNSelectItemPrint.Document_NO = Me.grdASNView.CurrentRow.Cells("Col_ASN_No").Value
            objASNSelectItemPrint.Document_Index = Me.grdASNView.CurrentRow.Cells("Col_ASN_Index").Value
            objASNSelectItemPrint.ShowDialog()


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Double-click reuses the edit path, so its empty-grid check and status branching apply here
    ''' too.
    ''' </summary>
    Private Sub grdASNView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdASNView.CellDoubleClick
        Try
            Call btnEdit_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Both counts in the label are the same grid row count; for 3 rows, both show 3. Zero rows
    ''' shows a separate message. This runs on every row add and remove, so it runs once per row
    ''' during a refill.
    ''' </summary>
    Public Sub SetnumRows()
        Dim NumberOfRows As Integer = 0
        NumberOfRows = Me.grdASNView.Rows.Count
        If NumberOfRows > 0 Then
            Me.lblCountRows.Text = "พบจำนวน " & NumberOfRows & " รายการ แสดง " & NumberOfRows & " รายการ"
        Else
            Me.lblCountRows.Text = "ไม่พบรายการ"
        End If
    End Sub

    ''' <summary>
    ''' Each branch assigns pstrCondition rather than appending, so only one key filter survives;
    ''' the status clause is appended last. Every fragment begins with " AND ", so it is shaped to
    ''' follow an existing condition.
    ''' </summary>
    Private Sub getASNViewSearch()
        Dim AdvanceShipNotice As New tb_AdvanceShipNotice
        Dim DataTable As New DataTable
        Dim pstrCondition As String = ""

        Try
            If Me.rdbASNDate.Checked = True Then
                Dim dateTime_D As Integer = Me.dtpBeginDate.Value.Day()
                Dim dateTime_M As Integer = Me.dtpBeginDate.Value.Month()
                Dim dateTime_Y As Integer = Me.dtpBeginDate.Value.Year()
                If (dateTime_Y > 2500) Then
                    dateTime_Y = dateTime_Y - 543
                End If

                ' The end bound is the day after the end date at midnight, compared with a strict
                ' less-than, so the whole end day is included; choosing the same day in both
                ' pickers gives a window from that midnight to the next. Invariant culture fixes
                ' the MM/dd/yyyy text to the Gregorian calendar whatever the machine's culture.
                Dim compare_D As String = (Me.dtpBeginDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00")
                Dim compare1_D As String = (Me.dtpEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00")
                pstrCondition = " AND ((AdvanceShipNotice_Date >= '" & compare_D & "') AND (AdvanceShipNotice_Date < '" & compare1_D & "'))"

            End If

            If Me.rdbASNNo.Checked = True Then
                ' Exact match on the number, trimmed, with single quotes doubled so "A'B" becomes
                ' "A''B". An empty box still filters, to an empty number.
                pstrCondition = " AND (AdvanceShipNotice_NO = '" & Me.txtKeySearch.Text.Replace("'", "''").Trim() & "') "
            End If

            If Me.rdbSupplier_Name.Checked = True Then
                If Me.txtKeySearch.Text <> "" Then
                    ' Prefix match, applied only when text is entered; the text is not trimmed, so
                    ' trailing spaces become part of the pattern.
                    pstrCondition = " AND (Supplier_Name LIKE '" & Me.txtKeySearch.Text.Replace("'", "''") & "%') "
                End If
            End If

            If Me.rdbCustomer_Name.Checked = True Then
                If Me.txtKeySearch.Text <> "" Then
                    pstrCondition = " AND (Customer_Name Like '" & Me.txtKeySearch.Text.Replace("'", "''") & "%') "
                End If

            End If

            ' A selected value of 0 adds no status filter; any other value is appended unquoted,
            ' as a number.
            Select Case Me.cboDocumentStatus.SelectedValue
                Case 0
                    pstrCondition &= " "
                Case Else
                    pstrCondition &= " AND (Status = " & Me.cboDocumentStatus.SelectedValue & ") "
            End Select


            ' Clearing the grid raises RowsRemoved, so the count label shows the empty message
            ' until rows are added back.
            AdvanceShipNotice.GetASN_View(pstrCondition)
            DataTable = AdvanceShipNotice.GetDataTable
            Me.grdASNView.Rows.Clear()
            Me.grdASNView.Refresh()

            ' The grid was just cleared, so each Rows.Add appends at index i and Rows(i) is the
            ' row just added. RowsAdded fires before its cells are set, which only matters for the
            ' count. If a date is DBNull, CDate throws and filling stops at that row; rows already
            ' added stay.
            For i As Integer = 0 To DataTable.Rows.Count - 1
                With Me.grdASNView
                    Me.grdASNView.Rows.Add()
                    .Rows(i).Cells("Col_ASN_No").Value = DataTable.Rows(i).Item("AdvanceShipNotice_No").ToString

                    'วันทีออกเอกสาร
                    .Rows(i).Cells("Col_ASN_Date").Value = Format(CDate((DataTable.Rows(i).Item("AdvanceShipNotice_Date"))), "dd/MM/yyyy").ToString

                    .Rows(i).Cells("Col_Status").Value = DataTable.Rows(i).Item("Status").ToString
                    .Rows(i).Cells("Col_CustomerName").Value = DataTable.Rows(i).Item("Customer_Name").ToString
                    .Rows(i).Cells("CoSupplier_Name").Value = DataTable.Rows(i).Item("Supplier_Name").ToString
                    .Rows(i).Cells("Col_Status_Desc").Value = DataTable.Rows(i).Item("Description").ToString
                    .Rows(i).Cells("Col_ASN_Index").Value = DataTable.Rows(i).Item("AdvanceShipNotice_Index").ToString
                    .Rows(i).Cells("Col_SumQty").Value = DataTable.Rows(i).Item("QTY").ToString
                    .Rows(i).Cells("Col_SumWeight").Value = DataTable.Rows(i).Item("Weight").ToString
                    .Rows(i).Cells("Col_SumVolume").Value = DataTable.Rows(i).Item("Volume").ToString
                    .Rows(i).Cells("col_add_by").Value = DataTable.Rows(i).Item("add_by").ToString
                    .Rows(i).Cells("col_comment").Value = DataTable.Rows(i).Item("Remark").ToString

                    ' Only the number cell is coloured, and only for statuses -1, 2 and 3; other
                    ' statuses keep the default colour.
                    Select Case CInt(DataTable.Rows(i).Item("Status"))
                        'สถานะใบแจ้ง
                        Case -1
                            .Rows(i).Cells("Col_ASN_No").Style.BackColor = Color.Pink
                        Case 2
                            .Rows(i).Cells("Col_ASN_No").Style.BackColor = Color.LightYellow
                        Case 3
                            .Rows(i).Cells("Col_ASN_No").Style.BackColor = Color.LightGreen
                    End Select
                End With
            Next

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            AdvanceShipNotice = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The inner Catch rethrows so that the outer Catch shows the message; the inner Finally
    ''' releases the data object either way.
    ''' </summary>
    Public Sub getASNView(Optional ByVal pstrStatus As String = "")
        Try
            Dim AdvanceShipNotice As New tb_AdvanceShipNotice
            Try
                AdvanceShipNotice.GetASN_View(pstrStatus)

                Me.grdASNView.Refresh()

            Catch ex As System.Exception
                Throw ex
            Finally
                AdvanceShipNotice = Nothing
            End Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Enter re-runs the search. Ctrl+Shift+C opens the settings dialog only when the
    ''' USE_WINDOWNS_CONFIG key is enabled. After the dialog closes, captions and grid headers are
    ''' localised again and the search re-runs, so changed settings appear without reopening the
    ''' form.
    ''' </summary>
    Private Sub frmASNview_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                getASNViewSearch()
            End If

            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Keys.C Then
                Dim objConfig As New config_CustomSetting
                If objConfig.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim inbASNConfig As New frmConfigAdvanceShipNotice

                    inbASNConfig.ShowDialog()
                    Dim objLanguage As New W_Language(CType(0, enmLanguage))
                    objLanguage.SwitchLanguage(Me, 16)
                    objLanguage.SW_Language_Column(Me, grdASNView, 16)
                    Me.Refresh()
                    grdASNView.Refresh()
                    Call getASNViewSearch()
                End If


            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtKeySearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKeySearch.KeyPress
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Row add and remove both refresh the count label, which keeps it in step with Clear and
    ''' Rows.Add in getASNViewSearch.
    ''' </summary>
    Private Sub grdASNView_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdASNView.RowsRemoved
        Call SetnumRows()
    End Sub
    Private Sub grdASNView_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdASNView.RowsAdded
        Call SetnumRows()
    End Sub
    ''' <summary>
    ''' Selection changes and cell clicks both recompute which buttons apply to the current row.
    ''' </summary>
    Private Sub grdASNView_SelectionChanged(sender As Object, e As System.EventArgs) Handles grdASNView.SelectionChanged
        Try
            Call ManageBottom()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub grdASNView_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdASNView.CellClick
        Try
            Call ManageBottom()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Acts only when a current row exists and is selected; otherwise the buttons keep their
    ''' previous state. Status "-1" allows edit only, "1" allows cancel, edit and confirm, "2"
    ''' allows cancel and edit, "3" allows edit only, and any other value disables all three. Errors
    ''' are rethrown to the calling grid handler, which shows them.
    ''' </summary>
    Private Sub ManageBottom()
        Try
            If Me.grdASNView.CurrentRow Is Nothing Then Exit Sub
            If Me.grdASNView.CurrentRow.Selected = True Then
                Dim pstrStatus As Object
                pstrStatus = Me.grdASNView.CurrentRow.Cells("Col_Status").Value
                If pstrStatus = "-1" Then
                    Me.btnCancel.Enabled = False
                    Me.btnEdit.Enabled = True
                    Me.btnConfirm.Enabled = False
                ElseIf pstrStatus = "1" Then
                    Me.btnCancel.Enabled = True
                    Me.btnEdit.Enabled = True
                    Me.btnConfirm.Enabled = True
                ElseIf pstrStatus = "2" Then
                    Me.btnCancel.Enabled = True
                    Me.btnEdit.Enabled = True
                    Me.btnConfirm.Enabled = False
                ElseIf pstrStatus = "3" Then

                    Me.btnCancel.Enabled = False
                    Me.btnEdit.Enabled = True
                    Me.btnConfirm.Enabled = False
                Else
                    Me.btnCancel.Enabled = False
                    Me.btnEdit.Enabled = False
                    Me.btnConfirm.Enabled = False
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
