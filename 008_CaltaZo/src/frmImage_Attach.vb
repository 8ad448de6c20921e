''' <summary>
''' Shows one attached picture full size: Parameter_Image is the file the attachment row names
''' (Attach_FileName). A file that is missing or no picture leaves the box empty and says so.
''' </summary>
Public Class frmImage_Attach
    Inherits System.Windows.Forms.Form

    Friend WithEvents picImage As New PictureBox
    Friend WithEvents lblFileName As New Label
    Friend WithEvents btnExit As New Button

    Public Property Parameter_Image As String = ""

    Public Sub New()
        Dim pnlBottom As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        With picImage
            .Name = "picImage"
            .Dock = DockStyle.Fill
            .SizeMode = PictureBoxSizeMode.Zoom
        End With
        lblFileName.SetBounds(8, 12, 500, 20)
        lblFileName.Name = "lblFileName"
        btnExit.SetBounds(520, 6, 90, 28)
        btnExit.Text = "Exit"
        btnExit.Name = "btnExit"
        pnlBottom.Controls.AddRange(New Control() {lblFileName, btnExit})
        Me.Controls.Add(picImage)
        Me.Controls.Add(pnlBottom)
        Me.ClientSize = New Size(620, 480)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Attach"
        Me.CancelButton = btnExit
    End Sub

    Private Sub frmImage_Attach_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblFileName.Text = Parameter_Image
        Try
            If Parameter_Image <> "" AndAlso IO.File.Exists(Parameter_Image) Then
                ' Read through a copy so the attach file is not held open while the form shows it.
                Using img As Image = Image.FromFile(Parameter_Image)
                    picImage.Image = New Bitmap(img)
                End Using
            Else
                W_Language.W_MSG_Information("File not found : " & Parameter_Image)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
