''' <summary>
''' User control whose code-behind only declares an empty load handler.
''' </summary>
Public Class ucStartDate

    Private Sub ucStartDate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
