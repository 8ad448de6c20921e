''' <summary>
''' Holds one process status record as Status, Description and TxtValue. ucStatus builds a fresh one
''' on each status change, where Status 0 with an empty Description means no status is chosen.
''' </summary>
Public Class ms_ProcessStatus

    Private _Status As Integer
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property

    Private _Description As String
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    Private _TxtValue As String
    Public Property TxtValue() As String
        Get
            Return _TxtValue
        End Get
        Set(ByVal value As String)
            _TxtValue = value
        End Set
    End Property

End Class
