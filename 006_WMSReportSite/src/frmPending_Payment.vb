Public Class frmPending_Payment

    ''' <summary>
    ''' ShowDialog blocks until the viewer closes, then this form closes; on an error it stays open.
    ''' </summary>
    Private Sub frmPending_Payment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Dim frmReportViewerMain As New frmReportViewerMain

            frmReportViewerMain.Report_Name = "rptPending_Payment"
            frmReportViewerMain.Document_Index = Set_strSQL()
            frmReportViewerMain.ShowDialog()
            ' Closed once Show has returned: a form closed inside its own Load is disposed under the caller's Show.
            BeginInvoke(New MethodInvoker(AddressOf Close))
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' strCondition is never filled, so the query returns the whole view unfiltered and unsorted.
    ''' </summary>
    Function Set_strSQL() As String

        Dim strSQL As String = "", strCondition As String = ""
        Dim STRStartDate As String = "", STREndDate As String = "", STRSortBy As String = "", STRSortOrder As String = "", strSelect As String = "", strCustomer As String = "", strDocType As String = ""

        '/// เงื่อนไข SQL และ Parameters
        strSQL = "SELECT * FROM VIEW_RPT_Pending_Payment "

        strSQL &= strCondition
        Return strSQL
    End Function

End Class
