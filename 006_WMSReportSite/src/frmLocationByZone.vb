''' <summary>
''' Opens the space-utilisation-by-zone report, optionally filtered to one zone. On load, Set_Zone
''' fills the zone combo from the master data layer and the combo stays disabled until chkZone is
''' ticked. OK builds a SELECT with Set_strSQL and hands it to frmReportViewerMain as
''' Document_Index, with status 1 when rdbWeight is checked and 2 otherwise. The same SQL is used in
''' both cases; only status differs.
''' </summary>
Public Class frmLocationByZone

    Private Sub frmLocationByZone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Set_Zone()
        cbZone.Enabled = False
    End Sub

    Sub Set_Zone()
        Dim objZone As New WMS_STD_Master_Datalayer.ms_Zone(WMS_STD_Master_Datalayer.ms_Zone.enuOperation_Type.ByRef_Data)
        Dim dt As New DataTable()
        Try
            cbZone.Items.Clear()
            ' Runs the search with empty arguments, then binds whatever rows objZone.DataTable
            ' holds.
            Call objZone.SearchData_Click("", "")
            dt = objZone.DataTable
            ' With no rows the combo stays unbound, so SelectedValue is Nothing and Set_strSQL
            ' filters on Zone_Index = ''.
            If dt.Rows.Count > 0 Then
                cbZone.DataSource = dt
                cbZone.DisplayMember = "Description"
                cbZone.ValueMember = "Zone_Index"
            Else
                cbZone.Refresh()
            End If
        Catch ex As Exception
            ' A load failure only shows a message, and the form still opens with an empty combo.
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objZone = Nothing
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If rdbWeight.Checked = True Then
            Dim rpt As New frmReportViewerMain
            rpt.Icon = Me.Icon
            rpt.Report_Name = "rptLocation_Zone"
            rpt.status = 1
            rpt.Document_Index = Set_strSQL()
            rpt.ShowDialog()
            rpt.Dispose()
        Else
            Dim rpt As New frmReportViewerMain
            rpt.Icon = Me.Icon
            rpt.Report_Name = "rptLocation_Zone"
            rpt.status = 2
            rpt.Document_Index = Set_strSQL()
            rpt.ShowDialog()
            rpt.Dispose()
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub chkZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone.CheckedChanged
        ' The zone filter applies only while chkZone is ticked; the combo is enabled just to
        ' match.
        If chkZone.Checked = True Then
            cbZone.Enabled = True
        Else
            cbZone.Enabled = False
        End If
    End Sub

    Function Set_strSQL() As String
        Dim strWhere As String = ""
        Dim strAll As String = ""
        Dim strCondition As String = ""

        strWhere = "SELECT * FROM VIEW_RPT_SpaceUtilize_GroupByZone "

        If chkZone.Checked = True Then
            Dim Zone As String = Convert.ToString(cbZone.SelectedValue)
            ' Quotes are doubled so the value stays one SQL literal, e.g. ab'c becomes 'ab''c'.
            strCondition = " Zone_Index = '" & Replace(Zone, "'", "''") & "' "
        End If

        If strCondition <> "" Then strAll = strAll & " Where " & strCondition
        ' With zone 5 selected the result is "SELECT * FROM VIEW_RPT_SpaceUtilize_GroupByZone
        ' Where  Zone_Index = '5'  ORDER BY Zone_Index ASC"; unchecked, the WHERE part is omitted.
        strWhere = strWhere & strAll & " ORDER BY Zone_Index ASC"
        Return strWhere
    End Function

End Class
