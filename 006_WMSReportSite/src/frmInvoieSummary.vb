' Builds a filter dialog for an invoice summary report and opens the report in
' frmReportViewerMain. On load, the form fills the customer, status and document type lists and
' disables them. Each check box then enables its own list, and the same check box later decides
' whether that filter goes into the query. OK_Click passes display text for the report and a
' SELECT over VIEW_RPT_InvoiceSummary, which Set_strSQL builds from the dates, the ticked filters
' and the sort choice.
Imports WMS_SM_Formula.W_Language
Public Class frmInvoieSummary
    Private Sub frmInvoieSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Language_Form As WMS_SM_Formula.W_Language
        Language_Form = New WMS_SM_Formula.W_Language(enmLanguage.Thai)
        Language_Form.SwitchLanguage(Me)
        Language_Form = Nothing

        '########## รายละเอียดหลัก ##############
        Call FromSetting()

    End Sub
    ''' <summary>
    ''' Runs after the form has been passed to the Thai W_Language. The lists are filled first and
    ''' then disabled, so no filter applies until its check box is ticked. Sorting defaults to the
    ''' first option (Invoice_No), and both dates default to today.
    ''' </summary>
    Sub FromSetting()

        Call Set_Customers()
        Call Set_Status()
        Call Set_DocumentType()
        cboStatus.Enabled = False
        cboCustomer.Enabled = False
        cboDocumentType.Enabled = False
        cbSortBy.SelectedIndex = 0
        dtStartDate.Value = DateTime.Now
        dtEndDate.Value = DateTime.Now

    End Sub

    ''' <summary>
    ''' Loads customers through the master data layer with an empty search. Customer_Name is bound
    ''' for display, and Customer_Index is the value Set_strSQL reads. With no rows the list stays
    ''' unbound, and errors are only shown in a message box.
    ''' </summary>
    Public Sub Set_Customers()

        Dim Customer As WMS_STD_Master_Datalayer.ms_Customer = New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.DropDownList)
        Dim dtCustomers As DataTable = New DataTable
        Try
            cboCustomer.Items.Clear()
            Customer.SearchData_Click("", "")
            dtCustomers = Customer.DataTable
            If dtCustomers.Rows.Count > 0 Then
                cboCustomer.DataSource = dtCustomers
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtCustomers = Nothing
            Customer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reads the statuses of process 21 in Seq order, leaving out status 0. Status becomes the
    ''' SelectedValue that the query filter uses.
    ''' </summary>
    Public Sub Set_Status()

        Dim dbCommand As New WMS_SM_Formula.SQLCommands
        Dim dtStatus As New DataTable
        Dim strSQL As String = ""

        strSQL = "SELECT Status, Description "
        strSQL += "FROM  ms_ProcessStatus "
        strSQL += "WHERE (Process_Id = 21) AND (Status <> 0) "
        strSQL += "ORDER BY Seq ASC"

        Try
            cboStatus.Items.Clear()
            dbCommand.SQLComand(strSQL)
            dtStatus = dbCommand.DataTable
            If dtStatus.Rows.Count > 0 Then
                cboStatus.DataSource = dtStatus
                cboStatus.DisplayMember = "Description"
                cboStatus.ValueMember = "Status"
            Else
                cboStatus.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtStatus = Nothing
            dbCommand = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Uses process 21, the same as Set_Status, and binds DocumentType_Index as the value the query
    ''' filters on.
    ''' </summary>
    Public Sub Set_DocumentType()

        Dim DocumentType As WMS_STD_Master_Datalayer.ms_DocumentType = New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.DropDownList)
        Dim dt As DataTable = New DataTable

        Try
            cboDocumentType.Items.Clear()
            DocumentType.getDocumentType(21)
            dt = DocumentType.DataTable
            If dt.Rows.Count > 0 Then
                cboDocumentType.DataSource = dt
                cboDocumentType.DisplayMember = "Description"
                cboDocumentType.ValueMember = "DocumentType_Index"
            Else
                cboDocumentType.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            DocumentType = Nothing
        End Try

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        GC.Collect()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each of the three check box handlers ties one list's Enabled state to its box. OK_Click and
    ''' Set_strSQL test the Checked state, not Enabled.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cboStatus.Enabled = True
        Else
            cboStatus.Enabled = False
        End If
    End Sub

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cboDocumentType.Enabled = True
        Else
            cboDocumentType.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Parameters 1 and 2 are the dates as dd/MM/yyyy text for display, separate from the
    ''' MM/dd/yyyy form that Set_strSQL puts in the query. Parameters 3 to 5 get the list's shown
    ''' text when its filter is on, and a fixed Thai label otherwise.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try

            Dim ReportViewer As frmReportViewerMain = New frmReportViewerMain
            ReportViewer.Report_Name = "rptInvoiceSummary"
            ReportViewer.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
            ReportViewer.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
            If chkCustomer.Checked Then
                ReportViewer.ParameterRPT_3 = cboCustomer.Text
            Else
                ReportViewer.ParameterRPT_3 = " เลือกทุกรายการ "
            End If
            If chkStatus.Checked Then
                ReportViewer.ParameterRPT_4 = cboStatus.Text
            Else
                ReportViewer.ParameterRPT_4 = " เลือกทุกรายการ "
            End If
            If chkDocumentType.Checked Then
                ReportViewer.ParameterRPT_5 = cboDocumentType.Text
            Else
                ReportViewer.ParameterRPT_5 = " เลือกทุกรายการ "
            End If
            ' Document_Index carries the whole SQL string. The viewer is shown modally and
            ' disposed once it closes.
            ReportViewer.Document_Index = Set_strSQL()
            ReportViewer.ShowDialog()
            ReportViewer.Dispose()

        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the report query as one string: the base SELECT, a WHERE on the date range plus any
    ''' ticked filters, then the ORDER BY column and direction.
    ''' </summary>
    Function Set_strSQL() As String

        Dim strSQL As String = ""
        Dim strSQL_ConditionMain As String = ""
        Dim strSQL_Order As String = ""
        Dim strASC_DESC As String = ""
        Dim strFromDate As String = ""
        Dim strToDate As String = ""
        Dim strCustomer_index As String = ""

        strSQL = "SELECT * FROM VIEW_RPT_InvoiceSummary "
        ' Invariant culture keeps the month/day/year text the same whatever the current culture's
        ' calendar. The upper bound is the day after the end date, compared with a strict
        ' less-than, so the whole end day counts: start and end on the same day give the range
        ' from that midnight to the next midnight.
        strFromDate = dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " 00:00:00"
        strToDate = dtEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "  00:00:00"

        strSQL_ConditionMain = " WHERE " _
                            & " (Invoice_Date >= '" + strFromDate + "') AND (Invoice_Date < '" + strToDate + "')"

        ' Filter values come from SelectedValue, the ValueMember columns bound at load, and are
        ' quoted as text in the condition.
        If chkCustomer.Checked = True Then
            strCustomer_index = cboCustomer.SelectedValue.ToString
            strSQL_ConditionMain += " AND (Customer_Index = '" + strCustomer_index + "') "
        End If

        If chkStatus.Checked = True Then
            strSQL_ConditionMain += " AND (Status = '" + cboStatus.SelectedValue.ToString + "') "
        End If

        If chkDocumentType.Checked = True Then
            strSQL_ConditionMain += " AND (DocumentType_Index = '" + cboDocumentType.SelectedValue.ToString + "') "
        End If

        ' The index follows the order of the sort list's items. For example, index 2 with
        ' chkSortOrder ticked appends " Order BY Due_Date" followed by " DESC ".
        Select Case cbSortBy.SelectedIndex
            Case 0
                strSQL_Order = " Order BY Invoice_No "
            Case 1
                strSQL_Order = " Order BY Invoice_Date "
            Case 2
                strSQL_Order = " Order BY Due_Date"
            Case 3
                strSQL_Order = " Order BY Amount "
        End Select
        If chkSortOrder.Checked = False Then
            strASC_DESC = " ASC "
        Else
            strASC_DESC = " DESC "
        End If

        strSQL += strSQL_ConditionMain + strSQL_Order + strASC_DESC

        Return strSQL

    End Function

End Class
