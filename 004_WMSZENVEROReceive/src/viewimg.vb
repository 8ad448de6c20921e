' Shows a picture in a form: the caller sets str_img_path before the form loads, and the load
' handler points the preview box at it.
Imports System.Data.SqlClient
Public Class viewimg
#Region "Fields"
    Public _str_img_path As String
#End Region
#Region "property"
    Public Property str_img_path() As String
        Get
            Return Me._str_img_path
        End Get
        Set(ByVal value As String)
            Me._str_img_path = value
        End Set
    End Property
#End Region
    Private Sub viewimg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty or Nothing path (VB compares Nothing equal to "") leaves the preview blank, and
        ' any exception here is swallowed.
        Try
            '-----------------------------------------------------
            If Me._str_img_path <> "" Then
                Me.imgPreview.ImageLocation = Me._str_img_path

            End If

            '-----------------------------------------------------
        Catch ex As Exception

        End Try

    End Sub
End Class
