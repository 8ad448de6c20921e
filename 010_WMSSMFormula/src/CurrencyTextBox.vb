Option Strict Off
Imports System.Windows.Forms

Public Class CurrencyTextBox

    ''' <summary>
    ''' Returns True to reject the key and False to accept it, which suits
    ''' KeyPressEventArgs.Handled.
    ''' </summary>
    Public Shared Function CurrencyOnly(ByVal TargetTextBox As TextBox, ByVal CurrentChar As Char, Optional bIsUseSign As Boolean = True) As Boolean

        Try
            ' Digits and Backspace pass. A period passes only while the text has none, and the
            ' whole text is checked, so it stays blocked even when the existing period is selected
            ' for typing over.
            If IsNumeric(CurrentChar) Then
                'numbers are allowed...
                'handle==> 1,2,3,4,5,6,7,8,9,0,
                Return False
            ElseIf Convert.ToString(CurrentChar) = "." AndAlso InStr(TargetTextBox.Text, ".") <> 0 Then
                'handle==> .
                'and additional check.. 
                'do not aloow more than a single preiod
                Return True
            ElseIf Convert.ToString(CurrentChar) = "." OrElse CurrentChar = vbBack Then
                'let those characters in... 
                Return False
            ElseIf Convert.ToString(CurrentChar) = "+" OrElse Convert.ToString(CurrentChar) = "-" Then
                ' With bIsUseSign, + and - pass at any position and any number of times.
                If bIsUseSign Then
                    Return False
                Else
                    Return True
                End If
            Else
                'do not accept any other character
                'handles...
                '<ALL Special Characters >
                '<ALL alphabet characters >
                Return True
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Same rules as CurrencyOnly but with no period, so only whole numbers can be typed.
    ''' </summary>
    Public Shared Function NumbericOnly(ByVal TargetTextBox As TextBox, ByVal CurrentChar As Char, Optional bIsUseSign As Boolean = True) As Boolean

        Try
            If IsNumeric(CurrentChar) Then
                'numbers are allowed...
                'handle==> 1,2,3,4,5,6,7,8,9,0,
                Return False
            ElseIf CurrentChar = vbBack Then
                'let those characters in... 
                Return False
            ElseIf Convert.ToString(CurrentChar) = "+" OrElse Convert.ToString(CurrentChar) = "-" Then
                If bIsUseSign Then
                    Return False
                Else
                    Return True
                End If
            Else
                'do not accept any other character
                'handles...
                '<ALL Special Characters >
                '<ALL alphabet characters >
                Return True
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
