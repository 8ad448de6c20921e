''' <summary>
''' On load it selects the first month option, which copies that item into txtMonthSelected; each
''' later selection is copied the same way.
''' </summary>
Public Class ucTimeInterval


    Private Sub ucTimeInterval_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cboMonthNoMove.SelectedIndex = 0
    End Sub

#Region "Raises Event"

    Private Sub cboMonthNoMove_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonthNoMove.SelectedIndexChanged
        txtMonthSelected.Text = cboMonthNoMove.SelectedItem
    End Sub

#End Region

End Class
