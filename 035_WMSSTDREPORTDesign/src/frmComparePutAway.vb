' Collects an optional order-date range and opens the rptComparePutAway report in a modal viewer,
' passing the range as an extra condition. Errors from either button are shown through W_Language.
Imports WMS_STD_Master
Public Class frmComparePutAway
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Try
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim frm As New frmReportViewerMain_Graph
            frm.Report_Name = "rptComparePutAway"
            frm.Document_Index = ""

            Dim currentThread As System.Threading.Thread = System.Threading.Thread.CurrentThread
            ' This is set before ToShortDateString runs so both dates are written in en-US
            ' month/day/year form, and the change stays on this thread after the dialog closes.
            currentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US") 'ใช้สำหรับ Format วันที่ ถ้าไม่มีการกำหนด ให้เป็น Culture:en-US

            If Me.chkDate.Checked = True Then
                frm.ConditionQuery = " AND O.Order_Date BETWEEN '" & Me.dateStart.Value.ToShortDateString & "' AND '" & Me.dateEnd.Value.ToShortDateString & "'"
            Else
                frm.ConditionQuery = String.Empty
            End If
            frm.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
