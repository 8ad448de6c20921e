''' <summary>
''' One circle of the layout settings screen: a PowerPacks OvalShape (Circle), with the layout names,
''' type and layer that are saved to ms_Layout.
''' </summary>
Public Class ucCircle
    Inherits ucShape

    Public WithEvents Circle As Microsoft.VisualBasic.PowerPacks.OvalShape

    Public Property ObjectCircleName As String = ""
    Public Property ObjectCircleType As String = ""
    Public Property ControlCircleType As String = "CIRCLE"

    Public Sub New()
        Me.New(New Microsoft.VisualBasic.PowerPacks.OvalShape)
    End Sub

    Private Sub New(ByVal pCircle As Microsoft.VisualBasic.PowerPacks.OvalShape)
        MyBase.New(pCircle, "Circle")
        Me.Circle = pCircle
    End Sub

End Class
