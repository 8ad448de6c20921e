' Maps one row of the SQL Server table tb_MemoItem to an object and reads or writes that table
' through data-access members this class does not declare itself. A caller sets the properties and
' then calls Insert, Update or Delete. Each of these clears and refills the command's parameters,
' sets the SQL text and execution mode, connects, executes, and disconnects in a Finally block.
' GetAllAsDataTable runs a fixed query and leaves its result in the DataTable property, which
' every write method clears again. Deletion is soft: Delete sets status_id to -1, the read skips
' those rows, and Update always writes status_id back to 1.
Imports WMS_STD_Formula

''' <summary>
''' SQLServerCommand, SetSQLString, connectDB, EXEC_Command, disconnectDB and the other members
''' called without qualification below are not declared here; they come from DBType_SQLServer or the
''' imported namespace. Every method of an instance works on the same SQLServerCommand, so its
''' parameter list carries over from one call to the next unless it is cleared.
''' </summary>
Public Class tb_MemoItem
    Inherits DBType_SQLServer


    '-- Table Name : tb_MemoItem
    '-- Create Date : 7/5/2550
    '-- Update Date : 7/5/2550
    '-- Version : 1.0

#Region " Declare new DataTable "
    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before any read. GetAllAsDataTable and
    ''' each write method set it to Nothing, and it stays that way until a read succeeds.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String

    ''' <summary>
    ''' Returns the table from the last successful GetAllAsDataTable. A failed read leaves Nothing
    ''' because the field is cleared before the query runs, and any later Insert, Update or Delete
    ''' also resets it to Nothing, so read it right after GetAllAsDataTable and check for Nothing.
    ''' </summary>
    ReadOnly Property DataTable() As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property

    ReadOnly Property ScalarOutput() As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property
#End Region

#Region " Field "
    ''' <summary>
    ''' Key of the row: Update and Delete find their row by this value alone, and Insert stores it
    ''' as given, so the caller must set it before any of the three.
    ''' </summary>
    Private _Memo_Item_Index As String
    Private _Memo_Item_Id As String
    Private _Memo_Index As String
    Private _ServiceCharge_Index As String
    Private _seq As Integer
    Private _Amount As Double
    Private _remark As String
    ''' <summary>
    ''' start_date and end_date are sent as SmallDateTime; see the parameter lines in Insert for the
    ''' range this imposes.
    ''' </summary>
    Private _start_date As Date
    Private _end_date As Date
    ''' <summary>
    ''' ServiceChargeGroup_Index, Container_Index, VehicleType_Index, Type_Index, Type and
    ''' DocumentRef are kept only in memory; none of them is in the column lists of Insert or
    ''' Update.
    ''' </summary>
    Private _ServiceChargeGroup_Index As String
    Private _Container_Index As String
    Private _VehicleType_Index As String
    ''' <summary>
    ''' Type_Index and Type start as empty strings, while the other String fields start as Nothing.
    ''' </summary>
    Private _Type_Index As String = ""
    Private _Type As String = ""
    Private _DocumentRef As String
    ''' <summary>
    ''' Insert and Update send this value to the column named Handling_Index.
    ''' </summary>
    Private _HandlingType_Index As String
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Str6 As String
    Private _Str7 As String
    Private _Str8 As String
    Private _Str9 As String
    Private _Str10 As String
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _Flo6 As Double
    Private _Flo7 As Double
    Private _Flo8 As Double
    Private _Flo9 As Double
    Private _Flo10 As Double
    ''' <summary>
    ''' Insert and Update do not read the add_* and update_* fields. The user and branch come from
    ''' WV_UserName and WV_Branch_ID, and both dates come from the server's getdate(), so setting
    ''' these properties does not change the stored row.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Insert and Update never send this field; they write 1 directly in their SQL, and Delete
    ''' writes -1.
    ''' </summary>
    Private _status_id As Integer
    Property Memo_Item_Index() As String
        Get
            Memo_Item_Index = _Memo_Item_Index
        End Get
        Set(ByVal value As String)
            _Memo_Item_Index = value
        End Set
    End Property

    Property Memo_Item_Id() As String
        Get
            Memo_Item_Id = _Memo_Item_Id
        End Get
        Set(ByVal value As String)
            _Memo_Item_Id = value
        End Set
    End Property

    Property Memo_Index() As String
        Get
            Memo_Index = _Memo_Index
        End Get
        Set(ByVal value As String)
            _Memo_Index = value
        End Set
    End Property

    Property ServiceCharge_Index() As String
        Get
            ServiceCharge_Index = _ServiceCharge_Index
        End Get
        Set(ByVal value As String)
            _ServiceCharge_Index = value
        End Set
    End Property

    Property seq() As Integer
        Get
            seq = _seq
        End Get
        Set(ByVal value As Integer)
            _seq = value
        End Set
    End Property

    Property Amount() As Double
        Get
            Amount = _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    Property remark() As String
        Get
            remark = _remark
        End Get
        Set(ByVal value As String)
            _remark = value
        End Set
    End Property

    Property start_date() As Date
        Get
            start_date = _start_date
        End Get
        Set(ByVal value As Date)
            _start_date = value
        End Set
    End Property

    Property end_date() As Date
        Get
            end_date = _end_date
        End Get
        Set(ByVal value As Date)
            _end_date = value
        End Set
    End Property
    Property ServiceChargeGroup_Index() As String
        Get
            ServiceChargeGroup_Index = _ServiceChargeGroup_Index
        End Get
        Set(ByVal value As String)
            _ServiceChargeGroup_Index = value
        End Set
    End Property
    Property Container_Index() As String
        Get
            Container_Index = _Container_Index
        End Get
        Set(ByVal value As String)
            _Container_Index = value
        End Set
    End Property
    Property VehicleType_Index() As String
        Get
            VehicleType_Index = _VehicleType_Index
        End Get
        Set(ByVal value As String)
            _VehicleType_Index = value
        End Set
    End Property
    Property Type_Index() As String
        Get
            Type_Index = _Type_Index
        End Get
        Set(ByVal value As String)
            _Type_Index = value
        End Set
    End Property
    Property Type() As String
        Get
            Type = _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property
    Property DocumentRef() As String
        Get
            DocumentRef = _DocumentRef
        End Get
        Set(ByVal value As String)
            _DocumentRef = value
        End Set
    End Property
    Property HandlingType_Index() As String
        Get
            HandlingType_Index = _HandlingType_Index
        End Get
        Set(ByVal value As String)
            _HandlingType_Index = value
        End Set
    End Property

    Property Str1() As String
        Get
            Str1 = _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property

    Property Str2() As String
        Get
            Str2 = _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property

    Property Str3() As String
        Get
            Str3 = _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
        End Set
    End Property

    Property Str4() As String
        Get
            Str4 = _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = value
        End Set
    End Property

    Property Str5() As String
        Get
            Str5 = _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = value
        End Set
    End Property

    Property Str6() As String
        Get
            Str6 = _Str6
        End Get
        Set(ByVal value As String)
            _Str6 = value
        End Set
    End Property

    Property Str7() As String
        Get
            Str7 = _Str7
        End Get
        Set(ByVal value As String)
            _Str7 = value
        End Set
    End Property

    Property Str8() As String
        Get
            Str8 = _Str8
        End Get
        Set(ByVal value As String)
            _Str8 = value
        End Set
    End Property

    Property Str9() As String
        Get
            Str9 = _Str9
        End Get
        Set(ByVal value As String)
            _Str9 = value
        End Set
    End Property

    Property Str10() As String
        Get
            Str10 = _Str10
        End Get
        Set(ByVal value As String)
            _Str10 = value
        End Set
    End Property

    Property Flo1() As Double
        Get
            Flo1 = _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property

    Property Flo2() As Double
        Get
            Flo2 = _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property

    Property Flo3() As Double
        Get
            Flo3 = _Flo3
        End Get
        Set(ByVal value As Double)
            _Flo3 = value
        End Set
    End Property

    Property Flo4() As Double
        Get
            Flo4 = _Flo4
        End Get
        Set(ByVal value As Double)
            _Flo4 = value
        End Set
    End Property

    Property Flo5() As Double
        Get
            Flo5 = _Flo5
        End Get
        Set(ByVal value As Double)
            _Flo5 = value
        End Set
    End Property

    Property Flo6() As Double
        Get
            Flo6 = _Flo6
        End Get
        Set(ByVal value As Double)
            _Flo6 = value
        End Set
    End Property

    Property Flo7() As Double
        Get
            Flo7 = _Flo7
        End Get
        Set(ByVal value As Double)
            _Flo7 = value
        End Set
    End Property

    Property Flo8() As Double
        Get
            Flo8 = _Flo8
        End Get
        Set(ByVal value As Double)
            _Flo8 = value
        End Set
    End Property

    Property Flo9() As Double
        Get
            Flo9 = _Flo9
        End Get
        Set(ByVal value As Double)
            _Flo9 = value
        End Set
    End Property

    Property Flo10() As Double
        Get
            Flo10 = _Flo10
        End Get
        Set(ByVal value As Double)
            _Flo10 = value
        End Set
    End Property

    Property add_by() As String
        Get
            add_by = _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Property add_date() As Date
        Get
            add_date = _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Property add_branch() As Integer
        Get
            add_branch = _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Property update_by() As String
        Get
            update_by = _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Property update_date() As Date
        Get
            update_date = _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Property update_branch() As Integer
        Get
            update_branch = _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    Property status_id() As Integer
        Get
            status_id = _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property

#End Region

#Region " Select Command "
    ''' <summary>
    ''' Reads every row whose status_id is not -1. Rows marked -1 by Delete are left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        '-- Declare variable
        Dim cmdStr As String = " "

        ' The table is set to Nothing before the query, so if any step in the Try fails, DataTable
        ' returns Nothing rather than rows from an earlier read.
        Try
            '-- Clear Data
            _dataTable = Nothing
            '-- Check Status if deleted
            cmdStr = " SELECT " & _
                        "    * " & _
                        " FROM tb_MemoItem " & _
                        " WHERE " & _
                        "   status_id <> -1 "

            '-- Create Command SQL
            SetSQLString = cmdStr
            '-- Connect to data
            connectDB()
            ' The calls run in this order: open the connection, fill the result with the query set
            ' above, then take that result through GetDataTable.
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            ' The error reaches the caller only after Finally has closed the connection, and
            ' DataTable is left at Nothing.
            Throw ex
        Finally
            '-- Close connection
            disconnectDB()
        End Try
    End Sub

#End Region

#Region " Insert Command "
    ''' <summary>
    ''' Adds a new row from the field values. add_date is set by the server's getdate(), add_by and
    ''' add_branch come from WV_UserName and WV_Branch_ID, and status_id is fixed at 1, so
    ''' GetAllAsDataTable returns the row at once. Nothing here generates Memo_Item_Index.
    ''' </summary>
    Public Sub Insert()
        '-- Declare variable
        Dim wv_cmdSQL As String = " "

        Try
            ' The column list and the VALUES list pair by position, so a new column needs a value
            ' at the same place in the other list and a matching parameter below. getdate() and 1
            ' fill the places of add_date and status_id and need no parameter.
            wv_cmdSQL = " INSERT INTO tb_MemoItem(Memo_Item_Index," & _
                        "Memo_Item_Id," & _
                        "Memo_Index," & _
                        "ServiceCharge_Index," & _
                        "seq," & _
                        "Amount," & _
                        "remark," & _
                        "start_date," & _
                        "end_date," & _
                        "Str1," & _
                        "Str2," & _
                        "Str3," & _
                        "Str4," & _
                        "Str5," & _
                        "Str6," & _
                        "Str7," & _
                        "Str8," & _
                        "Str9," & _
                        "Str10," & _
                        "Flo1," & _
                        "Flo2," & _
                        "Flo3," & _
                        "Flo4," & _
                        "Flo5," & _
                        "Flo6," & _
                        "Flo7," & _
                        "Flo8," & _
                        "Flo9," & _
                        "Flo10," & _
                        "add_by," & _
                        "add_date," & _
                        "add_branch," & _
                        "status_id," & _
                        "Handling_Index) " & _
                        "      VALUES(@Memo_Item_Index," & _
                        "@Memo_Item_Id," & _
                        "@Memo_Index," & _
                        "@ServiceCharge_Index," & _
                        "@seq," & _
                        "@Amount," & _
                        "@remark," & _
                        "@start_date," & _
                        "@end_date," & _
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
                        "@Flo1," & _
                        "@Flo2," & _
                        "@Flo3," & _
                        "@Flo4," & _
                        "@Flo5," & _
                        "@Flo6," & _
                        "@Flo7," & _
                        "@Flo8," & _
                        "@Flo9," & _
                        "@Flo10," & _
                        "@add_by," & _
                        "getdate()," & _
                        "@add_branch," & _
                        "1," & _
                        "@Handling_Index)"

            ' Clear comes first because this instance reuses the same command object for every
            ' call. Without it, the parameters from the previous call would remain and each name
            ' would be added a second time.
            With SQLServerCommand.Parameters
                '-- Clear parameters
                .Clear()

                '-- Assign value to parameters
                .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = _Memo_Item_Index
                ' SqlClient binds parameters by name, so these Add calls need not follow the
                ' column order. A string longer than the declared size is cut to that size when
                ' sent; for example, a 14-character Memo_Item_Id is stored as its first 13
                ' characters.
                .Add("@Memo_Item_Id", SqlDbType.VarChar, 13).Value = _Memo_Item_Id
                .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = _Memo_Index
                .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = _ServiceCharge_Index
                ' For fixed-size types such as Int and Float the size argument has no effect; it
                ' only matters for the VarChar parameters.
                .Add("@seq", SqlDbType.Int, 10).Value = _seq
                ' Amount and the Flo fields are Double, and Float parameters carry a Double as it
                ' is.
                .Add("@Amount", SqlDbType.Float, 15).Value = _Amount
                .Add("@remark", SqlDbType.VarChar, 255).Value = _remark
                ' SmallDateTime's range does not reach back to Date's default value, so start_date
                ' and end_date must be set before Insert or Update. SmallDateTime also keeps only
                ' whole minutes, so seconds are rounded away on the server.
                .Add("@start_date", SqlDbType.SmallDateTime, 16).Value = _start_date
                .Add("@end_date", SqlDbType.SmallDateTime, 16).Value = _end_date

                ' Each Str value is limited to 255 characters by its parameter size.
                .Add("@Str1", SqlDbType.VarChar, 255).Value = _Str1
                .Add("@Str2", SqlDbType.VarChar, 255).Value = _Str2
                .Add("@Str3", SqlDbType.VarChar, 255).Value = _Str3
                .Add("@Str4", SqlDbType.VarChar, 255).Value = _Str4
                .Add("@Str5", SqlDbType.VarChar, 255).Value = _Str5
                .Add("@Str6", SqlDbType.VarChar, 255).Value = _Str6
                .Add("@Str7", SqlDbType.VarChar, 255).Value = _Str7
                .Add("@Str8", SqlDbType.VarChar, 255).Value = _Str8
                .Add("@Str9", SqlDbType.VarChar, 255).Value = _Str9
                .Add("@Str10", SqlDbType.VarChar, 255).Value = _Str10
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@Flo6", SqlDbType.Float, 15).Value = _Flo6
                .Add("@Flo7", SqlDbType.Float, 15).Value = _Flo7
                .Add("@Flo8", SqlDbType.Float, 15).Value = _Flo8
                .Add("@Flo9", SqlDbType.Float, 15).Value = _Flo9
                .Add("@Flo10", SqlDbType.Float, 15).Value = _Flo10
                ' add_by comes from WV_UserName instead of the _add_by field, and add_branch comes
                ' from WV_Branch_ID; this class declares neither.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@Handling_Index", SqlDbType.VarChar, 13).Value = _HandlingType_Index

            End With

            '-- Create Command SQL
            SetSQLString = wv_cmdSQL
            '-- Set command type
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            '-- Set EXEC type
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            '-- Connect to data
            connectDB()
            '-- Execute insert command
            EXEC_Command()
        Catch ex As Exception
            ' Finally runs whether the insert succeeds or fails: it drops the cached table and
            ' closes the connection.
            Throw ex
        Finally
            '-- Clear Data
            _dataTable = Nothing
            '-- Close connection
            disconnectDB()
        End Try
    End Sub

#End Region

#Region " Update Command "
    ''' <summary>
    ''' Overwrites every stored column of the row whose Memo_Item_Index matches, except the add_*
    ''' columns. It always writes status_id = 1, so a row that Delete set to -1 becomes visible to
    ''' GetAllAsDataTable again after an Update. If no row matches, the UPDATE changes nothing, and
    ''' this method does not check how many rows were affected.
    ''' </summary>
    Public Sub Update()
        '-- Declare variable
        Dim wv_cmdSQL As String = " "

        Try
            ' Memo_Item_Index appears only in the WHERE clause, so Update cannot change it;
            ' update_date comes from the server clock.
            wv_cmdSQL = " UPDATE tb_MemoItem SET " & _
                        "     Memo_Item_Id=@Memo_Item_Id, " & _
                        "    Memo_Index=@Memo_Index, " & _
                        "    ServiceCharge_Index=@ServiceCharge_Index, " & _
                        "    seq=@seq, " & _
                        "    Amount=@Amount, " & _
                        "    remark=@remark, " & _
                        "    start_date=@start_date, " & _
                        "    end_date=@end_date, " & _
                        "    Str1=@Str1, " & _
                        "    Str2=@Str2, " & _
                        "    Str3=@Str3, " & _
                        "    Str4=@Str4, " & _
                        "    Str5=@Str5, " & _
                        "    Str6=@Str6, " & _
                        "    Str7=@Str7, " & _
                        "    Str8=@Str8, " & _
                        "    Str9=@Str9, " & _
                        "    Str10=@Str10, " & _
                        "    Flo1=@Flo1, " & _
                        "    Flo2=@Flo2, " & _
                        "    Flo3=@Flo3, " & _
                        "    Flo4=@Flo4, " & _
                        "    Flo5=@Flo5, " & _
                        "    Flo6=@Flo6, " & _
                        "    Flo7=@Flo7, " & _
                        "    Flo8=@Flo8, " & _
                        "    Flo9=@Flo9, " & _
                        "    Flo10=@Flo10, " & _
                        "    update_by=@update_by, " & _
                        "    update_date=getdate(), " & _
                        "    Handling_Index=@Handling_Index, " & _
                        "    update_branch=@update_branch, " & _
                        "    status_id=1        " & _
                        "   WHERE      " & _
                        "    Memo_Item_Index = @Memo_Item_Index"

            ' This is the same parameter set as Insert, with update_by and update_branch in place
            ' of add_by and add_branch. Here @Memo_Item_Index selects the row instead of supplying
            ' a value.
            With SQLServerCommand.Parameters
                '-- Clear parameters
                .Clear()

                '-- Assign value to parameters
                .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = _Memo_Item_Index
                .Add("@Memo_Item_Id", SqlDbType.VarChar, 13).Value = _Memo_Item_Id
                .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = _Memo_Index
                .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = _ServiceCharge_Index
                .Add("@seq", SqlDbType.Int, 10).Value = _seq
                .Add("@Amount", SqlDbType.Float, 15).Value = _Amount
                .Add("@remark", SqlDbType.VarChar, 255).Value = _remark
                .Add("@start_date", SqlDbType.SmallDateTime, 16).Value = _start_date
                .Add("@end_date", SqlDbType.SmallDateTime, 16).Value = _end_date

                .Add("@Str1", SqlDbType.VarChar, 255).Value = _Str1
                .Add("@Str2", SqlDbType.VarChar, 255).Value = _Str2
                .Add("@Str3", SqlDbType.VarChar, 255).Value = _Str3
                .Add("@Str4", SqlDbType.VarChar, 255).Value = _Str4
                .Add("@Str5", SqlDbType.VarChar, 255).Value = _Str5
                .Add("@Str6", SqlDbType.VarChar, 255).Value = _Str6
                .Add("@Str7", SqlDbType.VarChar, 255).Value = _Str7
                .Add("@Str8", SqlDbType.VarChar, 255).Value = _Str8
                .Add("@Str9", SqlDbType.VarChar, 255).Value = _Str9
                .Add("@Str10", SqlDbType.VarChar, 255).Value = _Str10
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@Flo6", SqlDbType.Float, 15).Value = _Flo6
                .Add("@Flo7", SqlDbType.Float, 15).Value = _Flo7
                .Add("@Flo8", SqlDbType.Float, 15).Value = _Flo8
                .Add("@Flo9", SqlDbType.Float, 15).Value = _Flo9
                .Add("@Flo10", SqlDbType.Float, 15).Value = _Flo10
                ' As in Insert, WV_UserName and WV_Branch_ID are recorded as the editor; the
                ' object's update_by and update_branch fields are not read.
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@Handling_Index", SqlDbType.VarChar, 13).Value = _HandlingType_Index

            End With

            '-- Create Command SQL
            SetSQLString = wv_cmdSQL
            '-- Set command type
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            '-- Set EXEC type
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            '-- Connect to data
            connectDB()
            '-- Execute update command
            EXEC_Command()
        Catch ex As Exception
            ' The caller gets the error after Finally has cleared the table and closed the
            ' connection.
            Throw ex
        Finally
            '-- Clear Data
            _dataTable = Nothing
            '-- Close connection
            disconnectDB()
        End Try
    End Sub

#End Region

#Region " Delete Command "
    ''' <summary>
    ''' Marks the row deleted by setting status_id to -1. The row stays in the table, and
    ''' GetAllAsDataTable no longer returns it because it skips status -1.
    ''' </summary>
    Public Sub Delete()
        '-- Declare variable
        Dim cmdStr As String = ""

        ' Only status_id changes; every other column, including update_by and update_date, stays
        ' as it was.
        Try
            ' The -1 is written directly in the SQL text, and Memo_Item_Index is the only
            ' parameter.
            cmdStr = " UPDATE tb_MemoItem " & _
                     " SET Status_Id=-1" & _
                     " WHERE Memo_Item_Index=@Memo_Item_Index"

            ' Clear runs first for the same reason as in Insert. If() turns a Memo_Item_Index of
            ' Nothing into an empty string, so the parameter always has a value.
            With SQLServerCommand.Parameters
                '-- Clear parameters
                .Clear()

                '-- Assign value to parameters
                .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = If(_Memo_Item_Index, "")
            End With

            '-- Create Command SQL
            SetSQLString = cmdStr
            '-- Set command type
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            '-- Set EXEC type
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            '-- Connect to data
            connectDB()
            '-- Execute Command
            EXEC_Command()
        Catch ex As Exception
            ' As in the other methods, the connection is closed and the table cleared before the
            ' error reaches the caller.
            Throw ex
        Finally
            '-- Clear Data
            _dataTable = Nothing
            '-- Close connection
            disconnectDB()
        End Try
    End Sub

#End Region


End Class
