' Collects a date range, an optional customer filter and a sort choice for an adjustment summary
' report, then builds a SELECT statement over the adjust summary view. Load switches the form's
' language, fills the customer list and sets defaults. OK calls Set_strSQL when clicked, passes
' the result as Document_Index with the two date texts to a report viewer, and shows that viewer
' modally. The customer combo only affects the query while chkCustomer is checked.
Imports GarteMex
Imports WMS_SM_Formula

Public Class frmAdjustConfirmSummary

#Region "Form load Setting"
    Private Sub frmAdjustConfirmSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim w_Language As New W_Language(W_Language.enmLanguage.Thai)
        w_Language.SwitchLanguage(Me)
        w_Language = Nothing
        FromSetting()
    End Sub

    Public Sub FromSetting()
        Set_cbCustomers()
        ' Starts disabled; chkCustomer_CheckedChanged enables it only while the box is checked.
        cbCustomer.Enabled = False

        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
        ' Index 0 makes Set_strSQL order by Adjust_No.
        cbSortBy.SelectedIndex = 0
        Exit Sub
    End Sub

    Public Sub Set_cbCustomers()
        'Set Customer Combobox
        Dim w_ms_Customer As New ms_Customer(ms_Customer.enuOperation_Type.ByCidW)
        Dim w_DataTable As New DataTable

        Try
            cbCustomer.Items.Clear()
            w_ms_Customer.SearchData_Click("", "")
            w_DataTable = w_ms_Customer.DataTable
            ' With no rows the combo stays unbound, so SelectedValue is Nothing and Set_strSQL's
            ' Convert.ToString turns it into an empty string.
            If w_DataTable.Rows.Count > 0 Then
                cbCustomer.DataSource = w_DataTable
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            ' Errors are only shown to the user, and the form stays open with whatever the combo
            ' holds.
            MessageBox.Show(ex.Message)
        Finally
            w_DataTable = Nothing
            w_ms_Customer = Nothing
        End Try
        Exit Sub
    End Sub
#End Region

#Region "Control Buttons and Event"
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim w_frmReportViewerMain As New frmReportViewerMain

        w_frmReportViewerMain.Report_Name = "rptAdjustConfirmSummary"
        w_frmReportViewerMain.ParameterRPT_1 = dtStartDate.Text
        w_frmReportViewerMain.ParameterRPT_2 = dtEndDate.Text
        ' The query is rebuilt from the controls' current values on every click.
        w_frmReportViewerMain.Document_Index = Set_strSQL()
        w_frmReportViewerMain.ShowDialog()
        w_frmReportViewerMain.Dispose()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

#End Region

#Region "Set SQL Statement"
    Public Function Set_strSQL() As String
        Dim w_strSQL As String = ""
        Dim w_strCriteria As String = ""
        Dim w_strStartDate As String
        Dim w_strEndDate As String
        Dim w_strOrderTerm As String = ""
        Dim w_strSortOrder As String = ""

        Dim strKey As String = ""

        w_strSQL = "SELECT * FROM VIEW_RPT_AdjustSummary "
        ' The invariant culture fixes the MM/dd/yyyy text whatever the current culture is.
        w_strStartDate = Me.dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " 00:00:00"
        ' The end date moves forward one day and is compared with <, so the whole end day is
        ' included; a range ending on the 15th gives Adjust_Date < the 16th at 00:00:00.
        w_strEndDate = Me.dtEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "  00:00:00"

        w_strCriteria = " WHERE ((Adjust_Date >=  '" & w_strStartDate & "') AND( Adjust_Date <'" & w_strEndDate & "'))"

        'customer
        If chkCustomer.Checked Then
            strKey = Convert.ToString(cbCustomer.SelectedValue)
            ' Doubling single quotes keeps a quote in the value from ending the SQL literal.
            w_strCriteria &= " AND (Customer_Index = '" & strKey.Replace("'", "''") & "') "
        End If

        'Sort Order
        If (Not chkSortOrder.Checked) Then
            w_strSortOrder = " ASC "
        Else
            w_strSortOrder = " DESC "
        End If

        ' Only the first sort key follows the ASC/DESC choice, and tie-breakers always ascend; any
        ' other index leaves the query without ORDER BY.
        Select Case cbSortBy.SelectedIndex
            Case 0
                w_strOrderTerm = " ORDER BY Adjust_No" & w_strSortOrder & ", AdjustItemLocation_Index ASC"
            Case 1
                w_strOrderTerm = " ORDER BY Adjust_Date" & w_strSortOrder & ", Adjust_No ASC, AdjustItemLocation_Index ASC"
        End Select

        w_strSQL &= w_strCriteria & w_strOrderTerm
        Return w_strSQL
    End Function
#End Region

End Class
