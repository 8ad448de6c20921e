' Reads and writes product master rows. Searches run against PRODUCT_VIEW, a derived table of
' products not marked deleted, joined to their type and standard package descriptions. Saves write
' to ms_Product directly. SaveData draws a new index when none is given and leaves the saved index
' in Product_Index. Delete_Master sets status_id to -1 instead of removing the row, and the view's
' filter then hides it.
Imports System.Data.SqlClient

''' <summary>Master data: products (table ms_Product), the goods a SKU is kept as.</summary>
Public Class ms_Product
    Inherits MS_Base

    Private _Product_Index As String = ""
    Private _Product_Id As String = ""
    Private _Product_Name_th As String = ""

    ''' <summary>Products with their product type (ProductType) and standard package (Package).</summary>
    Private Const PRODUCT_VIEW As String = _
        " (SELECT ms_Product.*, ms_ProductType.Description AS ProductType, ms_Package.Description AS Package " & _
        " FROM ms_Product LEFT JOIN ms_ProductType ON ms_Product.ProductType_Index = ms_ProductType.ProductType_Index " & _
        " LEFT JOIN ms_Package ON ms_Product.Std_Package_Index = ms_Package.Package_Index " & _
        " WHERE ms_Product.status_id <> -1) ms_Product "

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New(Operation_Type)
    End Sub

    Public Property Product_Index() As String
        Get
            Return _Product_Index
        End Get
        Set(ByVal value As String)
            _Product_Index = value
        End Set
    End Property

    Public Property Product_Id() As String
        Get
            Return _Product_Id
        End Get
        Set(ByVal value As String)
            _Product_Id = value
        End Set
    End Property

    Public Property Product_Name_th() As String
        Get
            Return _Product_Name_th
        End Get
        Set(ByVal value As String)
            _Product_Name_th = value
        End Set
    End Property

    Public Sub Select_GetSku(ByVal strField As String, ByVal strWhere As String)
        ' A blank field list becomes "*", which also returns the ProductType and Package columns
        ' that the view adds.
        If strField.Trim = "" Then strField = "*"
        ' "WHERE 1 = 1" lets strWhere be empty or start with " AND ...". Its columns are those of
        ' the alias ms_Product.
        _dataTable = FillTable(" SELECT " & strField & " FROM " & PRODUCT_VIEW & " WHERE 1 = 1 " & strWhere & " ORDER BY Product_Id ")
    End Sub

    ''' <summary>The first 200 products under the caller's conditions.</summary>
    Public Sub SearchData_ClickTop200(ByVal strField As String, ByVal strWhere As String)
        If strField.Trim = "" Then strField = "*"
        ' TOP is applied after ORDER BY Product_Id, so these are the first 200 matches by product
        ' ID.
        _dataTable = FillTable(" SELECT TOP 200 " & strField & " FROM " & PRODUCT_VIEW & " WHERE 1 = 1 " & strWhere & " ORDER BY Product_Id ")
    End Sub

    Public Sub getPopup_Search(ByVal strWhere As String)
        ' Gives the popup every view column, sorted by Product_Id.
        Select_GetSku("", strWhere)
    End Sub

    ''' <summary>Adds the product when Index is empty, else updates it.</summary>
    Public Function SaveData(ByVal Index As String, ByVal Product_Id As String, ByVal Name_th As String, ByVal Name_en As String, _
                             ByVal ProductType_Index As String, ByVal Std_Package_Index As String, ByVal Std_Unit_Cost As Double) As Boolean
        ' Only an exactly empty Index counts as new. Any other value goes to the UPDATE, which
        ' changes nothing unless a row has that index.
        Dim isNew As Boolean = (Index = "")
        If isNew Then Index = New Sy_AutoNumber().getSys_Value("Product_Index")
        ' Each value's position in this array is the number of its @p name. INSERT and UPDATE
        ' share the array, and the UPDATE uses @p0 only in its WHERE.
        Dim values() As Object = {Index, Product_Id, Name_th, Name_en, ProductType_Index, Std_Package_Index, Std_Unit_Cost, W_Module.WV_UserName}
        If isNew Then
            ExecSql(" INSERT INTO ms_Product (Product_Index, Product_Id, Product_Name_th, Product_Name_en, ProductType_Index, Std_Package_Index, " & _
                    " Std_Unit_Cost, status_id, add_by, add_date) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 0, @p7, getdate()) ", values)
        Else
            ' status_id is not set here, so saving a deleted product keeps it deleted and out of
            ' PRODUCT_VIEW.
            ExecSql(" UPDATE ms_Product SET Product_Id = @p1, Product_Name_th = @p2, Product_Name_en = @p3, ProductType_Index = @p4, " & _
                    " Std_Package_Index = @p5, Std_Unit_Cost = @p6, update_by = @p7, update_date = getdate() WHERE Product_Index = @p0 ", values)
        End If
        ' After a save, Product_Index holds the saved index, including a newly drawn one.
        _Product_Index = Index
        Return True
    End Function

    ''' <summary>Marks a product deleted.</summary>
    Public Sub Delete_Master(ByVal Product_Index As String)
        ' @p0 is the product and @p1 the user.
        ExecSql(" UPDATE ms_Product SET status_id = -1, update_by = @p1, update_date = getdate() WHERE Product_Index = @p0 ", Product_Index, W_Module.WV_UserName)
    End Sub

End Class
