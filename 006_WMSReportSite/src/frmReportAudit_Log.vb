''' <summary>
''' Lets the user choose a date range, an optional log type and user filter, and Thai or English
''' output for the audit log report. On load it switches the form's text to Thai, defaults the dates
''' to the first and last day of the current month, and fills both combo boxes from the data layer.
''' btnOK_Click turns these choices into a filter string and passes it, with the report name and
''' display dates, to a modal frmReportViewerMain.
''' </summary>
Public Class frmReportAudit_Log


    Private Sub frmReportAudit_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim _Language As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)

        _Language.SwitchLanguage(Me)

        _Language = Nothing



        ' The culture must be set before the dates below are assigned, because the day/month/year
        ' strings are converted to Date under it. For month 4, the end string is "30/4/" plus the
        ' year, which is read day-first as the 30th of April.
        System.Windows.Forms.Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
        dtpStartDate.Value = CStr(1) & "/" & CStr(Now.Month) & "/" & CStr(Now.Year)
        dtpEndDate.Value = CStr(System.DateTime.DaysInMonth(System.DateTime.Now.Year, System.DateTime.Now.Month)) & "/" & CStr(Now.Month) & "/" & CStr(Now.Year)

        Call getComboLogType()
        Call getComboUser()

        ' The log type combo stays disabled until chkLog_Type is checked, which the CheckedChanged
        ' handler below controls.
        cboLog_Type.Enabled = False

    End Sub
    Private Sub getComboUser()
        Dim _se_User As WMS_STD_Master_Datalayer.se_User = New WMS_STD_Master_Datalayer.se_User(WMS_STD_Master_Datalayer.se_User.enuOperation_Type.Select_by_Criteria)
        Dim _talbe As DataTable = New DataTable
        Try
            _se_User.SelectAll()
            _talbe = _se_User.DataTable
            ' On an empty table the combo stays unbound. Its SelectedValue is then Nothing, so a
            ' checked filter makes btnOK_Click throw, and its Catch shows the message.
            If _talbe.Rows.Count > 0 Then
                cboUser.DisplayMember = "UserName"
                cboUser.ValueMember = "User_Index"
                cboUser.DataSource = _talbe
            Else
                cboUser.Refresh()
            End If
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Information(ex.Message)
        Finally
            _talbe = Nothing
            _se_User = Nothing
        End Try
    End Sub
    Private Sub getComboLogType()

        Dim _Log As WMS_SM_Formula.Sy_Audit_Log = New WMS_SM_Formula.Sy_Audit_Log
        Dim _talbe As DataTable = New DataTable
        Try
            _Log.GetLog_Type()
            _talbe = _Log.DataTable
            If _talbe.Rows.Count > 0 Then
                cboLog_Type.DisplayMember = "Log_Type"
                cboLog_Type.ValueMember = "Log_Type_Id"
                cboLog_Type.DataSource = _talbe
            Else
                cboLog_Type.Refresh()

            End If
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Information(ex.Message)
        Finally
            _talbe = Nothing
            _Log = Nothing
        End Try
    End Sub
    Private Sub chkCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLog_Type.CheckedChanged
        cboLog_Type.Enabled = chkLog_Type.Checked
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Every clause starts with " and ", so the string is a chain of extra conditions
            ' rather than a complete WHERE clause.
            Dim sWhere As String = ""
            Dim frmReportViewerMain As New frmReportViewerMain
            ' The range ends before the start of the day after the end date so rows logged at any
            ' time during the last selected day still fall inside the range.
            sWhere = sWhere & " and (Log_Date >= '" & dtpStartDate.Value.ToString("yyyy/MM/dd") & "' and Log_Date < '" & dtpEndDate.Value.Date.AddDays(1).ToString("yyyy/MM/dd") & "')"

            If chkLog_Type.Checked = True Then
                sWhere = sWhere & " and Log_Type_Id ='" & cboLog_Type.SelectedValue.ToString & "' "
            End If

            If chkUser.Checked = True Then
                sWhere = sWhere & " and User_Index ='" & cboUser.SelectedValue.ToString & "' "
            End If

            ' Only the report layout name differs between languages; the filter and parameters are
            ' the same.
            If rthai.Checked = True Then
                frmReportViewerMain.Report_Name = "rptAudit_Log_Th"
            Else
                frmReportViewerMain.Report_Name = "rptAudit_Log_Eng"
            End If

            ' These display parameters use dd/MM/yyyy, while the filter above uses yyyy/MM/dd.
            frmReportViewerMain.ParameterRPT_1 = (dtpStartDate.Value.ToString("dd/MM/yyyy"))
            frmReportViewerMain.ParameterRPT_2 = dtpEndDate.Value.ToString("dd/MM/yyyy")
            frmReportViewerMain.Document_Index = sWhere
            frmReportViewerMain.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly here.
            frmReportViewerMain.Dispose()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Information(ex.Message)
        End Try

    End Sub


    Private Sub chkUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUser.CheckedChanged
        cboUser.Enabled = chkUser.Checked
    End Sub
End Class
