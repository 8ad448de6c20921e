''' <summary>
''' User control that keeps two parameter names, one for a stored procedure and one for a report,
''' both starting as empty strings. On load it moves the sort combo box to its first entry, but only
''' if an entry is already selected.
''' </summary>
Public Class ucSort
    Private _StoreProc_Parameter_Name As String = ""
    Private _Report_Parameter_Name As String = ""
    Public Property StoreProc_Parameter_Name() As String
        Get
            Return _StoreProc_Parameter_Name
        End Get
        Set(ByVal value As String)
            _StoreProc_Parameter_Name = value
        End Set
    End Property


    Public Property Report_Parameter_Name() As String
        Get
            Return _Report_Parameter_Name
        End Get
        Set(ByVal value As String)
            _Report_Parameter_Name = value
        End Set
    End Property

    Private Sub gbSortBy_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbSortBy.Enter

    End Sub

    Private Sub ucSort_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' SelectedIndex is -1 when nothing is selected, including when the list is empty, so the
        ' reset to index 0 is skipped rather than failing on an empty list.
        If cbSortBy.SelectedIndex <= -1 Then
            Exit Sub
        End If
        cbSortBy.SelectedIndex = 0
    End Sub

   
    Private Sub cbSortBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSortBy.SelectedIndexChanged
       
    End Sub


    Private Sub chkSortOrder_CheckedChanged(sender As Object, e As EventArgs) Handles chkSortOrder.CheckedChanged

    End Sub

End Class
