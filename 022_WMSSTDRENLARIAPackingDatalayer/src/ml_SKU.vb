' Extends ms_SKU with a SKU search used to pick items for packing. The search returns only SKUs
' that appear in tb_PackingBom. Results go into a DataTable held by this instance, using the
' inherited connect, fill and disconnect sequence. Each search replaces the previous table, and
' callers read it through the DataTable property.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data
Imports System.Data.SqlClient

Public Class ml_SKU
    Inherits ms_SKU


    ''' <summary>
    ''' Replaced by each search with the table from GetDataTable.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

#Region "Property"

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


#End Region


    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New(Operation_Type)

    End Sub

#Region "for Maps Pack"

    ''' <summary>
    ''' WhereString is inserted after the fixed WHERE clause and before ORDER BY, so it must start
    ''' with a connector, e.g. " AND ms_SKU.Sku_Id LIKE 'A%'". An empty string applies only the
    ''' fixed filters. TOP 500 with ORDER BY returns at most the first 500 SKUs by Sku_Id.
    ''' </summary>
    Public Sub getPopupSkuPack_Search(ByVal WhereString As String)
        Dim SQL_STR As String = ""
        Dim OrderString As String = ""
        Try

            SQL_STR = "  SELECT     TOP 500 dbo.ms_SKU.Sku_Index, dbo.ms_SKU.Sku_Id, dbo.ms_SKU.Qty_Per_Pallet, dbo.ms_SKU.Str1, dbo.ms_SKU.Str2, dbo.ms_SKU.Str4, "
            SQL_STR &= "          dbo.ms_SKU.Str5, dbo.ms_Brand.Description AS Brand_Des, dbo.ms_Model.Description AS Model_Des, dbo.ms_SKU.Package_Index, "
            SQL_STR &= "  dbo.ms_PalletType.PalletType_Id, dbo.ms_PalletType.Pallet_Name,dbo.ms_PalletType.PalletType_Index,dbo.ms_Package.Description "
            SQL_STR &= "  FROM         dbo.ms_SKU INNER JOIN"
            SQL_STR &= "               dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index LEFT OUTER JOIN"
            SQL_STR &= "   dbo.ms_Package ON dbo.ms_SKU.Package_Index = dbo.ms_Package.Package_Index LEFT OUTER JOIN"
            SQL_STR &= "     dbo.ms_PalletType ON dbo.ms_SKU.PalletType_Index = dbo.ms_PalletType.PalletType_Index LEFT OUTER JOIN"
            SQL_STR &= "   dbo.ms_Brand ON dbo.ms_SKU.Brand_Index = dbo.ms_Brand.Brand_Index LEFT OUTER JOIN"
            SQL_STR &= "   dbo.ms_Model ON dbo.ms_SKU.Model_Index = dbo.ms_Model.Model_Index"
            SQL_STR &= " WHERE   ms_SKU.status_id <> -1 "
            ' Keeps only SKUs with at least one tb_PackingBom row whose Status_Id is not -1.
            SQL_STR &= "  AND SKU_Index in (Select Sku_Index from tb_PackingBom Where Status_Id <> -1 ) "

            ' Appended last so that the sort follows the caller's filter text.
            OrderString &= " ORDER BY ms_SKU.Sku_Id"
            SetSQLString = SQL_STR & WhereString & OrderString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Disconnects whether the fill succeeded or threw.
            disconnectDB()
        End Try

    End Sub

#End Region

End Class
