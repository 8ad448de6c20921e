''' <summary>
''' User control that pairs a zone checkbox with a combo box: Set_Zone fills the combo with zones
''' from a search, showing each Description and yielding its Zone_Index, and the checkbox turns the
''' combo on or off.
''' </summary>
Public Class ucZone
    Private Sub ucZone_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
#Region "Comboxbox"
    Public Sub Set_Zone()
        Dim dt_zone As New WMS_STD_Master_Datalayer.ms_Zone(WMS_STD_Master_Datalayer.ms_Zone.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ' Unbinding first is needed because WinForms refuses Items.Clear on a data-bound
            ' combo.
            Me.cbZone.DataSource = Nothing
            Me.cbZone.Items.Clear()
            dt_zone.SearchData_Click("", "")
            dt = dt_zone.DataTable
            ' With no rows the combo stays unbound and empty.
            If dt.Rows.Count > 0 Then
                Me.cbZone.DataSource = dt
                Me.cbZone.DisplayMember = "Description"
                Me.cbZone.ValueMember = "Zone_Index"
            Else
                Me.cbZone.Refresh()

            End If
        Catch ex As Exception
            ' Failures are only shown, so the combo may be left cleared.
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            dt_zone = Nothing
        End Try
    End Sub
#End Region
    Private Sub chkZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone.CheckedChanged
        If Me.chkZone.Checked = True Then
            Me.chkZone.Enabled = True
            Me.cbZone.Enabled = True
        Else
            Me.chkZone.Checked = False
            Me.cbZone.Enabled = False
        End If
    End Sub
End Class
