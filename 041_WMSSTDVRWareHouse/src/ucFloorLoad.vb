''' <summary>
''' A user control shows one warehouse floor-load tile, with its picture chosen at construction. It
''' carries caller-set SKU, lot and location-index strings. It turns dark orange while it holds
''' focus and whitesmoke after losing it, and clicking any of its four labels moves focus to it.
''' </summary>
Public Class ucFloorLoad

    Private _SKU As String = ""
    Property SKU() As String
        Get
            Return _SKU
        End Get
        Set(ByVal value As String)
            _SKU = value
        End Set
    End Property

    Private _Lot As String = ""
    Property Lot() As String
        Get
            Return _Lot
        End Get
        Set(ByVal value As String)
            _Lot = value
        End Set
    End Property

    ''' <summary>
    ''' Like SKU and Lot, this starts as an empty string, so reading it before it is set gives ""
    ''' rather than Nothing.
    ''' </summary>
    Private _Location_Index As String = ""
    Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As String)
            _Location_Index = value
        End Set
    End Property

    ''' <summary>
    ''' TypePic 0 to 4 selects RACKTYPE1 to RACKTYPE5, so 2 gives RACKTYPE3; any other value keeps
    ''' the designer's background.
    ''' </summary>
    Sub New(ByVal TypePic As Integer)
        ' This call is required by the Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If TypePic = 0 Then
            Me.rtsPic.BackgroundImage = My.Resources.Resources.RACKTYPE1
        ElseIf TypePic = 1 Then
            Me.rtsPic.BackgroundImage = My.Resources.Resources.RACKTYPE2
        ElseIf TypePic = 2 Then
            Me.rtsPic.BackgroundImage = My.Resources.Resources.RACKTYPE3
        ElseIf TypePic = 3 Then
            Me.rtsPic.BackgroundImage = My.Resources.Resources.RACKTYPE4
        ElseIf TypePic = 4 Then
            Me.rtsPic.BackgroundImage = My.Resources.Resources.RACKTYPE5
        End If
    End Sub

    Private Sub ucFloorLoad_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Enter
        Me.BackColor = Color.DarkOrange
    End Sub

    Private Sub ucFloorLoad_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        Me.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Labels take clicks without focusing the control, so calling Focus here raises Enter and
    ''' applies the highlight.
    ''' </summary>
    Private Sub lblSKUID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSKUID.Click, lblSKU.Click, lblPTYPE.Click, lbLOT.Click
        Me.Focus()
    End Sub
End Class

Public Class ucLocationArea


End Class
