''' <summary>
''' Holds a caption label and a location text box. Load does nothing.
''' </summary>
Public Class ucLocation

    Private Sub ucLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
