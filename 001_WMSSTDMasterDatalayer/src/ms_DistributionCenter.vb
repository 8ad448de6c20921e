' Lists, loads, checks and saves distribution centers in ms_DistributionCenter through the
' FillTable, ScalarText and ExecSql calls of the DBType_SQLServer base. The two lookups replace
' the table behind DataTable, so a caller reads DataTable after each one. SaveData inserts or
' updates a row keyed by DistributionCenter_Index, and isExistID lets a caller check an ID first.
' Rows with status_id -1 are left out of the list and the ID check.
Imports System.Data.SqlClient

''' <summary>Master data: distribution centers (table ms_DistributionCenter).</summary>
Public Class ms_DistributionCenter
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        GetList = 100
        SelectForEdit = 199
        Add_New = ADDNEW
        Edit = UPDATE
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

    ''' <summary>Distribution centers under the caller's conditions; the first columns are index, ID and name.</summary>
    Public Sub GetAllAsDataTable(ByVal strWhere As String)
        ' strWhere follows the status filter, so it is empty or starts with AND; only these six
        ' columns come back, sorted by ID.
        _dataTable = FillTable(" SELECT DistributionCenter_Index, DistributionCenter_Id, Description, Address, Postcode, Tel " & _
                               " FROM ms_DistributionCenter WHERE status_id <> -1 " & strWhere & " ORDER BY DistributionCenter_Id ")
    End Sub

    Public Sub SelectFor_EditData_Click(ByVal DistributionCenter_Index As String)
        ' Str3 comes back twice, as itself and as Country_Index, so the country index can be read
        ' under that name; there is no status filter, so a deleted center still loads.
        _dataTable = FillTable(" SELECT D.*, D.Str3 AS Country_Index FROM ms_DistributionCenter D " & _
                               " WHERE D.DistributionCenter_Index = @p0 ", DistributionCenter_Index)
    End Sub

    Public Function isExistID(ByVal DistributionCenter_Id As String) As Boolean
        ' Counts only rows with status_id other than -1, so an ID left on a deleted center does
        ' not count.
        Return Val(ScalarText(" SELECT COUNT(*) FROM ms_DistributionCenter WHERE status_id <> -1 AND DistributionCenter_Id = @p0 ", DistributionCenter_Id)) > 0
    End Function

    ''' <summary>
    ''' Adds the distribution center when Index is empty, else updates it. The country is kept in
    ''' Str3, the province and city texts in Str4 and Str5.
    ''' </summary>
    Public Function SaveData(ByVal Index As String, ByVal Id As String, ByVal Description As String, ByVal Address As String, _
                             ByVal District_Index As String, ByVal Province_Index As String, ByVal Postcode As String, _
                             ByVal Tel As String, ByVal Fax As String, ByVal Mobile As String, ByVal Email As String, ByVal Remark As String, _
                             ByVal Province As String, ByVal City As String, ByVal Contact_Person1 As String, ByVal Contact_Person2 As String, _
                             ByVal Contact_Person3 As String, ByVal Country_Index As String) As Boolean
        ' Under VB string comparison a Nothing index also equals "", so it is saved as a new row.
        Dim isNew As Boolean = (Index = "")
        If isNew Then Index = New Sy_AutoNumber().getSys_Value("DistributionCenter_Index")
        ' Position n is @pn in both statements: Province at 12 goes to Str4, City at 13 to Str5,
        ' Country_Index at 17 to Str3 and the user at 18 to add_by or update_by.
        Dim values() As Object = {Index, Id, Description, Address, District_Index, Province_Index, Postcode, Tel, Fax, Mobile, _
                                  Email, Remark, Province, City, Contact_Person1, Contact_Person2, Contact_Person3, Country_Index, W_Module.WV_UserName}
        If isNew Then
            ' New centers start with status_id 0.
            ExecSql(" INSERT INTO ms_DistributionCenter (DistributionCenter_Index, DistributionCenter_Id, Description, Address, District_Index, " & _
                    " Province_Index, Postcode, Tel, Fax, Mobile, Email, Remark, Str4, Str5, Contact_Person1, Contact_Person2, Contact_Person3, Str3, " & _
                    " status_id, add_by, add_date) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, 0, @p18, getdate()) ", values)
        Else
            ExecSql(" UPDATE ms_DistributionCenter SET DistributionCenter_Id = @p1, Description = @p2, Address = @p3, District_Index = @p4, " & _
                    " Province_Index = @p5, Postcode = @p6, Tel = @p7, Fax = @p8, Mobile = @p9, Email = @p10, Remark = @p11, Str4 = @p12, Str5 = @p13, " & _
                    " Contact_Person1 = @p14, Contact_Person2 = @p15, Contact_Person3 = @p16, Str3 = @p17, update_by = @p18, update_date = getdate() " & _
                    " WHERE DistributionCenter_Index = @p0 ", values)
        End If
        Return True
    End Function

End Class
