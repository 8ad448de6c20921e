' Carries one location's index and alias together with four separate score components and a total,
' all as plain read/write properties with no validation or calculation. Score_Total is stored on
' its own, so whoever fills the object must set it rather than expect it to follow from the
' components.
Option Explicit On
Option Strict Off
Public Class Score
    ''' <summary>
    ''' Kept as strings; nothing here ties the index to the alias or checks either for Nothing or
    ''' empty.
    ''' </summary>
    Dim _Location_Index As String
    Dim _Location_Alias As String
    Dim _WH_Score As Double
    Dim _Room_Score As Double
    Dim _Lock_Score As Double
    Dim _Alias_Score As Double
    Dim _Score_Total As Double
    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As String)
            _Location_Index = value
        End Set
    End Property

    Public Property WH_Score() As Double
        Get
            Return _WH_Score
        End Get
        Set(ByVal value As Double)
            _WH_Score = value
        End Set
    End Property
    Public Property Room_Score() As Double
        Get
            Return _Room_Score
        End Get
        Set(ByVal value As Double)
            _Room_Score = value
        End Set
    End Property
    Public Property Lock_Score() As Double
        Get
            Return _Lock_Score
        End Get
        Set(ByVal value As Double)
            _Lock_Score = value
        End Set
    End Property
    Public Property Alias_Score() As Double
        Get
            Return _Alias_Score
        End Get
        Set(ByVal value As Double)
            _Alias_Score = value
        End Set
    End Property
    ''' <summary>
    ''' Not derived from the WH, Room, Lock or Alias scores; changing those leaves this value as it
    ''' was.
    ''' </summary>
    Public Property Score_Total() As Double
        Get
            Return _Score_Total
        End Get
        Set(ByVal value As Double)
            _Score_Total = value
        End Set
    End Property

    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal value As String)
            _Location_Alias = value
        End Set
    End Property

End Class
