' Keeps the drawing attributes of one object on a room layout (position, size, colors, border,
' font, text) as plain properties, and reads and writes them in SQL Server through members
' inherited from DBType_SQLServer. Every database method follows the same order: clear and fill
' SQLServerCommand.Parameters, assign SetSQLString, call connectDB, run EXEC_DataAdapter or
' EXEC_Command, and call disconnectDB in Finally so the connection closes on success and on
' failure. The operation type given to the constructor decides what SaveData does: ADDNEW inserts
' every item of the list passed to the constructor inside one transaction, and DELETE calls
' Delete. All methods share one command object and its parameter list, so calls on one instance
' must run one after another, never at the same time.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.DBType_SQLServer

''' <summary>
''' An instance plays one of two roles: a single layout object whose own fields Update and Delete
''' read, or a batch holder whose _objItemCollection Insert walks item by item.
''' </summary>
Public Class ms_Layout
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Declare Value"
    ''' <summary>
    ''' Receives GetDataTable after a query runs and is read through the DataTable property. The
    ''' one-argument SelectAllObjectInLayout is the only method whose Finally block does not set it
    ''' back to Nothing, so only its rows are still here when the call returns.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""
    ''' <summary>
    ''' Row key: Update matches ms_Layout rows on it in its WHERE clause, and Delete matches
    ''' ms_Location rows on it. Every method binds it as VarChar of size 13, so a longer value is
    ''' cut to its first 13 characters when sent.
    ''' </summary>
    Private _Layout_Index As String = ""
    Private _ControlType As String = ""
    Private _ObjectName As String = ""
    Private _ObjectType As String = ""
    Private _BackColor As Integer = 0
    Private _BackGroundImage As String = ""
    Private _BackGroundImageLayout As Integer = 0
    Private _BackStyle As Integer = 0
    Private _BorderColor As Integer = 0
    Private _BorderStyle As Integer = 0
    Private _BorderWidth As Integer = 0
    Private _CornerRadius As Integer = 0
    Private _Enabled As Boolean = False
    Private _FillColor As Integer = 0
    Private _FillGradientColor As Integer = 0
    Private _FillGradientStyle As Integer = 0
    Private _FillStyle As Integer = 0
    Private _SelectionColor As Integer = 0
    Private _SizeWidth As Integer = 0
    Private _SizeHeight As Integer = 0
    Private _LocationX As Integer = 0
    Private _LocationY As Integer = 0
    ''' <summary>
    ''' Sent as VarChar 50, and used with Layer as the sort order of the two-key
    ''' SelectAllObjectInLayout, so rows come back grouped by text first.
    ''' </summary>
    Private _Text As String = ""
    Private _TextHorizontal As Boolean = False
    Private _FontName As String = ""
    ''' <summary>
    ''' Kept as Double because both Insert and Update bind it as SqlDbType.Float.
    ''' </summary>
    Private _FontSize As Double = 0
    Private _FontUnit As String = ""
    Private _FontBold As Boolean = False
    Private _FontGdiCharSet As Integer = 0
    Private _FontGdiVerticalFont As Boolean = False
    Private _FontItalic As Boolean = False
    Private _FontStrikeOut As Boolean = False
    Private _FontUnderLine As Boolean = False
    ''' <summary>
    ''' Written only by Update; Insert ignores this field and stores WV_UserName as the creator
    ''' instead.
    ''' </summary>
    Private _add_by As String = ""
    ''' <summary>
    ''' Starts as the moment the instance was constructed. Insert ignores it and lets the server
    ''' stamp getdate(), while Update writes it back as SmallDateTime, so an instance that was never
    ''' loaded from the table overwrites the stored creation time with its construction time,
    ''' rounded to the minute.
    ''' </summary>
    Private _add_date As Date = Date.Now
    ''' <summary>
    ''' Update writes this value; Insert stores WV_Branch_ID in both add_branch and update_branch
    ''' instead.
    ''' </summary>
    Private _add_branch As Integer = 0
    Private _update_by As String = ""
    Private _update_date As Date = Date.Now
    Private _update_branch As Integer = 0
    ''' <summary>
    ''' The selects on MS_Layout, VIEW_Layout_Location and VIEW_Search_2D keep only rows whose
    ''' status_id is 0, so a row saved with any other value stays in the table but drops out of
    ''' those reads.
    ''' </summary>
    Private _status_id As Integer = 0
    Private _Room_Index As String = ""
    ''' <summary>
    ''' Together with Room_Index this scopes the multi-argument selects and DELETE_LAYOUT, which
    ''' removes every MS_Layout row carrying the same pair regardless of status_id.
    ''' </summary>
    Private _Warehouse_Index As String = ""
    ''' <summary>
    ''' Serves as the loop variable of Insert's For Each, so after the loop it still points at the
    ''' last item of the batch, and Insert returns that item's Room_Index.
    ''' </summary>
    Private _objItem As ms_Layout
    ''' <summary>
    ''' Set only by the three-argument constructor; Insert walks it in list order, so a caller must
    ''' build the instance that way before calling SaveData in ADDNEW mode.
    ''' </summary>
    Private _objItemCollection As List(Of ms_Layout)
    ''' <summary>
    ''' Stored as Int of size 4 by Insert and Update.
    ''' </summary>
    Private _Split As Integer = 0
    Private _SortAsc As Boolean = True
    ''' <summary>
    ''' Second sort key, after Text, in the two-key SelectAllObjectInLayout; stored as Int of size
    ''' 4.
    ''' </summary>
    Private _Layer As Integer = 0

    ''' <summary>
    ''' SaveData acts on ADDNEW and DELETE only; UPDATE, SEARCH and NULL fall through its Select
    ''' Case and return an empty string.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

    ''' <summary>
    ''' A field of enum type starts at 0, so an instance built with the parameterless constructor
    ''' holds ADDNEW.
    ''' </summary>
    Private objStatus As enuOperation_Type

#End Region

#Region "Properties"


    ''' <summary>
    ''' Returns whatever _dataTable holds at that moment; see the field for which calls still leave
    ''' rows in it.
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


    Public Property Layout_Index() As String
        Get
            Return _Layout_Index
        End Get
        Set(ByVal Value As String)
            _Layout_Index = Value
        End Set
    End Property

    Public Property ControlType() As String
        Get
            Return _ControlType
        End Get
        Set(ByVal Value As String)
            _ControlType = Value
        End Set
    End Property

    Public Property ObjectName() As String
        Get
            Return _ObjectName
        End Get
        Set(ByVal Value As String)
            _ObjectName = Value
        End Set
    End Property

    Public Property ObjectType() As String
        Get
            Return _ObjectType
        End Get
        Set(ByVal Value As String)
            _ObjectType = Value
        End Set
    End Property

    Public Property BackColor() As Integer
        Get
            Return _BackColor
        End Get
        Set(ByVal Value As Integer)
            _BackColor = Value
        End Set
    End Property

    Public Property BackGroundImage() As String
        Get
            Return _BackGroundImage
        End Get
        Set(ByVal Value As String)
            _BackGroundImage = Value
        End Set
    End Property

    Public Property BackGroundImageLayout() As Integer
        Get
            Return _BackGroundImageLayout
        End Get
        Set(ByVal Value As Integer)
            _BackGroundImageLayout = Value
        End Set
    End Property

    Public Property BackStyle() As Integer
        Get
            Return _BackStyle
        End Get
        Set(ByVal Value As Integer)
            _BackStyle = Value
        End Set
    End Property

    Public Property BorderColor() As Integer
        Get
            Return _BorderColor
        End Get
        Set(ByVal Value As Integer)
            _BorderColor = Value
        End Set
    End Property

    Public Property BorderStyle() As Integer
        Get
            Return _BorderStyle
        End Get
        Set(ByVal Value As Integer)
            _BorderStyle = Value
        End Set
    End Property

    Public Property BorderWidth() As Integer
        Get
            Return _BorderWidth
        End Get
        Set(ByVal Value As Integer)
            _BorderWidth = Value
        End Set
    End Property

    Public Property CornerRadius() As Integer
        Get
            Return _CornerRadius
        End Get
        Set(ByVal Value As Integer)
            _CornerRadius = Value
        End Set
    End Property

    ''' <summary>
    ''' Bound as SqlDbType.Bit, so True is stored as 1 and False as 0; TextHorizontal, FontBold,
    ''' FontGdiVerticalFont, FontItalic, FontStrikeOut and FontUnderLine are bound the same way.
    ''' </summary>
    Public Property Enabled() As Boolean
        Get
            Return _Enabled
        End Get
        Set(ByVal Value As Boolean)
            _Enabled = Value
        End Set
    End Property

    Public Property FillColor() As Integer
        Get
            Return _FillColor
        End Get
        Set(ByVal Value As Integer)
            _FillColor = Value
        End Set
    End Property

    Public Property FillGradientColor() As Integer
        Get
            Return _FillGradientColor
        End Get
        Set(ByVal Value As Integer)
            _FillGradientColor = Value
        End Set
    End Property
    Public Property FillGradientStyle() As Integer
        Get
            Return _FillGradientStyle
        End Get
        Set(ByVal Value As Integer)
            _FillGradientStyle = Value
        End Set
    End Property

    Public Property FillStyle() As Integer
        Get
            Return _FillStyle
        End Get
        Set(ByVal Value As Integer)
            _FillStyle = Value
        End Set
    End Property

    Public Property SelectionColor() As Integer
        Get
            Return _SelectionColor
        End Get
        Set(ByVal Value As Integer)
            _SelectionColor = Value
        End Set
    End Property

    Public Property SizeWidth() As Integer
        Get
            Return _SizeWidth
        End Get
        Set(ByVal Value As Integer)
            _SizeWidth = Value
        End Set
    End Property

    Public Property SizeHeight() As Integer
        Get
            Return _SizeHeight
        End Get
        Set(ByVal Value As Integer)
            _SizeHeight = Value
        End Set
    End Property

    Public Property LocationX() As Integer
        Get
            Return _LocationX
        End Get
        Set(ByVal Value As Integer)
            _LocationX = Value
        End Set
    End Property

    Public Property LocationY() As Integer
        Get
            Return _LocationY
        End Get
        Set(ByVal Value As Integer)
            _LocationY = Value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return _Text
        End Get
        Set(ByVal Value As String)
            _Text = Value
        End Set
    End Property

    Public Property TextHorizontal() As Boolean
        Get
            Return _TextHorizontal
        End Get
        Set(ByVal Value As Boolean)
            _TextHorizontal = Value
        End Set
    End Property

    Public Property FontName() As String
        Get
            Return _FontName
        End Get
        Set(ByVal Value As String)
            _FontName = Value
        End Set
    End Property

    Public Property FontSize() As Double
        Get
            Return _FontSize
        End Get
        Set(ByVal Value As Double)
            _FontSize = Value
        End Set
    End Property

    Public Property FontUnit() As String
        Get
            Return _FontUnit
        End Get
        Set(ByVal Value As String)
            _FontUnit = Value
        End Set
    End Property

    Public Property FontBold() As Boolean
        Get
            Return _FontBold
        End Get
        Set(ByVal Value As Boolean)
            _FontBold = Value
        End Set
    End Property

    Public Property FontGdiCharSet() As Integer
        Get
            Return _FontGdiCharSet
        End Get
        Set(ByVal Value As Integer)
            _FontGdiCharSet = Value
        End Set
    End Property

    Public Property FontGdiVerticalFont() As Boolean
        Get
            Return _FontGdiVerticalFont
        End Get
        Set(ByVal Value As Boolean)
            _FontGdiVerticalFont = Value
        End Set
    End Property

    Public Property FontItalic() As Boolean
        Get
            Return _FontItalic
        End Get
        Set(ByVal Value As Boolean)
            _FontItalic = Value
        End Set
    End Property
    Public Property FontStrikeOut() As Boolean
        Get
            Return _FontStrikeOut
        End Get
        Set(ByVal Value As Boolean)
            _FontStrikeOut = Value
        End Set
    End Property
    Public Property FontUnderLine() As Boolean
        Get
            Return _FontUnderLine
        End Get
        Set(ByVal Value As Boolean)
            _FontUnderLine = Value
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
    Public Property Room_Index() As String
        Get
            Return _Room_Index
        End Get
        Set(ByVal Value As String)
            _Room_Index = Value
        End Set
    End Property
    Public Property Warehouse_Index() As String
        Get
            Return _Warehouse_Index
        End Get
        Set(ByVal Value As String)
            _Warehouse_Index = Value
        End Set
    End Property

    Public Property Split() As Integer
        Get
            Return _Split
        End Get
        Set(ByVal Value As Integer)
            _Split = Value
        End Set
    End Property

    Public Property SortAsc() As Boolean
        Get
            Return _SortAsc
        End Get
        Set(ByVal Value As Boolean)
            _SortAsc = Value
        End Set
    End Property

    Public Property Layer() As Integer
        Get
            Return _Layer
        End Get
        Set(ByVal Value As Integer)
            _Layer = Value
        End Set
    End Property

#End Region

#Region "Miscellaneous Method"

#Region "Constructors"
    ''' <summary>
    ''' Leaves objStatus at ADDNEW and the item list unset; such an instance fits the selects,
    ''' Update, Delete and DELETE_LAYOUT, which read only parameters or the instance's own fields.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Sets only the mode SaveData will branch on; for DELETE, Layout_Index must also be set on
    ''' this instance before SaveData runs.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Stores the list by reference, so items added to or changed in the caller's list before
    ''' SaveData are the ones Insert writes.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objItemCollection As List(Of ms_Layout))
        objStatus = Operation_Type
        _objItemCollection = objItemCollection
    End Sub

#End Region

#End Region

#Region "Public Method"

    ''' <summary>
    ''' Loads every active object of one room from MS_Layout with no warehouse filter and no ORDER
    ''' BY, so row order is whatever the server returns; the rows remain readable through DataTable
    ''' afterwards.
    ''' </summary>
    Public Sub SelectAllObjectInLayout(ByVal Room_Index As String)

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try
            '====================================
            ' Select Statement
            '====================================

            strQuery = " SELECT * "
            strQuery &= " FROM MS_Layout "
            strQuery &= " WHERE    status_id = 0 "
            strQuery &= " AND    Room_Index = @Room_Index"
            With SQLServerCommand.Parameters
                ' The command and its parameters are shared by every method, so the list is
                ' cleared first; a parameter left over from the previous call would otherwise
                ' still be attached.
                .Clear()
                .Add("@Room_Index", SqlDbType.VarChar, 13).Value = Room_Index
            End With
            SetSQLString = strQuery
            ' The connection opens only after the SQL and parameters are set, and the Finally
            ' block closes it whether the query succeeds or throws.
            connectDB()
            EXEC_DataAdapter()

            ' GetDataTable hands back what EXEC_DataAdapter filled, and this assignment is what
            ' makes the rows visible through the DataTable property.
            _dataTable = GetDataTable

        Catch ex As Exception

            ' Wraps the original error as text, so the caller receives a plain Exception whose
            ' message carries the original type, message and stack trace, but cannot catch the
            ' original exception type.
            Throw New Exception(ex.ToString)
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads VIEW_Layout_Location instead of MS_Layout, filtered by both room and warehouse and
    ''' sorted by Text, then Layer.
    ''' </summary>
    Public Sub SelectAllObjectInLayout(ByVal Room_Index As String, ByVal Warehouse_Index As String)

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try
            '====================================
            ' Select Statement
            '====================================

            strQuery = " SELECT * "
            strQuery &= " FROM VIEW_Layout_Location "
            strQuery &= " WHERE    status_id = 0 "
            strQuery &= " AND    Room_Index = @Room_Index"
            strQuery &= " AND    Warehouse_Index = @Warehouse_Index"
            strQuery &= " ORDER BY Text,Layer"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Room_Index", SqlDbType.VarChar, 13).Value = Room_Index
                .Add("@Warehouse_Index", SqlDbType.VarChar, 13).Value = Warehouse_Index
            End With
            SetSQLString = strQuery
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    Public Sub SelectAllObjectInLayout(ByVal Room_Index As String, ByVal Warehouse_Index As String, ByVal strWare As String)

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try
            '====================================
            ' Select Statement
            '====================================

            strQuery = " SELECT * "
            strQuery &= " FROM MS_Layout "
            strQuery &= " WHERE    status_id = 0 "
            strQuery &= " AND    Room_Index = @Room_Index"
            strQuery &= " AND    Warehouse_Index = @Warehouse_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Room_Index", SqlDbType.VarChar, 13).Value = Room_Index
                .Add("@Warehouse_Index", SqlDbType.VarChar, 13).Value = Warehouse_Index
            End With
            ' strWare is joined as raw text after the parameterised part, so it can add conditions
            ' or an ORDER BY but has no parameters of its own.
            SetSQLString = strQuery & strWare
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Queries VIEW_LocationBalance with no parameters of its own; strWhere is appended after the
    ''' fixed conditions, so it should start with " AND" or " ORDER BY".
    ''' </summary>
    Public Sub SelechDataLayout_ByCondition(ByVal strWhere As String)

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try
            '====================================
            ' Select Statement
            '====================================

            strQuery = " SELECT * "
            strQuery &= " FROM VIEW_LocationBalance "
            ' The fixed conditions keep rows whose status_Location is not -1, whose Action_Id is 1
            ' and whose Qty_Bal is above 0; a balance of exactly 0 is excluded.
            strQuery &= " WHERE    status_Location != -1 "
            strQuery &= " AND    Action_Id = 1 "
            strQuery &= " AND    Qty_Bal > 0 "
            ' The fixed text ends in a space after "Qty_Bal > 0", so strWhere may begin directly
            ' with AND; with an empty strWhere only the three fixed conditions apply.
            SetSQLString = strQuery & strWhere
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Narrows MS_Layout to one object by room, warehouse and Layout_Index, still only among rows
    ''' with status_id 0.
    ''' </summary>
    Public Sub SelectSomeObjectInLayout(ByVal Room_Index As String, ByVal Warehouse_Index As String, ByVal LayOut_Index As String)

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try
            '====================================
            ' Select Statement
            '====================================

            strQuery = " SELECT * "
            strQuery &= " FROM MS_Layout "
            strQuery &= " WHERE    status_id = 0 "
            strQuery &= " AND    Room_Index = @Room_Index"
            strQuery &= " AND    Warehouse_Index = @Warehouse_Index"
            strQuery &= " AND    Layout_Index = @Layout_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Room_Index", SqlDbType.VarChar, 13).Value = Room_Index
                .Add("@Warehouse_Index", SqlDbType.VarChar, 13).Value = Warehouse_Index
                .Add("@Layout_Index", SqlDbType.VarChar, 13).Value = LayOut_Index
            End With
            SetSQLString = strQuery
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns each Layout_Index of VIEW_LocationBalance_VR once. With an empty Filter there is no
    ''' WHERE clause and every distinct Layout_Index comes back; otherwise Filter is appended after
    ''' "WHERE 1=1 ".
    ''' </summary>
    Public Sub SelectSomeObjectInLayout(ByVal Filter As String)

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try
            '====================================
            ' Select Statement
            '====================================

            strQuery = " SELECT DISTINCT Layout_Index"
            strQuery &= " FROM VIEW_LocationBalance_VR "
            If Filter <> "" Then
                ' "1=1" is always true, so Filter can always begin with " AND <condition>" whether
                ' it holds one condition or several; the view name is followed by a space, so
                ' "WHERE" is not glued to it.
                strQuery &= "WHERE 1=1 " & Filter
            End If

            SetSQLString = strQuery
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads Depth and Lock from ms_Location, for one layout when Layout_index is given, or for
    ''' every row of the table when it is an empty string.
    ''' </summary>
    Public Sub SelectDepthLock(ByVal Layout_index As String)

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try
            '====================================
            ' Select Statement
            '====================================

            strQuery = " SELECT Depth, Lock"
            strQuery &= " FROM ms_Location "
            ' Cleared before the If so that, when no Layout_Index filter is added, no parameter
            ' from an earlier call stays attached to the command.
            SQLServerCommand.Parameters.Clear()
            If Layout_index <> "" Then
                strQuery &= "WHERE Layout_Index = @Layout_Index "
                SQLServerCommand.Parameters.Add("@Layout_Index", SqlDbType.VarChar, 13).Value = Layout_index
            End If
            SetSQLString = strQuery
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads VIEW_Search_2D rows with status_id 0 plus whatever strWare appends; strWare must start
    ''' with a space, for example " AND ..." or " ORDER BY ...".
    ''' </summary>
    Public Sub SelectSearh2D(ByVal strWare As String)
        Dim strQuery As String = " "

        Try

            strQuery = " SELECT * "
            strQuery &= " FROM VIEW_Search_2D "
            strQuery &= " WHERE    status_id = 0 "
            SetSQLString = strQuery & strWare
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts every item of _objItemCollection into ms_Layout inside one transaction on the
    ''' inherited Connection, so either all rows of the batch are stored or none are. Returns the
    ''' Room_Index of the last item; with an empty list the loop leaves _objItem as it was, so a
    ''' fresh instance returns an empty string.
    ''' </summary>
    Private Function Insert() As String
        Dim Sqlstring As String = ""
        connectDB()

        Dim SQLTrans As SqlClient.SqlTransaction
        ' The transaction begins right after connectDB and is attached to the shared command, so
        ' each EXEC_Command in the loop runs inside it.
        SQLTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = SQLTrans
        Try
            ' Each pass rebuilds the statement text and clears and refills the parameters from the
            ' current item before executing, so no value carries over between rows.
            For Each _objItem In _objItemCollection
                Dim sqlParam As SqlClient.SqlParameterCollection
                Sqlstring = " INSERT INTO ms_Layout("
                Sqlstring &= "Layout_Index,"
                Sqlstring &= "ControlType,"
                Sqlstring &= "ObjectName,"
                Sqlstring &= "ObjectType,"
                Sqlstring &= "BackColor,"
                Sqlstring &= "BackGroundImage,"
                Sqlstring &= "BackGroundImageLayout,"
                Sqlstring &= "BackStyle,BorderColor,"
                Sqlstring &= "BorderStyle,"
                Sqlstring &= "BorderWidth,"
                Sqlstring &= "CornerRadius,"
                Sqlstring &= "Enabled,"
                Sqlstring &= "FillColor,"
                Sqlstring &= "FillGradientColor,"
                Sqlstring &= "FillGradientStyle,"
                Sqlstring &= "FillStyle,"
                Sqlstring &= "SelectionColor,"
                Sqlstring &= "SizeWidth,SizeHeight,"
                Sqlstring &= "LocationX,"
                Sqlstring &= "LocationY,"
                Sqlstring &= "Text,"
                Sqlstring &= "TextHorizontal,"
                Sqlstring &= "FontName,"
                Sqlstring &= "FontSize,"
                Sqlstring &= "FontUnit,"
                Sqlstring &= "FontBold,"
                Sqlstring &= "FontGdiCharSet,"
                Sqlstring &= "FontGdiVerticalFont,"
                ' The FontItalic property is stored in the column spelled FonrItalic, with
                ' parameter @FonrItalic; Update uses the same spelling, so all three names must
                ' stay in step.
                Sqlstring &= "FonrItalic,"
                Sqlstring &= "FontStrikeOut,"
                Sqlstring &= "FontUnderLine,"
                Sqlstring &= "add_by,add_date,"
                Sqlstring &= "add_branch,"
                Sqlstring &= "update_by,"
                Sqlstring &= "update_date,"
                Sqlstring &= "update_branch,"
                Sqlstring &= "status_id,"
                Sqlstring &= "Room_Index,"
                Sqlstring &= "Warehouse_Index,"
                Sqlstring &= "Split,"
                Sqlstring &= "Layer"
                Sqlstring &= ")"
                Sqlstring &= " VALUES("
                Sqlstring &= "@Layout_Index,"
                Sqlstring &= "@ControlType,"
                Sqlstring &= "@ObjectName,"
                Sqlstring &= "@ObjectType,"
                Sqlstring &= "@BackColor,"
                Sqlstring &= "@BackGroundImage,"
                Sqlstring &= "@BackGroundImageLayout,"
                Sqlstring &= "@BackStyle,"
                Sqlstring &= "@BorderColor,"
                Sqlstring &= "@BorderStyle,"
                Sqlstring &= "@BorderWidth,"
                Sqlstring &= "@CornerRadius,"
                Sqlstring &= "@Enabled,"
                Sqlstring &= "@FillColor,"
                Sqlstring &= "@FillGradientColor,"
                Sqlstring &= "@FillGradientStyle,"
                Sqlstring &= "@FillStyle,"
                Sqlstring &= "@SelectionColor,"
                Sqlstring &= "@SizeWidth,"
                Sqlstring &= "@SizeHeight,"
                Sqlstring &= "@LocationX,"
                Sqlstring &= "@LocationY,"
                Sqlstring &= "@Text,"
                Sqlstring &= "@TextHorizontal,"
                Sqlstring &= "@FontName,"
                Sqlstring &= "@FontSize,"
                Sqlstring &= "@FontUnit,"
                Sqlstring &= "@FontBold,"
                Sqlstring &= "@FontGdiCharSet,"
                Sqlstring &= "@FontGdiVerticalFont,"
                Sqlstring &= "@FonrItalic,"
                Sqlstring &= "@FontStrikeOut,"
                Sqlstring &= "@FontUnderLine,"
                Sqlstring &= "@add_by,"
                ' add_date and update_date come from the server clock through getdate(), so the
                ' items' add_date and update_date properties are never sent.
                Sqlstring &= "getdate(),"
                Sqlstring &= "@add_branch,"
                Sqlstring &= "@update_by,"
                Sqlstring &= "getdate(),"
                Sqlstring &= "@update_branch,"
                Sqlstring &= "@status_id,"
                Sqlstring &= "@Room_Index,"
                Sqlstring &= "@Warehouse_Index,"
                Sqlstring &= "@Split,"
                Sqlstring &= "@Layer"
                Sqlstring &= ")"
                sqlParam = SQLServerCommand.Parameters
                sqlParam.Clear()

                ' Sizes match the columns as the code binds them: index keys VarChar 13, names and
                ' text VarChar 50, FontName VarChar 30, FontUnit VarChar 20; longer strings are
                ' cut to those lengths.
                sqlParam.Add("@Layout_Index", SqlDbType.VarChar, 13).Value = _objItem.Layout_Index
                sqlParam.Add("@ControlType", SqlDbType.VarChar, 50).Value = _objItem.ControlType
                sqlParam.Add("@ObjectName", SqlDbType.VarChar, 50).Value = _objItem.ObjectName
                sqlParam.Add("@ObjectType", SqlDbType.VarChar, 50).Value = _objItem.ObjectType
                sqlParam.Add("@BackColor", SqlDbType.Int, 10).Value = _objItem.BackColor
                sqlParam.Add("@BackGroundImage", SqlDbType.VarChar, 50).Value = _objItem.BackGroundImage
                sqlParam.Add("@BackGroundImageLayout", SqlDbType.Int, 10).Value = _objItem.BackGroundImageLayout
                sqlParam.Add("@BackStyle", SqlDbType.Int, 10).Value = _objItem.BackStyle
                sqlParam.Add("@BorderColor", SqlDbType.Int, 10).Value = _objItem.BorderColor
                sqlParam.Add("@BorderStyle", SqlDbType.Int, 10).Value = _objItem.BorderStyle
                sqlParam.Add("@BorderWidth", SqlDbType.Int, 10).Value = _objItem.BorderWidth
                sqlParam.Add("@CornerRadius", SqlDbType.Int, 10).Value = _objItem.CornerRadius
                sqlParam.Add("@Enabled", SqlDbType.Bit, 1).Value = _objItem.Enabled
                sqlParam.Add("@FillColor", SqlDbType.Int, 10).Value = _objItem.FillColor
                sqlParam.Add("@FillGradientColor", SqlDbType.Int, 10).Value = _objItem.FillGradientColor
                sqlParam.Add("@FillGradientStyle", SqlDbType.Int, 10).Value = _objItem.FillGradientStyle
                sqlParam.Add("@FillStyle", SqlDbType.Int, 10).Value = _objItem.FillStyle
                sqlParam.Add("@SelectionColor", SqlDbType.Int, 10).Value = _objItem.SelectionColor
                sqlParam.Add("@SizeWidth", SqlDbType.Int, 10).Value = _objItem.SizeWidth
                sqlParam.Add("@SizeHeight", SqlDbType.Int, 10).Value = _objItem.SizeHeight
                sqlParam.Add("@LocationX", SqlDbType.Int, 10).Value = _objItem.LocationX
                sqlParam.Add("@LocationY", SqlDbType.Int, 10).Value = _objItem.LocationY
                sqlParam.Add("@Text", SqlDbType.VarChar, 50).Value = _objItem.Text
                sqlParam.Add("@TextHorizontal", SqlDbType.Bit, 1).Value = _objItem.TextHorizontal
                sqlParam.Add("@FontName", SqlDbType.VarChar, 30).Value = _objItem.FontName
                sqlParam.Add("@FontSize", SqlDbType.Float, 15).Value = _objItem.FontSize
                sqlParam.Add("@FontUnit", SqlDbType.VarChar, 20).Value = _objItem.FontUnit
                sqlParam.Add("@FontBold", SqlDbType.Bit, 1).Value = _objItem.FontBold
                sqlParam.Add("@FontGdiCharSet", SqlDbType.Int, 10).Value = _objItem.FontGdiCharSet
                sqlParam.Add("@FontGdiVerticalFont", SqlDbType.Bit, 1).Value = _objItem.FontGdiVerticalFont
                sqlParam.Add("@FonrItalic", SqlDbType.Bit, 1).Value = _objItem.FontItalic
                sqlParam.Add("@FontStrikeOut", SqlDbType.Bit, 1).Value = _objItem.FontStrikeOut
                sqlParam.Add("@FontUnderLine", SqlDbType.Bit, 1).Value = _objItem.FontUnderLine
                ' Creator and updater come from WV_UserName and WV_Branch_ID rather than from the
                ' item, so every row of one batch gets the same user and branch.
                sqlParam.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                sqlParam.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                sqlParam.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                sqlParam.Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                sqlParam.Add("@status_id", SqlDbType.Int, 10).Value = _objItem.status_id
                sqlParam.Add("@Room_Index", SqlDbType.VarChar, 13).Value = _objItem.Room_Index
                sqlParam.Add("@Warehouse_Index", SqlDbType.VarChar, 13).Value = _objItem.Warehouse_Index
                sqlParam.Add("@Split", SqlDbType.Int, 4).Value = _objItem.Split
                sqlParam.Add("@Layer", SqlDbType.Int, 4).Value = _objItem.Layer
                SetSQLString = Sqlstring
                SetCommandType = enuCommandType.StoreProcedure
                SetEXEC_TYPE = EXEC.ExecCommand
                EXEC_Command()
            Next

            ' Commits only after every item has been executed; an exception on any row skips this
            ' line and lands in the Catch.
            SQLTrans.Commit()
            Return If(_objItem Is Nothing, "", _objItem.Room_Index)
        Catch ex As Exception
            ' Rolls back every row already inserted by this call, then rethrows so SaveData and
            ' its caller see the failure.
            SQLTrans.Rollback()
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function


#Region "SaveData"
    ''' <summary>
    ''' Dispatches on the operation type chosen in the constructor and returns what Insert or Delete
    ''' returned: for ADDNEW the last item's Room_Index, for DELETE the Layout_Index of this
    ''' instance.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Dim Code As String = ""
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Code = Insert()
                    If Code <> "" Then
                        Return Code
                    Else
                        Return ""
                    End If
                ' UPDATE does nothing here and returns an empty string; changes to an existing row
                ' go through the public Update method instead.
                Case enuOperation_Type.UPDATE

                Case enuOperation_Type.DELETE
                    ' Delete reads this instance's Layout_Index, so it must be set before calling
                    ' SaveData in DELETE mode.
                    Code = Delete()
                    If Code <> "" Then
                        Return Code
                    Else
                        Return ""
                    End If
                Case Else

            End Select
            Return Code
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Overwrites every column of the ms_Layout row whose Layout_Index matches, except
    ''' Layout_Index, ControlType and ObjectName, using this instance's fields. Fields the caller
    ''' never set are written with their defaults (0, empty string, False, or the construction time
    ''' for both dates), so load the row into the instance first when only a few values should
    ''' change.
    ''' </summary>
    Public Sub Update()

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try

            Try
                '====================================
                ' Update Statement
                '====================================
                strQuery = " UPDATE ms_Layout"
                strQuery &= " SET "
                strQuery &= "     ObjectType=@ObjectType,"
                strQuery &= "     BackColor=@BackColor,"
                strQuery &= "     BackGroundImage=@BackGroundImage,"
                strQuery &= "     BackGroundImageLayout=@BackGroundImageLayout,"
                strQuery &= "     BackStyle=@BackStyle,"
                strQuery &= "     BorderColor=@BorderColor,"
                strQuery &= "     BorderStyle=@BorderStyle,"
                strQuery &= "     BorderWidth=@BorderWidth,"
                ' The CornerRadius column is bound to a parameter named @ConerRadius; the name
                ' here and the one added to the parameter list must stay identical.
                strQuery &= "     CornerRadius=@ConerRadius,"
                strQuery &= "     Enabled=@Enabled,"
                strQuery &= "     FillColor=@FillColor,"
                strQuery &= "     FillGradientColor=@FillGradientColor,"
                strQuery &= "     FillGradientStyle=@FillGradientStyle,"
                strQuery &= "     FillStyle=@FillStyle,"
                strQuery &= "     SelectionColor=@SelectionColor,"
                strQuery &= "     SizeWidth=@SizeWidth,"
                strQuery &= "     SizeHeight=@SizeHeight,"
                strQuery &= "     LocationX=@LocationX,"
                strQuery &= "     LocationY=@LocationY,"
                strQuery &= "     Text=@Text,"
                strQuery &= "     TextHorizontal=@TextHorizontal,"
                strQuery &= "     FontName=@FontName,"
                strQuery &= "     FontSize=@FontSize,"
                strQuery &= "     FontUnit=@FontUnit,"
                strQuery &= "     FontBold=@FontBold,"
                strQuery &= "     FontGdiCharSet=@FontGdiCharSet,"
                strQuery &= "     FontGdiVerticalFont=@FontGdiVerticalFont,"
                strQuery &= "     FonrItalic=@FonrItalic,"
                strQuery &= "     FontStrikeOut=@FontStrikeOut,"
                strQuery &= "     FontUnderLine=@FontUnderLine,"
                ' Unlike Insert, Update writes the creator, branch and both dates from the
                ' instance's fields, not from WV_UserName, WV_Branch_ID or getdate().
                strQuery &= "     add_by=@add_by,"
                strQuery &= "     add_date=@add_date,"
                strQuery &= "     add_branch=@add_branch,"
                strQuery &= "     update_by=@update_by,"
                strQuery &= "     update_date=@update_date,"
                strQuery &= "     update_branch=@update_branch,"
                strQuery &= "     status_id=@status_id, "
                strQuery &= "     Room_Index=@Room_Index, "
                strQuery &= "     Warehouse_Index=@Warehouse_Index, "
                strQuery &= "     Split=@Split, "
                strQuery &= "     Layer=@Layer "
                strQuery &= "           WHERE          Layout_Index = @Layout_Index"

                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@ObjectType", SqlDbType.VarChar, 50).Value = _ObjectType
                    .Add("@BackColor", SqlDbType.Int, 10).Value = _BackColor
                    .Add("@BackGroundImage", SqlDbType.VarChar, 50).Value = _BackGroundImage
                    .Add("@BackGroundImageLayout", SqlDbType.Int, 10).Value = _BackGroundImageLayout
                    .Add("@BackStyle", SqlDbType.Int, 10).Value = _BackStyle
                    .Add("@BorderColor", SqlDbType.Int, 10).Value = _BorderColor
                    .Add("@BorderStyle", SqlDbType.Int, 10).Value = _BorderStyle
                    .Add("@BorderWidth", SqlDbType.Int, 10).Value = _BorderWidth
                    .Add("@ConerRadius", SqlDbType.Int, 10).Value = _CornerRadius
                    .Add("@Enabled", SqlDbType.Bit, 1).Value = _Enabled
                    .Add("@FillColor", SqlDbType.Int, 10).Value = _FillColor
                    .Add("@FillGradientColor", SqlDbType.Int, 10).Value = _FillGradientColor
                    .Add("@FillGradientStyle", SqlDbType.Int, 10).Value = _FillGradientStyle
                    .Add("@FillStyle", SqlDbType.Int, 10).Value = _FillStyle
                    .Add("@SelectionColor", SqlDbType.Int, 10).Value = _SelectionColor
                    .Add("@SizeWidth", SqlDbType.Int, 10).Value = _SizeWidth
                    .Add("@SizeHeight", SqlDbType.Int, 10).Value = _SizeHeight
                    .Add("@LocationX", SqlDbType.Int, 10).Value = _LocationX
                    .Add("@LocationY", SqlDbType.Int, 10).Value = _LocationY
                    .Add("@Text", SqlDbType.VarChar, 50).Value = _Text
                    .Add("@TextHorizontal", SqlDbType.Bit, 1).Value = _TextHorizontal
                    .Add("@FontName", SqlDbType.VarChar, 30).Value = _FontName
                    .Add("@FontSize", SqlDbType.Float, 15).Value = _FontSize
                    .Add("@FontUnit", SqlDbType.VarChar, 20).Value = _FontUnit
                    .Add("@FontBold", SqlDbType.Bit, 1).Value = _FontBold
                    .Add("@FontGdiCharSet", SqlDbType.Int, 10).Value = _FontGdiCharSet
                    .Add("@FontGdiVerticalFont", SqlDbType.Bit, 1).Value = _FontGdiVerticalFont
                    .Add("@FonrItalic", SqlDbType.Bit, 1).Value = _FontItalic
                    .Add("@FontStrikeOut", SqlDbType.Bit, 1).Value = _FontStrikeOut
                    .Add("@FontUnderLine", SqlDbType.Bit, 1).Value = _FontUnderLine
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                    ' SmallDateTime keeps minutes but not seconds, so for example 10:15:42 is
                    ' stored as 10:16.
                    .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                    .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                    .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                    .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                    .Add("@status_id", SqlDbType.Int, 10).Value = _status_id
                    .Add("@Room_Index", SqlDbType.VarChar, 13).Value = _Room_Index
                    .Add("@Warehouse_Index", SqlDbType.VarChar, 13).Value = _Warehouse_Index
                    .Add("@Split", SqlDbType.Int, 4).Value = _Split
                    .Add("@Layer", SqlDbType.Int, 4).Value = _Layer
                    ' Added last, but SQL Server matches parameters by name, so its position in
                    ' the list does not matter.
                    .Add("@Layout_Index", SqlDbType.VarChar, 13).Value = _Layout_Index
                End With

                SetSQLString = strQuery
                SetCommandType = enuCommandType.StoreProcedure
                SetEXEC_TYPE = EXEC.ExecCommand

                ' The connection opens only after the command is fully prepared; the outer Finally
                ' closes it even when the inner Catch rethrows.
                connectDB()
                EXEC_Command()

            Catch ex As Exception
                ' Rethrows as a plain Exception carrying the original as text, as the select
                ' methods do.
                Throw New Exception(ex.ToString)
            End Try

        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Removes rows of ms_Location, not of ms_Layout, whose Layout_Index equals this instance's,
    ''' and returns that Layout_Index even when no row matched.
    ''' </summary>
    Public Function Delete() As String
        Dim Sqlstring As String = ""

        Try
            Sqlstring = " DELETE ms_Location"
            Sqlstring &= " WHERE Layout_Index=@Layout_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Layout_Index", SqlDbType.VarChar, 13).Value = _Layout_Index
            End With
            SetSQLString = Sqlstring
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.ExecCommand
            connectDB()
            EXEC_Command()
            ' The return value is the key that was sent, not a count of deleted rows, so it cannot
            ' tell whether anything was removed.
            Return _Layout_Index
        Catch ex As Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Removes every MS_Layout row for the given room and warehouse, whatever its status_id,
    ''' running the statement through EXEC_DataAdapter.
    ''' </summary>
    Public Sub DELETE_LAYOUT(ByVal Room_Index As String, ByVal Warehouse_Index As String)

        '====================================
        ' Initial variable
        '====================================
        Dim strQuery As String = " "

        Try
            '====================================
            ' Delete Statement
            '====================================

            strQuery = " DELETE MS_Layout "
            strQuery &= " WHERE    Room_Index = @Room_Index"
            strQuery &= " AND    Warehouse_Index = @Warehouse_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Room_Index", SqlDbType.VarChar, 13).Value = Room_Index
                .Add("@Warehouse_Index", SqlDbType.VarChar, 13).Value = Warehouse_Index
            End With

            SetSQLString = strQuery
            connectDB()
            ' The DELETE runs through the data adapter path like the selects, and the table it
            ' yields is assigned but then cleared in Finally.
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region

End Class
