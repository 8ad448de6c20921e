' Reads and writes customer master rows in the ms_Customer SQL Server table through the command,
' connection and adapter members inherited from DBType_SQLServer. Every query method follows the
' same path. It builds SQL text, passes it through SetSQLString, opens with connectDB and runs
' EXEC_DataAdapter or EXEC_Command. It then stores the outcome in _dataTable or _scalarOutput and
' closes with disconnectDB in a Finally block, so callers read results from the DataTable or
' ScalarOutput properties afterwards rather than from a return value. Saving takes two steps: the
' caller picks ADDNEW or UPDATE when constructing the object, then SaveData copies its arguments
' into the backing fields and dispatches to Insert_Master or Update_Master, which bind those
' fields as command parameters. No method here issues a DELETE; Delete_Master sets status_id to
' -1, and every select in the class filters such rows out.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Public Class ms_Customer
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Holds the rows of the most recent select on this instance. Each query method replaces it, so
    ''' read DataTable right after the call whose result you need. It starts as an empty table, so
    ''' reading it before any query gives zero rows rather than Nothing. A failed query leaves the
    ''' previous result in place, because the assignment comes after the adapter call that threw.
    ''' </summary>
    Private _dataTable As New DataTable                 '//--ตัวแปรสำหรับเก็บข้อมูลที่ดึงจากเก็บ
    ''' <summary>
    ''' Set only by getCustomer_Index and isExistID from GetScalarOutput. It stays Nothing until one
    ''' of them has run on this instance.
    ''' </summary>
    Private _scalarOutput As String                     '//--ตัวแปรสำหรับเก็บค่า Scalar


#Region "Enum"
    ''' <summary>
    ''' Within this class the enum is read only through objStatus in SaveData, and only the values 0
    ''' and 1 lead anywhere. Several members share a value, so they compare equal in a Select Case.
    ''' </summary>
    Enum enuOperation_Type          '//--Enum สำหรับกำหนดประเภท

        ''' <summary>
        ''' ADDNEW (0) and UPDATE (1) are the two cases SaveData dispatches on; DELETE and SEARCH
        ''' have no case there.
        ''' </summary>
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        ''' <summary>
        ''' The parameterless constructor uses this member, so a default instance cannot insert or
        ''' update through SaveData.
        ''' </summary>
        NULL = 4
        _Browse = 100
        _View = 101
        ''' <summary>
        ''' Add, Add_Mode_Click and Insert are aliases equal to ADDNEW (0), so an object built with
        ''' any of them takes the insert path in SaveData exactly as ADDNEW would.
        ''' </summary>
        Add = ADDNEW
        Add_Mode_Click = ADDNEW
        All = 102
        Browse = 103
        Browse_List_Data = 104
        ByCidW = 105
        C_Operation_Retrieve_By_SQL_Text = 106
        Combo_Box = 107
        Constructor_SearchData_Click = 108
        Customer_Select_popup = 109
        Data_Display = 110
        DataSource = 111
        Delivery_Note = 112
        DropDownList = 113
        ForGetData = 114
        FORM_MODE = 115
        ForSearch = 116
        gc_oper_Group = 117
        getCus = 118
        GetCustomerAtCrossDock = 119
        GetPopup = 120
        Input_Define_with_Master = 121
        Insert = ADDNEW
        Is_Call_Store = 122
        LOADED = 123
        NO_INSERT_UPDATE_DELETE = 124
        None = 125
        Normal = 126
        OpenLOV = 127
        opr_Select = 128
        Other = 129
        Others = 130
        Popup = 131
        Popup_ms_Customer_getByIndex = 132
        PopupSearch = 133
        Read = 134
        Read_All_Active_Record = 135
        Read_Only = 136
        Receive = 137
        Reference = 138
        ReportData = 139
        Search_Combobox = 140
        Search_Data = 141
        SearchAll = 142
        SearchByCriteria = 143
        SearchData = 144
        Searching_ZENVERO = 145
        SearchName = 146
        [Select] = 147
        SELECT_BY = 148
        SELECT_DB = 149
        SelectALL = 150
        ''' <summary>
        ''' Takes 199 rather than continuing the run from 100. Like every member other than 0 and 1,
        ''' it makes SaveData fall through both cases and return False.
        ''' </summary>
        SelectDataForEdit = 199
        Selectforajax = 151
        selectMasterList = 152
        SnapShort = 153
        type_Form = 154
        View = 155
        ViewLIST = 156
        Zero = 157
        SearchSubmit = 158
        Find = 159
        Customer = 160
    End Enum
#End Region

#Region "Property"
    ''' <summary>
    ''' Returns the field that every select method overwrites. One instance therefore holds only one
    ''' result at a time; use separate instances to keep two result sets side by side.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable                   '//--Property สำหรับอ้างถึงผลลัพธ์ที่ Execute จาก Stored*Query
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Text form of the last scalar query. After isExistID it is a count such as "0" or "2"; after
    ''' getCustomer_Index it is a Customer_Index value or Nothing when no row matched.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String                   '//--Property สำหรับอ้างถึงผลลัพธ์ที่ Execute จาก StoredScalar
        Get
            Return _scalarOutput
        End Get
    End Property
#End Region

#Region "Data for Insert , Update , Delete , Select"
    ''' <summary>
    ''' Key for update and delete, bound as a 13-character VarChar. SaveData fills it from
    ''' Sy_AutoNumber.getSys_Value in ADDNEW mode, or from its argument in UPDATE mode.
    ''' Delete_Master also overwrites it with the index it soft-deletes.
    ''' </summary>
    Private _customer_Index As String = ""
    Public Property Customer_Index() As String           '/// *key : primary key
        Get
            Return _customer_Index
        End Get
        Set(ByVal Value As String)
            _customer_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Customer code, separate from the index key. Insert_Master fills it from
    ''' Sy_AutoNumber.getSys_ID when it is blank after trimming. SelectData_For_Show,
    ''' selectCustomer_SearchID and isExistID search on it.
    ''' </summary>
    Private _customer_Id As String = ""
    Public Property Customer_Id() As String
        Get
            Return _customer_Id
        End Get
        Set(ByVal Value As String)
            _customer_Id = Value
        End Set
    End Property
    Private _title As String = ""
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal Value As String)
            _title = Value
        End Set
    End Property
    Private _customer_Name As String = ""
    Public Property Customer_Name() As String
        Get
            Return _customer_Name
        End Get
        Set(ByVal Value As String)
            _customer_Name = Value
        End Set
    End Property
    Private _billing_Location As String = ""
    Public Property Billing_Location() As String
        Get
            Return _billing_Location
        End Get
        Set(ByVal Value As String)
            _billing_Location = Value
        End Set
    End Property
    ''' <summary>
    ''' Insert and update write this value into the Customer_Type_Index column, not into a column
    ''' with this name.
    ''' </summary>
    Private _customer_Type_Id As String = ""
    Public Property Customer_Type_Id() As String
        Get
            Return _customer_Type_Id
        End Get
        Set(ByVal Value As String)
            _customer_Type_Id = Value
        End Set
    End Property
    Private _address As String = ""
    Public Property Address() As String
        Get
            Return _address
        End Get
        Set(ByVal Value As String)
            _address = Value
        End Set
    End Property
    ''' <summary>
    ''' District_Index and Province_Index are left-joined to ms_District and ms_Province in the
    ''' detail selects. A value that matches nothing still returns the customer, with null District
    ''' or Province.
    ''' </summary>
    Private _district_Index As String = ""
    Public Property District_Index() As String
        Get
            Return _district_Index
        End Get
        Set(ByVal Value As String)
            _district_Index = Value
        End Set
    End Property
    Private _province_Index As String = ""
    Public Property Province_Index() As String
        Get
            Return _province_Index
        End Get
        Set(ByVal Value As String)
            _province_Index = Value
        End Set
    End Property
    Private _postcode As String = ""
    Public Property Postcode() As String
        Get
            Return _postcode
        End Get
        Set(ByVal Value As String)
            _postcode = Value
        End Set
    End Property
    Private _tel As String = ""
    Public Property Tel() As String
        Get
            Return _tel
        End Get
        Set(ByVal Value As String)
            _tel = Value
        End Set
    End Property
    Private _fax As String = ""
    Public Property Fax() As String
        Get
            Return _fax
        End Get
        Set(ByVal Value As String)
            _fax = Value
        End Set
    End Property
    Private _mobile As String = ""
    Public Property Mobile() As String
        Get
            Return _mobile
        End Get
        Set(ByVal Value As String)
            _mobile = Value
        End Set
    End Property
    Private _email As String = ""
    Public Property Email() As String
        Get
            Return _email
        End Get
        Set(ByVal Value As String)
            _email = Value
        End Set
    End Property
    Private _contact_Person As String = ""
    Public Property Contact_Person() As String
        Get
            Return _contact_Person
        End Get
        Set(ByVal Value As String)
            _contact_Person = Value
        End Set
    End Property
    Private _contact_Person2 As String = ""
    Public Property Contact_Person2() As String
        Get
            Return _contact_Person2
        End Get
        Set(ByVal Value As String)
            _contact_Person2 = Value
        End Set
    End Property
    Private _contact_Person3 As String = ""
    Public Property Contact_Person3() As String
        Get
            Return _contact_Person3
        End Get
        Set(ByVal Value As String)
            _contact_Person3 = Value
        End Set
    End Property
    Private _barcode As String = ""
    Public Property Barcode() As String
        Get
            Return _barcode
        End Get
        Set(ByVal Value As String)
            _barcode = Value
        End Set
    End Property
    ''' <summary>
    ''' Insert and update write this into billing_Type_Index. selectCustomerInfo and
    ''' selectCustomer_SearchID join that column to ms_Billing_Type and return the description as
    ''' Billing_Type.
    ''' </summary>
    Private _billing_Type As String = ""
    Public Property Billing_Type() As String
        Get
            Return _billing_Type
        End Get
        Set(ByVal Value As String)
            _billing_Type = Value
        End Set
    End Property
    ''' <summary>
    ''' Credit_Term, Vat_Inc, Billing_Date and Status are bound as Int parameters on insert.
    ''' Update_Master writes them into the SQL text as literal numbers instead, so a Credit_Term of
    ''' 30 appears as credit_Term=30.
    ''' </summary>
    Private _credit_Term As Integer = 0
    Public Property Credit_Term() As Integer
        Get
            Return _credit_Term
        End Get
        Set(ByVal Value As Integer)
            _credit_Term = Value
        End Set
    End Property

    Private _vat_Inc As Integer = 0
    Public Property Vat_Inc() As Integer
        Get
            Return _vat_Inc
        End Get
        Set(ByVal Value As Integer)
            _vat_Inc = Value
        End Set
    End Property

    Private _billing_Date As Integer = 0
    Public Property Billing_Date() As Integer
        Get
            Return _billing_Date
        End Get
        Set(ByVal Value As Integer)
            _billing_Date = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to CStr(0), the string "0", while the other text fields start empty. An insert
    ''' through Insert_Customer without setting Remark stores "0".
    ''' </summary>
    Private _remark As String = CStr(0)
    Public Property Remark() As String
        Get
            Return _remark
        End Get
        Set(ByVal Value As String)
            _remark = Value
        End Set
    End Property
    ''' <summary>
    ''' Bound as Float on insert. Update_Master puts its string form between quotes in the SQL text
    ''' and leaves SQL Server to convert it to the column type.
    ''' </summary>
    Private _price1 As Double = 0.0
    Public Property Price1() As Double
        Get
            Return _price1
        End Get
        Set(ByVal Value As Double)
            _price1 = Value
        End Set
    End Property
    ''' <summary>
    ''' Bound as NVarChar in Insert_Master but as VarChar in Insert_Customer and Update_Master.
    ''' </summary>
    Private _price_Unit1 As String = ""
    Public Property Price_Unit1() As String
        Get
            Return _price_Unit1
        End Get
        Set(ByVal Value As String)
            _price_Unit1 = Value
        End Set
    End Property
    Private _status As Integer = 0
    Public Property Status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property
    ''' <summary>
    ''' Str1 to Str6 are written by both inserts and by the update. Str7 to Str10 exist only on this
    ''' object; no statement in the class sends them.
    ''' </summary>
    Private _str1 As String = ""
    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property
    Private _str2 As String = ""
    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Serves as the country key: each joined select matches ms_Customer.Str3 against
    ''' ms_Country.Country_Index to return Country_Code and Country_Name.
    ''' </summary>
    Private _str3 As String = ""
    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property
    Private _str4 As String = ""
    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property
    Private _str5 As String = ""
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property
    ''' <summary>
    ''' getPopup_Search returns this column under the alias Customer_Name_eng.
    ''' </summary>
    Private _str6 As String = ""
    Public Property Str6() As String
        Get
            Return _str6
        End Get
        Set(ByVal Value As String)
            _str6 = Value
        End Set
    End Property
    Private _str7 As String = ""
    Public Property Str7() As String
        Get
            Return _str7
        End Get
        Set(ByVal Value As String)
            _str7 = Value
        End Set
    End Property
    Private _str8 As String = ""
    Public Property Str8() As String
        Get
            Return _str8
        End Get
        Set(ByVal Value As String)
            _str8 = Value
        End Set
    End Property
    Private _str9 As String = ""
    Public Property Str9() As String
        Get
            Return _str9
        End Get
        Set(ByVal Value As String)
            _str9 = Value
        End Set
    End Property
    Private _str10 As String = ""
    Public Property Str10() As String
        Get
            Return _str10
        End Get
        Set(ByVal Value As String)
            _str10 = Value
        End Set
    End Property
    '=== Standard Column ====
    Private _add_by As String
    ''' <summary>
    ''' The six audit properties are not read by any SQL here. Inserts take add_by and add_branch
    ''' from WV_UserName and WV_Branch_ID and add_date from getdate(); the update does the same for
    ''' its update columns. _add_by and _update_by start as Nothing rather than empty.
    ''' </summary>
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Private _add_date As Date
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Private _update_date As Date
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Private _update_branch As Integer
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property
#End Region

#Region "Property Status For Command"
    ''' <summary>
    ''' Fixed at construction. SaveData reads it twice: once to decide where Customer_Index comes
    ''' from, and once to choose between insert and update.
    ''' </summary>
    Private objStatus As enuOperation_Type                      '//-- Property สำหรับกำหนดประเภทที่ใช้

    ''' <summary>
    ''' Delegates with NULL (4). An instance made this way can run every query and Delete_Master,
    ''' but SaveData returns False without touching the database.
    ''' </summary>
    Public Sub New()
        Me.New(enuOperation_Type.NULL)
    End Sub

    ''' <summary>
    ''' Pass ADDNEW, one of its value-0 aliases, or UPDATE when the instance will be used for
    ''' SaveData; any other value only suits the query methods.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Function Select"


    ''' <summary>
    ''' Returns active customers with province, district and country names resolved through left
    ''' joins. A customer whose keys match nothing still appears, with nulls in those columns.
    ''' pFilterValue is appended verbatim right after the fixed status condition, so it must be
    ''' empty or begin with a space and AND, for example " AND ms_Customer.Customer_Id = 'C001'".
    ''' When it is empty, every active customer is returned.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim sql As String = "", sqlWhere As String = ""
        Try
            sql = " SELECT     ms_Customer.*, ms_Province.Province AS Province, ms_District.District AS District, ms_Country.Country_Code AS Country_Code, "
            sql += "          ms_Country.Country_Name AS Country_Name, ms_Country.Country_Name_Th AS Country_Name_Th"
            sql += "         FROM         ms_Customer LEFT OUTER JOIN"
            sql += "          ms_Country ON ms_Customer.Str3 = ms_Country.Country_Index LEFT OUTER JOIN"
            sql += "          ms_Province ON ms_Customer.Province_Index = ms_Province.Province_Index LEFT OUTER JOIN"
            sql += "          ms_District ON ms_Customer.District_Index = ms_District.District_Index"
            sql += "   WHERE         ms_Customer.status_id != -1 "

            sqlWhere = ""
            If pFilterValue <> "" Then
                sqlWhere = pFilterValue
            Else
            End If

            ' The order matters: SetSQLString must come before connectDB and EXEC_DataAdapter, and
            ' GetDataTable is read only after the adapter has run. disconnectDB in Finally closes
            ' the connection whether the fill succeeds or throws.
            Me.SetSQLString = (sql & sqlWhere)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            ' Rethrows to the caller after Finally has closed the connection. _dataTable keeps its
            ' earlier contents because the assignment above was skipped.
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' ดึงข้อมูลเพื่อทำการแก้ไข {ข้อมูลหลัก + ข้อมูลย่อย}
    ''' </summary>
    ''' <param name="Customer_index">รหัสของลูกค้า</param>
    Public Sub SelectData_For_Edit(ByVal Customer_index As String)
        ' Adds the linked se_user login columns, with se_user.Status_ID renamed UserStatus so it
        ' stays distinct from the customer's own status column. Because se_user is left-joined on
        ' Customer_Index, a customer with two user rows comes back as two rows, and a customer
        ' with none comes back as one row whose user columns are null.
        Try
            Dim sql As String = "      SELECT      ms_Customer.*, ms_Province.Province AS Province, ms_Country.Country_Code AS Country_Code, "
            sql += "                 ms_Country.Country_Name AS Country_Name, ms_Country.Country_Name_Th AS Country_Name_Th, ms_District.District AS District"
            sql += "                 ,se_user.user_index,se_user.user_id,se_user.userName,se_user.Status_ID as UserStatus "
            sql += "     FROM         ms_Customer LEFT OUTER JOIN"
            sql += "                 ms_District ON ms_Customer.District_Index = ms_District.District_Index LEFT OUTER JOIN"
            sql += "                 ms_Province ON ms_Customer.Province_Index = ms_Province.Province_Index LEFT OUTER JOIN"
            sql += "                 ms_Country ON ms_Customer.Str3 = ms_Country.Country_Index  LEFT OUTER JOIN se_user ON "
            sql += "                 ms_Customer.Customer_Index = se_user.Customer_Index"

            Dim sqlWhere As String = ""

            ' Replace doubles each apostrophe so the value stays inside the quoted literal: an
            ' index O'1 is sent as 'O''1'. A soft-deleted or unknown index yields an empty table,
            ' not an error.
            sqlWhere &= " WHERE  ms_Customer.customer_Index = '" & Replace(Customer_index, "'", "''") & "' and ms_Customer.status_id != -1"

            Me.SetSQLString = (sql & sqlWhere)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' ดึงข้อมูลเพื่อแสดงรายละเอียด {ข้อมูลหลัก + ข้อมูลย่อย}
    ''' </summary>
    ''' <param name="Customer_Id">รหัสของลูกค้า</param>
    Public Sub SelectData_For_Show(ByVal Customer_Id As String)
        ' Uses the same joins as SelectData_For_Edit without the user columns, but keys on
        ' Customer_Id instead of Customer_Index. If several active rows share that Id, all of them
        ' are returned.
        Try
            Dim sql As String = "      SELECT      ms_Customer.*, ms_Province.Province AS Province, ms_Country.Country_Code AS Country_Code, "
            sql += "                 ms_Country.Country_Name AS Country_Name, ms_Country.Country_Name_Th AS Country_Name_Th, ms_District.District AS District"
            sql += "     FROM         ms_Customer LEFT OUTER JOIN"

            sql += "                 ms_District ON ms_Customer.District_Index = ms_District.District_Index LEFT OUTER JOIN"
            sql += "                 ms_Province ON ms_Customer.Province_Index = ms_Province.Province_Index LEFT OUTER JOIN"
            sql += "                 ms_Country ON ms_Customer.Str3 = ms_Country.Country_Index"


            Dim sqlWhere As String = ""

            sqlWhere &= " WHERE  ms_Customer.customer_Id = '" & Replace(Customer_Id, "'", "''") & "' and ms_Customer.status_id != -1"

            Me.SetSQLString = (sql & sqlWhere)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' SELECT เอาข้อมูลลูกค้าสำหรับ Popup 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub getPopup_Customer(ByVal ColumnName As String, ByVal pFilterValue As String)
        ' With both arguments empty, it lists every active customer except customer_index '0'. If
        ' either argument is non-empty the Else branch runs, and ColumnName is then placed into
        ' the WHERE text as given, so it must name an ms_Customer column. Only pFilterValue has
        ' its apostrophes doubled.
        Dim sql As String = "", sqlWhere As String = ""
        Try
            If ColumnName = "" And pFilterValue = "" Then
                ' Customer_Name is rebuilt as title, a space, then name. Title 'Dr.' with name 'A'
                ' gives 'Dr. A', and a null Title gives ' A' through ISNULL. The * already brings
                ' the stored columns, so the named columns repeat them.
                sql = " SELECT   *, Customer_Index, Customer_Id, ISNULL(Title, '')+' '+ Customer_Name as Customer_Name ,Address,Tel,Fax  FROM       ms_Customer where  customer_index not in ('0') and status_id  not in (-1) "
                sqlWhere = ""
            Else
                sql = " SELECT      *,Customer_Index, Customer_Id, ISNULL(Title, '')+' '+ Customer_Name as Customer_Name,Address,Tel,Fax   FROM       ms_Customer "
                sqlWhere = "WHERE  " & ColumnName & " ='" & Replace(pFilterValue, "'", "''") & "' and customer_index not in ('0') and status_id not in (-1) "
            End If

            Me.SetSQLString = (sql & sqlWhere)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' SELECT เอาข้อมูลลูกค้าสำหรับ Popup 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub getPopup_CustomerName(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim sql As String = "", sqlWhere As String = ""
        Try
            ' Filters exactly like getPopup_Customer, in both branches, but returns Customer_Name
            ' as stored, without the title prefix.
            If ColumnName = "" And pFilterValue = "" Then
                sql = " SELECT    *,Customer_Index, Customer_Id, Customer_Name  ,Address,Tel,Fax    FROM       ms_Customer where  customer_index not in ('0') and status_id  not in (-1) "
                sqlWhere = ""
            Else
                sql = " SELECT      *,Customer_Index, Customer_Id, Customer_Name,Address,Tel,Fax   FROM       ms_Customer "
                sqlWhere = "WHERE  " & ColumnName & " ='" & Replace(pFilterValue, "'", "''") & "' and customer_index not in ('0') and status_id not in (-1) "
            End If

            Me.SetSQLString = (sql & sqlWhere)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' SELECT เอาข้อมูลลูกค้าสำหรับ Popup 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub getPopup_Search(ByVal WhereString As String)
        Dim sql As String = "", sqlWhere As String = ""
        Try
            ' WhereString is joined directly after the fixed conditions, so it must be empty or
            ' start with a space and AND, for example " AND Customer_Id LIKE 'A%'". Any ORDER BY
            ' the caller wants must also be inside it, because nothing follows it.
            sql = " SELECT    *,Customer_Index, Title,Customer_Id,Customer_Name ,str6 as Customer_Name_eng   FROM       ms_Customer where  customer_index not in ('0') and status_id  not in (-1) "

            Me.SetSQLString = (sql & WhereString)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one customer by index and returns all its columns, with the three contact columns
    ''' repeated at the end. A soft-deleted or unknown index gives an empty table. sqlWhere is
    ''' declared but the whole condition is built into sql.
    ''' </summary>
    Public Sub getCustomerContact(ByVal Customer_Index As String)
        Dim sql As String = "", sqlWhere As String = ""
        Try
            sql = " select *,contact_Person,contact_Person2,contact_Person3 from ms_customer"
            sql &= " where customer_index ='" & Replace(Customer_Index, "'", "''") & "' and status_id  not in (-1) "

            Me.SetSQLString = (sql)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable


        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

#Region "get Customer_Index"

    ''' <summary>
    ''' Unlike the list methods, this binds the name as an NVarChar(100) parameter and runs a scalar
    ''' query. It clears the inherited command's parameter collection first, so values left by an
    ''' earlier insert or update are not sent along. There is no ORDER BY, so when several active
    ''' customers share a name, the query does not fix which index comes back.
    ''' </summary>
    Public Function getCustomer_Index(ByVal Customer_Name As String) As String
        Try
            Dim sql As String = " select Customer_Index from ms_Customer where Customer_Name = @Customer_Name and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Customer_Name", SqlDbType.NVarChar, 100).Value = Customer_Name

            Me.SetSQLString = (sql)
            ' Text command type together with the Scalar exec type makes EXEC_Command run the
            ' statement as a single-value query, which is then read back through GetScalarOutput.
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString_Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            ' No matching row gives Nothing from GetScalarOutput. The caller receives "" instead,
            ' while ScalarOutput still reports Nothing.
            If _scalarOutput Is Nothing Then
                Return ""
            End If

            Return _scalarOutput

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Short list of active customers: index, code and the title-prefixed name, computed as in
    ''' getPopup_Customer. It excludes customer_index '0' and takes no filter argument.
    ''' </summary>
    Public Sub getCus()
        Dim sql As String = "", sqlWhere As String = ""
        Try

            sql = " SELECT    Customer_Index, Customer_Id, ISNULL(Title, '')+' '+ Customer_Name as Customer_Name     FROM       ms_Customer where  customer_index not in ('0') and status_id  not in (-1) "

            Me.SetSQLString = (sql)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' ดึงข้อมูลลูกค้าเพื่อใช้ในการสร้างเอกสารต่างๆ เช่น ใบสั่งซื้อ ใบสั่งงาน เป็นต้น โดยเลือกจากรายการเชื่่อมโยงหา ms_District
    ''' และ ms_Province และ ms_Country และ ms_Billing_Type
    ''' </summary>
    ''' <param name="Customer_Index">รหัสของลูกค้า</param>
    ''' <param name="pFilterValue">เงื่อนไขของ Sql ในการดึงข้อมูลพ่วงหลัง Where</param>
    ''' <remarks>ส่งค่ากลับทาง Property DataTable</remarks>
    Public Sub selectCustomerInfo(ByVal Customer_Index As String, ByVal pFilterValue As String)
        ' Filters are applied in a fixed order. The base WHERE keeps active rows, pFilterValue is
        ' appended verbatim next, and an AND on Customer_index follows when one is given. For
        ' example, pFilterValue " AND ms_Customer.Customer_Type_Index = 'T1'" with Customer_Index
        ' "C1" produces status_id != -1 AND ms_Customer.Customer_Type_Index = 'T1' AND
        ' ms_Customer.Customer_index ='C1'. With both empty, every active customer is returned.
        Dim sql As String = "", sqlWhere As String = ""

        Try
            sql &= " SELECT      ms_Customer.*, ms_District.District_Id AS District_Id, ms_District.District AS District, ms_Province.Province_Id AS Province_Id, "
            sql &= "             ms_Province.Province AS Province, ms_Country.Country_Code AS Country_Code, ms_Country.Country_Name AS Country_Name, "
            ' The Billing_Type column in this result is the description from ms_Billing_Type, not
            ' the key that the insert methods write.
            sql &= "             ms_Billing_Type.Billing_ID AS Billing_ID, ms_Billing_Type.Description AS Billing_Type"
            sql &= " FROM        ms_Customer LEFT OUTER JOIN"
            sql &= "             ms_Billing_Type ON ms_Customer.Billing_Type_Index = ms_Billing_Type.Billing_Type_Index LEFT OUTER JOIN"
            sql &= "             ms_Country ON ms_Customer.Str3 = ms_Country.Country_Index LEFT OUTER JOIN"
            sql &= "             ms_District ON ms_Customer.District_Index = ms_District.District_Index LEFT OUTER JOIN"
            sql &= "             ms_Province ON ms_Customer.Province_Index = ms_Province.Province_Index "
            sql &= "  WHERE      ms_Customer.status_id != -1 "

            sqlWhere = ""
            If pFilterValue <> "" Then
                sqlWhere = pFilterValue
            End If

            ' Customer_Index gets its apostrophes doubled, but pFilterValue is used exactly as
            ' passed, so callers must quote any literal inside it themselves.
            If Customer_Index <> "" Then
                sqlWhere &= " AND ms_Customer.Customer_index ='" & Replace(Customer_Index, "'", "''") & "'"
            End If

            Me.SetSQLString = (sql & sqlWhere)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' ดึงข้อมูลลูกค้าเพื่อใช้ในการสร้างเอกสารต่างๆ เช่น ใบสั่งซื้อ ใบสั่งงาน เป็นต้น โดยเลือกจากรายการเชื่่อมโยงหา ms_District
    ''' และ ms_Province และ ms_Country และ ms_Billing_Type
    ''' </summary>
    ''' <param name="Customer_ID">รหัสของลูกค้า</param>
    ''' <remarks>ส่งค่ากลับทาง Property DataTable</remarks>
    Public Sub selectCustomer_SearchID(ByVal Customer_ID As String)
        ' Returns the same joined columns as selectCustomerInfo, keyed only on Customer_Id.
        ' sqlWhere stays empty, so the statement ends at the Customer_Id condition. Several active
        ' rows with the same Id all come back.
        Dim sql As String = "", sqlWhere As String = ""

        Try
            sql &= " SELECT      ms_Customer.*, ms_District.District_Id AS District_Id, ms_District.District AS District, ms_Province.Province_Id AS Province_Id, "
            sql &= "             ms_Province.Province AS Province, ms_Country.Country_Code AS Country_Code, ms_Country.Country_Name AS Country_Name, "
            sql &= "             ms_Billing_Type.Billing_ID AS Billing_ID, ms_Billing_Type.Description AS Billing_Type"
            sql &= " FROM        ms_Customer LEFT OUTER JOIN"
            sql &= "             ms_Billing_Type ON ms_Customer.Billing_Type_Index = ms_Billing_Type.Billing_Type_Index LEFT OUTER JOIN"
            sql &= "             ms_Country ON ms_Customer.Str3 = ms_Country.Country_Index LEFT OUTER JOIN"
            sql &= "             ms_District ON ms_Customer.District_Index = ms_District.District_Index LEFT OUTER JOIN"
            sql &= "             ms_Province ON ms_Customer.Province_Index = ms_Province.Province_Index "

            sql &= "  WHERE      ms_Customer.status_id != -1 AND ms_Customer.Customer_Id ='" & Replace(Customer_ID, "'", "''") & "'"

            sqlWhere = ""

            Me.SetSQLString = (sql & sqlWhere)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Lists active customers that have no tb_Zone_Customer row for the given zone. NOT IN follows
    ''' SQL null rules: if any tb_Zone_Customer row for that zone has a null Customer_index, the
    ''' subquery makes every comparison unknown and no customers are returned.
    ''' </summary>
    Public Sub GetCustomerZoneConfig(ByVal ZoneIndex As String)
        Dim sql As String = ""
        Try
            sql = " SELECT Customer_index,Customer_Id,Customer_Name "
            sql &= " FROM ms_Customer "
            sql &= " WHERE status_id != -1 "
            sql &= " AND Customer_index not in (select Customer_index from tb_Zone_Customer WHERE Zone_Index = '" & Replace(ZoneIndex, "'", "''") & "')"


            Me.SetSQLString = (sql)
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub


#End Region

#Region "Function Insert"
    ''' <summary>
    ''' เพิ่มข้อมูลลูกค้า ลงฐานข้อมูล ถ้ายังไม่มี Customer_Id จะขอเลขอัตโนมัติให้
    ''' โดยข้อมูลชุดนี้จะทำการเรียกใช้ Privacy Function Insert_Master ไม่ให้มี Path ให้เรียกใช้จากภายนอก
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>เรียกใช้ผ่าน SaveData</remarks>
    Private Function Insert_Master() As Boolean
        ' Reached only from SaveData in ADDNEW mode, after Customer_Index has been set from
        ' Sy_AutoNumber. Its only Return gives True and any failure is rethrown, so SaveData never
        ' receives False from it.
        Dim sql As String
        Try

            ' Trim treats an empty or all-space Customer_Id as missing and fills it from
            ' Sy_AutoNumber.getSys_ID. The generated value stays in _customer_Id, so the
            ' Customer_Id property shows the new code after SaveData returns.
            If Trim(_customer_Id) = "" Then
                Dim objAutoNumber As New Sy_AutoNumber
                _customer_Id = objAutoNumber.getSys_ID("Customer_Id")
                objAutoNumber = Nothing
            End If


            ' The column list and the placeholder list must stay in the same order.
            ' Customer_Type_Index receives @customer_Type_Id and billing_Type_Index receives
            ' @billing_Type. add_date is set by the server's getdate() rather than by a parameter.
            sql = " insert into ms_Customer (customer_Index,customer_Id,title,customer_Name,billing_Location,Customer_Type_Index,address,district_Index,province_Index,postcode,tel,fax,mobile,email,contact_Person,contact_Person2,contact_Person3,barcode,billing_Type_Index,credit_Term,vat_Inc,billing_Date,remark,price1,price_Unit1,status,add_by,add_date,add_branch,str1,str2,str3,str4,str5,str6) "
            sql &= " values (@customer_Index,@customer_Id,@title,@customer_Name,@billing_Location,@customer_Type_Id,@address,@district_Index,@province_Index,@postcode,@tel,@fax,@mobile,@email,@contact_Person,@contact_Person2,@contact_Person3,@barcode,@billing_Type,@credit_Term,@vat_Inc,@billing_Date,@remark,@price1,@price_Unit1,@status,@add_by,getdate(),@add_branch,@str1,@str2,@str3,@str4,@str5,@str6)"


            sql = sql

            With Me.SQLServerCommand
                ' Empties the inherited command's collection, so parameters bound by an earlier
                ' call on this instance are not carried into this insert. Each size caps the text
                ' sent: SqlParameter truncates a longer string to its Size, so a title over 50
                ' characters reaches the server as its first 50.
                .Parameters.Clear()
                .Parameters.Add("@customer_Index", SqlDbType.VarChar, 13).Value = _customer_Index
                .Parameters.Add("@customer_Id", SqlDbType.VarChar, 50).Value = _customer_Id
                .Parameters.Add("@title", SqlDbType.VarChar, 50).Value = _title
                .Parameters.Add("@customer_Name", SqlDbType.VarChar, 100).Value = _customer_Name
                .Parameters.Add("@billing_Location", SqlDbType.VarChar, 255).Value = _billing_Location
                .Parameters.Add("@customer_Type_Id", SqlDbType.VarChar, 13).Value = _customer_Type_Id
                .Parameters.Add("@address", SqlDbType.VarChar, 255).Value = _address
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 13).Value = _district_Index
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 13).Value = _province_Index
                .Parameters.Add("@postcode", SqlDbType.VarChar, 100).Value = _postcode
                .Parameters.Add("@tel", SqlDbType.VarChar, 100).Value = _tel
                .Parameters.Add("@fax", SqlDbType.VarChar, 100).Value = _fax
                .Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = _mobile
                .Parameters.Add("@email", SqlDbType.VarChar, 100).Value = _email
                .Parameters.Add("@contact_Person", SqlDbType.VarChar, 100).Value = _contact_Person
                .Parameters.Add("@contact_Person2", SqlDbType.VarChar, 100).Value = _contact_Person2
                .Parameters.Add("@contact_Person3", SqlDbType.VarChar, 100).Value = _contact_Person3
                .Parameters.Add("@barcode", SqlDbType.VarChar, 100).Value = _barcode
                .Parameters.Add("@billing_Type", SqlDbType.VarChar, 30).Value = _billing_Type
                .Parameters.Add("@credit_Term", SqlDbType.Int).Value = _credit_Term
                .Parameters.Add("@vat_Inc", SqlDbType.Int).Value = _vat_Inc
                .Parameters.Add("@billing_Date", SqlDbType.Int).Value = _billing_Date
                .Parameters.Add("@remark", SqlDbType.VarChar, 255).Value = _remark
                .Parameters.Add("@price1", SqlDbType.Float).Value = _price1
                .Parameters.Add("@price_Unit1", SqlDbType.NVarChar, 100).Value = _price_Unit1
                .Parameters.Add("@status", SqlDbType.Int).Value = _status
                ' Audit user and branch come from the W_Module values WV_UserName and
                ' WV_Branch_ID, so the caller's session state decides them, not the Add_by and
                ' Add_branch properties.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@str1", SqlDbType.VarChar, 100).Value = _str1
                .Parameters.Add("@str2", SqlDbType.VarChar, 100).Value = _str2
                .Parameters.Add("@str3", SqlDbType.VarChar, 100).Value = _str3
                .Parameters.Add("@str4", SqlDbType.VarChar, 100).Value = _str4
                .Parameters.Add("@str5", SqlDbType.VarChar, 100).Value = _str5
                .Parameters.Add("@str6", SqlDbType.VarChar, 100).Value = _str6
            End With


            ' The Execute exec type runs the insert without reading a result. Connect, execute and
            ' the Finally disconnect follow the same order as in the selects.
            Me.SetSQLString = (sql)
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString_Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute
            Me.connectDB()
            Me.EXEC_Command()

            ' Reached only when EXEC_Command returned without throwing.
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            sql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Public insert using the same statement as Insert_Master, but without Customer_Id
    ''' autonumbering and without a return value. The caller must set Customer_Index and Customer_Id
    ''' through the properties first. Errors reach the caller as exceptions after the connection is
    ''' closed.
    ''' </summary>
    Public Sub Insert_Customer()
        Dim sql As String

        Try

            sql = " insert into ms_Customer (customer_Index,customer_Id,title,customer_Name,billing_Location,Customer_Type_Index,address,district_Index,province_Index,postcode,tel,fax,mobile,email,contact_Person,contact_Person2,contact_Person3,barcode,billing_Type_Index,credit_Term,vat_Inc,billing_Date,remark,price1,price_Unit1,status,add_by,add_date,add_branch,str1,str2,str3,str4,str5,str6) "
            sql &= " values (@customer_Index,@customer_Id,@title,@customer_Name,@billing_Location,@customer_Type_Id,@address,@district_Index,@province_Index,@postcode,@tel,@fax,@mobile,@email,@contact_Person,@contact_Person2,@contact_Person3,@barcode,@billing_Type,@credit_Term,@vat_Inc,@billing_Date,@remark,@price1,@price_Unit1,@status,@add_by,getdate(),@add_branch,@str1,@str2,@str3,@str4,@str5,@str6)"


            sql = sql

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@customer_Index", SqlDbType.VarChar, 13).Value = _customer_Index
                .Parameters.Add("@customer_Id", SqlDbType.VarChar, 50).Value = _customer_Id
                ' Parameter sizes here differ from Insert_Master: title is 30 instead of 50,
                ' billing_Type is 100 instead of 30, and price_Unit1 is VarChar instead of
                ' NVarChar.
                .Parameters.Add("@title", SqlDbType.VarChar, 30).Value = _title
                .Parameters.Add("@customer_Name", SqlDbType.VarChar, 100).Value = _customer_Name
                .Parameters.Add("@billing_Location", SqlDbType.VarChar, 255).Value = _billing_Location
                .Parameters.Add("@customer_Type_Id", SqlDbType.VarChar, 13).Value = _customer_Type_Id
                .Parameters.Add("@address", SqlDbType.VarChar, 255).Value = _address
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 13).Value = _district_Index
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 13).Value = _province_Index
                .Parameters.Add("@postcode", SqlDbType.VarChar, 100).Value = _postcode
                .Parameters.Add("@tel", SqlDbType.VarChar, 100).Value = _tel
                .Parameters.Add("@fax", SqlDbType.VarChar, 100).Value = _fax
                .Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = _mobile
                .Parameters.Add("@email", SqlDbType.VarChar, 100).Value = _email
                .Parameters.Add("@contact_Person", SqlDbType.VarChar, 100).Value = _contact_Person
                .Parameters.Add("@contact_Person2", SqlDbType.VarChar, 100).Value = _contact_Person2
                .Parameters.Add("@contact_Person3", SqlDbType.VarChar, 100).Value = _contact_Person3
                .Parameters.Add("@barcode", SqlDbType.VarChar, 100).Value = _barcode
                .Parameters.Add("@billing_Type", SqlDbType.VarChar, 100).Value = _billing_Type
                .Parameters.Add("@credit_Term", SqlDbType.Int).Value = _credit_Term
                .Parameters.Add("@vat_Inc", SqlDbType.Int).Value = _vat_Inc
                .Parameters.Add("@billing_Date", SqlDbType.Int).Value = _billing_Date
                .Parameters.Add("@remark", SqlDbType.VarChar, 255).Value = _remark
                .Parameters.Add("@price1", SqlDbType.Float).Value = _price1
                .Parameters.Add("@price_Unit1", SqlDbType.VarChar, 100).Value = _price_Unit1
                .Parameters.Add("@status", SqlDbType.Int).Value = _status
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@str1", SqlDbType.VarChar, 100).Value = _str1
                .Parameters.Add("@str2", SqlDbType.VarChar, 100).Value = _str2
                .Parameters.Add("@str3", SqlDbType.VarChar, 100).Value = _str3
                .Parameters.Add("@str4", SqlDbType.VarChar, 100).Value = _str4
                .Parameters.Add("@str5", SqlDbType.VarChar, 100).Value = _str5
                .Parameters.Add("@str6", SqlDbType.VarChar, 100).Value = _str6
            End With


            Me.SetSQLString = (sql)
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString_Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            sql = Nothing
        End Try
    End Sub

#End Region


#Region "Function Update"

    ''' <summary>
    ''' ปรับปรุงข้อมูลลูกค้าตามเงื่อนไข customer_index 
    ''' โดยข้อมูลชุดนี้จะทำการเรียกใช้ Privacy Function Update_Master ไม่ให้มี Path ให้เรียกใช้จากภายนอก
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>เรียกใช้ผ่าน SaveData</remarks>
    Private Function Update_Master() As Boolean
        ' Reached only from SaveData in UPDATE mode, with Customer_Index taken from the caller.
        ' The WHERE has no status filter, so a soft-deleted row can still be updated. The method
        ' returns True whenever EXEC_Command does not throw, even if no row matched.
        Dim sql As String
        Try

            sql = "update ms_Customer set customer_Id=@customer_Id"
            sql &= ",title=@title"

            sql &= ",customer_Name=@customer_Name"
            sql &= ",billing_Location=@billing_Location"
            sql &= ",Customer_Type_Index=@customer_Type_Id"
            sql &= ",address=@address"
            sql &= ",district_Index=@district_Index"
            sql &= ",province_Index=@province_Index"
            sql &= ",postcode=@postcode"
            sql &= ",tel =@tel"
            sql &= ",fax=@fax"
            sql &= ",mobile=@mobile"
            sql &= ",email=@email"
            sql &= ",contact_Person=@contact_Person"
            sql &= ",contact_Person2=@contact_Person2"
            sql &= ",contact_Person3=@contact_Person3"
            sql &= ",barcode=@barcode"
            sql &= ",billing_Type_Index=@billing_Type"
            ' Integer fields are concatenated into the text as numbers instead of being bound: a
            ' Credit_Term of 30 adds ",credit_Term=30". Text fields go through parameters.
            sql &= ",credit_Term=" & _credit_Term & ""
            sql &= ",vat_Inc=" & _vat_Inc & ""
            sql &= ",billing_Date=" & _billing_Date & ""
            sql &= ",remark=@remark"
            ' Price1 is written as its string form inside quotes, so SQL Server performs the
            ' conversion to the stored numeric type.
            sql &= ",price1='" & _price1 & "'"
            sql &= ",price_Unit1=@price_Unit1"
            sql &= ",status=" & _status & ""
            sql &= ",Update_by = @update_by"
            ' update_date comes from getdate() and update_branch from W_Module.WV_Branch_ID.
            ' add_by, add_date and add_branch are not in the SET list, so they keep their insert
            ' values.
            sql &= ",update_date=getdate()"
            sql &= ",update_branch= " & W_Module.WV_Branch_ID
            sql &= ",str1 = @str1"
            sql &= ",str2 = @str2"
            sql &= ",str3 = @str3"
            sql &= ",str4 = @str4"
            sql &= ",str5 = @str5"
            sql &= ",str6 = @str6"


            ' The row is chosen only by customer_Index; no other condition narrows it.
            sql &= " WHERE customer_Index=@customer_Index "

            sql = sql

            With Me.SQLServerCommand
                ' Parameters are added in a different order from the placeholders in the text.
                ' SqlClient binds them by name, so the order here does not matter, but every @name
                ' in the text needs a matching entry.
                .Parameters.Clear()
                ' customer_Name is sized 255 here, against 100 in both inserts.
                .Parameters.Add("@customer_Name", SqlDbType.VarChar, 255).Value = _customer_Name
                .Parameters.Add("@customer_Id", SqlDbType.VarChar, 50).Value = _customer_Id
                .Parameters.Add("@title", SqlDbType.VarChar, 50).Value = _title
                .Parameters.Add("@billing_Location", SqlDbType.VarChar, 255).Value = _billing_Location
                .Parameters.Add("@customer_Type_Id", SqlDbType.VarChar, 13).Value = _customer_Type_Id
                .Parameters.Add("@address", SqlDbType.VarChar, 255).Value = _address
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 13).Value = _district_Index
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 13).Value = _province_Index
                .Parameters.Add("@postcode", SqlDbType.VarChar, 100).Value = _postcode
                .Parameters.Add("@tel", SqlDbType.VarChar, 100).Value = _tel
                .Parameters.Add("@fax", SqlDbType.VarChar, 100).Value = _fax
                .Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = _mobile
                .Parameters.Add("@email", SqlDbType.VarChar, 100).Value = _email
                .Parameters.Add("@contact_Person", SqlDbType.VarChar, 100).Value = _contact_Person
                .Parameters.Add("@contact_Person2", SqlDbType.VarChar, 100).Value = _contact_Person2
                .Parameters.Add("@contact_Person3", SqlDbType.VarChar, 100).Value = _contact_Person3
                .Parameters.Add("@barcode", SqlDbType.VarChar, 100).Value = _barcode
                .Parameters.Add("@billing_Type", SqlDbType.VarChar, 100).Value = _billing_Type
                .Parameters.Add("@remark", SqlDbType.VarChar, 255).Value = _remark
                .Parameters.Add("@price_Unit1", SqlDbType.VarChar, 100).Value = _price_Unit1
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@str1", SqlDbType.VarChar, 100).Value = _str1
                .Parameters.Add("@str2", SqlDbType.VarChar, 100).Value = _str2
                .Parameters.Add("@str3", SqlDbType.VarChar, 100).Value = _str3
                .Parameters.Add("@str4", SqlDbType.VarChar, 100).Value = _str4
                .Parameters.Add("@str5", SqlDbType.VarChar, 100).Value = _str5
                .Parameters.Add("@str6", SqlDbType.VarChar, 100).Value = _str6
                .Parameters.Add("@customer_Index", SqlDbType.VarChar, 13).Value = _customer_Index
            End With

            Me.SetSQLString = (sql)
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString_Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute
            Me.connectDB()
            Me.EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            sql = Nothing
        End Try
    End Function

#End Region

#Region "Function Delete"

    ''' <summary>
    ''' ยกเลิกการใช้งานข้อมูลลูกค้าแต่ไม่ลบการใช้งาน โดยการ Set ค่า status_id = -1 ยกเลิกการใช้งาน
    ''' </summary>
    ''' <param name="customer_Index">customer_Index: ตัวแปรที่เป็น key หลักของตาราง</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Delete_Master(ByVal customer_Index As String) As Boolean

        ' The argument is also copied into _customer_Index, so Customer_Index reports the deleted
        ' key afterwards.
        _customer_Index = customer_Index

        Dim sql As String
        Try

            ' Soft delete: status_id becomes -1, which every select in this class excludes. The
            ' row and its references stay in the table.
            sql = "update ms_Customer set status_id = -1"

            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@customer_Index", SqlDbType.VarChar, 13).Value = _customer_Index

            Me.SetSQLString = (sql & " WHERE customer_Index=@customer_Index ")
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString_Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Execute
            Me.connectDB()
            Me.EXEC_Command()

            Return True

        Catch ex As Exception
            ' Any exception becomes False instead of being rethrown, so callers must check the
            ' result. True only means the statement ran, not that a row matched.
            Return False
        Finally
            Me.disconnectDB()
            sql = Nothing
        End Try


    End Function

#End Region

#Region "Save File"

    ''' <summary>
    ''' The parameter has the same name as the _customer_Id field and shadows it, so this check
    ''' reads the argument and leaves the field unchanged.
    ''' </summary>
    Public Function isExistID(ByVal _customer_Id As String) As Boolean
        Try

            ' Counts only active rows, so an Id held only by soft-deleted customers counts as
            ' free.
            Dim sql As String = " select count(*) from ms_Customer where customer_Id = @customer_Id  and status_Id <> -1"
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@customer_Id", SqlDbType.VarChar, 20).Value = _customer_Id

            Me.SetSQLString = (sql)
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString_Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar

            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput
            ' "0" or an empty scalar means the Id is free. Any other count, such as "1" or "2",
            ' means it is taken.
            If (_scalarOutput.Trim) = "0" Or (_scalarOutput.Trim) = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' เพิิ่มข้อมูลและปรับปรุงข้อมูล ลงในฐานข้อมูล ตามประเภทที่กำหนดตอนสร้าง Object ประกอบไปด้วย<br></br>
    ''' <blockquote>0 - ADDNEW  : Add New Customer</blockquote>
    ''' <blockquote>1 - UPDATE  : Edit Customer</blockquote>
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' ข้อมูลชุดนี้มีการเรียกใช้ชุดย่อยเพื่อทำการเพิ่มและปรับปรุงข้อมูลตามเงื่อนไข.<br></br>
    '''   </remarks>
    Public Function SaveData(ByVal _customer_Index As String, ByVal _customer_Id As String, ByVal _title As String _
                             , ByVal _customer_Name As String _
                             , ByVal _billing_Location As String _
                             , ByVal _customer_Type_Id As String _
                             , ByVal _address As String _
                             , ByVal _district_Index As String _
                             , ByVal _province_Index As String _
                             , ByVal _postcode As String _
                             , ByVal _tel As String _
                             , ByVal _fax As String _
                             , ByVal _mobile As String _
                             , ByVal _email As String _
                             , ByVal _contact_Person As String _
                             , ByVal _contact_Person2 As String _
                             , ByVal _contact_Person3 As String _
                             , ByVal _barcode As String _
                             , ByVal _billing_Type As String _
                             , ByVal _credit_Term As Int32 _
                             , ByVal _vat_Inc As Int32 _
                             , ByVal _billing_Date As Integer _
                             , ByVal _remark As String _
                             , ByVal _price1 As Double _
                             , ByVal _price_Unit1 As String _
                             , ByVal _status As Integer _
                             , ByVal _str1 As String _
                             , ByVal _str2 As String _
                             , ByVal _str3 As String _
                             , ByVal _str4 As String _
                             , ByVal _str5 As String _
                             , ByVal _str6 As String
                               ) As Boolean

        ' The arguments carry the field names, so Me. is needed to reach the fields; without it
        ' each line would assign a parameter to itself. Customer_Index is not copied here because
        ' its source depends on the mode. Str7 to Str10 are not arguments and keep whatever the
        ' properties held.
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
        Me._status = _status

        Try

            '//-- Pattern การ Running Index 
            Select Case objStatus
                ' ADDNEW takes a fresh key from Sy_AutoNumber.getSys_Value and ignores the
                ' _customer_Index argument.
                Case enuOperation_Type.ADDNEW
                    Dim objAutoNumber As New Sy_AutoNumber
                    Me._customer_Index = objAutoNumber.getSys_Value("customer_Index")

                    objAutoNumber = Nothing
                Case enuOperation_Type.UPDATE
                    ' UPDATE uses the caller's index, which becomes the WHERE key in
                    ' Update_Master.
                    Me._customer_Index = _customer_Index

            End Select
            '//-- Pattern การใช้งาน
            Select Case objStatus
                ' If objStatus is anything other than 0 or 1, neither case matches and the
                ' function ends without a Return, giving the Boolean default False. For example,
                ' an object built with New() (NULL, 4) saves nothing and returns False.
                Case enuOperation_Type.ADDNEW
                    If Insert_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE
                    If Update_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If
            End Select

        Catch ex As Exception
            ' Rethrows errors from Insert_Master or Update_Master. Their own Finally blocks have
            ' already closed the connection.
            Throw ex
        End Try

    End Function
#End Region


    ''' <summary>Customers under the caller's conditions (starting with AND).</summary>
    Public Sub GetCustomer(ByVal strWhere As String)
        ' strWhere sits between the status filter and ORDER BY Customer_Id, so it cannot carry its
        ' own ORDER BY. The FillTable result replaces _dataTable, as in the other selects.
        _dataTable = FillTable(" SELECT * FROM ms_Customer WHERE status_id <> -1 " & strWhere & " ORDER BY Customer_Id ")
    End Sub

    ''' <summary>Each customer with its first suggested put-away location (SugguestLocation_Index, empty when none is set).</summary>
    Public Sub GetReservCustomerLocationSet()
        ' TOP 1 has no ORDER BY, so when a customer has several ms_Customer_SugguestLocation rows
        ' the server may return any one of them. Running_Index is converted to varchar(50) so that
        ' ISNULL can fall back to the empty string.
        _dataTable = FillTable(" SELECT C.Customer_Index, C.Customer_Id, C.Customer_Name, " & _
                               " ISNULL((SELECT TOP 1 CONVERT(varchar(50), S.Running_Index) FROM ms_Customer_SugguestLocation S WHERE S.Customer_Index = C.Customer_Index), '') AS SugguestLocation_Index " & _
                               " FROM ms_Customer C WHERE C.status_id <> -1 ORDER BY C.Customer_Id ")
    End Sub

End Class
