''' <summary>
''' User control with no logic of its own; its Load handler is empty.
''' </summary>
Public Class ucShowReportbyDate

    Private Sub ucShowReportbyDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
