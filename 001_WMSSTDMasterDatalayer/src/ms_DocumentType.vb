' Reads document types from ms_DocumentType together with what hangs off them: the item statuses a
' type may use, its default item status and location, and the process lists kept in
' config_Process_Reference and config_Reference. Each method only reads, through Fill, which
' points _dataTable at the FillTable result, so DataTable holds only the most recent lookup. Most
' lookups take a Process_Id. The reads on ms_DocumentType and its item-status map leave out
' status_id -1, except getDocumentTypeByIndex.
Imports System.Data.SqlClient

''' <summary>Master data: the document types of each process (table ms_DocumentType) and what they default to.</summary>
Public Class ms_DocumentType
    Inherits DBType_SQLServer

    ''' <summary>
    ''' The members from 100 up each have their own value; none is an alias of the first five.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        CheckExitsing_Value = 100
        SearchCondition = 101
        SearchData = 102
        singleSearchByName = 103
        SELECT_BY = 104
        ReadMaster = 105
        LOADED = 106
        Zero = 107
        None = 108
        SEARCH_PROCESS = 109
        NO_INSERT_UPDATE_DELETE = 110
        ForGetData = 111
        DataBase = 112
        dml_sql = 113
        Inbound = 114
        ViewLIST = 115
        Receive = 116
        DocumentType = 117
        Operator_List = 118
        Is_Call_Store = 119
        View = 120
        opr_Select = 121
        Others = 122
        DropDownList = 123
        Read = 124
        DropDownList_Master_Table = 125
        DocTypeUse = 126
        Select_Data = 127
        Show = 128
        Use = 129
        Document_Process = 130
        SearchByCriteria = 131
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable
    Private _DocumentType_Index As String = ""
    Private _Description As String = ""

    Public Sub New()
        objStatus = enuOperation_Type.NULL
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal value As String)
            _DocumentType_Index = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    Private Sub Fill(ByVal strSQL As String, ByVal ParamArray values() As Object)
        _dataTable = FillTable(strSQL, values)
    End Sub

    ''' <summary>The document types of a process (DocumentType_Index, Description ...).</summary>
    Public Sub getDocumentType(ByVal Process_Id As Integer)
        ' The types of one process, listed by their DocumentType_Id.
        Fill(" SELECT * FROM ms_DocumentType WHERE status_id <> -1 AND Process_Id = @p0 ORDER BY DocumentType_Id ", Process_Id)
    End Sub

    Public Sub getDocumentTypeByIndex(ByVal DocumentType_Index As String)
        ' No status filter, so a deleted type still loads by its index.
        Fill(" SELECT * FROM ms_DocumentType WHERE DocumentType_Index = @p0 ", DocumentType_Index)
    End Sub

    ''' <summary>The item statuses a document type may use (ItemStatus_Index, ItemStatusDes).</summary>
    Public Sub SearchDocumentType(ByVal DocumentType_Index As String)
        ' The INNER JOINs drop a map row whose type or item status row is missing; only the map's
        ' own status_id is checked, not that of the joined type or item status.
        Fill(" SELECT ms_ItemStatus.Description AS ItemStatusDes, ms_DocumentType.Description AS DocumentTypeDes, " & _
             " ms_DocumentType_ItemStatus.DocumentType_Index, ms_DocumentType_ItemStatus.ItemStatus_Index, ms_DocumentType_ItemStatus.Process_Id " & _
             " FROM ms_DocumentType_ItemStatus INNER JOIN ms_DocumentType ON ms_DocumentType_ItemStatus.DocumentType_Index = ms_DocumentType.DocumentType_Index " & _
             " INNER JOIN ms_ItemStatus ON ms_DocumentType_ItemStatus.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index " & _
             " WHERE ms_DocumentType_ItemStatus.status_id <> -1 AND ms_DocumentType_ItemStatus.DocumentType_Index = @p0 ", DocumentType_Index)
    End Sub

    ''' <summary>
    ''' The default item status (ItemStatus_Index, ItemStatusDes) and location (Location_Alias) of a
    ''' document type of the process, given by its index or its ID.
    ''' </summary>
    Public Sub getStatusAndLocationByDocumentType(ByVal Process_Id As Integer, ByVal DocumentType As String)
        ' @p1 is matched against both DocumentType_Index and DocumentType_Id, so either may be
        ' passed; the LEFT JOINs keep the type when it has no default status or location, with
        ' ItemStatusDes and Location_Alias NULL.
        Fill(" SELECT ms_DocumentType.DocumentType_Index, ms_DocumentType.ItemStatus_Index, ms_ItemStatus.Description AS ItemStatusDes, " & _
             " ms_DocumentType.Location_Index, ms_Location.Location_Alias " & _
             " FROM ms_DocumentType LEFT JOIN ms_ItemStatus ON ms_DocumentType.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index " & _
             " LEFT JOIN ms_Location ON ms_DocumentType.Location_Index = ms_Location.Location_Index " & _
             " WHERE ms_DocumentType.status_id <> -1 AND ms_DocumentType.Process_Id = @p0 " & _
             " AND (ms_DocumentType.DocumentType_Index = @p1 OR ms_DocumentType.DocumentType_Id = @p1) ", Process_Id, DocumentType)
    End Sub

    ''' <summary>The documents a process can be made from (Ref_Process_Id, Description_th, Description_en).</summary>
    Public Sub getProcess_Reference(ByVal Process_Id As Integer)
        ' Rows come in Seq order, with no status filter on the config table.
        Fill(" SELECT Ref_Process_Id, Description_th, Description_en FROM config_Process_Reference WHERE Process_Id = @p0 ORDER BY Seq ", Process_Id)
    End Sub

    ''' <summary>The reference fields a process is searched by (ValueMember: the column, Description_th, Description_en).</summary>
    Public Sub getReference_Order(ByVal Process_Id As Integer)
        ' Field_Name is renamed ValueMember, so each row gives the column to search by with its
        ' two descriptions, in Seq order.
        Fill(" SELECT Field_Name AS ValueMember, Description_th, Description_en FROM config_Reference WHERE Process_Id = @p0 ORDER BY Seq ", Process_Id)
    End Sub

    Public Sub getReference_Field_Name_Only(ByVal Process_Id As Integer)
        ' Returns the same three columns as getReference_Order, not only the field name.
        getReference_Order(Process_Id)
    End Sub

    ''' <summary>The document types not yet set to the zone (tb_Zone_DocumentType).</summary>
    Public Sub GetDocTypeZoneConfig(ByVal Zone_Index As String)
        ' Lists the live types of every process, ordered by process and then ID, whose index has
        ' no live row for the zone in tb_Zone_DocumentType; ISNULL(status_id, 0) makes a map row
        ' with NULL status count as live.
        Fill(" SELECT * FROM ms_DocumentType WHERE status_id <> -1 AND DocumentType_Index NOT IN " & _
             " (SELECT DocumentType_Index FROM tb_Zone_DocumentType WHERE Zone_Index = @p0 AND ISNULL(status_id, 0) <> -1) ORDER BY Process_Id, DocumentType_Id ", Zone_Index)
    End Sub

End Class
