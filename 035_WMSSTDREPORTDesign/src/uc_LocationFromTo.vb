''' <summary>
''' Its only member is an empty Load handler, so loading this control runs no extra code.
''' </summary>
Public Class uc_LocationFromTo

    Private Sub uc_LocationFromTo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
