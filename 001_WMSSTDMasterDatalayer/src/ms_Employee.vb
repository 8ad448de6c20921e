' Keeps one employee record in memory and moves it to and from the ms_Employee table and the
' VIEW_Employee_Group view through the SQL Server helper it inherits. Callers fill the fields
' through properties or the long SaveData overload. They pick ADDNEW or UPDATE through the
' constructor or Operation, then call SaveData. For ADDNEW, SaveData draws a new Employee_Index,
' returns False if a live row already holds the Employee_Id, and otherwise inserts. For UPDATE, it
' overwrites the row with that index. Deleting only sets status_id to -1, and the reads here other
' than getPopup_Search filter those rows out. All database methods share one command object and
' follow the same order: clear parameters, set the SQL, connect, execute, and disconnect in
' Finally.
Option Strict Off
Option Explicit On

Imports System.Data

''' <summary>
''' Inherits from DBType_SQLServer the SQLServerCommand object, the SetSQLString, SetCommandType and
''' SetEXEC_TYPE settings, and the connectDB, EXEC_Command, EXEC_DataAdapter, GetDataTable,
''' GetScalarOutput and disconnectDB calls that the database methods below use.
''' </summary>
Public Class ms_Employee

    Inherits WMS_STD_Formula.DBType_SQLServer


    ''' <summary>
    ''' Only ADDNEW and UPDATE change what SaveData does. With DELETE, SEARCH or NULL, both Select
    ''' Case blocks in SaveData match nothing, so it returns its default False without touching the
    ''' database.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

#Region " Members Variable "

    ''' <summary>
    ''' Result of the most recent read. Each select method assigns a new table from GetDataTable, so
    ''' a caller must take what it needs from DataTable before the next select on the same instance.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _Employee As ms_Employee
    ''' <summary>
    ''' Raw text of the last scalar result. Only isExistID sets it, and it stays empty until that
    ''' runs.
    ''' </summary>
    Private _scalarOutput As String = ""

    ''' <summary>
    ''' Key used by the UPDATE WHERE clause and by Delete_Master. For ADDNEW, SaveData overwrites it
    ''' with a fresh value from Sy_AutoNumber, so whatever a caller set beforehand is replaced.
    ''' </summary>
    Private _Employee_Index As String = ""
    ''' <summary>
    ''' Business code that ADDNEW checks against live rows. If it is blank or all spaces when the
    ''' insert runs, InsertEmployee_Master fills it from Sy_AutoNumber.getSys_ID.
    ''' </summary>
    Private _Employee_Id As String = ""
    Private _Employee_name As String = ""
    Private _Employee_Last_name As String = ""
    ''' <summary>
    ''' Soft-delete marker: Delete_Master sets the column to -1 and the reads filter on it. Neither
    ''' the insert nor the update statement writes this field.
    ''' </summary>
    Private _Status_id As Integer = 0
    Private _Employee_Position As String = ""
    Private _Department_Index As String = ""
    Private _Employee_Group_Index As String = ""
    Private _Address As String = ""
    Private _Country_Index As String = ""
    Private _District_Index As String = ""
    Private _Province_Index As String = ""
    Private _Postcode As String = ""
    Private _Tel As String = ""
    Private _Fax As String = ""
    Private _Mobile As String = ""
    Private _Email As String = ""
    ''' <summary>
    ''' Str1 to Str10 are extra text columns. Str1 to Str8 are bound with a length of 100 and Str9
    ''' and Str10 with 2000.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Str6 As String = ""
    Private _Str7 As String = ""
    Private _Str8 As String = ""
    Private _Str9 As String = ""
    Private _Str10 As String = ""
    ''' <summary>
    ''' Add_by and Add_branch are written only by the insert, and Update_by and Update_branch only
    ''' by the update. The two audit date fields are never bound, because both statements use the
    ''' server's GETDATE() instead.
    ''' </summary>
    Private _Add_by As String = ""
    ''' <summary>
    ''' Date fields start at midnight of the day the object was created. So a Birth_Date or
    ''' Recruit_Date that a caller never sets is saved as that date rather than as an empty value.
    ''' </summary>
    Private _Add_date As DateTime = Date.Today
    Private _Add_branch As Integer = 0
    Private _Update_by As String = ""
    Private _Update_date As DateTime = Date.Today
    Private _Update_branch As Integer = 0
    Private _Image_Path As String = ""
    Private _National_Id As String = ""
    Private _Driver_License_No As String = ""
    Private _Birth_Date As DateTime = Date.Today
    ''' <summary>
    ''' Sent as a SQL bit, True as 1 and False as 0. The long SaveData overload receives it as a
    ''' string and converts it with CBool before storing it here.
    ''' </summary>
    Private _Black_list As Boolean = False
    ''' <summary>
    ''' Bound as Char with length 1 on insert, so a single letter code is expected here.
    ''' </summary>
    Private _Gender As String = ""
    ''' <summary>
    ''' Attachment1 to Attachment3, like Image_Path, are plain text bound with a length of 500. Only
    ''' the text is saved; no file is read or written by this class.
    ''' </summary>
    Private _Attachment1 As String = ""
    Private _Attachment2 As String = ""
    Private _Attachment3 As String = ""
    Private _Recruit_Date As DateTime = Date.Today
    Private _Recruit_By As String = ""


    ''' <summary>
    ''' Set by the constructor or the Operation property. Both SaveData overloads read it on every
    ''' call to choose between insert and update.
    ''' </summary>
    Private objStatus As enuOperation_Type

#End Region

#Region " Property data from Form to Class "
    ''' <summary>
    ''' Returns the table filled by the latest call to SearchData_Click, SelectEmployee_Group,
    ''' SelectEmployee or getPopup_Search. It is an empty table until one of them runs.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get

    End Property

    ''' <summary>
    ''' Holds the count text from the last isExistID call, for example "0" when the Employee_Id is
    ''' not taken by a live row.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get

    End Property

    Public Property Employee_Index() As String
        Get
            Return _Employee_Index
        End Get
        Set(ByVal value As String)
            _Employee_Index = value
        End Set
    End Property
    Public Property Employee_Id() As String
        Get
            Return _Employee_Id
        End Get
        Set(ByVal value As String)
            _Employee_Id = value
        End Set
    End Property

    Public Property Employee_name() As String
        Get
            Return _Employee_name
        End Get
        Set(ByVal value As String)
            _Employee_name = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this has no effect on saves, since neither InsertEmployee_Master nor
    ''' UpdateEmployee_Master includes status_id in its statement.
    ''' </summary>
    Public Property status_id() As Integer
        Get
            Return _Status_id
        End Get
        Set(ByVal value As Integer)
            _Status_id = value
        End Set
    End Property

    ''' <summary>
    ''' Backs the Employee_lastname column and parameter through the field _Employee_Last_name.
    ''' </summary>
    Public Property Employee_lastname() As String
        Get
            Return _Employee_Last_name
        End Get
        Set(ByVal value As String)
            _Employee_Last_name = value
        End Set
    End Property
    Public Property Employee_Position() As String
        Get
            Return _Employee_Position
        End Get
        Set(ByVal value As String)
            _Employee_Position = value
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

    Public Property Employee_Group_Index() As String
        Get
            Return _Employee_Group_Index
        End Get
        Set(ByVal value As String)
            _Employee_Group_Index = value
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
            Return _Add_by
        End Get
        Set(ByVal value As String)
            _Add_by = value
        End Set
    End Property

    ''' <summary>
    ''' Kept on the object only; the insert writes GETDATE() into Add_date whatever this holds.
    ''' </summary>
    Public Property add_date() As DateTime
        Get
            Return _Add_date
        End Get
        Set(ByVal value As DateTime)
            _Add_date = value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _Add_branch
        End Get
        Set(ByVal value As Integer)
            _Add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _Update_by
        End Get
        Set(ByVal value As String)
            _Update_by = value
        End Set
    End Property

    ''' <summary>
    ''' Kept on the object only; the update writes GETDATE() into Update_date whatever this holds.
    ''' </summary>
    Public Property update_date() As DateTime
        Get
            Return _Update_date
        End Get
        Set(ByVal value As DateTime)
            _Update_date = value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _Update_branch
        End Get
        Set(ByVal value As Integer)
            _Update_branch = value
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

    Public Property Birth_Date() As DateTime
        Get
            Return _Birth_Date
        End Get
        Set(ByVal value As DateTime)
            _Birth_Date = value
        End Set
    End Property

    Public Property Black_List() As Boolean
        Get
            Return _Black_list
        End Get
        Set(ByVal value As Boolean)
            _Black_list = value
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

    Public Property Recruit_Date() As DateTime
        Get
            Return _Recruit_Date
        End Get
        Set(ByVal value As DateTime)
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
    ''' <summary>
    ''' Can be changed after construction to reuse one instance, for example switched to UPDATE
    ''' after a successful ADDNEW save. SaveData reads objStatus afresh each time.
    ''' </summary>
    Public Property Operation() As enuOperation_Type
        Get
            Return objStatus
        End Get
        Set(ByVal value As enuOperation_Type)
            objStatus = value
        End Set
    End Property

#End Region

#Region " Constructor Method "
    ''' <summary>
    ''' The only constructor, so every instance starts with an operation chosen. All data fields
    ''' start at their declared defaults: empty strings, zero, False or today's date.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region " Insert "


    ''' <summary>
    ''' Add Employee_Master_Master Private
    ''' </summary>
    ''' <returns>true : Add Complet.,false : Add Unsuccess.</returns>
    Private Function InsertEmployee_Master() As Boolean
        Dim strSQL As String
        Try

            ' Trim treats an all-space code as blank, so it is also replaced. The generated code
            ' is kept in the field, so after a save the caller can read Employee_Id to see the
            ' code actually stored.
            If Trim(_Employee_Id) = "" Then

                Dim Sys_ID As New WMS_STD_Formula.Sy_AutoNumber
                _Employee_Id = Sys_ID.getSys_ID("Employee_Id")
                Sys_ID = Nothing

            End If


            'Statement insert:Employee_Master
            strSQL = " insert into ms_Employee( Employee_Index, " & _
                                                " Employee_Id , " & _
                                                "Employee_name, " & _
                                                "Employee_lastname, " & _
                                                "Employee_Position, " & _
                                                "Department_Index, " & _
                                                "Employee_Group_Index, " & _
                                                "Address, " & _
                                                "Country_Index, " & _
                                                "District_Index, " & _
                                                "Province_Index, " & _
                                                "Postcode, " & _
                                                "Tel, " & _
                                                "Fax, " & _
                                                "Mobile, " & _
                                                "Email, " & _
                                                "Str1, " & _
                                                "Str2, " & _
                                                "Str3, " & _
                                                "Str4, " & _
                                                "Str5, " & _
                                                "Str6, " & _
                                                "Str7, " & _
                                                "Str8, " & _
                                                "Str9, " & _
                                                "Str10, " & _
                                                "Add_by, " & _
                                                "Add_date, " & _
                                                "Add_branch, " & _
                                                "Image_Path, " & _
                                                "National_Id, " & _
                                                "Driver_License_No, " & _
                                                "Birth_Date, " & _
                                                "Black_list, " & _
                                                "Gender, " & _
                                                "Attachment1, " & _
                                                "Attachment2, " & _
                                                "Attachment3, " & _
                                                "Recruit_Date, " & _
                                                "Recruit_By)" & _
                                                "values " & _
                                                "(@Employee_Index, " & _
                                                "@Employee_Id ," & _
                                                "@Employee_name," & _
                                                "@Employee_lastname," & _
                                                "@Employee_Position," & _
                                                "@Department_Index," & _
                                                "@Employee_Group_Index," & _
                                                "@Address," & _
                                                "@Country_Index," & _
                                                "@District_Index," & _
                                                "@Province_Index," & _
                                                "@Postcode," & _
                                                "@Tel," & _
                                                "@Fax," & _
                                                "@Mobile," & _
                                                "@Email," & _
                                                "@Str1," & _
                                                "@Str2," & _
                                                "@Str3," & _
                                                "@Str4," & _
                                                "@Str5," & _
                                                "@Str6," & _
                                                "@Str7," & _
                                                "@Str8," & _
                                                "@Str9," & _
                                                "@Str10," & _
                                                "@Add_by," & _
                                                "GETDATE()," & _
                                                "@Add_branch," & _
                                                "@Image_Path," & _
                                                "@National_Id," & _
                                                "@Driver_License_No," & _
                                                "@Birth_Date," & _
                                                "@Black_list," & _
                                                "@Gender," & _
                                                "@Attachment1,@Attachment2,@Attachment3,@Recruit_Date,@Recruit_By)"

            ' Parameters are matched to the @ placeholders by name, not by order. The statement
            ' has no @Add_date placeholder, so no parameter is added for it. The string lengths
            ' given cap what is sent: a 15-character Employee_Id bound as VarChar 13 reaches the
            ' server as its first 13 characters.
            With SQLServerCommand
                ' Clearing first matters because SQLServerCommand keeps the parameters of the
                ' previous call on this instance. For example, isExistID leaves its single
                ' @Employee_Id just before SaveData calls this method.
                .Parameters.Clear()
                ' Reads through the Employee_Index property, which returns the same
                ' _Employee_Index field that SaveData set just before.
                .Parameters.Add("@Employee_Index", SqlDbType.VarChar, 13).Value = Employee_Index
                .Parameters.Add("@Employee_Id", SqlDbType.VarChar, 13).Value = _Employee_Id
                .Parameters.Add("@Employee_name", SqlDbType.NVarChar, 255).Value = _Employee_name
                .Parameters.Add("@Employee_lastname", SqlDbType.NVarChar, 255).Value = _Employee_Last_name

                .Parameters.Add("@Employee_Position", SqlDbType.VarChar, 100).Value = _Employee_Position
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                .Parameters.Add("@Employee_Group_Index", SqlDbType.VarChar, 13).Value = _Employee_Group_Index
                .Parameters.Add("@Address", SqlDbType.NVarChar, 255).Value = _Address
                .Parameters.Add("@Country_Index", SqlDbType.VarChar, 13).Value = _Country_Index
                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = _District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = _Province_Index
                .Parameters.Add("@Postcode", SqlDbType.NVarChar, 100).Value = _Postcode
                .Parameters.Add("@Tel", SqlDbType.NVarChar, 100).Value = _Tel
                .Parameters.Add("@Fax", SqlDbType.NVarChar, 100).Value = _Fax
                .Parameters.Add("@Mobile", SqlDbType.NVarChar, 100).Value = _Mobile
                .Parameters.Add("@Email", SqlDbType.NVarChar, 100).Value = _Email
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _Add_by
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = _Add_branch
                .Parameters.Add("@Image_Path", SqlDbType.NVarChar, 500).Value = _Image_Path
                .Parameters.Add("@National_Id", SqlDbType.VarChar, 50).Value = _National_Id
                .Parameters.Add("@Driver_License_No", SqlDbType.VarChar, 50).Value = _Driver_License_No
                .Parameters.Add("@Birth_Date", SqlDbType.DateTime).Value = _Birth_Date
                .Parameters.Add("@Black_List", SqlDbType.Bit).Value = _Black_list
                .Parameters.Add("@Gender", SqlDbType.Char, 1).Value = _Gender
                .Parameters.Add("@Attachment1", SqlDbType.NVarChar, 500).Value = _Attachment1
                .Parameters.Add("@Attachment2", SqlDbType.NVarChar, 500).Value = _Attachment2
                .Parameters.Add("@Attachment3", SqlDbType.NVarChar, 500).Value = _Attachment3
                .Parameters.Add("@Recruit_Date", SqlDbType.DateTime).Value = _Recruit_Date
                .Parameters.Add("@Recruit_By", SqlDbType.NVarChar, 100).Value = _Recruit_By
            End With


            'Set Property to execute
            Me.SetSQLString = strSQL
            ' Text makes strSQL run as a plain statement. EXEC.Command is the execution mode used
            ' for writes here, as opposed to the Scalar mode isExistID uses to read a count.
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.Command
            'Open, Execute, Close
            Me.connectDB()
            Me.EXEC_Command()

            ' Reached only after EXEC_Command returns. Any exception is rethrown, so this method
            ' either returns True or throws, and never returns False.
            Return True
        Catch ex As Exception
            ' Throw with the caught variable restarts the exception's stack trace here, so logs
            ' point at this method rather than at the base-class call that failed.
            Throw (ex)
        Finally
            ' Finally closes the connection whether the insert succeeded or threw. Each call
            ' therefore opens and closes its own connection.
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function
#End Region

#Region " Update "

    ''' <summary>
    ''' Update Employee_Master_Master Private
    ''' </summary>
    ''' <returns>true : Add Complet.,false : Add Unsuccess.</returns>
    ''' <remarks></remarks>
    Private Function UpdateEmployee_Master() As Boolean
        Dim bitStatus As Byte
        Dim strSQL As String
        Try
            If _Black_list = True Then
                bitStatus = 1
            Else
                bitStatus = 0
            End If
            'Statement update Employee_Master
            strSQL = "UPDATE ms_Employee  " & _
                     " SET Employee_Id=@Employee_Id , " & _
                     "Employee_name=@Employee_name , " & _
                     "Employee_lastname=@Employee_lastname , " & _
                     "Employee_Position=@Employee_Position , " & _
                     "Department_Index=@Department_Index , " & _
                     "Employee_Group_Index=@Employee_Group_Index , " & _
                     "Address=@Address , " & _
                     "Country_Index=@Country_Index , " & _
                     "District_Index=@District_Index , " & _
                     "Province_Index=@Province_Index , " & _
                     "Postcode=@Postcode , " & _
                     "Tel=@Tel , " & _
                     "Fax=@Fax , " & _
                     "Mobile=@Mobile , " & _
                     "Email=@Email , " & _
                     "Str1=@Str1 , " & _
                     "Str2=@Str2 , " & _
                     "Str3=@Str3 , " & _
                     "Str4=@Str4 , " & _
                     "Str5=@Str5 , " & _
                     "Str6=@Str6 , " & _
                     "Str7=@Str7 , " & _
                     "Str8=@Str8 , " & _
                     "Str9=@Str9 , " & _
                     "Str10=@Str10 , " & _
                     "Update_by=@Update_by , " & _
                     "Update_date=GETDATE(), " & _
                     "Update_branch=@Update_branch , " & _
                     "Image_Path=@Image_Path , " & _
                     "National_Id=@National_Id , " & _
                     "Driver_License_No=@Driver_License_No , " & _
                     "Birth_Date=@Birth_Date , " & _
                     "Black_list=@Black_list , " & _
                     "Gender=@Gender, " & _
                     "Attachment1=@Attachment1 , " & _
                     "Attachment2=@Attachment2 , " & _
                     "Attachment3=@Attachment3 , " & _
                     "Recruit_Date=@Recruit_Date , " & _
                     "Recruit_By=@Recruit_By " & _
                     " WHERE Employee_Index=@Employee_Index"

            ' The SET list leaves out Employee_Index, status_id and the Add columns. An update
            ' therefore keeps the original creation data and leaves a soft-deleted row
            ' soft-deleted. Nothing here checks how many rows changed, so an unknown
            ' Employee_Index still ends with True.
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Clear()
                .Parameters.Add("@Employee_Index", SqlDbType.VarChar, 13).Value = Employee_Index
                .Parameters.Add("@Employee_Id", SqlDbType.VarChar, 13).Value = _Employee_Id
                .Parameters.Add("@Employee_name", SqlDbType.NVarChar, 255).Value = _Employee_name
                .Parameters.Add("@Employee_lastname", SqlDbType.NVarChar, 255).Value = _Employee_Last_name

                .Parameters.Add("@Employee_Position", SqlDbType.VarChar, 100).Value = _Employee_Position
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                .Parameters.Add("@Employee_Group_Index", SqlDbType.VarChar, 13).Value = _Employee_Group_Index
                .Parameters.Add("@Address", SqlDbType.NVarChar, 255).Value = _Address
                .Parameters.Add("@Country_Index", SqlDbType.VarChar, 13).Value = _Country_Index
                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = _District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = _Province_Index
                .Parameters.Add("@Postcode", SqlDbType.NVarChar, 100).Value = _Postcode
                .Parameters.Add("@Tel", SqlDbType.NVarChar, 100).Value = _Tel
                .Parameters.Add("@Fax", SqlDbType.NVarChar, 100).Value = _Fax
                .Parameters.Add("@Mobile", SqlDbType.NVarChar, 100).Value = _Mobile
                .Parameters.Add("@Email", SqlDbType.NVarChar, 100).Value = _Email
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Parameters.Add("@Image_Path", SqlDbType.NVarChar, 500).Value = _Image_Path
                .Parameters.Add("@National_Id", SqlDbType.VarChar, 50).Value = _National_Id
                .Parameters.Add("@Driver_License_No", SqlDbType.VarChar, 50).Value = _Driver_License_No
                .Parameters.Add("@Birth_Date", SqlDbType.DateTime, 23).Value = _Birth_Date
                .Parameters.Add("@Black_List", SqlDbType.Bit).Value = _Black_list
                .Parameters.Add("@Gender", SqlDbType.Char).Value = _Gender
                .Parameters.Add("@Attachment1", SqlDbType.NVarChar, 500).Value = _Attachment1
                .Parameters.Add("@Attachment2", SqlDbType.NVarChar, 500).Value = _Attachment2
                .Parameters.Add("@Attachment3", SqlDbType.NVarChar, 500).Value = _Attachment3
                .Parameters.Add("@Recruit_Date", SqlDbType.DateTime).Value = _Recruit_Date
                .Parameters.Add("@Recruit_By", SqlDbType.NVarChar, 100).Value = _Recruit_By
                ' Update_branch and Update_by are added last; that order is fine because
                ' parameters match by name.
                .Parameters.Add("@Update_branch", SqlDbType.Int).Value = _Update_branch
                ' Update_by is bound as NVarChar 50, whereas the insert binds Add_by as VarChar
                ' 50.
                .Parameters.Add("@Update_by", SqlDbType.NVarChar, 50).Value = _Update_by
            End With


            'Set Property to execute
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.Command
            'Open, Execute, Close
            Me.connectDB()
            ' Runs under the same connect, execute and Finally-disconnect pattern as the insert,
            ' so the method either returns True or rethrows.
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function
#End Region

#Region " Delete "

    ''' <summary>
    ''' Delete Employee_Master_Master Public
    ''' </summary>
    ''' <param name="Employee_Index">string value for check</param>
    ''' <returns>true : delete Complet.,false : delete Unsuccess.</returns>
    Public Function Delete_Master(ByVal [Employee_Index] As String) As Boolean
        ' Also overwrites the instance's _Employee_Index, so a later UPDATE save on the same
        ' object targets this row.
        _Employee_Index = [Employee_Index]
        Dim strSQL As String

        Try
            strSQL = "UPDATE ms_Employee "
            ' Soft delete: the row stays in ms_Employee with status_id -1. The reads and isExistID
            ' skip such rows, so the deleted employee's Employee_Id can be given to a new
            ' employee. Calling this twice, or with an unknown index, changes nothing and still
            ' returns True.
            strSQL &= " SET status_id = -1"
            strSQL &= " WHERE Employee_Index = @Employee_Index "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Employee_Index", SqlDbType.VarChar, 13).Value = _Employee_Index

            'Set Property to execute
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.Command

            'Open, Execute, Close
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            ' Closing in Finally means a failed statement still releases the connection before the
            ' exception leaves the method.
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

#End Region

#Region " Search Data "

    ''' <summary>
    ''' search Employee_Master By ID 
    ''' </summary>
    ''' <param name="ColumnName">string value for check</param>
    ''' <param name="Employee_Index">string value for search</param>
    Public Sub SearchData_Click(ByVal [ColumnName] As String, ByVal Employee_Index As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            strSQL = " SELECT  *    " & _
                              "FROM   VIEW_Employee_Group where status_id != -1"

            ' VB string comparison treats Nothing as "", so both Nothing and an empty index return
            ' every non-deleted row of the view. Any other value narrows the result to that one
            ' index.
            If Employee_Index <> "" Then

                ' Each single quote is doubled so the value stays inside the SQL literal. For
                ' example, AB'12 becomes 'AB''12' in the WHERE clause.
                strWhere = " AND Employee_Index='" & Replace(Employee_Index, "'", "''") & "'"
            Else
            End If
            ' Only the SQL string is set before EXEC_DataAdapter. The command type and any
            ' parameters left by an earlier call on this instance are not changed here.
            SetSQLString = strSQL & strWhere

            connectDB()
            EXEC_DataAdapter()
            ' GetDataTable is read while the connection is still open; disconnectDB runs
            ' afterwards in Finally.
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub
#End Region

#Region " Find Data Groupbox "

    ''' <summary>
    ''' Select All Employee_TypeDesc
    ''' </summary>
    Public Sub SelectEmployee_Group()

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try

            ' Gives the same rows as SearchData_Click with an empty index: every row of
            ' VIEW_Employee_Group whose status_id is not -1. strWhere stays empty.
            strSQL = " SELECT    *   "
            strSQL &= " FROM       VIEW_Employee_Group "
            strSQL &= " where VIEW_Employee_Group.status_id != -1"

            SetSQLString = strSQL & strWhere

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub
#End Region

#Region " Select Overload Employee_NO Method "
    Public Sub SelectEmployee(ByVal VehicleNo As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            'Create Statement
            strSQL = " SELECT     Employee_Index,Employee_name    " & _
                    "FROM       ms_Employee "
            ' Returns only Employee_Index and Employee_name for every employee whose status_id is
            ' not -1, which is the shape a lookup list needs.
            strWhere = " where status_id != -1"

            'Set Property to execute
            Me.SetSQLString = strSQL & strWhere
            'Open, Execute, Close
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub
#End Region

#Region " Method สำหรับใช้ในหน้าจอ Search "
    ''' <summary>
    ''' Search Employee_Master Popup
    ''' </summary>
    ''' <param name="WhereString">string value for search by condition</param>
    Public Sub getPopup_Search(ByVal WhereString As String)

        Dim strSQL As String = ""

        Try
            'Create Statement
            strSQL = " SELECT   * "
            ' WhereString is appended directly after "FROM ms_Employee". It must therefore start
            ' with a space and carry its own WHERE keyword, for example " WHERE Employee_name LIKE
            ' N'A%'". An empty string returns every row, including rows with status_id -1, because
            ' no status filter is added here.
            strSQL &= " FROM    ms_Employee"
            'Set Property to execute
            SetSQLString = strSQL & WhereString
            'Open, Execute, Close
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub

#End Region

#Region " Check Primary "

#Region " Method Class private "

    ''' <summary>
    ''' check data it is exiting in database
    ''' </summary>
    ''' <param name="Employee_Id">string value for check</param>
    ''' <returns>return true if value is exiting in database,false when value is not exit in database.</returns>
    Private Function isExistID(ByVal Employee_Id As String) As Boolean
        Dim strSQL As String
        Try
            ' Counts live rows, those with Status_Id not -1, that have this Employee_Id.
            ' Soft-deleted rows are not counted.
            strSQL = " select count(*) from ms_Employee where Employee_Id = @Employee_Id AND Status_Id <> -1  "
            SQLServerCommand.Parameters.Clear()
            ' Binds the _Employee_Id field. SaveData passes that same field as the argument, so
            ' the two always agree on the shown call paths.
            SQLServerCommand.Parameters.Add("@Employee_Id", SqlDbType.VarChar, 13).Value = _Employee_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            ' Scalar mode is paired with GetScalarOutput, which is read after EXEC_Command to get
            ' the count as text.
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()

            _scalarOutput = GetScalarOutput()

            ' The count arrives as text. "0" means the code is free, and any other count such as
            ' "1" means it is taken. An empty result is also treated as free.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False ' Not exit in database
            Else
                Return True ' Already exit in database
            End If

        Catch ex As Exception
            Throw (ex)
        Finally
            ' The connection is closed here before SaveData goes on to InsertEmployee_Master,
            ' which opens its own.
            disconnectDB()
        End Try

    End Function
#End Region

#Region " Method Class using Front "
    ''' <summary>
    ''' SaveData Function Save,Update Use Operation Property
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks>
    ''' True When Save,Update Complete
    ''' False When Save,Update UnComplete
    ''' </remarks>
    Public Function SaveData(ByVal [_Employee_Index] As String, _
                            ByVal [_Employee_Id] As String, _
                            ByVal [_Employee_name] As String, _
                            ByVal [_Employee_Last_name] As String, _
                            ByVal [_Employee_Position] As String, _
                            ByVal [_Department_Index] As String, _
                            ByVal [_Employee_Group_Index] As String, _
                            ByVal [_Address] As String, _
                            ByVal [_Country_Index] As String, _
                            ByVal [_District_Index] As String, _
                            ByVal [_Province_Index] As String, _
                            ByVal [_Postcode] As String, _
                            ByVal [_Tel] As String, _
                            ByVal [_Fax] As String, _
                            ByVal [_Mobile] As String, _
                            ByVal [_Email] As String, _
                            ByVal [_Str1] As String, _
                            ByVal [_Str2] As String, _
                            ByVal [_Str3] As String, _
                            ByVal [_Str4] As String, _
                            ByVal [_Str5] As String, _
                            ByVal [_Str6] As String, _
                            ByVal [_Str7] As String, _
                            ByVal [_Str8] As String, _
                            ByVal [_Str9] As String, _
                            ByVal [_Str10] As String, _
                            ByVal [_Add_by] As String, _
                            ByVal [_Add_date] As DateTime, _
                            ByVal [_Add_branch] As Integer, _
                            ByVal [_Update_by] As String, _
                            ByVal [_Update_date] As DateTime, _
                            ByVal [_Update_branch] As String, _
        ByVal [_Image_Path] As String, _
        ByVal [_National_Id] As String, _
        ByVal [_Driver_License_No] As String, _
        ByVal [_Birth_Date] As DateTime, _
        ByVal [_Black_list] As String, _
        ByVal [_Gender] As String, _
        ByVal [_Attachment1] As String, _
        ByVal [_Attachment2] As String, _
        ByVal [_Attachment3] As String, _
        ByVal [_Recruit_Date] As DateTime, _
        ByVal [_Recruit_By] As String) As Boolean

        ' Copies every argument into the fields, overwriting anything set earlier through
        ' properties. Employee_Index is not copied here; it is chosen below according to the
        ' operation.
        Me._Employee_Id = [_Employee_Id]
        Me._Employee_name = [_Employee_name]
        Me._Employee_Last_name = [_Employee_Last_name]
        Me._Department_Index = [_Department_Index]
        Me._Employee_Position = [_Employee_Position]
        Me._Employee_Group_Index = [_Employee_Group_Index]
        Me._Address = [_Address]
        Me._Country_Index = [_Country_Index]
        Me._District_Index = [_District_Index]
        Me._Province_Index = [_Province_Index]
        Me._Postcode = [_Postcode]
        Me._Tel = [_Tel]
        Me._Fax = [_Fax]
        Me._Mobile = [_Mobile]
        Me._Email = [_Email]
        Me._Str1 = [_Str1]
        Me._Str2 = [_Str2]
        Me._Str3 = [_Str3]
        Me._Str4 = [_Str4]
        Me._Str5 = [_Str5]
        Me._Str6 = [_Str6]
        Me._Str7 = [_Str7]
        Me._Str8 = [_Str8]
        Me._Str9 = [_Str9]
        Me._Str10 = [_Str10]
        Me._Add_by = [_Add_by]
        Me._Add_date = [_Add_date]
        Me._Add_branch = [_Add_branch]
        Me._Update_by = [_Update_by]
        Me._Update_date = [_Update_date]
        ' Update_branch arrives as a string and goes through CInt, so "3" becomes 3 and "2.5"
        ' rounds to 2. Non-numeric text such as "" throws InvalidCastException before any database
        ' work, since this line is outside the Try.
        Me._Update_branch = CInt([_Update_branch])
        Me._Image_Path = [_Image_Path]
        Me._National_Id = [_National_Id]
        Me._Driver_License_No = [_Driver_License_No]
        Me._Birth_Date = [_Birth_Date]
        ' CBool accepts "True" or "False" in any case, plus numeric text, where "0" gives False
        ' and any other number such as "1" gives True. Other text throws before any database work.
        Me._Black_list = CBool([_Black_list])
        Me._Gender = [_Gender]
        Me._Attachment1 = [_Attachment1]
        Me._Attachment2 = [_Attachment2]
        Me._Attachment3 = [_Attachment3]
        Me._Recruit_Date = [_Recruit_Date]
        Me._Recruit_By = [_Recruit_By]


        ' For ADDNEW a new Employee_Index is fetched from Sy_AutoNumber before the duplicate
        ' check, so even a call later returned as False has fetched a number. For UPDATE, the
        ' caller's index becomes the WHERE key.
        Select Case objStatus

            Case enuOperation_Type.ADDNEW
                Dim Sys_ID As New WMS_STD_Formula.Sy_AutoNumber
                Me._Employee_Index = Sys_ID.getSys_Value("Employee_Index")
                Sys_ID = Nothing
            Case enuOperation_Type.UPDATE
                Me._Employee_Index = [_Employee_Index]
        End Select

        Try
            Dim Status As Boolean

            ' Second switch on the same objStatus. ADDNEW checks Employee_Id against live rows and
            ' inserts only if it is free. UPDATE runs the update directly; isExistID is called
            ' only for ADDNEW.
            Select Case objStatus

                Case enuOperation_Type.ADDNEW
                    ' Example: Employee_Id "E001" held by a row with status_id 0 gives count "1",
                    ' so SaveData returns False. If that row had status_id -1, the count is "0"
                    ' and the insert runs. A blank code is checked as it is, before
                    ' InsertEmployee_Master replaces it.
                    Status = isExistID(_Employee_Id)
                    If Status = True Then
                        SaveData = False
                        ' Exit Function returns the False just assigned, and the insert is never
                        ' attempted.
                        Exit Function
                    End If


                    ' InsertEmployee_Master returns True or throws, and the exception passes
                    ' through the Catch below to the caller. So this overload returns False only
                    ' for a duplicate Employee_Id or an operation other than ADDNEW and UPDATE.
                    Status = InsertEmployee_Master()
                    If Status = True Then
                        SaveData = True
                    Else
                        SaveData = False
                    End If

                Case enuOperation_Type.UPDATE

                    ' UpdateEmployee_Master likewise returns True or throws, so a failed update
                    ' reaches the caller as an exception.
                    Status = UpdateEmployee_Master()
                    If Status = True Then
                        SaveData = True
                    Else
                        SaveData = False
                    End If

            End Select


        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' SaveData Function Save,Update Use Operation Property
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks>
    ''' True When Save,Update Complete
    ''' False When Save,Update UnComplete
    ''' </remarks>
    Public Function SaveData() As Boolean

        ' Parameterless overload. It follows the same steps as the overload above but uses the
        ' values already set through the properties, so callers fill the fields first, and for
        ' UPDATE also Employee_Index.
        Select Case objStatus

            Case enuOperation_Type.ADDNEW
                Dim Sys_ID As New WMS_STD_Formula.Sy_AutoNumber
                Me._Employee_Index = Sys_ID.getSys_Value("Employee_Index")
                Sys_ID = Nothing
            Case enuOperation_Type.UPDATE
                ' Self-assignment: for UPDATE, the index set earlier through Employee_Index or
                ' Delete_Master is used unchanged.
                Me._Employee_Index = Me._Employee_Index
        End Select

        Try
            Dim Status As Boolean

            Select Case objStatus

                Case enuOperation_Type.ADDNEW
                    ' Checks the Employee_Id set through the property. If the caller left it
                    ' empty, the check runs on the empty code before the insert generates one.
                    Status = isExistID(_Employee_Id)
                    If Status = True Then
                        SaveData = False
                        Exit Function
                    End If


                    ' The ADDNEW branch above already replaced _Employee_Index, so after a True
                    ' result the caller can read Employee_Index to learn the new key.
                    Status = InsertEmployee_Master()
                    If Status = True Then
                        SaveData = True
                    Else
                        SaveData = False
                    End If

                Case enuOperation_Type.UPDATE

                    ' As in the other overload, a failed update arrives as an exception rather
                    ' than as False.
                    Status = UpdateEmployee_Master()
                    If Status = True Then
                        SaveData = True
                    Else
                        SaveData = False
                    End If

            End Select


        Catch ex As Exception
            Throw (ex)
        End Try

    End Function

#End Region

#End Region

End Class
