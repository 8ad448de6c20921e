''' <summary>
''' Turns a comma-separated list of codes into a fixed-order string of '1' and '0' flags, one flag
''' per entry of strArr, and turns such a flag string back into a position. EncodeToBitTank walks
''' strArr in order, and DecodeToBitTank reads flags by index, so both methods depend on strArr
''' keeping the same order. No state changes between calls.
''' </summary>
Public Class Con_BitTank

    Private strArr() As String = {"A", "B", "C", "D", "E", "F", "G", "A1", "B1", "C1", "D1", "E1", "F1", "G1"}
    Public Function EncodeToBitTank(pStr As String) As String
        Dim split As Char() = New Char() {","c}
        Dim words As String() = pStr.Split(split, StringSplitOptions.RemoveEmptyEntries)
        Try
            Dim i As Integer = 0
            Dim readFound As Boolean = False
            Dim strSum As String = ""

            ' The outer loop sets the order of the output. For "B,A1" only B (position 2) and A1
            ' (position 8) match, giving "01000001000000". Empty input gives fourteen zeros. A
            ' code listed twice adds two 1s, which lengthens the result.
            For r1 = 0 To strArr.Length - 1
                For r2 = 0 To words.Length - 1
                    If strArr(r1).ToString = words(r2).ToString Then
                        If i = 0 Then
                            strSum = "1"
                        Else
                            strSum &= "1"
                        End If
                        readFound = True
                    End If
                Next
                If readFound = False Then
                    If i = 0 Then
                        strSum = "0"
                    Else
                        strSum &= "0"
                    End If
                End If
                i += 1 : readFound = False
            Next
            Return strSum
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function DecodeToBitTank(pStr As String) As String
        Dim Result As String = ""
        Try
            For i = 0 To pStr.Length - 1
                ' Returns the 1-based index of the first '1' as text, so "01000001000000" gives
                ' "2". All zeros gives "". A character that is not a digit makes CDbl throw.
                If CDbl(pStr.Substring(i, 1)) = 1 Then
                    Result = CStr(i + 1) : Exit For
                End If
            Next
            Return Result
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
