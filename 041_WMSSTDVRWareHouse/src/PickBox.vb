Imports System.Windows.Forms
Imports System.Drawing
Imports System.Collections.Generic

#Region " PickBox Class "
' Summary:
'     Keeps track of selected controls and provides the ability to resize
'     them at design time within Visual Studio.Net
Public Class PickBox

    ''' <summary>
    ''' Handle width and height in pixels. MoveHandles offsets by half of this (4) so each handle is
    ''' centred on an edge or corner.
    ''' </summary>
    Private Const BOX_SIZE As Integer = 8 'PickBox Handle Size
    Private BOX_COLOR As Color = Color.White  'Pick Box Handle Color

    'labels to create the pickbox
    Dim lbl(8) As Label

    ''' <summary>
    ''' Selection bounds captured when a handle is pressed. Every resize step is measured from
    ''' these, not from the current bounds, so moves do not compound.
    ''' </summary>
    Private startl As Integer
    Private startt As Integer
    Private startw As Integer
    Private starth As Integer

    ''' <summary>
    ''' Pointer position inside the pressed control, in that control's own coordinates, when a move
    ''' drag starts.
    ''' </summary>
    Private startx As Integer
    Private starty As Integer

    'mouse is down flag
    Private dragging As Boolean

    'cursors for the pickbox
    Private arrArrow() As Cursor = New Cursor() { _
    Cursors.SizeNWSE, _
    Cursors.SizeNS, _
    Cursors.SizeNESW, _
    Cursors.SizeWE, _
    Cursors.SizeNWSE, _
    Cursors.SizeNS, _
    Cursors.SizeNESW, _
    Cursors.SizeWE}

    ''' <summary>
    ''' Smallest width or height a handle drag leaves for the selection box.
    ''' </summary>
    Private Const MIN_SIZE As Integer = 4 'min size of a control

    'Track cursors
    Private SelectedControlCursors As Hashtable = New Hashtable()

    ''' <summary>
    ''' Index 0 supplies the parent used for placing handles, clamping moves and deleting, so all
    ''' selected controls are expected to share one parent.
    ''' </summary>
    Private _SelectedControls As New List(Of Control)

    ' Summary:
    '     A list of selected controls
    Public ReadOnly Property SelectedControls() As List(Of Control)
        Get
            ' Returns the internal list itself. Adding or removing through it skips the handler
            ' and cursor bookkeeping done by AddControl and RemoveControl.
            Return _SelectedControls
        End Get
    End Property

    ' Summary:
    '     Default Constructor
    ' Description:
    '     Initializes the the labels
    Public Sub New()

        'initialize each label
        Dim M As Integer
        ' Handle order is clockwise from top-left: 0 top-left, 1 top, 2 top-right, 3 right, 4
        ' bottom-right, 5 bottom, 6 bottom-left, 7 left.
        For M = 0 To 7 Step 1

            lbl(M) = New Label
            ' TabIndex carries the handle index. lbl_MouseMove switches on it to pick which edges
            ' move, so it must match the cursor and point arrays.
            lbl(M).TabIndex = M
            lbl(M).FlatStyle = FlatStyle.Flat
            lbl(M).BorderStyle = BorderStyle.FixedSingle
            lbl(M).BackColor = BOX_COLOR
            lbl(M).Cursor = arrArrow(M)

            ' Don't show Text on the labels 
            lbl(M).Text = ""

            lbl(M).BringToFront()

            lbl(M).Tag = "Around"

            ' Handles are wired once for the life of the PickBox and are reused for every
            ' selection.
            AddHandler lbl(M).MouseDown, AddressOf lbl_MouseDown
            AddHandler lbl(M).MouseMove, AddressOf lbl_MouseMove
            AddHandler lbl(M).MouseUp, AddressOf lbl_MouseUp

        Next M

    End Sub

    ' Summary:
    '     Sets up needed events for design time capability
    ' Parameters:
    '   ctl:
    '     Control The Control to register
    Public Sub WireControl(ByVal ctl As Control)

        'events to select the control only
        AddHandler ctl.Click, AddressOf SelectControl
        ' Delete on a wired control removes the whole selection, not just the control that has
        ' focus.
        AddHandler ctl.KeyDown, AddressOf Select_KeyDown

    End Sub

    ' Summary:
    '     Clears all previously selected controls
    Public Sub ClearSelection()
        ' Summary:
        '     Clears all previously selected controls
        While Me.SelectedControls.Count > 0
            ' RemoveControl shrinks the list, so this loop ends. A For Each would fail because the
            ' list changes while it is being enumerated.
            RemoveControl(Me.SelectedControls(0))
        End While
        HideHandles()
    End Sub

    ' Summary:
    '     Determines if anything is selected
    Public ReadOnly Property IsEmptySelection() As Boolean
        Get
            ' Summary:
            '     Determines if anything is selected
            If SelectedControls.Count = 0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ' Summary:
    '     Implements selection logic when clicking on a control Determine the selection
    '     of a control after the click happens
    ' Parameters:
    '   c:
    '     The selected control
    Private Sub AddOrRemoveControl(ByVal c As Control)
        ' Summary:
        '     Adds a control to the collection
        ' Parameters:
        '   c:
        '     Control The control to add
        If (SelectedControls.Count > 0) Then

            ' Only Ctrl on its own extends the selection; Ctrl+Shift falls through to replacing
            ' it.
            If (Control.ModifierKeys = Keys.Control) Then
                If SelectedControls.Contains(c) Then
                Else
                    AddControl(c)
                End If
            Else

                ' After clearing, Contains is always false, so c becomes the only selected
                ' control.
                ClearSelection()

                If SelectedControls.Contains(c) Then
                Else
                    AddControl(c)
                End If

            End If
        Else
            If SelectedControls.Contains(c) Then
            Else
                AddControl(c)
            End If
        End If
    End Sub

    ' Summary:
    ' Called from Mouse Select only
    '     Implements selection logic when clicking on a control Determine the selection
    '     of a control after the click happens
    ' Parameters:
    '   c:
    '     The selected control
    Private Sub AddOrRemoveControlMouseSelect(ByVal c As Control)
        ' Summary:
        '     Adds a control to the collection
        ' Parameters:
        '   c:
        '     Control The control to add
        If (SelectedControls.Count > 0) Then

            ' Never clears: each call only adds c to whatever is already selected.
            If SelectedControls.Contains(c) Then
            Else
                AddControl(c)
            End If

        Else
            If SelectedControls.Contains(c) Then
            Else
                AddControl(c)
            End If
        End If
    End Sub

    ' Summary:
    ' Select in View Mode - toggle selectivity ???
    '     Implements selection logic when clicking on a control Determine the selection
    '     of a control after the click happens
    ' Parameters:
    '   c:
    '     The selected control
    Private Sub AddOrRemoveControlViewMode(ByVal c As Control)
        ' Summary:
        '     Adds a control to the collection
        ' Parameters:
        '   c:
        '     Control The control to add
        If (SelectedControls.Count > 0) Then

            ' Same rule as AddOrRemoveControl: Ctrl alone adds, and anything else replaces the
            ' selection with c.
            If (Control.ModifierKeys = Keys.Control) Then
                If SelectedControls.Contains(c) Then
                Else
                    AddControlViewMode(c)
                End If
            Else

                ClearSelection()

                If SelectedControls.Contains(c) Then
                Else
                    AddControlViewMode(c)
                End If

            End If
        Else
            If SelectedControls.Contains(c) Then
                RemoveControl(c)
            Else
                AddControlViewMode(c)
            End If
        End If
    End Sub

    ' Summary:
    '     Adds a control to the collection
    ' Parameters:
    '   c:
    '     Control The control to add
    Public Sub AddControl(ByVal c As Control)

        'wire up any events to allow you to move the control here
        AddHandler c.MouseDown, AddressOf ctl_MouseDown
        AddHandler c.MouseMove, AddressOf ctl_MouseMove
        AddHandler c.MouseUp, AddressOf ctl_MouseUp
        AddHandler c.KeyDown, AddressOf ctl_KeyDown

        ' Clicking the parent now clears the selection. SelectControl is detached so that click
        ' does not select the parent when it was wired with WireControl.
        RemoveHandler c.Parent.Click, AddressOf Parent_Click
        AddHandler c.Parent.Click, AddressOf Parent_Click
        RemoveHandler c.Parent.Click, AddressOf SelectControl

        ' c must not already be selected, because Hashtable.Add throws on a duplicate key. Callers
        ' check Contains first.
        Me.SelectedControlCursors.Add(c, c.Cursor)

        ' The move cursor marks the control as draggable while it is selected.
        c.Cursor = Cursors.SizeAll


        SelectedControls.Add(c)

    End Sub

    ' Summary:
    '     Adds a control to the collection
    ' Parameters:
    '   c:
    '     Control The control to add
    Private Sub AddControlViewMode(ByVal c As Control)

        ' Only press and release are hooked, with no MouseMove or KeyDown, so a control selected
        ' this way cannot be dragged or nudged. Its cursor is left unchanged.
        AddHandler c.MouseDown, AddressOf ctl_MouseDown
        AddHandler c.MouseUp, AddressOf ctl_MouseUp

        RemoveHandler c.Parent.Click, AddressOf SelectControl

        ' Guarded because Hashtable.Add throws on a key that is already present.
        If (Me.SelectedControlCursors.ContainsKey(c) = False) Then
            Me.SelectedControlCursors.Add(c, c.Cursor)
        End If

        SelectedControls.Add(c)

    End Sub

    ' Summary:
    '     Removes a control from the collection
    ' Parameters:
    '   c:
    '     Control The control to remove
    Private Sub RemoveControl(ByVal c As Control)

        c.Cursor = CType(Me.SelectedControlCursors(c), Cursor)
        Me.SelectedControlCursors.Remove(c)

        ' RemoveHandler on a delegate that was never added does nothing, so this also serves
        ' controls added in view mode.
        RemoveHandler c.MouseDown, AddressOf ctl_MouseDown
        RemoveHandler c.MouseMove, AddressOf ctl_MouseMove
        RemoveHandler c.MouseUp, AddressOf ctl_MouseUp
        'remove additional handlers here
        RemoveHandler c.KeyDown, AddressOf ctl_KeyDown

        SelectedControls.Remove(c)

    End Sub

    ' Summary:
    '     Gets the current selection rectangle
    Private Function GetSelectionBounds() As Rectangle
        ' Summary:
        '     Gets the current selection rectangle

        If SelectedControls.Count = 0 Then
            ' An empty selection gives Rectangle.Empty. Callers that go on to index
            ' SelectedControls(0) only run with a selection.
            Return Rectangle.Empty
        End If

        ' Seeded at the extremes so the first control sets all four edges.
        Dim left As Integer = Integer.MaxValue
        Dim right As Integer = Integer.MinValue
        Dim top As Integer = Integer.MaxValue
        Dim bottom As Integer = Integer.MinValue

        For Each c As Control In SelectedControls
            left = Math.Min(left, c.Left)
            right = Math.Max(right, c.Right)
            top = Math.Min(top, c.Top)
            bottom = Math.Max(bottom, c.Bottom)
        Next c

        ' Example: controls at (10,10,30,20) and (50,5,10,10) give left 10, top 5, right 60 and
        ' bottom 30, so the result is (10,5,50,25).
        Return New Rectangle(left, top, right - left, bottom - top)

    End Function

    ' Summary:
    '     Handles a selection by adding a control to the collection or moving the pickbox
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     No info is sent
    Public Sub SelectControl(ByVal sender As Object, ByVal e As EventArgs)
        ' Summary:
        '     Handles a selection by adding a control to the collection or moving the
        '     pickbox

        Dim c As Control = CType(sender, Control)

        AddOrRemoveControl(c)

        If IsEmptySelection Then
            HideHandles()
        Else

            ' Handles join the first selected control's parent, since bounds are in that parent's
            ' coordinates.
            Dim Parent As Control = SelectedControls(0).Parent

            Dim M As Integer
            For M = 0 To 7 Step 1

                ' A label is moved into the selection's container whenever it is not already
                ' there.
                If lbl(M).Parent IsNot Parent Then
                    Parent.Controls.Add(lbl(M))
                    lbl(M).BringToFront()
                End If

            Next M

            ' Handles are placed before being shown so they do not flash at a stale position.
            MoveHandles()
            ShowHandles()
        End If
    End Sub

    ' Summary:
    ' Use only for Mouse Select
    ' 
    ' Handles a selection by adding a control to the collection or moving the pickbox
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     No info is sent
    Public Sub SelectControlMouseSelect(ByVal sender As Object, ByVal e As EventArgs)
        ' Summary:
        '     Handles a selection by adding a control to the collection or moving the
        '     pickbox

        Dim c As Control = CType(sender, Control)

        AddOrRemoveControlMouseSelect(c)

        If IsEmptySelection Then
            HideHandles()
        Else

            ' Same handle setup as SelectControl.
            Dim Parent As Control = SelectedControls(0).Parent

            Dim M As Integer
            For M = 0 To 7 Step 1

                If lbl(M).Parent Is Nothing Then
                    Parent.Controls.Add(lbl(M))
                    lbl(M).BringToFront()
                End If

            Next M

            MoveHandles()
            ShowHandles()
        End If
    End Sub

    ' Summary:
    ' Add control in View Mode no handle actions
    '
    ' Handles a selection by adding a control to the collection or moving the pickbox
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     No info is sent
    Public Sub SelectControlViewMode(ByVal sender As Object, ByVal e As EventArgs)
        ' Summary:
        '     Handles a selection by adding a control to the collection or moving the
        '     pickbox

        Dim c As Control = CType(sender, Control)

        AddOrRemoveControlViewMode(c)

        If IsEmptySelection Then
            HideHandles()
        Else

            Dim Parent As Control = SelectedControls(0).Parent

            Dim M As Integer
            For M = 0 To 7 Step 1

                If lbl(M).Parent Is Nothing Then
                    Parent.Controls.Add(lbl(M))
                    lbl(M).BringToFront()
                End If

            Next M

            ' Handles are placed before being shown so they do not flash at a stale position.
            MoveHandles()
            ShowHandles()
        End If
    End Sub


    ' Summary:
    '     Shows the handles
    Private Sub ShowHandles()


        ' Summary:
        '     Shows the handles

        If Not IsEmptySelection Then

            Dim M As Integer
            For M = 0 To 7 Step 1

                'resize visible handles
                lbl(M).BringToFront()
                ' BringToFront keeps the handles drawn above the selected controls.
                lbl(M).Visible = True

            Next M

        End If

    End Sub

    ' Summary:
    '     Hides the handles
    Private Sub HideHandles()


        Dim M As Integer
        For M = 0 To 7 Step 1

            'resize invisible handles
            lbl(M).Visible = False

        Next M

    End Sub

    ' Summary:
    '     Moves the handles to follow the control
    Private Sub MoveHandles()
        ' Summary:
        '     Moves the handles to follow the control

        'create a selection rectangle
        Dim rectangle As Rectangle = GetSelectionBounds()

        '( ___ ___ ___)
        '(___________)
        '(___________)
        '(___________)
        '( ___________)
        '( ___ ___ ___)

        'the selection box starts above and to the left
        Dim x As Integer = CInt(rectangle.Left) - BOX_SIZE
        Dim y As Integer = CInt(rectangle.Top) - BOX_SIZE

        'the selection box has a width and height of the containing control
        'table name, table row etc.. are full controls
        Dim width As Integer = CInt(rectangle.Width) + BOX_SIZE
        Dim height As Integer = CInt(rectangle.Height) + BOX_SIZE

        'offset for the handles
        Dim CorrectionPoint As Integer = 4

        ' Example: bounds (100,50,200,40) give x 92, y 42, width 208 and height 48. Handle 0 lands
        ' at (96,46), spanning 96 to 104 around Left 100; handle 1 is at x 196, handle 2 at x 296,
        ' handle 4 at y 86. width / 2 is floating point, and storing it in the Integer array
        ' rounds halves to even.
        Dim arrPointsXT As Object = New Integer() { _
        x + CorrectionPoint, _
        x + width / 2, _
        x + width - CorrectionPoint, _
        x + width - CorrectionPoint, _
        x + width - CorrectionPoint, _
        x + width / 2, _
        x + CorrectionPoint, _
        x + CorrectionPoint}

        Dim arrPointsYT As Object = New Integer() {y + CorrectionPoint, _
        y + CorrectionPoint, _
        y + CorrectionPoint, _
        y + height / 2, _
        y + height - CorrectionPoint, _
        y + height - CorrectionPoint, _
        y + height - CorrectionPoint, _
        y + height / 2}

        Dim M As Integer
        For M = 0 To 7 Step 1
            'move handle to appropriate position

            lbl(M).SetBounds(arrPointsXT(M), arrPointsYT(M), BOX_SIZE, BOX_SIZE)

        Next M

    End Sub

    ' Summary:
    '     Handles starting a resize
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e: Event Args
    Private Sub lbl_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Summary:
        '     Handles starting a resize

        'start dragging
        dragging = True

        'where the selection box is
        Dim rectangle As Rectangle = GetSelectionBounds()
        ' The snapshot is taken before any change, so each MouseMove measures from the bounds at
        ' the press.
        startl = CInt(rectangle.Left)
        startt = CInt(rectangle.Top)
        startw = CInt(rectangle.Width)
        starth = CInt(rectangle.Height)

        'hide the handles while we are in the resize process
        HideHandles()

    End Sub

    ' Summary:
    '     Handles mouse move for resizing handles
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     Event Args
    Private Sub lbl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)

        'where the selection box is
        Dim rectangle As Rectangle = GetSelectionBounds()

        Dim x As Integer = CInt(rectangle.Left)
        Dim y As Integer = CInt(rectangle.Top)
        Dim width As Integer = CInt(rectangle.Width)
        Dim height As Integer = CInt(rectangle.Height)

        If dragging Then

            ' e.X and e.Y are relative to the pressed handle label, so they act as offsets from
            ' where the drag began.
            Select Case CType(sender, Label).TabIndex

                Case 0

                    ' Left edge: it cannot pass the right edge less MIN_SIZE. Example: startl 100
                    ' and startw 60 with e.X 10 give x 110 and width 50; e.X 70 caps x at 156,
                    ' leaving width 4.
                    If startl + e.X < startl + startw - MIN_SIZE Then x = startl + e.X Else x = startl + startw - MIN_SIZE

                    If startt + e.Y < startt + starth - MIN_SIZE Then y = startt + e.Y Else y = startt + starth - MIN_SIZE

                    width = startl + startw - x
                    height = startt + starth - y

                    Exit Select

                Case 1

                    If startt + e.Y < startt + starth - MIN_SIZE Then y = startt + e.Y Else y = startt + starth - MIN_SIZE

                    height = startt + starth - y

                    Exit Select
                Case 2
                    ' Right edge: width follows the pointer and is floored at MIN_SIZE, so e.X -70
                    ' on width 60 gives 4.
                    If startw + e.X > MIN_SIZE Then width = startw + e.X Else width = MIN_SIZE

                    If startt + e.Y < startt + starth - MIN_SIZE Then y = startt + e.Y Else y = startt + starth - MIN_SIZE

                    height = startt + starth - y

                    Exit Select
                Case 3
                    If startw + e.X > MIN_SIZE Then width = startw + e.X Else width = MIN_SIZE
                    Exit Select
                Case 4
                    If startw + e.X > MIN_SIZE Then width = startw + e.X Else width = MIN_SIZE
                    If starth + e.Y > MIN_SIZE Then height = starth + e.Y Else height = MIN_SIZE
                    Exit Select
                Case 5
                    If starth + e.Y > MIN_SIZE Then height = starth + e.Y Else height = MIN_SIZE
                    Exit Select
                Case 6
                    If startl + e.X < startl + startw - MIN_SIZE Then x = startl + e.X Else x = startl + startw - MIN_SIZE

                    width = startl + startw - x
                    If starth + e.Y > MIN_SIZE Then height = starth + e.Y Else height = MIN_SIZE
                    Exit Select
                Case 7
                    If startl + e.X < startl + startw - MIN_SIZE Then
                        x = startl + e.X

                    Else
                        x = startl + startw - MIN_SIZE

                    End If

                    width = startl + startw - x
                    Exit Select

            End Select


            ' The new left and top are kept at or above 0.
            If x < 0 Then
                width = width + x
                x = 0
            Else
                x = x
            End If

            If y < 0 Then
                y = 0
            Else
                y = y
            End If


            ' x, y, width and height start from the current bounds, so edges the handle does not
            ' touch pass through unchanged.
            ChangeSelectionBounds(x, y, width, height)

        End If

    End Sub

    ' Summary:
    '     Handles mouse move for resizing all controls
    ' Parameters:
    '   left:
    '     Int The left margin
    '   top:
    '     Int The top margin
    '   width:
    '     Int The width
    '   height:
    '     Int The height
    Private Sub ChangeSelectionBounds(ByVal l As Integer, ByVal t As Integer, ByVal w As Integer, ByVal h As Integer)
        ' Summary:
        '     Handles mouse move for resizing all controls

        Dim rectangle As Rectangle = GetSelectionBounds()

        ' Changes are deltas of the whole selection box. Example: bounds (100,50,60,40) asked to
        ' become (110,50,50,40) shift every control 10 right and take 10 off each width.
        Dim left As Integer = l - rectangle.Left
        Dim top As Integer = t - rectangle.Top
        Dim width As Integer = w - rectangle.Width
        Dim height As Integer = h - rectangle.Height

        For Each c As Control In SelectedControls
            ' Every selected control gets the same offset and size change, not a proportional one.
            c.SetBounds(c.Left + left, c.Top + top, c.Width + width, c.Height + height)
        Next c

    End Sub

    ' Summary:
    '     Handles the end of a resizing operation
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     Event Args
    Private Sub lbl_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Summary:
        '     Handles the end of a resizing operation

        'stop dragging
        dragging = False

        'move the picture boxes back
        MoveHandles()
        ShowHandles()

    End Sub

    ' Summary:
    '     Handles the start of moving the selected controls
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     event args
    Private Sub ctl_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Summary:
        '     Handles the start of moving the selected controls

        'start dragging
        dragging = True

        ' dragging is shared with the handle resize. A control press and a handle press both set
        ' it, and either mouse up clears it.
        startx = CInt(e.X)
        starty = CInt(e.Y)

        ' Handles stay hidden while moving and are placed again on mouse up.
        HideHandles()

    End Sub

    ' Summary:
    '     Handles moving all selected controls with the mouse
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     Event args
    Private Sub ctl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Summary:
        '     Handles moving all selected controls with the mouse

        If dragging Then

            '  'where the selection box is
            Dim xDifference As Integer = CInt(e.X) - startx
            Dim yDifference As Integer = CInt(e.Y) - starty

            Dim rectangle As Rectangle = GetSelectionBounds()

            Dim aParent As Control = SelectedControls(0).Parent

            ' The shift is clamped so the selection box stays inside the parent's client area.
            If rectangle.Left + xDifference < 0 Then xDifference = rectangle.Left * -1
            If rectangle.Top + yDifference < 0 Then yDifference = rectangle.Top * -1

            ' Example: parent client width 300, selection Right 290 and a requested shift of 25
            ' give a shift of 10.
            If (rectangle.Right + xDifference) > aParent.ClientRectangle.Width Then xDifference = aParent.ClientRectangle.Width - rectangle.Right
            If (rectangle.Bottom + yDifference) > aParent.ClientRectangle.Height Then yDifference = aParent.ClientRectangle.Height - rectangle.Bottom

            For Each c As Control In SelectedControls
                c.Location = New Point(CInt(c.Left + xDifference), CInt(c.Top + yDifference))
            Next c

        End If

    End Sub

    ' Summary:
    '     Handles the end of moving the selected controls
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     Event args
    Private Sub ctl_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Summary:
        '     Handles the end of moving the selected controls

        'stop dragging
        dragging = False

        'move the picture boxes back
        MoveHandles()
        ShowHandles()

    End Sub


    ' Summary:
    '     When you click the parent, clear the selection rectangle
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     event args
    Private Sub Parent_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Summary:
        '     When you click the parent, clear the selection rectangle
        ClearSelection()

    End Sub

    ' Summary:
    '     Handles the movement of the control regardless of which selection handle is selected
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     event args
    Private Sub ctl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Summary:
        '     Handles the movement of the control regardless of which selection handle is
        '     selected

        Dim x As Integer
        Dim y As Integer
        Dim width As Integer
        Dim height As Integer


        ' KeyValue carries no modifier bits, so Shift or Ctrl with an arrow also nudges by 1
        ' pixel.
        Select Case e.KeyValue

            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                For Each c As Control In SelectedControls

                    x = c.Left
                    y = c.Top
                    width = c.Width
                    height = c.Height

                    Select Case e.KeyValue

                        Case Keys.Left
                            x = x - 1

                            Exit Select

                        Case Keys.Up
                            y = y - 1

                            Exit Select

                        Case Keys.Right
                            x = x + 1

                            Exit Select

                        Case Keys.Down
                            y = y + 1
                            Exit Select

                    End Select


                    If x < 0 Then
                        x = 0
                    Else
                        ' Each control is clamped on its own against its parent's client area, so
                        ' controls pressed against an edge stop while the others keep moving.
                        If (x + width > c.Parent.ClientRectangle.Width) Then
                            x = c.Parent.ClientRectangle.Width - width

                        Else
                            x = x
                        End If
                    End If

                    If y < 0 Then
                        y = 0
                    Else
                        If (y + height > c.Parent.ClientRectangle.Height) Then
                            y = c.Parent.ClientRectangle.Height - height
                        Else
                            y = y
                        End If
                    End If

                    c.Left = x
                    c.Top = y

                    ' The handles are repositioned after each control moves.
                    MoveHandles()

                Next c
        End Select

    End Sub

    ' Summary:
    '     Handles control selection
    ' Parameters:
    '   sender:
    '     The object that called this event
    '   e:
    '     event args
    Private Sub Select_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Summary:
        '     Handles control selection

        If SelectedControls.Count > 0 Then
            ' KeyCode ignores modifiers, so Delete held with Shift or Ctrl also deletes.
            Select Case e.KeyCode

                Case Keys.Delete

                    Dim p As Control = SelectedControls(0).Parent
                    Dim c As Control
                    ' Controls are removed only from the parent, not from SelectedControls, so the
                    ' list being enumerated does not change.
                    For Each c In SelectedControls
                        p.Controls.Remove(c)
                        c.Dispose()
                    Next

                    ' The selection is emptied and the handles hidden after the deletions.
                    ClearSelection()

            End Select
        End If


    End Sub

End Class
#End Region
