' Reads and writes customer master records in the ms_Customer table through the SQL Server helper
' it inherits from DBType_SQLServer. Every query method follows the same path: build SQL text,
' hand it to SetSQLString, open the connection, run it, copy GetDataTable into the DataTable
' property, and disconnect in a Finally block. Saving is driven by the operation type given to the
' constructor. Callers set it once, then call SaveData, which copies the values into the private
' fields and chooses Insert_Master for ADDNEW or Update_Master for UPDATE. Deletion is soft:
' status_id is set to -1, and most read queries filter those rows out.
Imports WMS_SM_Formula
Public Class ms_Customer_Old
    Inherits DBType_SQLServer
    ''' <summary>
    ''' SaveData acts only on ADDNEW and UPDATE. With DELETE, SEARCH or NULL it finds no matching
    ''' case, reaches the end of the function and returns False, the Boolean default.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
#Region "Property Variable"
    ''' <summary>
    ''' Starts as an empty table and is replaced by every query method, so the DataTable property
    ''' always holds the result of the last query run on this instance.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Set only by isExistID, from the scalar result of its count query.
    ''' </summary>
    Private _scalarOutput As String

    ''' <summary>
    ''' Key used in the WHERE clause of Update_Master and Delete_Master. For ADDNEW, SaveData fills
    ''' it from Sy_AutoNumber instead of from the caller.
    ''' </summary>
    Private _customer_Index As String
    Private _customer_Id As String
    Private _title As String
    Private _customer_Name As String
    Private _billing_Location As String
    ''' <summary>
    ''' Written to the Customer_Type_Index column by both Insert_Master and Update_Master.
    ''' </summary>
    Private _customer_Type_Id As String
    Private _address As String
    Private _district_Index As String
    Private _province_Index As String
    Private _postcode As String
    Private _tel As String
    Private _fax As String
    Private _mobile As String
    Private _email As String
    Private _contact_Person As String
    Private _contact_Person2 As String
    Private _contact_Person3 As String
    Private _barcode As String
    ''' <summary>
    ''' Written to the billing_Type_Index column, which selectCustomerInfo joins to ms_Billing_Type.
    ''' </summary>
    Private _billing_Type As String
    Private _credit_Term As Integer
    Private _vat_Inc As Integer
    Private _billing_Date As Integer
    Private _remark As String
    Private _price1 As Double
    Private _price_Unit1 As String
    Private _status As Integer
    ''' <summary>
    ''' Only str1 to str6 are written by Insert_Master and Update_Master; str7 to str10 are kept in
    ''' memory only. The read queries join Str3 to ms_Country.Country_Index, and getPopup_Search
    ''' returns str6 as Customer_Name_eng.
    ''' </summary>
    Private _str1 As String
    Private _str2 As String
    Private _str3 As String
    Private _str4 As String
    Private _str5 As String
    Private _str6 As String
    Private _str7 As String
    Private _str8 As String
    Private _str9 As String
    Private _str10 As String

    ''' <summary>
    ''' The insert and update statements do not read these audit fields. They take the user and
    ''' branch from W_Module and the date from getdate() on the server.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Fixed by the constructor; decides which branch SaveData takes.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region
    ''' <summary>
    ''' Holds the rows of the most recent query; callers read it after calling one of the query
    ''' methods.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Holds the text of the count returned by the last isExistID call.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Public Property Customer_Index() As String
        Get
            Return _customer_Index
        End Get
        Set(ByVal Value As String)
            _customer_Index = Value
        End Set
    End Property
    Public Property Customer_Id() As String
        Get
            Return _customer_Id
        End Get
        Set(ByVal Value As String)
            _customer_Id = Value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal Value As String)
            _title = Value
        End Set
    End Property
    Public Property Customer_Name() As String
        Get
            Return _customer_Name
        End Get
        Set(ByVal Value As String)
            _customer_Name = Value
        End Set
    End Property
    Public Property Billing_Location() As String
        Get
            Return _billing_Location
        End Get
        Set(ByVal Value As String)
            _billing_Location = Value
        End Set
    End Property
    Public Property Customer_Type_Id() As String
        Get
            Return _customer_Type_Id
        End Get
        Set(ByVal Value As String)
            _customer_Type_Id = Value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return _address
        End Get
        Set(ByVal Value As String)
            _address = Value
        End Set
    End Property
    Public Property District_Index() As String
        Get
            Return _district_Index
        End Get
        Set(ByVal Value As String)
            _district_Index = Value
        End Set
    End Property
    Public Property Province_Index() As String
        Get
            Return _province_Index
        End Get
        Set(ByVal Value As String)
            _province_Index = Value
        End Set
    End Property
    Public Property Postcode() As String
        Get
            Return _postcode
        End Get
        Set(ByVal Value As String)
            _postcode = Value
        End Set
    End Property
    Public Property Tel() As String
        Get
            Return _tel
        End Get
        Set(ByVal Value As String)
            _tel = Value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return _fax
        End Get
        Set(ByVal Value As String)
            _fax = Value
        End Set
    End Property
    Public Property Mobile() As String
        Get
            Return _mobile
        End Get
        Set(ByVal Value As String)
            _mobile = Value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return _email
        End Get
        Set(ByVal Value As String)
            _email = Value
        End Set
    End Property
    Public Property Contact_Person() As String
        Get
            Return _contact_Person
        End Get
        Set(ByVal Value As String)
            _contact_Person = Value
        End Set
    End Property
    Public Property Contact_Person2() As String
        Get
            Return _contact_Person2
        End Get
        Set(ByVal Value As String)
            _contact_Person2 = Value
        End Set
    End Property
    Public Property Contact_Person3() As String
        Get
            Return _contact_Person3
        End Get
        Set(ByVal Value As String)
            _contact_Person3 = Value
        End Set
    End Property
    Public Property Barcode() As String
        Get
            Return _barcode
        End Get
        Set(ByVal Value As String)
            _barcode = Value
        End Set
    End Property
    Public Property Billing_Type() As String
        Get
            Return _billing_Type
        End Get
        Set(ByVal Value As String)
            _billing_Type = Value
        End Set
    End Property
    Public Property Credit_Term() As Integer
        Get
            Return _credit_Term
        End Get
        Set(ByVal Value As Integer)
            _credit_Term = Value
        End Set
    End Property
    Public Property Vat_Inc() As Integer
        Get
            Return _vat_Inc
        End Get
        Set(ByVal Value As Integer)
            _vat_Inc = Value
        End Set
    End Property
    Public Property Billing_Date() As Integer
        Get
            Return _billing_Date
        End Get
        Set(ByVal Value As Integer)
            _billing_Date = Value
        End Set
    End Property
    Public Property Remark() As String
        Get
            Return _remark
        End Get
        Set(ByVal Value As String)
            _remark = Value
        End Set
    End Property
    Public Property Price1() As Double
        Get
            Return _price1
        End Get
        Set(ByVal Value As Double)
            _price1 = Value
        End Set
    End Property
    Public Property Price_Unit1() As String
        Get
            Return _price_Unit1
        End Get
        Set(ByVal Value As String)
            _price_Unit1 = Value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property
    Public Property Str6() As String
        Get
            Return _str6
        End Get
        Set(ByVal Value As String)
            _str6 = Value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return _str7
        End Get
        Set(ByVal Value As String)
            _str7 = Value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return _str8
        End Get
        Set(ByVal Value As String)
            _str8 = Value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return _str9
        End Get
        Set(ByVal Value As String)
            _str9 = Value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return _str10
        End Get
        Set(ByVal Value As String)
            _str10 = Value
        End Set
    End Property

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' The operation type cannot be changed after construction, so an instance used to add a record
    ''' cannot later update one through SaveData.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        Me.objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Returns active customers with their province, district and country names. pFilterValue is
    ''' appended verbatim after the status condition, so it must begin with a connector. For
    ''' example, " AND ms_Customer.Customer_Id = 'C01'" ends the query with "status_id != -1  AND
    ''' ms_Customer.Customer_Id = 'C01'".
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim StrSql As String = ""
        Dim filter As String = ""
        Try
            ' LEFT OUTER JOINs keep customers whose country, province or district index has no
            ' match; those name columns come back NULL instead of dropping the row.
            StrSql = " SELECT     ms_Customer.*, ms_Province.Province AS Province, ms_District.District AS District, ms_Country.Country_Code AS Country_Code, "
            StrSql += "          ms_Country.Country_Name AS Country_Name, ms_Country.Country_Name_Th AS Country_Name_Th"
            StrSql += "         FROM         ms_Customer LEFT OUTER JOIN"
            StrSql += "          ms_Country ON ms_Customer.Str3 = ms_Country.Country_Index LEFT OUTER JOIN"
            StrSql += "          ms_Province ON ms_Customer.Province_Index = ms_Province.Province_Index LEFT OUTER JOIN"
            StrSql += "          ms_District ON ms_Customer.District_Index = ms_District.District_Index"
            ' Rows with status_id -1 have been soft-deleted by Delete_Master and are left out
            ' here.
            StrSql += "   WHERE         ms_Customer.status_id != -1 "

            filter = ""

            If pFilterValue <> "" Then
                filter = pFilterValue
            Else
            End If
            ' SetSQLString must be assigned before connectDB and EXEC_DataAdapter, because the
            ' base class runs whatever text was set last.
            SetSQLString = StrSql + filter
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed in Finally so that it is released even when the query
            ' throws.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads one active customer by its index, with the same lookup names as SearchData_Click, for
    ''' an edit form to read from DataTable.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal Customer_index As String)
        Try
            Dim StrSql As String = "      SELECT      ms_Customer.*, ms_Province.Province AS Province, ms_Country.Country_Code AS Country_Code, "
            StrSql += "                 ms_Country.Country_Name AS Country_Name, ms_Country.Country_Name_Th AS Country_Name_Th, ms_District.District AS District"
            StrSql += "     FROM         ms_Customer LEFT OUTER JOIN"
            StrSql += "                 ms_District ON ms_Customer.District_Index = ms_District.District_Index LEFT OUTER JOIN"
            StrSql += "                 ms_Province ON ms_Customer.Province_Index = ms_Province.Province_Index LEFT OUTER JOIN"
            StrSql += "                 ms_Country ON ms_Customer.Str3 = ms_Country.Country_Index"
            Dim filter As String = ""
            ' Doubling single quotes keeps the value inside the SQL literal. For example, the
            ' index A'1 becomes 'A''1'.
            filter += " WHERE  ms_Customer.customer_Index = '" & Replace(Customer_index, "'", "''") & "' and ms_Customer.status_id != -1"
            SetSQLString = StrSql & filter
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
    ''' Fills a lookup list of active customers. Only when both arguments are empty does it return
    ''' every customer. Otherwise ColumnName is inserted as the column name exactly as given, and
    ''' pFilterValue is compared to it as a quoted string.
    ''' </summary>
    Public Sub getPopup_Customer(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim StrSql As String = ""
        Dim filter As String = ""
        Try
            If ColumnName = "" And pFilterValue = "" Then
                ' ISNULL turns a missing title into an empty string, so a customer with no title
                ' shows as " Name" with a leading space. A NULL Customer_Name makes the whole
                ' expression NULL under SQL Server's default string concatenation.
                StrSql = " SELECT    Customer_Index, Customer_Id, ISNULL(Title, '')+' '+ Customer_Name as Customer_Name "
                ' Customer_Index 0 is excluded from the list. This branch compares it as the
                ' number 0, and the filtered branch compares it as the string '0'.
                StrSql += "    FROM       ms_Customer where  customer_index not in (0) and status_id  not in (-1) "
                filter = ""
            Else
                StrSql = " SELECT      Customer_Index, Customer_Id, ISNULL(Title, '')+' '+ Customer_Name as Customer_Name "
                StrSql += "  FROM       ms_Customer "
                filter = "WHERE  " & ColumnName & " ='" & Replace(pFilterValue, "'", "''") & "' and customer_index not in ('0') and status_id not in (-1) "
            End If
            SetSQLString = StrSql & filter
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
    ''' Same lookup columns as getPopup_Customer plus str6 as Customer_Name_eng. WhereString is
    ''' appended after the fixed conditions, so it must start with AND, ORDER BY or similar, or be
    ''' empty.
    ''' </summary>
    Public Sub getPopup_Search(ByVal WhereString As String)
        Dim StrSql As String = ""
        Dim filter As String = ""
        Try
            StrSql = " SELECT    Customer_Index, Customer_Id, ISNULL(Title, '')+' '+ Customer_Name as Customer_Name  ,str6 as Customer_Name_eng " + _
                    "  FROM       ms_Customer where  customer_index not in ('0') and status_id  not in (-1) "
            SetSQLString = StrSql + WhereString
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
    ''' Returns the three contact person columns for one customer. It has no status filter, so a
    ''' soft-deleted customer's contacts are still returned.
    ''' </summary>
    Public Sub getCustomerContact(ByVal Customer_Index As String)
        Dim StrSql As String = ""
        Dim filter As String = ""
        Try
            StrSql = " select contact_Person,contact_Person2,contact_Person3 from ms_customer"
            StrSql &= " where customer_index ='" & Replace(Customer_Index, "'", "''") & "'"
            SetSQLString = StrSql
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
    ''' Same result as getPopup_Customer called with two empty arguments: every active customer
    ''' except index '0', with the title joined to the name.
    ''' </summary>
    Public Sub getCus()
        Dim StrSql As String = ""
        Dim filter As String = ""
        Try
            StrSql = " SELECT    Customer_Index, Customer_Id, ISNULL(Title, '')+' '+ Customer_Name as Customer_Name "
            StrSql += "    FROM       ms_Customer where  customer_index not in ('0') and status_id  not in (-1) "
            SetSQLString = StrSql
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
    ''' Fuller version of SearchData_Click that also returns district and province IDs and the
    ''' billing type. pFilterValue is appended first, then an exact match on Customer_Index when it
    ''' is not empty. For example, ("C5", "") gives "status_id != -1  AND ms_Customer.Customer_index
    ''' ='C5'".
    ''' </summary>
    Public Sub selectCustomerInfo(ByVal Customer_Index As String, ByVal pFilterValue As String)
        Dim StrSql As String = ""
        Dim filter As String = ""
        Try

            StrSql += " SELECT      ms_Customer.*, ms_District.District_Id AS District_Id, ms_District.District AS District, ms_Province.Province_Id AS Province_Id, "
            StrSql += "             ms_Province.Province AS Province, ms_Country.Country_Code AS Country_Code, ms_Country.Country_Name AS Country_Name, "
            StrSql += "             ms_Billing_Type.Billing_ID AS Billing_ID, ms_Billing_Type.Description AS Billing_Type"
            StrSql += " FROM        ms_Customer LEFT OUTER JOIN"
            ' The billing type join uses Billing_Type_Index, the column that Insert_Master and
            ' Update_Master fill from _billing_Type.
            StrSql += "             ms_Billing_Type ON ms_Customer.Billing_Type_Index = ms_Billing_Type.Billing_Type_Index LEFT OUTER JOIN"
            StrSql += "             ms_Country ON ms_Customer.Str3 = ms_Country.Country_Index LEFT OUTER JOIN"
            StrSql += "             ms_District ON ms_Customer.District_Index = ms_District.District_Index LEFT OUTER JOIN"
            StrSql += "             ms_Province ON ms_Customer.Province_Index = ms_Province.Province_Index "
            StrSql += "  WHERE      ms_Customer.status_id != -1 "
            filter = ""

            ' pFilterValue is used verbatim and needs its own leading AND, since it follows the
            ' status condition directly.
            If pFilterValue <> "" Then
                filter = pFilterValue
            End If
            If Customer_Index <> "" Then
                filter &= " AND ms_Customer.Customer_index ='" & Replace(Customer_Index, "'", "''") & "'"
            End If

            SetSQLString = StrSql & filter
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
    ''' Lists active customers that tb_Zone_Customer does not yet link to the given zone, for
    ''' example to offer only unassigned customers when configuring that zone.
    ''' </summary>
    Public Sub GetCustomerZoneConfig(ByVal ZoneIndex As String)
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT Customer_index,Customer_Id,Customer_Name "
            strSQL += " FROM ms_Customer "
            strSQL += " WHERE status_id != -1 "
            strSQL += " AND Customer_index not in (select Customer_index from tb_Zone_Customer WHERE Zone_Index = '" & Replace(ZoneIndex, "'", "''") & "')"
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
    ''' Called only from SaveData for ADDNEW, after _customer_Index has been filled from the
    ''' auto-number. Values are sent as command parameters, so quotes in the data need no escaping
    ''' here.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQL As String
        Try


            ' The @customer_Type_Id and @billing_Type parameters feed the Customer_Type_Index and
            ' billing_Type_Index columns, and add_date comes from getdate() on the server.
            strSQL = " insert into ms_Customer (customer_Index,customer_Id,title,customer_Name,billing_Location,Customer_Type_Index,address,district_Index,province_Index,postcode,tel,fax,mobile,email,contact_Person,contact_Person2,contact_Person3,barcode,billing_Type_Index,credit_Term,vat_Inc,billing_Date,remark,price1,price_Unit1,status,add_by,add_date,add_branch,str1,str2,str3,str4,str5,str6) "
            strSQL += " values (@customer_Index,@customer_Id,@title,@customer_Name,@billing_Location,@customer_Type_Id,@address,@district_Index,@province_Index,@postcode,@tel,@fax,@mobile,@email,@contact_Person,@contact_Person2,@contact_Person3,@barcode,@billing_Type,@credit_Term,@vat_Inc,@billing_Date,@remark,@price1,@price_Unit1,@status,@add_by,getdate(),@add_branch,@str1,@str2,@str3,@str4,@str5,@str6)"
            With SQLServerCommand
                ' SQLServerCommand is shared with other methods such as isExistID, so parameters
                ' left over from a previous command are cleared before adding this insert's set.
                .Parameters.Clear()
                .Parameters.Add("@customer_Index", SqlDbType.VarChar, 30).Value = _customer_Index
                .Parameters.Add("@customer_Id", SqlDbType.VarChar, 50).Value = _customer_Id
                .Parameters.Add("@title", SqlDbType.VarChar, 30).Value = _title
                .Parameters.Add("@customer_Name", SqlDbType.VarChar, 255).Value = _customer_Name
                .Parameters.Add("@billing_Location", SqlDbType.VarChar, 30).Value = _billing_Location
                .Parameters.Add("@customer_Type_Id", SqlDbType.VarChar, 30).Value = _customer_Type_Id
                .Parameters.Add("@address", SqlDbType.VarChar, 255).Value = _address
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 30).Value = _district_Index
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 30).Value = _province_Index
                .Parameters.Add("@postcode", SqlDbType.VarChar, 30).Value = _postcode
                .Parameters.Add("@tel", SqlDbType.VarChar, 30).Value = _tel
                .Parameters.Add("@fax", SqlDbType.VarChar, 30).Value = _fax
                .Parameters.Add("@mobile", SqlDbType.VarChar, 30).Value = _mobile
                .Parameters.Add("@email", SqlDbType.VarChar, 100).Value = _email
                .Parameters.Add("@contact_Person", SqlDbType.VarChar, 30).Value = _contact_Person
                .Parameters.Add("@contact_Person2", SqlDbType.VarChar, 30).Value = _contact_Person2
                .Parameters.Add("@contact_Person3", SqlDbType.VarChar, 30).Value = _contact_Person3
                .Parameters.Add("@barcode", SqlDbType.VarChar, 30).Value = _barcode
                .Parameters.Add("@billing_Type", SqlDbType.VarChar, 30).Value = _billing_Type
                .Parameters.Add("@credit_Term", SqlDbType.Int, 30).Value = _credit_Term
                .Parameters.Add("@vat_Inc", SqlDbType.Int, 30).Value = _vat_Inc
                .Parameters.Add("@billing_Date", SqlDbType.Int, 30).Value = _billing_Date
                .Parameters.Add("@remark", SqlDbType.VarChar, 255).Value = _remark
                .Parameters.Add("@price1", SqlDbType.VarChar, 30).Value = _price1
                .Parameters.Add("@price_Unit1", SqlDbType.VarChar, 30).Value = _price_Unit1
                .Parameters.Add("@status", SqlDbType.VarChar, 30).Value = _status
                ' The creating user and branch come from W_Module at save time, not from the
                ' Add_by and Add_branch properties.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@str1", SqlDbType.VarChar, 30).Value = _str1
                .Parameters.Add("@str2", SqlDbType.VarChar, 30).Value = _str2
                .Parameters.Add("@str3", SqlDbType.VarChar, 30).Value = _str3
                .Parameters.Add("@str4", SqlDbType.VarChar, 30).Value = _str4
                .Parameters.Add("@str5", SqlDbType.VarChar, 30).Value = _str5
                .Parameters.Add("@str6", SqlDbType.VarChar, 100).Value = _str6
            End With
            SetSQLString = strSQL
            ' Text command run as a non-query; these settings on the shared base object must be
            ' made before EXEC_Command.
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Exec_NonQuery
            connectDB()
            EXEC_Command()
            ' Returns True when EXEC_Command completes; any error is rethrown, so a failed insert
            ' reaches the caller as an exception rather than as False.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = ""
        End Try
    End Function
    ''' <summary>
    ''' Called only from SaveData for UPDATE. It builds a literal UPDATE statement in which every
    ''' string value has its single quotes doubled, while the integer fields and the branch ID are
    ''' concatenated without quotes.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQL As String
        Try

            strSQL = "update ms_Customer set customer_Id='" & Replace(_customer_Id, "'", "''") & "'"
            strSQL &= ",title='" & Replace(_title, "'", "''") & "'"
            strSQL &= ",customer_Name='" & Replace(_customer_Name, "'", "''") & "'"
            strSQL &= ",billing_Location='" & Replace(_billing_Location, "'", "''") & "'"
            strSQL &= ",Customer_Type_Index='" & Replace(_customer_Type_Id, "'", "''") & "'"
            strSQL &= ",address='" & Replace(_address, "'", "''") & "'"
            strSQL &= ",district_Index='" & Replace(_district_Index, "'", "''") & "'"
            strSQL &= ",province_Index='" & Replace(_province_Index, "'", "''") & "'"
            strSQL &= ",postcode='" & Replace(_postcode, "'", "''") & "'"
            strSQL &= ",tel ='" & Replace(_tel, "'", "''") & "'"
            strSQL &= ",fax='" & Replace(_fax, "'", "''") & "'"
            strSQL &= ",mobile='" & Replace(_mobile, "'", "''") & "'"
            strSQL &= ",email='" & Replace(_email, "'", "''") & "'"
            strSQL &= ",contact_Person='" & Replace(_contact_Person, "'", "''") & "'"
            strSQL &= ",contact_Person2='" & Replace(_contact_Person2, "'", "''") & "'"
            strSQL &= ",contact_Person3='" & Replace(_contact_Person3, "'", "''") & "'"
            strSQL &= ",barcode='" & Replace(_barcode, "'", "''") & "'"
            strSQL &= ",billing_Type_Index='" & Replace(_billing_Type, "'", "''") & "'"
            ' Integer fields are appended as bare numbers, for example ",credit_Term=30".
            strSQL &= ",credit_Term=" & _credit_Term
            strSQL &= ",vat_Inc=" & _vat_Inc & ""
            strSQL &= ",billing_Date=" & _billing_Date
            strSQL &= ",remark='" & Replace(_remark, "'", "''") & "'"
            strSQL &= ",price1='" & _price1 & "'"
            strSQL &= ",price_Unit1='" & Replace(_price_Unit1, "'", "''") & "'"
            strSQL &= ",status=" & _status
            ' Update_by, update_date and update_branch are always overwritten with the current
            ' W_Module user, the server time and the current branch; add_by and add_date are left
            ' untouched.
            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate()"
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID
            strSQL &= ",str1 = '" & Replace(_str1, "'", "''") & "'"
            strSQL &= ",str2 = '" & Replace(_str2, "'", "''") & "'"
            strSQL &= ",str3 = '" & Replace(_str3, "'", "''") & "'"
            strSQL &= ",str4 = '" & Replace(_str4, "'", "''") & "'"
            strSQL &= ",str5 = '" & Replace(_str5, "'", "''") & "'"
            strSQL &= ",str6 = '" & Replace(_str6, "'", "''") & "'"
            ' Exactly the row whose index SaveData placed in _customer_Index is updated; if no row
            ' matches, the statement affects nothing and the function still returns True.
            strSQL &= " WHERE customer_Index='" & Replace(_customer_Index, "'", "''") & "' "
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Exec_NonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = ""
        End Try
    End Function
    ''' <summary>
    ''' Soft delete: the row stays in ms_Customer with status_id -1, which hides it from the queries
    ''' that filter on status. It also overwrites _customer_Index on this instance.
    ''' </summary>
    Public Function Delete_Master(ByVal customer_Index As String) As Boolean
        _customer_Index = customer_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_Customer set status_id = -1"
            strSQL &= " WHERE customer_Index='" & Replace(_customer_Index, "'", "''") & "' "
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Exec_NonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            ' Unlike the other methods, Delete_Master reports failure by returning False instead
            ' of rethrowing; the connection is still closed in Finally.
            Return False
        Finally
            disconnectDB()
            strSQL = ""
        End Try
    End Function

    ''' <summary>
    ''' Reports whether any row already uses the given customer ID. The count has no status filter,
    ''' so an ID held by a soft-deleted customer still counts as existing.
    ''' </summary>
    Public Function isExistID(ByVal _customer_Id As String) As Boolean
        Try
            Dim strSQL As String
            ' Check whether the ID already exists
            strSQL = " select count(*) from ms_Customer where customer_Id = @customer_Id  "
            ' Clearing first keeps parameters from an earlier insert out of this scalar query.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@customer_Id", SqlDbType.VarChar, 20).Value = _customer_Id
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Exec_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' The count comes back as text, so "0" and an empty result both mean the ID is free.
            ' Any other value, such as "1", returns True.
            If (_scalarOutput.Trim() = "0") Or (_scalarOutput.Trim() = "") Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Main entry point for saving. It copies every argument into the matching private field, then
    ''' inserts or updates according to the operation type fixed at construction.
    ''' </summary>
    Public Function SaveData(ByVal _customer_Index As String, ByVal _customer_Id As String, ByVal _title As String, ByVal _customer_Name As String, _
            ByVal _billing_Location As String, ByVal _customer_Type_Id As String, ByVal _address As String, ByVal _district_Index As String, _
            ByVal _province_Index As String, ByVal _postcode As String, ByVal _tel As String, ByVal _fax As String, ByVal _mobile As String, ByVal _email As String, _
            ByVal _contact_Person As String, ByVal _contact_Person2 As String, ByVal _contact_Person3 As String, ByVal _barcode As String, _
            ByVal _billing_Type As String, ByVal _credit_Term As Integer, ByVal _vat_Inc As Integer, ByVal _billing_Date As Integer, _
            ByVal _remark As String, ByVal _price1 As Double, ByVal _price_Unit1 As String, ByVal _status As Integer, _
            ByVal _str1 As String, ByVal _str2 As String, ByVal _str3 As String, ByVal _str4 As String, ByVal _str5 As String, ByVal _str6 As String) As Boolean
        ' The parameters share the private fields' names, so Me. is required to reach the fields.
        ' Without it, each line would assign a parameter to itself.
        Me._customer_Id = _customer_Id
        Me._title = _title
        Me._customer_Name = _customer_Name
        Me._billing_Location = _billing_Location
        Me._customer_Type_Id = _customer_Type_Id
        Me._address = _address
        Me._district_Index = _district_Index
        Me._province_Index = _province_Index
        Me._postcode = _postcode
        Me._tel = _tel
        Me._fax = _fax
        Me._mobile = _mobile
        Me._email = _email
        Me._contact_Person = _contact_Person
        Me._contact_Person2 = _contact_Person2
        Me._contact_Person3 = _contact_Person3
        Me._barcode = _barcode
        Me._billing_Type = _billing_Type
        Me._credit_Term = _credit_Term
        Me._barcode = _barcode
        Me._vat_Inc = _vat_Inc
        Me._billing_Date = _billing_Date
        Me._remark = _remark
        Me._price1 = _price1
        Me._price_Unit1 = _price_Unit1
        Me._status = _status

        Me._str1 = _str1
        Me._str2 = _str2
        Me._str3 = _str3
        Me._str4 = _str4
        Me._str5 = _str5
        Me._str6 = _str6
        Try

            ' For ADDNEW, the _customer_Index argument is ignored and a new key is taken from
            ' Sy_AutoNumber.getSys_Value("customer_Index"). For UPDATE, the argument becomes the
            ' key that Update_Master's WHERE clause matches.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Dim dbAutoNumber As Sy_AutoNumber = New Sy_AutoNumber
                    Me._customer_Index = dbAutoNumber.getSys_Value("customer_Index")
                    dbAutoNumber = Nothing
                Case enuOperation_Type.UPDATE
                    Me._customer_Index = _customer_Index
            End Select
            ' Calling Function for Create or Insert data
            Select Case objStatus
                ' Insert_Master and Update_Master either return True or throw, so in practice
                ' these branches return True or pass an exception up through the Catch below.
                Case enuOperation_Type.ADDNEW
                    If Insert_Master() Then
                        Return True
                    Else
                        Return False
                    End If

                Case enuOperation_Type.UPDATE
                    If Update_Master() Then
                        Return True
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
