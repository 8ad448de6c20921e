' Lists, inserts, updates and soft-deletes rows of the ms_DataCenter table through the inherited
' SQL Server helper. Callers fill the properties first. Insert and Update send every field as a
' parameter, while Delete uses only DataCenter_index. GetAllAsDataTable reads the rows whose
' status_id is not -1 into _dataTable. Each method puts its SQL and parameters on the shared base
' command, connects, executes, and disconnects in Finally even when the command throws. Insert,
' Update and Delete set _dataTable to Nothing when they finish, so DataTable returns Nothing after
' them until GetAllAsDataTable runs again.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class ms_DataCenter
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Member"
    Dim objStatus As enuOperation_Type
    ''' <summary>
    ''' Starts as an empty table, is filled by GetAllAsDataTable, and is set to Nothing by Insert,
    ''' Update and Delete.
    ''' </summary>
    Dim _dataTable As New DataTable

    Private _scalarOutput As String
    

#Region "Field Define"     
    ''' <summary>
    ''' Row key that the WHERE of both Update and Delete matches on; Insert sends it as VarChar 13,
    ''' and no method here generates it, so the caller must supply it.
    ''' </summary>
    Dim _DataCenter_index As String
    Dim _Table_Name As String
    ''' <summary>
    ''' Int16 matches the SmallInt column, giving a range of -32768 to 32767.
    ''' </summary>
    Dim _Seq As Int16
    Dim _str1 As String
    Dim _str2 As String
    Dim _str3 As String
    Dim _str4 As String
    Dim _str5 As String 
    Dim _add_by As String
    Dim _add_date As Date
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As Date
    Dim _update_branch As Integer

    ''' <summary>
    ''' Written by Insert and Update exactly as set; -1 marks a row as deleted, which
    ''' GetAllAsDataTable leaves out, and a new object starts at 0.
    ''' </summary>
    Dim _status_id As Integer
    Dim _branch_id As Integer
#End Region

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Members take the values 0 to 4 in declaration order; the constructor stores the chosen one.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Properties" 
    ''' <summary>
    ''' Returns the same table object the class holds, so changes the caller makes show in later
    ''' reads until another method replaces or clears it.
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

#Region "Field Define"
    Public Property DataCenter_index() As String
        Get
            Return _DataCenter_index
        End Get
        Set(ByVal Value As String)
            _DataCenter_index = Value
        End Set
    End Property
    Public Property Table_Name() As String
        Get
            Return _Table_Name
        End Get
        Set(ByVal Value As String)
            _Table_Name = Value
        End Set
    End Property
    Public Property Seq() As Int16
        Get
            Return _Seq
        End Get
        Set(ByVal Value As Int16)
            _Seq = Value
        End Set
    End Property
    Public Property str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property
    Public Property str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property
    Public Property str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property
    Public Property str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property
    Public Property str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property
    
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property
    Public Property branch_id() As Integer
        Get
            Return _branch_id
        End Get
        Set(ByVal Value As Integer)
            _branch_id = Value
        End Set
    End Property
#End Region

#End Region

#Region "Method"
    ''' <summary>
    ''' Reads every column of the non-deleted rows with no other filter or ordering, so the row
    ''' order is whatever the server returns.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim mySQL_Select As String = " "

        Try

            
            mySQL_Select = " SELECT     *  " &
                "FROM ms_DataCenter  " & _
                "WHERE    status_id <> -1 " 
            SetSQLString = mySQL_Select

            ' Connects only after SetSQLString so the adapter runs this text; disconnectDB in
            ' Finally runs on both success and failure.
            connectDB()
            EXEC_DataAdapter()

            ' Replaces any earlier table, including the Nothing left by Insert, Update or Delete.
            _dataTable = GetDataTable


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Adds one row built from all sixteen fields; nothing here fills the key, the user, the branch
    ''' or the dates, so the caller must set each of them first.
    ''' </summary>
    Public Sub Insert()
        Dim mySQL_Select As String = " "
        Try

            mySQL_Select = " INSERT INTO ms_DataCenter(" & _
                "DataCenter_index," & _
                "Table_Name," & _
                "Seq," & _
                "str1," & _
                "str2," & _
                "str3," & _
                "str4," & _
                "str5," & _
                "add_by," & _
                "add_date," & _
                "add_branch," & _
                "update_by," & _
                "update_date," & _
                "update_branch," & _
                "status_id," & _
                "branch_id" & _
                ")       " &
                "VALUES(" & _
                "@DataCenter_index," & _
                "@Table_Name," & _
                "@Seq," & _
                "@str1," & _
                "@str2," & _
                "@str3," & _
                "@str4," & _
                "@str5," & _
                "@add_by," & _
                "@add_date," & _
                "@add_branch," & _
                "@update_by," & _
                "@update_date," & _
                "@update_branch," & _
                "@status_id," & _
                "@branch_id" & _
                ")"


            With SQLServerCommand.Parameters
                ' The command is shared by the object's methods, so clearing first drops the
                ' parameters of any earlier call.
                .Clear()


                .Add(New SqlParameter("@DataCenter_index", SqlDbType.VarChar, 13)).Value = _DataCenter_index
                ' String fields that are Nothing are sent as empty strings, so these columns
                ' receive "" rather than NULL; DataCenter_index gets no such substitution.
                .Add(New SqlParameter("@Table_Name", SqlDbType.NVarChar, 100)).Value = If(_Table_Name, "")
                .Add(New SqlParameter("@Seq", SqlDbType.SmallInt, 5)).Value = _Seq
                .Add(New SqlParameter("@str1", SqlDbType.NVarChar, 100)).Value = If(_str1, "")
                .Add(New SqlParameter("@str2", SqlDbType.NVarChar, 100)).Value = If(_str2, "")
                .Add(New SqlParameter("@str3", SqlDbType.NVarChar, 100)).Value = If(_str3, "")
                .Add(New SqlParameter("@str4", SqlDbType.NVarChar, 100)).Value = If(_str4, "")
                .Add(New SqlParameter("@str5", SqlDbType.NVarChar, 100)).Value = If(_str5, "")
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = If(_add_by, "")
                ' The date fields must hold values that fit SmallDateTime, which also rounds to
                ' the minute; a Date that was never set holds Date.MinValue, which is below that
                ' type's range.
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = If(_update_by, "")
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
                .Add(New SqlParameter("@branch_id", SqlDbType.Int, 10)).Value = _branch_id

            End With
            SetSQLString = mySQL_Select
            SetCommandType = enuCommandType.Text_
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            ' The table is dropped after every insert, whether it succeeded or threw.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites every column of the row whose DataCenter_index matches, including add_by,
    ''' add_date and add_branch, so the caller must load the current values first or they are
    ''' replaced by whatever the fields hold.
    ''' </summary>
    Public Sub Update()
        Dim mySQL_Select As String = " "
        Try

            ' The WHERE has no status_id condition, so a soft-deleted row can still be updated; if
            ' status_id is set to anything other than -1, GetAllAsDataTable shows the row again.
            mySQL_Select = " UPDATE ms_DataCenter SET " & _
                "DataCenter_index=@DataCenter_index, " & _
                "    Table_Name=@Table_Name, " & _
                "    Seq=@Seq, " & _
                "    str1=@str1, " & _
                "    str2=@str2, " & _
                "    str3=@str3, " & _
                "    str4=@str4, " & _
                "    str5=@str5, " & _
                "    add_by=@add_by, " & _
                "    add_date=@add_date, " & _
                "    add_branch=@add_branch, " & _
                "    update_by=@update_by, " & _
                "    update_date=@update_date, " & _
                "    update_branch=@update_branch, " & _
                "    status_id=@status_id, " & _
                "    branch_id=@branch_id       " & _
                "     WHERE          DataCenter_index = @DataCenter_index"
            With SQLServerCommand.Parameters
                .Clear()
                ' Sends the same parameter set as Insert, with the same empty-string substitution
                ' for string fields that are Nothing.
                .Add(New SqlParameter("@DataCenter_index", SqlDbType.VarChar, 13)).Value = _DataCenter_index
                .Add(New SqlParameter("@Table_Name", SqlDbType.NVarChar, 100)).Value = If(_Table_Name, "")
                .Add(New SqlParameter("@Seq", SqlDbType.SmallInt, 5)).Value = _Seq
                .Add(New SqlParameter("@str1", SqlDbType.NVarChar, 100)).Value = If(_str1, "")
                .Add(New SqlParameter("@str2", SqlDbType.NVarChar, 100)).Value = If(_str2, "")
                .Add(New SqlParameter("@str3", SqlDbType.NVarChar, 100)).Value = If(_str3, "")
                .Add(New SqlParameter("@str4", SqlDbType.NVarChar, 100)).Value = If(_str4, "")
                .Add(New SqlParameter("@str5", SqlDbType.NVarChar, 100)).Value = If(_str5, "")
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = If(_add_by, "")
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = If(_update_by, "")
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
                .Add(New SqlParameter("@branch_id", SqlDbType.Int, 10)).Value = _branch_id

            End With

            SetSQLString = mySQL_Select
            SetCommandType = enuCommandType.Text_
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Soft delete: sets Status_Id to -1 on the row with this DataCenter_index and leaves the row
    ''' and its other columns in place, so GetAllAsDataTable skips it afterwards.
    ''' </summary>
    Public Sub Delete()
        Dim mySQL_Select As String = ""


        Try
            mySQL_Select = " UPDATE ms_DataCenter SET Status_Id=-1 " & _
                "WHERE DataCenter_index=@DataCenter_index"

            With SQLServerCommand.Parameters
                .Clear()
                ' A Nothing index is sent as an empty string, which matches only rows whose key is
                ' empty.
                .Add(New SqlParameter("@DataCenter_index", SqlDbType.VarChar)).Value = If(_DataCenter_index, "")
            End With

            SetSQLString = mySQL_Select
            SetCommandType = enuCommandType.Text_
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' As with Insert and Update, DataTable reads Nothing after this until
            ' GetAllAsDataTable is called again.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

 
#End Region

End Class
