' Looks up whether a calculation field is switched on for the current branch by reading IsUse from
' config_BalCalculate, returning False when no row matches or the value is blank.
Option Strict On
Imports System.Data.SqlClient

Public Class config_BalCalculate
    Inherits DBType_SQLServer
    Public Function GetValueIsUse(ByVal pstrField_Name As String) As Boolean

        Dim strSQL  As String = ""
        Dim dtTable As New DataTable()

        Try
            strSQL = " SELECT     *" _
                    & "    FROM config_BalCalculate" _
                    & " where Branch_Id = " & WV_Branch_ID _
                    & " AND Field_Name = '" & Replace(pstrField_Name, "'", "''") & "'"

            SetSQLString = strSQL

            connectDB()

            EXEC_DataAdapter()

            dtTable = GetDataTable

            If dtTable.Rows.Count > 0 Then
                ' An empty or DBNull IsUse turns into "" here and is treated as False.
                If dtTable.Rows(0).Item("IsUse").ToString() = "" Then Return False
                ' Only the first matching row counts; a Boolean column reads back as "True" or
                ' "False", which CBool accepts, and numeric text such as "1" also gives True.
                Return CBool(dtTable.Rows(0).Item("IsUse").ToString())

            End If

            Return False
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

End Class
