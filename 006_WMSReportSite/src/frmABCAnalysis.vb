' Lets the user pick a date range, an optional customer and a report language, then opens the ABC
' analysis report in a modal viewer. On load the form's captions are switched through W_Language
' and the customer combo is filled from an ms_Customer search. The OK handler chooses the Thai or
' English report, passes both dates, the customer index and a display name to the viewer, and
' hands it the query text from Get_strSQL.
Imports WMS_SM_Formula
Imports WMS_SM_Formula.W_Language
Imports GarteMex
Public Class frmABCAnalysis

    Private Sub frmABCReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The English setting is applied to this form's controls before the customer list is
        ' loaded, and the language object is dropped at once.
        Dim oLanguage As New W_Language(W_Language.enmLanguage.En)
        oLanguage.SwitchLanguage(Me)
        oLanguage = Nothing

        LoadCustomers()
        ' Starts disabled to match the unticked customer box; CheckedChanged keeps the two in step
        ' afterwards.
        cboCustomer.Enabled = False
    End Sub
    Private Sub LoadCustomers()
        Dim oCustomer As New ms_Customer(ms_Customer.enuOperation_Type.Search_Data)
        Dim ds As New DataTable
        Try
            ' Both search arguments are empty strings, and the rows are read back from the
            ' object's DataTable; any failure is shown as a message and leaves the combo as it
            ' was.
            oCustomer.SearchData_Click("", "")
            ds = oCustomer.DataTable

            ' With no rows the combo stays unbound, so SelectedValue is Nothing and CStr passes an
            ' empty string as the customer parameter.
            If ds.Rows.Count > 0 Then
                ' Display and value columns are set before DataSource, so SelectedValue yields
                ' Customer_Index as soon as binding takes effect.
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
                cboCustomer.DataSource = ds

            Else
                cboCustomer.Refresh()
            End If

        Catch ex As Exception
            W_MSG_Information(ex.Message)
        Finally
            ds = Nothing
            oCustomer = Nothing
        End Try
    End Sub
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        ' Disabling keeps the last selection, but btnOK_Click ignores it while the box is
        ' unticked.
        cboCustomer.Enabled = chkCustomer.Checked

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim frm As frmReportViewerMain

        Try
            frm = New frmReportViewerMain
            ' The two branches differ only in the report name and the all-customers caption.
            If rthai.Checked Then
                frm.Report_Name = "rptABCAnalysis"
                ' The procedure reads these as dd/MM/yyyy Gregorian dates, whatever the culture.
                frm.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                frm.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                ' This is overwritten with an empty string below when the box is unticked, so only
                ' a ticked box sends a customer index.
                frm.ParameterRPT_3 = CStr(cboCustomer.SelectedValue)
                If chkCustomer.Checked = True Then
                    frm.ParameterCusName = cboCustomer.Text
                Else
                    frm.ParameterCusName = "แสดงทุกรายการ"
                    frm.ParameterRPT_3 = ""

                End If
            Else
                frm.Report_Name = "rptABCAnalysis_Eng"
                frm.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                frm.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                frm.ParameterRPT_3 = CStr(cboCustomer.SelectedValue)
                If chkCustomer.Checked = True Then
                    frm.ParameterCusName = cboCustomer.Text
                Else
                    frm.ParameterCusName = "All Customers"
                    frm.ParameterRPT_3 = ""

                End If
            End If
            ' Document_Index carries the SQL text for the viewer. It reads temp_ABC_Value_Report
            ' in Seq order, with no date, customer or price filter in the query itself.
            frm.Document_Index = Get_strSQL()
            ' ShowDialog blocks until the viewer closes, so Dispose runs only after the user has
            ' finished with the report.
            frm.ShowDialog()
            frm.Dispose()

        Catch ex As Exception
            W_MSG_Information(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns a fixed query; the Catch rethrows, so any failure reaches the message handler in
    ''' btnOK_Click.
    ''' </summary>
    Private Function Get_strSQL() As String

        Dim strSQL As String = ""
        Dim strCondition As String = ""
        Try

            strSQL = "  SELECT * "
            strSQL &= " FROM temp_ABC_Value_Report  "
            strSQL &= " Order By Seq"
            Get_strSQL = strSQL
        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
