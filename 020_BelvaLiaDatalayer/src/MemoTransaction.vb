' Reads, builds and saves service-charge memos made of a header, item rows and item-detail rows in
' SQL Server, using the command and connection helpers inherited from DBType_SQLServer. Query
' methods put their result in the shared _dataTable, read through the DataTable property, so each
' call replaces the previous result. AutoCreateMEMO loads a source document (order, withdraw,
' transfer or packing) and sums its lines. It then walks the customer's charge rules, and
' CalurateServiceCharge appends one priced row per matching rule to an empty memo-item template.
' In AutoMemo mode CreateMemo turns that table into header and item objects and saves them through
' a new ADDNEW instance and SaveData; the manual modes only expose the table. SaveData runs
' InsertData or UpdateData, chosen by the operation type given to the constructor, each inside one
' transaction.
Imports System.Data.SqlClient
Imports WMS_STD_Formula

''' <summary>
''' Connection, command, adapter and execution settings (SetSQLString, SetCommandType, SetEXEC_TYPE,
''' EXEC_Command, GetDataTable, GetScalarOutput) come from the DBType_SQLServer base, so the methods
''' here configure that one shared command before running it. Query methods, getRatio_WithPackage_Id
''' and the manual branches of AutoCreateMEMO all write to the same _dataTable, so DataTable must be
''' read right after the call whose result is wanted.
''' </summary>
Public Class MemoTransaction
    Inherits DBType_SQLServer
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Raw scalar text from the last scalar command; chkHaveMemo and deleteHaveMemo read it to
    ''' decide their Boolean result.
    ''' </summary>
    Private _scalarOutput As String
    Private _MemoItem_Index As String = ""
    'Member Variable
    Private objStatus As enuOperation_Type
    Private objProcess As enuOperation_Process

    Private objMemo As enuOperation_MemoProcess

    ''' <summary>
    ''' The header and the two collections below are what InsertData and UpdateData write; the
    ''' four-argument constructor replaces them with the caller's own objects, so the caller's lists
    ''' are the ones iterated at save time.
    ''' </summary>
    Private _objMemoHeader As tb_MemoHeader = New tb_MemoHeader
    Private _objMemoItem As tb_MemoItem = New tb_MemoItem
    Private _objMemoItemCollection As List(Of tb_MemoItem) = New List(Of tb_MemoItem)
    Private _objMemoItemDetail As tb_MemoItemDetail = New tb_MemoItemDetail
    Private _objMemoItemDetailCollection As List(Of tb_MemoItemDetail) = New List(Of tb_MemoItemDetail)
    ''' <summary>
    ''' Index of the memo last saved by SaveData, also settable from outside through Memo_Index.
    ''' </summary>
    Private _Memo_Index As String

    ''' <summary>
    ''' The alias members share values with the first four, so Create and Save are ADDNEW, and
    ''' Is_Call_Store and Invoice_Prorate are SEARCH; SaveData treats an alias exactly like its
    ''' target because Select Case compares values, not names.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        CANCEL = 5
        Create = ADDNEW
        Save = ADDNEW
        Is_Call_Store = SEARCH
        Invoice_Prorate = SEARCH
    End Enum
    ''' <summary>
    ''' Values are compared with the Process_Id stored on memo items (Flo10) and passed to the
    ''' document queries; Order and WithDraw are aliases of RECEIVE and WITHDRW. TRANSFER is 5 and
    ''' PACKING is 7, so the numbers are not consecutive and must be stored and compared as values.
    ''' </summary>
    Public Enum enuOperation_Process
        RECEIVE = 1
        WITHDRW = 2
        TRANSFER = 5
        PACKING = 7
        Order = RECEIVE
        WithDraw = WITHDRW
    End Enum

    ''' <summary>
    ''' Chooses what AutoCreateMEMO does with the priced table: AutoMemo requires document status
    ''' "2" and saves a memo at once, ManaulMemo only exposes the table, ManaulInvoice stamps
    ''' document fields on every row and exposes it. PLAN_MEMO and MOVE_Document behave as
    ''' ManaulMemo, Accept as ManaulInvoice.
    ''' </summary>
    Public Enum enuOperation_MemoProcess
        AutoMemo = 0
        ManaulMemo = 1

        ManaulInvoice = 2
        PLAN_MEMO = ManaulMemo
        MOVE_Document = ManaulMemo
        Accept = ManaulInvoice
    End Enum

#Region "Property"
    ''' <summary>
    ''' Returns the internal table itself, not a copy, so changes made by the caller show in later
    ''' reads until the next query on this instance replaces it.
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
    ''' After SaveData this holds the saved memo's index, or an empty string when nothing was saved.
    ''' </summary>
    Public Property Memo_Index() As String
        Get
            Return _Memo_Index
        End Get
        Set(ByVal Value As String)
            _Memo_Index = Value
        End Set
    End Property
#End Region

#Region "   Constructors    "
    ''' <summary>
    ''' Form used for queries and for AutoCreateMEMO; the header and lists keep their empty
    ''' defaults.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Form used before SaveData. InsertData and UpdateData key on the header's Memo_Index, so it
    ''' has to be set. Items and details write their own Memo_Index rather than the header's, so
    ''' they are expected to carry the same value.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, _
                   ByVal objMemoHeader As tb_MemoHeader, _
                   ByVal objMemoItemCollection As List(Of tb_MemoItem), _
                   ByVal objMemoItemDetailCollection As List(Of tb_MemoItemDetail))
        objStatus = Operation_Type
        _objMemoHeader = objMemoHeader
        _objMemoItemCollection = objMemoItemCollection
        _objMemoItemDetailCollection = objMemoItemDetailCollection
    End Sub

    ''' <summary>
    ''' Looks up how many base units a named package holds for one SKU, along with the package row
    ''' and the SKU's own master package (aliased Package_Master_index, _id and _desc).
    ''' AutoCreateMEMO calls it once per document line for PACKAGE charges and reads Ratio, Weight
    ''' and the dimensions from the first row. The result lands in _dataTable, so any earlier result
    ''' on this instance is lost.
    ''' </summary>
    Public Sub getRatio_WithPackage_Id(ByVal pstrSku_Index As String, ByVal pstrPackage_Id As String)
        Dim StrQuery As String = ""

        Try
            ' Ratio comes from ms_SKURatio for the SKU and package pair; ms_Package.* supplies
            ' Weight and Dimension_Wd, Dimension_Len and Dimension_Hi, which the PACKAGE pricing
            ' multiplies by package counts.
            StrQuery = "  SELECT  ms_SKURatio.Ratio,ms_Package.* "
            StrQuery &= "         ,ms_Package2.Description as Package_Master_desc,ms_Package2.Package_Id as Package_Master_id,ms_Package2.Package_Index as Package_Master_index"
            StrQuery &= " FROM     ms_SKURatio INNER JOIN "
            StrQuery &= "         ms_SKU ON ms_SKURatio.Sku_Index =ms_SKU.Sku_Index INNER JOIN "
            StrQuery &= "         ms_Package ON ms_SKURatio.Package_Index = ms_Package.Package_Index  left outer join"
            ' The left join keeps the ratio row even when the SKU's master package is missing; the
            ' master columns are then DBNull.
            StrQuery &= "       ms_Package  ms_Package2 ON ms_SKU.Package_Index = ms_Package2.Package_Index "
            ' SKUs with status_id -1 are excluded, so such a SKU yields no ratio row and the
            ' PACKAGE loop in AutoCreateMEMO leaves its line out.
            StrQuery = StrQuery & " WHERE ms_SKURatio.Sku_Index =@Sku_Index AND ms_Package.Package_Id =@Package_Id and ms_SKU.status_id != -1"
            SetSQLString = StrQuery
            Me.connectDB()
            SQLServerCommand.Parameters.Clear()
            ' Null arguments are sent as empty strings, so each parameter has a value when the
            ' adapter runs.
            SQLServerCommand.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = If(pstrSku_Index, "")
            SQLServerCommand.Parameters.Add("@Package_Id", SqlDbType.VarChar).Value = If(pstrPackage_Id, "")
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
#End Region

#Region "   TB_MEMO ZONE    "
    ''' <summary>
    ''' Fills a memo list: pStrWhere is appended after a fixed Process_Id filter, so it has to begin
    ''' with AND, or be empty. A TmpTop of 0 returns all rows; any other value limits the count,
    ''' e.g. 50 gives SELECT Top 50.
    ''' </summary>
    Public Sub GET_MemoView(ByVal pStrWhere As String, Optional ByVal TmpTop As Integer = 0)
        Dim StrQuery As String = ""

        Try
            If Val(TmpTop) = 0 Then
                StrQuery = " SELECT "
            Else
                StrQuery = " SELECT Top " & TmpTop
            End If

            ' Every row gets a constant false bit column named chkSelect, ready for binding a
            ' check box.
            StrQuery &= " convert(bit,0) as chkSelect,* FROM VIEW_Memo_View "
            StrQuery &= " WHERE   Process_Id =" & 201
            StrQuery &= pStrWhere
            SetSQLString = StrQuery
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
    ''' Finds memo headers that have items tied to a document: the items hold the document index in
    ''' str10 and the process id in Flo10, the same fields CreateMemo fills. Items with status -1
    ''' are left out, and grouping the subquery by memo_index lists each memo once.
    ''' </summary>
    Public Sub GET_MemoHederByDocPlan(ByVal pDocplan_index As String, ByVal pProcess_id As Integer)
        Dim StrQuery As String = ""

        Try
            StrQuery = "  SELECT * FROM VIEW_MEMO_Header  "
            StrQuery &= " where memo_index in "
            StrQuery &= "                 (SELECT memo_index FROM VIEW_MEMO_Item "
            StrQuery &= "                  where str10 = @DocPlan_Index "
            StrQuery &= "                     And Flo10 = " & pProcess_id
            StrQuery &= "                     And status not in (-1)"
            StrQuery &= "                  group by memo_index )"
            StrQuery = StrQuery
            SetSQLString = StrQuery
            Me.connectDB()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@DocPlan_Index", SqlDbType.VarChar, 255).Value = If(pDocplan_index, "")
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns header rows from VIEW_MEMO_Header. pStrWhere is pasted directly after the view name,
    ''' so it has to carry its own WHERE keyword, or be empty to read everything.
    ''' </summary>
    Public Sub GET_MemoHeader(ByVal pStrWhere As String)
        Dim StrQuery As String = ""

        Try
            StrQuery = "SELECT * FROM VIEW_MEMO_Header  "
            StrQuery &= pStrWhere
            SetSQLString = StrQuery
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
    ''' Same pattern for items. AutoCreateMEMO passes " Where Memo_Index =''" here to get the
    ''' VIEW_MEMO_Item columns as the template for priced rows.
    ''' </summary>
    Public Sub GET_MemoItem(ByVal pStrWhere As String)
        Dim StrQuery As String = ""

        Try
            StrQuery = "SELECT * FROM VIEW_MEMO_Item  "
            StrQuery &= pStrWhere
            SetSQLString = StrQuery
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
    ''' Same caller-built WHERE pattern over VIEW_Memo_ItemDetail_Header.
    ''' </summary>
    Public Sub GET_MemoItemDetailHead(ByVal pStrWhere As String)
        Dim StrQuery As String = ""

        Try
            StrQuery = "SELECT * FROM VIEW_Memo_ItemDetail_Header  "
            StrQuery &= pStrWhere
            SetSQLString = StrQuery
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
    ''' Same caller-built WHERE pattern over VIEW_Memo_ItemDetail_Item.
    ''' </summary>
    Public Sub GET_MemoItemDetailItem(ByVal pStrWhere As String)
        Dim StrQuery As String = ""

        Try
            StrQuery = "SELECT * FROM VIEW_Memo_ItemDetail_Item  "
            StrQuery &= pStrWhere
            SetSQLString = StrQuery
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
    ''' Reads ms_customer directly rather than a view, with the same caller-built WHERE clause.
    ''' </summary>
    Public Sub getCustomer(ByVal pStrWhere As String)
        Dim StrQuery As String = ""
        Try
            StrQuery = "SELECT * FROM ms_customer  "
            StrQuery &= pStrWhere
            SetSQLString = StrQuery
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
    ''' Tells whether a document already has memo items for a process. It counts tb_MemoItem rows
    ''' whose Str10 equals the document index and Flo10 equals the process id, leaving out status_id
    ''' -1. AutoCreateMEMO uses it to skip a document when no fixed handling index is given.
    ''' </summary>
    Public Function chkHaveMemo(ByVal pstrDocumentPlan_index As String, ByVal pintProcess_Id As Integer) As Boolean
        Dim StrQuery As String = ""
        Try
            StrQuery = "SELECT count(*) FROM tb_MemoItem  where 1 = 1 "

            ' Blank and NULL Str10 are excluded explicitly, so passing an empty index counts
            ' nothing and the method returns False.
            StrQuery &= " and isnull(Str10,'') <> '' And  Str10 =@DocumentPlan_Index"

            StrQuery &= " and isnull(Flo10,0) <> 0   And Flo10 =" & pintProcess_Id
            StrQuery &= " And status_id not in (-1)"

            SetSQLString = StrQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            Connectdb()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 255).Value = If(pstrDocumentPlan_index, "")
            EXEC_Command()

            _scalarOutput = GetScalarOutput
            ' COUNT arrives as text: Nothing and "0" both mean no memo, and any other count, such
            ' as "3", means one exists.
            Select Case _scalarOutput
                Case Nothing
                    Return False
                Case "0"
                    Return False

                Case Else
                    Return True
            End Select

        Catch ex As Exception
            Throw ex
        Finally
            Disconnectdb()
        End Try
    End Function
    ''' <summary>
    ''' Removes the tb_MemoItem rows that tie a document and process to memos, using the same
    ''' Str10/Flo10 match as chkHaveMemo but without its status filter, so rows with status_id -1 go
    ''' too. Header and detail rows stay in place.
    ''' </summary>
    Public Function deleteHaveMemo(ByVal pstrDocumentPlan_index As String, ByVal pintProcess_Id As Integer) As Boolean
        Dim StrQuery As String = ""
        Try
            StrQuery = " DELETE tb_MemoItem  where 1 = 1 "

            StrQuery &= "     and isnull(Str10,'') <> '' And  isnull(Str10,'') =@DocumentPlan_Index"

            StrQuery &= "     and isnull(Flo10,0) <> 0 And  isnull(Flo10,0) =" & pintProcess_Id
            ' Appending SELECT @@ROWCOUNT makes the batch return the number of deleted rows as the
            ' scalar; 0 or Nothing gives False, any other count True.
            StrQuery &= " SELECT @@ROWCOUNT"

            SetSQLString = StrQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            Connectdb()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 255).Value = If(pstrDocumentPlan_index, "")
            EXEC_Command()

            _scalarOutput = GetScalarOutput
            Select Case _scalarOutput
                Case Nothing
                    Return False
                Case "0"
                    Return False

                Case Else
                    Return True
            End Select

        Catch ex As Exception
            Throw ex
        Finally
            Disconnectdb()
        End Try
    End Function


    ''' <summary>
    ''' Dispatches on the operation type from the constructor: ADDNEW (or its aliases) inserts,
    ''' UPDATE rewrites, and anything else returns an empty string without touching the database.
    ''' The returned index is also kept in _Memo_Index.
    ''' </summary>
    Public Function SaveData() As String
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                _Memo_Index = InsertData()
                If _Memo_Index <> "" Then
                    Return _Memo_Index
                Else
                    Return ""
                End If
            Case enuOperation_Type.UPDATE
                _Memo_Index = UpdateData()
                If _Memo_Index <> "" Then
                    Return _Memo_Index
                Else
                    Return ""
                End If
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Writes a new memo in one transaction: the header, then the items, then the details. Any
    ''' exception rolls the inserts back and is rethrown, so the caller gets either the committed
    ''' memo's index or an exception.
    ''' </summary>
    Private Function InsertData() As String
        Dim mst As SqlClient.SqlTransaction
        Dim StrQuery As String = ""

        Connectdb()
        ' The transaction is attached to the shared command before any statement, so the header,
        ' item and detail inserts run in the same unit as the document-number lookup below.
        mst = Me.Connection.BeginTransaction
        SQLServerCommand.Transaction = mst
        Try
            Dim objNumber As New WMS_STD_Formula.Sy_AutoNumber
            ' A blank Memo_Id is generated from the document type and memo date, using this
            ' connection and transaction, so the number is allocated inside the same transaction
            ' as the inserts. CreateMemo leaves Memo_Id blank to reach this path.
            If Trim(_objMemoHeader.Memo_Id) = "" Then
                Dim objDocAuto As New WMS_STD_Formula.Sy_AutoyyyyMM_PrintPallet
                _objMemoHeader.Memo_Id = objDocAuto.Auto_DocumentType_Number(Me.Connection, mst, _objMemoHeader.DocumentType_Index, _objMemoHeader.Memo_Date, "")
                objDocAuto = Nothing
            End If

            StrQuery &= " INSERT INTO tb_MemoHeader(Memo_Index,DocumentType_Index,Memo_Id,Memo_Date,Remark"
            StrQuery &= ",Customer_Index"
            StrQuery &= ",Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10"
            StrQuery &= ",Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10"
            StrQuery &= ",add_by,add_date,add_branch,status_id)      "
            StrQuery &= " VALUES(@Memo_Index,@DocumentType_Index,@Memo_Id,@Memo_Date,@Remark"
            StrQuery &= ",@Customer_Index"
            StrQuery &= ",@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10"
            StrQuery &= ",@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10"
            ' add_date comes from the server clock and status_id is fixed at 1 for a new header;
            ' the user name and branch come from W_Module.
            StrQuery &= ",@add_by,getdate(),@add_branch,1)"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = _objMemoHeader.Memo_Index
                .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objMemoHeader.DocumentType_Index
                .Add("@Memo_Id", SqlDbType.VarChar, 13).Value = _objMemoHeader.Memo_Id
                .Add("@Memo_Date", SqlDbType.SmallDateTime, 16).Value = _objMemoHeader.Memo_Date
                .Add("@Remark", SqlDbType.VarChar, 255).Value = _objMemoHeader.Remark
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objMemoHeader.Customer_Index

                .Add("@Str1", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str1
                .Add("@Str2", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str2
                .Add("@Str3", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str3
                .Add("@Str4", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str4
                .Add("@Str5", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str5
                .Add("@Str6", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str6
                .Add("@Str7", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str7
                .Add("@Str8", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str8
                .Add("@Str9", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str9
                .Add("@Str10", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str10

                .Add("@Flo1", SqlDbType.Float, 15).Value = _objMemoHeader.Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _objMemoHeader.Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _objMemoHeader.Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _objMemoHeader.Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _objMemoHeader.Flo5
                .Add("@Flo6", SqlDbType.Float, 15).Value = _objMemoHeader.Flo6
                .Add("@Flo7", SqlDbType.Float, 15).Value = _objMemoHeader.Flo7
                .Add("@Flo8", SqlDbType.Float, 15).Value = _objMemoHeader.Flo8
                .Add("@Flo9", SqlDbType.Float, 15).Value = _objMemoHeader.Flo9
                .Add("@Flo10", SqlDbType.Float, 15).Value = _objMemoHeader.Flo10

                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

            End With
            SetSQLString = StrQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            '----------------------------------------- tb_MemoItem ------------------------------------------------
            For Each objMemoItem As tb_MemoItem In _objMemoItemCollection
                ' Item indexes and ids are taken from the objects as given; unlike details, no
                ' number is generated here, which is why CreateMemo fills them before saving.
                StrQuery = " INSERT INTO tb_MemoItem(Memo_Item_Index,Memo_Item_Id,Memo_Index,ServiceCharge_Index"
                StrQuery &= ",seq,Amount,remark,start_date,end_date"
                StrQuery &= ",Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10"
                StrQuery &= ",Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10"
                StrQuery &= ",add_by,add_date,add_branch,status_id"
                StrQuery &= ",ServiceChargeGroup_Index,Type"
                StrQuery &= "                      ,Container_Index,VehicleType_Index,Type_Index,DocumentRef,HandlingType_Index)"

                StrQuery &= "       VALUES(@Memo_Item_Index,@Memo_Item_Id,@Memo_Index,@ServiceCharge_Index"
                StrQuery &= ",@seq,@Amount,@remark,@start_date,@end_date"
                StrQuery &= ",@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10"
                StrQuery &= ",@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10"
                StrQuery &= ",@add_by,getdate(),@add_branch,1,@ServiceChargeGroup_Index,@Type"
                StrQuery &= "                      ,@Container_Index,@VehicleType_Index,@Type_Index,@DocumentRef,@HandlingType_Index)"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = objMemoItem.Memo_Item_Index
                    .Add("@Memo_Item_Id", SqlDbType.VarChar, 13).Value = objMemoItem.Memo_Item_Id
                    .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = objMemoItem.Memo_Index
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = objMemoItem.ServiceCharge_Index

                    .Add("@seq", SqlDbType.Int, 10).Value = objMemoItem.seq
                    .Add("@Amount", SqlDbType.Float, 15).Value = objMemoItem.Amount
                    .Add("@remark", SqlDbType.VarChar, 255).Value = objMemoItem.remark

                    .Add("@start_date", SqlDbType.SmallDateTime, 16).Value = objMemoItem.start_date
                    .Add("@end_date", SqlDbType.SmallDateTime, 16).Value = objMemoItem.end_date

                    .Add("@Str1", SqlDbType.VarChar, 255).Value = objMemoItem.Str1
                    .Add("@Str2", SqlDbType.VarChar, 255).Value = objMemoItem.Str2
                    .Add("@Str3", SqlDbType.VarChar, 255).Value = objMemoItem.Str3
                    .Add("@Str4", SqlDbType.VarChar, 255).Value = objMemoItem.Str4
                    .Add("@Str5", SqlDbType.VarChar, 255).Value = objMemoItem.Str5
                    .Add("@Str6", SqlDbType.VarChar, 255).Value = objMemoItem.Str6
                    .Add("@Str7", SqlDbType.VarChar, 255).Value = objMemoItem.Str7
                    .Add("@Str8", SqlDbType.VarChar, 255).Value = objMemoItem.Str8
                    .Add("@Str9", SqlDbType.VarChar, 255).Value = objMemoItem.Str9
                    .Add("@Str10", SqlDbType.VarChar, 255).Value = objMemoItem.Str10

                    .Add("@Flo1", SqlDbType.Float, 15).Value = objMemoItem.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = objMemoItem.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = objMemoItem.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = objMemoItem.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = objMemoItem.Flo5
                    .Add("@Flo6", SqlDbType.Float, 15).Value = objMemoItem.Flo6
                    .Add("@Flo7", SqlDbType.Float, 15).Value = objMemoItem.Flo7
                    .Add("@Flo8", SqlDbType.Float, 15).Value = objMemoItem.Flo8
                    .Add("@Flo9", SqlDbType.Float, 15).Value = objMemoItem.Flo9
                    .Add("@Flo10", SqlDbType.Float, 15).Value = objMemoItem.Flo10
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = objMemoItem.ServiceChargeGroup_Index

                    .Add("@Container_Index", SqlDbType.VarChar, 13).Value = objMemoItem.Container_Index
                    .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = objMemoItem.VehicleType_Index
                    .Add("@Type_Index", SqlDbType.VarChar, 13).Value = objMemoItem.Type_Index
                    .Add("@Type", SqlDbType.VarChar, 13).Value = objMemoItem.Type
                    .Add("@DocumentRef", SqlDbType.VarChar, 13).Value = objMemoItem.DocumentRef
                    .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = objMemoItem.HandlingType_Index
                End With
                SetSQLString = StrQuery
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()


            Next
            '----------------------------------------- tb_MemoItemDetail ITEM ------------------------------------------------
            For Each objMemoItemDetail As tb_MemoItemDetail In _objMemoItemDetailCollection

                StrQuery = " INSERT INTO tb_MemoItemDetail(MemoItemDetail_Index,Memo_Index,Memo_Item_Index,ServiceCharge_Index,Sku_Index"
                StrQuery &= ",Process_Id,DocumentPlan_No,DocumentPlan_Index,DocumentPlanItem_Index,Package_Index,Total_Qty,Qty,Amount"
                StrQuery &= ",Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10"
                StrQuery &= ",Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10"
                StrQuery &= ",add_by,add_date,add_branch,status_id)      "
                StrQuery &= " VALUES(@MemoItemDetail_Index,@Memo_Index,@Memo_Item_Index,@ServiceCharge_Index,@Sku_Index"
                StrQuery &= ",@Process_Id,@DocumentPlan_No,@DocumentPlan_Index,@DocumentPlanItem_Index,@Package_Index,@Total_Qty,@Qty,@Amount"
                StrQuery &= ",@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10"
                StrQuery &= ",@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10"
                StrQuery &= ",@add_by,getdate(),@add_branch,@status_id)"

                With SQLServerCommand.Parameters
                    .Clear()
                    ' A detail index is generated for each row here, so any index on the detail
                    ' object is not used.
                    .Add("@MemoItemDetail_Index", SqlDbType.VarChar, 13).Value = objNumber.getSys_Value("MemoItemDetail_Index")
                    .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.Memo_Index
                    .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.Memo_Item_Index
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.ServiceCharge_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.Sku_Index
                    .Add("@Process_Id", SqlDbType.Int, 10).Value = objMemoItemDetail.Process_Id
                    .Add("@DocumentPlan_No", SqlDbType.VarChar, 13).Value = objMemoItemDetail.DocumentPlan_No
                    .Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.DocumentPlan_Index
                    .Add("@DocumentPlanItem_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.DocumentPlanItem_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.Package_Index
                    .Add("@Total_Qty", SqlDbType.Float, 15).Value = objMemoItemDetail.Total_Qty
                    .Add("@Qty", SqlDbType.Float, 15).Value = objMemoItemDetail.Qty
                    .Add("@Amount", SqlDbType.Float, 15).Value = objMemoItemDetail.Amount

                    .Add("@Str1", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str1
                    .Add("@Str2", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str2
                    .Add("@Str3", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str3
                    .Add("@Str4", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str4
                    .Add("@Str5", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str5
                    .Add("@Str6", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str6
                    .Add("@Str7", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str7
                    .Add("@Str8", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str8
                    .Add("@Str9", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str9
                    .Add("@Str10", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str10

                    .Add("@Flo1", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo5
                    .Add("@Flo6", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo6
                    .Add("@Flo7", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo7
                    .Add("@Flo8", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo8
                    .Add("@Flo9", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo9
                    .Add("@Flo10", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo10

                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@status_id", SqlDbType.Int, 10).Value = 1

                End With
                SetSQLString = StrQuery
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                Connectdb()
                EXEC_Command()
            Next
            ' The commit happens only after the last detail row is in; the return value is the
            ' header's own Memo_Index, not a value produced by the database.
            mst.Commit()

            Return _objMemoHeader.Memo_Index
        Catch ex As Exception
            ' On failure the transaction is undone before the exception propagates; Disconnectdb
            ' in Finally runs either way.
            mst.Rollback()
            Throw ex
        Finally
            Disconnectdb()
        End Try

    End Function

    ''' <summary>
    ''' Sets one status_id on a memo's header, items and details, in that order. It returns True
    ''' when all three statements run and False on any exception, which it does not rethrow, so
    ''' callers have to check the result.
    ''' </summary>
    Public Function UDATE_STATUS(ByVal pstrMemo_Index As String, ByVal pintStatus As Integer)
        Try
            Dim strQuery As String = ""
            Dim blnStatus As Boolean = False
            ' The status number is concatenated into the SQL as an integer, while the memo index
            ' goes through @Memo_Index.
            strQuery = " UPDATE tb_MemoHeader SET " & _
                       "     status_id  =" & pintStatus & " Where Memo_Index =@Memo_Index"
            SetSQLString = strQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Connectdb()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Memo_Index", SqlDbType.VarChar, 13).Value = If(pstrMemo_Index, "")
            EXEC_Command()
            '-------------------------------------- UDATE ITEM --------------------------------------------------
            strQuery = " UPDATE tb_MemoItem SET " & _
                       "     status_id  =" & pintStatus & " Where Memo_Index =@Memo_Index"
            ' Parameters are not cleared between the three statements, so the @Memo_Index added
            ' before the header update is reused by the item and detail updates; clearing them
            ' here would leave the later statements without a value.
            SetSQLString = strQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Connectdb()
            EXEC_Command()
            '------------------------------------------UDATE ITEMDETAIL -----------------------------------------
            strQuery = " UPDATE tb_MemoItemDetail SET " & _
                       "     status_id  =" & pintStatus & " Where Memo_Index =@Memo_Index"
            SetSQLString = strQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Connectdb()
            EXEC_Command()
            Return True
        Catch ex As Exception

            Return False
        Finally
            Disconnectdb()
        End Try
    End Function
    ''' <summary>
    ''' Rewrites an existing memo inside one transaction: it updates the header, deletes the memo's
    ''' item and detail rows, then inserts the collections again. Items and details missing from the
    ''' collections are therefore removed, and details get fresh MemoItemDetail_Index values on each
    ''' save.
    ''' </summary>
    Private Function UpdateData() As String
        Dim mst As SqlClient.SqlTransaction
        Dim StrQuery As String = ""

        Connectdb()
        mst = Connection.BeginTransaction
        SQLServerCommand.Transaction = mst
        Dim objNumber As New WMS_STD_Formula.Sy_AutoNumber
        Try
            ' Same Memo_Id generation as InsertData, so a header saved without an id gets one on
            ' its first update.
            If Trim(_objMemoHeader.Memo_Id) = "" Then
                Dim objDocAuto As New WMS_STD_Formula.Sy_AutoyyyyMM_PrintPallet
                _objMemoHeader.Memo_Id = objDocAuto.Auto_DocumentType_Number(Me.Connection, mst, _objMemoHeader.DocumentType_Index, _objMemoHeader.Memo_Date, "")
                objDocAuto = Nothing
            End If

            ' DocumentType_Index, Customer_Index and the add_* columns are not in the SET list, so
            ' an update keeps the values written at insert.
            StrQuery = " UPDATE tb_MemoHeader SET " & _
            "     Memo_Id=@Memo_Id," & _
            "    Memo_Date=@Memo_Date," & _
            "    Remark=@Remark," & _
            "    Str1=@Str1," & _
            "    Str2=@Str2," & _
            "    Str3=@Str3," & _
            "    Str4=@Str4," & _
            "    Str5=@Str5," & _
            "    Str6=@Str6," & _
            "    Str7=@Str7," & _
            "    Str8=@Str8," & _
            "    Str9=@Str9," & _
            "    Str10=@Str10," & _
            "    Flo1=@Flo1," & _
            "    Flo2=@Flo2," & _
            "    Flo3=@Flo3," & _
            "    Flo4=@Flo4," & _
            "    Flo5=@Flo5," & _
            "    Flo6=@Flo6," & _
            "    Flo7=@Flo7," & _
            "    Flo8=@Flo8," & _
            "    Flo9=@Flo9," & _
            "    Flo10=@Flo10," & _
            "    update_by=@update_by," & _
            "    update_date= getdate()," & _
            "    update_branch=@update_branch      " & _
            "      WHERE     " & _
            "     Memo_Index =@Memo_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Memo_Id", SqlDbType.VarChar, 13).Value = _objMemoHeader.Memo_Id
                .Add("@Memo_Date", SqlDbType.SmallDateTime, 16).Value = _objMemoHeader.Memo_Date
                .Add("@Remark", SqlDbType.VarChar, 255).Value = _objMemoHeader.Remark
                .Add("@Str1", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str1
                .Add("@Str2", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str2
                .Add("@Str3", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str3
                .Add("@Str4", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str4
                .Add("@Str5", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str5
                .Add("@Str6", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str6
                .Add("@Str7", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str7
                .Add("@Str8", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str8
                .Add("@Str9", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str9
                .Add("@Str10", SqlDbType.VarChar, 255).Value = _objMemoHeader.Str10

                .Add("@Flo1", SqlDbType.Float, 15).Value = _objMemoHeader.Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _objMemoHeader.Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _objMemoHeader.Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _objMemoHeader.Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _objMemoHeader.Flo5
                .Add("@Flo6", SqlDbType.Float, 15).Value = _objMemoHeader.Flo6
                .Add("@Flo7", SqlDbType.Float, 15).Value = _objMemoHeader.Flo7
                .Add("@Flo8", SqlDbType.Float, 15).Value = _objMemoHeader.Flo8
                .Add("@Flo9", SqlDbType.Float, 15).Value = _objMemoHeader.Flo9
                .Add("@Flo10", SqlDbType.Float, 15).Value = _objMemoHeader.Flo10

                .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                ' This @Memo_Index stays on the command after the header update and keys the two
                ' DELETE statements that follow, which add no parameters of their own.
                .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = If(_objMemoHeader.Memo_Index, "")
            End With
            SetSQLString = StrQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Connectdb()
            EXEC_Command()

            '===================================================================

            StrQuery = "DELETE FROM tb_MemoItem WHERE Memo_Index = @Memo_Index"
            ' Items are deleted by memo, not by item index, so the collection passed in has to
            ' hold every item that should remain.
            SetSQLString = StrQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()


            StrQuery = "DELETE FROM tb_MemoItemDetail WHERE Memo_Index = @Memo_Index"
            SetSQLString = StrQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            '----------------------------------------- CREATE MEMO ITEM ------------------------------------------------
            For Each objMemoItem As tb_MemoItem In _objMemoItemCollection

                StrQuery = " INSERT INTO tb_MemoItem(Memo_Item_Index,Memo_Item_Id,Memo_Index,ServiceCharge_Index"
                StrQuery &= ",seq,Amount,remark,start_date,end_date"
                StrQuery &= ",Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10"
                StrQuery &= ",Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10"
                StrQuery &= ",add_by,add_date,add_branch,status_id"
                StrQuery &= ",ServiceChargeGroup_Index"
                StrQuery &= "                      ,Container_Index,VehicleType_Index,Type_Index,Type,DocumentRef,HandlingType_Index)"


                StrQuery &= "       VALUES(@Memo_Item_Index,@Memo_Item_Id,@Memo_Index,@ServiceCharge_Index"
                StrQuery &= ",@seq,@Amount,@remark,@start_date,@end_date"
                StrQuery &= ",@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10"
                StrQuery &= ",@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10"
                StrQuery &= ",@add_by,getdate(),@add_branch,1"
                StrQuery &= ",@ServiceChargeGroup_Index"
                StrQuery &= "                      ,@Container_Index,@VehicleType_Index,@Type_Index,@Type,@DocumentRef,@HandlingType_Index)"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = objMemoItem.Memo_Item_Index
                    .Add("@Memo_Item_Id", SqlDbType.VarChar, 13).Value = objMemoItem.Memo_Item_Id
                    .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = objMemoItem.Memo_Index
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = objMemoItem.ServiceCharge_Index

                    .Add("@seq", SqlDbType.Int, 10).Value = objMemoItem.seq
                    .Add("@Amount", SqlDbType.Float, 15).Value = objMemoItem.Amount
                    .Add("@remark", SqlDbType.VarChar, 255).Value = objMemoItem.remark

                    .Add("@start_date", SqlDbType.SmallDateTime, 16).Value = objMemoItem.start_date
                    .Add("@end_date", SqlDbType.SmallDateTime, 16).Value = objMemoItem.end_date

                    .Add("@Str1", SqlDbType.VarChar, 255).Value = objMemoItem.Str1
                    .Add("@Str2", SqlDbType.VarChar, 255).Value = objMemoItem.Str2
                    .Add("@Str3", SqlDbType.VarChar, 255).Value = objMemoItem.Str3
                    .Add("@Str4", SqlDbType.VarChar, 255).Value = objMemoItem.Str4
                    .Add("@Str5", SqlDbType.VarChar, 255).Value = objMemoItem.Str5
                    .Add("@Str6", SqlDbType.VarChar, 255).Value = objMemoItem.Str6
                    .Add("@Str7", SqlDbType.VarChar, 255).Value = objMemoItem.Str7
                    .Add("@Str8", SqlDbType.VarChar, 255).Value = objMemoItem.Str8
                    .Add("@Str9", SqlDbType.VarChar, 255).Value = objMemoItem.Str9
                    .Add("@Str10", SqlDbType.VarChar, 255).Value = objMemoItem.Str10

                    .Add("@Flo1", SqlDbType.Float, 15).Value = objMemoItem.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = objMemoItem.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = objMemoItem.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = objMemoItem.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = objMemoItem.Flo5
                    .Add("@Flo6", SqlDbType.Float, 15).Value = objMemoItem.Flo6
                    .Add("@Flo7", SqlDbType.Float, 15).Value = objMemoItem.Flo7
                    .Add("@Flo8", SqlDbType.Float, 15).Value = objMemoItem.Flo8
                    .Add("@Flo9", SqlDbType.Float, 15).Value = objMemoItem.Flo9
                    .Add("@Flo10", SqlDbType.Float, 15).Value = objMemoItem.Flo10
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = objMemoItem.ServiceChargeGroup_Index

                    .Add("@Container_Index", SqlDbType.VarChar, 13).Value = objMemoItem.Container_Index
                    .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = objMemoItem.VehicleType_Index
                    .Add("@Type_Index", SqlDbType.VarChar, 13).Value = objMemoItem.Type_Index
                    .Add("@Type", SqlDbType.VarChar, 13).Value = objMemoItem.Type
                    .Add("@DocumentRef", SqlDbType.VarChar, 13).Value = objMemoItem.DocumentRef
                    .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = objMemoItem.HandlingType_Index
                End With
                SetSQLString = StrQuery
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()


            Next
            '----------------------------------------- CREATE MEMODETAIL ITEM ------------------------------------------------
            For Each objMemoItemDetail As tb_MemoItemDetail In _objMemoItemDetailCollection

                StrQuery = " INSERT INTO tb_MemoItemDetail(MemoItemDetail_Index,Memo_Index,Memo_Item_Index,ServiceCharge_Index,Sku_Index"
                StrQuery &= ",Process_Id ,DocumentPlan_No,DocumentPlan_Index,DocumentPlanItem_Index,Package_Index,Total_Qty,Qty,Amount"
                StrQuery &= ",Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10"
                StrQuery &= ",Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10"
                StrQuery &= ",add_by,add_date,add_branch,status_id)      "
                StrQuery &= " VALUES(@MemoItemDetail_Index,@Memo_Index,@Memo_Item_Index,@ServiceCharge_Index,@Sku_Index"
                StrQuery &= ",@Process_Id ,@DocumentPlan_No,@DocumentPlan_Index,@DocumentPlanItem_Index,@Package_Index,@Total_Qty,@Qty,@Amount"
                StrQuery &= ",@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10"
                StrQuery &= ",@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10"
                StrQuery &= ",@add_by,getdate(),@add_branch,@status_id)"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@MemoItemDetail_Index", SqlDbType.VarChar, 13).Value = objNumber.getSys_Value("MemoItemDetail_Index")
                    .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.Memo_Index
                    .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.Memo_Item_Index
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.ServiceCharge_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.Sku_Index
                    .Add("@Process_Id ", SqlDbType.Int, 10).Value = objMemoItemDetail.Process_Id
                    .Add("@DocumentPlan_No", SqlDbType.VarChar, 13).Value = objMemoItemDetail.DocumentPlan_No
                    .Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.DocumentPlan_Index
                    .Add("@DocumentPlanItem_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.DocumentPlanItem_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = objMemoItemDetail.Package_Index
                    .Add("@Total_Qty", SqlDbType.Float, 15).Value = objMemoItemDetail.Total_Qty
                    .Add("@Qty", SqlDbType.Float, 15).Value = objMemoItemDetail.Qty
                    .Add("@Amount", SqlDbType.Float, 15).Value = objMemoItemDetail.Amount

                    .Add("@Str1", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str1
                    .Add("@Str2", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str2
                    .Add("@Str3", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str3
                    .Add("@Str4", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str4
                    .Add("@Str5", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str5
                    .Add("@Str6", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str6
                    .Add("@Str7", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str7
                    .Add("@Str8", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str8
                    .Add("@Str9", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str9
                    .Add("@Str10", SqlDbType.VarChar, 255).Value = objMemoItemDetail.Str10

                    .Add("@Flo1", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo5
                    .Add("@Flo6", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo6
                    .Add("@Flo7", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo7
                    .Add("@Flo8", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo8
                    .Add("@Flo9", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo9
                    .Add("@Flo10", SqlDbType.Float, 15).Value = objMemoItemDetail.Flo10

                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@status_id", SqlDbType.Int, 10).Value = 1

                End With
                SetSQLString = StrQuery
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                Connectdb()
                EXEC_Command()
            Next
            ' The saved index is taken from the header object and stored before the commit so
            ' SaveData can return it.
            _Memo_Index = _objMemoHeader.Memo_Index

            mst.Commit()
            Return _Memo_Index
        Catch ex As Exception
            mst.Rollback()
            Throw ex
        Finally
            Disconnectdb()
        End Try

    End Function
#End Region


    ''' <summary>
    ''' Prices one source document against the customer's charge rules. It fills a working row dr
    ''' from the document header and sums the document lines. It then runs five rule passes
    ''' (unrestricted, PRODUCT, PRODUCTCLASS, PRODUCTTYPE, PACKAGE) through CalurateServiceCharge,
    ''' which appends priced rows to an empty memo-item template that pmemo decides how to use. A
    ''' non-empty pfixHandling_Index_Index goes to each getCustomerCharge call and turns off the
    ''' existing-memo check. It returns "PASS" when it finishes or skips, and the upper-cased
    ''' exception message when anything fails.
    ''' </summary>
    Public Function AutoCreateMEMO(ByVal pmemo As enuOperation_MemoProcess, ByVal pstrDocumentPlan_Index As String, ByVal pintProcess_Id As enuOperation_Process, Optional ByVal pfixHandling_Index_Index As String = "") As String
        Dim dr As DataRow
        Dim dtDataSource As DataTable
        Dim dtMemplateMEMO As DataTable
        Try
            ' dtDataSource only supplies the schema for dr; the row is never added to it. dr
            ' carries the document fields, summed figures and overflow figures from one charge to
            ' the next.
            dtDataSource = New DataTable
            With dtDataSource
                .Columns.Add("Customer_Index", GetType(String))
                .Columns.Add("DocumentType_Index", GetType(String))
                .Columns.Add("DocumentPlan_Index", GetType(String))
                .Columns.Add("DocumentPlan_No", GetType(String))
                .Columns.Add("DocumentPlan_Date", GetType(Date))
                .Columns.Add("Process_Id", GetType(Integer))
                .Columns.Add("VIEW_NAME", GetType(String))
                .Columns.Add("Str1", GetType(String))
                .Columns.Add("Str2", GetType(String))
                .Columns.Add("Str3", GetType(String))
                .Columns.Add("Str4", GetType(String))
                .Columns.Add("Str5", GetType(String))
                .Columns.Add("Str6", GetType(String)) 'DocRef
                .Columns.Add("Remark", GetType(String))
                .Columns.Add("Container_Index", GetType(String))
                .Columns.Add("VehicleType_Index", GetType(String))
                .Columns.Add("HandlingType_Index", GetType(String))
                .Columns.Add("Total_Qty", GetType(Double))
                .Columns.Add("Weight", GetType(Double))
                .Columns.Add("Volume", GetType(Double))
                .Columns.Add("Pallet", GetType(Double))
                .Columns.Add("Charge_Value", GetType(Double))
                .Columns.Add("RT", GetType(Double))

                '======== Overflow =======
                .Columns.Add("Total_Qty_Overflow", GetType(Double))
                .Columns.Add("Weight_Overflow", GetType(Double))
                .Columns.Add("Volume_Overflow", GetType(Double))
                .Columns.Add("Pallet_Overflow", GetType(Double))
                .Columns.Add("RT_Overflow", GetType(Double))
                .Columns.Add("Fraction", GetType(String))
                .Columns.Add("Type_Index", GetType(String))
                .Columns.Add("Type_Id", GetType(String))
                .Columns.Add("Type_desc", GetType(String))
            End With

            dr = dtDataSource.NewRow

            ' Each process fetches its header differently and maps its own column names onto the
            ' common dr fields. Rows(0) assumes the lookup found the document; if it did not, the
            ' exception is caught at the end and returned as its message.
            Select Case pintProcess_Id
                Case enuOperation_Process.RECEIVE
                    Dim svar_OrderHeader As svar_Handling = New svar_Handling
                    Dim drDocument As DataRow
                    Dim dtDocument As New DataTable

                    svar_OrderHeader.getOrderHeader(pstrDocumentPlan_Index)
                    dtDocument = svar_OrderHeader.DataTable

                    Select Case pmemo
                        Case enuOperation_MemoProcess.AutoMemo
                            ' In AutoMemo mode a document whose Status is not "2" is skipped with
                            ' "PASS", the same result as success; the manual modes price the
                            ' document whatever its status.
                            If dtDocument.Rows(0)("Status").ToString <> "2" Then
                                Return "PASS"
                            End If
                        Case enuOperation_MemoProcess.ManaulMemo
                        Case enuOperation_MemoProcess.ManaulInvoice

                    End Select
                    drDocument = dtDocument.Rows(0)


                    dr("Customer_Index") = drDocument("Customer_Index").ToString
                    dr("DocumentType_Index") = drDocument("DocumentType_Index").ToString
                    dr("DocumentPlan_Index") = drDocument("Order_Index").ToString
                    dr("DocumentPlan_No") = drDocument("Order_No").ToString
                    dr("DocumentPlan_Date") = CDate(drDocument("Order_date"))
                    dr("Process_Id") = pintProcess_Id
                    dr("VIEW_NAME") = "VIEW_Document_Order"

                    ' Str1 to Str6 carry the document number and references into each priced row
                    ' and then into the memo header. Which source column feeds which slot differs
                    ' by process: Invoice_No goes to Str6 for RECEIVE, but Ref_No5 for WITHDRW.
                    dr("Str1") = drDocument("Order_No").ToString 'docNo
                    dr("Str2") = drDocument("Ref_No1").ToString
                    dr("Str3") = drDocument("Str5").ToString
                    dr("Str4") = drDocument("Ref_No4").ToString
                    dr("Str5") = drDocument("Ref_No3").ToString
                    dr("Str6") = drDocument("Invoice_No").ToString 'DocRef

                    ' With no fixed handling index, a document that already has memo items for
                    ' this process is skipped; with one, pricing runs again regardless.
                    If pfixHandling_Index_Index = "" Then
                        If chkHaveMemo(pstrDocumentPlan_Index, pintProcess_Id) = True Then
                            Return "PASS"
                        End If

                    End If

                Case enuOperation_Process.WITHDRW
                    Dim svar_WithdrawHeader As svar_Handling = New svar_Handling
                    Dim drDocument As DataRow
                    Dim dtDocument As DataTable

                    ' The withdraw lookup takes a WHERE fragment, so single quotes in the index
                    ' are doubled before it is quoted.
                    svar_WithdrawHeader.SearchData_WithDrawAssetHeader(" Withdraw_Index = '" & Replace(pstrDocumentPlan_Index, "'", "''") & "'")
                    dtDocument = svar_WithdrawHeader.DataTable

                    Select Case pmemo
                        Case enuOperation_MemoProcess.AutoMemo
                            If dtDocument.Rows(0)("Status").ToString <> "2" Then
                                Return "PASS"
                            End If
                        Case enuOperation_MemoProcess.ManaulMemo
                        Case enuOperation_MemoProcess.ManaulInvoice
                    End Select
                    drDocument = dtDocument.Rows(0)


                    dr("Customer_Index") = drDocument("Customer_Index").ToString
                    dr("DocumentType_Index") = drDocument("DocumentType_Index").ToString
                    dr("DocumentPlan_Index") = drDocument("WithDraw_Index").ToString
                    dr("DocumentPlan_No") = drDocument("WithDraw_No").ToString
                    dr("DocumentPlan_Date") = CDate(drDocument("WithDraw_date"))
                    dr("Process_Id") = pintProcess_Id
                    dr("VIEW_NAME") = "VIEW_Document_Withdraw"

                    dr("Str1") = drDocument("WithDraw_No").ToString 'docNo
                    dr("Str2") = drDocument("Ref_No2").ToString
                    dr("Str3") = drDocument("Ref_No1").ToString
                    dr("Str4") = drDocument("Ref_No3").ToString
                    dr("Str5") = drDocument("Ref_No4").ToString
                    dr("Str6") = drDocument("Ref_No5").ToString 'DocRef

                    If pfixHandling_Index_Index = "" Then
                        If chkHaveMemo(pstrDocumentPlan_Index, pintProcess_Id) = True Then
                            Return "PASS"
                        End If

                    End If

                ' TRANSFER and PACKING fill only Str1; Str2 to Str6 stay DBNull and reach the
                ' priced rows as empty strings through ToString.
                Case enuOperation_Process.TRANSFER
                    Dim svar_TransferHeader As svar_Handling = New svar_Handling
                    Dim drDocument As DataRow
                    Dim dtDocument As New DataTable

                    svar_TransferHeader.getTransferStatusHeader(pstrDocumentPlan_Index)
                    dtDocument = svar_TransferHeader.DataTable

                    Select Case pmemo
                        Case enuOperation_MemoProcess.AutoMemo
                            If dtDocument.Rows(0)("Status").ToString <> "2" Then
                                Return "PASS"
                            End If
                        Case enuOperation_MemoProcess.ManaulMemo
                        Case enuOperation_MemoProcess.ManaulInvoice
                    End Select
                    drDocument = dtDocument.Rows(0)


                    dr("Customer_Index") = drDocument("Customer_Index").ToString
                    dr("DocumentType_Index") = drDocument("DocumentType_Index").ToString
                    dr("DocumentPlan_Index") = drDocument("TransferStatus_Index").ToString
                    dr("DocumentPlan_No") = drDocument("TransferStatus_No").ToString
                    dr("DocumentPlan_Date") = CDate(drDocument("TransferStatus_date"))
                    dr("Process_Id") = pintProcess_Id
                    dr("VIEW_NAME") = "VIEW_Document_Transfer"

                    dr("Str1") = drDocument("TransferStatus_No").ToString 'docNo

                    If pfixHandling_Index_Index = "" Then
                        If chkHaveMemo(pstrDocumentPlan_Index, pintProcess_Id) = True Then
                            Return "PASS"
                        End If

                    End If

                Case enuOperation_Process.PACKING
                    Dim svar_PackingHeader As svar_Handling = New svar_Handling
                    Dim drDocument As DataRow
                    Dim dtDocument As New DataTable

                    svar_PackingHeader.getView_Packing_Header(pstrDocumentPlan_Index, "")
                    dtDocument = svar_PackingHeader.DataTable

                    Select Case pmemo
                        Case enuOperation_MemoProcess.AutoMemo
                            If dtDocument.Rows(0)("Status").ToString <> "2" Then
                                Return "PASS"
                            End If
                        Case enuOperation_MemoProcess.ManaulMemo
                        Case enuOperation_MemoProcess.ManaulInvoice
                    End Select
                    drDocument = dtDocument.Rows(0)

                    dr("Customer_Index") = drDocument("Customer_Index").ToString
                    dr("DocumentType_Index") = drDocument("DocumentType_Index").ToString
                    dr("DocumentPlan_Index") = drDocument("Packing_Index").ToString
                    dr("DocumentPlan_No") = drDocument("Packing_No").ToString
                    dr("DocumentPlan_Date") = CDate(drDocument("Packing_date"))
                    dr("Process_Id") = pintProcess_Id
                    dr("VIEW_NAME") = "VIEW_Document_Packing"

                    dr("Str1") = drDocument("Packing_No").ToString 'docNo

                    '------------- 
                    If pfixHandling_Index_Index = "" Then
                        If chkHaveMemo(pstrDocumentPlan_Index, pintProcess_Id) = True Then
                            Return "PASS"
                        End If
                    End If

            End Select

            ' Reading the template through a separate SEARCH instance leaves this instance's
            ' _dataTable untouched; the Memo_Index = '' condition yields the VIEW_MEMO_Item
            ' columns that CalurateServiceCharge fills.
            Dim objclsMemo As MemoTransaction = New MemoTransaction(enuOperation_Type.SEARCH)
            dtMemplateMEMO = New DataTable
            Dim strWhereMemoItem As String = ""
            strWhereMemoItem = " Where Memo_Index =''"
            objclsMemo.GET_MemoItem(strWhereMemoItem)
            dtMemplateMEMO = objclsMemo.DataTable
            Dim objHandling As svar_Handling = New svar_Handling
            Dim dtDataRealAmount_Overflow As DataTable = New DataTable
            ' Per-line figures of the document come from the view named in VIEW_NAME: Total_Qty,
            ' Weight, Volume, Pallet and RT, together with Sku_Index, HandlingType_Index, class,
            ' type, container and vehicle columns. Later sums and filters run on this table in
            ' memory.
            objHandling.SelectSumDocument(pstrDocumentPlan_Index, dr("Customer_Index").ToString, dr("DocumentType_Index").ToString, dr("Process_Id"), dr("VIEW_NAME").ToString)
            dtDataRealAmount_Overflow = objHandling.DataTable
            Dim TotalQty As Double
            Dim Vol As Double
            Dim Weight As Double
            Dim RT As Double
            Dim pallet As Double
            ' A document with no lines skips the first rule pass entirely, and Container_Index and
            ' VehicleType_Index then stay DBNull in dr. When there are lines, the starting totals
            ' are sums over all of them; lines of 4 and 6 give TotalQty 10.
            If dtDataRealAmount_Overflow.Rows.Count > 0 Then
                TotalQty = dtDataRealAmount_Overflow.Compute("sum(Total_Qty)", "")
                Weight = dtDataRealAmount_Overflow.Compute("sum(Weight)", "")
                Vol = dtDataRealAmount_Overflow.Compute("sum(Volume)", "")
                pallet = dtDataRealAmount_Overflow.Compute("sum(Pallet)", "")
                RT = dtDataRealAmount_Overflow.Compute("sum(RT)", "")

                ' Container and vehicle type are taken from the first line only;
                ' CalurateServiceCharge compares them with container (unit 5) and vehicle-type
                ' (unit 6) charges.
                dr("Container_Index") = dtDataRealAmount_Overflow.Rows(0)("Container_Index")
                dr("VehicleType_Index") = dtDataRealAmount_Overflow.Rows(0)("VehicleType_Index")
                dr("Remark") = ""

                '============ Overflow ========
                Dim objSvarHandling_Overflow As svar_Handling = New svar_Handling
                Dim dtCustomerCharge_Overflow As DataTable = New DataTable
                ' The first pass fetches the customer's charges with False and empty type filters,
                ' unlike the later passes, which ask for PRODUCT, PRODUCTCLASS, PRODUCTTYPE and
                ' PACKAGE.
                objSvarHandling_Overflow.getCustomerCharge(dr("Customer_Index").ToString, dr("DocumentType_Index").ToString, dr("Process_Id"), False, "", "", pfixHandling_Index_Index)
                dtCustomerCharge_Overflow = objSvarHandling_Overflow.DataTable
                Dim dpTotal_Qty_Overflow As Double = 0
                Dim dpWeight_Overflow As Double = 0
                Dim dpVolume_Overflow As Double = 0
                Dim dpPallet_Overflow As Double = 0
                Dim dpRT_Overflow As Double = 0
                If dtCustomerCharge_Overflow.Rows.Count > 0 Then
                    ' Overflow figures for this pass are computed once for the whole document,
                    ' with no SKU, class or type filter, and only when at least one charge has
                    ' IsOverflow = 1; otherwise they stay 0.
                    Dim drCharge_Overflow() As DataRow = dtCustomerCharge_Overflow.Select("IsOverflow=1")
                    If drCharge_Overflow.Length > 0 Then
                        Dim objOverflowData(4) As Object

                        objOverflowData = CalculateOverflow_ByProcess(dr("Process_Id"), dr("DocumentPlan_Index").ToString, "", "", "")
                        dpTotal_Qty_Overflow = objOverflowData(0)
                        dpWeight_Overflow = objOverflowData(1)
                        dpVolume_Overflow = objOverflowData(2)
                        dpPallet_Overflow = objOverflowData(3)
                        dpRT_Overflow = objOverflowData(4)

                    End If
                End If
                '----------------------------

                For Each drCharge As DataRow In dtCustomerCharge_Overflow.Rows
                    ' A charge tied to a handling type narrows the totals to lines of that type
                    ' and is skipped when the document has none; dr's HandlingType_Index is set so
                    ' the priced row can record it.
                    If drCharge("isHandlingType") Then
                        Dim strwhereHandingtype As String = ""
                        strwhereHandingtype = "HandlingType_Index = '" & drCharge("HandlingType_Index").ToString & "'"
                        Dim drAmount() As DataRow = dtDataRealAmount_Overflow.Select(strwhereHandingtype)
                        If drAmount.Length = 0 Then
                            Continue For
                        End If

                        TotalQty = dtDataRealAmount_Overflow.Compute("sum(Total_Qty)", strwhereHandingtype)
                        Weight = dtDataRealAmount_Overflow.Compute("sum(Weight)", strwhereHandingtype)
                        Vol = dtDataRealAmount_Overflow.Compute("sum(Volume)", strwhereHandingtype)
                        pallet = dtDataRealAmount_Overflow.Compute("sum(Pallet)", strwhereHandingtype)
                        RT = dtDataRealAmount_Overflow.Compute("sum(RT)", strwhereHandingtype)
                        dr("HandlingType_Index") = drCharge("HandlingType_Index").ToString

                    End If

                    ' Figures are written into dr before each charge because CalurateServiceCharge
                    ' can overwrite them, either by replacing them with overflow figures or by
                    ' forcing Total_Qty to 1 for container and vehicle charges.
                    dr("Total_Qty") = TotalQty
                    dr("Weight") = Weight
                    dr("Volume") = Vol
                    dr("Pallet") = pallet
                    dr("RT") = RT

                    '============ Overflow ========

                    dr("Total_Qty_Overflow") = dpTotal_Qty_Overflow
                    dr("Weight_Overflow") = dpWeight_Overflow
                    dr("Volume_Overflow") = dpVolume_Overflow
                    dr("Pallet_Overflow") = dpPallet_Overflow
                    dr("RT_Overflow") = dpRT_Overflow

                    '----------------------------

                    Dim strWhereSku As String = ""
                    ' SKUs excluded from this service have their totals subtracted from both the
                    ' normal and the overflow figures. lstSkuDeducted stops a second subtraction
                    ' when one SKU spans several lines: for lines of 4 and 6, Compute already
                    ' gives 10, so subtracting once per line would remove 20.
                    Dim lstSkuDeducted As New List(Of String)
                    For Each drService As DataRow In dtDataRealAmount_Overflow.Rows
                        Dim dtSkuService As New DataTable
                        If Not lstSkuDeducted.Contains(drService("Sku_Index").ToString) AndAlso objHandling.SearchData_SkuServiceNotCharge(drService("Sku_Index").ToString, drCharge("ServiceCharge_Index").ToString) = True Then
                            lstSkuDeducted.Add(drService("Sku_Index").ToString)
                            strWhereSku = "Sku_Index='" & drService("Sku_Index").ToString & "'"
                            dr("Total_Qty") -= dtDataRealAmount_Overflow.Compute("sum(Total_Qty)", strWhereSku)
                            dr("Weight") -= dtDataRealAmount_Overflow.Compute("sum(Weight)", strWhereSku)
                            dr("Volume") -= dtDataRealAmount_Overflow.Compute("sum(Volume)", strWhereSku)
                            dr("Pallet") -= dtDataRealAmount_Overflow.Compute("sum(Pallet)", strWhereSku)
                            dr("RT") -= dtDataRealAmount_Overflow.Compute("sum(RT)", strWhereSku)

                            dr("Total_Qty_Overflow") -= dtDataRealAmount_Overflow.Compute("sum(Total_Qty)", strWhereSku)
                            dr("Weight_Overflow") -= dtDataRealAmount_Overflow.Compute("sum(Weight)", strWhereSku)
                            dr("Volume_Overflow") -= dtDataRealAmount_Overflow.Compute("sum(Volume)", strWhereSku)
                            dr("Pallet_Overflow") -= dtDataRealAmount_Overflow.Compute("sum(Pallet)", strWhereSku)
                            dr("RT_Overflow") -= dtDataRealAmount_Overflow.Compute("sum(RT)", strWhereSku)
                        End If
                    Next
                    ' Only a positive remaining quantity is priced, so a charge whose quantities
                    ' are all excluded produces no row.
                    If dr("Total_Qty") <= 0 Then
                    Else
                        dtMemplateMEMO = CalurateServiceCharge(dtMemplateMEMO, drCharge("Handling_Index").ToString, dr)
                    End If
                Next
            End If

            '----------------------------------------------------------------------------------------------------------
            Dim objHandling_Address As svar_Handling = New svar_Handling
            ' The same summary is fetched again as dtTotalAmountByDocument for the typed passes
            ' below, keyed by the DocumentPlan_Index taken from the document header.
            Dim dtTotalAmountByDocument As DataTable = New DataTable
            objHandling_Address.SelectSumDocument(dr("DocumentPlan_Index").ToString, dr("Customer_Index").ToString, dr("DocumentType_Index").ToString, dr("Process_Id"), dr("VIEW_NAME").ToString)
            dtTotalAmountByDocument = objHandling_Address.DataTable

            '----------------------------------------------------------------------------------------------------------
            Dim objHandling_Charge As svar_Handling = New svar_Handling
            Dim dt As DataTable = New DataTable
            ' For PRODUCT charges Type_Index holds a Sku_Index. A charge counts only when that SKU
            ' is not marked as not charged for the service and the document has lines for it.
            objHandling_Charge.getCustomerCharge(dr("Customer_Index").ToString, dr("DocumentType_Index").ToString, dr("Process_Id"), True, "PRODUCT", "", pfixHandling_Index_Index)
            dt = objHandling_Charge.DataTable
            If dt.Rows.Count > 0 Then
                For Each dr1 As DataRow In dt.Rows
                    If objHandling.SearchData_SkuServiceNotCharge(dr1("Type_Index").ToString, dr1("ServiceCharge_Index").ToString) = False Then
                        Dim strWhere As String = ""
                        strWhere = "Sku_Index='" & dr1("Type_Index").ToString & "'"
                        Dim drAmount() As DataRow = dtTotalAmountByDocument.Select(strWhere)
                        If drAmount.Length > 0 Then

                            ' An overflow charge replaces dr's overflow figures with those of this
                            ' SKU alone.
                            If dr1("IsOverflow") Then
                                ' Overflow
                                Dim objOverflowData(4) As Object

                                objOverflowData = CalculateOverflow_ByProcess(dr("Process_Id"), dr("DocumentPlan_Index").ToString, dr1("Type_Index").ToString, "", "")
                                Dim Total_Qty_Overflow As Double = objOverflowData(0)
                                Dim Weight_Overflow As Double = objOverflowData(1)
                                Dim Volume_Overflow As Double = objOverflowData(2)
                                Dim Pallet_Overflow As Double = objOverflowData(3)
                                Dim RT_Overflow As Double = objOverflowData(4)

                                dr("Total_Qty_Overflow") = Total_Qty_Overflow
                                dr("Weight_Overflow") = Weight_Overflow
                                dr("Volume_Overflow") = Volume_Overflow
                                dr("Pallet_Overflow") = Pallet_Overflow
                                dr("RT_Overflow") = RT_Overflow

                            End If


                            ' For a handling-type charge the filter gains a HandlingType_Index
                            ' condition, checked against the first summary table, and the charge
                            ' is skipped if no line matches; the same filter then drives the sums
                            ' below.
                            If dr1("isHandlingType") Then
                                strWhere = strWhere & " AND HandlingType_Index = '" & dr1("HandlingType_Index").ToString & "'"
                                Dim drAmountHand() As DataRow = dtDataRealAmount_Overflow.Select(strWhere)
                                If drAmountHand.Length = 0 Then
                                    Continue For
                                End If

                            End If

                            ' Sums are recomputed from scratch for this charge, replacing whatever
                            ' the previous charge left in dr.
                            dr("HandlingType_Index") = dr1("HandlingType_Index").ToString
                            dr("Total_Qty") = dtTotalAmountByDocument.Compute("sum(Total_Qty)", strWhere)
                            dr("Weight") = dtTotalAmountByDocument.Compute("sum(Weight)", strWhere)
                            dr("Volume") = dtTotalAmountByDocument.Compute("sum(Volume)", strWhere)
                            dr("Pallet") = dtTotalAmountByDocument.Compute("sum(Pallet)", strWhere)
                            dr("RT") = dtTotalAmountByDocument.Compute("sum(RT)", strWhere)

                            dr("Remark") = ""

                            If dr("Total_Qty") <= 0 Then
                            Else
                                dtMemplateMEMO = CalurateServiceCharge(dtMemplateMEMO, dr1("Handling_Index").ToString, dr)
                            End If
                        End If


                    End If
                Next
            End If

            '----------------------------------------------------------------------------------------------------------
            objHandling_Charge.getCustomerCharge(dr("Customer_Index").ToString, dr("DocumentType_Index").ToString, dr("Process_Id"), True, "PRODUCTCLASS", "", pfixHandling_Index_Index)
            ' For PRODUCTCLASS charges Type_Index is a ProductClass_Index. Lines of that class are
            ' copied into a clone of the summary, leaving out SKUs not charged for the service, so
            ' the sums below ignore them.
            dt = objHandling_Charge.DataTable
            If dt.Rows.Count > 0 Then
                For Each dr1 As DataRow In dt.Rows
                    Dim strWhere As String = ""
                    strWhere = "ProductClass_Index='" & dr1("Type_Index").ToString & "'"

                    Dim TtamountByClass() As DataRow = dtTotalAmountByDocument.Select(strWhere)
                    Dim newDataTotalAmountByDocument As DataTable = New DataTable
                    newDataTotalAmountByDocument = dtTotalAmountByDocument.Clone
                    For Each c As DataRow In TtamountByClass
                        If objHandling.SearchData_SkuServiceNotCharge(c("Sku_Index").ToString, dr1("ServiceCharge_Index").ToString) = False Then
                            newDataTotalAmountByDocument.Rows.Add(c.ItemArray)
                        End If
                    Next


                    ' A class with no chargeable lines is skipped; overflow is recomputed by class
                    ' when the charge asks for it.
                    If newDataTotalAmountByDocument.Rows.Count > 0 Then
                        If dr1("IsOverflow") Then
                            ' Overflow
                            Dim objOverflowData(4) As Object

                            objOverflowData = CalculateOverflow_ByProcess(dr("Process_Id"), dr("DocumentPlan_Index").ToString, "", dr1("Type_Index").ToString, "")

                            Dim Total_Qty_Overflow As Double = objOverflowData(0)
                            Dim Weight_Overflow As Double = objOverflowData(1)
                            Dim Volume_Overflow As Double = objOverflowData(2)
                            Dim Pallet_Overflow As Double = objOverflowData(3)
                            Dim RT_Overflow As Double = objOverflowData(4)

                            dr("Total_Qty_Overflow") = Total_Qty_Overflow
                            dr("Weight_Overflow") = Weight_Overflow
                            dr("Volume_Overflow") = Volume_Overflow
                            dr("Pallet_Overflow") = Pallet_Overflow
                            dr("RT_Overflow") = RT_Overflow

                        End If

                        If dr1("isHandlingType") Then
                            ' The handling-type check runs on the filtered clone here, not on the
                            ' first summary as in the PRODUCT pass.
                            strWhere = strWhere & " AND HandlingType_Index = '" & dr1("HandlingType_Index").ToString & "'"
                            Dim drAmountHand() As DataRow = newDataTotalAmountByDocument.Select(strWhere)
                            If drAmountHand.Length = 0 Then
                                Continue For
                            End If

                        End If

                        dr("HandlingType_Index") = dr1("HandlingType_Index").ToString
                        dr("Total_Qty") = newDataTotalAmountByDocument.Compute("sum(Total_Qty)", strWhere)
                        dr("Weight") = newDataTotalAmountByDocument.Compute("sum(Weight)", strWhere)
                        dr("Volume") = newDataTotalAmountByDocument.Compute("sum(Volume)", strWhere)
                        dr("Pallet") = newDataTotalAmountByDocument.Compute("sum(Pallet)", strWhere)
                        dr("RT") = newDataTotalAmountByDocument.Compute("sum(RT)", strWhere)

                        dr("Remark") = ""

                        If dr("Total_Qty") <= 0 Then
                        Else
                            dtMemplateMEMO = CalurateServiceCharge(dtMemplateMEMO, dr1("Handling_Index").ToString, dr)
                        End If

                    End If
                Next
            End If

            '----------------------------------------------------------------------------------------------------------
            objHandling_Charge.getCustomerCharge(dr("Customer_Index").ToString, dr("DocumentType_Index").ToString, dr("Process_Id"), True, "PRODUCTTYPE", "", pfixHandling_Index_Index)
            ' PRODUCTTYPE charges follow the PRODUCTCLASS steps, with ProductType_Index as the
            ' filter; the type index goes in the last argument of CalculateOverflow_ByProcess.
            dt = objHandling_Charge.DataTable
            If dt.Rows.Count > 0 Then
                For Each dr1 As DataRow In dt.Rows
                    Dim strWhere As String = ""
                    strWhere = "ProductType_Index='" & dr1("Type_Index").ToString & "'"

                    Dim TamountByType() As DataRow = dtTotalAmountByDocument.Select(strWhere)
                    Dim newDataTotalAmountByDocument As DataTable = New DataTable
                    newDataTotalAmountByDocument = dtTotalAmountByDocument.Clone
                    For Each c As DataRow In TamountByType
                        If objHandling.SearchData_SkuServiceNotCharge(c("Sku_Index").ToString, dr1("ServiceCharge_Index").ToString) = False Then
                            newDataTotalAmountByDocument.Rows.Add(c.ItemArray)
                        End If
                    Next


                    If newDataTotalAmountByDocument.Rows.Count > 0 Then
                        If dr1("IsOverflow") Then
                            ' Overflow
                            Dim objOverflowData(4) As Object

                            objOverflowData = CalculateOverflow_ByProcess(dr("Process_Id"), dr("DocumentPlan_Index").ToString, "", "", dr1("Type_Index").ToString)
                            Dim Total_Qty_Overflow As Double = objOverflowData(0)
                            Dim Weight_Overflow As Double = objOverflowData(1)
                            Dim Volume_Overflow As Double = objOverflowData(2)
                            Dim Pallet_Overflow As Double = objOverflowData(3)
                            Dim RT_Overflow As Double = objOverflowData(4)

                            dr("Total_Qty_Overflow") = Total_Qty_Overflow
                            dr("Weight_Overflow") = Weight_Overflow
                            dr("Volume_Overflow") = Volume_Overflow
                            dr("Pallet_Overflow") = Pallet_Overflow
                            dr("RT_Overflow") = RT_Overflow

                        End If

                        If dr1("isHandlingType") Then
                            strWhere = strWhere & " AND HandlingType_Index = '" & dr1("HandlingType_Index").ToString & "'"
                            Dim drAmountHand() As DataRow = newDataTotalAmountByDocument.Select(strWhere)
                            If drAmountHand.Length = 0 Then
                                Continue For
                            End If

                        End If

                        dr("HandlingType_Index") = dr1("HandlingType_Index").ToString
                        dr("Total_Qty") = newDataTotalAmountByDocument.Compute("sum(Total_Qty)", strWhere)
                        dr("Weight") = newDataTotalAmountByDocument.Compute("sum(Weight)", strWhere)
                        dr("Volume") = newDataTotalAmountByDocument.Compute("sum(Volume)", strWhere)
                        dr("Pallet") = newDataTotalAmountByDocument.Compute("sum(Pallet)", strWhere)
                        dr("RT") = newDataTotalAmountByDocument.Compute("sum(RT)", strWhere)

                        dr("Remark") = ""

                        If dr("Total_Qty") <= 0 Then
                        Else
                            dtMemplateMEMO = CalurateServiceCharge(dtMemplateMEMO, dr1("Handling_Index").ToString, dr)

                        End If
                    End If
                Next
            End If

            '----------------------------------------------------------------------------------------------------------
            objHandling_Charge.getCustomerCharge(dr("Customer_Index").ToString, dr("DocumentType_Index").ToString, dr("Process_Id"), True, "PACKAGE", "", pfixHandling_Index_Index)
            ' For PACKAGE charges Type_Index is a package id. Each chargeable line is converted to
            ' that package through its SKU ratio, and the results are summed across lines,
            ' separately for normal and overflow figures. CalurateServiceCharge then runs once per
            ' charge.
            dt = objHandling_Charge.DataTable
            If dt.Rows.Count > 0 Then
                Dim dtRatio As DataTable = New DataTable
                For Each dr1 As DataRow In dt.Rows

                    Dim PackQty As Double = 0
                    Dim PackWeight As Double = 0
                    Dim PackVol As Double = 0
                    Dim PackPallet As Double = 0
                    Dim PackRT As Double = 0

                    Dim PackQty_Overflow As Double = 0
                    Dim PackWeight_Overflow As Double = 0
                    Dim PackVol_Overflow As Double = 0
                    Dim PackPallet_Overflow As Double = 0
                    Dim PackRT_Overflow As Double = 0

                    For Each drData As DataRow In dtTotalAmountByDocument.Rows
                        If objHandling.SearchData_SkuServiceNotCharge(drData("Sku_Index").ToString, dr1("ServiceCharge_Index").ToString) = False Then
                            ' getRatio_WithPackage_Id opens and closes its own connection and
                            ' overwrites _dataTable on this instance; reading GetDataTable right
                            ' after it picks up the ratio rows.
                            getRatio_WithPackage_Id(drData("Sku_Index").ToString, dr1("Type_Index").ToString)
                            dtRatio = GetDataTable
                            ' Lines whose SKU has no ratio for this package, or a ratio of 0, are
                            ' left out, which also keeps the Mod and division by the ratio below
                            ' from running on zero.
                            If dtRatio.Rows.Count = 0 Then
                                Continue For
                            ElseIf CDbl(dtRatio.Rows(0)("Ratio")) = 0 Then
                                Continue For
                            End If
                            If dr1("IsOverflow") Then
                                ' Overflow
                                Dim objOverflowData(4) As Object

                                objOverflowData = CalculateOverflow_ByProcess(dr("Process_Id"), dr("DocumentPlan_Index").ToString, drData("Sku_Index").ToString, "", "")

                                Dim Total_Qty_Overflow As Double = objOverflowData(0)
                                Dim Weight_Overflow As Double = objOverflowData(1)
                                Dim Volume_Overflow As Double = objOverflowData(2)
                                Dim Pallet_Overflow As Double = objOverflowData(3)
                                Dim RT_Overflow As Double = objOverflowData(4)

                                ' Ratio 1 means the package is the base unit: fraction charges add
                                ' nothing, and other charges take the overflow figures unchanged.
                                If CDbl(dtRatio.Rows(0)("Ratio")) = 1 Then
                                    If dr1("IsFraction") Then
                                        dr("Fraction") = "1"
                                        PackQty_Overflow += 0
                                        PackWeight_Overflow += 0
                                        PackVol_Overflow += 0
                                        PackPallet_Overflow += 0
                                        PackRT_Overflow += 0
                                    Else
                                        PackQty_Overflow += Total_Qty_Overflow
                                        PackWeight_Overflow += Weight_Overflow
                                        PackVol_Overflow += Volume_Overflow
                                        PackPallet_Overflow += Pallet_Overflow
                                        PackRT_Overflow += RT_Overflow

                                    End If
                                Else
                                    ' Ratio above 1 with IsFraction prices only the loose units
                                    ' left after full packages. For example, 25 units at ratio 12
                                    ' give 25 Mod 12 = 1, so the weight is 1 × package weight and
                                    ' the volume is 1 × Wd × Len × Hi. The row is then labelled
                                    ' with the SKU's master package.
                                    If dr1("IsFraction") Then
                                        Dim CalVol As Double
                                        CalVol = (CDbl(dtRatio.Rows(0)("Dimension_Wd")) * CDbl(dtRatio.Rows(0)("Dimension_Len")) * CDbl(dtRatio.Rows(0)("Dimension_Hi")))

                                        PackQty_Overflow += Total_Qty_Overflow Mod CDbl(dtRatio.Rows(0)("Ratio"))
                                        PackWeight_Overflow += (Total_Qty_Overflow Mod CDbl(dtRatio.Rows(0)("Ratio"))) * CDbl(dtRatio.Rows(0)("Weight"))
                                        PackVol_Overflow += (Total_Qty_Overflow Mod CDbl(dtRatio.Rows(0)("Ratio"))) * CalVol
                                        PackPallet_Overflow += Pallet_Overflow
                                        PackRT_Overflow += RT_Overflow * CDbl(dtRatio.Rows(0)("Ratio"))
                                        dr("Fraction") = "1"
                                        dr("Type_Index") = dtRatio.Rows(0)("Package_Master_Index")
                                        dr("Type_Id") = dtRatio.Rows(0)("Package_Master_Id")
                                        dr("Type_desc") = dtRatio.Rows(0)("Package_Master_desc")

                                    Else
                                        Dim CalVol As Double
                                        CalVol = (CDbl(dtRatio.Rows(0)("Dimension_Wd")) * CDbl(dtRatio.Rows(0)("Dimension_Len")) * CDbl(dtRatio.Rows(0)("Dimension_Hi")))

                                        ' Without IsFraction, units are rounded up to whole
                                        ' packages: 25 units at ratio 12 give Ceiling(25 / 12) =
                                        ' 3, so the weight is 3 × package weight. Pallet is added
                                        ' unchanged and RT is multiplied by the ratio.
                                        PackQty_Overflow += Math.Ceiling(Total_Qty_Overflow / CDbl(dtRatio.Rows(0)("Ratio")))
                                        PackWeight_Overflow += Math.Ceiling(Total_Qty_Overflow / CDbl(dtRatio.Rows(0)("Ratio"))) * CDbl(dtRatio.Rows(0)("Weight"))
                                        PackVol_Overflow += Math.Ceiling(Total_Qty_Overflow / CDbl(dtRatio.Rows(0)("Ratio"))) * CalVol
                                        PackPallet_Overflow += Pallet_Overflow
                                        PackRT_Overflow += RT_Overflow * CDbl(dtRatio.Rows(0)("Ratio"))

                                    End If


                                End If

                            End If

                            dr("Remark") = ""


                            ' Normal figures follow the same ratio rules as the overflow ones
                            ' above, using the line's own Total_Qty, Weight, Volume, Pallet and
                            ' RT.
                            If CDbl(dtRatio.Rows(0)("Ratio")) = 1 Then
                                If dr1("IsFraction") Then
                                    PackQty += 0
                                    PackWeight += 0
                                    PackVol += 0
                                    PackPallet += 0
                                    PackRT += 0
                                Else
                                    ' For ratio 1 with a handling-type charge, only lines with the
                                    ' same HandlingType_Index are added.
                                    If dr1("isHandlingType") Then
                                        If dr1("HandlingType_Index").ToString = drData("HandlingType_Index").ToString Then
                                            PackQty += drData("Total_Qty")
                                            PackWeight += drData("Weight")
                                            PackVol += drData("Volume")
                                            PackPallet += drData("Pallet")
                                            PackRT += drData("RT")

                                        End If

                                    Else
                                        PackQty += drData("Total_Qty")
                                        PackWeight += drData("Weight")
                                        PackVol += drData("Volume")
                                        PackPallet += drData("Pallet")
                                        PackRT += drData("RT")

                                    End If


                                End If

                            Else
                                If dr1("IsFraction") Then
                                    Dim CalQty As Double
                                    Dim CalVol As Double

                                    CalVol = (CDbl(dtRatio.Rows(0)("Dimension_Wd")) * CDbl(dtRatio.Rows(0)("Dimension_Len")) * CDbl(dtRatio.Rows(0)("Dimension_Hi")))
                                    ' Loose units of this line: a Total_Qty of 30 at ratio 12
                                    ' gives 6.
                                    CalQty = (CDbl(drData("Total_Qty")) Mod CDbl(dtRatio.Rows(0)("Ratio")))



                                    PackQty += CalQty
                                    PackWeight += CalQty * CDbl(dtRatio.Rows(0)("Weight"))
                                    PackVol += CalQty * CalVol
                                    PackPallet += drData("Pallet")
                                    PackRT += drData("RT") * CDbl(dtRatio.Rows(0)("Ratio"))
                                    dr("Fraction") = "1"
                                    dr("Type_Index") = dtRatio.Rows(0)("Package_Master_Index")
                                    dr("Type_Id") = dtRatio.Rows(0)("Package_Master_Id")
                                    dr("Type_desc") = dtRatio.Rows(0)("Package_Master_desc")
                                Else
                                    Dim CalQty As Double
                                    Dim CalVol As Double

                                    CalVol = (CDbl(dtRatio.Rows(0)("Dimension_Wd")) * CDbl(dtRatio.Rows(0)("Dimension_Len")) * CDbl(dtRatio.Rows(0)("Dimension_Hi")))
                                    ' Whole packages needed, rounded up: 30 at ratio 12 gives 3.
                                    CalQty = Math.Ceiling(CDbl(drData("Total_Qty")) / CDbl(dtRatio.Rows(0)("Ratio")))


                                    PackQty += CalQty
                                    PackWeight += CalQty * CDbl(dtRatio.Rows(0)("Weight"))
                                    PackVol += CalQty * CalVol
                                    PackPallet += drData("Pallet")
                                    PackRT += drData("RT") * CDbl(dtRatio.Rows(0)("Ratio"))


                                End If

                            End If
                        End If
                    Next

                    ' The document totals for this charge are written into dr only after the line
                    ' loop, replacing the previous figures.
                    dr("Total_Qty_Overflow") = PackQty_Overflow
                    dr("Weight_Overflow") = PackWeight_Overflow
                    dr("Volume_Overflow") = PackVol_Overflow
                    dr("Pallet_Overflow") = PackPallet_Overflow
                    dr("RT_Overflow") = PackRT_Overflow


                    dr("Total_Qty") = PackQty
                    dr("Weight") = PackWeight
                    dr("Volume") = PackVol
                    dr("Pallet") = PackPallet
                    dr("RT") = PackRT
                    ' HandlingType_Index is copied from the charge even when it is not a
                    ' handling-type charge, so it may be empty.
                    dr("HandlingType_Index") = dr1("HandlingType_Index").ToString
                    If dr("Total_Qty") <= 0 Then
                    Else
                        dtMemplateMEMO = CalurateServiceCharge(dtMemplateMEMO, dr1("Handling_Index").ToString, dr)
                    End If
                Next
            End If

            ' Nothing is saved or exposed when no charge produced a row; the method still returns
            ' "PASS", and _dataTable is left as the last lookup on this instance set it.
            If dtMemplateMEMO.Rows.Count > 0 Then
                With dtMemplateMEMO
                    Select Case pmemo
                        Case enuOperation_MemoProcess.AutoMemo
                            If Not .Columns.Contains("Customer_Index") Then
                                .Columns.Add("Customer_Index", GetType(String))
                            End If
                            If Not .Columns.Contains("DocumentPlan_Index") Then
                                .Columns.Add("DocumentPlan_Index", GetType(String))
                            End If
                            If Not .Columns.Contains("DocumentPlan_No") Then
                                .Columns.Add("DocumentPlan_No", GetType(String))
                            End If
                            If Not .Columns.Contains("DocumentPlan_Date") Then
                                .Columns.Add("DocumentPlan_Date", GetType(Date))
                            End If
                            ' CreateMemo reads customer and document fields from the first row
                            ' only, so AutoMemo stamps just Rows(0).
                            .Rows(0)("Customer_Index") = dr("Customer_Index").ToString
                            .Rows(0)("DocumentPlan_Index") = dr("DocumentPlan_Index").ToString
                            .Rows(0)("DocumentPlan_No") = dr("DocumentPlan_No").ToString
                            .Rows(0)("DocumentPlan_Date") = dr("DocumentPlan_Date").ToString

                            CreateMemo(dtMemplateMEMO)
                        ' ManaulMemo exposes the priced rows through DataTable; nothing is written
                        ' to the database.
                        Case enuOperation_MemoProcess.ManaulMemo
                            _dataTable = dtMemplateMEMO
                        Case enuOperation_MemoProcess.ManaulInvoice
                            If Not .Columns.Contains("Customer_Index") Then
                                .Columns.Add("Customer_Index", GetType(String))
                            End If
                            If Not .Columns.Contains("DocumentPlan_Index") Then
                                .Columns.Add("DocumentPlan_Index", GetType(String))
                            End If
                            If Not .Columns.Contains("DocumentPlan_No") Then
                                .Columns.Add("DocumentPlan_No", GetType(String))
                            End If
                            If Not .Columns.Contains("DocumentPlan_Date") Then
                                .Columns.Add("DocumentPlan_Date", GetType(Date))
                            End If

                            ' ManaulInvoice stamps every row, so each row carries the document
                            ' identity on its own.
                            For Each c As DataRow In dtMemplateMEMO.Rows
                                c("Customer_Index") = dr("Customer_Index").ToString
                                c("DocumentPlan_Index") = dr("DocumentPlan_Index").ToString
                                c("DocumentPlan_No") = dr("DocumentPlan_No").ToString
                                c("DocumentPlan_Date") = dr("DocumentPlan_Date").ToString
                            Next
                            _dataTable = dtMemplateMEMO
                    End Select
                End With
            End If

            Return "PASS"
        Catch ex As Exception
            ' Exceptions are not rethrown; the upper-cased message is returned instead, so any
            ' result other than "PASS" signals failure.
            Return ex.Message.ToUpper
        End Try
    End Function

    ''' <summary>
    ''' Prices one charge rule against the figures in drDataMemoItemRef and appends a row to
    ''' dtDataSource when the amount is non-zero. The service row is looked up by Handling_Index,
    ''' and its ServiceFee_Unit_Index selects which figure is multiplied by Rate. The reference row
    ''' is changed in place (overflow figures, Total_Qty, Charge_Value, Remark), which is why
    ''' callers reset its figures before each call. The same table is returned, with or without a
    ''' new row.
    ''' </summary>
    Public Function CalurateServiceCharge(ByVal dtDataSource As DataTable, ByVal pstrHandling_Index As String, ByVal drDataMemoItemRef As DataRow) As DataTable
        Dim drData As DataRow
        Dim drService As DataRow

        Try

            Dim pServiceCharge_Value As Double = 0
            Dim pRateService As Double = 0
            Dim pMinimum As Double = 0

            pRateService = 0
            pMinimum = 0
            pServiceCharge_Value = 0

            Dim objSvar As svar_Handling = New svar_Handling

            ' Single quotes in the handling index are doubled before quoting. Rows(0) assumes the
            ' service exists; a missing one throws, and the exception is rethrown to
            ' AutoCreateMEMO, which returns its message.
            objSvar.SelectServiceName("and Handling_Index ='" & Replace(pstrHandling_Index, "'", "''") & "'")
            drService = objSvar.DataTable.Rows(0)
            ' Overflow services price the overflow figures instead of the document totals.
            ' Negative values can appear after excluded SKUs are subtracted; they are clamped to
            ' 0, and a zero quantity prices nothing.
            If drService("IsOverflow") Then
                drDataMemoItemRef("Total_Qty") = drDataMemoItemRef("Total_Qty_Overflow")
                drDataMemoItemRef("Weight") = drDataMemoItemRef("Weight_Overflow")
                drDataMemoItemRef("Volume") = drDataMemoItemRef("Volume_Overflow")
                drDataMemoItemRef("Pallet") = drDataMemoItemRef("Pallet_Overflow")
                drDataMemoItemRef("RT") = drDataMemoItemRef("RT_Overflow")

                If drDataMemoItemRef("Total_Qty") <= 0 Then

                    drDataMemoItemRef("Total_Qty") = 0
                End If

                If drDataMemoItemRef("Weight") <= 0 Then

                    drDataMemoItemRef("Weight") = 0
                End If
                If drDataMemoItemRef("Volume") <= 0 Then

                    drDataMemoItemRef("Volume") = 0
                End If
                If drDataMemoItemRef("Pallet") <= 0 Then

                    drDataMemoItemRef("Pallet") = 0
                End If
                If drDataMemoItemRef("RT") <= 0 Then

                    drDataMemoItemRef("RT") = 0
                End If

                If drDataMemoItemRef("Total_Qty") = 0 Then
                    Return dtDataSource
                End If
            End If
            ' Fee units as the code handles them: 1 quantity, 2 weight, 3 volume, 4 RT and 9
            ' pallet give rate × figure. Units 5 and 6 give a flat rate when container or vehicle
            ' type matches, and 7 gives a flat rate when the document has the reference. Unit 8
            ' and any other code leave the amount at 0, so no row is added.
            Select Case drService("ServiceFee_Unit_Index").ToString
                Case "1"
                    pRateService = drService("Rate")
                    pMinimum = drService("Minimumrate")
                    ' FormatNumber rounds the figure to 4 decimals before multiplying: rate 2.5
                    ' and quantity 10.12341 give 2.5 × 10.1234 = 25.3085.
                    pServiceCharge_Value = (pRateService * FormatNumber(drDataMemoItemRef("Total_Qty"), 4))
                    drDataMemoItemRef("Charge_Value") = drDataMemoItemRef("Total_Qty")

                Case "2"
                    pRateService = drService("rate")
                    pMinimum = drService("Minimumrate")
                    pServiceCharge_Value = (pRateService * FormatNumber(drDataMemoItemRef("Weight"), 4))
                    drDataMemoItemRef("Charge_Value") = drDataMemoItemRef("Weight")

                Case "3"
                    pRateService = drService("rate")
                    pMinimum = drService("Minimumrate")
                    pServiceCharge_Value = (pRateService * FormatNumber(drDataMemoItemRef("Volume"), 4))
                    drDataMemoItemRef("Charge_Value") = drDataMemoItemRef("Volume")

                Case "4"
                    pRateService = drService("rate")
                    pMinimum = drService("Minimumrate")
                    pServiceCharge_Value = (pRateService * FormatNumber(drDataMemoItemRef("RT"), 4))
                    drDataMemoItemRef("Charge_Value") = drDataMemoItemRef("RT")

                Case "5"
                    ' A container charge applies only when the service's container matches the
                    ' container taken from the document's first line. It then counts as one unit
                    ' with the flat rate as its amount, and the remark comes from Str5.
                    If drService("Container_Index").ToString = drDataMemoItemRef("Container_Index").ToString Then
                        pRateService = drService("rate")
                        pMinimum = drService("Minimumrate")
                        pServiceCharge_Value = pRateService
                        drDataMemoItemRef("Total_Qty") = 1
                        drDataMemoItemRef("Charge_Value") = drDataMemoItemRef("Total_Qty")
                        drDataMemoItemRef("Remark") = drDataMemoItemRef("Str5")
                    Else
                        Return dtDataSource
                    End If


                ' Vehicle-type charges work the same way, matched on VehicleType_Index, with the
                ' remark taken from Str4.
                Case "6"
                    If drService("VehicleType_Index").ToString = drDataMemoItemRef("VehicleType_Index").ToString Then
                        pRateService = drService("rate")
                        pMinimum = drService("Minimumrate")
                        pServiceCharge_Value = pRateService
                        drDataMemoItemRef("Total_Qty") = 1
                        drDataMemoItemRef("Charge_Value") = drDataMemoItemRef("Total_Qty")
                        drDataMemoItemRef("Remark") = drDataMemoItemRef("Str4")
                    Else
                        Return dtDataSource
                    End If

                Case "7"
                    Dim objOrder As svar_Handling = New svar_Handling
                    Dim dtOrder As DataTable = New DataTable

                    ' A reference charge looks up a reference number for the document through its
                    ' view. A found reference is written onto the service row, so it becomes the
                    ' priced row's DocumentRef.
                    objOrder.SelectRefNO(drDataMemoItemRef("DocumentPlan_Index").ToString, drService("DocumentRef").ToString, drDataMemoItemRef("VIEW_NAME").ToString)
                    dtOrder = objOrder.DataTable

                    ' An empty reference skips the charge; Rows(0) assumes the lookup returned a
                    ' row.
                    If dtOrder.Rows(0)("ref_no") <> "" Then
                        pRateService = drService("rate")
                        pMinimum = drService("Minimumrate")
                        pServiceCharge_Value = pRateService

                        drDataMemoItemRef("Charge_Value") = 1
                        drService("DocumentRef") = dtOrder.Rows(0)("ref_no")
                        drDataMemoItemRef("Remark") = drDataMemoItemRef("Str5")
                    Else
                        Return dtDataSource
                    End If


                Case "8"

                Case "9"
                    pRateService = drService("Rate")
                    pMinimum = drService("Minimumrate")
                    ' Pallet charges use the pallet figure without the 4-decimal rounding applied
                    ' to the other units.
                    pServiceCharge_Value = (pRateService * drDataMemoItemRef("Pallet"))
                    drDataMemoItemRef("Charge_Value") = drDataMemoItemRef("Pallet")

            End Select


            ' A zero amount adds no row, whether it comes from a zero rate, a zero figure or an
            ' unhandled unit.
            If pServiceCharge_Value = 0 Then
                Return dtDataSource
            End If
            dtDataSource.AcceptChanges()
            drData = dtDataSource.NewRow

            drData("ServiceCharge_Index") = drService("ServiceCharge_Index").ToString
            drData("ServiceCharge_desc") = drService("ServiceCharge_Name").ToString
            drData("ServiceChargeGroup_Index") = drService("ServiceChargeGroup_Index").ToString
            drData("ServiceChargeGroup_desc") = drService("ServiceChargeGroup_desc").ToString
            drData("Type") = drService("Type").ToString

            ' Package fraction rows are labelled with the SKU's master package, which the PACKAGE
            ' pass stored in dr; other rows keep the service's own type.
            If drDataMemoItemRef("Fraction").ToString = "1" Then
                drData("Type_Index") = drDataMemoItemRef("Type_Index").ToString
                drData("Type_Id") = drDataMemoItemRef("Type_Id").ToString
                drData("Type_Desc") = drDataMemoItemRef("Type_Desc").ToString
            Else
                drData("Type_Index") = drService("Type_Index").ToString
                drData("Type_Id") = drService("Type_Id").ToString
                drData("Type_Desc") = drService("Type_Desc").ToString
            End If
            drData("Container_Index") = drService("Container_Index").ToString
            drData("Container_desc") = drService("Container_desc").ToString
            drData("VehicleType_Index") = drService("VehicleType_Index").ToString
            drData("VehicleType_desc") = drService("VehicleType_desc").ToString
            drData("DocumentRef") = drService("DocumentRef").ToString

            drData("DocumentPlan_Index") = drDataMemoItemRef("DocumentPlan_Index").ToString
            drData("Process_ID") = drDataMemoItemRef("Process_id")
            drData("Amount") = pServiceCharge_Value
            drData("RatePerItem") = pRateService
            ' Qty and Total_Qty both take the priced quantity, which is 1 for container and
            ' vehicle charges.
            drData("Qty") = drDataMemoItemRef("Total_Qty")
            drData("Total_Qty") = drDataMemoItemRef("Total_Qty")
            drData("Weight") = drDataMemoItemRef("Weight")
            drData("Volume") = drDataMemoItemRef("Volume")
            drData("Pallet") = drDataMemoItemRef("Pallet")
            drData("Remark") = drDataMemoItemRef("Remark").ToString
            drData("Charge_Value") = drDataMemoItemRef("Charge_Value")
            ' The minimum rate is carried onto the row as MinimumRate, and CreateMemo stores it in
            ' Flo7; Amount here stays rate × figure.
            drData("MinimumRate") = drService("minimumRate")
            drData("RT") = drDataMemoItemRef("RT")
            drData("Str1") = drDataMemoItemRef("Str1").ToString
            drData("Str2") = drDataMemoItemRef("Str2").ToString
            drData("Str3") = drDataMemoItemRef("Str3").ToString
            drData("Str4") = drDataMemoItemRef("Str4").ToString
            drData("Str5") = drDataMemoItemRef("Str5").ToString
            drData("Str6") = drDataMemoItemRef("Str6").ToString

            ' When the service has no document reference, the document's Str6 reference is used.
            If drData("DocumentRef").ToString = "" Then
                drData("DocumentRef") = drDataMemoItemRef("Str6").ToString
            End If

            ' Handling-type services replace Remark with the handling-type description, overriding
            ' a container or vehicle remark set earlier.
            If drService("isHandlingType") Then
                drData("HandlingType_Index") = drDataMemoItemRef("HandlingType_Index").ToString
                drData("HandlingType_Desc") = drService("HandlingType_Desc").ToString
                drData("Remark") = drService("HandlingType_Desc").ToString
            End If

            ' seq numbers rows 1, 2, 3 in the order charges are priced; CreateMemo copies it into
            ' the memo items.
            drData("seq") = dtDataSource.Rows.Count + 1
            dtDataSource.Rows.Add(drData)
            dtDataSource.AcceptChanges()

            Return dtDataSource
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns five figures for the stored goods of a document: quantity, weight, volume, the
    ''' number of storage locations as the pallet count, and RT. Non-empty SKU, product class and
    ''' product type arguments narrow the lines. Locations flagged isNotStorageCharge, and locations
    ''' listed in ms_LocationServiceCharge for the document's customer, are left out.
    ''' </summary>
    Public Function CalculateOverflow_ByProcess(ByVal pintProcess_Id As Integer, ByVal pstrDocumentPlan_Index As String, ByVal pstrSku_Index As String, ByVal pstrProductClass_Index As String, ByVal pstrProductType_Index As String) As Object()
        Dim strQuery As String = ""
        Dim mst As SqlClient.SqlTransaction

        ' A transaction wraps what is only a read; the command, connection and adapter are set up
        ' directly in each branch instead of through EXEC_Command.
        Connectdb()
        mst = Connection.BeginTransaction
        SQLServerCommand.Transaction = mst

        ' Elements 0 to 4 are quantity, weight, volume, pallet count and RT; weight 2500 and
        ' volume 1.8 give RT 2.5, since 2500 / 1000 = 2.5 is at least 1.8.
        Dim objQtyUsed(4) As Object
        Try
            Select Case pintProcess_Id
                Case enuOperation_Process.RECEIVE
                    ' The inner query sums figures per location; the outer query totals them and
                    ' counts the locations, so goods spread over 3 locations give Pallet_Bal 3.
                    ' ISNULL turns an empty inner result into zeros.
                    strQuery &= " SELECT  isnull(SUM(Qty_Bal),0) as Qty_Bal,isnull(SUM(Weight_Bal),0) as Weight_Bal, isnull(SUM(Volume_Bal),0) as Volume_Bal"
                    strQuery &= "         ,isnull(count(Location_Index),0) as  Pallet_Bal  "
                    strQuery &= " FROM ("
                    strQuery &= " SELECT  ML.Location_Index as Location_Index, SUM(LB.Qty_Bal) as Qty_Bal,SUM(LB.Weight_Bal) as Weight_Bal, SUM(LB.Volume_Bal) as Volume_Bal"
                    strQuery &= " FROM    tb_LocationBalance  LB INNER JOIN"
                    strQuery &= "          tb_Tag TAG ON LB.Tag_No = TAG.TAG_No  INNER JOIN"
                    strQuery &= "          tb_Order O ON TAG.Order_Index = O.Order_Index INNER JOIN"
                    strQuery &= "          ms_Location ML ON ML.Location_Index = LB.Location_Index Inner JOIN"
                    strQuery &= "          ms_SKU AS SKU ON LB.Sku_Index = SKU.Sku_Index inner join"
                    strQuery &= "          ms_Product AS PD ON PD.Product_Index = SKU.Product_Index"
                    ' Receive figures come from the location balances of tags with TAG_Status 2
                    ' that belong to the order.
                    strQuery &= " WHERE    (TAG.TAG_Status = 2) "
                    strQuery &= "         AND O.Order_Index =@Document_Index"
                    strQuery &= "         AND isnull(ML.isNotStorageCharge,0) <> 1 "
                    strQuery &= "         AND ML.Location_Index not in (select Location_Index from ms_LocationServiceCharge WHERE Customer_index = O.Customer_index)"

                    ' Each filter is added to both the SQL text and the parameter list only when
                    ' its argument is non-empty, which keeps the two in step.
                    If pstrSku_Index <> "" Then
                        strQuery &= " AND SKU.Sku_Index = @Sku_Index"
                    End If
                    If pstrProductClass_Index <> "" Then
                        strQuery &= " AND SKU.ProductClass_Index = @ProductClass_Index"
                    End If
                    If pstrProductType_Index <> "" Then
                        strQuery &= " AND PD.ProductType_Index = @ProductType_Index"
                    End If

                    strQuery &= " GROUP BY  ML.Location_Index) Overflow "
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Document_Index", SqlDbType.VarChar, 13).Value = pstrDocumentPlan_Index
                        If pstrSku_Index <> "" Then .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = pstrSku_Index
                        If pstrProductClass_Index <> "" Then .Parameters.Add("@ProductClass_Index", SqlDbType.VarChar, 13).Value = pstrProductClass_Index
                        If pstrProductType_Index <> "" Then .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = pstrProductType_Index
                    End With

                    With SQLServerCommand
                        .Connection = Me.Connection
                        .Transaction = mst
                        .CommandText = strQuery
                        ' A CommandTimeout of 0 lets the query run without a time limit.
                        .CommandTimeout = 0
                    End With
                    Me.DataAdapter.SelectCommand = Me.SQLServerCommand
                    Me.DataAdapter.SelectCommand.Transaction = mst
                    DS = New DataSet
                    Me.DataAdapter.Fill(DS, "JOBDETAIL")

                    If DS.Tables("JOBDETAIL").Rows.Count = 0 Then
                        objQtyUsed(0) = 0
                        objQtyUsed(1) = 0
                        objQtyUsed(2) = 0
                        objQtyUsed(3) = 0
                    Else
                        objQtyUsed(0) = DS.Tables("JOBDETAIL").Rows(0)("Qty_Bal")
                        objQtyUsed(1) = DS.Tables("JOBDETAIL").Rows(0)("Weight_Bal")
                        objQtyUsed(2) = DS.Tables("JOBDETAIL").Rows(0)("Volume_Bal")
                        objQtyUsed(3) = DS.Tables("JOBDETAIL").Rows(0)("Pallet_Bal")
                    End If


                Case enuOperation_Process.WITHDRW
                    strQuery &= " SELECT  isnull(SUM(Qty_Bal),0) as Qty_Bal,isnull(SUM(Weight_Bal),0) as Weight_Bal, isnull(SUM(Volume_Bal),0) as Volume_Bal"
                    strQuery &= "         ,isnull(count(Location_Index),0) as  Pallet_Bal  "
                    strQuery &= " FROM ("
                    ' Withdraw figures come from the quantities recorded per location on the
                    ' withdraw, not from balances; the customer used for the location exclusion
                    ' comes from the order behind each balance row.
                    strQuery &= " SELECT  ML.Location_Index as Location_Index, SUM(WIL.Total_Qty) as Qty_Bal,SUM(WIL.Weight) as Weight_Bal, SUM(WIL.Volume) as Volume_Bal"
                    strQuery &= " FROM    tb_Withdraw W INNER JOIN"
                    strQuery &= "         tb_WithdrawItemLocation WIL ON W.Withdraw_Index = WIL.Withdraw_Index LEFT OUTER JOIN"
                    strQuery &= "         tb_LocationBalance LB ON WIL.LocationBalance_Index =LB.LocationBalance_Index LEFT OUTER JOIN"
                    strQuery &= "         tb_Order O ON LB.Order_Index = O.Order_Index  INNER JOIN"
                    strQuery &= "         ms_Location ML ON ML.Location_Index = LB.Location_Index Inner JOIN"
                    strQuery &= "          ms_SKU AS SKU ON WIL.Sku_Index = SKU.Sku_Index inner join"
                    strQuery &= "          ms_Product AS PD ON PD.Product_Index = SKU.Product_Index"
                    strQuery &= " WHERE   W.WithDraw_Index  = @Document_Index"
                    strQuery &= "         AND isnull(ML.isNotStorageCharge,0) <> 1 "
                    strQuery &= "         AND ML.Location_Index not in (select Location_Index from ms_LocationServiceCharge WHERE Customer_index = O.Customer_index)"

                    If pstrSku_Index <> "" Then
                        strQuery &= " AND SKU.Sku_Index = @Sku_Index"
                    End If
                    If pstrProductClass_Index <> "" Then
                        strQuery &= " AND SKU.ProductClass_Index = @ProductClass_Index"
                    End If
                    If pstrProductType_Index <> "" Then
                        strQuery &= " AND PD.ProductType_Index = @ProductType_Index"
                    End If
                    strQuery &= " GROUP BY  ML.Location_Index) Overflow "
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Document_Index", SqlDbType.VarChar, 13).Value = pstrDocumentPlan_Index
                        If pstrSku_Index <> "" Then .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = pstrSku_Index
                        If pstrProductClass_Index <> "" Then .Parameters.Add("@ProductClass_Index", SqlDbType.VarChar, 13).Value = pstrProductClass_Index
                        If pstrProductType_Index <> "" Then .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = pstrProductType_Index
                    End With

                    With SQLServerCommand
                        .Connection = Me.Connection
                        .Transaction = mst
                        .CommandText = strQuery
                        .CommandTimeout = 0
                    End With
                    Me.DataAdapter.SelectCommand = Me.SQLServerCommand
                    Me.DataAdapter.SelectCommand.Transaction = mst
                    DS = New DataSet
                    Me.DataAdapter.Fill(DS, "JOBDETAIL")

                    If DS.Tables("JOBDETAIL").Rows.Count = 0 Then
                        objQtyUsed(0) = 0
                        objQtyUsed(1) = 0
                        objQtyUsed(2) = 0
                        objQtyUsed(3) = 0
                    Else
                        objQtyUsed(0) = DS.Tables("JOBDETAIL").Rows(0)("Qty_Bal")
                        objQtyUsed(1) = DS.Tables("JOBDETAIL").Rows(0)("Weight_Bal")
                        objQtyUsed(2) = DS.Tables("JOBDETAIL").Rows(0)("Volume_Bal")
                        objQtyUsed(3) = DS.Tables("JOBDETAIL").Rows(0)("Pallet_Bal")
                    End If


                Case enuOperation_Process.TRANSFER
                    strQuery &= " SELECT  isnull(SUM(Qty_Bal),0) as Qty_Bal,isnull(SUM(Weight_Bal),0) as Weight_Bal, isnull(SUM(Volume_Bal),0) as Volume_Bal"
                    strQuery &= "         ,isnull(count(Location_Index),0) as  Pallet_Bal  "
                    strQuery &= " FROM ("
                    ' Transfer figures come from transfer lines whose from and to locations
                    ' differ, counted at the destination location.
                    strQuery &= " SELECT  ML.Location_Index as Location_Index, SUM(TRL.Total_Qty) as Qty_Bal,SUM(TRL.Weight) as Weight_Bal, SUM(TRL.Volume) as Volume_Bal"
                    strQuery &= " from tb_TransferStatusLocation TRL  INNER JOIN"
                    strQuery &= " " & vbTab & vbTab & "tb_TransferStatus TR ON TRL.TransferStatus_Index = TR.TransferStatus_Index INNER JOIN"
                    strQuery &= "          tb_Order O ON TRL.Order_Index = O.Order_Index INNER JOIN"
                    strQuery &= "          tb_Tag TAG ON TRL.NewTag_Index = TAG.Tag_Index INNER JOIN"
                    strQuery &= "         ms_Location ML ON ML.Location_Index = TRL.To_Location_Index Inner JOIN"
                    strQuery &= "          ms_SKU AS SKU ON TRL.Sku_Index = SKU.Sku_Index inner join"
                    strQuery &= "          ms_Product AS PD ON PD.Product_Index = SKU.Product_Index"
                    strQuery &= " WHERE TR.TransferStatus_Index = @Document_Index"
                    strQuery &= " " & vbTab & "and From_Location_Index <> To_Location_Index"
                    strQuery &= "         AND isnull(ML.isNotStorageCharge,0) <> 1 "
                    strQuery &= "         AND ML.Location_Index not in (select Location_Index from ms_LocationServiceCharge WHERE Customer_index = O.Customer_index)"

                    If pstrSku_Index <> "" Then
                        strQuery &= " AND SKU.Sku_Index = @Sku_Index"
                    End If
                    If pstrProductClass_Index <> "" Then
                        strQuery &= " AND SKU.ProductClass_Index = @ProductClass_Index"
                    End If
                    If pstrProductType_Index <> "" Then
                        strQuery &= " AND PD.ProductType_Index = @ProductType_Index"
                    End If
                    strQuery &= " GROUP BY  ML.Location_Index) Overflow "
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Document_Index", SqlDbType.VarChar, 13).Value = pstrDocumentPlan_Index
                        If pstrSku_Index <> "" Then .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = pstrSku_Index
                        If pstrProductClass_Index <> "" Then .Parameters.Add("@ProductClass_Index", SqlDbType.VarChar, 13).Value = pstrProductClass_Index
                        If pstrProductType_Index <> "" Then .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = pstrProductType_Index
                    End With

                    With SQLServerCommand
                        .Connection = Me.Connection
                        .Transaction = mst
                        .CommandText = strQuery
                        .CommandTimeout = 0
                    End With
                    Me.DataAdapter.SelectCommand = Me.SQLServerCommand
                    Me.DataAdapter.SelectCommand.Transaction = mst
                    DS = New DataSet
                    Me.DataAdapter.Fill(DS, "JOBDETAIL")

                    If DS.Tables("JOBDETAIL").Rows.Count = 0 Then
                        objQtyUsed(0) = 0
                        objQtyUsed(1) = 0
                        objQtyUsed(2) = 0
                        objQtyUsed(3) = 0
                    Else
                        objQtyUsed(0) = DS.Tables("JOBDETAIL").Rows(0)("Qty_Bal")
                        objQtyUsed(1) = DS.Tables("JOBDETAIL").Rows(0)("Weight_Bal")
                        objQtyUsed(2) = DS.Tables("JOBDETAIL").Rows(0)("Volume_Bal")
                        objQtyUsed(3) = DS.Tables("JOBDETAIL").Rows(0)("Pallet_Bal")
                    End If

                ' PACKING runs no query, so elements 0 to 3 are not set here.
                Case enuOperation_Process.PACKING
            End Select
            ' RT: the larger of weight/1000 and volume, as the daily storage charge figures it.
            objQtyUsed(4) = IIf(objQtyUsed(1) / 1000 >= objQtyUsed(2), objQtyUsed(1) / 1000, objQtyUsed(2))

            ' The commit ends the read transaction; any error rolls it back and is rethrown to the
            ' caller.
            mst.Commit()
            Return objQtyUsed
        Catch ex As Exception
            mst.Rollback()
            Throw ex
        Finally
            Disconnectdb()
        End Try
    End Function
    ''' <summary>
    ''' Turns the priced rows into a memo and saves it: one header, one item per row and no detail
    ''' rows. The save goes through a new ADDNEW instance, whose SaveData runs InsertData in its own
    ''' transaction.
    ''' </summary>
    Private Sub CreateMemo(ByVal dtDataMemoItem As DataTable)
        Dim objMemoHeaderValue As Double
        Dim dtData As DataTable
        Dim objBLL As MemoTransaction

        Try
            Dim objLinkMemoHeader As tb_MemoHeader
            Dim objLinkMemoItem As tb_MemoItem
            Dim objLinkMemoItemCollection As List(Of tb_MemoItem)
            Dim objLinkMemoItemDetail As tb_MemoItemDetail
            Dim objLinkMemoItemDetailCollection As List(Of tb_MemoItemDetail)
            Dim objNumber As WMS_STD_Formula.Sy_AutoNumber
            objLinkMemoHeader = New tb_MemoHeader
            objLinkMemoItem = New tb_MemoItem
            objLinkMemoItemCollection = New List(Of tb_MemoItem)
            objLinkMemoItemDetail = New tb_MemoItemDetail
            objLinkMemoItemDetailCollection = New List(Of tb_MemoItemDetail)
            objNumber = New WMS_STD_Formula.Sy_AutoNumber
            objMemoHeaderValue = 0.0
            ' The memo total is the sum of Amount over all rows, rounded to 2 decimals into the
            ' header's Flo10; amounts of 25 and 12.5 give 37.50.
            objMemoHeaderValue = CDbl(dtDataMemoItem.Compute("sum(Amount)", ""))
            ' The document type index is a fixed value here. Memo_Id is left blank so InsertData
            ' generates it from that type and the memo date.
            objLinkMemoHeader.DocumentType_Index = "0010000000201"
            ' Memo_Index comes from getSys_Value before saving, and the items below copy it.
            objLinkMemoHeader.Memo_Index = objNumber.getSys_Value("Memo_Index")
            objLinkMemoHeader.Memo_Id = ""

            ' The memo date and the items' start and end dates all come from the document date
            ' stamped on the first row.
            objLinkMemoHeader.Memo_Date = CDate(dtDataMemoItem.Rows(0)("DocumentPlan_Date"))

            objLinkMemoHeader.Remark = "Auto"

            objLinkMemoHeader.Customer_Index = dtDataMemoItem.Rows(0)("Customer_Index").ToString

            objLinkMemoHeader.Str1 = dtDataMemoItem.Rows(0)("DocumentPlan_No").ToString 'docNo
            objLinkMemoHeader.Str2 = ""
            objLinkMemoHeader.Str3 = ""
            objLinkMemoHeader.Str4 = ""
            objLinkMemoHeader.Str5 = ""
            objLinkMemoHeader.Str6 = ""
            objLinkMemoHeader.Str7 = ""
            objLinkMemoHeader.Str8 = ""
            objLinkMemoHeader.Str9 = ""
            objLinkMemoHeader.Str10 = ""

            objLinkMemoHeader.Flo1 = 0
            objLinkMemoHeader.Flo2 = 0
            objLinkMemoHeader.Flo3 = 0
            objLinkMemoHeader.Flo4 = 0
            objLinkMemoHeader.Flo5 = 0
            objLinkMemoHeader.Flo6 = 0
            objLinkMemoHeader.Flo7 = 0
            objLinkMemoHeader.Flo8 = 0
            objLinkMemoHeader.Flo9 = 0
            objLinkMemoHeader.Flo10 = FormatNumber(objMemoHeaderValue, 2)

            dtData = New DataTable
            dtDataMemoItem.AcceptChanges()
            For Each dr As DataRow In dtDataMemoItem.Rows
                objLinkMemoItem = New tb_MemoItem

                objLinkMemoItem.Memo_Item_Index = objNumber.getSys_Value("Memo_Item_Index")
                objLinkMemoItem.Memo_Item_Id = objNumber.getSys_Value("Memo_Item_Id")
                objLinkMemoItem.Memo_Index = objLinkMemoHeader.Memo_Index
                objLinkMemoItem.ServiceCharge_Index = dr("ServiceCharge_Index").ToString

                objLinkMemoItem.seq = dr("seq")
                objLinkMemoItem.Amount = dr("Amount")
                objLinkMemoItem.remark = dr("remark").ToString


                objLinkMemoItem.start_date = CDate(dtDataMemoItem.Rows(0)("DocumentPlan_Date"))
                objLinkMemoItem.end_date = CDate(dtDataMemoItem.Rows(0)("DocumentPlan_Date"))

                ' The header's Str1 to Str6 are overwritten on each pass, so the saved header
                ' carries the references of the last row.
                objLinkMemoHeader.Str1 = dr("Str1").ToString 'docNo
                objLinkMemoHeader.Str2 = dr("Str2").ToString
                objLinkMemoHeader.Str3 = dr("Str3").ToString
                objLinkMemoHeader.Str4 = dr("Str4").ToString
                objLinkMemoHeader.Str5 = dr("Str5").ToString
                objLinkMemoHeader.Str6 = dr("Str6").ToString


                objLinkMemoItem.Str1 = dr("Str1").ToString 'docNo
                objLinkMemoItem.Str2 = dr("Str2").ToString
                objLinkMemoItem.Str3 = dr("Str3").ToString
                objLinkMemoItem.Str4 = dr("Str4").ToString
                objLinkMemoItem.Str5 = dr("Str5").ToString
                objLinkMemoItem.Str6 = dr("Str6").ToString
                objLinkMemoItem.Str7 = ""
                objLinkMemoItem.Str8 = ""
                objLinkMemoItem.Str9 = ""
                ' Str10 keeps the document index and Flo10 the process id; chkHaveMemo,
                ' deleteHaveMemo and GET_MemoHederByDocPlan find these items by that pair.
                objLinkMemoItem.Str10 = dr("DocumentPlan_Index").ToString


                ' Figure mapping: Flo1 quantity, Flo2 weight, Flo3 volume, Flo4 rate, Flo5 charge
                ' value, Flo6 pallet, Flo7 minimum rate and Flo8 RT. Flo1, Flo2, Flo3, Flo6 and
                ' Flo8 are rounded to 4 decimals.
                objLinkMemoItem.Flo1 = FormatNumber(dr("Qty"), 4)
                objLinkMemoItem.Flo2 = FormatNumber(dr("Weight"), 4)
                objLinkMemoItem.Flo3 = FormatNumber(dr("Volume"), 4)
                objLinkMemoItem.Flo5 = dr("Charge_Value")
                objLinkMemoItem.Flo4 = dr("RatePerItem")
                objLinkMemoItem.Flo6 = FormatNumber(dr("Pallet"), 4)
                objLinkMemoItem.Flo7 = dr("MinimumRate")
                objLinkMemoItem.Flo8 = FormatNumber(dr("RT"), 4)
                objLinkMemoItem.Flo9 = 0
                objLinkMemoItem.Flo10 = dr("Process_Id")
                objLinkMemoItem.ServiceChargeGroup_Index = dr("ServiceChargeGroup_Index").ToString

                objLinkMemoItem.Container_Index = dr("Container_Index").ToString
                objLinkMemoItem.VehicleType_Index = dr("VehicleType_Index").ToString
                objLinkMemoItem.Type_Index = dr("Type_Index").ToString
                objLinkMemoItem.Type = dr("Type").ToString
                objLinkMemoItem.DocumentRef = dr("DocumentRef").ToString
                objLinkMemoItem.HandlingType_Index = dr("HandlingType_Index").ToString

                objLinkMemoItemCollection.Add(objLinkMemoItem)
            Next


            ' The detail list passed is empty, so InsertData writes the header and items only.
            objBLL = New MemoTransaction(enuOperation_Type.ADDNEW, objLinkMemoHeader, objLinkMemoItemCollection, objLinkMemoItemDetailCollection)
            objBLL.SaveData()

            objBLL = Nothing
        Catch ex As Exception

            Throw ex

        End Try


    End Sub

#Region "Delete Memo"
    ''' <summary>
    ''' Deletes one memo item by its index; detail rows and the header's Flo10 total are not
    ''' touched. Exceptions are rethrown after Disconnectdb runs.
    ''' </summary>
    Public Function Delete_MemoItem(ByVal Memo_Item_Index As String) As Boolean
        Dim strQuery As String = ""
        Try
            strQuery = "DELETE FROM tb_MemoItem "
            strQuery &= " WHERE Memo_Item_Index =@Memo_Item_Index "
            Connectdb()
            SetSQLString = strQuery
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = If(Memo_Item_Index, "")
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Disconnectdb()
        End Try
    End Function

#End Region


End Class
