Public Class ValidateValueType
    ''' <summary>
    ''' Replaces DBNull, Nothing or an empty string with the default for ReturnType. Any other value
    ''' is returned unchanged, e.g. DBNull with GetType(Double) gives 0.0.
    ''' </summary>
    Public Shared Function IsNullOrEmptyOrDBNullOrNothingGetData(ByVal RowValue As Object, ByVal ReturnType As Type) As Object
        Try
            '  This Function Use to Validate Row Value If The Value Is IsNullOrEmptyOrDBNull Or Nothing
            '  It will return Object With Default Data Type By Specific Value Type()
            If IsDBNull(RowValue) Then
                RowValue = ReturnData(ReturnType)
            ElseIf String.IsNullOrEmpty(RowValue) Then
                RowValue = ReturnData(ReturnType)
            End If

            Return RowValue

        Catch ex As Exception
            Throw ex
        End Try


    End Function

    Public Shared Function ReturnData(ByVal ReturnType As Type) As Object
        Try
            ' Matching uses the short type name in upper case, so GetType(Integer) arrives as
            ' INT32.
            Select Case ReturnType.Name.ToUpper
                '  This Function Use For Get Return Data Default Type If Value Is Nothing ,Empty or DBNull
                '  This Function Only Support Basic Type Only
                Case "STRING", "CHAR"
                    Return ""
                Case "DOUBLE"
                    Return 0.00
                Case "DATE", "DATETIME", "DATETIMEPICKER"
                    ' Returns the current time, so two calls give different values.
                    Return Date.Now
                Case "BOOLEAN"
                    Return False
                Case "INT32", "INT16", "INT64", "INTEGER", "SINGLE", "DECIMAL", "LONG"
                    ' Returns an Integer 0 even for Single, Decimal and Int64, so callers must
                    ' convert the result.
                    Return 0
                Case Else
                    ' Any type not listed also gets Integer 0.
                    Return 0
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class


Public Class CurrencyTextBox
    ''' <summary>
    ''' Returns True for a key to reject and False for a key to accept, e.g. '5' gives False and a
    ''' second '.' gives True.
    ''' </summary>
    Public Shared Function CurrencyOnly(ByVal TargetTextBox As TextBox, ByVal CurrentChar As Char, Optional ByVal bIsUseSign As Boolean = True) As Boolean
        '  function use controls key in  Currency Format(000,000.00)
        '  If Sucess retun True Else False
        Try
            If IsNumeric(CurrentChar) Then
                '  not process 
                Return False
            End If

            ' Checks the whole text and ignores the selection, so typing '.' over a selected dot
            ' is rejected.
            If Convert.ToString(CurrentChar) = "." AndAlso InStr(TargetTextBox.Text, ".") <> 0 Then
                '  if a dot is already found return True
                '  Can input char if only 1 dot in textbox
                Return True
            End If

            If Convert.ToString(CurrentChar) = "." OrElse CurrentChar = vbBack Then

                Return False
            End If

            '  if inpu char or sign in res0 select only one
            '  unable contorl char Function
            If (Convert.ToString(CurrentChar) = "+" OrElse Convert.ToString(CurrentChar) = "-") AndAlso bIsUseSign Then

                Return False
            End If

            ' Every other key is rejected, including ',' and letters.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '  Function Validate Only Numbertic Keyin make Cursor Key and Delere Not Process Other Process return True'
    Public Shared Function NumbericOnly(ByVal TargetTextBox As TextBox, ByVal CurrentChar As Char, Optional ByVal bIsUseSign As Boolean = True) As Boolean
        Try
            If IsNumeric(CurrentChar) Then
                Return False
            End If
            If CurrentChar = vbBack Then
                '  unable contorl char Function
                Return False
            End If

            '  if inpu char or sign in res0 select only one
            '  unable contorl char Function
            If (Convert.ToString(CurrentChar) = "+" OrElse Convert.ToString(CurrentChar) = "-") AndAlso bIsUseSign Then

                Return False
            End If

            Return True

        Catch ex As Exception
            Throw ex
        End Try


    End Function

End Class
