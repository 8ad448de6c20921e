''' <summary>Name, version and full name of one assembly, as PeVersion reads them.</summary>
Public Class AssemblyInformation

    Private _Name As String
    Private _Version As String
    Private _FullName As String

    ''' <summary>
    ''' Copies the three values out of the AssemblyName once, so the properties below only return
    ''' these fields.
    ''' </summary>
    Public Sub New(ByVal objName As System.Reflection.AssemblyName)
        _Name = objName.Name
        ' An AssemblyName with no version gives an empty string, so Version is never Nothing;
        ' otherwise it is the dotted form, e.g. 1.2.0.0.
        _Version = If(objName.Version Is Nothing, "", objName.Version.ToString)
        _FullName = objName.FullName
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return _Name
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            Return _Version
        End Get
    End Property

    Public ReadOnly Property FullName() As String
        Get
            Return _FullName
        End Get
    End Property

End Class
