' Runs the filter form for the withdrawal-with-invoice report. On load it localises the form,
' fills the customer, status and document-type combos from the database, and disables them. Each
' checkbox handler enables its combo only while its box is ticked. On OK, Set_strSQL turns the
' ticked filters, date range and sort choice into a SELECT over VIEW_WithdrawWithInvoice. That SQL
' is handed to frmReportViewerMain through Document_Index, along with display captions, and the
' viewer is shown modally.
Imports WMS_SM_Formula
Imports GarteMex

Public Class frmWithdrawWithInvoice

    Private Sub frmWithdrawWithInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wl As W_Language
        wl = New W_Language(W_Language.enmLanguage.Thai)
        ' Localisation runs before FromSetting, so the combos are filled after the form's text has
        ' been switched.
        wl.SwitchLanguage(Me)
        wl = Nothing

        FromSetting()
    End Sub

    ''' <summary>
    ''' The combos start disabled to match unticked checkboxes, the sort defaults to index 0
    ''' (Withdraw_No), and both pickers start on today, so the default range is a single day.
    ''' </summary>
    Sub FromSetting()
        Set_cbCustomers()
        Set_ComboStatus()
        Set_ComboDocumentType()
        cbStatus.Enabled = False
        cbCustomer.Enabled = False
        cbDocumentType.Enabled = False
        cbSortBy.SelectedIndex = 0
        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
    End Sub

    Sub Set_cbCustomers()
        Dim objCustomer As New ms_Customer(ms_Customer.enuOperation_Type.Search_Combobox)
        Dim dt As New DataTable
        Try
            cbCustomer.Items.Clear()
            ' Empty search arguments are passed with the Search_Combobox operation to get the
            ' customer list. Customer_Index is bound as the value that Set_strSQL filters on.
            objCustomer.SearchData_Click("", "")
            dt = objCustomer.DataTable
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
            objCustomer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads process 2 statuses except status 0, ordered by Seq. The bound Status value is what
    ''' Set_strSQL compares against.
    ''' </summary>
    Sub Set_ComboStatus()
        Dim objSQLCommand As New SQLCommands
        Dim dt As New DataTable
        Dim strSQL As String = ""
        strSQL = "SELECT Status, Description "
        strSQL &= "FROM  ms_ProcessStatus "
        strSQL &= "WHERE (Process_Id = 2) AND (Status <> 0) "
        strSQL &= "ORDER BY Seq ASC"
        Try
            cbStatus.Items.Clear()
            objSQLCommand.SQLComand(strSQL)
            dt = objSQLCommand.DataTable
            If dt.Rows.Count > 0 Then
                cbStatus.DataSource = dt
                cbStatus.DisplayMember = "Description"
                cbStatus.ValueMember = "Status"
            Else
                cbStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objSQLCommand = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads process 2 document types whose Status_id is not -1, ordered by index.
    ''' </summary>
    Sub Set_ComboDocumentType()
        Dim objSQLCommand As New SQLCommands
        Dim dt As New DataTable
        Dim strSQL As String = ""
        strSQL = "SELECT DocumentType_Index, Description "
        strSQL &= "FROM  ms_DocumentType "
        strSQL &= "WHERE (Process_Id = 2) AND (Status_id <> -1) "
        strSQL &= "ORDER BY DocumentType_Index ASC"
        Try
            cbDocumentType.Items.Clear()
            objSQLCommand.SQLComand(strSQL)
            dt = objSQLCommand.DataTable
            If dt.Rows.Count > 0 Then
                cbDocumentType.DataSource = dt
                cbDocumentType.DisplayMember = "Description"
                cbDocumentType.ValueMember = "DocumentType_Index"
            Else
                cbDocumentType.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objSQLCommand = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds the full report query as one string. Selected values are inserted as quoted literals
    ''' with single quotes doubled, so a value cannot close the literal early.
    ''' </summary>
    Private Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strOrderBy As String = ""
        Dim strSortOrder As String = ""
        Dim strDate As String = ""
        Dim _EndDate As String
        Dim _StartDate As String

        strSQL = "SELECT * FROM VIEW_WithdrawWithInvoice "

        If chkCustomer.Checked = True Then
            Dim strCustomer As String

            ' Convert.ToString accepts a missing selection. The status and document-type filters
            ' call SelectedValue.ToString(), so those combos need a selection whenever their boxes
            ' are ticked.
            strCustomer = Convert.ToString(cbCustomer.SelectedValue).Replace("'", "''")

            strWhere = strWhere + " AND (Customer_Index = '" & strCustomer & "') "
        End If

        If chkStatus.Checked = True Then
            strWhere = strWhere + " AND (Status = '" & cbStatus.SelectedValue.ToString().Replace("'", "''") & "') "
        End If

        If chkDocumentType.Checked = True Then
            strWhere = strWhere + " AND (DocumentType_Index = '" & cbDocumentType.SelectedValue.ToString().Replace("'", "''") & "') "
        End If


        'For Date between
        _StartDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString() & " 00:00:00"
        ' The end bound is midnight after the end date and is compared with <, so the whole end
        ' day is included. For example, picking the same day for both gives midnight of that day
        ' up to midnight of the next. Dates are written month-first here, unlike the day-first
        ' captions in OK_Click.
        _EndDate = Format(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString() & "  00:00:00"
        strDate = " And ((Withdraw_date >= '" & _StartDate & "') AND (Withdraw_date < '" & _EndDate & "'))"

        ' Status <> -1 and the date range always apply. Each optional filter starts with AND, so
        ' they simply follow the date condition.
        strWhere = " WHERE Status <>-1 " & strDate & strWhere

        If chkSortOrder.Checked = False Then
            strSortOrder = " ASC "
        Else
            strSortOrder = " DESC "
        End If

        ' Withdraw_Index ASC breaks ties in either order. Any index other than 0 or 1 leaves
        ' strOrderBy empty, so no ORDER BY is added.
        Select Case cbSortBy.SelectedIndex
            Case 0
                strOrderBy = " ORDER BY Withdraw_No" & strSortOrder & ", Withdraw_Index ASC"
            Case 1
                strOrderBy = " ORDER BY Withdraw_Date" & strSortOrder & ", Withdraw_Index ASC"
        End Select

        strSQL = strSQL & strWhere & strOrderBy
        Set_strSQL = strSQL
    End Function

    ''' <summary>
    ''' The dates are passed as day-first text for the report heading. The SQL built by Set_strSQL
    ''' travels in Document_Index.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim objForm As New frmReportViewerMain
        objForm.Report_Name = "rptWithdrawWithInvoice"
        objForm.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
        objForm.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
        If chkCustomer.Checked = True Then
            objForm.ParameterRPT_3 = cbCustomer.Text
        Else
            ' A fixed Thai caption stands in for the customer name when no customer filter is
            ' ticked.
            objForm.ParameterRPT_3 = "แสดงทุกลูกค้า"
        End If
        objForm.Document_Index = Set_strSQL()
        objForm.ShowDialog()

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These three handlers keep each combo's Enabled state equal to its checkbox, so a filter can
    ''' only be chosen while it will be applied.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cbStatus.Enabled = True
        Else
            cbStatus.Enabled = False
        End If
    End Sub

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cbDocumentType.Enabled = True
        Else
            cbDocumentType.Enabled = False
        End If
    End Sub
End Class
