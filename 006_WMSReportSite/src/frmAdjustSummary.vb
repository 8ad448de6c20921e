''' <summary>
''' Collects a date range, an optional customer and a sort choice for the adjustment summary report,
''' then opens the report viewer with a SQL query built from those inputs. On load the form switches
''' its language, fills the customer combo box from the customer data layer, sets both dates to
''' today and selects the first sort option. The customer filter applies only while chkCustomer is
''' checked, and checking it also enables the combo box. OK_Click gives a modal viewer the report
''' name, both date texts and the query from Set_strSQL.
''' </summary>
Public Class frmAdjustSummary

    Private Sub frmAdjustSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Objlanguage As New WMS_SM_Formula.W_Language
        Objlanguage.SwitchLanguage(Me)
        Objlanguage = Nothing

        FromSetting()
    End Sub
    Public Sub FromSetting()

        Set_cbCustomers()
        cbCustomer.Enabled = False
        dtStartDate.Value = Now
        dtEndDate.Value = Now
        cbSortBy.SelectedIndex = 0
    End Sub
    Public Sub Set_cbCustomers()

        Dim clsCustomer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type._View)
        Dim dt As New DataTable

        Try
            cbCustomer.Items.Clear()
            clsCustomer.SearchData_Click("", "")
            dt = clsCustomer.DataTable

            ' With no rows the combo gets no data source, so SelectedValue is Nothing and
            ' Convert.ToString turns it into an empty customer filter value.
            If dt.Rows.Count > 0 Then
                cbCustomer.DataSource = dt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"

            Else
                cbCustomer.Refresh()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            clsCustomer = Nothing
        End Try

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim frmView As New frmReportViewerMain

        frmView.Report_Name = "rptAdjustSummary"
        frmView.ParameterRPT_1 = dtStartDate.Text
        frmView.ParameterRPT_2 = dtEndDate.Text
        ' Document_Index carries the whole SQL text built from the current form state.
        frmView.Document_Index = Set_strSQL()
        frmView.ShowDialog()
        frmView.Dispose()

    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    Public Function Set_strSQL() As String

        Dim strViewName As String = ""
        Dim strSQLCriteria As String = ""
        Dim strSQLOrderBy As String = ""
        Dim strOrderByOrder As String = ""
        Dim strSQLOrder As String = ""
        Dim strDateFrom As String = ""
        Dim strDateTo As String = ""
        Dim strCustomerIndex As String

        strViewName = "SELECT * FROM VIEW_RPT_AdjustSummary "  'ระบุชื่อ View ของรายงาน

        strDateFrom = dtStartDate.Value.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & " 00:00:00"
        ' The end date is moved one day forward and compared with <. A range of 5 to 5 of a month
        ' therefore covers every time from 00:00 on the 5th up to, but not including, 00:00 on the
        ' 6th. Invariant culture keeps the date literal independent of the user's locale.
        strDateTo = dtEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "  00:00:00"
        strSQLCriteria = " WHERE ((Adjust_Date >=  '" & strDateFrom & "') AND( Adjust_Date <'" & strDateTo & "'))"

        If chkCustomer.Checked = True Then
            ' Single quotes are doubled so a value containing ' stays inside the SQL string
            ' literal.
            strCustomerIndex = Convert.ToString(cbCustomer.SelectedValue).Replace("'", "''")
            strSQLCriteria = strSQLCriteria & " AND (Customer_Index = '" & strCustomerIndex & "') "
        End If

        If chkSortOrder.Checked = False Then
            strOrderByOrder = " ASC "
        Else
            strOrderByOrder = " DESC "
        End If

        ' Any other SelectedIndex leaves strSQLOrderBy empty, so the query then has no ORDER BY.
        Select Case (cbSortBy.SelectedIndex)
            Case 0 'Adjust_No
                strSQLOrderBy = " ORDER BY Adjust_No" & strOrderByOrder & ", AdjustItemLocation_Index ASC"
            Case 1 'Adjust_Date
                strSQLOrderBy = " ORDER BY Adjust_Date" & strOrderByOrder & ", Adjust_No ASC, AdjustItemLocation_Index ASC"

        End Select

        strViewName = strViewName & strSQLCriteria & strSQLOrderBy

        Return strViewName
    End Function

End Class
