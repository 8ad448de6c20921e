''' <summary>
''' Reads and writes supplier rows in the ms_Supplier table through a SQL Server base class, and
''' holds one supplier's column values in private fields. Each read method builds a SELECT, hands it
''' to the base as the SQL string, connects, fills through the data adapter and keeps the result in
''' the DataTable property, closing the connection in its Finally block. Writes go through SaveData,
''' which copies its arguments into the fields, picks a generated or given Supplier_Index based on
''' the operation type passed to the constructor, and then calls Insert_Master or Update_Master.
''' Deletion only sets status_id to -1, and each read here leaves out such rows. The parameterised
''' methods clear the shared SQLServerCommand's parameters before adding their own.
''' </summary>
Public Class ms_Supplier
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Self Control"
    ''' <summary>
    ''' Chosen at construction and read only by SaveData. There, only ADDNEW and UPDATE lead to a
    ''' database write, and no other method in this class looks at the value.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Browse = 100
        [GET] = 101
        Popup = 102
        Report = 103
        SearchData = 104
        SelectDataForEdit = 199
        Transaction = 105
        ViewLIST = 106
    End Enum
#End Region


#Region "Field Definition"
    ''' <summary>
    ''' Replaced by each read method with the table GetDataTable returns. Before any read it is an
    ''' empty table with no columns.
    ''' </summary>
    Private _dataTable As New DataTable

    ''' <summary>
    ''' Set only by isExistID, to the text of the count its scalar query returns. It is Nothing
    ''' until that method has run.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Fixed by the constructor. In SaveData it decides whether a new Supplier_Index is generated
    ''' and whether Insert_Master or Update_Master runs.
    ''' </summary>
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' Key of the supplier row, bound as VarChar(13) in every query that uses it. In ADDNEW mode
    ''' SaveData overwrites it with a generated value, so anything set through the property
    ''' beforehand is replaced.
    ''' </summary>
    Private _supplier_Index As String = ""
    ''' <summary>
    ''' Insert_Master fills this from Sy_AutoNumber when it is blank, whitespace or Nothing, because
    ''' VB's Trim returns an empty string for Nothing.
    ''' </summary>
    Private _supplier_Id As String = ""
    Private _title As String = ""
    Private _supplier_Name As String = ""
    Private _billing_Location As String = ""
    Private _supplier_Type_Id As String = ""
    Private _address As String = ""
    Private _district_Index As String = ""
    Private _province_Index As String = ""
    Private _postcode As String = ""
    Private _tel As String = ""
    Private _fax As String = ""
    Private _mobile As String = ""
    Private _email As String = ""
    Private _contact_Person As String = ""
    Private _contact_Person2 As String = ""
    Private _contact_Person3 As String = ""
    Private _barcode As String = ""
    Private _Billing_Type_Index As String = ""
    ''' <summary>
    ''' Credit_Term, Vat_Inc and Billing_Date, together with Status below, are sent as Int
    ''' parameters, and Price1 as Float. No range is checked before they are written.
    ''' </summary>
    Private _credit_Term As Integer = 0
    Private _vat_Inc As Integer = 0
    Private _billing_Date As Integer = 0
    Private _remark As String = ""
    Private _price1 As Double = 0
    Private _price_Unit1 As String = ""
    Private _status As Integer = 0
    ''' <summary>
    ''' Insert_Master and Update_Master write only Str1 to Str6. Str7 to Str10 are held and exposed
    ''' but not sent to the database by this class. In the reads, Str3 is joined to
    ''' ms_Country.Country_Index, and the popups return Str6 as Supplier_Name_eng.
    ''' </summary>
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    Private _str6 As String = ""
    Private _str7 As String = ""
    Private _str8 As String = ""
    Private _str9 As String = ""
    Private _str10 As String = ""
    ''' <summary>
    ''' The audit values are exposed as properties, but the write methods take the user and branch
    ''' from WMS_STD_Formula.W_Module and the dates from the server's getdate(). Values set on these
    ''' properties are therefore not stored.
    ''' </summary>
    Private _add_by As String = ""
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Set only by SaveData, because it has no property. It is written to Customer_Index on both
    ''' insert and update.
    ''' </summary>
    Private _Customer_Index As String = ""
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The default constructor uses the NULL operation type. SaveData on such an instance runs
    ''' neither Insert_Master nor Update_Master.
    ''' </summary>
    Public Sub New()
        Me.New(enuOperation_Type.NULL)
    End Sub

    ''' <summary>
    ''' The operation type cannot be changed after construction, so one instance either adds or
    ''' updates through SaveData.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        Me.objStatus = Operation_Type
    End Sub
#End Region


#Region "Property Definition"
    ''' <summary>
    ''' Result of the most recent read method: SearchData_Click, SelectData_For_Edit,
    ''' getPopup_Supplier, getSupplier_Detail or getPopup_Search.
    ''' </summary>
    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Text of the count from the last isExistID call.
    ''' </summary>
    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


    ''' <summary>
    ''' After SaveData in ADDNEW mode, read this to learn the key that was generated and inserted.
    ''' </summary>
    Property Supplier_Index() As String
        Get
            Return _supplier_Index
        End Get
        Set(ByVal Value As String)
            _supplier_Index = Value
        End Set
    End Property


    ''' <summary>
    ''' After Insert_Master this holds the id that was actually stored, including one generated
    ''' because the field was blank.
    ''' </summary>
    Property Supplier_Id() As String
        Get
            Return _supplier_Id
        End Get
        Set(ByVal Value As String)
            _supplier_Id = Value
        End Set
    End Property


    Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal Value As String)
            _title = Value
        End Set
    End Property


    Property Supplier_Name() As String
        Get
            Return _supplier_Name
        End Get
        Set(ByVal Value As String)
            _supplier_Name = Value
        End Set
    End Property


    Property Billing_Location() As String
        Get
            Return _billing_Location
        End Get
        Set(ByVal Value As String)
            _billing_Location = Value
        End Set
    End Property


    Property Supplier_Type_Id() As String
        Get
            Return _supplier_Type_Id
        End Get
        Set(ByVal Value As String)
            _supplier_Type_Id = Value
        End Set
    End Property


    Property Address() As String
        Get
            Return _address
        End Get
        Set(ByVal Value As String)
            _address = Value
        End Set
    End Property


    Property District_Index() As String
        Get
            Return _district_Index
        End Get
        Set(ByVal Value As String)
            _district_Index = Value
        End Set
    End Property


    Property Province_Index() As String
        Get
            Return _province_Index
        End Get
        Set(ByVal Value As String)
            _province_Index = Value
        End Set
    End Property


    Property Postcode() As String
        Get
            Return _postcode
        End Get
        Set(ByVal Value As String)
            _postcode = Value
        End Set
    End Property


    Property Tel() As String
        Get
            Return _tel
        End Get
        Set(ByVal Value As String)
            _tel = Value
        End Set
    End Property


    Property Fax() As String
        Get
            Return _fax
        End Get
        Set(ByVal Value As String)
            _fax = Value
        End Set
    End Property


    Property Mobile() As String
        Get
            Return _mobile
        End Get
        Set(ByVal Value As String)
            _mobile = Value
        End Set
    End Property


    Property Email() As String
        Get
            Return _email
        End Get
        Set(ByVal Value As String)
            _email = Value
        End Set
    End Property


    Property Contact_Person() As String
        Get
            Return _contact_Person
        End Get
        Set(ByVal Value As String)
            _contact_Person = Value
        End Set
    End Property


    Property Contact_Person2() As String
        Get
            Return _contact_Person2
        End Get
        Set(ByVal Value As String)
            _contact_Person2 = Value
        End Set
    End Property


    Property Contact_Person3() As String
        Get
            Return _contact_Person3
        End Get
        Set(ByVal Value As String)
            _contact_Person3 = Value
        End Set
    End Property


    Property Barcode() As String
        Get
            Return _barcode
        End Get
        Set(ByVal Value As String)
            _barcode = Value
        End Set
    End Property


    Property Billing_Type_index() As String
        Get
            Return _Billing_Type_Index
        End Get
        Set(ByVal Value As String)
            _Billing_Type_Index = Value
        End Set
    End Property


    Property Credit_Term() As Integer
        Get
            Return _credit_Term
        End Get
        Set(ByVal Value As Integer)
            _credit_Term = Value
        End Set
    End Property


    Property Vat_Inc() As Integer
        Get
            Return _vat_Inc
        End Get
        Set(ByVal Value As Integer)
            _vat_Inc = Value
        End Set
    End Property


    Property Billing_Date() As Integer
        Get
            Return _billing_Date
        End Get
        Set(ByVal Value As Integer)
            _billing_Date = Value
        End Set
    End Property


    Property Remark() As String
        Get
            Return _remark
        End Get
        Set(ByVal Value As String)
            _remark = Value
        End Set
    End Property


    Property Price1() As Double
        Get
            Return _price1
        End Get
        Set(ByVal Value As Double)
            _price1 = Value
        End Set
    End Property


    Property Price_Unit1() As String
        Get
            Return _price_Unit1
        End Get
        Set(ByVal Value As String)
            _price_Unit1 = Value
        End Set
    End Property


    ''' <summary>
    ''' Maps to the Status column. That column is separate from status_id, which Delete_Master sets
    ''' to -1 and which every read checks.
    ''' </summary>
    Property Status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property


    Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property


    Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property


    Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property


    Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property


    Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property


    Property Str6() As String
        Get
            Return _str6
        End Get
        Set(ByVal Value As String)
            _str6 = Value
        End Set
    End Property


    Property Str7() As String
        Get
            Return _str7
        End Get
        Set(ByVal Value As String)
            _str7 = Value
        End Set
    End Property


    Property Str8() As String
        Get
            Return _str8
        End Get
        Set(ByVal Value As String)
            _str8 = Value
        End Set
    End Property


    Property Str9() As String
        Get
            Return _str9
        End Get
        Set(ByVal Value As String)
            _str9 = Value
        End Set
    End Property


    Property Str10() As String
        Get
            Return _str10
        End Get
        Set(ByVal Value As String)
            _str10 = Value
        End Set
    End Property


    Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property


    Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property


    Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property


    Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property


    Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property


    Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

#End Region

#Region "Method Definition"

    '###############################################################
    'สำหรับ SearchData
    '###############################################################
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim Str As String = ""
        Dim WhereStr As String = ""
        Try
            ' Left outer joins keep suppliers that have no matching country, district or province,
            ' with those lookup columns returned as null. The country is matched on Str3, not on a
            ' dedicated column.
            Str &= " SELECT          dbo.ms_Supplier.*, dbo.ms_Province.Province AS Province, dbo.ms_District.District AS District, dbo.ms_Country.Country_Index AS Country_Index, "
            Str &= "                 dbo.ms_Country.Country_Code AS Country_Code, dbo.ms_Country.Country_Name AS Country_Name, "
            Str &= "                 dbo.ms_Country.Country_Name_Th AS Country_Name_Th"
            Str &= " FROM            dbo.ms_Supplier LEFT OUTER JOIN"
            Str &= "                 dbo.ms_Country ON dbo.ms_Supplier.Str3 = dbo.ms_Country.Country_Index LEFT OUTER JOIN"
            Str &= "                 dbo.ms_District ON dbo.ms_Supplier.District_Index = dbo.ms_District.District_Index LEFT OUTER JOIN"
            Str &= "                 dbo.ms_Province ON dbo.ms_Supplier.Province_Index = dbo.ms_Province.Province_Index"
            ' The WHERE clause is already open here, so a filter appended after it must continue
            ' it, for example by starting with AND.
            Str &= "   WHERE         dbo.ms_Supplier.status_id != -1"

            WhereStr = ""
            ' The filter is appended as SQL text that continues the WHERE clause. With an empty
            ' filter every supplier whose status_id is not -1 is returned.
            If pFilterValue <> "" Then
                WhereStr = pFilterValue
            Else

            End If
            Me.SetSQLString = Str & WhereStr

            ' Connect, fill through the adapter, then take the filled table into the DataTable
            ' property. disconnectDB in the Finally block runs whether the fill succeeded or
            ' threw.
            Me.connectDB()

            Me.EXEC_DataAdapter()

            Me._dataTable = Me.GetDataTable()

        Catch ex As Exception
            ' The error goes back to the caller, and the connection is still closed by the Finally
            ' block below.
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    '###############################################################
    'สำหรับ ค้นหาเพื่อแก้ไขและดูรายละเอียด
    '###############################################################
    Public Sub SelectData_For_Edit(ByVal Supplier_index As String)

        Dim Str As String = ""
        Dim strWhere As String = ""

        Try

            ' Selects the supplier's own columns plus lookup names from customer, district,
            ' province, country and se_User. Because se_User is joined on Supplier_Index, a
            ' supplier linked to several users gives one row per user, and one with no user gives
            ' a single row with null user columns.
            Str += "     SELECT     ms_Supplier.Supplier_Index, ms_Supplier.Supplier_Id, ms_Supplier.Title, ms_Supplier.Supplier_Name, ms_Supplier.Billing_Location, "
            Str += "                       ms_Supplier.Supplier_Type_Id, ms_Supplier.Address, ms_Supplier.District_Index, ms_Supplier.Province_Index, ms_Supplier.Postcode, "
            Str += "                        ms_Supplier.Tel, ms_Supplier.Fax, ms_Supplier.Mobile, ms_Supplier.Email, ms_Supplier.Contact_Person, ms_Supplier.Contact_Person2, "
            Str += "                       ms_Supplier.Contact_Person3, ms_Supplier.Barcode, ms_Supplier.Credit_Term, ms_Supplier.Vat_Inc, ms_Supplier.Billing_Date, "
            Str += "                       ms_Supplier.Remark, ms_Supplier.Price1, ms_Supplier.Price_Unit1, ms_Supplier.Status, ms_Supplier.Str1, ms_Supplier.Str2, "
            Str += "                       ms_Supplier.Str3, ms_Supplier.Str4, ms_Supplier.Str5, ms_Supplier.Str6, ms_Supplier.Str7, ms_Supplier.Str8, ms_Supplier.Str9, "
            Str += "                        ms_Supplier.Str10, ms_Supplier.add_by, ms_Supplier.add_date, ms_Supplier.add_branch, ms_Supplier.update_by, "
            Str += "                         ms_Supplier.update_date, ms_Supplier.update_branch, ms_Supplier.Billing_Type_Index, ms_Supplier.status_id, ms_Supplier.Customer_Index, "
            Str += "                         ms_Province.Province, ms_Country.Country_Code, ms_Country.Country_Name, ms_Country.Country_Name_Th, ms_District.District, "
            Str += "                         se_User.user_index, se_User.user_id, se_User.userName, se_User.status_id AS UserStatus, ms_Customer.Customer_Name, "
            Str += "                ms_Customer.Customer_Id"
            Str += "           FROM         ms_Supplier LEFT OUTER JOIN"
            Str += "                     ms_Customer ON ms_Supplier.Customer_Index = ms_Customer.Customer_Index LEFT OUTER JOIN"
            Str += "                      ms_District ON ms_Supplier.District_Index = ms_District.District_Index LEFT OUTER JOIN"
            Str += "                      ms_Province ON ms_Supplier.Province_Index = ms_Province.Province_Index LEFT OUTER JOIN"
            Str += "                       ms_Country ON ms_Supplier.Str3 = ms_Country.Country_Index LEFT OUTER JOIN"
            Str += "                      se_User ON ms_Supplier.Supplier_Index = se_User.Supplier_Index"
            strWhere = ""
            ' Bound as a parameter. An unknown or soft-deleted index gives an empty table rather
            ' than an error.
            strWhere &= " WHERE  ms_Supplier.Supplier_index = @Supplier_Index and ms_Supplier.status_id != -1"

            Str &= strWhere

            ' Clearing first removes parameters left on the shared command by an earlier call,
            ' which would otherwise be sent again with this query.
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = Supplier_index
            Me.SetSQLString = Str


            ' Same connect, fill and store sequence as SearchData_Click. The caller reads the
            ' supplier's values from the DataTable property.
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    '###############################################################
    'สำหรับ Popup เลือก
    '###############################################################
    Public Sub getPopup_Supplier(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim Str As String = ""
        Dim WhereStr As String = ""
        Try

            ' With both arguments empty, every non-deleted supplier is listed. If either argument
            ' is non-empty, the filtered branch runs. For example, an empty ColumnName with a
            ' value becomes the column [] after quoting.
            If ColumnName = "" And pFilterValue = "" Then

                ' Str6 comes back under the alias Supplier_Name_eng, alongside the address, tel,
                ' fax and Str1 columns used for display.
                Str = " SELECT    Supplier_Index, Supplier_Id,Supplier_Name as Supplier_Name ,Address,tel,fax,Str1,str6 as Supplier_Name_eng  " & _
                        " FROM       ms_Supplier where status_id != -1"

                WhereStr = ""
            Else

                ' The FROM clause ends without a WHERE so that WhereStr can supply one, with the
                ' status_id check included there.
                Str = " SELECT    Supplier_Index, Supplier_Id,Supplier_Name as Supplier_Name ,Address,tel,fax,Str1,str6 as Supplier_Name_eng   " & _
                     " FROM       ms_Supplier "

                ' A column name cannot be passed as a parameter, so it is quoted as an identifier,
                ' while the compared value goes through @FilterValue. The match is exact equality,
                ' not a pattern.
                WhereStr = ("WHERE  " & QuoteColumnName(ColumnName) & " = @FilterValue and status_id != -1")

            End If

            Me.SQLServerCommand.Parameters.Clear()
            ' The parameter is added only when the WHERE clause refers to it. The unfiltered query
            ' then runs with no parameters at all.
            If WhereStr <> "" Then
                Me.SQLServerCommand.Parameters.AddWithValue("@FilterValue", pFilterValue)
            End If
            Me.SetSQLString = Str & WhereStr

            Me.connectDB()

            Me.EXEC_DataAdapter()

            Me._dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Puts each dot-separated part of the name in brackets after trimming it, and doubles any ]
    ''' inside, so a part cannot end its bracket early. For example, ' ms_Supplier . Supplier_Id '
    ''' becomes [ms_Supplier].[Supplier_Id], and a]b becomes [a]]b].
    ''' </summary>
    Private Function QuoteColumnName(ByVal ColumnName As String) As String
        ' An empty name splits into one empty part and returns []. A Nothing name throws on Trim.
        Dim parts() As String = ColumnName.Trim().Split("."c)
        For i As Integer = 0 To parts.Length - 1
            parts(i) = "[" & parts(i).Trim().Replace("]", "]]") & "]"
        Next
        Return String.Join(".", parts)
    End Function


    '###############################################################
    'สำหรับ ค้นหาเพื่อ Get
    '###############################################################
    Public Sub getSupplier_Detail(ByVal Supplier_Index As String)

        ' The argument is stored on the instance first and read back for the parameter, so the
        ' Supplier_Index property keeps this value after the call.
        Me.Supplier_Index = Supplier_Index
        Dim Str As String = ""

        Try


            ' ISNULL turns a null Title into an empty string before the space is added. A row
            ' gives 'Title Name', or ' Name' with no title. Under SQL Server's default
            ' null-concatenation setting, a null Supplier_Name still makes the whole value null.
            Str = "SELECT  Supplier_Index, Supplier_Id, ISNULL(Title, '')+' '+ Supplier_Name as Supplier_Name FROM ms_Supplier "
            Str &= " WHERE Supplier_Index = @Supplier_Index AND status_id  not in (-1) "

            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = Me.Supplier_Index
            Me.SetSQLString = Str

            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    '###############################################################
    'สำหรับ Popup เลือก
    '###############################################################
    Public Sub getPopup_Search(ByVal Add_WhereString As String)

        Dim Str As String = ""
        ' Add_WhereString is appended after the built-in status_id filter, so it has to continue
        ' the clause, for example with AND. An empty string lists every non-deleted supplier.
        Dim WhereStr As String = Add_WhereString

        Try
            ' Unlike getSupplier_Detail, Title is returned as its own column here rather than
            ' merged into the name.
            Str = " SELECT    Supplier_Index, Supplier_Id, Title, Supplier_Name ,str6 as Supplier_Name_eng   " & _
                  " FROM       ms_Supplier where status_id != -1  "
            Me.SetSQLString = Str & WhereStr

            Me.connectDB()

            Me.EXEC_DataAdapter()

            Me._dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    '###############################################################
    'สำหรับ บันทึกฟอร์ม
    '###############################################################
    Public Function Insert_Master() As Boolean
        Dim sql As String
        Try
            ' A blank Supplier_Id is replaced by the value getSys_ID returns for 'supplier_Id'
            ' before the insert. The value stays in the field afterwards, so the caller can read
            ' the stored id through Supplier_Id.
            If Trim(_supplier_Id) = "" Then
                Dim objAutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                _supplier_Id = objAutoNumber.getSys_ID("supplier_Id")
                objAutoNumber = Nothing
            End If

            ' The column list and the values list must stay in the same order. add_date comes from
            ' getdate() on the server, so it has no parameter, while the update columns and Str7
            ' to Str10 are not set by this insert.
            sql = " insert into ms_Supplier (Supplier_Index,Supplier_Id,title,Supplier_Name,billing_Location,Supplier_Type_Id,address,district_Index,province_Index,postcode,tel,fax,mobile,email,contact_Person,contact_Person2,contact_Person3,barcode,Billing_Type_Index,credit_Term,vat_Inc,billing_Date,remark,price1,price_Unit1,status,add_by,add_date,add_branch,str1,str2,str3,str4,str5,str6,Customer_Index) "
            sql += " values (@Supplier_Index,@Supplier_Id,@title,@Supplier_Name,@billing_Location,@Supplier_Type_Id,@address,@district_Index,@province_Index,@postcode,@tel,@fax,@mobile,@email,@contact_Person,@contact_Person2,@contact_Person3,@barcode,@Billing_Type_Index,@credit_Term,@vat_Inc,@billing_Date,@remark,@price1,@price_Unit1,@status,@add_by,getdate(),@add_branch,@str1,@str2,@str3,@str4,@str5,@str6,@Customer_Index)"


            sql = sql

            With Me.SQLServerCommand
                .Parameters.Clear()
                ' Supplier_Index must already hold a key here. SaveData sets it in ADDNEW mode,
                ' and a caller that runs Insert_Master directly must set it first through the
                ' property.
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = Me._supplier_Index
                .Parameters.Add("@Supplier_Id", SqlDbType.VarChar, 50).Value = Me._supplier_Id
                .Parameters.Add("@title", SqlDbType.VarChar, 50).Value = Me._title
                .Parameters.Add("@Supplier_Name", SqlDbType.VarChar, 100).Value = Me._supplier_Name
                .Parameters.Add("@billing_Location", SqlDbType.VarChar, 255).Value = Me._billing_Location
                .Parameters.Add("@Supplier_Type_Id", SqlDbType.VarChar, 13).Value = Me._supplier_Type_Id
                .Parameters.Add("@address", SqlDbType.VarChar, 255).Value = Me._address
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 13).Value = Me._district_Index
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 13).Value = Me._province_Index
                .Parameters.Add("@postcode", SqlDbType.NVarChar, 100).Value = Me._postcode
                .Parameters.Add("@tel", SqlDbType.NVarChar, 100).Value = Me._tel
                .Parameters.Add("@fax", SqlDbType.NVarChar, 100).Value = Me._fax
                .Parameters.Add("@mobile", SqlDbType.NVarChar, 100).Value = Me._mobile
                .Parameters.Add("@email", SqlDbType.NVarChar, 100).Value = Me._email
                .Parameters.Add("@contact_Person", SqlDbType.VarChar, 100).Value = Me._contact_Person
                .Parameters.Add("@contact_Person2", SqlDbType.VarChar, 100).Value = Me._contact_Person2
                .Parameters.Add("@contact_Person3", SqlDbType.VarChar, 100).Value = Me._contact_Person3
                .Parameters.Add("@barcode", SqlDbType.NVarChar, 100).Value = Me._barcode
                .Parameters.Add("@Billing_Type_Index", SqlDbType.NVarChar, 100).Value = Me._Billing_Type_Index
                .Parameters.Add("@credit_Term", SqlDbType.Int).Value = Me._credit_Term
                .Parameters.Add("@vat_Inc", SqlDbType.Int).Value = Me._vat_Inc
                .Parameters.Add("@billing_Date", SqlDbType.Int).Value = Me._billing_Date
                .Parameters.Add("@remark", SqlDbType.NVarChar, 255).Value = Me._remark
                .Parameters.Add("@price1", SqlDbType.Float).Value = Me._price1
                .Parameters.Add("@price_Unit1", SqlDbType.NVarChar, 100).Value = Me._price_Unit1
                .Parameters.Add("@status", SqlDbType.Int).Value = Me._status
                ' The creating user and branch come from WMS_STD_Formula.W_Module, not from the
                ' Add_by and Add_branch properties.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@str1", SqlDbType.NVarChar, 100).Value = Me._str1
                .Parameters.Add("@str2", SqlDbType.NVarChar, 100).Value = Me._str2
                .Parameters.Add("@str3", SqlDbType.NVarChar, 100).Value = Me._str3
                .Parameters.Add("@str4", SqlDbType.NVarChar, 100).Value = Me._str4
                .Parameters.Add("@str5", SqlDbType.NVarChar, 100).Value = Me._str5
                .Parameters.Add("@str6", SqlDbType.NVarChar, 100).Value = Me._str6
                .Parameters.Add("@Customer_Index", SqlDbType.NVarChar, 13).Value = Me._Customer_Index
            End With

            ' A text command is run in EXEC_COMMAND mode. isExistID switches the same setting to
            ' EXEC_SCALAR when it needs a value back.
            Me.SetSQLString = sql
            Me.SetCommandType = enuCommandType.CommandType_Text
            Me.SetEXEC_TYPE = EXEC.EXEC_COMMAND

            Me.connectDB()
            Me.EXEC_Command()

            ' Reached only when no exception was raised. A failure rethrows instead of returning
            ' False, so the caller gets either True or an exception.
            Return True

        Catch ex As Exception
            ' Rethrows the original exception unchanged, and the Finally block still closes the
            ' connection.
            Throw
        Finally

            Me.disconnectDB()
            sql = Nothing
        End Try
    End Function

    '###############################################################
    'สำหรับ แก้ไข ฟอร์ม
    '###############################################################
    Private Function Update_Master() As Boolean
        ' Private, so the only route to an update is SaveData on an instance built with the UPDATE
        ' operation type.
        Dim sql As String
        Try

            ' Overwrites every column that Insert_Master writes, except Supplier_Index, add_by,
            ' add_date and add_branch. Instead, it sets update_by, update_date and update_branch
            ' from the session and the server clock.
            sql = "update ms_Supplier set Supplier_Id=@Supplier_Id"
            sql = sql & ",title=@title"
            sql = sql & ",Supplier_Name=@Supplier_Name"
            sql = sql & ",billing_Location=@billing_Location"
            sql = sql & ",Supplier_Type_Id=@Supplier_Type_Id"
            sql = sql & ",address=@address"
            sql = sql & ",district_Index=@district_Index"
            sql = sql & ",province_Index=@province_Index"
            sql = sql & ",postcode=@postcode"
            sql = sql & ",tel=@tel"
            sql = sql & ",fax=@fax"
            sql = sql & ",mobile=@mobile"
            sql = sql & ",email=@email"
            sql = sql & ",contact_Person=@contact_Person"
            sql = sql & ",contact_Person2=@contact_Person2"
            sql = sql & ",contact_Person3=@contact_Person3"
            sql = sql & ",barcode=@barcode"
            sql = sql & ",billing_Type_index=@Billing_Type_Index"
            sql = sql & ",credit_Term=@credit_Term"
            sql = sql & ",vat_Inc=@vat_Inc"
            sql = sql & ",billing_Date=@billing_Date"
            sql = sql & ",remark=@remark"
            sql = sql & ",price1=@price1"
            sql = sql & ",price_Unit1=@price_Unit1"
            sql = sql & ",status=@status"
            sql = sql & ",Update_by = @update_by"
            sql = sql & ",update_date=getdate() "
            sql = sql & ",update_branch= @update_branch"
            sql = sql & ",str1 = @str1"
            sql = sql & ",str2 = @str2"
            sql = sql & ",str3 = @str3"
            sql = sql & ",str4 = @str4"
            sql = sql & ",str5 = @str5"
            sql = sql & ",str6 = @str6"
            sql = sql & ",Customer_Index = @Customer_Index"
            ' The row is matched by Supplier_Index alone, with no status_id check, so a row
            ' already marked -1 is still updated.
            sql = sql & " WHERE Supplier_Index=@Supplier_Index"

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Supplier_Id", SqlDbType.VarChar, 50).Value = Me._supplier_Id
                .Parameters.Add("@title", SqlDbType.VarChar, 50).Value = Me._title
                .Parameters.Add("@Supplier_Name", SqlDbType.VarChar, 100).Value = Me._supplier_Name
                .Parameters.Add("@billing_Location", SqlDbType.VarChar, 255).Value = Me._billing_Location
                .Parameters.Add("@Supplier_Type_Id", SqlDbType.VarChar, 13).Value = Me._supplier_Type_Id
                .Parameters.Add("@address", SqlDbType.VarChar, 255).Value = Me._address
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 13).Value = Me._district_Index
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 13).Value = Me._province_Index
                .Parameters.Add("@postcode", SqlDbType.NVarChar, 100).Value = Me._postcode
                .Parameters.Add("@tel", SqlDbType.NVarChar, 100).Value = Me._tel
                .Parameters.Add("@fax", SqlDbType.NVarChar, 100).Value = Me._fax
                .Parameters.Add("@mobile", SqlDbType.NVarChar, 100).Value = Me._mobile
                .Parameters.Add("@email", SqlDbType.NVarChar, 100).Value = Me._email
                .Parameters.Add("@contact_Person", SqlDbType.VarChar, 100).Value = Me._contact_Person
                .Parameters.Add("@contact_Person2", SqlDbType.VarChar, 100).Value = Me._contact_Person2
                .Parameters.Add("@contact_Person3", SqlDbType.VarChar, 100).Value = Me._contact_Person3
                .Parameters.Add("@barcode", SqlDbType.NVarChar, 100).Value = Me._barcode
                .Parameters.Add("@Billing_Type_Index", SqlDbType.NVarChar, 100).Value = Me._Billing_Type_Index
                .Parameters.Add("@credit_Term", SqlDbType.Int).Value = Me._credit_Term
                .Parameters.Add("@vat_Inc", SqlDbType.Int).Value = Me._vat_Inc
                .Parameters.Add("@billing_Date", SqlDbType.Int).Value = Me._billing_Date
                .Parameters.Add("@remark", SqlDbType.NVarChar, 255).Value = Me._remark
                .Parameters.Add("@price1", SqlDbType.Float).Value = Me._price1
                .Parameters.Add("@price_Unit1", SqlDbType.NVarChar, 100).Value = Me._price_Unit1
                .Parameters.Add("@status", SqlDbType.Int).Value = Me._status
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@str1", SqlDbType.NVarChar, 100).Value = Me._str1
                .Parameters.Add("@str2", SqlDbType.NVarChar, 100).Value = Me._str2
                .Parameters.Add("@str3", SqlDbType.NVarChar, 100).Value = Me._str3
                .Parameters.Add("@str4", SqlDbType.NVarChar, 100).Value = Me._str4
                .Parameters.Add("@str5", SqlDbType.NVarChar, 100).Value = Me._str5
                .Parameters.Add("@str6", SqlDbType.NVarChar, 100).Value = Me._str6
                .Parameters.Add("@Customer_Index", SqlDbType.NVarChar, 13).Value = Me._Customer_Index
                ' Parameters need not follow the order of the SQL text, because SqlClient binds
                ' named parameters by name.
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = Me._supplier_Index
            End With

            Me.SetSQLString = sql
            Me.SetCommandType = enuCommandType.CommandType_Text
            Me.SetEXEC_TYPE = EXEC.EXEC_COMMAND

            Me.connectDB()
            Me.EXEC_Command()

            Return True

        Catch ex As Exception

            Throw
        Finally

            Me.disconnectDB()
            sql = Nothing
        End Try
    End Function

    '###############################################################
    'สำหรับ ลบฟอร์ม
    '###############################################################
    Public Function Delete_Master(ByVal Supplier_Index As String) As Boolean

        Dim sql As String
        ' The index is kept on the instance, so the Supplier_Index property shows the deleted key
        ' afterwards.
        Me._supplier_Index = Supplier_Index
        Try

            ' Soft delete: the row stays in ms_Supplier with status_id -1, which every read here
            ' filters out. The update audit columns record the session user, the branch and the
            ' server time.
            sql = "update ms_Supplier set status_id = -1"
            sql = sql & ",Update_by = @update_by"
            sql = sql & ",update_date=getdate() "
            sql = sql & ",update_branch= @update_branch "
            sql = sql & " WHERE Supplier_Index=@Supplier_Index "

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = Me._supplier_Index
            End With

            Me.SetSQLString = sql
            Me.SetCommandType = enuCommandType.CommandType_Text
            Me.SetEXEC_TYPE = EXEC.EXEC_COMMAND

            Me.connectDB()

            Me.EXEC_Command()

            Return True

        Catch ex As Exception

            Throw

        Finally

            Me.disconnectDB()

            sql = Nothing
        End Try
    End Function

    '###############################################################
    'สำหรับ ตรวจสอบ field ที่ set unique
    '###############################################################
    Public Function isExistID(ByVal _Supplier_Id As String) As Boolean

        Dim sql As String

        Try
            ' Counts only non-deleted rows with this Supplier_Id, so an id held only by
            ' soft-deleted suppliers is reported as free.
            sql = " select count(*) from ms_Supplier where Supplier_Id = @Supplier_Id and status_id <> -1 "

            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Supplier_Id", SqlDbType.VarChar, 20).Value = _Supplier_Id
            Me.SetSQLString = sql
            Me.SetCommandType = enuCommandType.CommandType_Text
            ' Scalar mode is selected so the count can be read back through GetScalarOutput after
            ' EXEC_Command.
            Me.SetEXEC_TYPE = EXEC.EXEC_SCALAR

            Me.connectDB()
            Me.EXEC_Command()

            Me._scalarOutput = Me.GetScalarOutput()

            ' A count of '0' or an empty result means the id is free. Any other text, for example
            ' '2' when two live rows share the id, returns True.
            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Function

    '#######################################
    'field ที่เป็น Member of Class
    '#######################################
    Public Function SaveData(ByVal _Supplier_Index As String, _
                             ByVal _Supplier_Id As String, _
                             ByVal _title As String, _
                             ByVal _Supplier_Name As String, _
                             ByVal _billing_Location As String, _
                             ByVal _Supplier_Type_Id As String, _
                             ByVal _address As String, _
                             ByVal _district_Index As String, _
                             ByVal _province_Index As String, _
                             ByVal _postcode As String, _
                             ByVal _tel As String, _
                             ByVal _fax As String, _
                             ByVal _mobile As String, _
                             ByVal _email As String, _
                             ByVal _contact_Person As String, _
                             ByVal _contact_Person2 As String, _
                             ByVal _contact_Person3 As String, _
                             ByVal _barcode As String, _
                             ByVal _billing_Type_Index As String, _
                             ByVal _credit_Term As Integer, _
                             ByVal _vat_Inc As Integer, _
                             ByVal _billing_Date As Integer, _
                             ByVal _remark As String, _
                             ByVal _price1 As Double, _
                             ByVal _price_Unit1 As String, _
                             ByVal _status As Integer, _
                             ByVal _str1 As String, _
                             ByVal _str2 As String, _
                             ByVal _str3 As String, _
                             ByVal _str4 As String, _
                             ByVal _str5 As String, _
                             ByVal _str6 As String, _
                             ByVal _Customer_Index As String) As Boolean


        'ส่งค่าเป็น Param ลงใน Field
        Me._supplier_Id = _Supplier_Id
        ' Every argument is copied into its field before the operation type is examined, so the
        ' fields hold the new values even if the write that follows fails.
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


        ' ADDNEW takes a fresh key from getSys_Value for 'Supplier_Index' and ignores the
        ' _Supplier_Index argument, while UPDATE uses the argument as the row key. For any other
        ' type the key field keeps its earlier value.
        Select Case Me.objStatus
            Case enuOperation_Type.ADDNEW
                Dim objAutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                Me._supplier_Index = objAutoNumber.getSys_Value("Supplier_Index")
                objAutoNumber = Nothing

            Case enuOperation_Type.UPDATE
                Me._supplier_Index = _Supplier_Index

        End Select

        Try
            ' For any type other than ADDNEW or UPDATE no case matches, and the function ends
            ' without a Return, which in Visual Basic yields False.
            Select Case Me.objStatus
                Case enuOperation_Type.ADDNEW, _
                     enuOperation_Type.UPDATE


                    Dim IsComplete As Boolean

                    Select Case Me.objStatus
                        Case enuOperation_Type.ADDNEW
                            ' Insert_Master also fills a blank Supplier_Id, so after a successful
                            ' call both Supplier_Index and Supplier_Id hold the stored values.
                            IsComplete = Me.Insert_Master()
                            If IsComplete = True Then
                                Return True

                            Else
                                Return False
                            End If

                        Case enuOperation_Type.UPDATE
                            ' Update_Master rewrites the row whose Supplier_Index equals the
                            ' argument passed in. Unknown keys are not rejected here.
                            IsComplete = Me.Update_Master()
                            If IsComplete = True Then

                                Return True
                            Else
                                Return False
                            End If

                    End Select

            End Select
        Catch ex As Exception
            ' Errors from either write reach the caller. No connection is opened in this method,
            ' because each write method closes its own in its Finally block.
            Throw ex
        End Try
    End Function

#End Region

End Class
