' Draws one warehouse bin as a PowerPacks rectangle shape whose look comes from a stretched
' background picture taken from project resources. The size and picture follow from three values
' read together: the rack type, the Action_Id status code and, for status 1, the current quantity
' rounded to two decimals and sorted into bands (empty, up to 25, 50, 75, above). The constructors
' store these values and pick the first picture. Only the full constructor hooks mouse enter and
' leave, and only for rack bins in status 1 with a non-zero quantity. Setting a property later
' repaints nothing; only the mouse handlers recompute the picture. The same selection switch
' appears in four places, so a change to a threshold or image has to be made in each.
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucBin2D
    Inherits RectangleShape

    ''' <summary>
    ''' Chooses the drawing family. The two rack kinds are 30 by 48 and vary their picture with
    ''' status and quantity, while the two blue kinds are 4 by 48 strips with one fixed picture
    ''' each. A value outside these four, for example one cast from an integer, matches no case, so
    ''' size and picture are left untouched.
    ''' </summary>
    Public Enum RType
        Type_2D_NoRack = 0
        Type_2D_WithRack = 1
        Type_2D_blue = 2
        Type_2D_blue_top = 3
    End Enum
    ''' <summary>
    ''' Stored as given. Changing it after construction doesn't redraw; the new type is only used
    ''' the next time RefreshImage or the enter handler runs.
    ''' </summary>
    Private _RackType As RType
    Public Property RackType() As RType
        Get
            Return _RackType
        End Get
        Set(ByVal Value As RType)
            _RackType = Value
        End Set
    End Property
    ''' <summary>
    ''' Status code read by every picture switch: 0 shutdown, 1 free, 2 reserved, 3 blocked,
    ''' following the case comments. Any other number matches no case, so no picture is assigned.
    ''' Only status 1 consults Current_Qty.
    ''' </summary>
    Private _Action_Id As Integer = 0
    Public Property Action_Id() As Integer
        Get
            Return _Action_Id
        End Get
        Set(ByVal Value As Integer)
            _Action_Id = Value
        End Set
    End Property
    ''' <summary>
    ''' Location_Index, Row, Depth and Level are stored only for callers; nothing in this class
    ''' reads them when drawing.
    ''' </summary>
    Private _Location_Index As String = ""
    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal Value As String)
            _Location_Index = Value
        End Set
    End Property
    Private _Row As String = ""
    Public Property Row() As String
        Get
            Return _Row
        End Get
        Set(ByVal Value As String)
            _Row = Value
        End Set
    End Property
    Private _Depth As String = ""
    Public Property Depth() As String
        Get
            Return _Depth
        End Get
        Set(ByVal Value As String)
            _Depth = Value
        End Set
    End Property
    Private _Level As String = ""
    Public Property Level() As String
        Get
            Return _Level
        End Get
        Set(ByVal Value As String)
            _Level = Value
        End Set
    End Property
    ''' <summary>
    ''' Only matters when Action_Id is 1, where it is rounded to two decimals and compared against
    ''' 0, 25, 50 and 75.
    ''' </summary>
    Private _Current_Qty As Double = 0
    Public Property Current_Qty() As Double
        Get
            Return _Current_Qty
        End Get
        Set(ByVal Value As Double)
            _Current_Qty = Value
        End Set
    End Property
    ''' <summary>
    ''' Neither constructor sets Location_Alias or RackName, so they stay empty until a caller
    ''' assigns them.
    ''' </summary>
    Private _Location_Alias As String = ""
    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal Value As String)
            _Location_Alias = Value
        End Set
    End Property

    Private _RackName As String = ""
    Public Property RackName As String
        Get
            Return _RackName
        End Get
        Set(value As String)
            _RackName = value
        End Set
    End Property

    ''' <summary>
    ''' Stores every value before the switch, because the picture choice reads RackType, Action_Id
    ''' and Current_Qty back from the fields. Also sets a transparent BackColor, which the short
    ''' constructor doesn't. Exceptions are passed back to the caller.
    ''' </summary>
    Sub New(ByVal Objtype As RType, ByVal obj_Action_Id As Integer, ByVal obj_Location_Index As String, ByVal obj_Row As String, ByVal obj_Depth As String, ByVal obj_Level As String, ByVal obj_Current_Qty As Double)
        MyBase.New()
        Me.RackType = Objtype

        Me.Action_Id = obj_Action_Id
        Me.Location_Index = obj_Location_Index
        Me.Row = obj_Row
        Me.Depth = obj_Depth
        Me.Level = obj_Level
        Me.Current_Qty = obj_Current_Qty

        Try
            Me.BackColor = Color.Transparent

            Select Case Me._RackType
                Case RType.Type_2D_blue
                    Me.Size = New System.Drawing.Size(4, 48)
                    Me.BackgroundImage = My.Resources._2d_blue
                Case RType.Type_2D_blue_top
                    Me.Size = New System.Drawing.Size(4, 48)
                    Me.BackgroundImage = My.Resources._2d_blue_top
                Case RType.Type_2D_WithRack
                    Me.Size = New System.Drawing.Size(30, 48)
                    ' For rack kinds, the status decides the picture. The size is already fixed at
                    ' 30 by 48 whatever the status.
                    Select Case Me.Action_Id
                        Case 0 'Shutdown 
                            Me.BackgroundImage = My.Resources._2d_shutdown
                        Case 1 'Free
                            ' FormatNumber returns text such as "25.00", and assigning it to a
                            ' Double converts it back, so the value is rounded to two places
                            ' before the band checks. Example: 25.004 becomes 25 and picks the 25
                            ' picture, while 25.006 becomes 25.01 and picks the 50 picture.
                            Dim curQty As Double = FormatNumber(Me.Current_Qty, 2)
                            ' Only a value that rounds to exactly zero gets the empty picture
                            ' here, and it gets no hover handlers. A negative value such as -3
                            ' passes the next check (-3 <= 25), takes the 25 picture and gets
                            ' handlers.
                            If curQty = 0 Then
                                Me.BackgroundImage = My.Resources._2d_empty
                            Else
                                If curQty <= 25 Then
                                    Me.BackgroundImage = My.Resources._2d_25
                                    ' Hover handlers are attached only in the non-zero free
                                    ' branches. Shutdown, reserved, blocked and empty bins, and
                                    ' every blue strip, never react to the mouse. Each
                                    ' construction runs exactly one branch, so each handler is
                                    ' added once per instance.
                                    AddHandler MouseEnter, New EventHandler(AddressOf Me.Bin_MouseEnter)
                                    AddHandler MouseLeave, New EventHandler(AddressOf Me.Bin_MouseLeave)
                                ElseIf curQty <= 50 Then
                                    Me.BackgroundImage = My.Resources._2d_50
                                    AddHandler MouseEnter, New EventHandler(AddressOf Me.Bin_MouseEnter)
                                    AddHandler MouseLeave, New EventHandler(AddressOf Me.Bin_MouseLeave)
                                ElseIf curQty <= 75 Then
                                    Me.BackgroundImage = My.Resources._2d_75
                                    AddHandler MouseEnter, New EventHandler(AddressOf Me.Bin_MouseEnter)
                                    AddHandler MouseLeave, New EventHandler(AddressOf Me.Bin_MouseLeave)
                                Else
                                    Me.BackgroundImage = My.Resources._2d_100
                                    AddHandler MouseEnter, New EventHandler(AddressOf Me.Bin_MouseEnter)
                                    AddHandler MouseLeave, New EventHandler(AddressOf Me.Bin_MouseLeave)
                                End If
                            End If
                        Case 2 'Reserved
                            Me.BackgroundImage = My.Resources._2d_resv
                        Case 3 'Blocked
                            Me.BackgroundImage = My.Resources._2d_blocked
                    End Select
                ' Uses the same quantity pictures as WithRack but its own shutdown, reserved and
                ' blocked pictures.
                Case RType.Type_2D_NoRack
                    Me.Size = New System.Drawing.Size(30, 48)
                    Select Case Me.Action_Id
                        Case 0 'Shutdown 
                            Me.BackgroundImage = My.Resources._2dbt_shutdown
                        Case 1 'Free
                            Dim curQty As Double = FormatNumber(Me.Current_Qty, 2)
                            If curQty = 0 Then
                                Me.BackgroundImage = My.Resources._2d_empty
                            Else
                                If curQty <= 25 Then
                                    Me.BackgroundImage = My.Resources._2d_25
                                    AddHandler MouseEnter, New EventHandler(AddressOf Me.Bin_MouseEnter)
                                    AddHandler MouseLeave, New EventHandler(AddressOf Me.Bin_MouseLeave)
                                ElseIf curQty <= 50 Then
                                    Me.BackgroundImage = My.Resources._2d_50
                                    AddHandler MouseEnter, New EventHandler(AddressOf Me.Bin_MouseEnter)
                                    AddHandler MouseLeave, New EventHandler(AddressOf Me.Bin_MouseLeave)
                                ElseIf curQty <= 75 Then
                                    Me.BackgroundImage = My.Resources._2d_75
                                    AddHandler MouseEnter, New EventHandler(AddressOf Me.Bin_MouseEnter)
                                    AddHandler MouseLeave, New EventHandler(AddressOf Me.Bin_MouseLeave)
                                Else
                                    Me.BackgroundImage = My.Resources._2d_100
                                    AddHandler MouseEnter, New EventHandler(AddressOf Me.Bin_MouseEnter)
                                    AddHandler MouseLeave, New EventHandler(AddressOf Me.Bin_MouseLeave)
                                End If
                            End If
                        Case 2 'Reserved
                            Me.BackgroundImage = My.Resources._2dbt_resv
                        Case 3 'Blocked
                            Me.BackgroundImage = My.Resources._2dbt_blocked
                    End Select
            End Select
            ' Stretch fits the picture to the 30 by 48 or 4 by 48 bounds. The transparent back
            ' style, border and selection color leave the picture as the only visible part.
            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.BackStyle = BackStyle.Transparent
            Me.BorderColor = Color.Transparent
            Me.SelectionColor = Color.Transparent
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets only the type and depth, leaving Action_Id and Current_Qty at 0. Both rack kinds
    ''' therefore get their shutdown picture, and the status-1 quantity branches below are not taken
    ''' from here. BackColor keeps its inherited value and no mouse handlers are attached, so these
    ''' shapes never repaint on hover.
    ''' </summary>
    Sub New(ByVal Objtype As RType, ByVal obj_Depth As String)
        MyBase.New()
        Me.RackType = Objtype
        Me.Depth = obj_Depth
        Try
            Select Case Me._RackType
                Case RType.Type_2D_blue
                    Me.Size = New System.Drawing.Size(4, 48)
                    Me.BackgroundImage = My.Resources._2d_blue
                Case RType.Type_2D_blue_top
                    Me.Size = New System.Drawing.Size(4, 48)
                    Me.BackgroundImage = My.Resources._2d_blue_top
                Case RType.Type_2D_WithRack
                    Me.Size = New System.Drawing.Size(30, 48)
                    Select Case Me.Action_Id
                        Case 0 'Shutdown 
                            Me.BackgroundImage = My.Resources._2d_shutdown
                        Case 1 'Free
                            Dim curQty As Double = FormatNumber(Me.Current_Qty, 2)
                            ' From here on, and in both handlers, any value at or below zero
                            ' counts as empty, unlike the exact-zero test in the full constructor.
                            If curQty <= 0 Then
                                Me.BackgroundImage = My.Resources._2d_empty
                            ElseIf curQty <= 25 Then
                                Me.BackgroundImage = My.Resources._2d_25
                            ElseIf curQty <= 50 Then
                                Me.BackgroundImage = My.Resources._2d_50
                            ElseIf curQty <= 75 Then
                                Me.BackgroundImage = My.Resources._2d_75
                            Else
                                Me.BackgroundImage = My.Resources._2d_100
                            End If
                        Case 2 'Reserved
                            Me.BackgroundImage = My.Resources._2d_resv
                        Case 3 'Blocked
                            Me.BackgroundImage = My.Resources._2d_blocked
                    End Select
                Case RType.Type_2D_NoRack
                    Me.Size = New System.Drawing.Size(30, 48)
                    Select Case Me.Action_Id
                        Case 0 'Shutdown 
                            Me.BackgroundImage = My.Resources._2dbt_shutdown
                        Case 1 'Free
                            Dim curQty As Double = FormatNumber(Me.Current_Qty, 2)
                            If curQty <= 0 Then
                                Me.BackgroundImage = My.Resources._2d_empty
                            ElseIf curQty <= 25 Then
                                Me.BackgroundImage = My.Resources._2d_25
                            ElseIf curQty <= 50 Then
                                Me.BackgroundImage = My.Resources._2d_50
                            ElseIf curQty <= 75 Then
                                Me.BackgroundImage = My.Resources._2d_75
                            Else
                                Me.BackgroundImage = My.Resources._2d_100
                            End If
                        Case 2 'Reserved
                            Me.BackgroundImage = My.Resources._2dbt_resv
                        Case 3 'Blocked
                            Me.BackgroundImage = My.Resources._2dbt_blocked
                    End Select
            End Select

            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.BackStyle = BackStyle.Transparent
            Me.BorderColor = Color.Transparent
            Me.SelectionColor = Color.Transparent
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Picks the picture with the same rules as RefreshImage, except that the blue kinds keep their
    ''' current picture. For rack kinds, hovering reloads the same picture that leaving would give
    ''' rather than showing a different one.
    ''' </summary>
    Private Sub Bin_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' Kept so the replaced picture can be disposed once a different object is in place.
            Dim oldImage As System.Drawing.Image = Me.BackgroundImage
            Select Case Me._RackType
                ' The blue kinds only reset the size here and assign no picture, so the check at
                ' the end finds the same object and leaves it alone.
                Case RType.Type_2D_blue
                    Me.Size = New System.Drawing.Size(4, 48)
                Case RType.Type_2D_blue_top
                    Me.Size = New System.Drawing.Size(4, 48)
                Case RType.Type_2D_WithRack
                    Me.Size = New System.Drawing.Size(30, 48)
                    Select Case Me.Action_Id
                        Case 0 'Shutdown 
                            Me.BackgroundImage = My.Resources._2d_shutdown
                        Case 1 'Free
                            Dim curQty As Double = FormatNumber(Me.Current_Qty, 2)
                            If curQty <= 0 Then
                                Me.BackgroundImage = My.Resources._2d_empty
                            ElseIf curQty <= 25 Then
                                Me.BackgroundImage = My.Resources._2d_25
                            ElseIf curQty <= 50 Then
                                Me.BackgroundImage = My.Resources._2d_50
                            ElseIf curQty <= 75 Then
                                Me.BackgroundImage = My.Resources._2d_75
                            Else
                                Me.BackgroundImage = My.Resources._2d_100
                            End If
                        Case 2 'Reserved
                            Me.BackgroundImage = My.Resources._2d_resv
                        Case 3 'Blocked
                            Me.BackgroundImage = My.Resources._2d_blocked
                    End Select
                Case RType.Type_2D_NoRack
                    Me.Size = New System.Drawing.Size(30, 48)
                    Select Case Me.Action_Id
                        Case 0 'Shutdown 
                            Me.BackgroundImage = My.Resources._2dbt_shutdown
                        Case 1 'Free
                            Dim curQty As Double = FormatNumber(Me.Current_Qty, 2)
                            If curQty <= 0 Then
                                Me.BackgroundImage = My.Resources._2d_empty
                            ElseIf curQty <= 25 Then
                                Me.BackgroundImage = My.Resources._2d_25
                            ElseIf curQty <= 50 Then
                                Me.BackgroundImage = My.Resources._2d_50
                            ElseIf curQty <= 75 Then
                                Me.BackgroundImage = My.Resources._2d_75
                            Else
                                Me.BackgroundImage = My.Resources._2d_100
                            End If
                        Case 2 'Reserved
                            Me.BackgroundImage = My.Resources._2dbt_resv
                        Case 3 'Blocked
                            Me.BackgroundImage = My.Resources._2dbt_blocked
                    End Select
            End Select
            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.BackStyle = BackStyle.Transparent
            Me.BorderColor = Color.Transparent
            Me.SelectionColor = Color.Transparent
            ' Disposes the previous picture only when a different object replaced it; without the
            ' identity test, the picture still on screen would be disposed. When a resource read
            ' yields a new image object, the old one is released on every hover.
            If oldImage IsNot Nothing AndAlso oldImage IsNot Me.BackgroundImage Then oldImage.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Restores the picture through RefreshImage. That method reads the current RackType, Action_Id
    ''' and Current_Qty, so values changed after construction become visible once the pointer
    ''' leaves.
    ''' </summary>
    Private Sub Bin_MouseLeave(sender As Object, e As EventArgs)
        RefreshImage()
    End Sub

    ''' <summary>
    ''' Recomputes size and picture from the current fields using the same bands as the short
    ''' constructor, then disposes the replaced picture. It is private and reached only through the
    ''' leave handler, so it runs only on shapes that got hover handlers.
    ''' </summary>
    Private Sub RefreshImage()
        Try
            Dim oldImage As System.Drawing.Image = Me.BackgroundImage
            Select Case Me._RackType
                ' Unlike the enter handler, the blue kinds get their picture reassigned here, so
                ' their old picture object can be disposed below.
                Case RType.Type_2D_blue
                    Me.Size = New System.Drawing.Size(4, 48)
                    Me.BackgroundImage = My.Resources._2d_blue
                Case RType.Type_2D_blue_top
                    Me.Size = New System.Drawing.Size(4, 48)
                    Me.BackgroundImage = My.Resources._2d_blue_top
                Case RType.Type_2D_WithRack
                    Me.Size = New System.Drawing.Size(30, 48)
                    Select Case Me.Action_Id
                        Case 0 'Shutdown 
                            Me.BackgroundImage = My.Resources._2d_shutdown
                        Case 1 'Free
                            ' Example: a Current_Qty of 60.5 rounds to 60.50, fails the 0, 25 and
                            ' 50 checks, passes the 75 check and shows the 75 picture. A value of
                            ' 80 fails all four checks and shows the 100 picture.
                            Dim curQty As Double = FormatNumber(Me.Current_Qty, 2)
                            If curQty <= 0 Then
                                Me.BackgroundImage = My.Resources._2d_empty
                            ElseIf curQty <= 25 Then
                                Me.BackgroundImage = My.Resources._2d_25
                            ElseIf curQty <= 50 Then
                                Me.BackgroundImage = My.Resources._2d_50
                            ElseIf curQty <= 75 Then
                                Me.BackgroundImage = My.Resources._2d_75
                            Else
                                Me.BackgroundImage = My.Resources._2d_100
                            End If
                        Case 2 'Reserved
                            Me.BackgroundImage = My.Resources._2d_resv
                        Case 3 'Blocked
                            Me.BackgroundImage = My.Resources._2d_blocked
                    End Select
                ' Shares the quantity pictures with WithRack; only the shutdown, reserved and
                ' blocked pictures differ.
                Case RType.Type_2D_NoRack
                    Me.Size = New System.Drawing.Size(30, 48)
                    Select Case Me.Action_Id
                        Case 0 'Shutdown 
                            Me.BackgroundImage = My.Resources._2dbt_shutdown
                        Case 1 'Free
                            Dim curQty As Double = FormatNumber(Me.Current_Qty, 2)
                            If curQty <= 0 Then
                                Me.BackgroundImage = My.Resources._2d_empty
                            ElseIf curQty <= 25 Then
                                Me.BackgroundImage = My.Resources._2d_25
                            ElseIf curQty <= 50 Then
                                Me.BackgroundImage = My.Resources._2d_50
                            ElseIf curQty <= 75 Then
                                Me.BackgroundImage = My.Resources._2d_75
                            Else
                                Me.BackgroundImage = My.Resources._2d_100
                            End If
                        Case 2 'Reserved
                            Me.BackgroundImage = My.Resources._2dbt_resv
                        Case 3 'Blocked
                            Me.BackgroundImage = My.Resources._2dbt_blocked
                    End Select
            End Select
            ' Re-applied on every refresh so the shape keeps showing only its picture, even if a
            ' caller changed these settings in between.
            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.BackStyle = BackStyle.Transparent
            Me.BorderColor = Color.Transparent
            Me.SelectionColor = Color.Transparent
            ' Same disposal rule as the enter handler. An unmatched type or status leaves the
            ' picture unchanged, so nothing is disposed in that case.
            If oldImage IsNot Nothing AndAlso oldImage IsNot Me.BackgroundImage Then oldImage.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
