''' <summary>
''' Holds two caller-set strings, an image path and an image field name, both starting empty, and
''' only stores and returns them.
''' </summary>
Public Class ImageReport
    Private _ImgPath As String = ""
    Private _ImgFieldName As String = ""
    
    Public Property ImgPath() As String
        Get
            Return _ImgPath
        End Get
        Set(ByVal value As String)
            _ImgPath = value
        End Set
    End Property

    Public Property ImgFieldName() As String
        Get
            Return _ImgFieldName
        End Get
        Set(ByVal value As String)
            _ImgFieldName = value
        End Set
    End Property
End Class
