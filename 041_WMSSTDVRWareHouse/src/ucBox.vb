''' <summary>
''' A shape of the layout settings screen: a PowerPacks shape that fills the control's own
''' ShapeContainer1. Mouse events on the shape area are raised on the control itself, so the pick
''' box can select, drag and size it like any other control.
''' </summary>
Public MustInherit Class ucShape
    Inherits System.Windows.Forms.UserControl

    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private ReadOnly _Shape As Microsoft.VisualBasic.PowerPacks.SimpleShape

    Public Property Layer As Integer = 0

    Protected Sub New(ByVal pShape As Microsoft.VisualBasic.PowerPacks.SimpleShape, ByVal pShapeName As String)
        _Shape = pShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.SuspendLayout()
        pShape.Name = pShapeName
        pShape.BorderColor = System.Drawing.Color.DimGray
        pShape.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        pShape.FillColor = System.Drawing.Color.White
        pShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShapeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {pShape})
        Me.Controls.Add(Me.ShapeContainer1)
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Name = "uc" & pShapeName
        Me.Size = New System.Drawing.Size(50, 50)
        Me.ResumeLayout(False)
        FitShape()
    End Sub

    ''' <summary>The shape keeps to the control's client area, less one pixel for its border.</summary>
    Private Sub FitShape()
        _Shape.Location = New System.Drawing.Point(0, 0)
        _Shape.Size = New System.Drawing.Size(Math.Max(Me.ClientSize.Width - 1, 0), Math.Max(Me.ClientSize.Height - 1, 0))
    End Sub

    Private Sub ucShape_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If _Shape IsNot Nothing Then FitShape()
    End Sub

    Private Sub ShapeContainer1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer1.MouseDown
        Me.OnMouseDown(e)
    End Sub

    Private Sub ShapeContainer1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer1.MouseMove
        Me.OnMouseMove(e)
    End Sub

    Private Sub ShapeContainer1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer1.MouseUp
        Me.OnMouseUp(e)
    End Sub

    Private Sub ShapeContainer1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShapeContainer1.Click
        Me.OnClick(e)
    End Sub

End Class

''' <summary>
''' One rectangle of the layout settings screen: a PowerPacks RectangleShape (Box), with the layout
''' names, type, layer and split that are saved to ms_Layout.
''' </summary>
Public Class ucBox
    Inherits ucShape

    Public WithEvents Box As Microsoft.VisualBasic.PowerPacks.RectangleShape

    Public Property ObjectBoxName As String = ""
    Public Property ObjectBoxType As String = ""
    Public Property ControlBoxType As String = "RECTANGLE"
    Public Property Split As Integer = 0

    Public Sub New()
        Me.New(New Microsoft.VisualBasic.PowerPacks.RectangleShape)
    End Sub

    Private Sub New(ByVal pBox As Microsoft.VisualBasic.PowerPacks.RectangleShape)
        MyBase.New(pBox, "Box")
        Me.Box = pBox
    End Sub

End Class
