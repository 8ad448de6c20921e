' Reads and writes storage locations in the ms_Location table for searches, rack and layout views,
' occupancy dashboards, put-away checks and upkeep. Every query passes its SQL and positional
' values through Fill, Scalar, ScalarInt or Execute to the inherited FillTable, ScalarText and
' ExecSql. Fill replaces the shared result table each time, so a caller must read one search's
' rows before starting the next. Rows whose status_id is -1 count as deleted: the delete methods
' only set that value, and most queries filter it out. Insert and Update work on the list given to
' the third constructor, while UpdateSingle writes the instance's own properties.
Imports System.Data.SqlClient

''' <summary>Master data of the storage locations (table ms_Location) and their place in the visual warehouse layout.</summary>
Public Class ms_Location
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Operation kinds passed to the constructors. Add and Insert share ADDNEW's value 0, and Edit,
    ''' Update_Information and Update_Type share UPDATE's value 1. NULL is 4, and the remaining
    ''' names take fixed values from 100 upward.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Add = ADDNEW
        BasicConnection = 100
        Data_Grid_View = 101
        DataBase = 102
        Edit = UPDATE
        enuControlData = 103
        enuSelect = 104
        eSearch = 105
        Execute = 106
        Insert = ADDNEW
        LOAD = 107
        LOADDAHSBOARD = 198
        Non_Query = 108
        None = 109
        Null_Type = 110
        OrderDataLayer = 111
        Read = 112
        Read_Master = 113
        Retrieve = 114
        Search_Edit = 199
        SearchByCustomeer = 115
        Searching = 116
        [Select] = 117
        Select_Information = 118
        Select_Type = 119
        SelectData = 120
        Show = 121
        TransactionConnection = 122
        Update_Information = UPDATE
        Update_Type = UPDATE
        Use = 123
        Zone = 124
    End Enum

    ''' <summary>Location states as kept in ms_Location.Action_Id.</summary>
    Public Enum enuOperation_Active
        ''' <summary>
        ''' These numbers are also hard-coded in the SQL of SearchLocation_Summary, Chk_Alias,
        ''' UpdateUnlock and the SelectLocationType list. Renumbering them here would put the enum
        ''' and the SQL out of step. enuActive, enuReserve and enuWithDraw are aliases of Active,
        ''' Reserv and Block_WD.
        ''' </summary>
        Close = 0
        Active = 1
        enuActive = 1
        Reserv = 2
        enuReserve = 2
        Block = 3
        Block_WD = 4
        enuWithDraw = 4
    End Enum

    ''' <summary>
    ''' Operation kind recorded by the constructors; it is NULL when the instance is built with no
    ''' arguments.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Only Fill assigns this field, so DataTable always shows the most recent search.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Text of the last Scalar call, read back through ScalarOutput. ScalarInt and all the check
    ''' functions built on it overwrite it too.
    ''' </summary>
    Private _scalarOutput As String = ""
    ''' <summary>
    ''' Set only by the third constructor and walked by Insert and Update. A For Each over a Nothing
    ''' list throws, so those two methods need that constructor.
    ''' </summary>
    Private _objLocationList As List(Of ms_Location)

    ''' <summary>
    ''' Column values of one location. Values and UpdateSingle read them to fill the numbered
    ''' parameters.
    ''' </summary>
    Private _Location_Index As String = ""
    Private _Location_Alias As String = ""
    Private _Warehouse_Index As String = ""
    Private _Room As String = ""
    Private _Lock As String = ""
    Private _Row As String = ""
    ''' <summary>
    ''' Depth and Level are integers while Row stays text, so the queries that order or compare rows
    ''' numerically cast Row with CAST(Row AS int).
    ''' </summary>
    Private _Depth As Integer
    Private _Level As Integer
    Private _LocationType_Index As String = ""
    Private _Zone_Index As String = ""
    Private _Layout_Index As String = ""
    ''' <summary>
    ''' In the table, a Max_Qty of 0 or NULL means no limit in isOverFlow_Qty, and such a location
    ''' never counts as full in isUSE_FULL.
    ''' </summary>
    Private _Max_Qty As Double
    Private _Max_Volume As Double
    Private _Max_Weight As Double
    Private _Max_Pallet As Double
    ''' <summary>
    ''' Written to ms_Location.Action_Id, which the queries below read as an enuOperation_Active
    ''' state.
    ''' </summary>
    Private _Action_Id As Integer
    ''' <summary>
    ''' Written only by UpdateSingle; Insert and UpdateLocation leave the score column alone.
    ''' </summary>
    Private _score As String = ""

    Public Sub New()
        ' No list is set here, so this instance serves only searches, checks and the single-row
        ' writers.
        objStatus = enuOperation_Type.NULL
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>Insert/Update then write every location of the list.</summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objLocationList As List(Of ms_Location))
        objStatus = Operation_Type
        ' The list is held by reference, so the Location_Index values that Insert assigns show up
        ' on the caller's own objects.
        _objLocationList = objLocationList
    End Sub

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

    ''' <summary>
    ''' Key of the row. Insert overwrites it with a new auto number, and Update, UpdateSingle and
    ''' Delete match on it.
    ''' </summary>
    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As String)
            _Location_Index = value
        End Set
    End Property

    ''' <summary>
    ''' The name users type. The put-away checks look locations up by it, and Insert and the layout
    ''' copy also store it in Location_Id.
    ''' </summary>
    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal value As String)
            _Location_Alias = value
        End Set
    End Property

    Public Property Warehouse_Index() As String
        Get
            Return _Warehouse_Index
        End Get
        Set(ByVal value As String)
            _Warehouse_Index = value
        End Set
    End Property

    ''' <summary>The room index (ms_Location.Room).</summary>
    Public Property Room() As String
        Get
            Return _Room
        End Get
        Set(ByVal value As String)
            _Room = value
        End Set
    End Property

    ''' <summary>
    ''' Names a rack within a warehouse room. The rack views filter on it together with Room and
    ''' Warehouse_Index.
    ''' </summary>
    Public Property Lock() As String
        Get
            Return _Lock
        End Get
        Set(ByVal value As String)
            _Lock = value
        End Set
    End Property

    ''' <summary>
    ''' Held as text, but the rack queries cast it to int, so a non-numeric Row makes those queries
    ''' raise a conversion error in SQL Server.
    ''' </summary>
    Public Property Row() As String
        Get
            Return _Row
        End Get
        Set(ByVal value As String)
            _Row = value
        End Set
    End Property

    Public Property Depth() As Integer
        Get
            Return _Depth
        End Get
        Set(ByVal value As Integer)
            _Depth = value
        End Set
    End Property

    Public Property Level() As Integer
        Get
            Return _Level
        End Get
        Set(ByVal value As Integer)
            _Level = value
        End Set
    End Property

    Public Property LocationType_Index() As String
        Get
            Return _LocationType_Index
        End Get
        Set(ByVal value As String)
            _LocationType_Index = value
        End Set
    End Property

    Public Property Zone_Index() As String
        Get
            Return _Zone_Index
        End Get
        Set(ByVal value As String)
            _Zone_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Ties the location to one layout object of the visual warehouse. The layout methods select,
    ''' count, sort, split, copy and delete by it.
    ''' </summary>
    Public Property Layout_Index() As String
        Get
            Return _Layout_Index
        End Get
        Set(ByVal value As String)
            _Layout_Index = value
        End Set
    End Property

    Public Property Max_Qty() As Double
        Get
            Return _Max_Qty
        End Get
        Set(ByVal value As Double)
            _Max_Qty = value
        End Set
    End Property

    Public Property Max_Volume() As Double
        Get
            Return _Max_Volume
        End Get
        Set(ByVal value As Double)
            _Max_Volume = value
        End Set
    End Property

    Public Property Max_Weight() As Double
        Get
            Return _Max_Weight
        End Get
        Set(ByVal value As Double)
            _Max_Weight = value
        End Set
    End Property

    Public Property Max_Pallet() As Double
        Get
            Return _Max_Pallet
        End Get
        Set(ByVal value As Double)
            _Max_Pallet = value
        End Set
    End Property

    Public Property Action_Id() As Integer
        Get
            Return _Action_Id
        End Get
        Set(ByVal value As Integer)
            _Action_Id = value
        End Set
    End Property

    Public Property score() As String
        Get
            Return _score
        End Get
        Set(ByVal value As String)
            _score = value
        End Set
    End Property
#End Region

#Region "Data access"
    ''' <summary>Runs a query with its values as @p0, @p1 ...; the rows go to DataTable and GetDataTable.</summary>
    Private Sub Fill(ByVal strSQL As String, ByVal ParamArray values() As Object)
        ' The returned table replaces the previous result outright. This is why the Top4 searches
        ' read _dataTable right after their Fill, before anything else can refill it.
        _dataTable = FillTable(strSQL, values)
    End Sub

    Private Function Scalar(ByVal strSQL As String, ByVal ParamArray values() As Object) As String
        ' Keeps the text so that ScalarOutput can show it after the call returns.
        _scalarOutput = ScalarText(strSQL, values)
        Return _scalarOutput
    End Function

    Private Sub Execute(ByVal strSQL As String, ByVal ParamArray values() As Object)
        ' Nothing is returned, so the writers built on this cannot tell how many rows changed.
        ExecSql(strSQL, values)
    End Sub

    Private Function ScalarInt(ByVal strSQL As String, ByVal ParamArray values() As Object) As Integer
        ' Val reads the leading number of the text and gives 0 for empty or non-numeric text, so a
        ' missing value counts as 0. For example, "3" gives 3 and "" gives 0.
        Return CInt(Val(Scalar(strSQL, values)))
    End Function
#End Region

#Region "Search"
    ''' <summary>Columns and extra conditions as the caller gives them ("" = all columns).</summary>
    Public Sub SearchData_Click(ByVal strField As String, ByVal strWhere As String)
        ' A blank field list selects every column. strWhere follows the status filter directly, so
        ' it must be empty or begin with AND, e.g. " AND Lock = 'A'".
        If strField.Trim = "" Then strField = "*"
        Fill(" SELECT " & strField & " FROM ms_Location WHERE status_id <> -1 " & strWhere)
    End Sub

    ''' <summary>Locations with their type and zone, for editing.</summary>
    Public Sub SearchData_Edit(ByVal strField As String, ByVal strWhere As String)
        ' The LEFT JOINs keep locations whose type or zone is missing, with NULL descriptions.
        ' strWhere, again starting with AND, must qualify columns such as LocationType_Index,
        ' which the joined tables also hold.
        Fill(" SELECT ms_Location.*, ms_LocationType.Description AS LocationType_Desc, ms_Zone.Description AS Zone_Desc " & _
             " FROM ms_Location LEFT JOIN ms_LocationType ON ms_Location.LocationType_Index = ms_LocationType.LocationType_Index " & _
             " LEFT JOIN ms_Zone ON ms_Location.Zone_Index = ms_Zone.Zone_Index " & _
             " WHERE ms_Location.status_id <> -1 " & strWhere & " ORDER BY ms_Location.Location_Alias ")
    End Sub

    Public Sub Select_location(ByVal strWhere As String)
        ' Same strWhere rule as SearchData_Click, but it returns every column, ordered by alias.
        Fill(" SELECT * FROM ms_Location WHERE status_id <> -1 " & strWhere & " ORDER BY Location_Alias ")
    End Sub

    ''' <summary>A location of a warehouse room (@p0, @p1) with the names of both, as the rack detail's setting grid shows them.</summary>
    Private Const WithNames As String = " SELECT L.*, W.Description AS Warehouse_Name, R.Description AS Room_Name FROM ms_Location L " & _
        " LEFT JOIN ms_Warehouse W ON W.Warehouse_Index = L.Warehouse_Index LEFT JOIN ms_Room R ON R.Room_Index = L.Room " & _
        " WHERE L.status_id <> -1 AND L.Warehouse_Index = @p0 AND L.Room = @p1 "

    Public Sub SelectLocation(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Lock As String)
        ' WithNames already uses @p0 and @p1, so the lock is bound as @p2. Row is ordered as
        ' stored here, without the int cast that the rack queries use.
        Fill(WithNames & " AND Lock = @p2 " & _
             " ORDER BY Row, Depth, Level ", Warehouse_Index, Room_Index, Lock)
    End Sub

    Public Sub SearchLocation_Layout(ByVal Layout_Index As String)
        ' Every location of one layout object, in grid order.
        Fill(" SELECT * FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 ORDER BY Row, Depth, Level ", Layout_Index)
    End Sub

    ''' <summary>The locations the caller's conditions select, with their warehouse and room names (WareName, Roomname); chkSelect ticks those in the given state (Action_Id).</summary>
    Public Sub Search_DataAllLocation_ByConfig(ByVal strWhere As String, ByVal Active As enuOperation_Active)
        ' The join sits inside the derived table A, so strWhere and the ORDER BY see its columns
        ' unqualified, including WareName, Roomname and chkSelect. For example, passing Reserv
        ' sets chkSelect to 1 exactly on the rows with Action_Id 2.
        Fill(" SELECT * FROM (SELECT CAST(CASE WHEN L.Action_Id = @p0 THEN 1 ELSE 0 END AS bit) AS chkSelect, L.*, W.Description AS WareName, R.Description AS Roomname " & _
             " FROM ms_Location L LEFT JOIN ms_Warehouse W ON W.Warehouse_Index = L.Warehouse_Index LEFT JOIN ms_Room R ON R.Room_Index = L.Room) A " & _
             " WHERE status_id <> -1 " & strWhere & " ORDER BY Location_Alias ", CInt(Active))
    End Sub

    ''' <summary>Locations in one state (Action_Id).</summary>
    Public Sub getLocation_Lock(ByVal Action_Id As Object)
        ' Val turns the object into a number first. So "3" selects blocked locations, and a
        ' non-numeric value selects state 0.
        Fill(" SELECT Location_Index, Location_Alias, Lock, Row, Depth, Level, Action_Id FROM ms_Location " & _
             " WHERE status_id <> -1 AND Action_Id = @p0 ORDER BY Location_Alias ", CInt(Val(Action_Id)))
    End Sub

    ''' <summary>The list of location states (Action_Id with its Thai and English name).</summary>
    Public Sub SelectLocationType(ByVal strWhere As String)
        ' A fixed list built in SQL. strWhere follows the derived table s directly, so it must be
        ' empty or start with WHERE, e.g. " WHERE Action_Id > 0".
        Fill(" SELECT * FROM (SELECT 0 AS Action_Id, N'ปิด' AS Status_Th, 'Close' AS Status_En " & _
             " UNION ALL SELECT 1, N'ใช้งาน', 'Active' UNION ALL SELECT 2, N'จอง', 'Reserve' " & _
             " UNION ALL SELECT 3, N'บล็อก', 'Block' UNION ALL SELECT 4, N'บล็อกเบิก', 'Block withdraw') s " & strWhere & _
             " ORDER BY Action_Id ")
    End Sub

    Public Sub Search_Lock(ByVal strWhere As String)
        ' Distinct rack names; strWhere starts with AND, as in SearchData_Click.
        Fill(" SELECT DISTINCT Lock FROM ms_Location WHERE status_id <> -1 " & strWhere & " ORDER BY Lock ")
    End Sub

    Public Sub Search_Lock(ByVal Warehouse_Index As String, ByVal Room_Index As String)
        ' Same distinct list, narrowed to one warehouse room by parameters instead of free text.
        Fill(" SELECT DISTINCT Lock FROM ms_Location WHERE status_id <> -1 AND Warehouse_Index = @p0 AND Room = @p1 ORDER BY Lock ", Warehouse_Index, Room_Index)
    End Sub

    Public Sub SelectLock(ByVal Warehouse_Index As String, ByVal Room_Index As String)
        ' Another name for the parameterised Search_Lock.
        Search_Lock(Warehouse_Index, Room_Index)
    End Sub

    Public Sub Search_Level(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Lock As String)
        ' Distinct levels of one rack, in ascending order.
        Fill(" SELECT DISTINCT Level FROM ms_Location WHERE status_id <> -1 AND Warehouse_Index = @p0 AND Room = @p1 AND Lock = @p2 ORDER BY Level ", Warehouse_Index, Room_Index, Lock)
    End Sub

    Public Sub SelectRow(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Lock As String)
        Fill(" SELECT DISTINCT Row FROM ms_Location WHERE status_id <> -1 AND Warehouse_Index = @p0 AND Room = @p1 AND Lock = @p2 ORDER BY Row ", Warehouse_Index, Room_Index, Lock)
    End Sub

    Public Sub SelectDepth_Level(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Row As String)
        ' An aggregate without GROUP BY returns one row even when nothing matches, with NumDepth
        ' and NumLevel NULL. The filter is by Row across every rack of the room, not by Lock.
        Fill(" SELECT MAX(Depth) AS NumDepth, MAX(Level) AS NumLevel FROM ms_Location WHERE status_id <> -1 AND Warehouse_Index = @p0 AND Room = @p1 AND Row = @p2 ", Warehouse_Index, Room_Index, Row)
    End Sub

    ''' <summary>The location at one depth and level of a row (with its score).</summary>
    Public Sub SelectViewScore(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Row As String, ByVal Depth As Integer, ByVal Level As Integer)
        ' Lock is not part of the filter, so more than one row can come back if several racks of
        ' the room share the same row, depth and level.
        Fill(" SELECT Location_Index, Location_Alias, Score FROM ms_Location WHERE status_id <> -1 AND Warehouse_Index = @p0 AND Room = @p1 " & _
             " AND Row = @p2 AND Depth = @p3 AND Level = @p4 ", Warehouse_Index, Room_Index, Row, Depth, Level)
    End Sub
#End Region

#Region "Layout (visual warehouse)"
    Public Sub Select3dMaxByLayoutIndex(ByVal Layout_Index As String)
        ' One row always comes back. Both maxima are NULL for a layout without locations, so check
        ' for DBNull before using them.
        Fill(" SELECT MAX(Depth) AS MaxDepth, MAX(Level) AS MaxLevel FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 ", Layout_Index)
    End Sub

    Public Sub SelectRowByLayoutIndex(ByVal Layout_Index As String)
        ' The distinct rows and depths give the slices that Select2DByRow and Select2DByDepth then
        ' read one at a time.
        Fill(" SELECT DISTINCT Row FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 ORDER BY Row ", Layout_Index)
    End Sub

    Public Sub SelectDepthByLayoutIndex(ByVal Layout_Index As String)
        Fill(" SELECT DISTINCT Depth FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 ORDER BY Depth ", Layout_Index)
    End Sub

    Public Sub Select2DByRow(ByVal Layout_Index As String, ByVal Row As Object)
        ' Row is bound as text; CStr turns a Nothing row into an empty string.
        Fill(" SELECT * FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 AND Row = @p1 ORDER BY Depth, Level ", Layout_Index, CStr(Row))
    End Sub

    Public Sub Select2DByDepth(ByVal Layout_Index As String, ByVal Depth As Object)
        ' CInt needs a numeric Depth. A string such as "2" converts, while text such as "A" throws
        ' InvalidCastException before any SQL runs.
        Fill(" SELECT * FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 AND Depth = @p1 ORDER BY Row, Level ", Layout_Index, CInt(Depth))
    End Sub

    Public Sub Select3dMaxToBeRackByLock(ByVal Lock As String, ByVal Room_Index As String, ByVal Warehouse_Index As String)
        ' Row is cast to int, so MaxRow is the numeric maximum. For example, rows 2 and 10 give
        ' 10, whereas a text MAX would give 2.
        Fill(" SELECT MAX(CAST(Row AS int)) AS MaxRow, MAX(Depth) AS MaxDepth, MAX(Level) AS MaxLevel FROM ms_Location WHERE status_id <> -1 AND Lock = @p0 AND Room = @p1 AND Warehouse_Index = @p2 ", Lock, Room_Index, Warehouse_Index)
    End Sub

    Public Sub SelectRowToBeRackByLock(ByVal Lock As String, ByVal Room_Index As String, ByVal Warehouse_Index As String)
        ' Rack-based counterparts of the layout queries. The arguments are Lock, Room and
        ' Warehouse in that order, matching @p0 to @p2.
        Fill(" SELECT DISTINCT Row FROM ms_Location WHERE status_id <> -1 AND Lock = @p0 AND Room = @p1 AND Warehouse_Index = @p2 ORDER BY Row ", Lock, Room_Index, Warehouse_Index)
    End Sub

    Public Sub SelectDepthToBeRackByLock(ByVal Lock As String, ByVal Room_Index As String, ByVal Warehouse_Index As String)
        Fill(" SELECT DISTINCT Depth FROM ms_Location WHERE status_id <> -1 AND Lock = @p0 AND Room = @p1 AND Warehouse_Index = @p2 ORDER BY Depth ", Lock, Room_Index, Warehouse_Index)
    End Sub

    Public Sub Select2DToBeRackByRow(ByVal Lock As String, ByVal Row As Object, ByVal Room_Index As String, ByVal Warehouse_Index As String)
        ' Same slice as Select2DByRow, but for one rack; Lock is @p0 and Row is @p1.
        Fill(" SELECT * FROM ms_Location WHERE status_id <> -1 AND Lock = @p0 AND Row = @p1 AND Room = @p2 AND Warehouse_Index = @p3 ORDER BY Depth, Level ", Lock, CStr(Row), Room_Index, Warehouse_Index)
    End Sub

    Public Sub Select2DToBeRackByDepth(ByVal Lock As String, ByVal Depth As Object, ByVal Room_Index As String, ByVal Warehouse_Index As String)
        ' Always ascending. The rack's stored order comes from getSortAsc_Lock, whose result can
        ' be passed to Select2DToBeRackByDepthV2.
        Select2DToBeRackByDepthV2(Lock, Depth, Room_Index, Warehouse_Index, True)
    End Sub

    ''' <summary>One depth of a rack, level by level, rows ascending or descending.</summary>
    Public Sub Select2DToBeRackByDepthV2(ByVal Lock As String, ByVal Depth As Object, ByVal Room_Index As String, ByVal Warehouse_Index As String, ByVal SortAsc As Boolean)
        ' Only the Row cast takes ASC or DESC; Level stays ascending. So with SortAsc False, rows
        ' 1, 2 and 10 on level 1 come out as 10, 2, 1, and then level 2 starts.
        Fill(" SELECT * FROM ms_Location WHERE status_id <> -1 AND Lock = @p0 AND Depth = @p1 AND Room = @p2 AND Warehouse_Index = @p3 " & _
             " ORDER BY Level, CAST(Row AS int) " & If(SortAsc, "ASC", "DESC"), Lock, CInt(Depth), Room_Index, Warehouse_Index)
    End Sub

    ''' <summary>False when the rack's rows are set (Update_Sort) to run backwards.</summary>
    Public Function getSortAsc_Lock(ByVal Lock As String, ByVal Room_Index As String, ByVal Warehouse_Index As String) As Boolean
        ' MAX(Sort) is 1 as soon as one location of the rack has Sort 1, and ISNULL turns an
        ' unsorted or empty rack into 0. So True means ascending.
        Return ScalarInt(" SELECT ISNULL(MAX(Sort), 0) FROM ms_Location WHERE status_id <> -1 AND Lock = @p0 AND Room = @p1 AND Warehouse_Index = @p2 ", Lock, Room_Index, Warehouse_Index) = 0
    End Function

    ''' <summary>Sets the row order of the locations of a layout (True: backwards).</summary>
    Public Sub Update_Sort(ByVal Layout_Index As String, ByVal SortDesc As Boolean)
        ' Sort is set per layout here but read per rack in getSortAsc_Lock. A rack that spans
        ' layouts with different settings therefore reads as descending.
        Execute(" UPDATE ms_Location SET Sort = @p1 WHERE Layout_Index = @p0 ", Layout_Index, If(SortDesc, 1, 0))
    End Sub

    Public Sub SelectLocationLayoutIndex(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Layout_Index As String)
        ' Layout version of SelectLocation: WithNames binds @p0 and @p1, and the layout goes in as
        ' @p2.
        Fill(WithNames & " AND Layout_Index = @p2 ORDER BY Row, Depth, Level ", Warehouse_Index, Room_Index, Layout_Index)
    End Sub

    Public Sub SelectLocationLock(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Lock As String)
        SelectLocation(Warehouse_Index, Room_Index, Lock)
    End Sub

    Public Sub SelectLocationLockByDepth(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Lock As String, ByVal Depth As Object)
        ' Depth is bound as @p3 and must convert with CInt.
        Fill(WithNames & " AND Lock = @p2 AND Depth = @p3 ORDER BY Row, Level ", Warehouse_Index, Room_Index, Lock, CInt(Depth))
    End Sub

    Public Sub SelectLocationLockByRow(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Lock As String, ByVal Row As Object)
        ' Row is bound as @p3, as text.
        Fill(WithNames & " AND Lock = @p2 AND Row = @p3 ORDER BY Depth, Level ", Warehouse_Index, Room_Index, Lock, CStr(Row))
    End Sub

    Public Sub SelectCurQtyByFloorloadLayoutIndex(ByVal Layout_Index As String)
        ' Current quantity against the maximum, plus the state, for each location of a floor
        ' layout.
        Fill(" SELECT Location_Index, Location_Alias, Current_Qty, Max_Qty, Action_Id FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 ", Layout_Index)
    End Sub

    Public Sub selectLocationAliasByFloorLayoutIndex(ByVal Layout_Index As String)
        Fill(" SELECT Location_Index, Location_Alias FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 ", Layout_Index)
    End Sub

    ''' <summary>True when a location of the layout is blocked.</summary>
    Public Function ChkBlock_Location(ByVal Layout_Index As String) As Boolean
        ' Counts only Block (3); locations in Block_WD (4) do not make this True.
        Return chkLayout_Status(Layout_Index, enuOperation_Active.Block) > 0
    End Function

    ''' <summary>How many locations of the layout are in the state (Action_Id).</summary>
    Public Function chkLayout_Status(ByVal Layout_Index As String, ByVal Action_Id As Integer) As Integer
        ' Any integer is accepted as the state. An unknown layout or an unused state simply counts
        ' 0.
        Return ScalarInt(" SELECT COUNT(*) FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 AND Action_Id = @p1 ", Layout_Index, Action_Id)
    End Function

    ''' <summary>How many locations of the layout hold stock.</summary>
    Public Function numLayout_Used(ByVal Layout_Index As String) As Integer
        ' A NULL Current_Qty counts as empty.
        Return ScalarInt(" SELECT COUNT(*) FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 AND ISNULL(Current_Qty, 0) > 0 ", Layout_Index)
    End Function

    ''' <summary>True when the layout has locations and each is filled to its Max_Qty.</summary>
    Public Function isUSE_FULL(ByVal Layout_Index As String) As Boolean
        ' The inner SUM counts locations that are not full, and a Max_Qty of 0 or NULL is always
        ' counted as not full. For example, maxima of 10, 10 and 10 with stock of 10, 12 and 9
        ' leave one location not full, so the result is False. A layout with no locations also
        ' gives False.
        Return ScalarInt(" SELECT CASE WHEN COUNT(*) > 0 AND SUM(CASE WHEN ISNULL(Current_Qty, 0) >= ISNULL(Max_Qty, 0) AND ISNULL(Max_Qty, 0) > 0 THEN 0 ELSE 1 END) = 0 THEN 1 ELSE 0 END " & _
                         " FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 ", Layout_Index) = 1
    End Function

    ''' <summary>True when no location of the layout holds stock.</summary>
    Public Function isUSE_EMPTY(ByVal Layout_Index As String) As Boolean
        ' Built on numLayout_Used, so a layout with no locations counts as empty.
        Return numLayout_Used(Layout_Index) = 0
    End Function

    Public Function isUSE_FULLLocation_DashBoard(ByVal Location_Index As String, ByVal Layout_Index As String) As Boolean
        ' Checks one location and, unlike the layout checks, does not skip rows whose status_id is
        ' -1.
        Return ScalarInt(" SELECT COUNT(*) FROM ms_Location WHERE Location_Index = @p0 AND Layout_Index = @p1 " & _
                         " AND ISNULL(Max_Qty, 0) > 0 AND ISNULL(Current_Qty, 0) >= Max_Qty ", Location_Index, Layout_Index) > 0
    End Function

    ''' <summary>
    ''' Open (True) puts the locations in the state; close (False) takes them out of it: a closed
    ''' Active becomes Close, any other closed state goes back to Active. With no Location_Index
    ''' every location of the layout changes.
    ''' </summary>
    Public Function Update_Action_Id(ByVal isOpen As Boolean, ByVal Layout_Index As String, ByVal Location_Index As String, ByVal Active As enuOperation_Active) As Boolean
        Dim newAction As Integer
        ' The enum converts to its integer value here. For example, isOpen False with Block gives
        ' newAction 1, which releases the blocked location.
        If isOpen Then
            newAction = Active
        ElseIf Active = enuOperation_Active.Active Then
            newAction = enuOperation_Active.Close
        Else
            newAction = enuOperation_Active.Active
        End If
        ' VB string comparison treats Nothing like "", so a missing Location_Index also updates
        ' the whole layout.
        If Location_Index <> "" Then
            Execute(" UPDATE ms_Location SET Action_Id = @p0 WHERE Location_Index = @p1 ", newAction, Location_Index)
        Else
            Execute(" UPDATE ms_Location SET Action_Id = @p0 WHERE Layout_Index = @p1 ", newAction, Layout_Index)
        End If
        Return True
    End Function

    ''' <summary>Summary of a room: locations, used, empty, blocked, reserved, closed and active (Action_Id); no row for a room without locations.</summary>
    Public Sub SearchLocation_Summary(ByVal Warehouse_Index As String, ByVal Room_Index As String)
        ' Grouping one room yields a single row. isBlock adds both block states (3 and 4), and the
        ' active count comes back under the column name Action_Id. For example, 10 locations with
        ' stock in 4 give Num_Use 4 and Num_Empty 6.
        Fill(" SELECT COUNT(*) AS Num_Location, " & _
             " SUM(CASE WHEN ISNULL(Current_Qty, 0) > 0 THEN 1 ELSE 0 END) AS Num_Use, " & _
             " SUM(CASE WHEN ISNULL(Current_Qty, 0) > 0 THEN 0 ELSE 1 END) AS Num_Empty, " & _
             " SUM(CASE WHEN Action_Id IN (3, 4) THEN 1 ELSE 0 END) AS isBlock, " & _
             " SUM(CASE WHEN Action_Id = 2 THEN 1 ELSE 0 END) AS isReserv, " & _
             " SUM(CASE WHEN Action_Id = 0 THEN 1 ELSE 0 END) AS isNonActive, " & _
             " SUM(CASE WHEN Action_Id = 1 THEN 1 ELSE 0 END) AS Action_Id " & _
             " FROM ms_Location WHERE status_id <> -1 AND Warehouse_Index = @p0 AND Room = @p1 GROUP BY Warehouse_Index, Room ", Warehouse_Index, Room_Index)
    End Sub

    Private Const SQL_USED_BY_SKU As String = _
        " FROM tb_LocationBalance INNER JOIN ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index " & _
        " INNER JOIN ms_SKU ON tb_LocationBalance.Sku_Index = ms_SKU.Sku_Index " & _
        " WHERE tb_LocationBalance.Qty_Bal > 0 AND ms_Location.Warehouse_Index = @p0 AND ms_Location.Room = @p1 "

    ''' <summary>
    ''' The denominator for the percentages is all non-deleted locations of the room. NULLIF turns 0
    ''' into NULL, so an empty room gives a NULL percentage instead of a divide-by-zero error.
    ''' </summary>
    Private Const SQL_ROOM_LOCATIONS As String = _
        " NULLIF((SELECT COUNT(*) FROM ms_Location WHERE status_id <> -1 AND Warehouse_Index = @p0 AND Room = @p1), 0) "

    ''' <summary>
    ''' The four customers using most locations of the room (Customer_Name, Percent_All_Customer);
    ''' returns their indexes as a quoted list for Search_SpacUse_ByCustomer_NotTop4.
    ''' </summary>
    Public Function Search_SpacUse_ByCustomer_Top4(ByVal Warehouse_Index As String, ByVal Room_Index As String) As String
        ' COUNT DISTINCT counts each location once per customer, and 100.0 keeps the decimals: 5
        ' of 20 room locations give 25.0. A location holding stock of two customers counts for
        ' both, so the percentages can add up to more than 100.
        Fill(" SELECT TOP 4 ms_SKU.Customer_Index, MAX(ms_Customer.Customer_Name) AS Customer_Name, " & _
             " COUNT(DISTINCT ms_Location.Location_Index) * 100.0 / " & SQL_ROOM_LOCATIONS & " AS Percent_All_Customer " & _
             SQL_USED_BY_SKU.Replace("WHERE", "LEFT JOIN ms_Customer ON ms_SKU.Customer_Index = ms_Customer.Customer_Index WHERE") & _
             " GROUP BY ms_SKU.Customer_Index ORDER BY COUNT(DISTINCT ms_Location.Location_Index) DESC ", Warehouse_Index, Room_Index)
        ' Read straight after the Fill. The result goes unchanged into the Top4 argument of
        ' Search_SpacUse_ByCustomer_NotTop4.
        Return QuotedList(_dataTable, "Customer_Index")
    End Function

    ''' <summary>All other customers together, as one row named "Other" (none when no other customer's stock is in the room).</summary>
    Public Sub Search_SpacUse_ByCustomer_NotTop4(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Top4 As String)
        ' An empty Top4 drops the NOT IN clause, so Other then covers every customer in the room.
        ' Grouping by warehouse and room gives one row, or none when no balance matches.
        Fill(" SELECT 'Other' AS Customer_Name, COUNT(DISTINCT ms_Location.Location_Index) * 100.0 / " & SQL_ROOM_LOCATIONS & " AS Percent_All_Customer " & _
             SQL_USED_BY_SKU & If(Top4 <> "", " AND ms_SKU.Customer_Index NOT IN (" & Top4 & ") ", "") & " GROUP BY ms_Location.Warehouse_Index, ms_Location.Room ", Warehouse_Index, Room_Index)
    End Sub

    ''' <summary>The four product types using most locations (ProductType_Des, Percent_All_ProductType); returns their indexes as a quoted list.</summary>
    Public Function SearchLocation_Summary_ProductType_Top4(ByVal Warehouse_Index As String, ByVal Room_Index As String) As String
        ' Product types are reached through the SKU's product. The LEFT JOIN keeps a type whose
        ' description row is missing.
        Fill(" SELECT TOP 4 ms_Product.ProductType_Index, MAX(ms_ProductType.Description) AS ProductType_Des, " & _
             " COUNT(DISTINCT ms_Location.Location_Index) * 100.0 / " & SQL_ROOM_LOCATIONS & " AS Percent_All_ProductType " & _
             SQL_USED_BY_SKU.Replace("WHERE", "INNER JOIN ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index " & _
             " LEFT JOIN ms_ProductType ON ms_Product.ProductType_Index = ms_ProductType.ProductType_Index WHERE") & _
             " GROUP BY ms_Product.ProductType_Index ORDER BY COUNT(DISTINCT ms_Location.Location_Index) DESC ", Warehouse_Index, Room_Index)
        ' Feeds the Top4 argument of SearchLocation_Summary_ProductType_NoTop4.
        Return QuotedList(_dataTable, "ProductType_Index")
    End Function

    Public Sub SearchLocation_Summary_ProductType_NoTop4(ByVal Warehouse_Index As String, ByVal Room_Index As String, ByVal Top4 As String)
        ' Mirrors the customer version. Only the product join is needed here, because the name
        ' column is fixed to 'Other'.
        Fill(" SELECT 'Other' AS ProductType_Des, COUNT(DISTINCT ms_Location.Location_Index) * 100.0 / " & SQL_ROOM_LOCATIONS & " AS Percent_All_ProductType " & _
             SQL_USED_BY_SKU.Replace("WHERE", "INNER JOIN ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index WHERE") & _
             If(Top4 <> "", " AND ms_Product.ProductType_Index NOT IN (" & Top4 & ") ", "") & " GROUP BY ms_Location.Warehouse_Index, ms_Location.Room ", Warehouse_Index, Room_Index)
    End Sub

    ''' <summary>
    ''' Wraps each value in quotes and doubles any embedded quote, so the list can sit inside NOT
    ''' IN; for example, C01 and A'B give 'C01','A''B'. DBNull values are skipped, and no rows give
    ''' "".
    ''' </summary>
    Private Shared Function QuotedList(ByVal dt As DataTable, ByVal column As String) As String
        Dim items As New List(Of String)
        For Each dr As DataRow In dt.Rows
            If Not IsDBNull(dr(column)) Then items.Add("'" & dr(column).ToString.Replace("'", "''") & "'")
        Next
        Return String.Join(",", items.ToArray)
    End Function
#End Region

#Region "Put away checks"
    Public Function isExistLocation_ALias(ByVal Location_Alias As Object) As Boolean
        ' Counts any non-deleted location with this alias, whatever its state.
        Return ScalarInt(" SELECT COUNT(*) FROM ms_Location WHERE status_id <> -1 AND Location_Alias = @p0 ", CStr(Location_Alias)) > 0
    End Function

    ''' <summary>True when the location exists and is neither blocked nor closed.</summary>
    Public Function Chk_Alias(ByVal Location_Alias As String) As Boolean
        ' A NULL Action_Id counts as active, and Reserv (2) and Block_WD (4) still pass.
        Return ScalarInt(" SELECT COUNT(*) FROM ms_Location WHERE status_id <> -1 AND Location_Alias = @p0 AND ISNULL(Action_Id, 1) NOT IN (0, 3) ", Location_Alias) > 0
    End Function

    ''' <summary>True when the quantity still fits in the location.</summary>
    Public Function ChkQty_Alias(ByVal Location_Alias As String, ByVal Qty As Double) As Boolean
        ' An alias with no location cannot overflow, so this returns True for it; existence is
        ' tested by Chk_Alias.
        Return Not isOverFlow_Qty(Location_Alias, Qty)
    End Function

    ''' <summary>True when the quantity would take the location past its Max_Qty (a Max_Qty of 0 has no limit).</summary>
    Public Function isOverFlow_Qty(ByVal Location_Alias As Object, ByVal Qty As Double) As Boolean
        ' For example, with Max_Qty 100 and Current_Qty 80, Qty 20 reaches 100, which is not over
        ' the limit, while Qty 30 reaches 110 and returns True.
        Return ScalarInt(" SELECT COUNT(*) FROM ms_Location WHERE status_id <> -1 AND Location_Alias = @p0 " & _
                         " AND ISNULL(Max_Qty, 0) > 0 AND ISNULL(Current_Qty, 0) + @p1 > Max_Qty ", CStr(Location_Alias), Qty) > 0
    End Function

    ''' <summary>True when a tag of this number is already kept.</summary>
    Public Function isExistTag_Number(ByVal Tag_No As Object) As Boolean
        ' A NULL TAG_Status counts as kept; only status -1 is ignored.
        Return ScalarInt(" SELECT COUNT(*) FROM tb_TAG WHERE Tag_No = @p0 AND ISNULL(TAG_Status, 0) <> -1 ", CStr(Tag_No)) > 0
    End Function

    Public Function getLocation_Index(ByVal Location_Alias As Object) As String
        ' TOP 1 has no ORDER BY, so if several non-deleted rows share the alias, which index comes
        ' back is not fixed.
        Return Scalar(" SELECT TOP 1 Location_Index FROM ms_Location WHERE status_id <> -1 AND Location_Alias = @p0 ", CStr(Location_Alias))
    End Function
#End Region

#Region "Save"
    Private Function Values(ByVal obj As ms_Location) As Object()
        ' Array position is the parameter number, from index 0 for @p0 (Location_Index) to 16 for
        ' @p16 (user name). Insert and UpdateLocation both use this order, so adding a column
        ' means keeping both SQL texts in step with it.
        Return New Object() {obj.Location_Index, obj.Location_Alias, obj.Warehouse_Index, obj.Room, obj.Lock, obj.Row, obj.Depth, obj.Level, _
                             obj.LocationType_Index, obj.Zone_Index, obj.Layout_Index, obj.Max_Qty, obj.Max_Volume, obj.Max_Weight, _
                             obj.Max_Pallet, obj.Action_Id, W_Module.WV_UserName}
    End Function

    ''' <summary>Adds every location of the list (each gets a new Location_Index).</summary>
    Public Function Insert() As Boolean
        For Each obj As ms_Location In _objLocationList
            ' Assigned on the list object itself, so the caller's objects carry their new keys
            ' afterwards; any index set earlier is overwritten.
            obj.Location_Index = New Sy_AutoNumber().getSys_Value("Location_Index")
            ' @p1 fills both Location_Id and Location_Alias. Current quantity, volume, weight and
            ' pallets start at 0, and status_id starts at 0.
            Execute(" INSERT INTO ms_Location (Location_Index, Location_Id, Location_Alias, Warehouse_Index, Room, Lock, Row, Depth, Level, " & _
                    " LocationType_Index, Zone_Index, Layout_Index, Max_Qty, Max_Volume, Max_Weight, Max_Pallet, Action_Id, " & _
                    " Current_Qty, Current_Volume, Current_Weight, Pallet_Current, status_id, add_by, add_date) " & _
                    " VALUES (@p0, @p1, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, 0, 0, 0, 0, 0, @p16, getdate()) ", Values(obj))
        Next
        Return True
    End Function

    ''' <summary>Writes every location of the list back by Location_Index.</summary>
    Public Function Update() As Boolean
        For Each obj As ms_Location In _objLocationList
            ' Each list item is written in full except score, which only UpdateSingle sets.
            UpdateLocation(obj)
        Next
        Return True
    End Function

    ''' <summary>Writes back by Location_Index what the rack detail's setting grid holds (alias, lock, maxima, type, zone, state, score).</summary>
    Public Function UpdateSingle() As Boolean
        ' Uses this instance's own properties, not the list. Warehouse, room, row, depth, level
        ' and layout keep their stored values.
        Execute(" UPDATE ms_Location SET Location_Alias = @p1, Lock = @p2, Max_Qty = @p3, Max_Volume = @p4, Max_Weight = @p5, Max_Pallet = @p6, LocationType_Index = @p7, " & _
                " Zone_Index = @p8, Action_Id = @p9, score = @p10, update_by = @p11, update_date = getdate() WHERE Location_Index = @p0 ", _
                Location_Index, Location_Alias, Lock, Max_Qty, Max_Volume, Max_Weight, Max_Pallet, LocationType_Index, Zone_Index, Action_Id, score, W_Module.WV_UserName)
        Return True
    End Function

    Private Sub UpdateLocation(ByVal obj As ms_Location)
        ' @p0 is used only in the WHERE, so Location_Index itself never changes.
        Execute(" UPDATE ms_Location SET Location_Alias = @p1, Warehouse_Index = @p2, Room = @p3, Lock = @p4, Row = @p5, Depth = @p6, " & _
                " Level = @p7, LocationType_Index = @p8, Zone_Index = @p9, Layout_Index = @p10, Max_Qty = @p11, Max_Volume = @p12, " & _
                " Max_Weight = @p13, Max_Pallet = @p14, Action_Id = @p15, update_by = @p16, update_date = getdate() " & _
                " WHERE Location_Index = @p0 ", Values(obj))
    End Sub

    ''' <summary>Keeps the number of parts the layout is split into.</summary>
    Public Sub UpdateSplit(ByVal Layout_Index As String, ByVal Split As Integer)
        ' Every location of the layout gets the same Split value.
        Execute(" UPDATE ms_Location SET Split = @p1 WHERE Layout_Index = @p0 ", Layout_Index, Split)
    End Sub

    ''' <summary>Frees a reserved location (Action_Id back to Active).</summary>
    Public Sub UpdateUnlock(ByVal Location_Index As Object)
        ' Sets state 1 whatever the current state, so a blocked or closed location also becomes
        ' active.
        Execute(" UPDATE ms_Location SET Action_Id = 1 WHERE Location_Index = @p0 ", CStr(Location_Index))
    End Sub

    ''' <summary>Marks a location deleted; False when it still holds stock.</summary>
    Public Function Delete(ByVal Location_Index As String) As Boolean
        ' The stock check ignores status_id, so a deleted location that still holds stock also
        ' returns False.
        If ScalarInt(" SELECT COUNT(*) FROM ms_Location WHERE Location_Index = @p0 AND ISNULL(Current_Qty, 0) > 0 ", Location_Index) > 0 Then Return False
        ' The row stays in the table, but the status_id <> -1 filters hide it from the searches.
        Execute(" UPDATE ms_Location SET status_id = -1, update_by = @p1, update_date = getdate() WHERE Location_Index = @p0 ", Location_Index, W_Module.WV_UserName)
        Return True
    End Function

    ''' <summary>Deletes every location of a layout object.</summary>
    Public Sub Delete_Location_Layout(ByVal Layout_Index As Object)
        ' Unlike Delete, there is no stock check, and update_by is not set.
        Execute(" UPDATE ms_Location SET status_id = -1 WHERE Layout_Index = @p0 ", CStr(Layout_Index))
    End Sub

    ''' <summary>Copies the locations of a layout to a new layout (copy number Count); returns the new Layout_Index.</summary>
    Public Function InsertCopyLocation_Layout(ByVal Layout_Index As String, ByVal Count As Integer) As String
        ' One new layout key serves the whole copy. It is drawn before any row is copied and is
        ' returned even when the layout has no locations.
        Dim newLayout As String = New Sy_AutoNumber().getSys_Value("Layout_Index")
        Fill(" SELECT * FROM ms_Location WHERE status_id <> -1 AND Layout_Index = @p0 ", Layout_Index)
        ' Loops over a snapshot of the rows just filled.
        For Each dr As DataRow In _dataTable.Copy.Rows
            ' Each row is copied in SQL from its source row, bound as @p0, and gets a fresh
            ' Location_Index. The alias gains the copy number: A-01-01 with Count 2 becomes
            ' A-01-01-2. The copy is Active with zero stock, and Sort, Split and score are not
            ' carried over.
            Execute(" INSERT INTO ms_Location (Location_Index, Location_Id, Location_Alias, Warehouse_Index, Room, Lock, Row, Depth, Level, " & _
                    " LocationType_Index, Zone_Index, Layout_Index, Max_Qty, Max_Volume, Max_Weight, Max_Pallet, Action_Id, " & _
                    " Current_Qty, Current_Volume, Current_Weight, Pallet_Current, status_id, add_by, add_date) " & _
                    " SELECT @p1, @p2, @p2, Warehouse_Index, Room, Lock, Row, Depth, Level, LocationType_Index, Zone_Index, @p3, " & _
                    " Max_Qty, Max_Volume, Max_Weight, Max_Pallet, 1, 0, 0, 0, 0, 0, @p4, getdate() FROM ms_Location WHERE Location_Index = @p0 ", _
                    dr("Location_Index").ToString, New Sy_AutoNumber().getSys_Value("Location_Index"), dr("Location_Alias").ToString & "-" & Count, newLayout, W_Module.WV_UserName)
        Next
        Return newLayout
    End Function
#End Region

End Class
