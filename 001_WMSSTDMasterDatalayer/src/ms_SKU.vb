' Reads and writes SKU master data. SKU searches fill the shared DataTable through Fill from
' SKU_VIEW. That is a derived table of SKUs not marked deleted, joined to their product, product
' type, base package with its dimension ratio, brand and model. Package searches start from
' PACKAGE_SQL over the undeleted ms_SKURatio rows. AutoInsertSKU first checks the SKU ID with
' getSKU_Index, then finds or adds the package and adds the product, SKU and ratio rows, drawing
' each index from Sy_AutoNumber. It leaves the new indexes in Sku_Index and Package_Index.
Imports System.Data.SqlClient

''' <summary>Master data of the stock keeping units (table ms_SKU) with their packages (ms_SKURatio).</summary>
Public Class ms_SKU
    Inherits DBType_SQLServer

    ''' <summary>
    ''' The first five members take 0 to 4; the rest are numbered 100 to 146.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        All = 100
        Browse = 101
        ByIndex = 102
        Combobox = 103
        ''' <summary>
        ''' Equals ADDNEW, so both names compare equal as 0.
        ''' </summary>
        Create_No_Have_AutoNo = ADDNEW
        enuSelect_Option = 104
        execute_data = 105
        ForGetData = 106
        [GET] = 107
        GET_WMS = 108
        getdata = 109
        GetPopup = 110
        getSKU_Index = 111
        getSKU_LORDATIX = 112
        GetSKUPackageBySkuIndex = 113
        Inbound = 114
        Input_Define_with_Master = 115
        Inquiry = 116
        Load = 117
        Move = 118
        Multi_Select = 119
        None = 120
        [Nothing] = 121
        OP_Nothing = 122
        Order_Customer = 123
        OrderDataLayer = 124
        Other = 125
        PopupSearch = 126
        READ = 127
        Read_Master = 128
        Receive = 129
        ReportData = 130
        ROW_SELECT = 131
        SearchByCriteria = 132
        SearchData = 133
        SELECT_BY = 134
        SELECT_BY_Condtion = 135
        selectMasterList = 136
        SelectOne = 137
        singleSearchByName = 138
        SkipPaging = 139
        Sku_Select_Detail = 140
        SnapShort = 141
        Use = 142
        View = 143
        Zero = 144
        oper_Read = 145
        Bindingsource = 146
    End Enum

    ''' <summary>
    ''' Holds the constructor's operation type; the parameterless constructor stores NULL.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Every search replaces this table. Read DataTable before running the next search on the same
    ''' object.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""

    Private _Sku_Index As String = ""
    Private _Package_Index As String = ""
    Private _UnitWeight_Index As String = ""
    Private _Max_Weight As Double
    Private _Max_Volume As Double
    Private _Qty_Per_Pallet As Double

    ''' <summary>SKUs with their product, product type, base package (with its dimension type), unit weight, brand
    ''' and model, under the name ms_Sku.</summary>
    Private Const SKU_VIEW As String = _
        " (SELECT ms_SKU.*, ms_Product.Product_Id, ms_Product.Product_Name_th, ms_Product.Product_Name_en, " & _
        " ms_Product.ProductType_Index, ms_ProductType.ProductType_Id, ms_ProductType.Description AS ProductType, " & _
        " ms_Package.Description AS Package, ISNULL(ms_DimensionType.Ratio, 1) AS DimensionRatio, " & _
        " ISNULL(ms_DimensionType.DimensionType_Id, N'') AS DimensionType_Id, ms_SKU.Unit_Weight AS UnitWeight, " & _
        " ms_Brand.Description AS Brand, ms_Model.Description AS Model " & _
        " FROM ms_SKU LEFT JOIN ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index " & _
        " LEFT JOIN ms_ProductType ON ms_Product.ProductType_Index = ms_ProductType.ProductType_Index " & _
        " LEFT JOIN ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index " & _
        " LEFT JOIN ms_DimensionType ON ms_Package.DimensionType_Index = ms_DimensionType.DimensionType_Index " & _
        " LEFT JOIN ms_Brand ON ms_SKU.Brand_Index = ms_Brand.Brand_Index " & _
        " LEFT JOIN ms_Model ON ms_SKU.Model_Index = ms_Model.Model_Index " & _
        " WHERE ms_SKU.status_id <> -1) ms_Sku "

    ''' <summary>The packages of the SKUs with their ratio (Package_Index, Package, Description, Ratio).</summary>
    Private Const PACKAGE_SQL As String = _
        " SELECT ms_SKURatio.*, ms_Package.Description AS Package, ms_Package.Description " & _
        " FROM ms_SKURatio INNER JOIN ms_Package ON ms_SKURatio.Package_Index = ms_Package.Package_Index " & _
        " WHERE ms_SKURatio.status_id <> -1 "

    Public Sub New()
        objStatus = enuOperation_Type.NULL
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

#Region "Property"
    ''' <summary>
    ''' Returns the stored table itself, so a caller's edits stay in it until the next search
    ''' replaces it.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Only getSKU_Index sets this value; other scalar lookups return their result without storing
    ''' it.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property

    Public Property UnitWeight_Index() As String
        Get
            Return _UnitWeight_Index
        End Get
        Set(ByVal value As String)
            _UnitWeight_Index = value
        End Set
    End Property

    Public Property Max_Weight() As Double
        Get
            Return _Max_Weight
        End Get
        Set(ByVal value As Double)
            _Max_Weight = value
        End Set
    End Property

    Public Property Max_Volume() As Double
        Get
            Return _Max_Volume
        End Get
        Set(ByVal value As Double)
            _Max_Volume = value
        End Set
    End Property

    Public Property Qty_Per_Pallet() As Double
        Get
            Return _Qty_Per_Pallet
        End Get
        Set(ByVal value As Double)
            _Qty_Per_Pallet = value
        End Set
    End Property
#End Region

    Private Sub Fill(ByVal strSQL As String, ByVal ParamArray values() As Object)
        _dataTable = FillTable(strSQL, values)
    End Sub

#Region "Search"
    Public Sub SearchData_Click(ByVal strField As String, ByVal strWhere As String)
        If strField.Trim = "" Then strField = "*"
        ' The caller's strWhere must start with " AND" and name columns of the alias ms_Sku, such
        ' as Product_Id or ProductType_Id.
        Fill(" SELECT " & strField & " FROM " & SKU_VIEW & " WHERE 1 = 1 " & strWhere & " ORDER BY Sku_Id ")
    End Sub

    Public Sub SearchData_ByIndex(ByVal Sku_Index As String)
        ' SKU_VIEW excludes deleted SKUs, so a deleted index gives an empty table.
        Fill(" SELECT * FROM " & SKU_VIEW & " WHERE Sku_Index = @p0 ", Sku_Index)
    End Sub

    ''' <summary>One column (named by the caller) of one SKU.</summary>
    Public Sub SearchColume_ByIndex(ByVal Sku_Index As String, ByVal Colume As String)
        ' The column name passes through ColumnName before it joins the SQL; the index goes in as
        ' @p0.
        Fill(" SELECT " & ColumnName(Colume) & " FROM " & SKU_VIEW & " WHERE Sku_Index = @p0 ", Sku_Index)
    End Sub

    Public Sub SelectData_For_Edit(ByVal Sku_Index As String)
        SearchData_ByIndex(Sku_Index)
    End Sub

    Public Sub getSKU_Detail(ByVal Sku_Id As String)
        ' Every undeleted SKU with this ID is returned, not just one.
        Fill(" SELECT * FROM " & SKU_VIEW & " WHERE Sku_Id = @p0 ", Sku_Id)
    End Sub

    Public Sub getSKU_Detail_BySKU_ID(ByVal Sku_Id As String)
        getSKU_Detail(Sku_Id)
    End Sub

    ''' <summary>The SKU with this barcode (Barcode1, Barcode2 or its ID) and the ratio of its own package, with the caller's conditions.</summary>
    Public Sub getSKU_Detail_ByCode(ByVal Barcode As String, ByVal Package_Index As String, ByVal Customer_Index As String, ByVal strWhere As String)
        ' The code may match Barcode1, Barcode2 or the SKU ID. An empty Package_Index or
        ' Customer_Index makes its "@p = ''" test true, which turns that filter off. For example,
        ' with code X, package "" and customer C1, every SKU of customer C1 coded X is returned,
        ' whatever its package. Ratio is the ratio of the SKU's own base package, or NULL when
        ' there is no undeleted ratio row for it.
        Fill(" SELECT *, (SELECT TOP 1 Ratio FROM ms_SKURatio R WHERE R.Sku_Index = ms_Sku.Sku_Index AND R.Package_Index = ms_Sku.Package_Index AND R.status_id <> -1) AS Ratio " & _
             " FROM " & SKU_VIEW & " WHERE (Barcode1 = @p0 OR Barcode2 = @p0 OR Sku_Id = @p0) " & _
             " AND (@p1 = '' OR Package_Index = @p1) AND (@p2 = '' OR Customer_Index = @p2) " & strWhere, Barcode, Package_Index, Customer_Index)
    End Sub

    ''' <summary>The SKU whose package barcode (ms_SKURatio.Barcode) is given, with that package's ratio.</summary>
    Public Sub getSKU_Detail_ByCode_Package(ByVal Barcode As String)
        ' One row comes back for each matching package row. Barcode_Package_Index names the
        ' package of the scanned barcode, while Package_Index from ms_Sku.* stays the SKU's base
        ' package.
        Fill(" SELECT ms_Sku.*, ms_SKURatio.Package_Index AS Barcode_Package_Index, ms_SKURatio.Ratio FROM " & SKU_VIEW & _
             " INNER JOIN ms_SKURatio ON ms_Sku.Sku_Index = ms_SKURatio.Sku_Index " & _
             " WHERE ms_SKURatio.Barcode = @p0 AND ms_SKURatio.status_id <> -1 ", Barcode)
    End Sub

    ''' <summary>
    ''' The packages of the SKU that has the barcode; with UsePackageBarcode only the package the
    ''' barcode belongs to.
    ''' </summary>
    Public Sub getPackage_ByBarcode(ByVal Barcode As String, ByVal UsePackageBarcode As Boolean)
        ' With UsePackageBarcode, the search looks up only the ratio rows carrying this barcode.
        ' Without it, the barcode or ID finds the SKUs, and all their packages are listed,
        ' smallest ratio first.
        If UsePackageBarcode Then
            Fill(PACKAGE_SQL & " AND ms_SKURatio.Barcode = @p0 ", Barcode)
        Else
            ' This subquery reads ms_SKU itself, with the same deleted filter as the view.
            Fill(PACKAGE_SQL & " AND ms_SKURatio.Sku_Index IN (SELECT Sku_Index FROM ms_SKU WHERE status_id <> -1 " & _
                 " AND (Barcode1 = @p0 OR Barcode2 = @p0 OR Sku_Id = @p0)) ORDER BY ms_SKURatio.Ratio ", Barcode)
        End If
    End Sub

    Public Sub getSKU_Package(ByVal Sku_Index As String)
        Fill(PACKAGE_SQL & " AND ms_SKURatio.Sku_Index = @p0 ORDER BY ms_SKURatio.Ratio ", Sku_Index)
    End Sub

    ''' <summary>The item packages of the SKU.</summary>
    Public Sub getSKU_PackageItem(ByVal Sku_Index As String)
        ' A NULL isItem_Package counts as 0, so that package is left out.
        Fill(PACKAGE_SQL & " AND ms_SKURatio.Sku_Index = @p0 AND ISNULL(ms_Package.isItem_Package, 0) = 1 ORDER BY ms_SKURatio.Ratio ", Sku_Index)
    End Sub

    ''' <summary>The packages a receipt in the given package can be counted in (ratio not above it), largest first.</summary>
    Public Sub getSKU_PackageReceive(ByVal Sku_Index As String, ByVal Package_Index As String)
        ' The subquery finds the ratio of the given package. Only packages at or below that ratio
        ' remain, largest first. For example, with ratios 1, 12 and 144 and a given package of 12,
        ' the result is 12 then 1. If the given package has no ratio row, ISNULL compares each row
        ' with its own ratio, so every package is listed.
        Fill(PACKAGE_SQL & " AND ms_SKURatio.Sku_Index = @p0 AND ms_SKURatio.Ratio <= ISNULL((SELECT TOP 1 Ratio FROM ms_SKURatio " & _
             " WHERE Sku_Index = @p0 AND Package_Index = @p1 AND status_id <> -1), ms_SKURatio.Ratio) ORDER BY ms_SKURatio.Ratio DESC ", Sku_Index, Package_Index)
    End Sub

    ''' <summary>True when a receipt of the SKU needs its production lot (PLot).</summary>
    Public Function isPlot_Value(ByVal Sku_Index As String) As Boolean
        ' A NULL IsPlot reads as 0; any nonzero flag gives True.
        Return Val(ScalarText(" SELECT ISNULL(IsPlot, 0) FROM ms_SKU WHERE Sku_Index = @p0 ", Sku_Index)) <> 0
    End Function

    Public Function getSKU_Index(ByVal Sku_Id As String) As String
        ' TOP 1 picks one undeleted SKU with the ID. AutoInsertSKU treats an empty result as "not
        ' kept yet".
        _scalarOutput = ScalarText(" SELECT TOP 1 Sku_Index FROM ms_SKU WHERE Sku_Id = @p0 AND status_id <> -1 ", Sku_Id)
        Return _scalarOutput
    End Function

    Public Sub getPopup_Search(ByVal strWhere As String)
        ' The same as SearchData_Click with all columns.
        Fill(" SELECT * FROM " & SKU_VIEW & " WHERE 1 = 1 " & strWhere & " ORDER BY Sku_Id ")
    End Sub

    Public Sub getSKU_LORDATIX(ByVal strWhere As String)
        getPopup_Search(strWhere)
    End Sub

    ''' <summary>The SKUs of one order's items.</summary>
    Public Sub GetPopup_Search_ByOrder_Index(ByVal Order_Index As String)
        ' IN lists a SKU once even when several items of the order carry it.
        Fill(" SELECT * FROM " & SKU_VIEW & " WHERE Sku_Index IN (SELECT Sku_Index FROM tb_OrderItem WHERE Order_Index = @p0) ORDER BY Sku_Id ", Order_Index)
    End Sub

    Public Sub getPopup_Product(ByVal Sku_Index As String)
        SearchData_ByIndex(Sku_Index)
    End Sub

    ''' <summary>SKUs whose column (named by the caller) has the value.</summary>
    Public Sub getPopup_SKU(ByVal strField As String, ByVal strValue As String)
        ' The column name goes through ColumnName; the value is bound as @p0.
        Fill(" SELECT * FROM " & SKU_VIEW & " WHERE " & ColumnName(strField) & " = @p0 ", strValue)
    End Sub

    ''' <summary>SKUs, or with a zone only those set to it in config_ZoneSystem, with more conditions.</summary>
    Public Sub GetSku_Config(Optional ByVal Zone_Index As String = "", Optional ByVal strWhere As String = "")
        ' An empty Zone_Index makes "@p0 = ''" true and lists all SKUs. Otherwise only SKUs that
        ' config_ZoneSystem links to the zone are listed.
        Fill(" SELECT Sku_Index, Sku_Id, Str1, Package, ProductType FROM " & SKU_VIEW & _
             " WHERE (@p0 = '' OR Sku_Index IN (SELECT Sku_Index FROM config_ZoneSystem WHERE Zone_Index = @p0)) " & strWhere & _
             " ORDER BY Sku_Id ", Zone_Index)
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' Adds a SKU met for the first time: its product (same ID and name, product type by ID), its
    ''' base package found by name or added, and the ratio of that package. False when the SKU ID
    ''' is already kept.
    ''' </summary>
    Public Function AutoInsertSKU(ByVal Sku_Id As String, ByVal Sku_Name As String, ByVal Unit As String, ByVal Ratio As Double, _
                                  ByVal ProductType_Id As String, ByVal Barcode1 As String, ByVal Barcode2 As String, _
                                  ByVal Price1 As Double, ByVal Customer_Index As String, ByVal Unit_Weight As Double, _
                                  ByVal Unit_Volume As Double, ByVal Qty_Per_Pallet As Double, ByVal Str2 As String) As Boolean
        ' An ID already kept returns False before anything is written. The check also overwrites
        ' ScalarOutput.
        If getSKU_Index(Sku_Id) <> "" Then Return False
        Dim objAuto As New Sy_AutoNumber
        ' The unit text may match a package's description or its ID.
        Dim strPackage_Index As String = ScalarText(" SELECT TOP 1 Package_Index FROM ms_Package WHERE (Description = @p0 OR Package_Id = @p0) AND status_id <> -1 ", Unit)
        If strPackage_Index = "" Then
            strPackage_Index = objAuto.getSys_Value("Package_Index")
            ' A new package takes the unit text as both its ID and its description, and is not
            ' flagged as an item package.
            ExecSql(" INSERT INTO ms_Package (Package_Index, Package_Id, Description, isItem_Package, status_id, add_by, add_date) VALUES (@p0, @p1, @p1, 0, 0, @p2, getdate()) ", _
                    strPackage_Index, Unit, W_Module.WV_UserName)
        End If
        Dim strProductType_Index As String = ScalarText(" SELECT TOP 1 ProductType_Index FROM ms_ProductType WHERE ProductType_Id = @p0 AND status_id <> -1 ", ProductType_Id)
        Dim strProduct_Index As String = objAuto.getSys_Value("Product_Index")
        ' The SKU ID doubles as the product ID, and the one name fills both the Thai and English
        ' names.
        ExecSql(" INSERT INTO ms_Product (Product_Index, Product_Id, Product_Name_th, Product_Name_en, ProductType_Index, Std_Package_Index, status_id, add_by, add_date) " & _
                " VALUES (@p0, @p1, @p2, @p2, @p3, @p4, 0, @p5, getdate()) ", strProduct_Index, Sku_Id, Sku_Name, strProductType_Index, strPackage_Index, W_Module.WV_UserName)
        ' The new index goes in the field, so Sku_Index gives the added SKU afterwards.
        _Sku_Index = objAuto.getSys_Value("Sku_Index")
        ExecSql(" INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Product_Index, Package_Index, Customer_Index, Barcode1, Barcode2, Price1, " & _
                " Unit_Weight, Unit_Volume, Qty_Per_Pallet, status_id, add_by, add_date) " & _
                " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, 0, @p13, getdate()) ", _
                _Sku_Index, Sku_Id, Sku_Name, Str2, strProduct_Index, strPackage_Index, Customer_Index, Barcode1, Barcode2, Price1, _
                Unit_Weight, Unit_Volume, Qty_Per_Pallet, W_Module.WV_UserName)
        ' A ratio of 0 or below is stored as 1; for example, 0 is saved as 1 and 12 as 12.
        ExecSql(" INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id, add_by, add_date) VALUES (@p0, @p1, @p2, @p3, 0, @p4, getdate()) ", _
                objAuto.getSys_Value("SKURatio_Index"), _Sku_Index, strPackage_Index, If(Ratio > 0, Ratio, 1), W_Module.WV_UserName)
        ' After the call, Package_Index holds the base package, found or newly added.
        _Package_Index = strPackage_Index
        Return True
    End Function
#End Region

End Class
