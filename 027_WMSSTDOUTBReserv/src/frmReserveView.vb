' Lists reservations in a grid, filters them by one search mode picked with radio buttons plus a
' document status combo, and launches add, edit, picking, print, confirm and cancel actions on the
' current row. On load it applies Thai captions, fills the status and report combos, then runs the
' first search. getReserveViewSearch is the central path: it builds a SQL condition fragment, asks
' tb_Reserve for matching rows, rebuilds the grid row by row and ends with setButtonStatus, which
' enables buttons from the current row's status value. Add, Edit, Confirm, Picking and a
' successful cancel all re-run that search afterwards, so the grid and buttons show the new state.
Imports WMS_STD_Master.W_Language
Public Class frmReserveView
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Operation modes for this screen; in this form only btnEdit_Click assigns one, to objStatus.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        CHECK_DATA
        NULL
    End Enum
#Region "Varible"
    ''' <summary>
    ''' Filled together by GetDEFAULT_CUSTOMER_INDEX from the first row of the default-customer
    ''' setting; they keep their earlier values when that lookup returns no rows.
    ''' </summary>
    Public CustomerIndex As String
    Public CustomerID As String
    Public CustomerName As String
    Private objStatus As enuOperation_Type
#End Region
#Region "property"
    Public _JobWithdraw_Index As String

    Public Property JobWithdraw_Index() As String
        Get
            Return _JobWithdraw_Index
        End Get
        Set(ByVal value As String)
            _JobWithdraw_Index = value
        End Set
    End Property

    Public _Reserve_No As String
    Public Property Reserve_No() As String
        Get
            Return _Reserve_No
        End Get
        Set(ByVal value As String)
            _Reserve_No = value
        End Set
    End Property
    ''' <summary>
    ''' Withdraw_Index reads and writes this field, so Withdraw_Index and _Reserve_index always hold
    ''' the same value.
    ''' </summary>
    Public _Reserve_index As String
    Public Property Withdraw_Index() As String
        Get
            Return _Reserve_index
        End Get
        Set(ByVal value As String)
            _Reserve_index = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The status combo must be bound before the search runs, because getReserveViewSearch reads
    ''' cboDocumentStatus.SelectedValue to build its status filter.
    ''' </summary>
    Private Sub frmReserveView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'W_Language
        Dim objW_Language As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
        ' The language calls sit outside the Try, so a failure here is not reported through
        ' W_MSG_Error by this handler.
        Call objW_Language.SwitchLanguage(Me, WMS_STD_Formula.W_Module.enmScreen_Name.Reserve_View)
        Call objW_Language.SW_Language_Column(Me, grdReserveView, WMS_STD_Formula.W_Module.enmScreen_Name.Reserve_View)
        objW_Language = Nothing
        ' The grid keeps only its designer columns; rows are added by hand in getReserveViewSearch
        ' rather than through a DataSource.
        grdReserveView.AutoGenerateColumns = False
        Try
            Call getProcessStatus()
            ' The report list is looked up with the same screen value used for the captions.
            Call getReportName(WMS_STD_Formula.W_Module.enmScreen_Name.Reserve_View) '17 Screen_ID
            Call getReserveViewSearch()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "FUNCTION SECTION"
    ''' <summary>
    ''' Binds the print combo to the report list for a screen; the Report_Name value later goes to
    ''' Loading_Report in btn_Print_Click. Errors are rethrown to the Load handler.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim objconfig_Report As New WMS_STD_Master.config_Report
        Dim _dt As New DataTable
        Try
            objconfig_Report.GetListReportName(Process_Id)
            _dt = objconfig_Report.DataTable
            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = _dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objconfig_Report = Nothing
            ' Only the local reference is dropped; the combo keeps the table as its DataSource.
            _dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the status combo from ReserveTransaction.getProcessStatus; the Status value becomes
    ''' the filter in getReserveViewSearch, where 0 means no status filter.
    ''' </summary>
    Private Sub getProcessStatus()
        Dim dl As New WMS_STD_OUTB_Reserv_Datalayer.ReserveTransaction(WMS_STD_OUTB_Reserv_Datalayer.ReserveTransaction.enuOperation_Type.NULL)
        Dim _dt As New DataTable
        Try
            dl.getProcessStatus()
            _dt = dl.DataTable
            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = _dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            dl = Nothing
            _dt = Nothing
        End Try
    End Sub
#End Region

#Region "CHECKED_CHANGED SECTION"
    ''' <summary>
    ''' Date mode shows the two date pickers and the "to" label and hides the key box. The other
    ''' mode handlers below do the reverse, and each one clears the key text. None of them test
    ''' Checked, so each also runs when its button is unchecked.
    ''' </summary>
    Private Sub rdbReserve_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbReserve_Date.CheckedChanged
        dtpBeginDate.Visible = True
        dtpEndDate.Visible = True
        txtKeySearch.Visible = False
        txtKeySearch.Text = ""
        lbl_to.Visible = True
    End Sub

    Private Sub rdbReserve_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbReserve_No.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        lbl_to.Visible = False
    End Sub

    Private Sub rdbCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCustomer.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    Private Sub rdbConsignee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbConsignee.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    Private Sub rdbReference_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbReference.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    ''' <summary>
    ''' Handles rdbDO even though its name does not say so.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDO.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbMAWB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbMAWB.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbHAWB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHAWB.CheckedChanged
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

#End Region

#Region "BUTTON SECTION"
    ''' <summary>
    ''' Opens the reservation form in add mode as a modal dialog and refreshes the list once it
    ''' closes, whatever the user did there.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim objReserve As New frmReserve(WMS_STD_OUTB_Reserv.frmReserve.enuOperation_Type.ADDNEW)
            objReserve.Icon = Me.Icon
            objReserve.ShowDialog()
            Call getReserveViewSearch()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The reservation is identified by the hidden Col_Reserve_Index cell, which
    ''' getReserveViewSearch fills from Reserve_Index. The grid double-click also routes here.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            If grdReserveView.Rows.Count <= 0 Then Exit Sub
            Dim ReserveIndex As String = ""
            objStatus = enuOperation_Type.UPDATE
            ReserveIndex = grdReserveView.Rows(grdReserveView.CurrentRow.Index).Cells("Col_Reserve_Index").Value.ToString
            Dim objReserve As New frmReserve(WMS_STD_OUTB_Reserv.frmReserve.enuOperation_Type.UPDATE, ReserveIndex)
            ' Unlike btnAdd_Click, the edit dialog's icon is not copied from this form.
            objReserve.ShowDialog()
            Call getReserveViewSearch()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call getReserveViewSearch()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the current row with the report chosen in cboPrint. An empty grid or no selected
    ''' report does nothing.
    ''' </summary>
    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Dim _rpt_Name As String
        If grdReserveView.RowCount <= 0 Then

        Else
            Dim objconfig As New WMS_STD_Master.config_Report

            If cboPrint.SelectedValue Is Nothing Then Exit Sub
            _rpt_Name = cboPrint.SelectedValue.ToString
            Try
                Dim frmview As New WMS_STD_OUTB_Report.frmReportViewerMain
                ' The filter text is handed to Loading_Report as an "And Reserve_Index = '...'"
                ' fragment, with single quotes doubled so an index containing a quote stays inside
                ' the literal.
                Dim rpt As New WMS_STD_OUTB_Report.Loading_Report(_rpt_Name, "And Reserve_Index ='" & grdReserveView.CurrentRow.Cells("Col_Reserve_Index").Value.ToString.Replace("'", "''") & "'")
                frmview.CrystalReportViewer1.ReportSource = rpt.LoadReport
                frmview.ShowDialog()
            Catch ex As Exception
                ' Report errors are shown with a plain MessageBox, not W_MSG_Error.
                MessageBox.Show(ex.Message)
            Finally
            End Try
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks Yes/No first. Answering No leaves before the data layer is created and before the Edit
    ''' button is touched.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        If grdReserveView.Rows.Count > 0 Then
            If MessageBox.Show("คุณต้องการยืนยันใบจองสินค้าใช่หรือไม่", "ยืนยันใบจองสินค้า", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim dl As New WMS_STD_OUTB_Reserv_Datalayer.ReserveTransaction(WMS_STD_OUTB_Reserv_Datalayer.ReserveTransaction.enuOperation_Type.Reserve_Confirm)
            Try
                ' The raw cell object is passed; the boolean result chooses between the success
                ' and failure messages, and the list is refreshed in both cases.
                If dl.Reserve_Confirm(grdReserveView.CurrentRow.Cells("Col_Reserve_Index").Value) Then
                    MessageBox.Show("ยืนยันรายการเรียบร้อย", "บันทึกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("ไม่สามารถยืนยันรายการได้", "บันทึกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Call getReserveViewSearch()
            Catch ex As Exception
                W_MSG_Error(ex.Message.ToString)
            Finally
                dl = Nothing
            End Try
        End If
        ' Runs after the refresh's setButtonStatus, so Edit stays disabled until the next
        ' selection change or cell click re-evaluates the row. It also runs when the grid is
        ' empty.
        btnEdit.Enabled = False
    End Sub

    ''' <summary>
    ''' Cancellation has two stages: CHECK_CANCEL, keyed by the reserve number, must pass first;
    ''' only then is the user asked, and Cancel_Reserve is keyed by the reserve index.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If grdReserveView.Rows.Count <= 0 Then Exit Sub
        Dim dl As New WMS_STD_OUTB_Reserv_Datalayer.ReserveTransaction(WMS_STD_OUTB_Reserv_Datalayer.ReserveTransaction.enuOperation_Type.CHECK_ID_REF)
        ' A False result means another document still references this reservation, so the cancel
        ' is refused with an information message.
        If Not dl.CHECK_CANCEL(grdReserveView.CurrentRow.Cells("Col_Reserve_No").Value) Then
            Call WMS_STD_Master.W_Language.W_MSG_Information("ไม่สามารถยกเลิกรายการได้เนื่องจากมีใบเกอ้างอิงเอกสารการจองนี้อยู่")
        Else
            Try
                If W_MSG_Confirm("คุณต้องการยกเลิกรายการเลขที่เอกสาร " & grdReserveView.CurrentRow.Cells("Col_Reserve_No").Value & "   ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then
                    ' Only a successful cancel refreshes the grid. A failed cancel or a declined
                    ' confirmation leaves the list as it was.
                    If dl.Cancel_Reserve(grdReserveView.CurrentRow.Cells("Col_Reserve_Index").Value) Then
                        Call WMS_STD_Master.W_Language.W_MSG_Information("ยกเลิกรายการเรียบร้อยแล้ว")
                        dl = Nothing
                        Call getReserveViewSearch()
                        Exit Sub
                    Else
                        Call WMS_STD_Master.W_Language.W_MSG_Information("ไม่สามารถยกเลิกรายการได้ ระบบทำงานผิดพลาด")
                        dl = Nothing
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                WMS_STD_Master.W_Language.W_MSG_Error(ex.Message.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Starts a new withdraw document in add mode, pre-filled with the current reservation's index
    ''' and with its reserve number as DocumentPlan_No, then refreshes the list after the dialog
    ''' closes.
    ''' </summary>
    Private Sub btnPicking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicking.Click
        Try
            If grdReserveView.Rows.Count = 0 Then Exit Sub
            Dim frmPicking As New WMS_STD_OUTB_WithDraw.frmWithdrawAsset(WMS_STD_OUTB_WithDraw.frmWithdrawAsset.enuOperation_Type.ADDNEW)
            frmPicking.Reserve_Index = grdReserveView.CurrentRow.Cells("Col_Reserve_Index").Value.ToString
            frmPicking.DocumentPlan_No = grdReserveView.CurrentRow.Cells("Col_Reserve_No").Value.ToString
            frmPicking.ShowDialog()
            Call getReserveViewSearch()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "GRIDVIEW EVENT SECTION"
    ''' <summary>
    ''' Selection changes and cell clicks both re-run setButtonStatus, so the buttons always follow
    ''' the row the user is on.
    ''' </summary>
    Private Sub grdReserveView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdReserveView.SelectionChanged
        Try
            Call setButtonStatus()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' btnEdit_Click does not read these event args; it edits grdReserveView.CurrentRow, not the
    ''' row index carried by e.
    ''' </summary>
    Private Sub grdReserveView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdReserveView.CellDoubleClick
        Try
            Call btnEdit_Click(sender, e)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the count label in step with the grid; while the list is rebuilt this fires once for
    ''' the clear and once for each added row.
    ''' </summary>
    Private Sub grdReserveView_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdReserveView.RowsRemoved
        Call SetnumRows()
    End Sub

    Private Sub grdReserveView_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdReserveView.RowsAdded
        Call SetnumRows()
    End Sub

    Private Sub grdReserveView_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdReserveView.CellMouseClick
        Try
            Call setButtonStatus()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "COMBOBOX EVENT"
    ''' <summary>
    ''' Changing the status filter searches again at once. In reserve-number or consignee mode with
    ''' an empty key, this shows the prompt and keeps the old rows.
    ''' </summary>
    Private Sub cboDocumentStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentStatus.SelectedIndexChanged
        Try
            Call getReserveViewSearch()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
#Region "FUNCTION REQUEST SECTION"
    ''' <summary>
    ''' Shows the row count twice, as found and as displayed; with 5 rows both numbers read 5. An
    ''' empty grid gets the no-rows text instead.
    ''' </summary>
    Public Sub SetnumRows()
        Dim intOrderCnt As Integer = 0
        intOrderCnt = grdReserveView.Rows.Count
        If intOrderCnt > 0 Then
            lblCountRows.Text = "พบจำนวน " & CStr(intOrderCnt) & " รายการ" & " แสดง " & CStr(intOrderCnt) & " รายการ"
        Else
            lblCountRows.Text = "ไม่พบรายการ"
        End If
    End Sub

    ''' <summary>
    ''' Builds one condition fragment from the checked search mode. Each mode assigns StrCondition
    ''' with =, so it replaces the fragment rather than adding to it, and the status filter is
    ''' appended last.
    ''' </summary>
    Private Sub getReserveViewSearch()
        Dim dl As New WMS_STD_OUTB_Reserv_Datalayer.tb_Reserve
        Dim _dt As New DataTable
        Dim StrCondition As String = ""
        Dim DateEnd As String
        Dim DateBegin As String
        Dim ResultStatus As Object
        Try
            If rdbReserve_Date.Checked = True Then
                ' Both dates are written as month-first text at midnight. The end date is moved
                ' forward one day and compared with <, so choosing day D in both pickers gives D
                ' 00:00:00 <= Reserve_Date < D+1 00:00:00, which covers the whole of day D.
                DateBegin = Format(dtpBeginDate.Value, "MM/dd/yyyy").ToString & " " & "00:00:00"
                DateEnd = Format(dtpEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & " " & "00:00:00"
                StrCondition = " AND ((Reserve_Date >= '" & DateBegin & "') AND (Reserve_Date < '" & DateEnd & "'))"
            End If

            If rdbReserve_No.Checked = True Then
                If txtKeySearch.Text = "" Then
                    If MessageBox.Show("กรุณากรอกเลขที่ใบจอง", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                Else
                    ' The wildcard is only in front, so this matches reserve numbers that end with
                    ' the key; for example, 123 matches any number ending in 123. The other text
                    ' modes match by prefix instead.
                    StrCondition = " AND Reserve_No Like '%" & txtKeySearch.Text.Replace("'", "''") & "'"
                End If
            End If

            If rdbCustomer.Checked = True Then
                If txtKeySearch.Text <> "" Then
                    ' An empty key adds no condition here, so every reservation in the list is
                    ' shown. The reserve number and consignee searches stop with a message
                    ' instead. This searches Customer_Name, the column shown as the customer.
                    StrCondition = " AND Customer_Name Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
                End If
            End If

            If rdbConsignee.Checked = True Then
                If txtKeySearch.Text = "" Then
                    If MessageBox.Show("กรุณากรอกชื่อผู้รับสินค้า", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                Else
                    StrCondition = " AND Company_Name Like '" & txtKeySearch.Text.Replace("'", "''") & "%'"
                End If
            End If
            If rdbReference.Checked = True Then
                ' No empty-key check here or in the three modes below: an empty key becomes LIKE
                ' '%', which keeps every row whose column is not NULL and drops rows where it is
                ' NULL.
                StrCondition = " AND str1 Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
            End If

            If rdbMAWB.Checked = True Then
                StrCondition = " AND str2 Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
            End If
            If rdbHAWB.Checked = True Then
                StrCondition = " AND str3 Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
            End If

            If rdbDO.Checked = True Then
                StrCondition = " AND str5 Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
            End If

            ' A status value of 0 adds no filter. Any other value is appended unquoted, as a
            ' number.
            ResultStatus = cboDocumentStatus.SelectedValue
            If ResultStatus = 0 Then
                StrCondition += " "
            Else
                StrCondition += " AND Status=" & cboDocumentStatus.SelectedValue
            End If

            dl.ReserveView(StrCondition)
            _dt = dl.GetDataTable
            ' The grid is cleared before the loop, so Rows(i) is always the row that was just
            ' added.
            grdReserveView.Rows.Clear()
            grdReserveView.Refresh()
            For i As Integer = 0 To _dt.Rows.Count - 1
                With grdReserveView
                    .Rows.Add()
                    .Rows(i).Cells("Col_Reserve_No").Value = _dt.Rows(i)("Reserve_No").ToString
                    .Rows(i).Cells("Col_Reserve_Index").Value = _dt.Rows(i)("Reserve_Index").ToString
                    ' Reserve_Date is cast to Date before formatting. A value that cannot be cast
                    ' throws into the Catch, and the grid keeps the rows added up to that point.
                    .Rows(i).Cells("Col_Reserve_Date").Value = Format(CType(_dt.Rows(i)("Reserve_Date"), Date), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("Col_Customer").Value = _dt.Rows(i)("Customer_Name").ToString
                    .Rows(i).Cells("Col_Consignee").Value = _dt.Rows(i)("Company_Name").ToString

                    .Rows(i).Cells("Col_Ref1").Value = _dt.Rows(i)("str1").ToString
                    .Rows(i).Cells("Col_Ref2").Value = _dt.Rows(i)("str2").ToString
                    .Rows(i).Cells("Col_Ref3").Value = _dt.Rows(i)("str3").ToString
                    .Rows(i).Cells("Col_Ref5").Value = _dt.Rows(i)("str5").ToString

                    .Rows(i).Cells("Col_Status").Value = _dt.Rows(i)("DesPro").ToString
                    ' The raw status is stored as text in this hidden column; setButtonStatus
                    ' compares it against "-1" through "4".
                    .Rows(i).Cells("col_StatusValue").Value = _dt.Rows(i)("Status").ToString
                    .Rows(i).Cells("Col_DocumentType").Value = _dt.Rows(i)("DesDoc").ToString
                    .Rows(i).Cells("Col_Add_by").Value = _dt.Rows(i)("Add_by").ToString

                    ' Only the reserve number cell is coloured: pink for -1, light yellow for 2,
                    ' light green for 3. Other statuses keep the default style.
                    Dim statusDocument As Integer = CType(_dt.Rows(i)("Status"), Integer)
                    Select Case statusDocument
                        Case -1
                            .Rows(i).Cells("Col_Reserve_No").Style.BackColor = Color.Pink
                        Case 2
                            .Rows(i).Cells("Col_Reserve_No").Style.BackColor = Color.LightYellow
                        Case 3
                            .Rows(i).Cells("Col_Reserve_No").Style.BackColor = Color.LightGreen
                    End Select

                End With
            Next
            ' Re-evaluates the buttons for whichever row is current after the rebuild.
            Call setButtonStatus()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        Finally
            dl = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns Object. It gives back CustomerID, which is still
    ''' the previous value, or Nothing, when the setting returns no rows.
    ''' </summary>
    Public Function GetDEFAULT_CUSTOMER_INDEX()
        Dim objclass As New WMS_STD_Formula.config_CustomSetting
        Dim _dt As New DataTable
        Try
            objclass.GetDEFAULT_CUSTOMER_INDEX()
            _dt = objclass.DataTable
            If _dt.Rows.Count > 0 Then
                CustomerIndex = _dt.Rows(0)("Customer_Index").ToString
                CustomerID = _dt.Rows(0)("Customer_Id").ToString
                CustomerName = _dt.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _dt = Nothing
            objclass = Nothing
        End Try
        Return CustomerID
    End Function

    ''' <summary>
    ''' Does nothing without a current row or when that row is not selected. The status text
    ''' switches the four action buttons: -1 allows edit only, 1 allows confirm, edit and cancel, 2
    ''' allows edit, cancel and picking, 3 allows cancel only, and 4 allows edit and cancel. Any
    ''' other value leaves the buttons as they were.
    ''' </summary>
    Public Sub setButtonStatus()
        Try
            If grdReserveView.CurrentRow Is Nothing Then Exit Sub
            If grdReserveView.CurrentRow.Selected Then
                Dim StatusReserveText As Object = grdReserveView.CurrentRow.Cells("col_StatusValue").Value
                If StatusReserveText = "-1" Then 'Edit
                    btnConfirm.Enabled = False
                    btnEdit.Enabled = True
                    btnCancel.Enabled = False
                    btnPicking.Enabled = False
                ElseIf StatusReserveText = "1" Then 'Reserve
                    btnConfirm.Enabled = True
                    btnEdit.Enabled = True
                    btnCancel.Enabled = True
                    btnPicking.Enabled = False
                ElseIf StatusReserveText = "2" Then 'Picking
                    btnConfirm.Enabled = False
                    btnEdit.Enabled = True
                    btnCancel.Enabled = True
                    btnPicking.Enabled = True
                ElseIf StatusReserveText = "3" Then 'Cancel
                    btnConfirm.Enabled = False
                    btnEdit.Enabled = False
                    btnCancel.Enabled = True
                    btnPicking.Enabled = False
                ElseIf StatusReserveText = "4" Then 'Complete
                    btnConfirm.Enabled = False
                    btnEdit.Enabled = True
                    btnCancel.Enabled = True
                    btnPicking.Enabled = False
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "TEXTBOX EVENT"
    ''' <summary>
    ''' Pressing Enter in the key box runs the same search as the Search button.
    ''' </summary>
    Private Sub txtKeySearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeySearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call getReserveViewSearch()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+Shift+C opens the reservation configuration window, but only when the
    ''' USE_WINDOWNS_CONFIG setting is on.
    ''' </summary>
    Private Sub frmReserveView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Keys.C Then
                Dim StdData As New WMS_STD_Formula.config_CustomSetting
                If StdData.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim objFRMConfigReserve_New As New WMS_STD_CONFIGURATION.frmConfigReserve
                    Call objFRMConfigReserve_New.ShowDialog()

                    'W_Language
                    Dim objW_Language As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
                    ' Captions and grid headers are applied again after the configuration dialog
                    ' closes, so any changes made there show without reopening this form.
                    Call objW_Language.SwitchLanguage(Me, WMS_STD_Formula.W_Module.enmScreen_Name.Reserve_View)
                    Call objW_Language.SW_Language_Column(Me, grdReserveView, WMS_STD_Formula.W_Module.enmScreen_Name.Reserve_View)
                    objW_Language = Nothing
                End If
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

End Class
