''' <summary>
''' A user control whose load event handler is empty.
''' </summary>
Public Class uc_ToStore_Location

    Private Sub uc_ToStore_Location_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
