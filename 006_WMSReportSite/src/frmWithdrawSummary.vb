' A filter dialog that builds a SQL query for the withdrawal summary report and opens it in a
' report viewer. On load it runs the W_Language switch for the Thai setting, fills three lookup
' combo boxes from the database, disables them and sets both date pickers to today. Each checkbox
' turns on its combo box, and Set_strSQL adds a condition only for checked filters. OK passes the
' query text and both dates to frmReportViewerMain, choosing the Thai or English report layout.
Imports WMS_SM_Formula.W_Language
Imports GarteMex
Imports WMS_SM_Formula.SQLCommands

Public Class frmWithdrawSummary

    Private Sub frmWithdrawSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clsLang As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        clsLang.SwitchLanguage(Me)
        clsLang = Nothing
        ' Runs after the language switch, so the combo data and default values are set last.
        Call FromSetting()
    End Sub

    Public Sub FromSetting()
        Me.Set_cbCustomers()
        Me.Set_ComboStatus()
        Me.Set_ComboDocumentType()

        ' The combo boxes are bound before they are disabled, so each already holds a selection
        ' when its checkbox later enables it.
        cbStatus.Enabled = False
        cbCustomer.Enabled = False
        cbDocumentType.Enabled = False
        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
        ' Index 0 makes Set_strSQL order by Withdraw_No; this line throws if cbSortBy has no
        ' items.
        Me.cbSortBy.SelectedIndex = 0
    End Sub

#Region "Combo Customer"

    Public Sub Set_cbCustomers()

        Dim clas As New ms_Customer(ms_Customer.enuOperation_Type.SearchData)
        Dim dt As New DataTable
        Try
            cbCustomer.Items.Clear()
            clas.SearchData_Click("", "")

            dt = clas.DataTable
            ' With no rows the combo box gets no data source, so its SelectedValue stays Nothing.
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
            clas = Nothing
        End Try
    End Sub
#End Region

#Region "Combo Status"

    Public Sub Set_ComboStatus()
        Dim myComm As New WMS_SM_Formula.SQLCommands
        Dim dt As New DataTable
        Dim strSQL As String = ""

        strSQL = "SELECT Status, Description "
        strSQL &= "FROM  ms_ProcessStatus "
        ' Uses the same Process_Id value as the document type query, and leaves Status 0 out of
        ' the choices.
        strSQL &= "WHERE (Process_Id = 2) AND (Status <> 0) "
        strSQL &= "ORDER BY Seq ASC"

        Try
            cbStatus.Items.Clear()
            myComm.SQLComand(strSQL)
            dt = myComm.DataTable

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
            myComm = Nothing
        End Try
    End Sub
#End Region

#Region "Combo DocumentType"

    Public Sub Set_ComboDocumentType()
        Dim myComm As New WMS_SM_Formula.SQLCommands
        Dim dt As New DataTable
        Dim strSQL As String = ""

        strSQL = "SELECT DocumentType_Index, Description "
        strSQL &= "FROM  ms_DocumentType "
        ' Rows with Status_id -1 are left out of the list.
        strSQL &= "WHERE (Process_Id = 2) AND (Status_id <> -1) "
        strSQL &= "ORDER BY DocumentType_Index ASC"

        Try
            cbDocumentType.Items.Clear()
            myComm.SQLComand(strSQL)
            dt = myComm.DataTable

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
            myComm = Nothing
        End Try
    End Sub
#End Region

#Region "Set_strSQL"

    Public Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strSQL_Where As String = ""
        Dim sqlSearchDate, sqlStartDate, sqlEndDate, sqlOrderBy, strOrder As String

        sqlSearchDate = ""
        sqlOrderBy = ""
        sqlStartDate = ""
        sqlEndDate = ""
        strOrder = ""

        strSQL = "SELECT * FROM VIEW_WithdrawSummary "

        If chkCustomer.Checked = True Then
            Dim Customer_Index As String
            ' Convert.ToString turns a Nothing SelectedValue into an empty string instead of
            ' failing.
            Customer_Index = Convert.ToString(cbCustomer.SelectedValue)
            ' Single quotes are doubled so a value containing one stays inside the SQL string
            ' literal.
            strSQL_Where &= " AND (Customer_Index = '" & Customer_Index.Replace("'", "''") & "') "
        End If

        If chkStatus.Checked = True Then
            strSQL_Where &= " AND (Status = '" & cbStatus.SelectedValue.ToString.Replace("'", "''") & "') "
        End If

        If chkDocumentType.Checked = True Then
            strSQL_Where &= " AND (DocumentType_Index = '" & cbDocumentType.SelectedValue.ToString.Replace("'", "''") & "') "
        End If

        ' The date is written month first with a midnight time, as text inside the query.
        sqlStartDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
        ' The end bound is the day after the chosen end date, and the comparison below is strict.
        ' If both pickers show the same day, the range runs from that day's midnight up to, but
        ' not including, the next midnight, so the whole day is covered.
        sqlEndDate = Format(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"
        sqlSearchDate = " And ((Withdraw_date >= '" & sqlStartDate & "') AND (Withdraw_date < '" & sqlEndDate & "'))"

        ' The status and date conditions are always applied. Each optional filter starts with AND,
        ' so it can simply be appended after them.
        strSQL_Where = " WHERE  Status <> -1 " & sqlSearchDate & strSQL_Where

        If chkSortOrder.Checked = False Then
            strOrder = " ASC "
        Else
            strOrder = " DESC "
        End If

        ' Any index other than 0 or 1 leaves sqlOrderBy empty, and the query then has no ORDER BY.
        Select Case Me.cbSortBy.SelectedIndex

                'เลขที่ใบเบิกสินค้า  
                'วันที่เบิกสินค้า 

            Case 0
                ' Only the main key follows chkSortOrder. The tie-breaking keys are always
                ' ascending.
                sqlOrderBy = " ORDER BY Withdraw_No" & strOrder & ", WithdrawItem_Index ASC"
            Case 1
                sqlOrderBy = " ORDER BY Withdraw_Date" & strOrder & ", Withdraw_Index ASC, WithdrawItem_Index ASC"
        End Select

        strSQL &= strSQL_Where & sqlOrderBy
        Return strSQL

    End Function
#End Region

#Region "Cancel_Click"

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        GC.Collect()
        Me.Close()
    End Sub
#End Region

#Region "OK_Click"

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim config As New config_Report
        Dim Report_Name As String = ""

        ' rthai picks the Thai layout; otherwise the report name gets the _Eng suffix.
        If rthai.Checked = True Then
            Report_Name = "rptWithdrawSummary"
            With New frmReportViewerMain
                .Report_Name = Report_Name
                ' The report parameters are day-first display strings, unlike the month-first text
                ' in the query.
                .ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
                .ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
                ' Document_Index receives the whole SQL statement, not an index value.
                .Document_Index = Set_strSQL()
                ' ShowDialog blocks until the viewer closes, and the viewer is then disposed.
                .ShowDialog()
                .Dispose()
            End With
        Else
            With New frmReportViewerMain
                .Report_Name = "rptWithdrawSummary_Eng"
                .ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
                .ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
                .Document_Index = Set_strSQL()
                .ShowDialog()
                .Dispose()
            End With
        End If
    End Sub
#End Region

#Region "chkCustomer_CheckedChanged"

    ''' <summary>
    ''' Each checkbox handler keeps its combo box enabled only while the box is ticked. Set_strSQL
    ''' reads the checkbox, not the Enabled state.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If Me.chkCustomer.Checked = True Then
            Me.cbCustomer.Enabled = True
        Else
            Me.cbCustomer.Enabled = False
        End If
    End Sub
#End Region

#Region "chkStatus_CheckedChanged"

    ''' <summary>
    ''' Same pattern for the status filter.
    ''' </summary>
    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If Me.chkStatus.Checked = True Then
            Me.cbStatus.Enabled = True
        Else
            Me.cbStatus.Enabled = False
        End If
    End Sub
#End Region

#Region "chkDocumentType_CheckedChanged"

    ''' <summary>
    ''' Same pattern for the document type filter.
    ''' </summary>
    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If Me.chkDocumentType.Checked = True Then
            Me.cbDocumentType.Enabled = True
        Else
            Me.cbDocumentType.Enabled = False
        End If
    End Sub
#End Region
End Class
