''' <summary>
''' One rectangle of the layout settings screen: a PowerPacks RectangleShape (Box) that fills the
''' control's own ShapeContainer1, with the layout names, type, layer and split that are saved to
''' ms_Layout. Mouse events on the shape area are raised on the control itself, so the pick box can
''' select, drag and size it like any other control.
''' </summary>
Public Class ucBox
    Inherits System.Windows.Forms.UserControl

    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents Box As Microsoft.VisualBasic.PowerPacks.RectangleShape

    Public Property ObjectBoxName As String = ""
    Public Property ObjectBoxType As String = ""
    Public Property ControlBoxType As String = "RECTANGLE"
    Public Property Layer As Integer = 0
    Public Property Split As Integer = 0

    Public Sub New()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Box = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SuspendLayout()
        Me.Box.Name = "Box"
        Me.Box.BorderColor = System.Drawing.Color.DimGray
        Me.Box.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Box.FillColor = System.Drawing.Color.White
        Me.Box.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShapeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Box})
        Me.Controls.Add(Me.ShapeContainer1)
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Name = "ucBox"
        Me.Size = New System.Drawing.Size(50, 50)
        Me.ResumeLayout(False)
        FitShape()
    End Sub

    ''' <summary>The shape keeps to the control's client area, less one pixel for its border.</summary>
    Private Sub FitShape()
        Me.Box.Location = New System.Drawing.Point(0, 0)
        Me.Box.Size = New System.Drawing.Size(Math.Max(Me.ClientSize.Width - 1, 0), Math.Max(Me.ClientSize.Height - 1, 0))
    End Sub

    Private Sub ucBox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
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
