' Reads consignees from ms_Customer_Shipping and keeps, in ms_Customer_Shipping_CusRefId, the code
' a customer uses for each consignee. Every lookup goes through Fill, which points _dataTable at
' the FillTable result, so DataTable holds only the most recent lookup. Str1 is the consignee ID
' that most lookups sort by. Delete_Master marks rows with status_id -1 instead of removing them,
' and every lookup except SelectByIndex and SelectFor_EditData_Click leaves those rows out.
Imports System.Data.SqlClient

''' <summary>Master data: a customer's consignees (table ms_Customer_Shipping).</summary>
Public Class ms_Customer_Shipping
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        Transaction = 100
        ReadMaster = 101
        Popup = 102
        First_Init = 103
        opr_Select = 104
        Data_Display = 105
        SelectDataForEdit = 199
        DropDownList = 106
        UseForWCF = 107
        Shipping_Customer = 108
        ''' <summary>
        ''' An alias of ADDNEW, so it holds 0 and compares equal to ADDNEW.
        ''' </summary>
        Insert_CustomerShipping_Map_CusRefId = ADDNEW
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable
    Private _Customer_Shipping_Index As String = ""
    Private _Customer_Index As String = ""
    Private _Company_Name As String = ""
    Private _Str1 As String = ""

    Public Sub New()
        objStatus = enuOperation_Type.NULL
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

#Region "Property"
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    Public Property Company_Name() As String
        Get
            Return _Company_Name
        End Get
        Set(ByVal value As String)
            _Company_Name = value
        End Set
    End Property

    ''' <summary>The consignee's ID.</summary>
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Points _dataTable at the FillTable result for the statement and its values, so each lookup
    ''' replaces the one before.
    ''' </summary>
    Private Sub Fill(ByVal strSQL As String, ByVal ParamArray values() As Object)
        _dataTable = FillTable(strSQL, values)
    End Sub

#Region "Search"
    Public Sub SearchData_Click()
        ' Every consignee whose status_id is not -1, ordered by Company_Name, with no parameters.
        Fill(" SELECT * FROM ms_Customer_Shipping WHERE status_id <> -1 ORDER BY Company_Name ")
    End Sub

    ''' <summary>The consignees (with their country, district and province names) under the caller's conditions.</summary>
    Public Sub ShowDataForMain(ByVal strField As String, ByVal strWhere As String)
        ' A blank column list becomes *, so all columns come back; strField must not be Nothing,
        ' since Trim is called on it.
        If strField.Trim = "" Then strField = "*"
        ' strField and strWhere are joined in as text: strWhere follows the status filter, so it
        ' is empty or starts with AND, e.g. " AND Str1 = 'C01'", and the derived table keeps the
        ' table name so those conditions can use Country_Name, District and Province.
        Fill(" SELECT " & strField & " FROM (SELECT S.*, C.Country_Name, D.District, P.Province FROM ms_Customer_Shipping S " & _
             " LEFT JOIN ms_Country C ON S.Str3 = C.Country_Index LEFT JOIN ms_District D ON S.District_Index = D.District_Index " & _
             " LEFT JOIN ms_Province P ON S.Province_Index = P.Province_index) ms_Customer_Shipping WHERE status_id <> -1 " & strWhere & " ORDER BY Str1 ")
    End Sub

    ''' <summary>Consignees whose column (named by the caller) has the value.</summary>
    Public Sub getPopup_CustomerShip(ByVal strField As String, ByVal strValue As String)
        ' ColumnName throws ArgumentException before the query runs unless the text is a plain or
        ' dotted name; the value goes in as @p0.
        Fill(" SELECT * FROM ms_Customer_Shipping WHERE status_id <> -1 AND " & ColumnName(strField) & " = @p0 ORDER BY Str1 ", strValue)
    End Sub

    Public Sub SelectByIndex(ByVal Customer_Shipping_Index As String)
        ' No status filter, so a consignee marked deleted is still found by its index.
        Fill(" SELECT * FROM ms_Customer_Shipping WHERE Customer_Shipping_Index = @p0 ", Customer_Shipping_Index)
    End Sub

    Public Sub SelectFor_EditData_Click(ByVal Customer_Shipping_Index As String)
        ' Gives the same rows as SelectByIndex, deleted ones included.
        SelectByIndex(Customer_Shipping_Index)
    End Sub

    ''' <summary>The consignee with this index, or the consignees of the customer with this index.</summary>
    Public Sub SelectEditData_Click(ByVal Index As String)
        ' One value is matched against both indexes: a consignee index gives that row, a customer
        ' index gives all of that customer's consignees, sorted by Str1.
        Fill(" SELECT * FROM ms_Customer_Shipping WHERE status_id <> -1 AND (Customer_Shipping_Index = @p0 OR Customer_Index = @p0) ORDER BY Str1 ", Index)
    End Sub

    ''' <summary>The consignee with this ID (Str1).</summary>
    Public Sub SelectCustomer_Shipping_ByID(ByVal Customer_Shipping_Id As String)
        ' Matches the ID kept in Str1, leaving out rows with status_id -1.
        Fill(" SELECT * FROM ms_Customer_Shipping WHERE status_id <> -1 AND Str1 = @p0 ", Customer_Shipping_Id)
    End Sub

    ''' <summary>The customer's consignees (or just one) with the customer's own code for each (RefId).</summary>
    Public Sub getCustomer_Shipping_CusRefId(ByVal Customer_Index As String, ByVal Customer_Shipping_Index As String, ByVal strWhere As String)
        ' Every consignee with status_id other than -1 is listed, not only the customer's; the
        ' LEFT JOIN on both consignee and customer gives RefId '' where this customer has no code,
        ' and Customer_Index is the passed value on each row. An empty Customer_Shipping_Index
        ' lists them all, a given one at most that consignee; strWhere follows, so it is empty or
        ' starts with AND.
        Fill(" SELECT CS.Customer_Shipping_Index, @p0 AS Customer_Index, CS.Str1, CS.Company_Name, ISNULL(M.RefId, '') AS RefId " & _
             " FROM ms_Customer_Shipping CS LEFT JOIN ms_Customer_Shipping_CusRefId M " & _
             " ON M.Customer_Shipping_Index = CS.Customer_Shipping_Index AND M.Customer_Index = @p0 " & _
             " WHERE CS.status_id <> -1 AND (@p1 = '' OR CS.Customer_Shipping_Index = @p1) " & strWhere & " ORDER BY CS.Str1 ", _
             Customer_Index, Customer_Shipping_Index)
    End Sub
#End Region

#Region "Save"
    ''' <summary>Keeps the customer's own code (RefId) for a consignee: updated when kept, else added.</summary>
    Public Sub InsertCustomer_Shipping_CusRefId(ByVal Customer_Shipping_Index As String, ByVal Customer_Index As String, ByVal RefId As String, _
                                                ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String, ByVal Str4 As String, ByVal Str5 As String, _
                                                ByVal Flo1 As Double, ByVal Flo2 As Double, ByVal Flo3 As Double, ByVal Flo4 As Double, ByVal Flo5 As Double)
        ' Position n of values is @pn in both statements; the user name at 13 goes to update_by or
        ' add_by.
        Dim values() As Object = {Customer_Shipping_Index, Customer_Index, RefId, Str1, Str2, Str3, Str4, Str5, Flo1, Flo2, Flo3, Flo4, Flo5, W_Module.WV_UserName}
        ' The pair of consignee and customer is the key: a count above 0 updates that pair's row
        ' and 0 inserts one, e.g. a first call inserts and a second with a new RefId overwrites
        ' it.
        If Val(ScalarText(" SELECT COUNT(*) FROM ms_Customer_Shipping_CusRefId WHERE Customer_Shipping_Index = @p0 AND Customer_Index = @p1 ", Customer_Shipping_Index, Customer_Index)) > 0 Then
            ExecSql(" UPDATE ms_Customer_Shipping_CusRefId SET RefId = @p2, Str1 = @p3, Str2 = @p4, Str3 = @p5, Str4 = @p6, Str5 = @p7, " & _
                    " Flo1 = @p8, Flo2 = @p9, Flo3 = @p10, Flo4 = @p11, Flo5 = @p12, update_by = @p13, update_date = getdate() " & _
                    " WHERE Customer_Shipping_Index = @p0 AND Customer_Index = @p1 ", values)
        Else
            ExecSql(" INSERT INTO ms_Customer_Shipping_CusRefId (Customer_Shipping_Index, Customer_Index, RefId, Str1, Str2, Str3, Str4, Str5, " & _
                    " Flo1, Flo2, Flo3, Flo4, Flo5, add_by, add_date) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, getdate()) ", values)
        End If
    End Sub

    ''' <summary>Marks a consignee deleted.</summary>
    Public Sub Delete_Master(ByVal Customer_Shipping_Index As String)
        ' The row stays, with status_id -1 and the user and time stamped; SelectByIndex still
        ' returns it.
        ExecSql(" UPDATE ms_Customer_Shipping SET status_id = -1, update_by = @p1, update_date = getdate() WHERE Customer_Shipping_Index = @p0 ", _
                Customer_Shipping_Index, W_Module.WV_UserName)
    End Sub
#End Region

End Class
