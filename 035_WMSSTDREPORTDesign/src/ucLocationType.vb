''' <summary>
''' Fills a location type combo box from the ms_LocationType table, skipping rows whose Status_id is
''' -1 and sorting by description, and a check box enables or disables that combo. The load handler
''' does not call Set_ComboLocationType, so the combo stays empty until other code runs it. Query
''' errors are shown in a message box rather than thrown.
''' </summary>
Public Class ucLocationType

    Private Sub ucLocationType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Sub Set_ComboLocationType()
        Dim objData As New WMS_STD_Formula.SQLCommands
        Dim objTable As New DataTable
        Dim strSQL As String = ""

        strSQL = "SELECT LocationType_Index, Description "
        strSQL += "FROM  ms_LocationType "
        strSQL += "WHERE (Status_id <> -1) "
        strSQL += "ORDER BY Description ASC"

        Try

            ' Items can only be cleared while no data source is bound; once bound, assigning a new
            ' DataSource replaces the list instead.
            If cbLocationType.DataSource Is Nothing Then cbLocationType.Items.Clear()
            objData.SQLComand(strSQL)
            objTable = objData.DataTable

            If objTable.Rows.Count > 0 Then
                cbLocationType.DataSource = objTable
                cbLocationType.DisplayMember = "Description"
                cbLocationType.ValueMember = "LocationType_Index"
            Else
                ' With no rows, any earlier binding is left in place and only the control is
                ' redrawn.
                cbLocationType.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objTable = Nothing
            objData = Nothing
        End Try
    End Sub

    Private Sub chkLocationType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocationType.CheckedChanged

        If chkLocationType.Checked = True Then
            cbLocationType.Enabled = True
        Else
            cbLocationType.Enabled = False
            chkLocationType.Checked = False
        End If

    End Sub
End Class
