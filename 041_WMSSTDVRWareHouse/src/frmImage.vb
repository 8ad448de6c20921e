''' <summary>
''' Modal dialog that shows an image supplied through ImageSku before the form is shown. The Load
''' handler draws it zoomed as the picture box background, and either button closes the dialog with
''' its result.
''' </summary>
Public Class frmImage
    Private _ImageSku As System.Drawing.Image
    Public Property ImageSku() As System.Drawing.Image
        Get
            Return _ImageSku
        End Get
        Set(ByVal Value As System.Drawing.Image)
            _ImageSku = Value
        End Set
    End Property
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' The picture box drops its reference to the image before closing, while _ImageSku still
        ' holds it for the caller.
        Me.PictureBox.BackgroundImage = Nothing
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.PictureBox.BackgroundImage = Nothing
        Me.Close()
    End Sub
    ''' <summary>
    ''' ImageSku must be set before Load; assigning it later does not redraw the picture box.
    ''' </summary>
    Private Sub frmImage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PictureBox.BackgroundImage = _ImageSku
        Me.PictureBox.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

End Class
