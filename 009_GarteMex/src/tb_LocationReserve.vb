' Maps one reservation row of tb_LocationReserve to typed fields and reads and writes it through
' the SQL Server helper base class. Callers set the properties and then call Insert, Update or
' Delete, each of which binds the fields as command parameters and runs one statement. The three
' select methods instead fill the shared DataTable from a query, with optional caller-supplied
' filter text appended after a fixed WHERE clause. Every database call follows the same order on
' the base class: set the SQL text, connect, execute, and disconnect in a Finally block, so the
' connection is released whether the statement succeeds or throws.
Imports System.Data.SqlClient
Imports WMS_SM_Formula
Imports WMS_SM_Formula.W_Module


''' <summary>
''' Class			: tb_LocationReserve 
''' </summary>
Public Class tb_LocationReserve
    Inherits WMS_SM_Formula.DBType_SQLServer

#Region " Constructor "
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region " Fields "
    ''' <summary>
    ''' Holds the rows from the last select call and is exposed through the DataTable property;
    ''' Insert, Update and Delete set it to Nothing, so read it before any write.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _LocationReserve_Index As String = ""
    Private _LocationReserve_No As String = ""
    ''' <summary>
    ''' Field initializers run when the object is built, so this and the other Now-defaulted dates
    ''' hold the construction time until a caller assigns them.
    ''' </summary>
    Private _LocationReserve_Date As Date = Now
    Private _Customer_Index As String = ""
    Private _DocumentType_Index As String = ""
    Private _sku_index As String = ""
    Private _PLot As String = ""
    Private _Remark As String = ""
    Private _Status As Integer = 0
    Private _Ref_No1 As String = ""
    Private _Ref_No2 As String = ""
    Private _Ref_No3 As String = ""
    Private _Ref_No4 As String = ""
    Private _Ref_No5 As String = ""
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
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    ''' <summary>
    ''' The add_* and update_* fields are read only by Update; Insert takes the user name and branch
    ''' from WV_UserName and WV_Branch_ID and lets the server set add_date, and never writes the
    ''' update_* columns.
    ''' </summary>
    Private _add_by As String = ""
    Private _add_date As Date = Now
    Private _add_branch As Integer = 0
    Private _update_by As String = ""
    Private _update_date As Date = Now
    ''' <summary>
    ''' Starts at -1, unlike add_branch which starts at 0, so an Update that never assigns
    ''' update_branch stores -1.
    ''' </summary>
    Private _update_branch As Integer = -1
#End Region

#Region " Properties "
    ''' <summary>
    ''' Returns the table filled by the most recent select, or Nothing after a write; it is the same
    ''' object the class keeps, not a copy.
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
    ''' Acts as the row key: Update and Delete match rows on this value, and Insert stores it
    ''' exactly as given, since no key is generated in this class.
    ''' </summary>
    Public Property LocationReserve_Index() As String
        Get
            Return _LocationReserve_Index
        End Get
        Set(ByVal Value As String)
            _LocationReserve_Index = Value
        End Set
    End Property
    Public Property LocationReserve_No() As String
        Get
            Return _LocationReserve_No
        End Get
        Set(ByVal Value As String)
            _LocationReserve_No = Value
        End Set
    End Property
    Public Property LocationReserve_Date() As Date
        Get
            Return _LocationReserve_Date
        End Get
        Set(ByVal Value As Date)
            _LocationReserve_Date = Value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property
    Public Property sku_index() As String
        Get
            Return _sku_index
        End Get
        Set(ByVal Value As String)
            _sku_index = Value
        End Set
    End Property
    Public Property PLot() As String
        Get
            Return _PLot
        End Get
        Set(ByVal Value As String)
            _PLot = Value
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
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set
    End Property
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal Value As String)
            _Ref_No1 = Value
        End Set
    End Property
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal Value As String)
            _Ref_No2 = Value
        End Set
    End Property
    Public Property Ref_No3() As String
        Get
            Return _Ref_No3
        End Get
        Set(ByVal Value As String)
            _Ref_No3 = Value
        End Set
    End Property
    Public Property Ref_No4() As String
        Get
            Return _Ref_No4
        End Get
        Set(ByVal Value As String)
            _Ref_No4 = Value
        End Set
    End Property
    Public Property Ref_No5() As String
        Get
            Return _Ref_No5
        End Get
        Set(ByVal Value As String)
            _Ref_No5 = Value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
    End Property
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property
    ''' <summary>
    ''' Read only by Update, which writes it back to add_by, so load it from the existing row before
    ''' updating or the stored value is replaced with an empty string.
    ''' </summary>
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
    ''' <summary>
    ''' Like the other update_* fields, this is written only by Update and keeps its default unless
    ''' the caller assigns it first.
    ''' </summary>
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

#Region "Select Command"
    ''' <summary>
    ''' Loads every column of tb_LocationReserve for rows whose status_id is 0 into DataTable; rows
    ''' in any other state, including -1, are left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  FROM tb_LocationReserve " & _
                                 " WHERE    status_id = 0 "

            ' The SQL goes into the base class, then connectDB opens the connection and
            ' EXEC_DataAdapter fills the table that GetDataTable returns; this order is the same
            ' in all three select methods.
            Me.SetSQLString = strSQL

            Me.connectDB()

            Me.EXEC_DataAdapter()

            Me._dataTable = Me.GetDataTable

        Catch ex As Exception

            ' Any failure passes up to the caller unchanged, and the Finally block still
            ' disconnects first.
            Throw ex

        Finally

            Me.disconnectDB()

        End Try

    End Sub
    ''' <summary>
    ''' Reads from VIEW_LocationReserve_VIEW instead of the base table and applies no status filter
    ''' of its own, so all filtering comes from strWhere.
    ''' </summary>
    Public Sub getVIEW_LocationReserve_VIEW(ByVal strWhere As String)
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     * "
            strSQL &= " FROM VIEW_LocationReserve_VIEW "
            ' WHERE 1=1 lets strWhere be appended directly: an empty string returns every row,
            ' while a filter must begin with its own AND, for example " AND x = 'a'" gives "WHERE
            ' 1=1 AND x = 'a'".
            strSQL &= "  WHERE 1=1 "
            ' The text is concatenated into the SQL as written, with no parameters, so it must be
            ' complete, valid SQL in the caller's own quoting.
            strSQL &= strWhere

            Me.SetSQLString = strSQL

            Me.connectDB()

            Me.EXEC_DataAdapter()

            Me._dataTable = Me.GetDataTable

        Catch ex As Exception

            Throw ex

        Finally

            Me.disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Lists locations for choosing a reservation target, joining each ms_location row to its zone,
    ''' warehouse and location type so that descriptions come back next to the index columns.
    ''' </summary>
    Public Sub select_Location_For_Reserve(ByVal strwhere As String)
        Dim strSQL As String = " "

        Try

            ' Description appears in three joined tables, so each is aliased (Warehouse_des,
            ' Zone_des, LocationType_des), and Warehouse_Index and status_id are qualified with
            ' ms_location because the joined tables also have those names.
            strSQL = "      SELECT Location_Index,Location_Alias,ms_location.Warehouse_Index,Room,Lock,Row,Depth,ms_Warehouse.Description Warehouse_des     "
            strSQL &= "         ,Level,Score,Current_Qty,ms_location.status_id,Action_Id,ms_zone.Description Zone_des,ms_location.Zone_Index,Zone_Id  "
            strSQL &= "         ,ms_locationtype.Description LocationType_des  "
            ' These are inner joins, so a location whose zone, warehouse or location type index
            ' has no match in its master table is left out of the result.
            strSQL &= "     FROM ms_location inner join ms_zone on ms_location.zone_index=ms_zone.zone_index   "
            strSQL &= "         inner join ms_Warehouse on  ms_Warehouse.Warehouse_Index=ms_location.Warehouse_Index  "
            strSQL &= "         inner join ms_locationtype on ms_location.LocationType_Index=ms_locationtype.LocationType_Index  "
            ' Locations with status_id -1 are always excluded; strwhere is added after this
            ' condition and must begin with AND, or be empty to return every other location.
            strSQL &= "     WHERE ms_location.status_id<>-1 "
            strSQL &= strwhere
            Me.SetSQLString = strSQL

            Me.connectDB()

            Me.EXEC_DataAdapter()

            Me._dataTable = Me.GetDataTable

        Catch ex As Exception

            Throw ex

        Finally

            Me.disconnectDB()

        End Try
    End Sub
#End Region

#Region " Insert Command "
    ''' <summary>
    ''' Adds one row built from the current field values; update_by, update_date and update_branch
    ''' are not in the column list, so the row gets whatever the table provides for them.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "

        Try

            strSQL = " INSERT INTO tb_LocationReserve(LocationReserve_Index,LocationReserve_No,LocationReserve_Date,Customer_Index,DocumentType_Index,sku_index,PLot,Remark,Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch) " & _
                            "      VALUES(@LocationReserve_Index,@LocationReserve_No,@LocationReserve_Date,@Customer_Index,@DocumentType_Index,@sku_index,@PLot,@Remark,@Status,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch)"
            With Me.SQLServerCommand.Parameters
                ' SQLServerCommand belongs to the base class and is reused, so clearing it first
                ' keeps parameters from an earlier call from being sent with this statement.
                .Clear()

                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = Me._LocationReserve_Index

                .Add("@LocationReserve_No", SqlDbType.VarChar, 50).Value = Me._LocationReserve_No

                ' SmallDateTime keeps only whole minutes, so seconds in LocationReserve_Date are
                ' rounded when stored.
                .Add("@LocationReserve_Date", SqlDbType.SmallDateTime, 16).Value = Me._LocationReserve_Date

                .Add("@Customer_Index", SqlDbType.VarChar, 50).Value = Me._Customer_Index

                .Add("@DocumentType_Index", SqlDbType.VarChar, 20).Value = Me._DocumentType_Index

                .Add("@sku_index", SqlDbType.VarChar, 50).Value = Me._sku_index

                .Add("@PLot", SqlDbType.VarChar, 50).Value = Me._PLot

                .Add("@Remark", SqlDbType.VarChar, 2000).Value = Me._Remark

                .Add("@Status", SqlDbType.Int, 10).Value = Me._Status

                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = Me._Ref_No1

                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = Me._Ref_No2

                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = Me._Ref_No3

                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = Me._Ref_No4

                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = Me._Ref_No5

                ' Str1 to Str10 use NVarChar to keep Unicode text, while the Ref_No and Remark
                ' values use VarChar; the declared sizes cap how much of each string is sent.
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = Me._Str1

                .Add("@Str2", SqlDbType.NVarChar, 100).Value = Me._Str2

                .Add("@Str3", SqlDbType.NVarChar, 100).Value = Me._Str3

                .Add("@Str4", SqlDbType.NVarChar, 100).Value = Me._Str4

                .Add("@Str5", SqlDbType.NVarChar, 100).Value = Me._Str5

                .Add("@Str6", SqlDbType.NVarChar, 100).Value = Me._Str6

                .Add("@Str7", SqlDbType.NVarChar, 100).Value = Me._Str7

                .Add("@Str8", SqlDbType.NVarChar, 100).Value = Me._Str8

                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = Me._Str9

                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = Me._Str10

                .Add("@Flo1", SqlDbType.Float, 15).Value = Me._Flo1

                .Add("@Flo2", SqlDbType.Float, 15).Value = Me._Flo2

                .Add("@Flo3", SqlDbType.Float, 15).Value = Me._Flo3

                .Add("@Flo4", SqlDbType.Float, 15).Value = Me._Flo4

                .Add("@Flo5", SqlDbType.Float, 15).Value = Me._Flo5

                ' The creator's name and branch come from the module values WV_UserName and
                ' WV_Branch_ID rather than from add_by and add_branch, so setting those properties
                ' has no effect on an insert.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName

                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID

            End With

            Me.SetSQLString = strSQL

            ' The select methods only set the SQL text, but the write methods also choose plain
            ' SQL text and COMMAND execution before connecting, which tells the base class to run
            ' EXEC_Command rather than fill a table.
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString

            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.COMMAND

            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception


            Throw ex

        Finally

            ' Clearing the cached table after any write, successful or not, means DataTable
            ' returns Nothing until the next select.
            Me._dataTable = Nothing

            Me.disconnectDB()

        End Try
    End Sub
#End Region

#Region " Update Command "
    ''' <summary>
    ''' Overwrites every column of the row whose LocationReserve_Index equals the field, using the
    ''' current field values, including add_by, add_date and add_branch. A caller that has not
    ''' loaded these from the existing row writes the defaults: an empty string, the object's
    ''' construction time, and 0.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "

        Try

            ' LocationReserve_Index is both set and matched with the same parameter, so this
            ' method can never change a row's key; a key that matches no row updates nothing and
            ' raises no error here.
            strSQL = " UPDATE tb_LocationReserve SET " & _
                      "LocationReserve_Index=@LocationReserve_Index, " & _
                      "    LocationReserve_No=@LocationReserve_No, " & _
                      "    LocationReserve_Date=@LocationReserve_Date, " & _
                      "    Customer_Index=@Customer_Index, " & _
                      "    DocumentType_Index=@DocumentType_Index, " & _
                      "    sku_index=@sku_index, " & _
                      "    PLot=@PLot, " & _
                      "    Remark=@Remark, " & _
                      "    Status=@Status, " & _
                      "    Ref_No1=@Ref_No1, " & _
                      "    Ref_No2=@Ref_No2, " & _
                      "    Ref_No3=@Ref_No3, " & _
                      "    Ref_No4=@Ref_No4, " & _
                      "    Ref_No5=@Ref_No5, " & _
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
                      "    add_by=@add_by, " & _
                      "    add_date=@add_date, " & _
                      "    add_branch=@add_branch, " & _
                      "    update_by=@update_by, " & _
                      "    update_date=@update_date, " & _
                      "    update_branch=@update_branch " & _
                      "           WHERE " & _
                      "         LocationReserve_Index = @LocationReserve_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()

                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = Me._LocationReserve_Index

                .Add("@LocationReserve_No", SqlDbType.VarChar, 50).Value = Me._LocationReserve_No

                .Add("@LocationReserve_Date", SqlDbType.SmallDateTime, 16).Value = Me._LocationReserve_Date

                .Add("@Customer_Index", SqlDbType.VarChar, 50).Value = Me._Customer_Index

                .Add("@DocumentType_Index", SqlDbType.VarChar, 20).Value = Me._DocumentType_Index

                .Add("@sku_index", SqlDbType.VarChar, 50).Value = Me._sku_index

                .Add("@PLot", SqlDbType.VarChar, 50).Value = Me._PLot

                .Add("@Remark", SqlDbType.VarChar, 2000).Value = Me._Remark

                .Add("@Status", SqlDbType.Int, 10).Value = Me._Status

                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = Me._Ref_No1

                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = Me._Ref_No2

                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = Me._Ref_No3

                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = Me._Ref_No4

                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = Me._Ref_No5

                .Add("@Str1", SqlDbType.NVarChar, 100).Value = Me._Str1

                .Add("@Str2", SqlDbType.NVarChar, 100).Value = Me._Str2

                .Add("@Str3", SqlDbType.NVarChar, 100).Value = Me._Str3

                .Add("@Str4", SqlDbType.NVarChar, 100).Value = Me._Str4

                .Add("@Str5", SqlDbType.NVarChar, 100).Value = Me._Str5

                .Add("@Str6", SqlDbType.NVarChar, 100).Value = Me._Str6

                .Add("@Str7", SqlDbType.NVarChar, 100).Value = Me._Str7

                .Add("@Str8", SqlDbType.NVarChar, 100).Value = Me._Str8

                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = Me._Str9

                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = Me._Str10

                .Add("@Flo1", SqlDbType.Float, 15).Value = Me._Flo1

                .Add("@Flo2", SqlDbType.Float, 15).Value = Me._Flo2

                .Add("@Flo3", SqlDbType.Float, 15).Value = Me._Flo3

                .Add("@Flo4", SqlDbType.Float, 15).Value = Me._Flo4

                .Add("@Flo5", SqlDbType.Float, 15).Value = Me._Flo5

                .Add("@add_by", SqlDbType.VarChar, 50).Value = Me._add_by

                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = Me._add_date

                .Add("@add_branch", SqlDbType.Int, 10).Value = Me._add_branch

                .Add("@update_by", SqlDbType.VarChar, 50).Value = Me._update_by

                ' update_date comes from the field rather than from the server clock, so it holds
                ' the construction time unless the caller sets it before updating.
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = Me._update_date

                ' Unless assigned, this sends -1, the field's starting value.
                .Add("@update_branch", SqlDbType.Int, 10).Value = Me._update_branch

            End With

            Me.SetSQLString = strSQL

            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString

            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.COMMAND

            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception

            Throw ex

        Finally

            Me._dataTable = Nothing

            Me.disconnectDB()

        End Try
    End Sub
#End Region


#Region " Delete Command "
    ''' <summary>
    ''' Does not remove the row; it sets Status_Id to -1 on the row matching LocationReserve_Index,
    ''' and both GetAllAsDataTable (status_id = 0) and the location query (status_id &lt;&gt; -1)
    ''' filter on that column.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""

        Try

            strSQL = " UPDATE tb_LocationReserve SET Status_Id=-1 WHERE LocationReserve_Index=@LocationReserve_Index"
            With Me.SQLServerCommand.Parameters
                ' Clearing leaves only the key parameter, because the reused command may still
                ' hold the many parameters of an earlier Insert or Update.
                .Clear()

                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = Me._LocationReserve_Index

            End With

            Me.SetSQLString = strSQL

            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString

            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.COMMAND

            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception

            Throw ex

        Finally

            ' As in Insert and Update, the cached table is dropped and the connection is closed
            ' whether or not the statement succeeded.
            Me._dataTable = Nothing

            Me.disconnectDB()

        End Try
    End Sub
#End Region

End Class
