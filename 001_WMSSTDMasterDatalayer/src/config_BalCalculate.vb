' Reports whether a named field is switched on for the current branch by reading
' config_BalCalculate. GetValueIsUse filters on W_Module.WV_Branch_ID and the field name, then
' converts the first matching row's IsUse to a Boolean.
Option Explicit On
Option Strict On
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class config_BalCalculate
    Inherits DBType_SQLServer

    Public Function GetValueIsUse(ByVal pstrField_Name As String) As Boolean
        Dim strSQL As String = ""
        Dim dt As New DataTable
        Try
            strSQL = " SELECT     *    FROM config_BalCalculate where Branch_Id = " & W_Module.WV_Branch_ID & " AND Field_Name = '" & Replace(pstrField_Name, "'", "''") & "'"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            dt = GetDataTable
            If dt.Rows.Count > 0 Then
                ' A missing row or an empty IsUse, such as a NULL column, gives False; CBool on an
                ' empty string would throw.
                If dt.Rows(0).Item("IsUse").ToString = "" Then Return False
                Return CBool(dt.Rows(0).Item("IsUse").ToString)
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

End Class
