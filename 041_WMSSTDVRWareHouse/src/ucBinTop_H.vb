''' <summary>
''' One rack seen from the top on the dashboards: a PowerPacks rectangle (RectangleShape1) in the
''' control's own ShapeContainer1, and lblUseSpace, a centred count of used slots that the callers
''' show over a blank background image when a rack is partly used.
''' </summary>
Public Class ucBinTop_H
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' ShapeContainer1 is docked to fill, so it covers the whole control and carries the rectangle.
    ''' </summary>
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents lblUseSpace As System.Windows.Forms.Label

    Public Sub New()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblUseSpace = New System.Windows.Forms.Label
        ' Layout is held back while the properties are set. ResumeLayout(False) does not force an
        ' immediate layout pass.
        Me.SuspendLayout()
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Location = New System.Drawing.Point(0, 0)
        Me.RectangleShape1.Size = New System.Drawing.Size(28, 35)
        Me.RectangleShape1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShapeContainer1.BackColor = System.Drawing.Color.Transparent
        Me.ShapeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.lblUseSpace.AutoSize = True
        Me.lblUseSpace.BackColor = System.Drawing.Color.Transparent
        Me.lblUseSpace.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUseSpace.Name = "lblUseSpace"
        Me.lblUseSpace.Text = "0"
        ' The label is added before the container, and earlier-added controls sit higher in the
        ' z-order, so the count is drawn over the rectangle.
        Me.Controls.Add(Me.lblUseSpace)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Name = "ucBinTop_H"
        Me.Size = New System.Drawing.Size(28, 35)
        Me.ResumeLayout(False)
        ' Centring runs after setup so the auto-sized label width is used. At 28x35 with a 10x13
        ' label, the label is placed at ((28-10)\2, (35-13)\2) = (9, 11). Integer division rounds
        ' down.
        CentreLabel()
    End Sub

    Private Sub CentreLabel()
        Me.lblUseSpace.Location = New System.Drawing.Point((Me.ClientSize.Width - Me.lblUseSpace.Width) \ 2, (Me.ClientSize.Height - Me.lblUseSpace.Height) \ 2)
    End Sub

    Private Sub ucBinTop_H_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        CentreLabel()
    End Sub

    ''' <summary>
    ''' With AutoSize on, new text changes the label's width, so the label is centred again.
    ''' </summary>
    Private Sub lblUseSpace_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUseSpace.TextChanged
        CentreLabel()
    End Sub

End Class
