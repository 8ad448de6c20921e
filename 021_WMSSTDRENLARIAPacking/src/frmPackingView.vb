' Lists packing documents in a grid and drives the actions on them: add, edit, confirm, cancel,
' print, status reversal, and passing the selected rows to another form. Load applies language
' text, fills the document-type, status and report combos, then calls SearchPacking, which
' rebuilds the grid from a condition string made from the search controls. Add, edit, cancel,
' confirm and status reversal call SearchPacking again after they finish, so the grid shows the
' new status. ManageButton reads the current row's colStatus_Id and sets which buttons are
' enabled. Cancel and confirm call it first and stop if their own button ends up disabled.
Imports WMS_STD_RENLARIA_Packing_Datalayer
Public Class frmPackingView

    Private _Packing_Index As String = ""

    Public Property Packing_Index() As String
        Get
            Return _Packing_Index
        End Get
        Set(ByVal value As String)
            _Packing_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Steps run in a set order. The combos are filled before SearchPacking because it compares
    ''' cboDocumentStatus.SelectedValue with 0. Any exception from the helpers is shown through
    ''' W_MSG_Error rather than stopping the form from opening.
    ''' </summary>
    Private Sub frmPackingView_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            '--------- Load multilanguage ----------
            Dim Lang As WMS_STD_Master.W_Language = New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            Lang.SwitchLanguage(Me, 7)
            Lang.SW_Language_Column(Me, grdPackingItem, 7)
            '---------------------------------------
            grdPackingItem.AutoGenerateColumns = False
            getDocumentType(5)
            getProcessStatus()
            SearchPacking()
            getReportName(7)
            ' Setting index 0 needs getReportName to have returned at least one row, or the
            ' assignment throws. btn_Print only prints while index 0 is selected.
            cbPrint.SelectedIndex = 0
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#Region "General"
    ''' <summary>
    ''' Fills cbPrint with the reports listed for the given process id. Description is shown and
    ''' Report_Name is the value. Errors are rethrown to the caller, and the Load handler displays
    ''' them.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim objConfigReport As WMS_STD_Master.config_Report = New WMS_STD_Master.config_Report
        Dim dtReport As New DataTable
        Try
            objConfigReport.GetListReportName(Process_Id)
            dtReport = objConfigReport.DataTable
            With cbPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dtReport
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objConfigReport = Nothing
            ' Only the local variable is cleared; cbPrint still holds the table through its
            ' DataSource.
            dtReport = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Loads the document types for the given process id into cboDocType. BeginUpdate and EndUpdate
    ''' hold back repainting while the data source is swapped.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim objDocumentType As WMS_STD_Master_Datalayer.ms_DocumentType = New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.SearchCondition)
        Dim dtDocumentType As New DataTable
        Try
            objDocumentType.getDocumentType(Process_Id)
            dtDocumentType = objDocumentType.DataTable
            cboDocType.BeginUpdate()
            With cboDocType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dtDocumentType
            End With
            cboDocType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            objDocumentType = Nothing
            dtDocumentType = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Sets the caption of each control named in the table's Name column to the value in its txt
    ''' column. Controls.Item looks only at direct children of the form, so a name that isn't found
    ''' gives Nothing, and setting .Text on it throws. That exception is rethrown.
    ''' </summary>
    Public Sub config_txtField(ByVal dtLanguage As DataTable)
        Try

            Dim lnIndex As Integer = 0
            Dim txtNme As String
            Dim txtStr As String
            For lnIndex = 0 To dtLanguage.Rows.Count - 1
                txtNme = dtLanguage.Rows(lnIndex).Item("Name").ToString
                txtStr = dtLanguage.Rows(lnIndex).Item("txt").ToString
                Me.Controls.Item(txtNme).Text = txtStr.ToString
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboDocumentStatus from tb_Packing.getProcessStatus, with Status as the value.
    ''' SearchPacking reads the value 0 as no status filter.
    ''' </summary>
    Private Sub getProcessStatus()
        Dim objtbPacking As New tb_Packing
        Dim dtProcessStatus As New DataTable
        cboDocumentStatus.BeginUpdate()
        Try
            objtbPacking.getProcessStatus()
            dtProcessStatus = objtbPacking.DataTable
            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = dtProcessStatus
            End With
            cboDocumentStatus.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            objtbPacking = Nothing
            dtProcessStatus = Nothing
        End Try
    End Sub

#End Region

#Region "Event Click"
    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmPacking_V2 modally in Add mode. The grid is reloaded after the dialog closes,
    ''' whether or not anything was saved.
    ''' </summary>
    Private Sub btn_Add_Click(sender As System.Object, e As System.EventArgs) Handles btn_Add.Click
        Try
            Dim Frm As New frmPacking_V2
            Frm.SaveType = WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing.enmOperationType.Add
            Frm.ShowDialog()
            SearchPacking()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the current grid row in frmPacking_V2 in Update mode, passing its ColIndex as
    ''' Packing_Index. Double-clicking a cell also reaches this handler.
    ''' </summary>
    Private Sub btn_Edit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Edit.Click
        Try
            If grdPackingItem.Rows.Count > 0 Then
                Dim Frm As New frmPacking_V2
                Dim StatusId As String
                Frm.SaveType = WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing.enmOperationType.Update
                Frm.Packing_Index = grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("ColIndex").Value.ToString
                StatusId = grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colStatus_Id").Value

                Frm.ShowDialog()
                SearchPacking()
            End If


        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the current packing by setting its status to -1, the value SearchPacking colours
    ''' pink as cancelled.
    ''' </summary>
    Private Sub btn_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_Cancel.Click
        Dim trans As PackingTransaction
        Dim frm As frmPacking
        Dim objPacking As tb_Packing
        Try
            If grdPackingItem.Rows.Count <= 0 Then Exit Sub
            ' ManageButton enables btn_Cancel only for status "1" or "2". A row in any other
            ' status stops here before the confirmation prompt.
            ManageButton()
            If Not btn_Cancel.Enabled Then Exit Sub
            If WMS_STD_Master.W_Language.W_MSG_Confirm_ByIndex(100006) = Windows.Forms.DialogResult.Yes Then
                frm = New frmPacking
                trans = New PackingTransaction()
                frm.Packing_Index = grdPackingItem.CurrentRow.Cells("ColIndex").Value.ToString
                objPacking = New tb_Packing
                objPacking.Packing_Index = grdPackingItem.CurrentRow.Cells("ColIndex").Value.ToString
                objPacking.Packing_No = grdPackingItem.CurrentRow.Cells("ColPack_No").Value.ToString
                ' On success the grid is reloaded and a success message is shown; a False result
                ' only shows the other message.
                If trans.UpdateStatus(objPacking, -1) = True Then
                    SearchPacking()
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300034)
                Else
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300035)
                End If

            Else
                Exit Sub
            End If


        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Confirms the current packing by setting its status to 2. Unlike cancel, the user is asked
    ''' before the row checks run.
    ''' </summary>
    Private Sub btnConfirm_Click(sender As System.Object, e As System.EventArgs) Handles btnConfirm.Click
        Dim trans As PackingTransaction
        Dim frm As frmPacking
        Dim objPacking As tb_Packing
        Try

            If WMS_STD_Master.W_Language.W_MSG_Confirm_ByIndex(100005) = Windows.Forms.DialogResult.Yes Then

                If grdPackingItem.Rows.Count <= 0 Then Exit Sub
                ' ManageButton enables btnConfirm only for status "1", so only those rows reach
                ' UpdateStatus.
                ManageButton()
                If Not btnConfirm.Enabled Then Exit Sub
                frm = New frmPacking
                trans = New PackingTransaction()
                frm.Packing_Index = grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("ColIndex").Value.ToString
                objPacking = New tb_Packing
                objPacking.Packing_Index = grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("ColIndex").Value.ToString
                objPacking.Packing_No = grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colPack_No").Value.ToString

                If trans.UpdateStatus(objPacking, 2) = True Then
                    SearchPacking()
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300036)
                    ' Disabled after the reload so the same row can't be confirmed twice until
                    ' another click runs ManageButton again.
                    btnConfirm.Enabled = False
                Else
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(300037)
                End If

            Else
                Exit Sub
            End If

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "กรองดู ใบประกอบสินค้า"
    ''' <summary>
    ''' Switches the filter to the date range. The handler doesn't test Checked, so it also runs
    ''' when this button is being unchecked. It turns ChkActive on, which makes SearchPacking join
    ''' the date range and the status rule with OR.
    ''' </summary>
    Private Sub rdbDO_Date_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbDO_Date.CheckedChanged
        dtpDate.Visible = True
        dateEnd.Visible = True
        txtKeySearch.Visible = False
        txtKeySearch.Text = ""
        lb_to.Visible = True
        ChkActive.Checked = True

    End Sub

    ''' <summary>
    ''' The key-search modes hide the date pickers, show an empty key box and turn ChkActive off, so
    ''' no status rule is added unless the user checks it again.
    ''' </summary>
    Private Sub rdbDO_No_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbDO_No.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        ChkActive.Checked = False

    End Sub
    ''' <summary>
    ''' Same layout as the packing-number mode, but SearchPacking filters on Customer_Name.
    ''' </summary>
    Private Sub rdbCustomer_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbCustomer.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        ChkActive.Checked = False
    End Sub

    ''' <summary>
    ''' Same layout; SearchPacking matches the key against Ref_No1 or Ref_No2.
    ''' </summary>
    Private Sub rdbReference_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbReference.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        ChkActive.Checked = False
    End Sub
    ''' <summary>
    ''' Same layout; SearchPacking matches Sku_Id exactly.
    ''' </summary>
    Private Sub rdbSKU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbSKU.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
        ChkActive.Checked = False
    End Sub
    ''' <summary>
    ''' Reloads the grid with the current filter. Pressing Enter in txtKeySearch also runs this
    ''' handler.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Try
            SearchPacking()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a condition string that starts with " AND" and passes it to getPackingView with the
    ''' row limit from txttopView. With packing number mode, key PK01, status 0 and ChkActive off,
    ''' the string is " AND VIEW_PackingView.Packing_No like 'PK01%' ". With status 3 it becomes
    ''' that plus " AND VIEW_PackingView.Status = 3".
    ''' </summary>
    Private Sub SearchPacking()
        Dim objPacking As New tb_Packing
        Dim dtPacking As New DataTable
        Dim strCondition As String = ""
        Dim star_date As String
        Dim End_date As String
        Dim day As Integer
        Dim Month As Integer
        Dim years As Integer
        Try
            ' Doubling single quotes keeps the key inside the SQL string literal, so AB'C is sent
            ' as AB''C.
            Dim strKey As String = txtKeySearch.Text.Replace("'", "''")
            'DODate,DONO 
            If rdbDO_No.Checked = True Then
                ' An empty key adds no condition here or in reference mode. Customer mode still
                ' adds like '%', and SKU mode still adds Sku_Id=''.
                If txtKeySearch.Text <> "" Then
                    strCondition = " AND VIEW_PackingView.Packing_No like '" & strKey & "%'"
                End If
            ElseIf rdbCustomer.Checked = True Then
                'customer
                strCondition = " AND VIEW_PackingView.Customer_Name like '" & strKey & "%'"
            ElseIf rdbReference.Checked Then
                'เลขที่อ้างอิง
                If txtKeySearch.Text <> "" Then
                    strCondition = " AND ((VIEW_PackingView.Ref_No1='" & strKey & "') OR (VIEW_PackingView.Ref_No2='" & strKey & "'))"
                End If
            ElseIf rdbSKU.Checked Then
                strCondition = " AND VIEW_PackingView.Sku_Id='" & strKey & "'"

            End If
            'เงื่อนไขวันที่
            If rdbDO_Date.Checked Then
                ' Day, month and year are used only in the single-day branch. A year above 2500
                ' has 543 taken off, so 2600 becomes 2057.
                day = dtpDate.Value.Day
                Month = dtpDate.Value.Month
                years = dtpDate.Value.Year
                'Year + 543
                If years > 2500 Then
                    years = years - 543
                End If
                star_date = Format(dtpDate.Value, "yyyy/MM/dd").ToString
                End_date = Format(dateEnd.Value, "yyyy/MM/dd").ToString

                ' The pickers' displayed text is compared. Equal text filters one calendar day
                ' with DatePart; otherwise the range runs from 00:00:00 on the start day to
                ' 23:59:59 on the end day.
                If dtpDate.Text.Trim = dateEnd.Text.Trim Then

                    strCondition = " DatePart(yyyy,VIEW_PackingView.Packing_date)=" & years & "  AND " _
                                    & " DatePart(MM,VIEW_PackingView.Packing_date)=" & Month & "  AND " _
                                    & " DatePart(dd,VIEW_PackingView.Packing_date)=" & day & "  "
                Else
                    strCondition = "  VIEW_PackingView.Packing_date between '" & star_date & " 00:00:00 ' and  '" & End_date & " 23:59:59'"
                End If

                ' The bracket opened here is closed at the OR branch below. Both happen only in
                ' date mode with ChkActive on and status 0, giving " AND ( date-range OR (Status
                ' Not in (-1, 3)))".
                If ChkActive.Checked = True And cboDocumentStatus.SelectedValue = 0 Then
                    strCondition = " AND ( " & strCondition
                Else
                    strCondition = " AND " & strCondition
                End If

            End If

            ' A chosen status gives an exact status match, and ChkActive then has no effect.
            If cboDocumentStatus.SelectedValue <> 0 Then
                strCondition &= " AND VIEW_PackingView.Status = " & cboDocumentStatus.SelectedValue
            Else
                If ChkActive.Checked = False Then strCondition &= " "
                If ChkActive.Checked = True Then
                    If rdbDO_Date.Checked = True Then
                        strCondition &= " OR (VIEW_PackingView.Status Not in (-1, 3)))"
                    Else
                        ' In the key-search modes, a checked ChkActive adds a plain AND that
                        ' leaves out statuses -1 and 3.
                        strCondition &= " AND (VIEW_PackingView.Status Not in (-1, 3))"
                    End If
                End If
            End If

            ' Val turns empty or non-numeric text into 0 and reads leading digits, so "50abc"
            ' gives 50.
            objPacking.getPackingView(strCondition, Val(txttopView.Text))
            dtPacking = objPacking.DataTable
            grdPackingItem.DataSource = dtPacking
            grdPackingItem.Update()
            grdPackingItem.Refresh()

            Dim StatusId As Integer

            ' Colours the colPack_No cell by status: -1 pink, 2 light green, 3 light yellow, 4
            ' spring green, 5 sky blue, 6 yellow. Statuses 0 and 1 keep the default colour.
            For lnRowIndex As Integer = 0 To grdPackingItem.RowCount - 1
                StatusId = grdPackingItem.Rows(lnRowIndex).Cells("colStatus_Id").Value

                Select Case StatusId
                    Case -1   'Cancel ยกเลิก
                        grdPackingItem.Rows(lnRowIndex).Cells("colPack_No").Style.BackColor = System.Drawing.Color.Pink
                    Case 2
                        grdPackingItem.Rows(lnRowIndex).Cells("colPack_No").Style.BackColor = System.Drawing.Color.LightGreen
                    Case 3
                        grdPackingItem.Rows(lnRowIndex).Cells("colPack_No").Style.BackColor = System.Drawing.Color.LightYellow
                    Case 4
                        grdPackingItem.Rows(lnRowIndex).Cells("colPack_No").Style.BackColor = System.Drawing.Color.MediumSpringGreen
                    Case 5
                        grdPackingItem.Rows(lnRowIndex).Cells("colPack_No").Style.BackColor = System.Drawing.Color.LightSkyBlue
                    Case 6
                        grdPackingItem.Rows(lnRowIndex).Cells("colPack_No").Style.BackColor = System.Drawing.Color.Yellow
                End Select
            Next
            ' Clearing the selection doesn't move CurrentRow, so the buttons still act on the
            ' first row until another row is clicked.
            If grdPackingItem.Rows.Count > 0 Then grdPackingItem.Rows(0).Selected = False
        Catch ex As Exception
            Throw ex
        Finally
            objPacking = Nothing
            dtPacking = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Re-evaluates the buttons for the clicked row, so the action buttons follow the row the user
    ''' is on.
    ''' </summary>
    Private Sub grdOrderItem_CellMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdPackingItem.CellMouseClick
        Try
            ManageButton()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the buttons from the current row's status, compared as a string. "0": confirm, cancel,
    ''' edit and status are disabled. "1": confirm, cancel and edit are enabled. "2": cancel, edit
    ''' and print are enabled. "3": submit, print and edit are enabled. "-1": only edit is enabled.
    ''' Any other value: edit and print are enabled. Buttons a case doesn't set keep their earlier
    ''' state.
    ''' </summary>
    Private Sub ManageButton()
        Try
            Dim Currentrow As String
            If grdPackingItem.Rows.Count <= 0 Then Exit Sub
            Currentrow = grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colStatus_Id").Value

            Select Case Currentrow
                Case "0"
                    btnConfirm.Enabled = False
                    btn_Cancel.Enabled = False
                    btn_Edit.Enabled = False
                    btnStatus.Enabled = False
                    ' Every case except "2" makes the current row's colselectPackingBill cell
                    ' read-only; "2" leaves it as it was.
                    grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                    btn_Cancel.Enabled = False

                Case "1"
                    btnConfirm.Enabled = True
                    btn_Cancel.Enabled = True
                    btn_Edit.Enabled = True
                    btnStatus.Enabled = False
                    grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                Case "2"
                    btn_Cancel.Enabled = True
                    btnConfirm.Enabled = False
                    btn_Edit.Enabled = True
                    btnStatus.Enabled = False
                    btn_Print.Enabled = True

                Case "3"
                    btn_Cancel.Enabled = False
                    btnConfirm.Enabled = False
                    btnSubmit.Enabled = True
                    btn_Print.Enabled = True
                    btn_Edit.Enabled = True
                    grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                    btn_Cancel.Enabled = False
                Case "-1"
                    btnConfirm.Enabled = False
                    btnSubmit.Enabled = False
                    btn_Print.Enabled = False
                    btn_Edit.Enabled = True
                    grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                    btn_Cancel.Enabled = False
                Case Else

                    ' Cancel is set True here and False again at the end of the case, so it ends
                    ' disabled.
                    btn_Cancel.Enabled = True
                    btnConfirm.Enabled = False
                    btn_Edit.Enabled = True
                    btnStatus.Enabled = False
                    btn_Print.Enabled = True
                    grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colselectPackingBill").ReadOnly = True
                    btn_Cancel.Enabled = False
            End Select
        Catch ex As Exception

            Throw ex
        End Try
    End Sub

#End Region

#Region "ใบประกอบสินค้า"

    ''' <summary>
    ''' Prints the current row with the report at cbPrint index 0; any other choice does nothing.
    ''' Report_Packing builds the data set from the row's ColIndex, and GetReportInfo turns it into
    ''' the viewer's report source.
    ''' </summary>
    Private Sub btn_Print_Click(sender As System.Object, e As System.EventArgs) Handles btn_Print.Click
        Try

            If cbPrint.SelectedIndex = 0 Then

                Dim dsdata As New DataSet
                Dim objConfigReport As New WMS_STD_Master.config_Report
                Dim frm As New WMS_STD_RENLARIA_Report.frmReportViewerMain
                Dim customReport As New Report_Customize
                dsdata = customReport.Report_Packing(grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("ColIndex").Value.ToString)
                frm.CrystalReportViewer1.ReportSource = objConfigReport.GetReportInfo("Packing", dsdata)
                frm.ShowDialog()
                ' The report source is read before the form is disposed, then disposed separately
                ' if it implements IDisposable.
                Dim rptSource As IDisposable = TryCast(frm.CrystalReportViewer1.ReportSource, IDisposable)
                frm.Dispose()
                If rptSource IsNot Nothing Then rptSource.Dispose()

            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the ticked grid rows to frmPackingToOrder. The current row must have status 2, and
    ''' every row whose Selected column is 1 must also be "2"; otherwise the handler returns without
    ''' a message.
    ''' </summary>
    Private Sub btnResiveOrder_Click(sender As System.Object, e As System.EventArgs) Handles btnResiveOrder.Click
        Try
            Dim StatusId As String
            Dim dt As DataTable
            Dim frm As frmPackingToOrder
            StatusId = grdPackingItem.Rows(grdPackingItem.CurrentRow.Index).Cells("colStatus_Id").Value

            ' VB converts the string status to a number for this comparison with 2.
            If StatusId <> 2 Then Exit Sub
            Dim tmpDt As DataTable
            Dim dtrRow As DataRow

            dt = grdPackingItem.DataSource

            If dt.Rows.Count > 0 Then
                For Each dtrRow In dt.Select("Selected = 1")
                    If dtrRow(grdPackingItem.Columns("colStatus_Id").DataPropertyName).ToString <> "2" Then Exit Sub
                Next
                frm = New frmPackingToOrder(frmPackingToOrder.enuOperation_Type.ADDNEW)

                ' Clone copies only the table's columns. The ticked rows are added next, and
                ' AcceptChanges marks them Unchanged. If no rows are ticked, the form opens with
                ' an empty table.
                frm.Packing_No = dt.Clone

                tmpDt = frm.Packing_No

                For Each dtrRow In dt.Select("Selected = 1")
                    tmpDt.Rows.Add(dtrRow.ItemArray)
                Next
                tmpDt.AcceptChanges()
                tmpDt = Nothing
                frm.ShowDialog()


            End If

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the status-reversal form for the current row's ColIndex and reloads the grid after it
    ''' closes, so any status it changed shows up.
    ''' </summary>
    Private Sub btnStatus_Click(sender As System.Object, e As System.EventArgs) Handles btnStatus.Click
        Try
            If grdPackingItem.RowCount > 0 Then
                Dim newFrm As frmPacking_ReversStatus
                newFrm = New frmPacking_ReversStatus
                newFrm.Packing_Index = grdPackingItem.CurrentRow.Cells("ColIndex").Value.ToString
                newFrm.ShowDialog()
                newFrm.Close()
                SearchPacking()


            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub txtKeySearch_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtKeySearch.KeyDown
        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then
                btnSearch_Click(sender, e)

            End If

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The value returned by CurrencyOnly is assigned to Handled, and a True value drops the key
    ''' typed into the row-limit box.
    ''' </summary>
    Private Sub txttopView_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttopView.KeyPress
        Try
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txttopView, e.KeyChar, False)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPackingItem_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdPackingItem.CellMouseDoubleClick
        ' This calls the edit handler directly, but only while btn_Edit is enabled.
        If btn_Edit.Enabled Then btn_Edit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Ctrl+Shift+C opens the packing configuration dialog only when the USE_WINDOWNS_CONFIG
    ''' setting is on. After it closes, language text is applied again with the same calls as Load.
    ''' </summary>
    Private Sub frmPackingView_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.C Then
                Dim objcustomsetting As New WMS_STD_Formula.config_CustomSetting()
                If objcustomsetting.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then
                    Dim frmConfig As New WMS_STD_CONFIGURATION.frmConfigPacking()
                    frmConfig.ShowDialog()

                    Dim Lang As WMS_STD_Master.W_Language = New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
                    Lang.SwitchLanguage(Me, 7)
                    Lang.SW_Language_Column(Me, grdPackingItem, 7)
                    Lang = Nothing
                End If
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
