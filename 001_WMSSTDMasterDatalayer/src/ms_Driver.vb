' Data access for driver records in the ms_Driver table, where one instance holds a single
' driver's column values as private fields exposed through properties. Reads build a SELECT
' string, run it through the inherited SQL Server helper members (SetSQLString, connectDB,
' EXEC_DataAdapter, GetDataTable, disconnectDB) and leave the rows in the DataTable property.
' Writes build parameterized SQL on the inherited SQLServerCommand and run it as a non-query
' through EXEC_Command. Every call follows the same order: set SQL and parameters, set command and
' exec type, connect, execute, then disconnect in Finally. SaveData picks Insert, Update or Delete
' from the operation given to the constructor or set through Operation. Delete only sets status_id
' to -1, and every SELECT here excludes rows with status_id -1.
Imports System.Data.SqlClient

Public Class ms_Driver
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Operation codes stored in objStatus. SaveData acts only on ADDNEW, UPDATE and DELETE; for
    ''' any other value it falls out of the Select Case and returns the Boolean default, False.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        CheckExitsing_Value = 100
        ''' <summary>
        ''' Cls_Delete has the same value as DELETE (2), so SaveData treats an object built with
        ''' Cls_Delete exactly like DELETE.
        ''' </summary>
        Cls_Delete = DELETE
        Cls_RunSequence = 101
        GetAllAsDataTable = 102
        Select_by_Criteria = 103
    End Enum


	'Member Variable
#Region "Member Variable"
    ''' <summary>
    ''' Operation chosen at construction or through the Operation property; SaveData reads it to
    ''' decide which write to run.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    ''' <summary>
    ''' Filled by each read method from GetDataTable. Insert, Update and Delete set it to Nothing in
    ''' their Finally blocks, so after any write the DataTable property returns Nothing until
    ''' another read runs.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String = ""
    ''' <summary>
    ''' Row key. Update and Delete find the row by this value, and Insert draws a new one from the
    ''' auto-number helper when it is empty.
    ''' </summary>
    Dim _Driver_Index As String = ""
    ''' <summary>
    ''' Insert replaces this with a generated ID when it is blank or only whitespace.
    ''' </summary>
    Dim _Driver_Id As String = ""
    Dim _IsEmployee As Boolean = False
    Dim _Employee_Index As String = ""
    Dim _Driver_name As String = ""
    ''' <summary>
    ''' Insert ignores this field and always writes 1. Update writes it as-is, so an object whose
    ''' value was never set writes 0. A value of -1 marks the row as deleted and hides it from every
    ''' SELECT here.
    ''' </summary>
    Dim _status_id As Int32 = 0
    Dim _Driver_lastname As String = ""
    Dim _Department_Index As String = ""
    Dim _Address As String = ""
    Dim _Country_Index As String = ""
    Dim _District_Index As String = ""
    Dim _Province_Index As String = ""
    Dim _Postcode As String = ""
    Dim _Tel As String = ""
    Dim _Fax As String = ""
    Dim _Mobile As String = ""
    Dim _Email As String = ""
    Dim _Str1 As String = ""
    Dim _Str2 As String = ""
    Dim _Str3 As String = ""
    Dim _Str4 As String = ""
    Dim _Str5 As String = ""
    Dim _Str6 As String = ""
    Dim _Str7 As String = ""
    Dim _Str8 As String = ""
    Dim _Str9 As String = ""
    Dim _Str10 As String = ""
    Dim _add_by As String = ""
    ''' <summary>
    ''' The date fields below start at the moment the object is created, so an unset date is saved
    ''' as the construction time, not as null.
    ''' </summary>
    Dim _add_date As Date = Now
    Dim _add_branch As Int32 = 0
    Dim _update_by As String = ""
    Dim _update_date As Date = Now
    Dim _update_branch As Int32 = 0
    Dim _Image_Path As String = ""
    Dim _National_Id As String = ""
    Dim _Driver_License_No As String = ""
    Dim _Birth_Date As Date = Now
    Dim _Black_List As Boolean = False
    Dim _Gender As String = ""
    Dim _Attachment1 As String = ""
    Dim _Attachment2 As String = ""
    Dim _Attachment3 As String = ""
    Dim _Recruit_Date As Date = Now
    Dim _Recruit_By As String = ""
    Dim _Recruitment_Type As Int32 = 0
#End Region


	' Constructor
#Region "Constructor"
    ''' <summary>
    ''' The operation type is required up front because SaveData has no other way to choose a write;
    ''' it can still be changed later through Operation.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

	' Public Property
#Region "Public Property"
    ''' <summary>
    ''' Holds the rows from the most recent read. It is Nothing after a write, because the write
    ''' methods clear the field.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get

    End Property
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Key used by Update and Delete in their WHERE clauses; set it before calling either one.
    ''' </summary>
    Public Property Driver_Index() As String
        Get
            Return _Driver_Index
        End Get
        Set(ByVal value As String)
            _Driver_Index = value
        End Set
    End Property

    Public Property Driver_Id() As String
        Get
            Return _Driver_Id
        End Get
        Set(ByVal value As String)
            _Driver_Id = value
        End Set
    End Property

    Public Property IsEmployee() As Boolean
        Get
            Return _IsEmployee
        End Get
        Set(ByVal value As Boolean)
            _IsEmployee = value
        End Set
    End Property

    Public Property Employee_Index() As String
        Get
            Return _Employee_Index
        End Get
        Set(ByVal value As String)
            _Employee_Index = value
        End Set
    End Property

    Public Property Driver_name() As String
        Get
            Return _Driver_name
        End Get
        Set(ByVal value As String)
            _Driver_name = value
        End Set
    End Property

    ''' <summary>
    ''' Update writes this value directly, but Insert overrides it with 1.
    ''' </summary>
    Public Property status_id() As Int32
        Get
            Return _status_id
        End Get
        Set(ByVal value As Int32)
            _status_id = value
        End Set
    End Property

    Public Property Driver_lastname() As String
        Get
            Return _Driver_lastname
        End Get
        Set(ByVal value As String)
            _Driver_lastname = value
        End Set
    End Property

    Public Property Department_Index() As String
        Get
            Return _Department_Index
        End Get
        Set(ByVal value As String)
            _Department_Index = value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            _Address = value
        End Set
    End Property

    Public Property Country_Index() As String
        Get
            Return _Country_Index
        End Get
        Set(ByVal value As String)
            _Country_Index = value
        End Set
    End Property

    Public Property District_Index() As String
        Get
            Return _District_Index
        End Get
        Set(ByVal value As String)
            _District_Index = value
        End Set
    End Property

    Public Property Province_Index() As String
        Get
            Return _Province_Index
        End Get
        Set(ByVal value As String)
            _Province_Index = value
        End Set
    End Property

    Public Property Postcode() As String
        Get
            Return _Postcode
        End Get
        Set(ByVal value As String)
            _Postcode = value
        End Set
    End Property

    Public Property Tel() As String
        Get
            Return _Tel
        End Get
        Set(ByVal value As String)
            _Tel = value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal value As String)
            _Fax = value
        End Set
    End Property

    Public Property Mobile() As String
        Get
            Return _Mobile
        End Get
        Set(ByVal value As String)
            _Mobile = value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = value
        End Set
    End Property

    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal value As String)
            _Str6 = value
        End Set
    End Property

    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal value As String)
            _Str7 = value
        End Set
    End Property

    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal value As String)
            _Str8 = value
        End Set
    End Property

    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal value As String)
            _Str9 = value
        End Set
    End Property

    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal value As String)
            _Str10 = value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Public Property add_branch() As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Int32)
            _add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Public Property update_branch() As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Int32)
            _update_branch = value
        End Set
    End Property

    Public Property Image_Path() As String
        Get
            Return _Image_Path
        End Get
        Set(ByVal value As String)
            _Image_Path = value
        End Set
    End Property

    Public Property National_Id() As String
        Get
            Return _National_Id
        End Get
        Set(ByVal value As String)
            _National_Id = value
        End Set
    End Property

    Public Property Driver_License_No() As String
        Get
            Return _Driver_License_No
        End Get
        Set(ByVal value As String)
            _Driver_License_No = value
        End Set
    End Property

    Public Property Birth_Date() As Date
        Get
            Return _Birth_Date
        End Get
        Set(ByVal value As Date)
            _Birth_Date = value
        End Set
    End Property

    Public Property Black_List() As Boolean
        Get
            Return _Black_List
        End Get
        Set(ByVal value As Boolean)
            _Black_List = value
        End Set
    End Property

    Public Property Gender() As String
        Get
            Return _Gender
        End Get
        Set(ByVal value As String)
            _Gender = value
        End Set
    End Property

    Public Property Attachment1() As String
        Get
            Return _Attachment1
        End Get
        Set(ByVal value As String)
            _Attachment1 = value
        End Set
    End Property

    Public Property Attachment2() As String
        Get
            Return _Attachment2
        End Get
        Set(ByVal value As String)
            _Attachment2 = value
        End Set
    End Property

    Public Property Attachment3() As String
        Get
            Return _Attachment3
        End Get
        Set(ByVal value As String)
            _Attachment3 = value
        End Set
    End Property

    Public Property Recruit_Date() As Date
        Get
            Return _Recruit_Date
        End Get
        Set(ByVal value As Date)
            _Recruit_Date = value
        End Set
    End Property

    Public Property Recruit_By() As String
        Get
            Return _Recruit_By
        End Get
        Set(ByVal value As String)
            _Recruit_By = value
        End Set
    End Property

    Public Property Recruitment_Type() As Int32
        Get
            Return _Recruitment_Type
        End Get
        Set(ByVal value As Int32)
            _Recruitment_Type = value
        End Set
    End Property

    ''' <summary>
    ''' Lets the same instance be reused for a different write, for example loading with
    ''' SearchData_Click and then switching to UPDATE before SaveData.
    ''' </summary>
    Property Operation() As enuOperation_Type
        Get
            Return objStatus
        End Get
        Set(ByVal value As enuOperation_Type)
            objStatus = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only when the chosen write finishes. Insert, Update and Delete rethrow on
    ''' failure instead of returning False, so errors reach the caller as exceptions. A False result
    ''' only appears when objStatus is not one of the three write codes.
    ''' </summary>
    Public Function SaveData() As Boolean
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                If Insert() = True Then Return True Else Return False
            Case enuOperation_Type.UPDATE
                If Update() = True Then Return True Else Return False
            Case enuOperation_Type.DELETE
                If Delete() = True Then Return True Else Return False
        End Select
    End Function

#End Region

	' Public Function
#Region "Public Function"

    ''-------------------------------------------------------------
    ''Get all record from table as datatable.
    ''-------------------------------------------------------------
    Public Sub GetAllAsDataTable()
        ' Loads every driver row not soft-deleted into DataTable, with no ordering clause.
        Dim strSQL = " "
        Try
            strSQL = " SELECT     *  FROM ms_Driver  WHERE    status_id <> -1 "
            ' The SQL must be set on the base class before connectDB and EXEC_DataAdapter, because
            ' the adapter runs whatever SetSQLString last received.
            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            ' Passes the failure to the caller; the Finally block still closes the connection
            ' first.
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Sub

    Public Sub getDriverManifest_ByIndex(ByVal vTransportManifest_Index As String)
        ' Lists active drivers that are not yet linked to the given manifest in
        ' x_TransportManifest_Driver, so a caller can offer only drivers that can still be added.
        Dim strSQL = " "
        Try
            strSQL = " SELECT     * FROM ms_Driver "
            strSQL &= " WHERE    status_id <> -1 "
            ' The manifest index is put into the SQL text as a literal, with each single quote
            ' doubled so the value stays inside the string. For example, A'B becomes 'A''B'. With
            ' an empty index the subquery matches no rows, so every active driver is returned.
            strSQL &= " AND Driver_Index not in  (select Driver_Index from x_TransportManifest_Driver WHERE TransportManifest_Index = '" & Replace(vTransportManifest_Index, "'", "''") & "' ) "
            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Sub


    ''-------------------------------------------------------------
    ''Search data---- table files in database query as datatable .
    ''-------------------------------------------------------------
    Public Sub SearchData_Click(ByVal vDriver_Index As String)
        ' Reads from VIEW_Driver rather than the ms_Driver table, filtered to active rows and,
        ' optionally, one driver.
        Dim strSQL = " "
        Try
            strSQL = " SELECT     * FROM VIEW_Driver "
            strSQL &= " WHERE    status_id <> -1 "
            ' An empty index skips the key filter and returns all active rows. In VB a Nothing
            ' string also compares equal to "", so Nothing behaves the same way.
            If vDriver_Index <> "" Then
                ' Quotes are doubled here as in getDriverManifest_ByIndex so the key stays a
                ' single literal.
                strSQL &= " AND Driver_Index ='" & Replace(vDriver_Index, "'", "''") & "'"
            End If

            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    Public Sub SearchData_Click(ByVal vDriver_Index As String, ByVal strWhere As String)
        ' Same as the one-argument overload, plus extra caller-supplied conditions and an ordering
        ' by Driver_Id.
        Dim strSQL = " "
        Try
            strSQL = " SELECT     * FROM VIEW_Driver "
            strSQL &= " WHERE    status_id <> -1 "
            If vDriver_Index <> "" Then
                strSQL &= " AND Driver_Index ='" & Replace(vDriver_Index, "'", "''") & "'"
            End If

            ' strWhere is appended as-is, with no separator or escaping. It must begin with a
            ' space and its own connective, for example " AND Driver_name LIKE N'A%'", because it
            ' follows the status and key conditions directly.
            If strWhere <> "" Then
                strSQL &= strWhere
            End If

            ' ORDER BY is added last, after any strWhere text, so strWhere must not contain its
            ' own ORDER BY.
            SetSQLString = strSQL & " Order by Driver_Id "
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''-------------------------------------------------------------
    ''Insert data to database table as parameter.
    ''-------------------------------------------------------------
    Public Function Insert() As Boolean
        ' Writes the current field values as a new row. A missing Driver_Id or Driver_Index is
        ' generated first, so after the call both fields hold the values actually saved.
        Dim strSQL As String = " "
        Try
            ' Trim makes an ID of only spaces count as missing. The generated value comes from the
            ' auto-number helper under the key "Driver_Id".
            If Trim(_Driver_Id) = "" Then
                Dim Sy_AutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                _Driver_Id = Sy_AutoNumber.getSys_ID("Driver_Id")
                Sy_AutoNumber = Nothing
            End If

            'Get Data Index by auto running-
            If _Driver_Index = "" Then
                ' Unlike the Driver_Id check there is no Trim here, so an index of spaces is kept
                ' and inserted as given. The new index comes from the same helper under the key
                ' "Driver_Index".
                Dim Sy_AutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                _Driver_Index = Sy_AutoNumber.getSys_Value("Driver_Index")
            End If

            ' The column list, the VALUES list and the Parameters block below must stay in step.
            ' The values are bound by parameter name, so adding a column means adding it in all
            ' three places.
            strSQL = " INSERT INTO ms_Driver(Driver_Index,Driver_Id,IsEmployee,Employee_Index,Driver_name,status_id,Driver_lastname,Department_Index,Address,Country_Index,District_Index,Province_Index,Postcode,Tel,Fax,Mobile,Email,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,add_by,add_date,add_branch,update_by,update_date,update_branch,Image_Path,National_Id,Driver_License_No,Birth_Date,Black_List,Gender,Attachment1,Attachment2,Attachment3,Recruit_Date,Recruit_By,Recruitment_Type)      "
            strSQL &= " VALUES(@Driver_Index,@Driver_Id,@IsEmployee,@Employee_Index,@Driver_name,@status_id,@Driver_lastname,@Department_Index,@Address,@Country_Index,@District_Index,@Province_Index,@Postcode,@Tel,@Fax,@Mobile,@Email,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@Image_Path,@National_Id,@Driver_License_No,@Birth_Date,@Black_List,@Gender,@Attachment1,@Attachment2,@Attachment3,@Recruit_Date,@Recruit_By,@Recruitment_Type)"


            ' SQLServerCommand is inherited and shared by every call on this object. Clear removes
            ' parameters left by an earlier Insert, Update or Delete before this statement's set
            ' is added.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Driver_Index", SqlDbType.VarChar, 13).Value = _Driver_Index
                .Add("@Driver_Id", SqlDbType.VarChar, 255).Value = _Driver_Id
                .Add("@IsEmployee", SqlDbType.Bit).Value = _IsEmployee
                .Add("@Employee_Index", SqlDbType.VarChar, 13).Value = _Employee_Index
                .Add("@Driver_name", SqlDbType.NVarChar, 255).Value = _Driver_name
                ' A new driver is always saved as active (1), whatever status_id holds.
                .Add("@status_id", SqlDbType.Int).Value = 1
                .Add("@Driver_lastname", SqlDbType.NVarChar, 255).Value = _Driver_lastname
                .Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                .Add("@Address", SqlDbType.NVarChar, 255).Value = _Address
                .Add("@Country_Index", SqlDbType.VarChar, 13).Value = _Country_Index
                .Add("@District_Index", SqlDbType.VarChar, 13).Value = _District_Index
                .Add("@Province_Index", SqlDbType.VarChar, 13).Value = _Province_Index
                .Add("@Postcode", SqlDbType.NVarChar, 100).Value = _Postcode
                .Add("@Tel", SqlDbType.NVarChar, 100).Value = _Tel
                .Add("@Fax", SqlDbType.NVarChar, 100).Value = _Fax
                .Add("@Mobile", SqlDbType.NVarChar, 100).Value = _Mobile
                .Add("@Email", SqlDbType.NVarChar, 100).Value = _Email
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' SmallDateTime keeps only whole minutes, so the seconds of add_date and
                ' update_date are rounded away when stored. Birth_Date and Recruit_Date use
                ' DateTime and keep them.
                .Add("@add_date", SqlDbType.SmallDateTime).Value = _add_date
                .Add("@add_branch", SqlDbType.Int).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime).Value = _update_date
                .Add("@update_branch", SqlDbType.Int).Value = _update_branch
                .Add("@Image_Path", SqlDbType.NVarChar, 500).Value = _Image_Path
                .Add("@National_Id", SqlDbType.VarChar, 50).Value = _National_Id
                .Add("@Driver_License_No", SqlDbType.VarChar, 50).Value = _Driver_License_No
                .Add("@Birth_Date", SqlDbType.DateTime).Value = _Birth_Date
                .Add("@Black_List", SqlDbType.Bit).Value = _Black_List
                ' Gender is bound as one fixed character, so it expects a single-letter code.
                .Add("@Gender", SqlDbType.Char, 1).Value = _Gender
                .Add("@Attachment1", SqlDbType.NVarChar, 500).Value = _Attachment1
                .Add("@Attachment2", SqlDbType.NVarChar, 500).Value = _Attachment2
                .Add("@Attachment3", SqlDbType.NVarChar, 500).Value = _Attachment3
                .Add("@Recruit_Date", SqlDbType.DateTime).Value = _Recruit_Date
                .Add("@Recruit_By", SqlDbType.NVarChar, 100).Value = _Recruit_By
                .Add("@Recruitment_Type", SqlDbType.Int).Value = _Recruitment_Type


            End With

            SetSQLString = strSQL
            ' Plain SQL text run as a non-query, so no rows come back and DataTable is not filled.
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Call EXEC_Command()
            ' True means only that the command ran without an exception; the number of affected
            ' rows is not checked.
            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Clears any result set left by an earlier read so the object does not expose rows
            ' that are now out of date.
            _dataTable = Nothing
            Call disconnectDB()
        End Try
    End Function
    ''-------------------------------------------------------------
    ''Update data to database table as parameter.
    ''-------------------------------------------------------------
    Public Function Update() As Boolean
        ' Overwrites every column of the row matching _Driver_Index, including add_by, add_date,
        ' add_branch and status_id. Fields the caller did not load are written with their defaults
        ' (empty strings, 0, or the construction time), so load the existing row into the
        ' properties before changing them.
        Dim strSQL = " "
        Try
            strSQL = " UPDATE ms_Driver SET Driver_Index=@Driver_Index,   "
            strSQL &= "   Driver_Id=@Driver_Id,   "
            strSQL &= "   IsEmployee=@IsEmployee,   "
            strSQL &= "   Employee_Index=@Employee_Index,   "
            strSQL &= "   Driver_name=@Driver_name,   "
            strSQL &= "   status_id=@status_id,   "
            strSQL &= "   Driver_lastname=@Driver_lastname,   "
            strSQL &= "   Department_Index=@Department_Index,   "
            strSQL &= "   Address=@Address,   "
            strSQL &= "   Country_Index=@Country_Index,   "
            strSQL &= "   District_Index=@District_Index,   "
            strSQL &= "   Province_Index=@Province_Index,   "
            strSQL &= "   Postcode=@Postcode,   "
            strSQL &= "   Tel=@Tel,   "
            strSQL &= "   Fax=@Fax,   "
            strSQL &= "   Mobile=@Mobile,   "
            strSQL &= "   Email=@Email,   "
            strSQL &= "   Str1=@Str1,   "
            strSQL &= "   Str2=@Str2,   "
            strSQL &= "   Str3=@Str3,   "
            strSQL &= "   Str4=@Str4,   "
            strSQL &= "   Str5=@Str5,   "
            strSQL &= "   Str6=@Str6,   "
            strSQL &= "   Str7=@Str7,   "
            strSQL &= "   Str8=@Str8,   "
            strSQL &= "   Str9=@Str9,   "
            strSQL &= "   Str10=@Str10,   "
            strSQL &= "   add_by=@add_by,   "
            strSQL &= "   add_date=@add_date,   "
            strSQL &= "   add_branch=@add_branch,   "
            strSQL &= "   update_by=@update_by,   "
            strSQL &= "   update_date=@update_date,   "
            strSQL &= "   update_branch=@update_branch,   "
            strSQL &= "   Image_Path=@Image_Path,   "
            strSQL &= "   National_Id=@National_Id,   "
            strSQL &= "   Driver_License_No=@Driver_License_No,   "
            strSQL &= "   Birth_Date=@Birth_Date,   "
            strSQL &= "   Black_List=@Black_List,   "
            strSQL &= "   Gender=@Gender,   "
            strSQL &= "   Attachment1=@Attachment1,   "
            strSQL &= "   Attachment2=@Attachment2,   "
            strSQL &= "   Attachment3=@Attachment3,   "
            strSQL &= "   Recruit_Date=@Recruit_Date,   "
            strSQL &= "   Recruit_By=@Recruit_By,   "
            strSQL &= "   Recruitment_Type=@Recruitment_Type   "
            strSQL &= "         WHERE   "
            ' @Driver_Index appears in both SET and WHERE with one value, so the key itself never
            ' changes. If no row has that index, nothing is updated and the method still returns
            ' True.
            strSQL &= "       Driver_Index = @Driver_Index"

            ' Parameters are rebuilt from scratch on each call. The names must match the
            ' placeholders in the SET list above.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Driver_Index", SqlDbType.VarChar, 13).Value = _Driver_Index
                .Add("@Driver_Id", SqlDbType.VarChar, 50).Value = _Driver_Id
                .Add("@IsEmployee", SqlDbType.Bit, 1).Value = _IsEmployee
                .Add("@Employee_Index", SqlDbType.VarChar, 13).Value = _Employee_Index
                .Add("@Driver_name", SqlDbType.NVarChar, 255).Value = _Driver_name
                ' status_id comes from the field here, unlike Insert. Leaving it at -1 keeps the
                ' row hidden, and leaving it at the default 0 writes 0.
                .Add("@status_id", SqlDbType.Int, 10).Value = _status_id
                .Add("@Driver_lastname", SqlDbType.NVarChar, 255).Value = _Driver_lastname
                .Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                .Add("@Address", SqlDbType.NVarChar, 255).Value = _Address
                .Add("@Country_Index", SqlDbType.VarChar, 13).Value = _Country_Index
                .Add("@District_Index", SqlDbType.VarChar, 13).Value = _District_Index
                .Add("@Province_Index", SqlDbType.VarChar, 13).Value = _Province_Index
                .Add("@Postcode", SqlDbType.NVarChar, 100).Value = _Postcode
                .Add("@Tel", SqlDbType.NVarChar, 100).Value = _Tel
                .Add("@Fax", SqlDbType.NVarChar, 100).Value = _Fax
                .Add("@Mobile", SqlDbType.NVarChar, 100).Value = _Mobile
                .Add("@Email", SqlDbType.NVarChar, 100).Value = _Email
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@Image_Path", SqlDbType.NVarChar, 500).Value = _Image_Path
                .Add("@National_Id", SqlDbType.VarChar, 50).Value = _National_Id
                .Add("@Driver_License_No", SqlDbType.VarChar, 50).Value = _Driver_License_No
                .Add("@Birth_Date", SqlDbType.DateTime, 23).Value = _Birth_Date
                .Add("@Black_List", SqlDbType.Bit, 1).Value = _Black_List
                .Add("@Gender", SqlDbType.Char, 1).Value = _Gender
                .Add("@Attachment1", SqlDbType.NVarChar, 500).Value = _Attachment1
                .Add("@Attachment2", SqlDbType.NVarChar, 500).Value = _Attachment2
                .Add("@Attachment3", SqlDbType.NVarChar, 500).Value = _Attachment3
                .Add("@Recruit_Date", SqlDbType.DateTime, 23).Value = _Recruit_Date
                .Add("@Recruit_By", SqlDbType.NVarChar, 100).Value = _Recruit_By
                .Add("@Recruitment_Type", SqlDbType.Int, 10).Value = _Recruitment_Type

            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Call EXEC_Command()

            ' As in Insert, True only means the statement ran; it does not show that a row
            ' matched.
            Return True
        Catch ex As Exception
            Throw
        Finally
            _dataTable = Nothing
            Call disconnectDB()
        End Try
    End Function

    ''-------------------------------------------------------------
    ''Delete data from table by index.
    ''-------------------------------------------------------------
    Public Function Delete() As Boolean
        ' Soft delete: the row stays in ms_Driver with status_id -1, so the read methods here stop
        ' returning it while references to its index remain valid. Only Driver_Index needs to be
        ' set.
        Dim strSQL = ""

        Try
            strSQL = " UPDATE ms_Driver SET Status_Id=-1 WHERE Driver_Index=@Driver_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' The key is the only parameter, so any other field values on the object are
                ' ignored by this call.
                .Add("@Driver_Index", SqlDbType.VarChar, 13).Value = _Driver_Index
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Call EXEC_Command()
            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Clears the cached rows as the other writes do, so DataTable is Nothing after a
            ' delete.
            _dataTable = Nothing
            Call disconnectDB()
        End Try
    End Function

#End Region

End Class
