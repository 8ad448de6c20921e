''' <summary>
''' One circle of the layout settings screen: a PowerPacks OvalShape (Circle) that fills the
''' control's own ShapeContainer1, with the layout names, type and layer that are saved to
''' ms_Layout. Mouse events on the shape area are raised on the control itself, so the pick box can
''' select, drag and size it like any other control.
''' </summary>
Public Class ucCircle
    Inherits System.Windows.Forms.UserControl

    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents Circle As Microsoft.VisualBasic.PowerPacks.OvalShape

    Public Property ObjectCircleName As String = ""
    Public Property ObjectCircleType As String = ""
    Public Property ControlCircleType As String = "CIRCLE"
    Public Property Layer As Integer = 0

    Public Sub New()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Circle = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.SuspendLayout()
        Me.Circle.Name = "Circle"
        Me.Circle.BorderColor = System.Drawing.Color.DimGray
        Me.Circle.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Circle.FillColor = System.Drawing.Color.White
        Me.Circle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShapeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Circle})
        Me.Controls.Add(Me.ShapeContainer1)
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Name = "ucCircle"
        Me.Size = New System.Drawing.Size(50, 50)
        Me.ResumeLayout(False)
        FitShape()
    End Sub

    ''' <summary>The shape keeps to the control's client area, less one pixel for its border.</summary>
    Private Sub FitShape()
        Me.Circle.Location = New System.Drawing.Point(0, 0)
        Me.Circle.Size = New System.Drawing.Size(Math.Max(Me.ClientSize.Width - 1, 0), Math.Max(Me.ClientSize.Height - 1, 0))
    End Sub

    Private Sub ucCircle_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        FitShape()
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
