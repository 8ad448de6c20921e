' Substitutes type-dependent defaults for missing database values:
' IsNullOrEmptyOrDBNullOrNothingGetData detects DBNull, Nothing or empty text and asks ReturnData
' for a default keyed on the upper-cased Type.Name.
Option Strict On
Public Class ValidateValueType

    Public Shared Function IsNullOrEmptyOrDBNullOrNothingGetData(ByVal RowValue As Object, ByVal ReturnType As Type) As Object
        Try
            If IsDBNull(RowValue) Then
                RowValue = ReturnData(ReturnType)
            ElseIf String.IsNullOrEmpty(CStr(RowValue)) Then
                RowValue = ReturnData(ReturnType)
            End If

            Return RowValue

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function ReturnData(ByVal ReturnType As Type) As Object
        Try
            Dim strRoot As String = ReturnType.Name.ToUpper

            Select Case strRoot
                Case "STRING", "CHAR"
                    Return ""
                Case "DOUBLE"
                    Return 0.0
                Case "DATE", "DATETIME", "DATETIMEPICKER"
                    ' Dates default to the current time, so two calls give different values.
                    Return Now
                Case "BOOLEAN"
                    Return False
                Case "INT32", "INT16", "INT64", "INTEGER", "SINGLE", "DECIMAL", "LONG"
                    Return 0
                Case Else
                    Return 0
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
