''' <summary>
''' Collects a payment date range, optional customer and document-type filters and a sort choice,
''' then opens the shared report viewer on rptPaymentSummary. Load translates the form, fills both
''' combos from master-data tables and leaves them disabled until their checkboxes are ticked.
''' OK_Click passes header text as ParameterRPT_1 to 4 and the query from Set_strSQL as
''' Document_Index, so the header and the query are built from the same control state. Set_strSQL
''' reads each combo's SelectedValue, which exists only when that combo's data source was bound with
''' rows.
''' </summary>
Public Class frmPaymentSummary

    Private Sub frmPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are switched to Thai before any data loads.
        Dim objLanguage As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        objLanguage.SwitchLanguage(Me)
        objLanguage = Nothing
        FromSetting()
    End Sub
    Sub FromSetting()
        Set_Customers()
        Set_DocumentType()
        cboCustomer.Enabled = False
        cboDocumentType.Enabled = False
        cbSortBy.SelectedIndex = 0
        ' Both pickers start on today, which gives a one-day range by default because Set_strSQL
        ' moves the end bound one day on.
        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
    End Sub
    Sub Set_Customers()
        Dim objCustomer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Read)
        Dim dtbData As New DataTable
        Try
            cboCustomer.Items.Clear()
            objCustomer.SearchData_Click("", "")

            dtbData = objCustomer.DataTable
            If dtbData.Rows.Count > 0 Then
                ' The combo is bound only when rows exist. An empty result leaves it with no data
                ' source, so a checked filter then has no SelectedValue.
                cboCustomer.DataSource = dtbData
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"

            Else
                cboCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtbData = Nothing
            objCustomer = Nothing
        End Try
    End Sub

    Sub Set_DocumentType()
        Dim objDocumentType As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.Read)
        Dim dtbData As New DataTable
        Try
            cboDocumentType.Items.Clear()
            objDocumentType.getDocumentType(21)

            dtbData = objDocumentType.DataTable
            If dtbData.Rows.Count > 0 Then
                cboDocumentType.DataSource = dtbData
                cboDocumentType.DisplayMember = "Description"
                cboDocumentType.ValueMember = "DocumentType_Index"

            Else
                cboDocumentType.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtbData = Nothing
            objDocumentType = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Set_strSQL and OK_Click decide whether to filter by reading the checkbox, not the combo's
    ''' Enabled state.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged

        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If

    End Sub

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged

        If chkDocumentType.Checked = True Then
            cboDocumentType.Enabled = True
        Else
            cboDocumentType.Enabled = False
        End If

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        GC.Collect()
        Me.Close()

    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try

            Dim frmReportViewerMain As New frmReportViewerMain

            frmReportViewerMain.Report_Name = "rptPaymentSummary"
            ' These strings are only header text for the report. The query itself uses the
            ' invariant-culture, month-first dates built in Set_strSQL.
            frmReportViewerMain.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
            frmReportViewerMain.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")

            If chkCustomer.Checked = True Then
                frmReportViewerMain.ParameterRPT_3 = cboCustomer.Text
            Else
                ' With the filter off, a fixed Thai label takes the place of the customer name in
                ' the header.
                frmReportViewerMain.ParameterRPT_3 = " เลือกทุกรายการ "
            End If
            If chkDocumentType.Checked = True Then
                frmReportViewerMain.ParameterRPT_4 = cboDocumentType.Text
            Else
                frmReportViewerMain.ParameterRPT_4 = " เลือกทุกรายการ"
            End If

            ' Document_Index carries the whole SELECT statement, not an index value.
            frmReportViewerMain.Document_Index = Set_strSQL()
            frmReportViewerMain.ShowDialog()
            ' ShowDialog blocks until the viewer closes, so the viewer is disposed only after the
            ' report is dismissed.
            frmReportViewerMain.Dispose()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the statement by concatenation: the date window, then the optional filters, then
    ''' ORDER BY and the direction. The order matters because each piece is appended to the end of
    ''' the string.
    ''' </summary>
    Function Set_strSQL() As String

        Dim strSQL As String = "", strCondition As String = ""
        Dim STRStartDate As String = "", STREndDate As String = "", STRSortBy As String = "", STRSortOrder As String = "", strSelect As String = "", strCustomer As String = "", strDocType As String = ""

        '/// เงื่อนไข SQL และ Parameters
        strSQL = "SELECT * FROM VIEW_RPT_PaymentSummary "
        STRStartDate = dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00"
        ' The end bound is exclusive and is moved one day on, so the whole end day is included.
        ' For a start day D and an end day D, this gives Payment_Date >= D 00:00:00 and
        ' Payment_Date < D+1 00:00:00.
        STREndDate = dtEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"

        strCondition &= " WHERE  (Payment_Date >= '" & STRStartDate & "') AND (Payment_Date < '" & STREndDate & "')"
        '' 2.Customer
        If chkCustomer.Checked = True Then
            ' Single quotes are doubled so the value stays inside the SQL string literal. A
            ' Nothing SelectedValue throws here, and the handler in OK_Click reports it.
            strCustomer = cboCustomer.SelectedValue.ToString.Replace("'", "''")
            strCondition &= " AND (Customer_Index = '" & strCustomer & "') "
        Else

        End If

        '' 3.DocumentType
        If chkDocumentType.Checked = True Then
            strCondition &= " AND (DocumentType_Index = '" & cboDocumentType.SelectedValue.ToString.Replace("'", "''") & "') "
        End If

        '' เรียงลำดับตาม /////

        Select Case cbSortBy.SelectedIndex
            Case 0
                strSelect = " Order BY Payment_No "
            Case 1
                strSelect = " Order BY Invoice_No "
            Case 2
                strSelect = " Order BY Payment_Date"
            Case 3
                strSelect = " Order BY Invoice_Date "
        End Select

        ' Unchecked means ascending. The direction applies to whichever column was chosen in
        ' cbSortBy.
        If chkSortOrder.Checked = False Then
            STRSortOrder = " ASC "
        Else
            STRSortOrder = " DESC "

        End If

        '----End Set Condition------'

        strSQL &= strCondition & strSelect & STRSortOrder
        Return strSQL
    End Function

End Class
