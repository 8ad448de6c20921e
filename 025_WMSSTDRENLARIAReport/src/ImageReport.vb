' Holds a report image's path and field name as two read-write string properties; both start as
' empty strings rather than Nothing, and the class does no work of its own with them.
Imports system
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class ImageReport
#Region "Member"
    Dim _ImgPath As String = ""
    Dim _ImgFieldName As String = ""
#End Region


#Region "Properties"

Public Property ImgPath() As String
    Get
        Return _ImgPath
    End Get
    Set(ByVal Value As String)
        _ImgPath = Value
    End Set
End Property

Public Property ImgFieldName() As String
    Get
        Return _ImgFieldName
    End Get
    Set(ByVal Value As String)
        _ImgFieldName = Value
    End Set
End Property
#End Region


End Class
