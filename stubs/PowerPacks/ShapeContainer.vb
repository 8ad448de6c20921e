' A plain stand-in for the Visual Basic PowerPacks ShapeContainer and ShapeCollection, for this program.
' The container paints its shapes in order (last on top) and passes its mouse events to the topmost
' visible, enabled shape under the pointer. It paints only its shapes: its background is transparent and it
' keeps behind the other controls of its parent, so they show where it lies over them.

Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits UserControl

        Private _hover As Shape
        Private _pressed As Shape

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Private _host As Control

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _host IsNot Nothing Then RemoveHandler _host.ControlAdded, AddressOf HostControlAdded
            _host = Parent
            If _host IsNot Nothing Then
                AddHandler _host.ControlAdded, AddressOf HostControlAdded
                SendToBack()
            End If
        End Sub

        Private Sub HostControlAdded(sender As Object, e As ControlEventArgs)
            If e.Control IsNot Me AndAlso Parent IsNot Nothing Then SendToBack()
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each s As Shape In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub

        ''' <summary>The topmost visible, enabled shape at the point, or Nothing.</summary>
        Private Function ShapeAt(p As Point) As Shape
            For i = Shapes.Count - 1 To 0 Step -1
                Dim s = Shapes(i)
                If s.Visible AndAlso s.Enabled AndAlso s.HitTest(p) Then Return s
            Next
            Return Nothing
        End Function

        Friend Sub Forget(s As Shape)
            If _hover Is s Then _hover = Nothing
            If _pressed Is s Then _pressed = Nothing
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim s = ShapeAt(e.Location)
            If s IsNot _hover Then
                Dim old = _hover
                _hover = s
                If old IsNot Nothing Then old.DoMouseLeave()
                If s IsNot Nothing Then s.DoMouseEnter()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If _hover IsNot Nothing Then
                Dim old = _hover
                _hover = Nothing
                old.DoMouseLeave()
            End If
        End Sub

        Protected Overrides Sub OnMouseHover(e As EventArgs)
            MyBase.OnMouseHover(e)
            If _hover IsNot Nothing Then _hover.DoMouseHover()
        End Sub

        ''' <summary>
        ''' Only remembers the pressed shape so a click needs press and release on the same one; the
        ''' library's MouseDown, MouseUp and MouseMove shape events are never raised here.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _pressed = ShapeAt(e.Location)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim s = ShapeAt(e.Location)
            If s Is Nothing Then Return
            If e.Button = MouseButtons.Right AndAlso s.ContextMenuStrip IsNot Nothing Then s.ContextMenuStrip.Show(Me, e.Location)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim s = ShapeAt(e.Location)
            If s IsNot Nothing AndAlso s Is _pressed Then s.DoClick(e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim s = ShapeAt(e.Location)
            If s IsNot Nothing Then s.DoDoubleClick(e)
        End Sub
    End Class

    ''' <summary>The shapes of a ShapeContainer, in drawing order.</summary>
    Public Class ShapeCollection
        Implements IEnumerable

        Private ReadOnly _owner As ShapeContainer
        Private ReadOnly _items As New List(Of Shape)

        Friend Sub New(owner As ShapeContainer)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Shape
            Get
                Return _items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Sub Add(value As Shape)
            If value.Parent IsNot Nothing AndAlso value.Parent IsNot _owner Then value.Parent.Shapes.Remove(value)
            _items.Remove(value)
            _items.Add(value)
            value.SetParent(_owner)
            _owner.Invalidate()
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s In shapes
                Add(s)
            Next
        End Sub

        Public Sub Remove(value As Shape)
            If _items.Remove(value) Then
                value.SetParent(Nothing)
                _owner.Forget(value)
                _owner.Invalidate()
            End If
        End Sub

        Public Sub Clear()
            For Each s In _items.ToArray()
                Remove(s)
            Next
        End Sub

        ''' <summary>The index of the first shape with the given name, or -1.</summary>
        Public Function IndexOfKey(key As String) As Integer
            Return _items.FindIndex(Function(s) String.Equals(s.Name, key, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.ToArray().GetEnumerator()
        End Function
    End Class

End Namespace
