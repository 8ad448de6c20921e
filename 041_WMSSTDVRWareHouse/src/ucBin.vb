' Draws one warehouse bin as a transparent PowerPacks rectangle whose stretched background picture
' shows the bin's state. The state comes from an action code and a fill quantity, both held as
' strings and parsed on every redraw. The constructor, RefreshImage and the mouse-enter handler
' share the same mapping from action code and quantity to a picture. Hovering swaps in the
' rollover variant, and leaving restores the default through RefreshImage.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucBin
    Inherits RectangleShape

#Region "Properties"
    ''' <summary>
    ''' Stored only; none of the picture choices read this flag.
    ''' </summary>
    Private _IsEmpty As Boolean
    Private _Location_Index As String = ""
    Private _Location_Alias As String = ""
    Private _Row As String = ""
    Private _Depth As String = ""
    Private _Level As String = ""
    ''' <summary>
    ''' Parsed with CDbl on every redraw, so a non-numeric value makes the redraw throw.
    ''' </summary>
    Private _Current_Qty As String = "0"
    ''' <summary>
    ''' Parsed with CInt: 0 is shutdown, 1 is chosen by quantity, 2 is reserved and 3 is blocked.
    ''' Any other number leaves the current picture unchanged.
    ''' </summary>
    Private _Action_Id As String = "0"
    Private _Split As Integer = 0
#End Region

#Region "Properties Governor"
    ''' <summary>
    ''' Setting the flag redraws the picture, even though the flag has no effect on which picture is
    ''' chosen.
    ''' </summary>
    Public Property IsEmpty() As Boolean
        Get
            Return _IsEmpty
        End Get
        Set(ByVal value As Boolean)
            _IsEmpty = value
            Call RefreshImage()
        End Set
    End Property

    Public Property Action_Id() As String
        Get
            Return _Action_Id
        End Get
        Set(ByVal value As String)
            _Action_Id = value
            Call RefreshImage()
        End Set
    End Property

    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As String)
            _Location_Index = value
        End Set
    End Property

    Public Property Row() As String
        Get
            Return _Row
        End Get
        Set(ByVal value As String)
            _Row = value
        End Set
    End Property

    Public Property Depth() As String
        Get
            Return _Depth
        End Get
        Set(ByVal value As String)
            _Depth = value
        End Set
    End Property

    Public Property Level() As String
        Get
            Return _Level
        End Get
        Set(ByVal value As String)
            _Level = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike Action_Id, setting the quantity does not redraw. The picture keeps its old band until
    ''' Action_Id or IsEmpty is set or the mouse leaves the shape.
    ''' </summary>
    Public Property Current_Qty() As String
        Get
            Return _Current_Qty
        End Get
        Set(ByVal value As String)
            _Current_Qty = value
        End Set
    End Property


    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal value As String)
            _Location_Alias = value
        End Set
    End Property


#End Region

#Region "Constructor"


    ''' <summary>
    ''' Builds the shape from the action code and quantity, picks its first picture, and wires hover
    ''' handlers only for occupied bins.
    ''' </summary>
    Public Sub New(ByVal Act As String, ByVal CurrentQty As String)

        Try

            Me.BackColor = Color.Transparent

            ' The Action_Id setter runs RefreshImage while Current_Qty still holds its initial
            ' "0". For action 1 this loads the empty picture briefly, and the selection below
            ' replaces it.
            Action_Id = Act
            Current_Qty = CurrentQty

            ' Written to the field directly, so no extra redraw runs here.
            _IsEmpty = True


            Select Case CInt(Action_Id)
                Case 0

                    Me.BackgroundImage = My.Resources.shutdown

                Case 1
                    ' Quantity bands, for example "60" falls in 51 To 75 and gets the 75 picture,
                    ' while "80" gets the 100 picture.
                    Select Case CDbl(Current_Qty)
                        Case Is >= 76
                            Me.BackgroundImage = My.Resources._100_default
                            AddHandler MouseEnter, AddressOf Bin_MouseEnter
                            AddHandler MouseLeave, AddressOf Bin_MouseLeave
                        Case 51 To 75
                            Me.BackgroundImage = My.Resources._75_default
                            AddHandler MouseEnter, AddressOf Bin_MouseEnter
                            AddHandler MouseLeave, AddressOf Bin_MouseLeave
                        Case 26 To 50
                            Me.BackgroundImage = My.Resources._50_default
                            AddHandler MouseEnter, AddressOf Bin_MouseEnter
                            AddHandler MouseLeave, AddressOf Bin_MouseLeave
                        ' This case catches every positive quantity the bands above missed. For
                        ' example, 10 or 75.5 both get the 25 picture.
                        Case Is > 0, 25
                            Me.BackgroundImage = My.Resources._25_default
                            AddHandler MouseEnter, AddressOf Bin_MouseEnter
                            AddHandler MouseLeave, AddressOf Bin_MouseLeave
                        ' A zero quantity shows empty and gets no hover handlers. A negative
                        ' quantity matches no case and keeps whatever picture is already set.
                        Case 0
                            Me.BackgroundImage = My.Resources.empty
                    End Select

                Case 2
                    Me.BackgroundImage = My.Resources.reserved

                Case 3
                    Me.BackgroundImage = My.Resources.blocked

            End Select


            Me.BackgroundImageLayout = ImageLayout.Stretch

            Me.BackStyle = PowerPacks.BackStyle.Transparent

            ' Fixed 41 by 55 footprint, with the picture stretched to fit it.
            Me.Size = New Size(41, 55)

            Me.BorderColor = Color.Transparent
            Me.SelectionColor = Color.Transparent


        Catch ex As Exception

            Throw ex

        End Try

    End Sub
#End Region

#Region "Methods"

    ''' <summary>
    ''' Shows the rollover variant for the current band. It is attached only when action 1 has a
    ''' positive quantity, so those are the cases it normally serves.
    ''' </summary>
    Private Sub Bin_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim oldImage As System.Drawing.Image = Me.BackgroundImage

            Select Case CInt(Action_Id)
                Case 0

                    Me.BackgroundImage = My.Resources.shutdown

                Case 1
                    Select Case CDbl(Current_Qty)
                        Case Is >= 76
                            Me.BackgroundImage = My.Resources._100_roll

                        Case 51 To 75
                            Me.BackgroundImage = My.Resources._75_roll

                        Case 26 To 50
                            Me.BackgroundImage = My.Resources._50_roll

                        Case Is > 0, 25
                            Me.BackgroundImage = My.Resources._25_roll

                        Case 0
                            Me.BackgroundImage = My.Resources.empty
                    End Select

                Case 2
                    Me.BackgroundImage = My.Resources.reserved

                Case 3
                    Me.BackgroundImage = My.Resources.blocked

            End Select
            ' Each My.Resources access loads a fresh image, so the replaced picture is disposed to
            ' release it. It is skipped when nothing was replaced.
            If oldImage IsNot Nothing AndAlso oldImage IsNot Me.BackgroundImage Then oldImage.Dispose()

        Catch ex As Exception

            Throw ex

        End Try


    End Sub

    ''' <summary>
    ''' Leaving restores the default picture for the current state, which also picks up any quantity
    ''' change made since the last redraw.
    ''' </summary>
    Private Sub Bin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Call RefreshImage()
    End Sub

    ''' <summary>
    ''' Re-derives the default picture from Action_Id and Current_Qty using the same bands as the
    ''' constructor, without the rollover variants.
    ''' </summary>
    Private Sub RefreshImage()
        Try
            Dim oldImage As System.Drawing.Image = Me.BackgroundImage

            Select Case CInt(Action_Id)
                Case 0

                    Me.BackgroundImage = My.Resources.shutdown

                Case 1
                    Select Case CDbl(Current_Qty)
                        Case Is >= 76
                            Me.BackgroundImage = My.Resources._100_default

                        Case 51 To 75
                            Me.BackgroundImage = My.Resources._75_default

                        Case 26 To 50
                            Me.BackgroundImage = My.Resources._50_default

                        Case Is > 0, 25
                            Me.BackgroundImage = My.Resources._25_default

                        Case 0
                            Me.BackgroundImage = My.Resources.empty
                    End Select

                Case 2
                    Me.BackgroundImage = My.Resources.reserved

                Case 3
                    Me.BackgroundImage = My.Resources.blocked

            End Select
            ' The disposal runs for the same reason as on hover: the previous picture is freed
            ' only when a different image object replaced it.
            If oldImage IsNot Nothing AndAlso oldImage IsNot Me.BackgroundImage Then oldImage.Dispose()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub InitializeComponent()
        '
        'ucBin
        '
        Me.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right

    End Sub
#End Region


End Class
