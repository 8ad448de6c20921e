' Loads every branch whose status_id is not -1 into the DataTable property. District and province
' names come from left joins, so a branch lacking either still appears, with NULL in that column.
' Clear empties the loaded table and sets ScalarOutput to an empty string.
Imports System.data.SqlClient
Imports System.Exception
Imports WMS_SM_Formula
Imports GarteMex.ManageData

Public Class ml_Branch
    Inherits DBType_SQLServer

#Region "Enumulation Type"
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        [NULL]
    End Enum
#End Region
#Region "Property"
    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
#End Region

#Region "Method"

    Public Sub Dispose()
        ' After Dispose, DataTable returns Nothing and Clear fails on the missing table until
        ' SearchData_Click assigns a new one.
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    Public Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub

    Public Sub SearchData_Click()
        Dim SQL As String = ""

        Try
            SQL = "  SELECT     dbo.ms_Branch.Company_Name, dbo.ms_Branch.Address, dbo.ms_Branch.Postcode, dbo.ms_Branch.Tel, dbo.ms_Branch.Fax, "
            SQL &= "        dbo.ms_Branch.Mobile, dbo.ms_Branch.Email, dbo.ms_Branch.Image_Path, dbo.ms_Branch.status_id, dbo.ms_District.District, "
            SQL &= "  dbo.ms_Province.Province"
            SQL &= " FROM         dbo.ms_Branch LEFT OUTER JOIN"
            SQL &= "      dbo.ms_District ON dbo.ms_Branch.District_Index = dbo.ms_District.District_Index LEFT OUTER JOIN"
            SQL &= "     dbo.ms_Province ON dbo.ms_Branch.Province_Index = dbo.ms_Province.Province_Index"
            SQL &= "  WHERE(dbo.ms_Branch.status_id <> -1)"
            SetSQLString = SQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

#End Region

End Class
