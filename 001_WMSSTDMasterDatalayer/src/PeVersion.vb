Imports System.Reflection

''' <summary>
''' Reads the version of an assembly (a loaded one or a file) and of the assemblies it
''' references. GetVersion returns False with ErrorMessage set when the assembly can't be read.
''' </summary>
Public Class PeVersion

    Private _CurrentAssemblyInfo As AssemblyInformation
    Private _ReferenceAssembly As New List(Of AssemblyInformation)
    Private _ErrorMessage As String = ""

    Public ReadOnly Property CurrentAssemblyInfo() As AssemblyInformation
        Get
            Return _CurrentAssemblyInfo
        End Get
    End Property

    Public ReadOnly Property ReferenceAssembly() As List(Of AssemblyInformation)
        Get
            Return _ReferenceAssembly
        End Get
    End Property

    Public ReadOnly Property ErrorMessage() As String
        Get
            Return _ErrorMessage
        End Get
    End Property

    Public Function GetVersion(ByVal FilePath As String) As Boolean
        Try
            Return GetVersion(Assembly.LoadFrom(FilePath))
        Catch ex As Exception
            _ErrorMessage = ex.Message
            Return False
        End Try
    End Function

    Public Function GetVersion(ByVal objAssembly As Assembly) As Boolean
        Try
            _CurrentAssemblyInfo = New AssemblyInformation(objAssembly.GetName())
            _ReferenceAssembly = New List(Of AssemblyInformation)
            For Each refName As AssemblyName In objAssembly.GetReferencedAssemblies()
                _ReferenceAssembly.Add(New AssemblyInformation(refName))
            Next
            _ErrorMessage = ""
            Return True
        Catch ex As Exception
            _ErrorMessage = ex.Message
            Return False
        End Try
    End Function

End Class
