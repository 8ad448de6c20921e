' Reads branch records for display. SearchData_Click builds a fixed query over ms_Branch with
' district and province names, runs it through the inherited DBType_SQLServer connection helpers,
' and stores the rows in a private table that the DataTable property exposes. Clear empties that
' table and Dispose drops the references.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class ml_Branch_With
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable

    Private _scalarOutput As String

    Private objStatus As enuOperation_Type

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    Public ReadOnly Property DataTable() As DataTable

        Get

            Return _dataTable

        End Get

    End Property

    Public ReadOnly Property ScalarOutput() As String

        Get

            Return _scalarOutput

        End Get

    End Property

    Public Sub Dispose()

        _dataTable = Nothing
        _scalarOutput = Nothing

    End Sub

    ''' <summary>
    ''' Clear empties the rows in place, so it needs _dataTable to still exist; after Dispose it is
    ''' Nothing.
    ''' </summary>
    Public Sub Clear()

        _dataTable.Clear()

        _scalarOutput = ""

    End Sub

    Public Sub SearchData_Click()
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT     dbo.ms_Branch.Company_Name, dbo.ms_Branch.Address, dbo.ms_Branch.Postcode, dbo.ms_Branch.Tel, dbo.ms_Branch.Fax, "
            strSQL = strSQL & "        dbo.ms_Branch.Mobile, dbo.ms_Branch.Email, dbo.ms_Branch.Image_Path, dbo.ms_Branch.status_id, dbo.ms_District.District, "
            strSQL = strSQL & "  dbo.ms_Province.Province"
            strSQL = strSQL & " FROM         dbo.ms_Branch LEFT OUTER JOIN"
            strSQL = strSQL & "      dbo.ms_District ON dbo.ms_Branch.District_Index = dbo.ms_District.District_Index LEFT OUTER JOIN"
            strSQL = strSQL & "     dbo.ms_Province ON dbo.ms_Branch.Province_Index = dbo.ms_Province.Province_Index"
            ' The LEFT joins keep branches that have no matching district or province, and their
            ' District and Province values come back null; rows with status_id -1 are left out.
            strSQL = strSQL & "  WHERE(dbo.ms_Branch.status_id <> -1)"

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' The fetched table replaces the previously held one rather than being merged into it.
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' This runs on both success and failure, so the connection is closed even when the
            ' rethrown exception leaves the method.
            Me.disconnectDB()
        End Try

    End Sub

End Class
