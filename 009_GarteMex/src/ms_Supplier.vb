' Reads and writes supplier master rows in the ms_Supplier table of a SQL Server database, using
' SQL helpers inherited from DBType_SQLServer. Callers choose an operation type in the
' constructor, then fill the fields through SaveData or the properties, and the class inserts or
' updates one row. Deletion only sets status_id to -1, and every query here skips rows with that
' value. Each query method sets the SQL text, opens the connection, runs the query and closes the
' connection in a Finally block, leaving rows in DataTable or, for the duplicate check, a count in
' ScalarOutput. New supplier indexes and ids come from Sy_AutoNumber, and the user name and branch
' recorded with each write come from W_Module.
Imports WMS_SM_Formula
''' <summary>
''' Holds one supplier's column values in private fields. The fields written by Insert_Master and
''' Update_Master start as empty strings or 0, so any value not set before a write is stored as an
''' empty string or 0.
''' </summary>
Public Class ms_Supplier
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Each query method below assigns a new table here rather than adding rows, so this holds only
    ''' the result of the most recent query.
    ''' </summary>
    Dim _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    '-------------------------------------------------------------------------------
    Private _scalarOutput As String
    ''' <summary>
    ''' Only isExistID sets this, storing the count it read as text. It stays Nothing until that
    ''' method has run.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' Primary key of the row. SaveData overwrites it with a new value from Sy_AutoNumber when
    ''' adding. Update_Master uses it as its WHERE key, and Delete_Master also stores its argument
    ''' here.
    ''' </summary>
    Private _supplier_Index As String = ""
    Public Property Supplier_Index() As String
        Get
            Return _supplier_Index
        End Get
        Set(ByVal Value As String)
            _supplier_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Business code that isExistID checks for duplicates. Insert_Master fills it from
    ''' Sy_AutoNumber when it is blank or only spaces.
    ''' </summary>
    Private _supplier_Id As String = ""
    Public Property Supplier_Id() As String
        Get
            Return _supplier_Id
        End Get

        Set(ByVal Value As String)
            _supplier_Id = Value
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

    Private _supplier_Name As String = ""
    Public Property Supplier_Name() As String
        Get
            Return _supplier_Name
        End Get

        Set(ByVal Value As String)
            _supplier_Name = Value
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

    Private _supplier_Type_Id As String = ""
    Public Property Supplier_Type_Id() As String
        Get
            Return _supplier_Type_Id
        End Get

        Set(ByVal Value As String)
            _supplier_Type_Id = Value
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
    ''' SearchData_Click and SelectData_For_Edit match District_Index and Province_Index to
    ''' ms_District and ms_Province to return their names. Because those joins are LEFT OUTER, an
    ''' index with no match still returns the supplier, with null names.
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

    Private _Billing_Type_Index As String = ""
    Public Property Billing_Type_index() As String
        Get
            Return _Billing_Type_Index
        End Get

        Set(ByVal Value As String)
            _Billing_Type_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Credit_Term, Vat_Inc and Billing_Date are sent as int parameters on insert and written as
    ''' bare numbers in the update text.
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

    Private _remark As String = ""
    Public Property Remark() As String
        Get
            Return _remark
        End Get

        Set(ByVal Value As String)
            _remark = Value
        End Set
    End Property

    Private _price1 As Double = 0.0
    Public Property Price1() As Double
        Get
            Return _price1
        End Get

        Set(ByVal Value As Double)
            _price1 = Value
        End Set
    End Property

    Private _price_Unit1 As String = ""
    Public Property Price_Unit1() As String
        Get
            Return _price_Unit1
        End Get

        Set(ByVal Value As String)
            _price_Unit1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain Status column, separate from status_id, which this class uses as the soft-delete flag.
    ''' </summary>
    Private _status As Integer = 0
    Public Property Status() As Integer
        Get
            Return _status
        End Get

        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property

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
    ''' The search queries match this to ms_Country.Country_Index, so the country columns are found
    ''' only when it holds that key.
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
    ''' The popup and grid queries return this as Supplier_Name_eng.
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

    ''' <summary>
    ''' None of the write methods read these audit properties. Insert_Master, Update_Master and
    ''' Delete_Master take the user and branch from W_Module and the date from the server's
    ''' getdate().
    ''' </summary>
    Private _add_by As String = ""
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

    ''' <summary>
    ''' Has no property, so only SaveData sets it. Insert and update both write it to
    ''' Customer_Index.
    ''' </summary>
    Private _Customer_Index As String = ""
    '-------------------------------------------------------------------------------

    Enum enuOperation_Type
        ''' <summary>
        ''' SaveData branches on this value, acting on ADDNEW and UPDATE. The query and delete
        ''' methods run the same way whatever value was given.
        ''' </summary>
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        SearchData = 5
        Browse = 6
        [Select] = 7
    End Enum

    ''' <summary>
    ''' Fixed for the life of the object, since only the constructor assigns it.
    ''' </summary>
    Dim objStatus As enuOperation_Type

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Fills DataTable with active suppliers plus their province, district and country names.
    ''' pFilterValue is appended directly after the status_id test with no space or keyword added,
    ''' so it must begin with a space and AND, for example " AND dbo.ms_Supplier.Supplier_Id =
    ''' 'S001'". An empty filter returns every row whose status_id is not -1.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim sqlSelect As String = ""
        Dim sqlWhere As String = ""

        Try
            ' dbo.ms_Supplier.* returns every stored supplier column, followed by the looked-up
            ' names.
            sqlSelect = sqlSelect & " SELECT          dbo.ms_Supplier.*, dbo.ms_Province.Province AS Province, dbo.ms_District.District AS District, dbo.ms_Country.Country_Index AS Country_Index, "
            sqlSelect = sqlSelect & "                 dbo.ms_Country.Country_Code AS Country_Code, dbo.ms_Country.Country_Name AS Country_Name, "
            sqlSelect = sqlSelect & "                 dbo.ms_Country.Country_Name_Th AS Country_Name_Th"
            sqlSelect = sqlSelect & " FROM            dbo.ms_Supplier LEFT OUTER JOIN"
            ' Str3 is the join key to ms_Country. The LEFT OUTER joins keep suppliers whose
            ' country, district or province is missing, with nulls in those columns.
            sqlSelect = sqlSelect & "                 dbo.ms_Country ON dbo.ms_Supplier.Str3 = dbo.ms_Country.Country_Index LEFT OUTER JOIN"
            sqlSelect = sqlSelect & "                 dbo.ms_District ON dbo.ms_Supplier.District_Index = dbo.ms_District.District_Index LEFT OUTER JOIN"
            sqlSelect = sqlSelect & "                 dbo.ms_Province ON dbo.ms_Supplier.Province_Index = dbo.ms_Province.Province_Index"
            sqlSelect = sqlSelect & "   WHERE         dbo.ms_Supplier.status_id != -1"

            '----Set where condition 
            sqlWhere = ""
            If Not pFilterValue = "" Then
                sqlWhere = pFilterValue
            End If

            ' The SQL is set before the connection is opened and the adapter run, the order every
            ' query method here follows.
            Me.SetSQLString = sqlSelect & sqlWhere
            connectDB()
            Me.EXEC_DataAdapter()

            ' The result is read after the adapter has run and before the Finally block closes the
            ' connection.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and failure alike, so a failed query still closes the connection
            ' before the exception reaches the caller.
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads one supplier, with every stored column plus customer, district, province, country and
    ''' linked-user details, for editing. A deleted or unknown index leaves DataTable with no rows.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal Supplier_index As String)
        Try
            Dim Sql As String = ""
            Sql = "     SELECT     ms_Supplier.Supplier_Index, ms_Supplier.Supplier_Id, ms_Supplier.Title, ms_Supplier.Supplier_Name, ms_Supplier.Billing_Location, "
            Sql = Sql & "                       ms_Supplier.Supplier_Type_Id, ms_Supplier.Address, ms_Supplier.District_Index, ms_Supplier.Province_Index, ms_Supplier.Postcode, "
            Sql = Sql & "                        ms_Supplier.Tel, ms_Supplier.Fax, ms_Supplier.Mobile, ms_Supplier.Email, ms_Supplier.Contact_Person, ms_Supplier.Contact_Person2, "
            Sql = Sql & "                       ms_Supplier.Contact_Person3, ms_Supplier.Barcode, ms_Supplier.Credit_Term, ms_Supplier.Vat_Inc, ms_Supplier.Billing_Date, "
            Sql = Sql & "                       ms_Supplier.Remark, ms_Supplier.Price1, ms_Supplier.Price_Unit1, ms_Supplier.Status, ms_Supplier.Str1, ms_Supplier.Str2, "
            Sql = Sql & "                       ms_Supplier.Str3, ms_Supplier.Str4, ms_Supplier.Str5, ms_Supplier.Str6, ms_Supplier.Str7, ms_Supplier.Str8, ms_Supplier.Str9, "
            Sql = Sql & "                        ms_Supplier.Str10, ms_Supplier.add_by, ms_Supplier.add_date, ms_Supplier.add_branch, ms_Supplier.update_by, "
            Sql = Sql & "                         ms_Supplier.update_date, ms_Supplier.update_branch, ms_Supplier.Billing_Type_Index, ms_Supplier.status_id, ms_Supplier.Customer_Index, "
            Sql = Sql & "                         ms_Province.Province, ms_Country.Country_Code, ms_Country.Country_Name, ms_Country.Country_Name_Th, ms_District.District, "
            Sql = Sql & "                         se_User.user_index, se_User.user_id, se_User.userName, se_User.status_id AS UserStatus, ms_Customer.Customer_Name, "
            Sql = Sql & "                ms_Customer.Customer_Id"
            Sql = Sql & "           FROM         ms_Supplier LEFT OUTER JOIN"
            Sql = Sql & "                     ms_Customer ON ms_Supplier.Customer_Index = ms_Customer.Customer_Index LEFT OUTER JOIN"
            Sql = Sql & "                      ms_District ON ms_Supplier.District_Index = ms_District.District_Index LEFT OUTER JOIN"
            Sql = Sql & "                      ms_Province ON ms_Supplier.Province_Index = ms_Province.Province_Index LEFT OUTER JOIN"
            Sql = Sql & "                       ms_Country ON ms_Supplier.Str3 = ms_Country.Country_Index LEFT OUTER JOIN"
            ' se_User is joined on Supplier_Index, so a supplier linked to two user rows comes
            ' back as two rows with the supplier columns repeated. A supplier with no user has
            ' null user columns.
            Sql = Sql & "                      se_User ON ms_Supplier.Supplier_Index = se_User.Supplier_Index"
            Dim strWhere As String = ""
            ' Single quotes in the index are doubled before it goes into the text, so an index A'1
            ' becomes 'A''1'. Deleted rows are excluded even when the index matches.
            strWhere = strWhere & " WHERE  ms_Supplier.Supplier_index = '" & Replace(Supplier_index, "'", "''") & "' and ms_Supplier.status_id != -1"
            Sql = Sql & strWhere
            Me.SetSQLString = Sql
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ' Show Popup 
    Public Sub getPopup_Supplier(ByVal ColumnName As String, ByVal pFilterValue As String)
        ' Fills DataTable for a supplier picker. It lists all active suppliers only when both
        ' ColumnName and pFilterValue are empty; otherwise it filters on ColumnName equal to the
        ' value. For example, ColumnName "Supplier_Id" with an empty value gives WHERE Supplier_Id
        ' ='' and matches only suppliers whose id is empty.
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            If ColumnName = "" And pFilterValue = "" Then
                strSQL = " SELECT    Supplier_Index, Supplier_Id,Supplier_Name as Supplier_Name ,Address,tel,fax,Str1,str6 as Supplier_Name_eng  " & _
                         " FROM       ms_Supplier where status_id != -1"
                strWhere = ""
            Else
                strSQL = " SELECT    Supplier_Index, Supplier_Id,Supplier_Name as Supplier_Name ,Address,tel,fax,Str1,str6 as Supplier_Name_eng   " & _
                           " FROM       ms_Supplier "
                ' ColumnName goes into the text unquoted, so it must name a column of ms_Supplier.
                ' Only the value is quoted, with its single quotes doubled.
                strWhere = "WHERE  " & ColumnName & " ='" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"
            End If

            Me.SetSQLString = strSQL & strWhere
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Stores the given index in Supplier_Index as a side effect, then reads that one active
    ''' supplier.
    ''' </summary>
    Public Sub getSupplier_Detail(ByVal Supplier_Index As String)
        Me.Supplier_Index = Supplier_Index
        Dim strSQL As String = ""
        Try
            ' Title and name are joined with a space, and a null Title is read as empty. Title
            ' 'Co.' with name 'ABC' gives 'Co. ABC', and no title gives ' ABC' with a leading
            ' space.
            strSQL = "SELECT  Supplier_Index, Supplier_Id, ISNULL(Title, '')+' '+ Supplier_Name as Supplier_Name FROM ms_Supplier "
            ' status_id not in (-1) excludes soft-deleted rows, as the != -1 test does in the
            ' other queries.
            strSQL = strSQL & " WHERE Supplier_Index ='" & Replace(Me.Supplier_Index, "'", "''") & "' AND status_id  not in (-1) "
            Me.SetSQLString = strSQL
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ' For Grid
    Public Sub getPopup_Search(ByVal Add_WhereString As String)
        ' Grid query over active suppliers. Add_WhereString is appended after "status_id != -1",
        ' so it must be empty or start with a space and AND, for example " AND Supplier_Name LIKE
        ' 'A%'".
        Dim strSQL As String = ""
        Dim strWhere As String = Add_WhereString
        Try
            strSQL = " SELECT    Supplier_Index, Supplier_Id, Title, Supplier_Name ,str6 as Supplier_Name_eng   " & _
                        " FROM       ms_Supplier where status_id != -1  "

            Me.SetSQLString = strSQL & strWhere
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    '-------------------------------------------------------------

    Public Function Insert_Master() As Boolean

        ' Inserts the current field values as a new row using named parameters, so text values
        ' need no quote doubling here. It expects Supplier_Index to be set already, which SaveData
        ' does for ADDNEW. It returns True once the command has run, and any failure is rethrown.
        Dim sqlString As String

        ' When Supplier_Id is blank after Trim, the single-line If asks Sy_AutoNumber for the next
        ' id and then releases the object. The colon-joined statements and the continued line all
        ' belong to that If, so an id supplied by the caller is kept unchanged.
        Try

            '-- GENERATE nextNumber
            If Trim(_supplier_Id) = "" Then Dim objSy_AutoNumber As New Sy_AutoNumber : _supplier_Id = objSy_AutoNumber.getSys_ID("supplier_Id") : _
            objSy_AutoNumber = Nothing
            '------

            sqlString = " insert into ms_Supplier (Supplier_Index,Supplier_Id,title,Supplier_Name,billing_Location,Supplier_Type_Id,address,district_Index,province_Index,postcode,tel,fax,mobile,email,contact_Person,contact_Person2,contact_Person3,barcode,Billing_Type_Index,credit_Term,vat_Inc,billing_Date,remark,price1,price_Unit1,status,add_by,add_date,add_branch,str1,str2,str3,str4,str5,str6,Customer_Index) "
            ' add_date comes from the server's getdate(), not from Add_date. Each @name in this
            ' VALUES list must match a parameter added below.
            sqlString += " values (@Supplier_Index,@Supplier_Id,@title,@Supplier_Name,@billing_Location,@Supplier_Type_Id,@address,@district_Index,@province_Index,@postcode,@tel,@fax,@mobile,@email,@contact_Person,@contact_Person2,@contact_Person3,@barcode,@Billing_Type_Index,@credit_Term,@vat_Inc,@billing_Date,@remark,@price1,@price_Unit1,@status,@add_by,getdate(),@add_branch,@str1,@str2,@str3,@str4,@str5,@str6,@Customer_Index)"
            sqlString = sqlString

            With SQLServerCommand
                ' The command object is shared with isExistID, so its parameters are cleared first
                ' to drop any left from an earlier call.
                .Parameters.Clear()


                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 30).Value = _supplier_Index
                .Parameters.Add("@Supplier_Id", SqlDbType.VarChar, 30).Value = _supplier_Id
                .Parameters.Add("@title", SqlDbType.VarChar, 30).Value = _title
                ' The sizes given here cap how much of each string is sent, such as 100 characters
                ' for Supplier_Name and 255 for address and remark.
                .Parameters.Add("@Supplier_Name", SqlDbType.VarChar, 100).Value = _supplier_Name
                .Parameters.Add("@billing_Location", SqlDbType.VarChar, 30).Value = _billing_Location
                .Parameters.Add("@Supplier_Type_Id", SqlDbType.VarChar, 30).Value = _supplier_Type_Id
                .Parameters.Add("@address", SqlDbType.VarChar, 255).Value = _address
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 30).Value = _district_Index
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 30).Value = _province_Index
                .Parameters.Add("@postcode", SqlDbType.VarChar, 30).Value = _postcode
                .Parameters.Add("@tel", SqlDbType.VarChar, 30).Value = _tel
                .Parameters.Add("@fax", SqlDbType.VarChar, 30).Value = _fax
                .Parameters.Add("@mobile", SqlDbType.VarChar, 30).Value = _mobile
                .Parameters.Add("@email", SqlDbType.VarChar, 30).Value = _email
                .Parameters.Add("@contact_Person", SqlDbType.VarChar, 30).Value = _contact_Person
                .Parameters.Add("@contact_Person2", SqlDbType.VarChar, 30).Value = _contact_Person2
                .Parameters.Add("@contact_Person3", SqlDbType.VarChar, 30).Value = _contact_Person3
                .Parameters.Add("@barcode", SqlDbType.VarChar, 30).Value = _barcode
                .Parameters.Add("@Billing_Type_Index", SqlDbType.VarChar, 100).Value = _Billing_Type_Index
                .Parameters.Add("@credit_Term", SqlDbType.Int, 30).Value = _credit_Term
                .Parameters.Add("@vat_Inc", SqlDbType.Int, 30).Value = _vat_Inc
                .Parameters.Add("@billing_Date", SqlDbType.Int, 30).Value = _billing_Date
                .Parameters.Add("@remark", SqlDbType.VarChar, 255).Value = _remark
                .Parameters.Add("@price1", SqlDbType.VarChar, 30).Value = _price1
                .Parameters.Add("@price_Unit1", SqlDbType.VarChar, 30).Value = _price_Unit1
                .Parameters.Add("@status", SqlDbType.VarChar, 30).Value = _status
                ' The creating user and branch come from the shared W_Module values at the time of
                ' the call, not from Add_by or Add_branch.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_SM_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@str1", SqlDbType.VarChar, 30).Value = _str1
                .Parameters.Add("@str2", SqlDbType.VarChar, 30).Value = _str2
                .Parameters.Add("@str3", SqlDbType.VarChar, 30).Value = _str3
                .Parameters.Add("@str4", SqlDbType.VarChar, 30).Value = _str4
                .Parameters.Add("@str5", SqlDbType.VarChar, 30).Value = _str5
                .Parameters.Add("@str6", SqlDbType.VarChar, 30).Value = _str6
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index

            End With

            Me.SetSQLString = sqlString
            Me.SetCommandType = CommandType.Text

            ' NonQuery mode returns no rows and the outcome of EXEC_Command is not checked, so
            ' True means only that no exception was raised.
            Me.SetEXEC_TYPE = EXEC.NonQuery

            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Closes the connection whether the insert succeeded or threw.
            Me.disconnectDB()
            sqlString = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites every editable column of the row whose Supplier_Index equals the field, building
    ''' literal SQL text instead of using parameters. Each text value has its single quotes doubled,
    ''' so A'B is written as 'A''B'. This method is private and is reached only from SaveData when
    ''' the operation type is UPDATE.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQL As String

        Try

            strSQL = "update ms_Supplier set Supplier_Id='" & Replace(_supplier_Id, "'", "''") & "'"
            strSQL = strSQL & ",title='" & Replace(_title, "'", "''") & "'"
            strSQL = strSQL & ",Supplier_Name='" & Replace(_supplier_Name, "'", "''") & "'"
            strSQL = strSQL & ",billing_Location='" & Replace(_billing_Location, "'", "''") & "'"
            strSQL = strSQL & ",Supplier_Type_Id='" & Replace(_supplier_Type_Id, "'", "''") & "'"
            strSQL = strSQL & ",address='" & Replace(_address, "'", "''") & "'"
            strSQL = strSQL & ",district_Index='" & Replace(_district_Index, "'", "''") & "'"
            strSQL = strSQL & ",province_Index='" & Replace(_province_Index, "'", "''") & "'"
            strSQL = strSQL & ",postcode='" & Replace(_postcode, "'", "''") & "'"
            strSQL = strSQL & ",tel='" & Replace(_tel, "'", "''") & "'"
            strSQL = strSQL & ",fax='" & Replace(_fax, "'", "''") & "'"
            strSQL = strSQL & ",mobile='" & Replace(_mobile, "'", "''") & "'"
            strSQL = strSQL & ",email='" & Replace(_email, "'", "''") & "'"
            strSQL = strSQL & ",contact_Person='" & Replace(_contact_Person, "'", "''") & "'"
            strSQL = strSQL & ",contact_Person2='" & Replace(_contact_Person2, "'", "''") & "'"
            strSQL = strSQL & ",contact_Person3='" & Replace(_contact_Person3, "'", "''") & "'"
            strSQL = strSQL & ",barcode='" & Replace(_barcode, "'", "''") & "'"
            strSQL = strSQL & ",billing_Type_index='" & Replace(_Billing_Type_Index, "'", "''") & "'"
            ' Integers are written without quotes because they cannot contain one; a credit term
            ' of 5 gives ",credit_Term=5".
            strSQL = strSQL & ",credit_Term=" & CStr(_credit_Term)
            strSQL = strSQL & ",vat_Inc=" & CStr(_vat_Inc)
            strSQL = strSQL & ",billing_Date=" & CStr(_billing_Date)
            strSQL = strSQL & ",remark='" & Replace(_remark, "'", "''") & "'"
            strSQL = strSQL & ",price1='" & CStr(_price1) & "'"
            strSQL = strSQL & ",price_Unit1='" & Replace(_price_Unit1, "'", "''") & "'"
            strSQL = strSQL & ",status=" & CStr(_status)
            ' Records who changed the row, using W_Module and the server clock. add_by, add_date
            ' and add_branch keep their inserted values.
            strSQL = strSQL & ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL = strSQL & ",update_date=getdate() "
            strSQL = strSQL & ",update_branch= " & CStr(W_Module.WV_Branch_ID)
            strSQL = strSQL & ",str1 = '" & Replace(_str1, "'", "''") & "'"
            strSQL = strSQL & ",str2 = '" & Replace(_str2, "'", "''") & "'"
            strSQL = strSQL & ",str3 = '" & Replace(_str3, "'", "''") & "'"
            strSQL = strSQL & ",str4 = '" & Replace(_str4, "'", "''") & "'"
            strSQL = strSQL & ",str5 = '" & Replace(_str5, "'", "''") & "'"
            strSQL = strSQL & ",str6 = '" & Replace(_str6, "'", "''") & "'"
            strSQL = strSQL & ",Customer_Index = '" & Replace(_Customer_Index, "'", "''") & "'"


            ' If no row has this index, the UPDATE changes nothing and the method still returns
            ' True.
            strSQL = strSQL & " WHERE Supplier_Index='" & Replace(_supplier_Index, "'", "''") & "'"


            Me.SetSQLString = strSQL
            Me.SetCommandType = CommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes by setting status_id to -1 and recording the user, date and branch, leaving the
    ''' row in place; every query in this class then ignores it. The given index is also stored in
    ''' the Supplier_Index field. Running it twice on the same supplier updates the audit columns
    ''' again, since the WHERE tests only the index.
    ''' </summary>
    Public Function Delete_Master(ByVal Supplier_Index As String) As Boolean
        _supplier_Index = Supplier_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_Supplier set status_id = -1"
            strSQL = strSQL & ",Update_by = '" & Replace(WMS_SM_Formula.W_Module.WV_UserName, "'", "''") & "'"
            strSQL = strSQL & ",update_date=getdate() "
            strSQL = strSQL & ",update_branch= " & CStr(W_Module.WV_Branch_ID) & " "
            strSQL = strSQL & " WHERE Supplier_Index='" & Replace(_supplier_Index, "'", "''") & "' "


            SetSQLString = strSQL
            SetCommandType = CommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Counts rows with this Supplier_Id whose status_id is not -1, so an id left by a deleted
    ''' supplier counts as free. The count comes back as text and is kept in ScalarOutput. A result
    ''' of "0" or empty gives False, and any other count, such as "2" for duplicates, gives True.
    ''' </summary>
    Public Function isExistID(ByVal _Supplier_Id As String) As Boolean
        Try
            Dim sqlString As String

            sqlString = " select count(*) from ms_Supplier where Supplier_Id = @Supplier_Id and status_id <> -1 "

            With SQLServerCommand
                ' Clears parameters left on the shared command, such as those from Insert_Master,
                ' so only @Supplier_Id is sent.
                .Parameters.Clear()

                .Parameters.Add("@Supplier_Id", SqlDbType.VarChar, 20).Value = _Supplier_Id
            End With


            Me.SetSQLString = sqlString
            Me.SetCommandType = CommandType.Text
            Me.SetEXEC_TYPE = EXEC.Scalar

            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' Trim keeps padding around the count from changing the result.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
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
    ''' Copies every argument into the matching field. Then, depending on the operation type given
    ''' to the constructor, it either takes a new Supplier_Index from Sy_AutoNumber and inserts, or
    ''' keeps the passed index and updates. On ADDNEW the _Supplier_Index argument is ignored, and
    ''' Insert_Master still fills Supplier_Id when it was passed blank.
    ''' </summary>
    Public Function SaveData(ByVal _Supplier_Index As String, ByVal _Supplier_Id As String, ByVal _title As String, ByVal _Supplier_Name As String, _
    ByVal _billing_Location As String, ByVal _Supplier_Type_Id As String, ByVal _address As String, ByVal _district_Index As String, _
    ByVal _province_Index As String, ByVal _postcode As String, ByVal _tel As String, ByVal _fax As String, _
    ByVal _mobile As String, ByVal _email As String, ByVal _contact_Person As String, ByVal _contact_Person2 As String, _
    ByVal _contact_Person3 As String, ByVal _barcode As String, ByVal _billing_Type_Index As String, ByVal _credit_Term As Integer, ByVal _vat_Inc As Integer, ByVal _billing_Date As Integer, _
    ByVal _remark As String, ByVal _price1 As Double, ByVal _price_Unit1 As String, ByVal _status As Integer, _
    ByVal _str1 As String, ByVal _str2 As String, ByVal _str3 As String, _
    ByVal _str4 As String, ByVal _str5 As String, ByVal _str6 As String, ByVal _Customer_Index As String) As Boolean

        Me._supplier_Id = _Supplier_Id
        Me._title = _title
        Me._supplier_Name = _Supplier_Name
        Me._billing_Location = _billing_Location
        Me._supplier_Type_Id = _Supplier_Type_Id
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
        Me._Billing_Type_Index = _billing_Type_Index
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
        Me._Customer_Index = _Customer_Index

        ' The index is chosen before the Try, so an exception from Sy_AutoNumber reaches the
        ' caller without passing through the Catch.
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim objSy_AutoNumber As New Sy_AutoNumber
                Me._supplier_Index = objSy_AutoNumber.getSys_Value("Supplier_Index")
                objSy_AutoNumber = Nothing
            Case enuOperation_Type.UPDATE
                Me._supplier_Index = _Supplier_Index
        End Select
        Try

            ' Returns the write method's result. Both write methods only return True or throw, so
            ' a normal return on these two operations is True. Any other operation type reaches no
            ' Return, and the function yields the Boolean default, False.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Dim bol As Boolean
                    bol = Insert_Master()
                    If bol Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE
                    Dim bol As Boolean
                    bol = Update_Master()
                    If bol Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.DELETE

            End Select


        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
