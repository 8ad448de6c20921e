' Provides data access for the ms_Holiday table, following the same pattern as the other master
' classes: build SQL, connect, execute through the inherited helper, and disconnect in Finally. A
' holiday has an index, an ID, a date held as text, a description, a remark, five spare text and
' five spare numeric columns, and audit columns. SaveData chooses between Insert and UpdateMaster
' from the operation type given at construction. Update is a separate full-row rewrite that takes
' every column from the object's properties. Delete sets status_id to -1; the filtered searches
' then skip the row, but GetAllAsDataTable still returns it.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.VB6_Function
Public Class ms_Holiday
    Inherits WMS_STD_Formula.DBType_SQLServer
#Region "Data Dict"
#Region "Field data"
    Private _dataTable As New DataTable
    ''' <summary>
    ''' The fields start as "" or 0, so Insert writes empty strings and zeros for any spare columns
    ''' the caller never set.
    ''' </summary>
    Private _scalarOutput As String = ""
    Private _Holiday_index As String = ""
    ''' <summary>
    ''' The date is kept as text. Insert and UpdateMaster embed it as a quoted SQL literal that SQL
    ''' Server converts, while Update sends it as a SmallDateTime parameter, so the text must be
    ''' convertible in both paths.
    ''' </summary>
    Private _Holiday_date As String = ""
    Private _Holiday_ID As String = ""
    Private _Description As String = ""
    Private _Remark As String = ""
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    Private _float1 As Double = 0
    Private _float2 As Double = 0
    Private _float3 As Double = 0
    Private _float4 As Double = 0
    Private _float5 As Double = 0
    Private _add_by As String = ""
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As Date
    Private _update_branch As Integer
#End Region
#Region "Property"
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
    Public Property Holiday_index() As String
        Get
            Return _Holiday_index
        End Get
        Set(ByVal Value As String)
            _Holiday_index = Value
        End Set
    End Property
    Public Property Holiday_date() As String
        Get
            Return _Holiday_date
        End Get
        Set(ByVal Value As String)
            _Holiday_date = Value
        End Set
    End Property
    Public Property Holiday_ID() As String
        Get
            Return _Holiday_ID
        End Get
        Set(ByVal Value As String)
            _Holiday_ID = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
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
    Public Property float1() As Double
        Get
            Return _float1
        End Get
        Set(ByVal Value As Double)
            _float1 = Value
        End Set
    End Property
    Public Property float2() As Double
        Get
            Return _float2
        End Get
        Set(ByVal Value As Double)
            _float2 = Value
        End Set
    End Property
    Public Property float3() As Double
        Get
            Return _float3
        End Get
        Set(ByVal Value As Double)
            _float3 = Value
        End Set
    End Property
    Public Property float4() As Double
        Get
            Return _float4
        End Get
        Set(ByVal Value As Double)
            _float4 = Value
        End Set
    End Property
    Public Property float5() As Double
        Get
            Return _float5
        End Get
        Set(ByVal Value As Double)
            _float5 = Value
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
#End Region
#Region "Enum"
    ''' <summary>
    ''' Add and Insert equal ADDNEW (0), and Edit equals UPDATE (1), so SaveData treats these
    ''' aliases the same as the originals. SaveData does not handle CheckDup or Chk_Unit (100 and
    ''' 101) or the remaining values, so with those it writes nothing.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        Add = ADDNEW
        CheckDup = 100
        Chk_Unit = 101
        Edit = UPDATE
        Insert = ADDNEW
    End Enum
    ''' <summary>
    ''' Set by the parameterized constructor and read only by SaveData.
    ''' </summary>
    Dim objStatus As ms_Holiday.enuOperation_Type
#End Region
#End Region
#Region " Constructor "
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' objStatus keeps its default of 0, which is ADDNEW, so SaveData on an instance built this way
    ''' always inserts.
    ''' </summary>
    Public Sub New()
        'Blank Constructor
    End Sub
#End Region
#Region " Query Method "
    ''' <summary>
    ''' Loads every row, including those deleted with status_id -1, with no ordering.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQLStringComman As String = " "
        Try
            strSQLStringComman = " SELECT     *  FROM ms_Holiday "
            SetSQLString = strSQLStringComman
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Appends pFilterValue after "status_id &lt;&gt; -1", so a filter has to start with a
    ''' connector, for example " AND Holiday_ID = 'H1'"; an empty string lists all non-deleted
    ''' holidays. The result is sorted by Holiday_date.
    ''' </summary>
    Public Sub SearchData(ByVal pFilterValue As String)
        Dim strCriteria01 As String = ""
        Dim strCriteria02 As String = ""
        Try
            strCriteria01 = strCriteria01 & "  SELECT     *"
            strCriteria01 = strCriteria01 & "  FROM       ms_Holiday where status_id <> -1  "
            strCriteria02 = pFilterValue
            SetSQLString = strCriteria01 + strCriteria02 + " ORDER BY Holiday_date"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the non-deleted holiday with the given index, doubling any single quotes in the value;
    ''' strCriteria02 stays empty.
    ''' </summary>
    Public Sub Search_Holiday(ByVal pstrHoliday_Index As String)
        Dim strCriteria01 As String = ""
        Dim strCriteria02 As String = ""
        Try
            strCriteria01 = strCriteria01 & "  SELECT     *"
            strCriteria01 = strCriteria01 & "  FROM       ms_Holiday where status_id <> -1  "
            strCriteria01 = strCriteria01 & "  AND Holiday_index= '" & Replace(pstrHoliday_Index, "'", "''") & "'"
            SetSQLString = strCriteria01 + strCriteria02
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when a non-deleted holiday already uses this ID. The ID is sent as a
    ''' VarChar(10) parameter, and the text count is read the same way as in the other master
    ''' classes: "0" or blank gives False.
    ''' </summary>
    Public Function isChckID(ByVal pstrHoliday_Id As String) As Boolean
        Dim strCriteria01 As String = " select count(*) from ms_Holiday where Holiday_Id = @Holiday_Id  and status_id <> -1"
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Holiday_Id", SqlDbType.VarChar, 10).Value = pstrHoliday_Id
            SetSQLString = strCriteria01
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then Return False ' not fund data
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region
#Region " Command Method "
    ''' <summary>
    ''' Adds a new row from the current properties. add_date is server time, and add_by and
    ''' add_branch come from WV_UserName and WV_Branch_ID. status_id is not supplied, so the table
    ''' definition decides it. Holiday_index must already be set; SaveData does this before calling
    ''' Insert.
    ''' </summary>
    Public Sub Insert()
        Dim strSQLStringComman As String = " "
        Try
            strSQLStringComman = " INSERT INTO ms_Holiday(Holiday_index,Holiday_date,Holiday_ID,Description,str1,str2,str3,str4,str5,float1,float2,float3,float4,float5,add_by,add_date,add_branch,remark)       VALUES(@Holiday_index,'" & Replace(_Holiday_date, "'", "''") & "',@Holiday_ID,@Description,@str1,@str2,@str3,@str4,@str5,@float1,@float2,@float3,@float4,@float5,@add_by,getdate(),@add_branch,@remark)"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Holiday_index", SqlDbType.VarChar, 13).Value = _Holiday_index
                .Add("@Holiday_ID", SqlDbType.VarChar, 10).Value = _Holiday_ID
                .Add("@Description", SqlDbType.VarChar, 100).Value = _Description
                .Add("@str1", SqlDbType.VarChar, 100).Value = _str1
                .Add("@str2", SqlDbType.VarChar, 100).Value = _str2
                .Add("@str3", SqlDbType.VarChar, 100).Value = _str3
                .Add("@str4", SqlDbType.VarChar, 100).Value = _str4
                .Add("@str5", SqlDbType.VarChar, 100).Value = _str5
                .Add("@float1", SqlDbType.Float).Value = _float1
                .Add("@float2", SqlDbType.Float).Value = _float2
                .Add("@float3", SqlDbType.Float).Value = _float3
                .Add("@float4", SqlDbType.Float).Value = _float4
                .Add("@float5", SqlDbType.Float).Value = _float5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                ' Me.Remark returns _Remark, so this reads the same field as the other parameters.
                .Add("@remark", SqlDbType.VarChar, 100).Value = Me.Remark
            End With


            SetSQLString = strSQLStringComman
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            ' Leaving the Try with Exit Sub still runs the Finally block, so the connection is
            ' closed.
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row with the given index, including the add_* audit columns
    ''' and update_date, taking all of them from this object rather than from the session or the
    ''' server clock. Every property must be filled first. In particular, add_date and update_date
    ''' must fall within the SmallDateTime range of 1900 to 2079, and a Date left at its default of
    ''' year 1 does not.
    ''' </summary>
    Public Sub Update()
        Dim strSQLStringComman As String = " "
        Try
            strSQLStringComman = " UPDATE ms_Holiday SET "
            strSQLStringComman = strSQLStringComman & "Holiday_index=@Holiday_index, "
            strSQLStringComman = strSQLStringComman & "    Holiday_date=@Holiday_date, "
            strSQLStringComman = strSQLStringComman & "    Holiday_ID=@Holiday_ID, "
            strSQLStringComman = strSQLStringComman & "    Description=@Description, "
            strSQLStringComman = strSQLStringComman & "    str1=@str1, "
            strSQLStringComman = strSQLStringComman & "    str2=@str2, "
            strSQLStringComman = strSQLStringComman & "    str3=@str3, "
            strSQLStringComman = strSQLStringComman & "    str4=@str4, "
            strSQLStringComman = strSQLStringComman & "    str5=@str5, "
            strSQLStringComman = strSQLStringComman & "    float1=@float1, "
            strSQLStringComman = strSQLStringComman & "    float2=@float2, "
            strSQLStringComman = strSQLStringComman & "    float3=@float3, "
            strSQLStringComman = strSQLStringComman & "    float4=@float4, "
            strSQLStringComman = strSQLStringComman & "    float5=@float5, "
            strSQLStringComman = strSQLStringComman & "    add_by=@add_by, "
            strSQLStringComman = strSQLStringComman & "    add_date=@add_date, "
            strSQLStringComman = strSQLStringComman & "    add_branch=@add_branch, "
            strSQLStringComman = strSQLStringComman & "    update_by=@update_by, "
            strSQLStringComman = strSQLStringComman & "    update_date=@update_date, "
            strSQLStringComman = strSQLStringComman & "    update_branch=@update_branch "
            strSQLStringComman = strSQLStringComman & "        WHERE  "
            strSQLStringComman = strSQLStringComman & "     Holiday_index = @Holiday_index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Holiday_index", SqlDbType.VarChar, 13).Value = Me._Holiday_index
                .Add("@Holiday_date", SqlDbType.SmallDateTime).Value = _Holiday_date
                .Add("@Holiday_ID", SqlDbType.VarChar, 10).Value = _Holiday_ID
                .Add("@Description", SqlDbType.VarChar, 100).Value = _Description
                .Add("@str1", SqlDbType.VarChar, 100).Value = _str1
                .Add("@str2", SqlDbType.VarChar, 100).Value = _str2
                .Add("@str3", SqlDbType.VarChar, 100).Value = _str3
                .Add("@str4", SqlDbType.VarChar, 100).Value = _str4
                .Add("@str5", SqlDbType.VarChar, 100).Value = _str5
                .Add("@float1", SqlDbType.Float).Value = _float1
                .Add("@float2", SqlDbType.Float).Value = _float2
                .Add("@float3", SqlDbType.Float).Value = _float3
                .Add("@float4", SqlDbType.Float).Value = _float4
                .Add("@float5", SqlDbType.Float).Value = _float5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime).Value = _add_date
                .Add("@add_branch", SqlDbType.Int).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime).Value = _update_date
                .Add("@update_branch", SqlDbType.Int).Value = _update_branch
            End With

            SetSQLString = strSQLStringComman
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            ' The Finally block clears _dataTable, so the DataTable property returns Nothing after
            ' Update, UpdateMaster or Delete until a query method runs again.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites only the date, ID, description and remark, and stamps update_by and update_branch
    ''' from the session and update_date from getdate(). The add_* columns and the spare str and
    ''' float columns are left untouched, which is why SaveData uses this method rather than Update.
    ''' </summary>
    Public Sub UpdateMaster()
        Dim strSQLStringComman As String = " "
        Try
            strSQLStringComman = " UPDATE ms_Holiday SET "
            strSQLStringComman = strSQLStringComman & "Holiday_index=@Holiday_index, "
            strSQLStringComman = strSQLStringComman & "    Holiday_date='" & Replace(Me._Holiday_date, "'", "''") & "', "
            strSQLStringComman = strSQLStringComman & "    Holiday_ID=@Holiday_ID, "
            strSQLStringComman = strSQLStringComman & "    Description=@Description, "
            strSQLStringComman = strSQLStringComman & "    remark=@remark, "
            strSQLStringComman = strSQLStringComman & "    update_by=@update_by, "
            strSQLStringComman = strSQLStringComman & "    update_date=getdate(), "
            strSQLStringComman = strSQLStringComman & "    update_branch=@update_branch "
            strSQLStringComman = strSQLStringComman & "        WHERE  "
            strSQLStringComman = strSQLStringComman & "     Holiday_index = @Holiday_index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Holiday_index", SqlDbType.VarChar, 13).Value = Me._Holiday_index
                .Add("@Holiday_ID", SqlDbType.VarChar, 10).Value = _Holiday_ID
                .Add("@Description", SqlDbType.VarChar, 100).Value = _Description
                .Add("@remark", SqlDbType.VarChar, 100).Value = _Remark
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With

            SetSQLString = strSQLStringComman
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the holiday with the current Holiday_index as deleted by setting status_id to -1.
    ''' Unlike UpdateMaster, it does not touch the update audit columns.
    ''' </summary>
    Public Sub Delete()
        Dim strSQLStringComman As String = ""
        Try
            strSQLStringComman = " UPDATE ms_Holiday SET Status_Id=-1 WHERE Holiday_index='" & Replace(Me._Holiday_index, "'", "''") & "'"
            SetSQLString = strSQLStringComman
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the arguments into the properties, then for ADDNEW draws a fresh index from
    ''' Sy_AutoNumber, ignoring pstrIndex, and calls Insert; for UPDATE it uses pstrIndex and calls
    ''' UpdateMaster. No duplicate-ID check happens here, so a caller that needs one must call
    ''' isChckID first. With any other operation type the properties change but nothing is written.
    ''' </summary>
    Public Sub SaveData(ByVal pstrIndex As String, ByVal pstrID As String, ByVal pstrdate As String, ByVal pstrDes As String, ByVal pstrremark As String)
        Try
            Holiday_ID = pstrID
            Holiday_date = pstrdate
            Description = pstrDes
            Remark = pstrremark


            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Dim ObjAutoNumber As New WMS_STD_Formula.Sy_AutoNumber()
                    Holiday_index = ObjAutoNumber.getSys_Value("Holiday_Index")
                    ObjAutoNumber = Nothing
                    Me.Insert()
                Case enuOperation_Type.UPDATE
                    Holiday_index = pstrIndex
                    Me.UpdateMaster()

            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


#End Region
End Class
