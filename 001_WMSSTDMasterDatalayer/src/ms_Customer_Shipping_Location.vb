' Reads and writes the delivery places of consignees in ms_Customer_Shipping_Location. Lookups go
' through Fill, which points _dataTable at the FillTable result, so DataTable shows only the last
' lookup. SaveData inserts or updates one row and then leaves the index it used in
' Customer_Shipping_Location_Index, so after adding a location the caller reads the new index
' there. The values are passed in the order of their @p0, @p1 ... placeholders, while the caller's
' WHERE text and column name are joined into the statement text.
Imports System.Data.SqlClient

''' <summary>Master data: the delivery places of a consignee (table ms_Customer_Shipping_Location).</summary>
Public Class ms_Customer_Shipping_Location
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        Transaction = 100
        Read = 101
        Add_by_Click = ADDNEW
        Show_Form = 102
        Initial = 103
        Popup = 104
        Select_Record = 105
        DropDownList = 106
        Edit = UPDATE
        getAllData_In_Popup = 107
        UseForWCF = 108
        SearchForExist = 109
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Empty until SaveData runs; any value a caller sets is overwritten by the next save.
    ''' </summary>
    Private _Customer_Shipping_Location_Index As String = ""

    Public Sub New()
        objStatus = enuOperation_Type.NULL
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>The location saved last (a new one gets its index here).</summary>
    Public Property Customer_Shipping_Location_Index() As String
        Get
            Return _Customer_Shipping_Location_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Location_Index = value
        End Set
    End Property

    Private Sub Fill(ByVal strSQL As String, ByVal ParamArray values() As Object)
        _dataTable = FillTable(strSQL, values)
    End Sub

    ''' <summary>Locations under the caller's condition, which starts with its own WHERE.</summary>
    Public Sub getCus_Ship_Locartion_SearchPopUp(ByVal strWhere As String)
        ' The inner query drops rows with status_id -1 and adds System_Index (a copy of the
        ' index), Customer_Id (the consignee's Str1) and Company_Name; the outer alias keeps the
        ' table name, so strWhere is empty or starts with WHERE and can use those columns. No
        ' ORDER BY is given, so the server picks the row order.
        Fill(" SELECT * FROM (SELECT L.*, L.Customer_Shipping_Location_Index AS System_Index, CS.Str1 AS Customer_Id, CS.Company_Name " & _
             " FROM ms_Customer_Shipping_Location L LEFT JOIN ms_Customer_Shipping CS ON L.Customer_Shipping_Index = CS.Customer_Shipping_Index " & _
             " WHERE L.status_id <> -1) ms_Customer_Shipping_Location " & strWhere)
    End Sub

    ''' <summary>Locations whose column (named by the caller) has the value.</summary>
    Public Sub getCus_Ship_Locartion_Search(ByVal strField As String, ByVal strValue As String)
        ' ColumnName throws ArgumentException before the query runs unless the text is a plain or
        ' dotted name; the value goes in as @p0.
        Fill(" SELECT * FROM ms_Customer_Shipping_Location WHERE status_id <> -1 AND " & ColumnName(strField) & " = @p0 ", strValue)
    End Sub

    ''' <summary>One location with its route (Route) and country code (Country_Code).</summary>
    Public Sub SelectFor_EditData_Click(ByVal Customer_Shipping_Location_Index As String)
        ' No status filter, so a deleted location still loads; the LEFT JOINs leave Route and
        ' Country_Code NULL when the location has no route or country.
        Fill(" SELECT L.*, ms_Route.Description AS Route, ms_Country.Country_Code FROM ms_Customer_Shipping_Location L " & _
             " LEFT JOIN ms_Route ON L.Route_Index = ms_Route.Route_Index LEFT JOIN ms_Country ON L.Str3 = ms_Country.Country_Index " & _
             " WHERE L.Customer_Shipping_Location_Index = @p0 ", Customer_Shipping_Location_Index)
    End Sub

    Public Function isExistID(ByVal Customer_Shipping_Location_Id As String) As Boolean
        ' The ID is counted across all consignees: one row anywhere with this ID and status_id
        ' other than -1 gives True.
        Return Val(ScalarText(" SELECT COUNT(*) FROM ms_Customer_Shipping_Location WHERE status_id <> -1 AND Customer_Shipping_Location_Id = @p0 ", _
                              Customer_Shipping_Location_Id)) > 0
    End Function

    ''' <summary>
    ''' Adds the location when Index is empty (it gets a new index), else updates it. The country
    ''' is kept in Str3, the city and province texts in Str4 and Str5.
    ''' </summary>
    Public Function SaveData(ByVal Index As String, ByVal Id As String, ByVal Customer_Shipping_Index As String, ByVal Name As String, _
                             ByVal Address As String, ByVal District_Index As String, ByVal Province_Index As String, ByVal Postcode As String, _
                             ByVal Tel As String, ByVal Fax As String, ByVal Mobile As String, ByVal Email As String, ByVal Remark As String, _
                             ByVal City As String, ByVal Province As String, ByVal Contact_Person1 As String, ByVal Contact_Person2 As String, _
                             ByVal Contact_Person3 As String, ByVal Route_Index As String, ByVal Country_Index As String, _
                             Optional ByVal SubRoute_Index As String = "", Optional ByVal TransportRegion_Index As String = "") As Boolean
        ' Under VB string comparison a Nothing index also equals "", so it is saved as a new row.
        Dim isNew As Boolean = (Index = "")
        If isNew Then Index = New Sy_AutoNumber().getSys_Value("Customer_Shipping_Location_Index")
        ' Position n is @pn: City at 13 goes to Str4 and Province at 14 to Str5, the reverse of
        ' the receive-location save, Country_Index at 19 to Str3, the user at 22. Left out, the
        ' optional SubRoute_Index and TransportRegion_Index send "" at 20 and 21, on update as
        ' well.
        Dim values() As Object = {Index, Id, Customer_Shipping_Index, Name, Address, District_Index, Province_Index, Postcode, Tel, Fax, Mobile, _
                                  Email, Remark, City, Province, Contact_Person1, Contact_Person2, Contact_Person3, Route_Index, Country_Index, _
                                  SubRoute_Index, TransportRegion_Index, W_Module.WV_UserName}
        If isNew Then
            ' New rows start with status_id 0, which the reads keep since they only drop -1.
            ExecSql(" INSERT INTO ms_Customer_Shipping_Location (Customer_Shipping_Location_Index, Customer_Shipping_Location_Id, Customer_Shipping_Index, " & _
                    " Shipping_Location_Name, Address, District_Index, Province_Index, Postcode, Tel, Fax, Mobile, Email, Remark, Str4, Str5, " & _
                    " Contact_Person1, Contact_Person2, Contact_Person3, Route_Index, Str3, SubRoute_Index, TransportRegion_Index, status_id, add_by, add_date) " & _
                    " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20, @p21, 0, @p22, getdate()) ", values)
        Else
            ExecSql(" UPDATE ms_Customer_Shipping_Location SET Customer_Shipping_Location_Id = @p1, Customer_Shipping_Index = @p2, Shipping_Location_Name = @p3, " & _
                    " Address = @p4, District_Index = @p5, Province_Index = @p6, Postcode = @p7, Tel = @p8, Fax = @p9, Mobile = @p10, Email = @p11, Remark = @p12, " & _
                    " Str4 = @p13, Str5 = @p14, Contact_Person1 = @p15, Contact_Person2 = @p16, Contact_Person3 = @p17, Route_Index = @p18, Str3 = @p19, " & _
                    " SubRoute_Index = @p20, TransportRegion_Index = @p21, update_by = @p22, update_date = getdate() " & _
                    " WHERE Customer_Shipping_Location_Index = @p0 ", values)
        End If
        ' Set after either branch, so it holds the new index after an insert and the passed one
        ' after an update.
        _Customer_Shipping_Location_Index = Index
        Return True
    End Function

End Class
