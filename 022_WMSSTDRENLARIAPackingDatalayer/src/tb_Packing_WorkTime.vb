' Maps rows of tb_Packing_WorkTime to and from one object. The column properties hold a single
' row's values. The two read methods load matching rows into the shared DataTable. Insert, Update
' and Delete send parameterised statements built from the private fields behind those properties.
' Each method uses the inherited SQL Server helper in the same order: build the text, pass it to
' SetSQLString, open with connectDB, execute, and close in a Finally block, so a failed statement
' still disconnects. Delete marks a row with Status_Id -1, and GetAllAsDataTable asks only for
' status_id 0, so that read leaves such rows out.
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula.DBType_SQLServer.enuCommandType
Imports WMS_STD_Formula.DBType_SQLServer.EXEC


''' <summary>
''' One instance describes one work-time row. Set the properties before calling Insert or Update,
''' because both read the private fields when they run and take no arguments. Delete reads only the
''' index field.
''' </summary>
Public Class tb_Packing_WorkTime
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "**************************** Attributes"

    ''' <summary>
    ''' Replaced by GetAllAsDataTable and getPacking_WorkTime after their adapter call succeeds.
    ''' Insert, Update and Delete set it to Nothing in their Finally blocks, whether or not they
    ''' succeed, so after any write it stays Nothing until the next successful read.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

#End Region

#Region " Constructors "


#End Region

#Region "**************************** Properties"

    ''' <summary>
    ''' Returns the field's reference rather than a copy, so callers see whatever the last method
    ''' left in it, including Nothing after a write.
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
#End Region

#Region "**************************** Collumn of tb_Packing_WorkTime"


    ''' <summary>
    ''' Each column property below feeds the parameter of the same name in Insert and Update. The
    ''' setters store values without checks, so length and range problems surface only when the
    ''' statement runs.
    ''' </summary>
    Private _Packing_WorkTime_Index As String
    Public Property Packing_WorkTime_Index() As String
        Get
            Return _Packing_WorkTime_Index
        End Get
        Set(ByVal Value As String)
            _Packing_WorkTime_Index = Value
        End Set
    End Property

    Private _Packing_WorkTime_No As String
    Public Property Packing_WorkTime_No() As String
        Get
            Return _Packing_WorkTime_No
        End Get
        Set(ByVal Value As String)
            _Packing_WorkTime_No = Value
        End Set
    End Property

    Private _Packing_Index As String
    Public Property Packing_Index() As String
        Get
            Return _Packing_Index
        End Get
        Set(ByVal Value As String)
            _Packing_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as an Int parameter in Insert and Update. An unset value goes out as 0, because Integer
    ''' cannot be Nothing.
    ''' </summary>
    Private _Work_Round As Integer
    Public Property Work_Round() As Integer
        Get
            Return _Work_Round
        End Get
        Set(ByVal Value As Integer)
            _Work_Round = Value
        End Set
    End Property

    ''' <summary>
    ''' Double values are sent as SqlDbType.Float, and House_perEmployee and ServiceRate go out the
    ''' same way. Unset values are written as 0.
    ''' </summary>
    Private _Work_house As Double
    Public Property Work_house() As Double
        Get
            Return _Work_house
        End Get
        Set(ByVal Value As Double)
            _Work_house = Value
        End Set
    End Property

    Private _Employee_num As Integer
    Public Property Employee_num() As Integer
        Get
            Return _Employee_num
        End Get
        Set(ByVal Value As Integer)
            _Employee_num = Value
        End Set
    End Property

    Private _House_perEmployee As Double
    Public Property House_perEmployee() As Double
        Get
            Return _House_perEmployee
        End Get
        Set(ByVal Value As Double)
            _House_perEmployee = Value
        End Set
    End Property

    Private _ServiceRate As Double
    Public Property ServiceRate() As Double
        Get
            Return _ServiceRate
        End Get
        Set(ByVal Value As Double)
            _ServiceRate = Value
        End Set
    End Property

    ''' <summary>
    ''' These time properties, along with add_date, update_date and cancel_date, start at
    ''' Date.MinValue if never set. They are sent as SmallDateTime, which covers only 1900-01-01 to
    ''' 2079-06-06, so each one must hold a date in that range before Insert or Update.
    ''' </summary>
    Private _Start_Load_Time As Date
    Public Property Start_Load_Time() As Date
        Get
            Return _Start_Load_Time
        End Get
        Set(ByVal Value As Date)
            _Start_Load_Time = Value
        End Set
    End Property

    Private _End_Load_Time As Date
    Public Property End_Load_Time() As Date
        Get
            Return _End_Load_Time
        End Get
        Set(ByVal Value As Date)
            _End_Load_Time = Value
        End Set
    End Property

    Private _Leave_Time As Date
    Public Property Leave_Time() As Date
        Get
            Return _Leave_Time
        End Get
        Set(ByVal Value As Date)
            _Leave_Time = Value
        End Set
    End Property

    Private _Destination_In As Date
    Public Property Destination_In() As Date
        Get
            Return _Destination_In
        End Get
        Set(ByVal Value As Date)
            _Destination_In = Value
        End Set
    End Property

    Private _Destination_Out As Date
    Public Property Destination_Out() As Date
        Get
            Return _Destination_Out
        End Get
        Set(ByVal Value As Date)
            _Destination_Out = Value
        End Set
    End Property

    Private _Return_Time As Date
    Public Property Return_Time() As Date
        Get
            Return _Return_Time
        End Get
        Set(ByVal Value As Date)
            _Return_Time = Value
        End Set
    End Property

    ''' <summary>
    ''' Str1 to Str8 go out as NVarChar(100) and Str9 and Str10 as NVarChar(2000). A property left
    ''' at Nothing gives its parameter a null Value, which SqlClient treats as not supplied rather
    ''' than as SQL NULL, so assign at least an empty string.
    ''' </summary>
    Private _Str1 As String
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Private _Str2 As String
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Private _Str3 As String
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    Private _Str4 As String
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property

    Private _Str5 As String
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property

    Private _Str6 As String
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property

    Private _Str7 As String
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property

    Private _Str8 As String
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property

    Private _Str9 As String
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property

    Private _Str10 As String
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
    End Property

    ''' <summary>
    ''' Ref_No1 to Ref_No5 are sent as VarChar(50). That is non-Unicode, unlike the NVarChar Str
    ''' properties.
    ''' </summary>
    Private _Ref_No1 As String
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal Value As String)
            _Ref_No1 = Value
        End Set
    End Property

    Private _Ref_No2 As String
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal Value As String)
            _Ref_No2 = Value
        End Set
    End Property

    Private _Ref_No3 As String
    Public Property Ref_No3() As String
        Get
            Return _Ref_No3
        End Get
        Set(ByVal Value As String)
            _Ref_No3 = Value
        End Set
    End Property

    Private _Ref_No4 As String
    Public Property Ref_No4() As String
        Get
            Return _Ref_No4
        End Get
        Set(ByVal Value As String)
            _Ref_No4 = Value
        End Set
    End Property

    Private _Ref_No5 As String
    Public Property Ref_No5() As String
        Get
            Return _Ref_No5
        End Get
        Set(ByVal Value As String)
            _Ref_No5 = Value
        End Set
    End Property

    ''' <summary>
    ''' The add_, update_ and cancel_ audit values are all written by both Insert and Update. The by
    ''' fields go as VarChar(50), the dates as SmallDateTime and the branches as Int.
    ''' </summary>
    Private _add_by As String
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Private _add_date As Date
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Private _update_date As Date
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Private _update_branch As Integer
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Private _cancel_by As String
    Public Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal Value As String)
            _cancel_by = Value
        End Set
    End Property

    Private _cancel_date As Date
    Public Property cancel_date() As Date
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As Date)
            _cancel_date = Value
        End Set
    End Property

    Private _cancel_branch As Integer
    Public Property cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Integer)
            _cancel_branch = Value
        End Set
    End Property


#End Region

#Region "getPacking_WorkTime"

    ''' <summary>
    ''' Loads every row with status_id 0, so rows that Delete has set to -1 are left out. The query
    ''' takes no input, so its text is fixed.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim _sqlStr As String = " "
        Try

            _sqlStr = _
                " SELECT " & _
                "    * " & _
                " FROM tb_Packing_WorkTime " & _
                " WHERE" & _
                "    status_id = 0 "

            Me.SetSQLString = _sqlStr

            Me.connectDB()

            Me.EXEC_DataAdapter()

            ' Reached only when EXEC_DataAdapter succeeds. If an earlier step throws, _dataTable
            ' keeps what the previous call left there.
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the connection opened by connectDB is released
            ' either way.
            Me.disconnectDB()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Loads every row for one Packing_Index, with no status filter, so rows marked -1 by Delete
    ''' are included. The result replaces the DataTable from any earlier read.
    ''' </summary>
    Public Sub getPacking_WorkTime(ByVal Packing_Index As String)
        Dim _sqlStr As New System.Text.StringBuilder

        Try
            _sqlStr.Append(" select *")
            _sqlStr.Append(" from tb_Packing_WorkTime")
            ' The argument is inlined as a literal rather than passed as a parameter. Replace
            ' doubles each single quote, so PK'01 becomes 'PK''01' and the literal stays closed. A
            ' Nothing argument concatenates to an empty literal, giving Packing_Index =''.
            _sqlStr.Append(" where Packing_Index ='" & Replace(Packing_Index, "'", "''") & "'")

            Me.SetSQLString = _sqlStr.ToString

            Me.connectDB()

            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub


#Region "Data Manipulation "

    ''' <summary>
    ''' Adds one row from all thirty-eight column fields. Packing_WorkTime_Index is written exactly
    ''' as set, since nothing here generates a key.
    ''' </summary>
    Public Sub Insert()
        Dim _sqlStr As String = " "
        Try

            _sqlStr = _
                " INSERT INTO tb_Packing_WorkTime(Packing_WorkTime_Index,Packing_WorkTime_No,Packing_Index,Work_Round,Work_house,Employee_num,House_perEmployee,ServiceRate,Start_Load_Time,End_Load_Time,Leave_Time,Destination_In,Destination_Out,Return_Time,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch,update_by,update_date,update_branch,cancel_by,cancel_date,cancel_branch) " & _
                "      VALUES(@Packing_WorkTime_Index,@Packing_WorkTime_No,@Packing_Index,@Work_Round,@Work_house,@Employee_num,@House_perEmployee,@ServiceRate,@Start_Load_Time,@End_Load_Time,@Leave_Time,@Destination_In,@Destination_Out,@Return_Time,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@cancel_by,@cancel_date,@cancel_branch)"

            With Me.SQLServerCommand.Parameters
                ' Clears parameters left on the command by an earlier Insert, Update or Delete on
                ' this object, so only this statement's names are sent.
                .Clear()

                ' The sizes given cap what the parameter sends. That is 13 characters for the two
                ' index keys, 50 for the number, the Ref_No and by fields, 100 for Str1 to Str8
                ' and 2000 for Str9 and Str10.
                .Add("@Packing_WorkTime_Index", SqlDbType.VarChar, 13).Value = _Packing_WorkTime_Index
                .Add("@Packing_WorkTime_No", SqlDbType.VarChar, 50).Value = _Packing_WorkTime_No
                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _Packing_Index
                ' For Int, Float and SmallDateTime the size argument has no effect, because those
                ' SQL types have a fixed length.
                .Add("@Work_Round", SqlDbType.Int, 10).Value = _Work_Round
                .Add("@Work_house", SqlDbType.Float, 15).Value = _Work_house
                .Add("@Employee_num", SqlDbType.Int, 10).Value = _Employee_num
                .Add("@House_perEmployee", SqlDbType.Float, 15).Value = _House_perEmployee
                .Add("@ServiceRate", SqlDbType.Float, 15).Value = _ServiceRate
                ' SmallDateTime keeps minutes only and rounds seconds: 10:15:29 is stored as 10:15
                ' and 10:15:30 as 10:16, so times read back can differ from the Date set here.
                .Add("@Start_Load_Time", SqlDbType.SmallDateTime, 16).Value = _Start_Load_Time
                .Add("@End_Load_Time", SqlDbType.SmallDateTime, 16).Value = _End_Load_Time
                .Add("@Leave_Time", SqlDbType.SmallDateTime, 16).Value = _Leave_Time
                .Add("@Destination_In", SqlDbType.SmallDateTime, 16).Value = _Destination_In
                .Add("@Destination_Out", SqlDbType.SmallDateTime, 16).Value = _Destination_Out
                .Add("@Return_Time", SqlDbType.SmallDateTime, 16).Value = _Return_Time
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
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _Ref_No2
                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _Ref_No3
                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _Ref_No4
                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _Ref_No5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@cancel_by", SqlDbType.VarChar, 50).Value = _cancel_by
                .Add("@cancel_date", SqlDbType.SmallDateTime, 16).Value = _cancel_date
                .Add("@cancel_branch", SqlDbType.Int, 10).Value = _cancel_branch

            End With

            Me.SetSQLString = _sqlStr

            ' The command type and execution mode are set on every write, so Insert does not
            ' depend on what another method configured earlier.
            Me.SetCommandType = enuCommandType.Statement

            Me.SetEXEC_TYPE = EXEC.Command

            Me.connectDB()

            ' The connection is opened only after the SQL text and every parameter are in place,
            ' and it is closed again in Finally.
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Cleared whether the insert succeeds or throws, so rows from an earlier read are no
            ' longer reachable through DataTable.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites every column of the row whose Packing_WorkTime_Index matches, including the add_
    ''' and cancel_ audit fields. The object must therefore carry the full current row, or those
    ''' columns are overwritten with the object's unset values, such as 0, Date.MinValue or
    ''' unsupplied strings.
    ''' </summary>
    Public Sub Update()
        Dim _sqlStr As String = " "
        Try

            ' Packing_WorkTime_Index appears in both SET and WHERE through the same parameter, so
            ' the key is written back unchanged and cannot be renamed here. A key that matches no
            ' row leaves the table unchanged.
            _sqlStr = _
                " UPDATE tb_Packing_WorkTime" & _
                " SET" & _
                " Packing_WorkTime_Index=@Packing_WorkTime_Index," & _
                "     Packing_WorkTime_No=@Packing_WorkTime_No," & _
                "     Packing_Index=@Packing_Index," & _
                "     Work_Round=@Work_Round," & _
                "     Work_house=@Work_house," & _
                "     Employee_num=@Employee_num," & _
                "     House_perEmployee=@House_perEmployee," & _
                "     ServiceRate=@ServiceRate," & _
                "     Start_Load_Time=@Start_Load_Time," & _
                "     End_Load_Time=@End_Load_Time," & _
                "     Leave_Time=@Leave_Time," & _
                "     Destination_In=@Destination_In," & _
                "     Destination_Out=@Destination_Out," & _
                "     Return_Time=@Return_Time," & _
                "     Str1=@Str1," & _
                "     Str2=@Str2," & _
                "     Str3=@Str3," & _
                "     Str4=@Str4," & _
                "     Str5=@Str5," & _
                "     Str6=@Str6," & _
                "     Str7=@Str7," & _
                "     Str8=@Str8," & _
                "     Str9=@Str9," & _
                "     Str10=@Str10," & _
                "     Ref_No1=@Ref_No1," & _
                "     Ref_No2=@Ref_No2," & _
                "     Ref_No3=@Ref_No3," & _
                "     Ref_No4=@Ref_No4," & _
                "     Ref_No5=@Ref_No5," & _
                "     add_by=@add_by," & _
                "     add_date=@add_date," & _
                "     add_branch=@add_branch," & _
                "     update_by=@update_by," & _
                "     update_date=@update_date," & _
                "     update_branch=@update_branch," & _
                "     cancel_by=@cancel_by," & _
                "     cancel_date=@cancel_date," & _
                "     cancel_branch=@cancel_branch " & _
                "          " & _
                " WHERE" & _
                "          Packing_WorkTime_Index = @Packing_WorkTime_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()

                ' Same names, types and sizes as in Insert. When a column is added, change both
                ' lists together, along with the column lists in both SQL strings.
                .Add("@Packing_WorkTime_Index", SqlDbType.VarChar, 13).Value = _Packing_WorkTime_Index
                .Add("@Packing_WorkTime_No", SqlDbType.VarChar, 50).Value = _Packing_WorkTime_No
                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _Packing_Index
                .Add("@Work_Round", SqlDbType.Int, 10).Value = _Work_Round
                .Add("@Work_house", SqlDbType.Float, 15).Value = _Work_house
                .Add("@Employee_num", SqlDbType.Int, 10).Value = _Employee_num
                .Add("@House_perEmployee", SqlDbType.Float, 15).Value = _House_perEmployee
                .Add("@ServiceRate", SqlDbType.Float, 15).Value = _ServiceRate
                .Add("@Start_Load_Time", SqlDbType.SmallDateTime, 16).Value = _Start_Load_Time
                .Add("@End_Load_Time", SqlDbType.SmallDateTime, 16).Value = _End_Load_Time
                .Add("@Leave_Time", SqlDbType.SmallDateTime, 16).Value = _Leave_Time
                .Add("@Destination_In", SqlDbType.SmallDateTime, 16).Value = _Destination_In
                .Add("@Destination_Out", SqlDbType.SmallDateTime, 16).Value = _Destination_Out
                .Add("@Return_Time", SqlDbType.SmallDateTime, 16).Value = _Return_Time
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
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _Ref_No2
                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _Ref_No3
                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _Ref_No4
                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _Ref_No5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@cancel_by", SqlDbType.VarChar, 50).Value = _cancel_by
                .Add("@cancel_date", SqlDbType.SmallDateTime, 16).Value = _cancel_date
                .Add("@cancel_branch", SqlDbType.Int, 10).Value = _cancel_branch

            End With

            Me.SetSQLString = _sqlStr

            ' Set again on each call for the same reason as in Insert, so an Update that follows a
            ' read uses statement mode.
            Me.SetCommandType = enuCommandType.Statement

            Me.SetEXEC_TYPE = EXEC.Command

            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' As in Insert, DataTable is Nothing after this call even if the update throws.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Changes only Status_Id, to -1. The row stays visible to getPacking_WorkTime but is hidden
    ''' from GetAllAsDataTable, and no other column or property is touched.
    ''' </summary>
    Public Sub Delete()
        Dim _sqlStr As String = ""
        Try

            _sqlStr = _
              " UPDATE tb_Packing_WorkTime" & _
            " SET" & _
            " Status_Id=-1" & _
            " WHERE" & _
               " Packing_WorkTime_Index=@Packing_WorkTime_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()

                ' If(…, "") turns an unset key into an empty string, so the parameter always
                ' carries a value. An empty key then matches only rows whose index is itself
                ' empty.
                .Add("@Packing_WorkTime_Index", SqlDbType.VarChar, 13).Value = If(Me._Packing_WorkTime_Index, "")

            End With

            Me.SetSQLString = _sqlStr
            Me.SetCommandType = enuCommandType.Statement
            Me.SetEXEC_TYPE = EXEC.Command

            Me.connectDB()
            ' Runs with the single key parameter added above. The parameter was cleared first, so
            ' no column values from an earlier Insert or Update go along with it.
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Cleared here too, so any rows shown before the delete must be reloaded with a read
            ' method to show the new Status_Id.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

End Class
