''' <summary>
''' Builds a SQL query over VIEW_mounth_Report for one month and year, optionally narrowed by a text
''' filter, and hands it to a report viewer through Document_Index. Each checked report option opens
''' its own modal viewer, one after another.
''' </summary>
Public Class frm_Mounth_Sku

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Single quotes in the year and filter text are doubled so they stay inside the SQL literals.
    ''' The filter uses LIKE, so any wildcards the user types take effect.
    ''' </summary>
    Function Set_strSQL(ByVal Mount_index As Integer) As String
        Dim strsql, strwh As String
        strsql = ""
        strwh = ""

        strsql = "  select * "
        strwh = "  from VIEW_mounth_Report "

        strwh = strwh & "  where  selectMonth = '" & Mount_index & "' and SelectYear ='" & txtyear.Text.Replace("'", "''") & "'"

        ' Index 0 filters by Sku_Id and index 1 by skudes. Any other index, such as -1 when
        ' nothing is chosen, adds no filter.
        Select Case cboOther1.SelectedIndex
            Case 0
                strwh = strwh + " And Sku_Id like '" + txtOther1.Text.Trim.Replace("'", "''") + "' "
            Case 1
                strwh = strwh + " And skudes like '" + txtOther1.Text.Trim.Replace("'", "''") + "' "
        End Select
        strsql = strsql + strwh
        Return strsql

    End Function

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim frmR As frmReportViewerMain
        Dim fr As frmReportViewerMain
        Dim f As frmReportViewerMain
        Dim Mount_index As Integer
        ' SelectedIndex is zero-based, so the third item gives month 3, and no selection gives 0.
        Mount_index = cCheck.SelectedIndex + 1

        If rQty.Checked = True Then
            frmR = New frmReportViewerMain()
            frmR.Report_Name = "rptMounth_Sku"
            frmR.Document_Index = Set_strSQL(Mount_index)
            frmR.ShowDialog()
        End If

        If rWeight.Checked = True Then
            fr = New frmReportViewerMain()
            fr.Report_Name = "rptMounth_Sku_Weight"
            fr.Document_Index = Set_strSQL(Mount_index)
            fr.ShowDialog()
        End If

        If rVol.Checked = True Then
            f = New frmReportViewerMain()
            f.Report_Name = "rptMounth_Sku_Vol"
            f.Document_Index = Set_strSQL(Mount_index)
            f.ShowDialog()

        End If
    End Sub

    Private Sub frm_Mounth_Sku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
