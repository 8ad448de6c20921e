' Reads and writes rows of the ms_Country table through the DBType_SQLServer base class. Each
' method follows the same sequence: load the SQL, set the types, connect, execute, and disconnect
' in Finally. Lookups place their rows in _dataTable and counts in _scalarOutput, which callers
' read back through the DataTable and ScalarOutput properties. Insert_Master and Update take their
' values from properties the caller sets beforehand. Delete marks a row with status_id -1, and the
' list and existence queries skip such rows.
Imports WMS_STD_Formula

Public Class ms_Country : Inherits DBType_SQLServer

#Region "Member variables"

    Dim _dataTable As New DataTable
    Dim _scalarOutput As String


    Dim _Country_Index As String
    Dim _Country_Code As String
    Dim _Country_Name As String
    Dim _Country_Name_Th As String
    Dim _Cur_Code As String
    Dim _FT_Code As Double
    Dim _CU_Code As Double
    Dim _str1 As String
    Dim _str2 As String
    Dim _str3 As String
    Dim _str4 As String
    Dim _str5 As String


    ''' <summary>
    ''' Operation type recorded by the constructor.
    ''' </summary>
    Dim objStatus As enuOperation_Type

#End Region

#Region "Property"


    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Property Country_Index() As String
        Get
            Return _Country_Index
        End Get
        Set(ByVal Value As String)
            _Country_Index = Value
        End Set
    End Property

    Property Country_Code() As String
        Get
            Return _Country_Code
        End Get
        Set(ByVal Value As String)
            _Country_Code = Value
        End Set
    End Property

    Property Country_Name() As String
        Get
            Return _Country_Name
        End Get
        Set(ByVal Value As String)
            _Country_Name = Value
        End Set
    End Property

    Property Country_Name_Th() As String
        Get
            Return _Country_Name_Th
        End Get
        Set(ByVal Value As String)
            _Country_Name_Th = Value
        End Set
    End Property

    Property Cur_Code() As String
        Get
            Return _Cur_Code
        End Get
        Set(ByVal Value As String)
            _Cur_Code = Value
        End Set
    End Property

    Property FT_Code() As Double
        Get
            Return _FT_Code
        End Get
        Set(ByVal Value As Double)
            _FT_Code = Value
        End Set
    End Property

    Property CU_Code() As Double
        Get
            Return _CU_Code
        End Get
        Set(ByVal Value As Double)
            _CU_Code = Value
        End Set
    End Property

    Property str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property

    Property str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property

    Property str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property

    Property str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property

    Property str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Several names are aliases: Create and Insert_Master equal ADDNEW (0), and Update_Master
    ''' equals UPDATE (1). These names therefore compare equal to the members they alias.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Adm_User_by_Click = 100
        Create = ADDNEW
        DropDownList = 101
        Insert_Master = ADDNEW
        Read = 102
        SearchWithCondition = 103
        SelectAll = 104
        Show_Form = 105
        Update_Master = UPDATE
        UseForWCF = 106
    End Enum
    ''' <summary>
    ''' This is the only constructor, so every caller must pass an operation type.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Loads the row with the given Country_Index. The index is embedded as a quoted literal with
    ''' single quotes doubled, and Nothing is treated as empty. No status filter applies, so a
    ''' soft-deleted country is still found. pFilterValue is appended verbatim, so it must be empty
    ''' or start with a space. Only an empty ColumnName builds the query.
    ''' </summary>
    Sub SearchCountry_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Country_Index As String)
        Dim strSearch As String = ""
        Dim strFilter As String = ""
        Try
            If ColumnName = "" Then
                strSearch = "SELECT     *    FROM       ms_Country where Country_Index ='" & If(Country_Index, "").Replace("'", "''") & "'"
                strFilter = pFilterValue
            Else
            End If


            Me.SetSQLString = strSearch & strFilter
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
    ''' Returns True when a non-deleted row has this Country_Code. A count of "0" or an empty scalar
    ''' gives False, and any other count, such as "1", gives True.
    ''' </summary>
    Public Function isExistID(ByVal _Country_Code As String) As Boolean

        Try

            Dim str As String = " select count(*) from ms_Country where Country_Code = @Country_Code and status_id <> -1 "
            ' Clears parameters left on the shared command by an earlier call.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Country_Code", SqlDbType.VarChar, 20).Value = _Country_Code

            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            If (_scalarOutput.Trim = "0" Or _scalarOutput.Trim = "") Then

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
    ''' Runs the same check as isExistID, but declares the Country_Code parameter 15 characters
    ''' wide.
    ''' </summary>
    Public Function isChckID(ByVal _Country_Code As String) As Boolean

        Try

            Dim str As String = " select count(*) from ms_Country where Country_Code = @Country_Code  and  status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Country_Code", SqlDbType.VarChar, 15).Value = _Country_Code

            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            If (_scalarOutput.Trim = "0" Or _scalarOutput.Trim = "") Then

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
    ''' Fills _dataTable with all countries whose status_id is not -1, in whatever order the server
    ''' returns them.
    ''' </summary>
    Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try

            strSQL = " SELECT     *  FROM ms_Country  WHERE     status_id <> -1  "
            Me.SetSQLString = strSQL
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
    ''' Lists non-deleted countries sorted by Country_Name, A to Z. Only the empty-ColumnName branch
    ''' sets SQL, and pFilterValue is not used.
    ''' </summary>
    Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim strSearch As String = ""
        Dim strFilter As String = ""
        Try
            If ColumnName = "" Then
                strSearch = " SELECT     *    FROM       ms_Country where status_id <> -1 Order by  Country_Name ASC "
                strFilter = ""
            Else
            End If


            Me.SetSQLString = strSearch & strFilter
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
    ''' Inserts one country, taking add_date from the server clock and add_by and add_branch from
    ''' W_Module. Cur_Code, FT_Code, CU_Code, Country_Name_Th and the str fields are not part of the
    ''' statement. Returns True on success and rethrows on any failure, so it never returns False.
    ''' </summary>
    Public Function Insert_Master() As Boolean
        Dim str As String

        Try
            ' A blank or Nothing code is replaced by the next value from Sy_AutoNumber under the
            ' key "Country_Code". That value stays in the field, so the Country_Code property
            ' returns it afterwards.
            If Trim(_Country_Code) = "" Then
                Dim objAutoNumber As New Sy_AutoNumber
                _Country_Code = objAutoNumber.getSys_ID("Country_Code")
                _Country_Code = _Country_Code
                objAutoNumber = Nothing
            End If
            str = " insert into ms_Country (Country_Index,Country_Code,Country_Name,add_by,add_date,add_branch) "
            str &= " values (@Country_Index,@Country_Code ,@Country_Name,@add_by,getdate(),@add_branch)"

            str = str

            With SQLServerCommand
                .Parameters.Clear()
                ' Country_Index must already be set by the caller, because it is bound as is.
                .Parameters.Add("@Country_Index", SqlDbType.VarChar, 13).Value = _Country_Index
                .Parameters.Add("@Country_Code", SqlDbType.VarChar, 255).Value = _Country_Code
                .Parameters.Add("@Country_Name", SqlDbType.VarChar, 255).Value = _Country_Name
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
            End With

            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            ' Unlike Update and Delete, this Finally does not clear _dataTable, so an earlier
            ' search result stays readable.
            Me.disconnectDB()
            str = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Overwrites Country_Code and Country_Name on the row matched by Country_Index. Status and
    ''' audit columns are left unchanged. If the index is absent, no row changes and no error is
    ''' raised.
    ''' </summary>
    Public Sub Update()

        Dim str As String = " "

        Try


            str = " UPDATE ms_Country" & _
                  " SET Country_Index=@Country_Index," & _
                  "     Country_Code=@Country_Code," & _
                  "     Country_Name=@Country_Name" & _
                  "           WHERE          Country_Index = @Country_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Country_Index", SqlDbType.NVarChar, 13).Value = _Country_Index
                .Add("@Country_Code", SqlDbType.VarChar, 255).Value = _Country_Code
                .Add("@Country_Name", SqlDbType.VarChar, 255).Value = _Country_Name
            End With


            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes by setting only Status_Id to -1, with no audit columns stamped. The row stays
    ''' in the table but drops out of the list and existence queries.
    ''' </summary>
    Public Sub Delete()

        Dim str As String = ""
        Try

            str = " UPDATE ms_Country SET Status_Id=-1 WHERE Country_Index=@Country_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' A Nothing index is bound as an empty string.
                .Add("@Country_Index", SqlDbType.VarChar, 13).Value = If(_Country_Index, "")
            End With

            Me.SetSQLString = str
            Me.SetCommandType = enuCommandType.SqlText
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()


        End Try


    End Sub


End Class
