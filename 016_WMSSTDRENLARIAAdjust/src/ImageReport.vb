''' <summary>
''' Holds two string values, an image path and an image field name, as plain read-write properties
''' that both start empty and carry no other logic.
''' </summary>
Public Class ImageReport
    Private _ImgPath As String = ""
    Private _ImgFieldName As String = ""

    Property ImgPath() As String
        Get
            ImgPath = _ImgPath
        End Get
        Set(ByVal Value As String)
            _ImgPath = Value
        End Set
    End Property

    Property ImgFieldName() As String
        Get
            ImgFieldName = _ImgFieldName
        End Get
        Set(ByVal Value As String)
            _ImgFieldName = Value
        End Set
    End Property

End Class
