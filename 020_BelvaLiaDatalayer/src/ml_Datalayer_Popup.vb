' Runs read-only lookup queries for popup and combo lists. Each public method builds a SELECT
' string, hands it to the inherited SQL Server helper and copies the result into _dataTable. Every
' method follows the same order: set SetSQLString, call connectDB and EXEC_DataAdapter, read
' GetDataTable, and call disconnectDB in Finally so it runs whether or not the query throws. All
' results share one field, so each call replaces the previous table, and callers read DataTable
' after the call they made. Most methods append a caller-written SQL fragment after an existing
' WHERE condition, so that fragment must be empty or start with AND. Several queries alias columns
' to chkSelect, Type, Type_Index, Type_Id and Type_Desc, which gives their rows a common shape.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class ml_Datalayer_Popup
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Holds only the last query's result; each method replaces it rather than merging rows into
    ''' it.
    ''' </summary>
    Private _dataTable As New DataTable

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Returns every column of ms_process rows whose status is not -1 and whose useCharge is 1.
    ''' </summary>
    Public Sub getCboProcess()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  FROM ms_process  WHERE    status_id <> -1  and useCharge = 1 "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' When ColumnName is empty, lists the subclasses of the product class given by _Index.
    ''' pFilterValue is appended as raw SQL after the status test, so it must be empty or begin with
    ''' a condition such as AND.
    ''' </summary>
    Public Sub SearchData_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal _Index As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            If ColumnName = "" Then
                ' Single quotes in _Index are doubled, so a value like A'1 is sent as 'A''1' and
                ' stays inside the string literal.
                strSQL = "SELECT     *    FROM       ms_Product_SubClass where ProductClass_Index ='" & Replace(_Index, "'", "''") & "'  And Status_id <> -1 "
                strWhere = pFilterValue
            Else

            End If

            SetSQLString = strSQL & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' When ColumnName is empty, returns every active product class with its customer columns. The
    ''' LEFT JOIN keeps classes whose customer_index has no customer row, leaving those columns
    ''' null.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            If ColumnName = "" Then
                strSQL = " SELECT     *    FROM       dbo.ms_Product_Class  LEFT JOIN  dbo.ms_customer ON dbo.ms_Product_Class.customer_index = dbo.ms_customer.customer_index  where dbo.ms_Product_Class.status_id <> -1"
                strWhere = ""
            Else

            End If

            SetSQLString = strSQL & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Groups active ms_Package rows by Description and sums their three dimensions; for example,
    ''' two rows named Box with Dimension_Hi 10 and 20 give one row with Dimension_Hi 30.
    ''' WhereString is placed between the base WHERE and the GROUP BY, so it must start with AND,
    ''' and it filters rows before they are grouped.
    ''' </summary>
    Public Sub GetPopup_Search(ByVal WhereString As String, ByVal isItem_Package As Integer)
        Dim strSQL, strSQL_1 As String
        Dim strOrderby As String = ""
        strSQL = ""
        Try
            ' Type_Index, Type_Id and Type_Desc are all set to Description, because it is the only
            ' non-aggregated column the GROUP BY allows.
            strSQL_1 = "  SELECT  0 as chkSelect,Description,Sum(Dimension_Hi) as Dimension_Hi,sum(Dimension_Wd) as Dimension_Wd,sum(Dimension_Len) as Dimension_Len "
            strSQL_1 += "          ,Description as Type_Index,Description as Type_Id   "
            strSQL_1 += "          ,Description as Type_Desc,'PACKAGE' as Type   "
            strSQL_1 += " FROM ms_Package "
            ' isItem_Package is turned into text inside quotes, so 1 becomes '1' and is compared
            ' with the column as a string literal.
            strSQL_1 += " where status_id <> -1 and isItem_Package = '" & isItem_Package & "'"
            ' strOrderby holds the GROUP BY clause here, and it has to come after WhereString in
            ' the final text.
            strOrderby = " GROUP BY Description "
            SetSQLString = strSQL_1 & WhereString & strOrderby
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Co_chk is fixed at 0 for every row, whereas getLocation_case returns the same view with
    ''' Co_chk set to 1.
    ''' </summary>
    Public Sub getLocation()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT   Co_chk=0 ,  *  FROM VIEW_Location_Search  WHERE    status_id <> -1  "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' StrAnd is appended after the status filter, so it must be empty or begin with AND; an empty
    ''' string returns the same rows as getLocation, apart from Co_chk.
    ''' </summary>
    Public Sub getLocation_case(ByVal StrAnd As String)
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT  Co_chk=1 ,   *  FROM VIEW_Location_Search  WHERE    status_id <> -1  "

            SetSQLString = strSQL & StrAnd
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' GetRow picks the row limit: -1 gives no TOP, a positive value such as 50 gives TOP 50, and 0
    ''' or any other negative value gives TOP 200.
    ''' </summary>
    Public Sub getPopup_Search_ByCustomer(ByVal WhereString As String, Optional ByVal GetRow As Integer = -1)
        Dim strSQL As String = ""

        Try
            If GetRow = -1 Then
                strSQL = "  SELECT "
            ElseIf GetRow > 0 Then
                strSQL = "  SELECT     TOP " & GetRow
            Else
                strSQL = "  SELECT     TOP 200 "
            End If

            ' CONVERT(bit, 0) makes chkSelect a false boolean column rather than an integer.
            strSQL += "    CONVERT(bit, 0) AS chkSelect,ms_SKU.Location_Index,ms_SKU.Sku_Index, ms_SKU.Str1, ms_SKU.Str2, ms_SKU.Str4, ms_SKU.Sku_Id, ms_Product.Product_Name_th, ms_SKU.Price1"
            strSQL += "          ,ms_SKU.Sku_Index as Type_Index,ms_SKU.Sku_Id as Type_Id   "
            strSQL += "          ,ms_SKU.Str1 as Type_Desc,'PRODUCT' as Type   "
            strSQL += "            ,ms_Customer.Customer_Index, ms_Customer.Customer_Name, ms_Customer.Title, ms_Supplier.Supplier_Id"
            strSQL += "             ,ms_Supplier.Supplier_Name, ms_Supplier.Supplier_Index,ms_Package.Description as Package"
            ' Only SKUs with a matching product row are returned. Supplier, customer and package
            ' are outer joins, so when one is missing its columns are null.
            strSQL += " FROM         ms_SKU INNER JOIN"
            strSQL += "             ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index LEFT OUTER JOIN"
            strSQL += "        ms_Supplier ON ms_SKU.Supplier_Index = ms_Supplier.Supplier_Index LEFT OUTER JOIN"
            strSQL += "    ms_Customer ON ms_SKU.Customer_Index = ms_Customer.Customer_Index LEFT OUTER JOIN"
            strSQL += "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index"
            strSQL += "    WHERE(ms_SKU.status_id <> -1) "

            ' WhereString sits between the status filter and the ORDER BY, so TOP keeps the first
            ' rows by ascending SKU_index after WhereString has filtered them.
            SetSQLString = strSQL & WhereString & "order by ms_SKU.SKU_index ASC"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same GetRow limits as getPopup_Search_ByCustomer. The outer join to tb_PackingBom
    ''' yields one row per packing BOM of a SKU, so TOP counts those joined rows, and a SKU without
    ''' a packing BOM appears once with a null PackingBom_Index.
    ''' </summary>
    Public Sub getPopup_Product(ByVal WhereString As String, Optional ByVal GetRow As Integer = -1)
        Dim strSQL As String
        Dim strOrderby As String = ""
        strSQL = ""
        Try
            If GetRow = -1 Then
                strSQL = "  SELECT "
            ElseIf GetRow > 0 Then
                strSQL = "  SELECT     TOP " & GetRow
            Else
                strSQL = "  SELECT     TOP 200 "
            End If
            strSQL += "  CONVERT(bit, 0) AS chkSelect"
            strSQL += "          ,ms_SKU.Sku_Index as Type_Index,ms_SKU.Sku_Id as Type_Id   "
            strSQL += "          ,ms_SKU.Str1 as Type_Desc,'PRODUCT' as Type   "
            strSQL += "         ,tb_PackingBom.PackingBom_Index ,dbo.ms_SKU.Sku_Index, dbo.ms_SKU.Sku_Id,dbo.ms_SKU.Customer_Index , dbo.ms_SKU.Qty_Per_Pallet, dbo.ms_SKU.Str1, dbo.ms_SKU.Str2, dbo.ms_SKU.Str4,dbo.ms_SKU.Price1, "
            strSQL += "          dbo.ms_SKU.Str5,dbo.ms_SKU.Location_Index,dbo.ms_SKU.Str10, dbo.ms_Brand.Description AS Brand_Des, dbo.ms_Model.Description AS Model_Des, dbo.ms_SKU.Package_Index, "
            strSQL += "         dbo.ms_Product.ProductType_index,dbo.ms_PalletType.PalletType_Id, dbo.ms_PalletType.Pallet_Name,dbo.ms_PalletType.PalletType_Index,dbo.ms_Package.Description, dbo.ms_SKU.ProductClass_Index, dbo.ms_SKU.ProductSubClass_Index , dbo.ms_SKU.UnitWeight_Index , dbo.ms_SKU.Unit_Volume,ms_Package.Description as Package "
            strSQL += "  FROM         dbo.ms_SKU INNER JOIN"
            strSQL += "               dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index LEFT OUTER JOIN"
            strSQL += "   dbo.ms_Package ON dbo.ms_SKU.Package_Index = dbo.ms_Package.Package_Index LEFT OUTER JOIN"
            strSQL += "     dbo.ms_PalletType ON dbo.ms_SKU.PalletType_Index = dbo.ms_PalletType.PalletType_Index LEFT OUTER JOIN"
            strSQL += "   dbo.ms_Brand ON dbo.ms_SKU.Brand_Index = dbo.ms_Brand.Brand_Index LEFT OUTER JOIN"
            strSQL += "   dbo.ms_Model ON dbo.ms_SKU.Model_Index = dbo.ms_Model.Model_Index LEFT OUTER JOIN"
            strSQL += "    tb_PackingBom ON ms_SKU.Sku_Index = tb_PackingBom.Sku_Index  "
            strSQL += " WHERE   ms_SKU.status_id <> -1    "

            ' WhereString is placed between the status filter and this ORDER BY, so it must start
            ' with AND.
            strOrderby += " ORDER BY ms_SKU.Sku_Id"
            SetSQLString = strSQL & WhereString & strOrderby
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the SKUs on the lines of one order, with the same GetRow limits as the other popup
    ''' searches.
    ''' </summary>
    Public Sub GetPopup_Search_ByOrder_Index(ByVal pstrOrder_Index As String, Optional ByVal GetRow As Integer = -1)
        Dim strSQL As String = ""
        Dim strOrderby As String = ""

        Try
            If GetRow = -1 Then
                strSQL = "  SELECT "
            ElseIf GetRow > 0 Then
                strSQL = "  SELECT     TOP " & GetRow
            Else
                strSQL = "  SELECT     TOP 200 "
            End If
            strSQL += "   CONVERT(bit, 0) AS chkSelect,ms_SKU.Location_Index,tb_OrderItem.OrderItem_Index, ms_SKU.Sku_Index,ms_SKU.Sku_Id, ms_Product.Product_Name_th, ms_SKU.Str1,ms_SKU.Str2 ,ms_SKU.Qty_Per_Pallet,ms_SKU.Str4 ,ms_SKU.Str5,ms_Brand.Description as Brand_Des, ms_model.Description as model_des,ms_SKU.Package_Index,ms_SKU.Price1"
            strSQL += "          ,ms_SKU.Sku_Index as Type_Index,ms_SKU.Sku_Id as Type_Id   "
            strSQL += "          ,ms_SKU.Str1 as Type_Desc,'PRODUCT' as Type ,ms_Package.Description as Package  "
            strSQL += " FROM  tb_OrderItem LEFT JOIN ms_SKU ON "
            strSQL += "         tb_OrderItem.Sku_Index = ms_SKU.Sku_Index Left JOIN "
            strSQL += "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index LEFT JOIN "
            strSQL += "         ms_Brand ON ms_SKU.Brand_Index = ms_Brand.Brand_Index LEFT JOIN "
            strSQL += "         ms_Model ON ms_SKU.Model_Index = ms_Model.Model_Index  LEFT OUTER JOIN"
            strSQL += "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index"
            ' Because the WHERE tests ms_SKU columns, an order line whose SKU row is missing has
            ' nulls there and is dropped despite the LEFT JOIN. SKUs with str10 equal to 4 or null
            ' are dropped as well. Quotes in the order index are doubled so the value stays inside
            ' its literal.
            strSQL += " WHERE   ms_SKU.status_id <> -1  and ms_SKU.str10 <> 4  AND tb_OrderItem.Order_Index = '" & Replace(pstrOrder_Index, "'", "''") & "'"
            strSQL += "order by ms_SKU.SKU_index ASC"


            SetSQLString = strSQL & strOrderby
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns active product types, with Type set to 'PRODUCTTYPE' and Type_Index, Type_Id and
    ''' Type_Desc taken from the type's own columns, followed by every column again through *.
    ''' strAND is appended after the status test, so it must be empty or start with AND.
    ''' </summary>
    Public Sub getProductType(ByVal strAND As String)
        Dim strSQL As String = ""

        Try
            strSQL = " SELECT    convert(bit,0) as chkSelect,'PRODUCTTYPE' as Type,ProductType_Index as Type_Index,ProductType_Id as Type_Id,Description as Type_Desc,*    FROM      ms_ProductType where status_id  not in (-1) "

            SetSQLString = strSQL & strAND
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' WHERE 1=1 lets strAND always begin with AND, and an empty strAND returns every row of the
    ''' named view. ViewName is placed in the FROM clause exactly as given, so it must be a valid
    ''' object name.
    ''' </summary>
    Public Sub getVIEW(ByVal strAND As String, ByVal ViewName As String)
        Dim strSQL As String = ""

        Try
            strSQL = "SELECT  convert(bit,0) as chkSelect,* FROM " & ViewName & " WHERE 1=1  "

            SetSQLString = strSQL & strAND
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
End Class
