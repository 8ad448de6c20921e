' Reads and writes the places customers' goods are received from, in ms_Customer_Receive_Location,
' through the FillTable, ScalarText and ExecSql calls of the DBType_SQLServer base. Each lookup
' goes through Fill, which points _dataTable at the FillTable result, so a caller runs one lookup
' and then reads DataTable before the next lookup replaces it. The values are passed in the order
' of their @p0, @p1 ... placeholders, while the WHERE text of getPopup_Search and the column name
' of getPopup_Customer are joined into the statement text. Delete_Master only sets status_id to
' -1, and getPopup_Customer, SelectDataEditToCustomerReceive and isExistID leave such rows out.
Imports System.Data.SqlClient

''' <summary>Master data: the places a customer's goods are received from (table ms_Customer_Receive_Location).</summary>
Public Class ms_Customer_Receive_Location
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Add and Edit are aliases holding 0 and 1, the same values as ADDNEW and UPDATE.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        Add = ADDNEW
        Edit = UPDATE
        Popup = 100
        SelectDataForEdit = 199
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable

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

    ''' <summary>
    ''' Points _dataTable at what FillTable returns for the statement and its values, so DataTable
    ''' shows only the last lookup.
    ''' </summary>
    Private Sub Fill(ByVal strSQL As String, ByVal ParamArray values() As Object)
        _dataTable = FillTable(strSQL, values)
    End Sub

    ''' <summary>Receive locations with their customer (Customer_Id, Customer_Name) under the caller's WHERE clause.</summary>
    Public Sub getPopup_Search(ByVal strWhere As String)
        ' The join is wrapped in a derived table named like the real table, so strWhere (empty, or
        ' starting with WHERE) can use Customer_Id and Customer_Name as plain columns; no
        ' status_id filter is added, so deleted rows come back unless strWhere leaves them out.
        Fill(" SELECT * FROM (SELECT R.*, ms_Customer.Customer_Id, ms_Customer.Customer_Name FROM ms_Customer_Receive_Location R " & _
             " LEFT JOIN ms_Customer ON R.Customer_Index = ms_Customer.Customer_Index) ms_Customer_Receive_Location " & strWhere & _
             " ORDER BY Customer_Receive_Location_Id ")
    End Sub

    ''' <summary>Receive locations whose column (named by the caller) has the value.</summary>
    Public Sub getPopup_Customer(ByVal strField As String, ByVal strValue As String)
        ' ColumnName throws ArgumentException before the query runs unless the text is a plain or
        ' dotted name, e.g. Customer_Index passes and "Name = 1" is refused; only the value goes
        ' in as @p0.
        Fill(" SELECT * FROM ms_Customer_Receive_Location WHERE status_id <> -1 AND " & ColumnName(strField) & " = @p0 ", strValue)
    End Sub

    ''' <summary>The receive locations of a customer.</summary>
    Public Sub SelectDataEditToCustomerReceive(ByVal Customer_Index As String)
        ' Str3 holds the country index, so it is joined to ms_Country; the LEFT JOINs keep a
        ' location with no country, district or province, with those columns NULL.
        Fill(" SELECT R.*, C.Country_Name, D.District, P.Province FROM ms_Customer_Receive_Location R LEFT JOIN ms_Country C ON R.Str3 = C.Country_Index " & _
             " LEFT JOIN ms_District D ON R.District_Index = D.District_Index LEFT JOIN ms_Province P ON R.Province_Index = P.Province_index " & _
             " WHERE R.status_id <> -1 AND R.Customer_Index = @p0 ORDER BY R.Customer_Receive_Location_Id ", Customer_Index)
    End Sub

    Public Sub SelectFor_EditData_Click(ByVal Customer_Receive_Location_Index As String)
        ' Reads one row by index with no status filter, so a location marked deleted still loads.
        Fill(" SELECT R.*, ms_Country.Country_Code FROM ms_Customer_Receive_Location R LEFT JOIN ms_Country ON R.Str3 = ms_Country.Country_Index " & _
             " WHERE R.Customer_Receive_Location_Index = @p0 ", Customer_Receive_Location_Index)
    End Sub

    ''' <summary>True when the customer already has a receive location with this ID.</summary>
    Public Function isExistID(ByVal Customer_Receive_Location_Id As String, ByVal Customer_Index As String) As Boolean
        ' The ID clashes only within one customer: the same ID under another customer, or on a row
        ' with status_id -1, is not counted. Val turns the count into a number, e.g. "1" gives 1
        ' and True, "0" gives False.
        Return Val(ScalarText(" SELECT COUNT(*) FROM ms_Customer_Receive_Location WHERE status_id <> -1 " & _
                              " AND Customer_Receive_Location_Id = @p0 AND Customer_Index = @p1 ", Customer_Receive_Location_Id, Customer_Index)) > 0
    End Function

    ''' <summary>
    ''' Adds the receive location when Index is empty, else updates it. The country is kept in
    ''' Str3, the province and city (district) texts in Str4 and Str5.
    ''' </summary>
    Public Function SaveData(ByVal Index As String, ByVal Id As String, ByVal Customer_Index As String, ByVal Name As String, _
                             ByVal Address As String, ByVal District_Index As String, ByVal Province_Index As String, ByVal Postcode As String, _
                             ByVal Tel As String, ByVal Fax As String, ByVal Mobile As String, ByVal Email As String, ByVal Remark As String, _
                             ByVal Province As String, ByVal City As String, ByVal Contact_Person1 As String, ByVal Contact_Person2 As String, _
                             ByVal Contact_Person3 As String, ByVal Country_Index As String) As Boolean
        ' Under VB string comparison a Nothing index also equals "", so it is saved as a new row.
        Dim isNew As Boolean = (Index = "")
        ' The new index is drawn before the insert and used as @p0, so the Index passed in is only
        ' the key of an update.
        If isNew Then Index = New Sy_AutoNumber().getSys_Value("Customer_Receive_Location_Index")
        ' Position n of values is @pn in both statements: Province at 13 goes to Str4, City at 14
        ' to Str5, Country_Index at 18 to Str3 and the user name at 19 to add_by or update_by.
        Dim values() As Object = {Index, Id, Customer_Index, Name, Address, District_Index, Province_Index, Postcode, Tel, Fax, Mobile, _
                                  Email, Remark, Province, City, Contact_Person1, Contact_Person2, Contact_Person3, Country_Index, W_Module.WV_UserName}
        If isNew Then
            ' New rows start with status_id 0, which the reads keep since they only drop -1.
            ExecSql(" INSERT INTO ms_Customer_Receive_Location (Customer_Receive_Location_Index, Customer_Receive_Location_Id, Customer_Index, " & _
                    " Receive_Location_Name, Address, District_Index, Province_Index, Postcode, Tel, Fax, Mobile, Email, Remark, Str4, Str5, " & _
                    " Contact_Person1, Contact_Person2, Contact_Person3, Str3, status_id, add_by, add_date) " & _
                    " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, 0, @p19, getdate()) ", values)
        Else
            ' @p0 is used only in the WHERE, so the index of a row never changes, while
            ' Customer_Index may move it to another customer.
            ExecSql(" UPDATE ms_Customer_Receive_Location SET Customer_Receive_Location_Id = @p1, Customer_Index = @p2, Receive_Location_Name = @p3, " & _
                    " Address = @p4, District_Index = @p5, Province_Index = @p6, Postcode = @p7, Tel = @p8, Fax = @p9, Mobile = @p10, Email = @p11, " & _
                    " Remark = @p12, Str4 = @p13, Str5 = @p14, Contact_Person1 = @p15, Contact_Person2 = @p16, Contact_Person3 = @p17, Str3 = @p18, " & _
                    " update_by = @p19, update_date = getdate() WHERE Customer_Receive_Location_Index = @p0 ", values)
        End If
        Return True
    End Function

    ''' <summary>Marks a receive location deleted.</summary>
    Public Sub Delete_Master(ByVal Customer_Receive_Location_Index As String)
        ' The row stays, with status_id -1 and the user and time stamped, so isExistID no longer
        ' counts its ID while SelectFor_EditData_Click still finds it.
        ExecSql(" UPDATE ms_Customer_Receive_Location SET status_id = -1, update_by = @p1, update_date = getdate() WHERE Customer_Receive_Location_Index = @p0 ", _
                Customer_Receive_Location_Index, W_Module.WV_UserName)
    End Sub

End Class
