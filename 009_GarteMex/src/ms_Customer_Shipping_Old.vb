' Reads, checks and saves one consignee row of ms_Customer_Shipping through the SQL command,
' connection and result table inherited from DBType_SQLServer. SelectFor_EditData_Click loads a
' row into DataTable, isExistID tells whether a code is already taken for a customer, and SaveData
' inserts or updates the row and then records its index and code in the read-only properties.
' Every method clears the shared command's parameters before adding its own, opens its own
' connection and closes it in a Finally even when the query throws. Customer_Shipping_Index and
' Str1 describe only a save that completed; before one they are empty.
Imports System.Data.SqlClient

''' <summary>
''' One consignee (delivery recipient) of a customer, table ms_Customer_Shipping, as the old
''' consignee screen (frmGet_CustomerShipping_Old) reads, checks and saves it. Str1 is the
''' consignee code, Str3 the country, Str4 / Str5 the district and province typed as text and
''' Str6 the tax id.
''' </summary>
Public Class ms_Customer_Shipping_Old
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        ''' <summary>
        ''' These aliases have the values 3, 0 and 1, so Add_by_Click equals ADDNEW and
        ''' Edit_by_Click equals UPDATE, and a stored value cannot tell them apart.
        ''' </summary>
        Adm_User_by_Click = SEARCH
        Add_by_Click = ADDNEW
        Edit_by_Click = UPDATE
    End Enum

    ''' <summary>
    ''' Starts as an empty table with no columns, so DataTable read before any load has no rows;
    ''' SelectFor_EditData_Click swaps in a new table rather than refilling this one.
    ''' </summary>
    Private _dataTable As New DataTable
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Both stay "" until a SaveData call finishes its command, and a save that throws leaves the
    ''' values of the previous save in place.
    ''' </summary>
    Private _Customer_Shipping_Index As String = ""
    Private _Str1 As String = ""

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>The index of the consignee last saved.</summary>
    Public ReadOnly Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
    End Property

    ''' <summary>The code of the consignee last saved.</summary>
    Public ReadOnly Property Str1() As String
        Get
            Return _Str1
        End Get
    End Property

    ''' <summary>The consignee of the index, all columns.</summary>
    Public Sub SelectFor_EditData_Click(ByVal pstrCustomer_Shipping_Index As String)
        Try
            ' SQLServerCommand is shared by every method of the object, so the parameters of an
            ' earlier call, such as SaveData's, are removed before this call adds its own.
            SQLServerCommand.Parameters.Clear()
            ' A VarChar parameter of size 13 sends at most 13 characters, so a longer index is cut
            ' before the comparison.
            SQLServerCommand.Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = pstrCustomer_Shipping_Index
            SetSQLString = " SELECT * FROM ms_Customer_Shipping WHERE Customer_Shipping_Index = @Customer_Shipping_Index "
            SetCommandType = enuCommandType.Text
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>True when the customer already has a consignee (not deleted) with the code.</summary>
    Public Function isExistID(ByVal pstrCustomer_Shipping_Id As String, ByVal pstrCustomer_Index As String) As Boolean
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Str1", SqlDbType.NVarChar, 255).Value = pstrCustomer_Shipping_Id
            SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = pstrCustomer_Index
            ' The code must be unique only within one customer, and rows with status_id -1 are
            ' skipped, so a deleted consignee's code can be used again; a NULL status counts as 0
            ' and is not treated as deleted.
            SetSQLString = " SELECT COUNT(*) FROM ms_Customer_Shipping WHERE Str1 = @Str1 AND Customer_Index = @Customer_Index AND ISNULL(status_id, 0) <> -1 "
            SetCommandType = enuCommandType.Text
            connectDB()
            EXEC_DataAdapter()
            ' COUNT(*) always returns exactly one row, so Rows(0) exists even when nothing
            ' matches; a count of 0 gives False and a count of 2 gives True.
            Return Val(GetDataTable.Rows(0)(0).ToString) > 0
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Adds the consignee when pstrCustomer_Shipping_Index is empty (a new index from
    ''' Sy_AutoNumber), else updates it. Customer_Shipping_Index and Str1 then hold the saved one.
    ''' </summary>
    Public Function SaveData(ByVal pstrCustomer_Shipping_Index As String, ByVal pstrCustomer_Index As String, ByVal pstrTitle As String, _
                             ByVal pstrCompany_Name As String, ByVal pstrCustomer_Type_Index As String, ByVal pstrAddress As String, _
                             ByVal pstrDistrict_Index As String, ByVal pstrProvince_Index As String, ByVal pstrPostcode As String, _
                             ByVal pstrTel As String, ByVal pstrFax As String, ByVal pstrMobile As String, ByVal pstrEmail As String, _
                             ByVal pstrContact_Person As String, ByVal pstrContact_Person2 As String, ByVal pstrContact_Person3 As String, _
                             ByVal pstrBarcode As String, ByVal pstrRemark As String, ByVal pstrStatus_Id As String, ByVal pstrStr1 As String, _
                             ByVal pstrStr3 As String, ByVal pstrStr4 As String, ByVal pstrStr5 As String, ByVal pstrStr6 As String) As Boolean
        ' The add-or-update choice is fixed here, before the empty index is replaced by a new one,
        ' so the later branch still inserts.
        Dim blnAdd As Boolean = (pstrCustomer_Shipping_Index = "")
        If blnAdd Then
            Dim objAutoNumber As New Sy_AutoNumber
            ' The new index is fetched before the Try, so if Sy_AutoNumber throws, no connection
            ' is opened and nothing is written.
            pstrCustomer_Shipping_Index = objAutoNumber.getSys_Value("Customer_Shipping_Index")
        End If
        Try
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = pstrCustomer_Shipping_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = pstrCustomer_Index
                .Add("@Title", SqlDbType.NVarChar, 255).Value = pstrTitle
                .Add("@Company_Name", SqlDbType.NVarChar, 255).Value = pstrCompany_Name
                .Add("@Customer_Type_Index", SqlDbType.VarChar, 13).Value = pstrCustomer_Type_Index
                .Add("@Address", SqlDbType.NVarChar, 255).Value = pstrAddress
                .Add("@District_Index", SqlDbType.VarChar, 13).Value = pstrDistrict_Index
                .Add("@Province_Index", SqlDbType.VarChar, 13).Value = pstrProvince_Index
                .Add("@Postcode", SqlDbType.NVarChar, 50).Value = pstrPostcode
                .Add("@Tel", SqlDbType.NVarChar, 255).Value = pstrTel
                .Add("@Fax", SqlDbType.NVarChar, 255).Value = pstrFax
                .Add("@Mobile", SqlDbType.NVarChar, 255).Value = pstrMobile
                .Add("@Email", SqlDbType.NVarChar, 255).Value = pstrEmail
                .Add("@Contact_Person", SqlDbType.NVarChar, 255).Value = pstrContact_Person
                .Add("@Contact_Person2", SqlDbType.NVarChar, 255).Value = pstrContact_Person2
                .Add("@Contact_Person3", SqlDbType.NVarChar, 255).Value = pstrContact_Person3
                .Add("@Barcode", SqlDbType.NVarChar, 255).Value = pstrBarcode
                .Add("@Remark", SqlDbType.NVarChar, 255).Value = pstrRemark
                ' Val reads the leading number of the text, so "" or plain text gives 0 and "-1"
                ' gives -1, the value isExistID treats as deleted; CInt then rounds, so "2.6"
                ' becomes 3.
                .Add("@status_id", SqlDbType.Int).Value = CInt(Val(pstrStatus_Id))
                .Add("@Str1", SqlDbType.NVarChar, 255).Value = pstrStr1
                .Add("@Str3", SqlDbType.NVarChar, 255).Value = pstrStr3
                .Add("@Str4", SqlDbType.NVarChar, 255).Value = pstrStr4
                .Add("@Str5", SqlDbType.NVarChar, 255).Value = pstrStr5
                .Add("@Str6", SqlDbType.NVarChar, 255).Value = pstrStr6
                ' User and branch are read from W_Module at save time; an insert writes them to
                ' the add_ columns and an update to the update_ columns, leaving the add_ columns
                ' as they were.
                .Add("@user", SqlDbType.NVarChar, 255).Value = W_Module.WV_UserName
                .Add("@branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
            End With
            If blnAdd Then
                ' Str2 is in neither the insert nor the update, so a new row leaves it unset and
                ' an update keeps whatever Str2 already holds.
                SetSQLString = " INSERT INTO ms_Customer_Shipping (Customer_Shipping_Index, Customer_Index, Title, Company_Name, Customer_Type_Index, Address, District_Index, Province_Index, Postcode, Tel, Fax, Mobile, Email, Contact_Person, Contact_Person2, Contact_Person3, Barcode, Remark, status_id, Str1, Str3, Str4, Str5, Str6, add_by, add_date, add_branch) " & _
                               " VALUES (@Customer_Shipping_Index, @Customer_Index, @Title, @Company_Name, @Customer_Type_Index, @Address, @District_Index, @Province_Index, @Postcode, @Tel, @Fax, @Mobile, @Email, @Contact_Person, @Contact_Person2, @Contact_Person3, @Barcode, @Remark, @status_id, @Str1, @Str3, @Str4, @Str5, @Str6, @user, GETDATE(), @branch) "
            Else
                ' Customer_Index is updated too, so an edit can move the consignee to another
                ' customer; the row is found by Customer_Shipping_Index alone, and an index that
                ' matches no row changes nothing.
                SetSQLString = " UPDATE ms_Customer_Shipping SET Customer_Index = @Customer_Index, Title = @Title, Company_Name = @Company_Name, Customer_Type_Index = @Customer_Type_Index, Address = @Address, District_Index = @District_Index, Province_Index = @Province_Index, Postcode = @Postcode, Tel = @Tel, Fax = @Fax, Mobile = @Mobile, Email = @Email, " & _
                               " Contact_Person = @Contact_Person, Contact_Person2 = @Contact_Person2, Contact_Person3 = @Contact_Person3, Barcode = @Barcode, Remark = @Remark, status_id = @status_id, Str1 = @Str1, Str3 = @Str3, Str4 = @Str4, Str5 = @Str5, Str6 = @Str6, update_by = @user, update_date = GETDATE(), update_branch = @branch " & _
                               " WHERE Customer_Shipping_Index = @Customer_Shipping_Index "
            End If
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
            ' Recorded only after EXEC_Command returns, so a caller can read back the index
            ' generated for an add.
            _Customer_Shipping_Index = pstrCustomer_Shipping_Index
            _Str1 = pstrStr1
            ' With no Catch, the function either returns True or throws; it never returns False.
            Return True
        Finally
            disconnectDB()
        End Try
    End Function

End Class
