' Static helpers that turn database nulls into fixed defaults (empty string, False, Nothing or 0)
' and check strings against regular expressions for digits-only and e-mail formats.
Imports System.Text.RegularExpressions
Imports System.Text

Public Class Utility
    ''' <summary>
    ''' Returns "" for Nothing, for DBNull, or for any value whose string form is empty, because
    ''' Convert.ToString maps Nothing and DBNull to "". Other values come back as the original
    ''' object; they are not converted to String.
    ''' </summary>
    Public Shared Function ValidateisNull_txt(ByVal ObjData As Object) As Object

        If String.IsNullOrEmpty(Convert.ToString(ObjData)) Then
            Return ""
        ElseIf ObjData Is Nothing Then
            Return ""
        ElseIf IsDBNull(ObjData) Then
            Return ""
        Else
            Return ObjData
        End If


    End Function

    Public Shared Function ValidateisNull_bit(ByVal ObjData As Object) As Object

        If ObjData Is Nothing Then
            Return False
        ElseIf IsDBNull(ObjData) Then
            Return False
        Else
            Return ObjData
        End If


    End Function
    Public Shared Function ValidateisNull_date(ByVal ObjData As Object) As Object

        If ObjData Is Nothing Then
            Return Nothing
        ElseIf IsDBNull(ObjData) Then
            Return Nothing
        Else
            Return ObjData
        End If

    End Function

    Public Shared Function ValidateisNull_num(ByVal ObjData As Object) As Object


        If ObjData Is Nothing Then
            Return 0
        ElseIf IsDBNull(ObjData) Then
            Return 0
        Else
            Return ObjData
        End If

    End Function

    ''' <summary>
    ''' True only for one or more ASCII digits, so "0042" passes while "" and "-5" fail. A Nothing
    ''' argument makes IsMatch throw.
    ''' </summary>
    Public Shared Function ValidateIsNum(ByVal ObjData As String) As Boolean
        Dim objPattern As Regex = New Regex("^[0-9]+$")
        If Not objPattern.IsMatch(ObjData) Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Shared Function ValidateIsEmail(ByVal ObjData As String) As Boolean


        Dim strPattern As String = _
          "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim Match As System.Text.RegularExpressions.Match

        Match = System.Text.RegularExpressions.Regex.Match(ObjData, strPattern)
        If Match.Success Then
            Return True
        Else
            Return False
        End If

    End Function



End Class
