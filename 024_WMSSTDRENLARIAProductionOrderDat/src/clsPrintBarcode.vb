' Fetches rows for pallet tag printing from VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG, filtered by
' a caller-supplied condition. It returns the table directly and keeps no copy in a field.
Imports System.Data.SqlClient
Imports WMS_STD_FORMULA
Public Class clsPrintBarcode
    Inherits DBType_SQLServer


    Public Function Get_Data_Print_Pallet_Tag(pstrWhere As String) As DataTable
        Try
            Dim oDT As New DataTable
            Dim strSQL As String = ""

            strSQL = "  SELECT *  "
            strSQL &= " FROM VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG "
            strSQL &= " WHERE 1=1 "

            ' pstrWhere is appended after "WHERE 1=1", so it must be empty or start with AND.
            SetSQLString = strSQL & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            oDT = GetDataTable
            Return oDT


        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
