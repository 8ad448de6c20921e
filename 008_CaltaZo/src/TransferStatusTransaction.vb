' Stores and processes stock-status transfer documents in SQL Server. Read methods load transfer
' headers, lines, asset details, borrow lines and status lookups into the DataTable property.
' SaveTransferStatus and UpdateTransferStatus write a header with its lines. BalTran confirms a
' document by moving each line's stock to its target location and item status and recording out
' and in movements. Cancel_Tranfer cancels a document and hands its reserved figures back. All of
' these share one connection, command, adapter and DataSet from the DBType_SQLServer base, so each
' public database method connects, sets the command text and parameters, runs it and disconnects
' in Finally, and a document moves from status 1 when saved to 2 when confirmed or -1 when
' cancelled.
Imports System.Data.SqlClient
Imports WMS_SM_Formula
Imports GarteMex

''' <summary>
''' The base class supplies Connection, SQLServerCommand, DataAdapter, DS, SetSQLString and
''' EXEC_Command, and every method here drives them directly. Two calls on the same instance
''' therefore share one command object and its parameter list. Many statements below rely on
''' parameters that an earlier step left bound on that command, so the order of steps inside a
''' method matters.
''' </summary>
Public Class TransferStatusTransaction
    Inherits DBType_SQLServer '' Database Object Property and Method
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    ''' <summary>
    ''' Holds the result of the most recent read method. Every read replaces it with a new table
    ''' instead of adding rows, so a caller should take DataTable right after the call whose rows it
    ''' wants.
    ''' </summary>
    Private _dataTable As New DataTable '' DataTable Return
    Private _scalarOutput As String '' String Return

    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Filled by SaveTransferStatus with the key it generated. The header insert and every line
    ''' insert of that save use this value, so it stays the same for the whole save.
    ''' </summary>
    Private _NewTransferStatus_Index As String
    ''' <summary>
    ''' Filled by SaveTransferStatus with the document number actually written: the caller's number,
    ''' or a new one from the TRN sequence when the caller left it blank.
    ''' </summary>
    Private _NewTransferStatus_No As String
    Private _objItemCollection As New List(Of tb_TransferStatusLocation)
    Private objTransferStatusTransaction As New tb_TransferStatusLocation '' Object Inherit Class

    ''' <summary>
    ''' Only read methods assign the backing table; BalTran, the saves and the cancel never do.
    ''' After a write, this property therefore still shows whatever the previous read loaded.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        '' Return Value from ExecuteScalar()
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Exposes the header key generated by the last SaveTransferStatus. A value set here has no
    ''' effect on what the next save writes, because the save overwrites the field with a freshly
    ''' drawn key before using it.
    ''' </summary>
    Public Property NewTransferStatus_Index() As String
        Get
            Return _NewTransferStatus_Index
        End Get
        Set(ByVal Value As String)
            _NewTransferStatus_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the document number used by the last save. Like the index, a value assigned here is
    ''' replaced at the start of the next SaveTransferStatus, whether the number comes from the
    ''' caller's header or from the TRN sequence.
    ''' </summary>
    Public Property NewTransferStatus_No() As String
        Get
            Return _NewTransferStatus_No
        End Get
        Set(ByVal Value As String)
            _NewTransferStatus_No = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads every row of VIEW_TransferStatusLocation for one transfer document, with the key bound
    ''' as a parameter through FillByTransferStatusIndex. An unknown key leaves an empty DataTable
    ''' rather than raising an error. Any failure is rethrown to the caller once Finally has closed
    ''' the connection.
    ''' </summary>
    Public Sub getTransferStatusLocation(ByVal TransferStatus_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            strSQL = " select * "
            strSQL &= " from VIEW_TransferStatusLocation "
            strWhere = " WHERE TransferStatus_Index = @TransferStatus_Index"

            ' Next load data from database
            FillByTransferStatusIndex(strSQL & strWhere, TransferStatus_Index)

        Catch ex As Exception
            Throw ex
        Finally

            ' FillByTransferStatusIndex opens the connection but never closes it, so this Finally
            ' is where the connection is closed, both after a successful fill and after an
            ' exception.
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Runs exactly the same view query with the same key binding as getTransferStatusLocation and
    ''' leaves the same rows in DataTable, so either method can be called.
    ''' </summary>
    Public Sub SelectTransferStatusLocation(ByVal TransferStatus_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            strSQL = " select * "
            strSQL &= " from VIEW_TransferStatusLocation "
            strWhere = " WHERE TransferStatus_Index = @TransferStatus_Index"

            ' Next load data from database
            FillByTransferStatusIndex(strSQL & strWhere, TransferStatus_Index)

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the asset-detail view rows of one transfer document. The ORDER BY clause is added
    ''' after the bound WHERE condition, so the rows come back sorted by their line key rather than
    ''' in whatever order the view returns.
    ''' </summary>
    Public Sub GetTransferAssetLocation(ByVal TransferStatus_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            strSQL = " select * "
            strSQL &= " from VIEW_Transfer_AssetLocation_Detail "
            strWhere = " WHERE TransferStatus_Index = @TransferStatus_Index"

            ' Next load data from database
            FillByTransferStatusIndex(strSQL & strWhere & " ORDER BY TransferStatusLocation_Index", TransferStatus_Index)

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Lists asset balances joined to their transfer lines and headers where the asset still holds
    ''' a non-zero ReserveQty and the header is still at status 1, which is the status
    ''' SaveTransferStatus writes and BalTran moves on from. Rows that BalTran has confirmed drop
    ''' out because their header becomes status 2.
    ''' </summary>
    Public Sub GetTransferNo(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try

            strSQL = " SELECT * "
            strSQL &= " FROM tb_AssetLocationBalance Asset INNER JOIN tb_TransferStatusLocation as TFSL ON"
            strSQL &= " Asset.AssetLocationBalance_Index = TFSL.AssetLocationBalance_Index INNER JOIN dbo.tb_TransferStatus TFS ON"
            strSQL &= " TFSL.TransferStatus_Index = TFS.TransferStatus_Index "
            strSQL &= " WHERE  Asset.ReserveQty <> 0AND TFS.Status = 1"

            ' strWhere is appended as raw SQL directly after "TFS.Status = 1" with no space
            ' between them. The caller's text must therefore start with a space, for example " AND
            ' TFS.TransferStatus_No = 'X'". An empty string returns every matching row.
            Me.SetSQLString = strSQL & strWhere
            ' The command text is set before connecting, and EXEC_DataAdapter then runs it.
            ' Whatever GetDataTable hands back replaces DataTable wholesale.
            Me.connectDB()

            ' Next load data from database
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the header list shown with customer, document type, process status text and assigned
    ''' user. The inner joins drop headers whose customer, status or document type row is missing.
    ''' The two left joins keep headers that have no job assignment; for those, AssignJob_Index and
    ''' UserName come back null.
    ''' </summary>
    Public Sub getTransferStatusView(ByVal WhereString As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = "   SELECT   tb_TransferStatus.TransferStatus_Index, tb_TransferStatus.TransferStatus_No, tb_TransferStatus.TransferStatus_Date, tb_TransferStatus.Ref_No1, tb_TransferStatus.Ref_No2,tb_TransferStatus.add_by,tb_TransferStatus.DocumentType_Index, ms_DocumentType.Description,ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Title, ms_Customer.Customer_Name,ms_ProcessStatus.Status, ms_ProcessStatus.Description as StatusDescription"
            strSQL &= ("  ,tb_TransferStatus.Str1,tb_TransferStatus.Comment,ms_DocumentType.DocumentType_Index")
            strSQL &= ("  ,AssignJob_Index,se_user.UserName    ")
            strSQL &= ("  FROM    tb_TransferStatus INNER JOIN ")
            strSQL &= ("   ms_customer ON tb_TransferStatus.Customer_Index = ms_Customer.Customer_Index INNER JOIN ms_ProcessStatus ON tb_TransferStatus.Status = ms_ProcessStatus.Status INNER JOIN ms_DocumentType on  tb_TransferStatus.DocumentType_Index = ms_DocumentType.DocumentType_Index ")
            ' Plan_Process=5 is placed in the join condition rather than in WHERE. Only
            ' assignments for this process match, yet headers without any assignment still appear
            ' with null assignment columns.
            strSQL &= ("   left outer join tb_AssignJob on tb_AssignJob.DocumentPlan_Index=tb_TransferStatus.TransferStatus_Index  AND tb_AssignJob.Plan_Process=5 ")
            strSQL &= ("   left outer join se_user on se_user.user_index=tb_AssignJob.user_index ")
            ' Status numbers in ms_ProcessStatus are shared by several processes. Filtering on
            ' Process_Id 5 keeps only this process's description for each status, so each header
            ' joins to one status row per assignment.
            strSQL &= ("   WHERE ms_ProcessStatus.Process_Id =5   ")

            ' WhereString is appended as raw text after the Process_Id filter. It must begin with
            ' a space and AND, for example " AND tb_TransferStatus.Status = 1", or with ORDER BY.
            ' An empty string lists all process-5 headers.
            strSQL &= WhereString


            Me.SetSQLString = strSQL
            Me.connectDB()

            ' Next load data from database
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataTable with the statuses of process 5 that have Show=1, ordered by Seq. The result
    ''' is a lookup list of the status values this class writes, such as 1, 2 and -1.
    ''' </summary>
    Public Sub getProcessStatus()
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT * "
            strSQL &= " FROM     VIEW_ProcessStatus "
            strSQL &= " WHERE Process_Id= 5  AND Show=1  "
            strSQL &= " ORDER BY Seq ASC "

            Me.SetSQLString = strSQL
            ' Next load data from database
            Me.connectDB()

            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads borrow lines that are not fully returned, meaning Total_Qty differs from Return_Qty,
    ''' on borrows at status 2 or 3. BalTran moves a borrow to 3 when partly returned and to 4 when
    ''' fully returned, so 4 is left out. pstrWhere narrows the search, for example " AND
    ''' BL.AssetLocationBalance_Index = '...'"; a non-empty DataTable shows such an open line
    ''' exists.
    ''' </summary>
    Public Sub CheckDuplicateBorrow(ByVal pstrWhere As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = "  SELECT * FROM tb_Borrow B INNER JOIN tb_BorrowLocation BL ON B.Borrow_Index = BL.Borrow_Index "
            strSQL &= " WHERE BL.Total_Qty <> BL.Return_Qty AND B.Status IN (2,3)"

            Me.SetSQLString = strSQL & pstrWhere
            Me.connectDB()

            ' Next load data from database
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Status of one transfer header. The header is read through the same joins as
    ''' getTransferStatusView, so it must have a customer, a process-5 status row and a document
    ''' type to be found. When nothing matches, the result is 0, the Integer default, which differs
    ''' from the 1, 2 and -1 this class writes.
    ''' </summary>
    Public Function GetData_For_CheckStatus(ByVal pIndex As String, ByVal pstrWhere As String) As Integer
        Dim strSQL As String = ""
        Dim strWhere As String = pstrWhere
        Dim iStatus As Integer
        Try

            strSQL = "  SELECT  ms_ProcessStatus.Status "
            strSQL &= (" FROM    tb_TransferStatus INNER JOIN  ")
            strSQL &= ("  ms_customer ON tb_TransferStatus.Customer_Index = ms_Customer.Customer_Index INNER JOIN ms_ProcessStatus ON tb_TransferStatus.Status = ms_ProcessStatus.Status INNER JOIN ms_DocumentType on  tb_TransferStatus.DocumentType_Index = ms_DocumentType.DocumentType_Index  ")
            strSQL &= (" left outer join tb_AssignJob on tb_AssignJob.DocumentPlan_Index=tb_TransferStatus.TransferStatus_Index  AND tb_AssignJob.Plan_Process=5  ")
            strSQL &= (" left outer join se_user on se_user.user_index=tb_AssignJob.user_index  ")
            ' The key is bound as @TransferStatus_Index. pstrWhere is then appended after it as
            ' raw SQL and must start with a space, for example " AND ms_ProcessStatus.Status = 1".
            ' An empty string checks the key alone.
            strSQL &= (" WHERE ms_ProcessStatus.Process_Id =5 AND TransferStatus_Index = @TransferStatus_Index")

            ' Next load data from database
            FillByTransferStatusIndex(strSQL & pstrWhere, pIndex)

            ' The left join to tb_AssignJob can return one row per assignment, but every such row
            ' carries the same header Status. Reading row 0 is therefore enough, and an empty
            ' table leaves the result at 0.
            If _dataTable.Rows.Count > 0 Then
                ' The row value is converted implicitly to Integer. A null Status would throw
                ' here; the Catch rethrows it after Finally closes the connection.
                iStatus = _dataTable.Rows(0)("Status")
            End If

            Return iStatus

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Confirms a transfer document in one transaction. Each status-1 line of
    ''' VIEW_TransferStatus_Confirm has its stock moved on the source location balance to the target
    ''' location and new item status. The method then updates location counters, tags and asset
    ''' balances, writes an out and an in movement record per line, sets lines and header to 2 and
    ''' refreshes borrow statuses. It returns "PASS" after commit, or the exception message after
    ''' rollback.
    ''' </summary>
    Public Function BalTran(ByVal pstrTransferStatus_Index As String) As String
        Dim strError As String

        '' Note for check with database.
        ''  define transaction.
        ''
        Dim Sqltran As System.Data.SqlClient.SqlTransaction

        ' These before-figures cover the SKU, PLot and item-status levels for quantity, weight and
        ' volume. They are filled for the move-out record and then overwritten for the move-in
        ' record of the same line.
        Dim dblSKU_Qty_BF As Double = 0
        Dim dblPLot_Qty As Double = 0
        Dim dblItemStatus_Qty As Double = 0

        Dim dblSKU_Weight_BF As Double = 0
        Dim dblPLot_Weight As Double = 0
        Dim dblItemStatus_Weight As Double = 0

        Dim dblSKU_CBM_BF As Double = 0
        Dim dblPLot_CBM As Double = 0
        Dim dblItemStatus_CBM As Double = 0

        ' Location-level quantity balances, read at the source location for the out record and at
        ' the target location for the in record.
        Dim dblSKU_Qty_Location As Double = 0
        Dim dblPLot_Qty_Location As Double = 0
        Dim dblItemStatus_Qty_Location As Double = 0

        ' Both move branches assign these two values, and the in record and asset update read them
        ' afterwards. Because they are declared outside the loop, a line that finds no source
        ' balance row sees the values left by the previous line.
        Dim strLocationBalanceIndex As String = ""
        Dim strNewTagNo As String = ""
        Dim strSQL As String

        ' The connection is opened and the transaction begun before Try. A failure at this point
        ' reaches the caller as an exception, not as an error string, and the Finally below does
        ' not run for it.
        connectDB()
        Sqltran = Connection.BeginTransaction
        ' Every statement below runs on SQLServerCommand, which is bound to this transaction here
        ' and again before each adapter fill. The PICKING and CalculateBalance helpers get
        ' Connection and Sqltran passed in, so their reads and writes share the same unit of work.
        SQLServerCommand.Transaction = Sqltran
        Try

            Dim rowTFS As DataRow
            Dim intRow As Integer
            Dim strCusID As String
            Dim strPLot As String
            Dim strOldItemStatus As String
            Dim strNewItemStatus As String
            Dim strSkuID As String
            Dim strTagNo As String

            Dim strFromLocationIndex As String
            Dim strToLocationIndex As String
            Dim dblTotalQty As Double
            Dim dblWeight As Double
            Dim dblVolume As Double
            Dim dblItemQty As Double
            Dim dblPrice As Double
            Dim dblQty As Double
            Dim strPalletTypeID As String
            Dim intPalletQty As Integer
            Dim strTransferStatusNo As String
            Dim strTransferStatusLocationIndex As String
            Dim strFromLocationBalanceIndex As String

            strSQL = "  SELECT *"
            strSQL &= "  FROM    VIEW_TransferStatus_Confirm"
            ' Only status-1 lines are taken. A second confirm of an already confirmed document
            ' finds no rows and only repeats the header and borrow updates after the loop.
            strSQL &= "   WHERE  (Status = 1) AND (TransferStatus_Index = @TransferStatus_Index) "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = Sqltran
                .CommandText = strSQL
                ' CommandTimeout 0 removes the time limit, so the read waits as long as the server
                ' takes.
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = pstrTransferStatus_Index
            End With
            Me.DataAdapter.SelectCommand = SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = Sqltran
            ' DS lives across calls, so a TFS table left by an earlier call is cleared first.
            ' Without this, Fill would add this document's rows to the old ones and the loop would
            ' process both.
            If Me.DS.Tables.Contains("TFS") = True Then
                Me.DS.Tables("TFS").Clear()
            End If
            Me.DataAdapter.Fill(DS, "TFS")

            ' Each pass handles one confirmed line from start to finish: balance move, balance
            ' refresh, out records, in records, asset updates and borrow returns. The result sets
            ' LB in DS is emptied at the end of each pass.
            If Me.DS.Tables("TFS").Rows.Count <> 0 Then
                For intRow = 0 To Me.DS.Tables("TFS").Rows.Count - 1
                    rowTFS = Me.DS.Tables("TFS").Rows(intRow)
                    strCusID = rowTFS("Customer_Index").ToString
                    strPLot = rowTFS("PLot").ToString
                    strOldItemStatus = rowTFS("Old_ItemStatus_Index").ToString
                    strNewItemStatus = rowTFS("New_ItemStatus_Index").ToString
                    strSkuID = rowTFS("Sku_Index").ToString
                    strTagNo = rowTFS("Tag_No").ToString
                    strFromLocationIndex = rowTFS("From_Location_Index").ToString
                    strToLocationIndex = rowTFS("To_Location_Index").ToString
                    ' Numbers are read through ToString and CDbl. A null column becomes an empty
                    ' string, CDbl throws, and the whole confirm rolls back with that message.
                    dblTotalQty = CDbl(rowTFS("Total_Qty").ToString)
                    dblWeight = CDbl(rowTFS("Weight").ToString)
                    dblVolume = CDbl(rowTFS("Volume").ToString)
                    dblItemQty = CDbl(rowTFS("Item_Qty").ToString)
                    dblPrice = CDbl(rowTFS("Price").ToString)
                    strPalletTypeID = rowTFS("PalletType_Index").ToString
                    intPalletQty = CDbl(rowTFS("Pallet_Qty").ToString)
                    strTransferStatusNo = rowTFS("TransferStatus_No").ToString
                    strTransferStatusLocationIndex = rowTFS("TransferStatusLocation_Index").ToString
                    strFromLocationBalanceIndex = rowTFS("From_LocationBalance_Index").ToString


                    Dim dblCon As Double = 1
                    Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
                    ' getRatio gives the conversion factor for the line's SKU and package. dblQty
                    ' below is Total_Qty divided by it, for example 24 / 12 = 2. That value feeds
                    ' Qty_Recieve_Package in the whole-row update and the accept call in the split
                    ' branch.
                    dblCon = objSKU.getRatio(rowTFS("Sku_Index").ToString, rowTFS("Package_Index").ToString)
                    objSKU = Nothing

                    dblQty = CDbl(dblTotalQty / dblCon)

                    '' Location balance (old status)
                    strSQL = "   SELECT  * "
                    strSQL &= "   FROM  tb_LocationBalance   "
                    ' Reads the source balance row the line was reserved from. Its Qty_Bal decides
                    ' between moving the whole row in place and splitting it.
                    strSQL &= ("  WHERE  LocationBalance_Index = @From_LocationBalance_Index")
                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = Sqltran
                        .CommandText = strSQL
                        .CommandTimeout = 0
                        .Parameters.Clear()
                        .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 50).Value = strFromLocationBalanceIndex
                    End With

                    Me.DataAdapter.SelectCommand = SQLServerCommand
                    Me.DataAdapter.SelectCommand.Transaction = Sqltran
                    ' Same clearing as for TFS, so LB holds only this line's source row when it is
                    ' filled.
                    If Me.DS.Tables.Contains("LB") = True Then
                        Me.DS.Tables("LB").Clear()
                    End If
                    Me.DataAdapter.Fill(DS, "LB")
                    ' When the source balance row is missing, both move branches and the
                    ' receive-package refresh are skipped. The out and in movement records below
                    ' are still written for the line.
                    If Me.DS.Tables("LB").Rows.Count > 0 Then

                        Dim dr As DataRow = Me.DS.Tables("LB").Rows(0)
                        ' The branch is chosen by exact equality on Double values. If the line
                        ' moves the whole balance, for example Total_Qty 24 against Qty_Bal 24,
                        ' the existing row is rewritten in place. Otherwise, for example 10 of 24,
                        ' the else branch leaves the source row to PICKING and inserts a new row
                        ' with a new tag.
                        If dblTotalQty = CDbl(dr("Qty_Bal").ToString) Then

                            ' When the whole row moves, it keeps its own key and tag. The target
                            ' balance key and the tag recorded on the line, the in record and the
                            ' asset balance are therefore the source row's own.
                            strLocationBalanceIndex = rowTFS("From_LocationBalance_Index").ToString
                            strNewTagNo = strTagNo

                            ' Rewrites the row's location and item status and sets its balance
                            ' figures to the moved amounts. In this branch those amounts equal the
                            ' current balance, so the quantities stay the same while location and
                            ' status change.
                            strSQL = "  UPDATE tb_LocationBalance    "
                            strSQL = strSQL & " SET "
                            strSQL = strSQL & " Location_Index =@ToLocation_Index"
                            strSQL = strSQL & " ,ItemStatus_Index =@New_ItemStatus_Index"
                            strSQL = strSQL & " ,Qty_Recieve_Package=@Qty"
                            strSQL = strSQL & " ,Qty_Bal=@Total_Qty"
                            strSQL = strSQL & " ,Weight_Bal=@Weight"
                            strSQL = strSQL & " ,Volume_Bal=@Volume "
                            strSQL = strSQL & " ,Qty_Item_Bal =@ItemQty"
                            strSQL = strSQL & " ,OrderItem_Price_Bal=@Price"
                            strSQL = strSQL & "  WHERE  LocationBalance_Index=@From_LocationBalance_Index"

                            With SQLServerCommand
                                ' Clearing drops the select's @From_LocationBalance_Index binding
                                ' before it is added again, so only this statement's values are
                                ' bound.
                                .Parameters.Clear()

                                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 50).Value = strNewItemStatus

                                .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 50).Value = strFromLocationBalanceIndex
                                .Parameters.Add("@FromLocation_Index", SqlDbType.VarChar, 50).Value = strFromLocationIndex
                                .Parameters.Add("@ToLocation_Index", SqlDbType.VarChar, 50).Value = strToLocationIndex
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strTagNo
                                .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = dblTotalQty
                                .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = dblWeight
                                .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = dblVolume
                                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = dblQty
                                .Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = dblItemQty
                                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = dblPrice
                            End With

                            ' SetSQLString swaps the command text while the parameters added just
                            ' above stay on SQLServerCommand. The same order of clear, add, set
                            ' text and execute repeats for every statement below.
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            '' Acc Total
                            Dim objPicking As New PICKING(PICKING.enmPicking_Type.PICKING)
                            ' Cancel is called with zeros in the accept slots and the moved
                            ' figures (total, weight, volume, item quantity, price) only in the
                            ' reserve slots. This is the same pattern Cancel_Tranfer uses to undo
                            ' a line's reservation. The text argument is a fixed description, and
                            ' 5 is the process number used throughout this class.
                            objPicking.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(Connection, Sqltran, PICKING.enmPicking_Action.Cancel, 5, "", "ยืนยันการโอน,คืนค่าจอง", strFromLocationBalanceIndex, 0, 0, 0, 0, 0, 0, dblTotalQty, dblWeight, dblVolume, dblItemQty, dblPrice)

                            strSQL = " UPDATE ms_Location  SET  "
                            ' The figures are written into the SQL text as numbers. For example,
                            ' 24, 1.5 and 0.2 give Current_Qty=Current_Qty+24,
                            ' Current_Weight=Current_Weight+1.5 and
                            ' Current_Volume=Current_Volume+0.2, and the target location is marked
                            ' as used.
                            strSQL = strSQL & " Space_Used =1,Current_Qty=Current_Qty+" & dblTotalQty & ",Current_Weight=Current_Weight+" & dblWeight & ",Current_Volume=Current_Volume+" & dblVolume & "  "
                            strSQL = strSQL & " WHERE  Location_Index = @Location_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = strToLocationIndex
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            strSQL = " UPDATE ms_Location  SET  "
                            ' Takes the same amounts off the source location, so the two counters
                            ' together keep the total across locations unchanged.
                            strSQL = strSQL & " Current_Qty=Current_Qty-" & dblTotalQty & ",Current_Weight=Current_Weight-" & dblWeight & ",Current_Volume=Current_Volume-" & dblVolume & "  "
                            strSQL = strSQL & " WHERE  Location_Index = @Location_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = strFromLocationIndex
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            ' This statement binds no parameters of its own, so it reuses
                            ' @Location_Index still bound to the source location from the step
                            ' before. The source is flagged empty only if its quantity fell to 0
                            ' or below. Clearing or reordering those parameters would change which
                            ' location it touches.
                            strSQL = "UPDATE ms_Location "
                            strSQL &= " SET Space_Used =0 "
                            strSQL &= " WHERE  Current_Qty <=0 AND Location_Index = @Location_Index "
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            ' The header gets the same status 2 that the update after the loop
                            ' writes, so it is set once per processed line and once more at the
                            ' end.
                            strSQL = "UPDATE tb_TransferStatus "
                            strSQL &= " SET Status = 2 "
                            strSQL &= " WHERE  TransferStatus_Index = @TransferStatus_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = pstrTransferStatus_Index
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            ' Str4 keeps the tag the stock moved under, and
                            ' To_LocationBalance_Index keeps the unchanged balance key. Together
                            ' they link the line to the row that now holds its stock.
                            strSQL = "UPDATE tb_TransferStatusLocation SET "
                            strSQL &= " Status = 2 "
                            strSQL &= " ,Str4 = @Str4"
                            strSQL &= " ,To_LocationBalance_Index = @To_LocationBalance_Index"
                            strSQL &= " WHERE  TransferStatusLocation_Index = @TransferStatusLocation_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = strTagNo
                                .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = strLocationBalanceIndex
                                .Parameters.Add("@TransferStatusLocation_Index", SqlDbType.VarChar, 13).Value = rowTFS("TransferStatusLocation_Index").ToString
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                        Else

                            '' Acc Total
                            Dim objPicking As New PICKING(PICKING.enmPicking_Type.PICKING)
                            ' Split case: the source row is not rewritten by SQL here. The Accept
                            ' call receives dblQty and the moved figures in both its accept and
                            ' reserve slots, and a new balance row for the moved part is inserted
                            ' further down.
                            objPicking.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(Connection, Sqltran, PICKING.enmPicking_Action.Accept, 5, "", "ยืนยันการโอน", strFromLocationBalanceIndex, dblQty, dblTotalQty, dblWeight, dblVolume, dblItemQty, dblPrice, dblTotalQty, dblWeight, dblVolume, dblItemQty, dblPrice)

                            Dim objAutoTAG As New Sy_AutoNumber
                            ' A new tag number and a new tag key come from the auto-number
                            ' sequences. objAutoTagIndex stays alive after this because the new
                            ' balance key is drawn from it later.
                            strNewTagNo = objAutoTAG.getSys_Value("Tag_No")
                            objAutoTAG = Nothing
                            Dim TagIndex As String
                            Dim objAutoTagIndex As New Sy_AutoNumber
                            TagIndex = objAutoTagIndex.getSys_Value("Tag_Index")

                            ' Copies the first tb_Tag row matching the old tag, SKU and order item
                            ' into a new tag. The new tag carries the new number, this document's
                            ' key, process 5, tag status 2 and the moved quantities. If no old tag
                            ' row matches, nothing is inserted and no error is raised.
                            strSQL = " INSERT INTO " & vbTab & "tb_Tag(Process_Id,Document_Index,TAG_Index,TAG_No,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No,Qty,Weight,Volume,Qty_per_TAG,Weight_per_TAG,Volume_per_TAG,TAG_Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch )"
                            strSQL &= "             (SELECT top 1 5, @TransferStatus_Index, @Tag_Index, @New_Tag_No"
                            strSQL &= "             ,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No"
                            ' The moved quantity, weight and volume are written as literals twice,
                            ' once as the tag's totals and once as its per-tag figures, followed
                            ' by tag status 2.
                            strSQL &= "             ," & CDbl(rowTFS("Total_Qty").ToString) & "," & CDbl(rowTFS("Weight").ToString) & "," & CDbl(rowTFS("Volume").ToString) & "," & CDbl(rowTFS("Total_Qty").ToString) & "," & CDbl(rowTFS("Weight").ToString) & "," & CDbl(rowTFS("Volume").ToString) & ",2"
                            strSQL &= "             ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch "
                            strSQL &= "     FROM tb_Tag "
                            ' @Sku_Index and @OrderItem_Index are bound from the source balance
                            ' row dr, not from the transfer line.
                            strSQL &= "     WHERE  Tag_No=@Tag_No AND sku_Index =@Sku_Index "
                            strSQL &= "             AND  OrderItem_Index =@OrderItem_Index)"

                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = pstrTransferStatus_Index
                                .Parameters.Add("@Tag_Index", SqlDbType.VarChar, 13).Value = TagIndex
                                .Parameters.Add("@New_Tag_No", SqlDbType.VarChar, 50).Value = strNewTagNo
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strTagNo
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr("Sku_Index").ToString
                                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dr("OrderItem_Index").ToString
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            ' The line now points at the new tag, while Str4 keeps the old tag the
                            ' stock was split from.
                            strSQL = "UPDATE tb_TransferStatusLocation SET "
                            strSQL &= " Tag_No = @Tag_No"
                            strSQL &= " ,Str4 = @Str4"
                            strSQL &= " WHERE  TransferStatusLocation_Index = @TransferStatusLocation_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strNewTagNo
                                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = strTagNo
                                .Parameters.Add("@TransferStatusLocation_Index", SqlDbType.VarChar, 13).Value = rowTFS("TransferStatusLocation_Index").ToString
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            ' The inserted row starts with exactly what was moved, at the target
                            ' location and under the new item status. The source location is kept
                            ' as Location_Index_Begin.
                            strSQL = " INSERT INTO tb_LocationBalance    "
                            strSQL = strSQL & " (LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,PalletType_Index,Pallet_Qty,Ratio,Qty_Bal,Weight_Bal,Volume_Bal,Qty_Item_Begin,OrderItem_Price_Begin,Qty_Item_Bal,OrderItem_Price_Bal,Location_Index_Begin,Qty_Bal_Begin,Weight_Bal_Begin,Volume_Bal_Begin,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index,add_by,add_branch,MixPallet,Qty_Recieve_Package,Item_Package_Index) VALUES "
                            strSQL = strSQL & " (@LocationBalance_Index,@Location_Index,@Tag_No,@Sku_Index,@Order_Index,@OrderItem_Index,@Lot_No,@PLot,@ItemStatus_Index,@Serial_No,@PalletType_Index,@Pallet_Qty,@Ratio,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_Item_Begin,@OrderItem_Price_Begin,@Qty_Item_Bal,@OrderItem_Price_Bal,@Location_Index_Begin,@Qty_Bal_Begin,@Weight_Bal_Begin,@Volume_Bal_Begin,@Mfg_Date,@Exp_Date,@IsMfg_Date,@IsExp_Date,@Package_Index,@add_by,@add_branch,@MixPallet,@Qty_Recieve_Package,@Item_Package_Index) "

                            With SQLServerCommand
                                .Parameters.Clear()
                                ' The new balance key is drawn before objAutoTagIndex is released.
                                ' It is kept in strLocationBalanceIndex for the line update and
                                ' the asset balance update below.
                                strLocationBalanceIndex = objAutoTagIndex.getSys_Value("LocationBalance_Index")
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = strLocationBalanceIndex
                                objAutoTagIndex = Nothing
                                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dr("OrderItem_Index").ToString
                                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dr("Order_Index").ToString
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr("Sku_Index").ToString
                                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dr("Lot_No").ToString
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("To_Location_Index").ToString
                                .Parameters.Add("@Location_Index_Begin", SqlDbType.VarChar, 13).Value = rowTFS("From_Location_Index").ToString
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strNewTagNo
                                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dr("PLot").ToString
                                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("New_ItemStatus_Index").ToString
                                ' Begin figures and balance figures get the same moved amounts
                                ' because the row is new and holds exactly what was moved.
                                .Parameters.Add("@Qty_Bal_Begin", SqlDbType.Float, 8).Value = rowTFS("Total_Qty")
                                .Parameters.Add("@Weight_Bal_Begin", SqlDbType.Float, 8).Value = rowTFS("Weight")
                                .Parameters.Add("@Volume_Bal_Begin", SqlDbType.Float, 8).Value = rowTFS("Volume")
                                .Parameters.Add("@Qty_Item_Begin", SqlDbType.Float, 8).Value = CDbl(rowTFS("Item_Qty").ToString)
                                .Parameters.Add("@OrderItem_Price_Begin", SqlDbType.Float, 8).Value = CDbl(rowTFS("Price").ToString)
                                ' Ratio, lot, serial, pallet, dates, mix-pallet flag and package
                                ' are copied from the source row, so the split part keeps the
                                ' attributes of the row it came from.
                                .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = dr("Ratio")
                                .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = rowTFS("Total_Qty")
                                .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = rowTFS("Weight")
                                .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = rowTFS("Volume")
                                .Parameters.Add("@Qty_Item_Bal", SqlDbType.Float, 8).Value = CDbl(rowTFS("Item_Qty").ToString)
                                .Parameters.Add("@OrderItem_Price_Bal", SqlDbType.Float, 8).Value = CDbl(rowTFS("Price").ToString)
                                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dr("Serial_No").ToString
                                .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 50).Value = dr("PalletType_Index").ToString
                                .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = dr("Pallet_Qty")
                                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                                .Parameters.Add("@IsExp_Date", SqlDbType.Bit, 1).Value = dr("IsExp_Date")
                                .Parameters.Add("@IsMfg_Date", SqlDbType.Bit, 1).Value = dr("IsMfg_Date")
                                .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = dr("Exp_Date")
                                .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = dr("Mfg_Date")
                                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                                .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = rowTFS("Item_Package_Index").ToString
                                .Parameters.Add("@MixPallet", SqlDbType.Bit, 4).Value = dr("MixPallet")
                                .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = dr("Package_Index").ToString

                                ' Qty_Recieve_Package takes the line's own Qty column here, while
                                ' the whole-row branch writes dblQty computed from the ratio.
                                .Parameters.Add("@Qty_Recieve_Package", SqlDbType.Float, 8).Value = rowTFS("Qty")

                            End With


                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            ' The location counters change the same way as in the whole-row
                            ' branch: the target is increased and marked as used, then the source
                            ' is decreased.
                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL = strSQL & " Space_Used =1,Current_Qty=Current_Qty+" & dblTotalQty & ",Current_Weight=Current_Weight+" & dblWeight & ",Current_Volume=Current_Volume+" & dblVolume & "  "
                            strSQL = strSQL & " WHERE  Location_Index = @Location_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = strToLocationIndex
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL = strSQL & " Current_Qty=Current_Qty-" & dblTotalQty & ",Current_Weight=Current_Weight-" & dblWeight & ",Current_Volume=Current_Volume-" & dblVolume & "  "
                            strSQL = strSQL & " WHERE  Location_Index = @Location_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = strFromLocationIndex
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            ' As in the other branch, no parameters are set here, so
                            ' @Location_Index still holds the source location bound just before.
                            strSQL = "UPDATE ms_Location "
                            strSQL &= " SET Space_Used =0 "
                            strSQL &= " WHERE  Current_Qty <=0 AND Location_Index = @Location_Index "
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            strSQL = "UPDATE tb_TransferStatus "
                            strSQL &= " SET Status = 2 "
                            strSQL &= " WHERE  TransferStatus_Index = @TransferStatus_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = pstrTransferStatus_Index
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                            ' Tag_No and Str4 were already written above in this branch, so only
                            ' the status and the new balance key are set on the line.
                            strSQL = "UPDATE tb_TransferStatusLocation SET "
                            strSQL &= " Status = 2 "
                            strSQL &= " ,To_LocationBalance_Index = @To_LocationBalance_Index"
                            strSQL &= " WHERE  TransferStatusLocation_Index = @TransferStatusLocation_Index "
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = strLocationBalanceIndex
                                .Parameters.Add("@TransferStatusLocation_Index", SqlDbType.VarChar, 13).Value = rowTFS("TransferStatusLocation_Index").ToString
                            End With
                            Me.SetSQLString = strSQL
                            Me.SetCommandType = enuCommandType.Text
                            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            Me.EXEC_Command()

                        End If
                        ' Runs after either branch on the key held by dr, inside the transaction.
                        ' In the whole-row case that key is also the row that was moved, and in
                        ' the split case it is the source row left behind.
                        Dim objRes As New CalculateBalance
                        objRes.setQty_Recieve_Package(Connection, Sqltran, dr("LocationBalance_Index").ToString)
                        objRes = Nothing

                    End If
                    ' Move-out figures are the SKU, PLot and old item status balances for the
                    ' customer. They are read inside the transaction, so they already include
                    ' every write made above for this line.
                    Dim objBal As New CalculateBalance

                    '' Sku Query--------------------------------------
                    dblSKU_Qty_BF = objBal.getQty_Sku_Bal(Connection, Sqltran, strCusID, strSkuID)
                    dblPLot_Qty = objBal.getQty_PLot_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot)
                    dblItemStatus_Qty = objBal.getQty_ItemStatus_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, strOldItemStatus)

                    ' Negative balances are recorded as 0, so a returned -3 is stored as 0. The
                    ' same clamp is applied to weight, volume and the location figures.
                    If dblSKU_Qty_BF < 0 Then dblSKU_Qty_BF = 0
                    If dblPLot_Qty < 0 Then dblPLot_Qty = 0
                    If dblItemStatus_Qty < 0 Then dblItemStatus_Qty = 0


                    '' Weight Query------------------------------------
                    dblSKU_Weight_BF = objBal.getWeight_Sku_Bal(Connection, Sqltran, strCusID, strSkuID)
                    dblPLot_Weight = objBal.getWeight_PLot_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot)
                    dblItemStatus_Weight = objBal.getWeight_ItemStatus_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, strOldItemStatus)

                    If dblSKU_Weight_BF < 0 Then dblSKU_Weight_BF = 0
                    If dblPLot_Weight < 0 Then dblPLot_Weight = 0
                    If dblItemStatus_Weight < 0 Then dblItemStatus_Weight = 0

                    '' CBM query------------------------------------
                    dblSKU_CBM_BF = objBal.getVolume_Sku_Bal(Connection, Sqltran, strCusID, strSkuID)
                    dblPLot_CBM = objBal.getVolume_PLot_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot)
                    dblItemStatus_CBM = objBal.getVolume_ItemStatus_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, strOldItemStatus)

                    If dblSKU_CBM_BF < 0 Then dblSKU_CBM_BF = 0
                    If dblPLot_CBM < 0 Then dblPLot_CBM = 0
                    If dblItemStatus_CBM < 0 Then dblItemStatus_CBM = 0

                    ''==========In Location
                    dblSKU_Qty_Location = objBal.getQty_Sku_Location_Bal(Connection, Sqltran, strCusID, strSkuID, rowTFS("From_Location_Index").ToString)
                    dblPLot_Qty_Location = objBal.getQty_PLot_Location_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, rowTFS("From_Location_Index").ToString)
                    dblItemStatus_Qty_Location = objBal.getQty_ItemStatus_Location_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, strOldItemStatus, rowTFS("From_Location_Index").ToString)

                    If dblSKU_Qty_Location < 0 Then dblSKU_Qty_Location = 0
                    If dblPLot_Qty_Location < 0 Then dblPLot_Qty_Location = 0
                    If dblItemStatus_Qty_Location < 0 Then dblItemStatus_Qty_Location = 0

                    objBal = Nothing

                    ' Out record: Tag_No is the old tag, ItemStatus_Index is the old status and
                    ' New_ItemStatus_Index is the target status. Quantities go into the *_Out
                    ' columns, and the document number serves as Transaction_Id.
                    strSQL = " INSERT INTO tb_Transaction    "
                    strSQL = strSQL & " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Weight_Out,Volume_Out,Qty_Item_Out,OrderItem_Price_Out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                    strSQL = strSQL & " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Weight_Out,@Volume_Out,@Qty_Item_Out,@OrderItem_Price_Out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"

                    With SQLServerCommand
                        .Parameters.Clear()
                        Dim objAutoGen As New Sy_AutoNumber
                        ' Each movement record draws its own key, so the out and in records of one
                        ' line never share one.
                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoGen.getSys_Value("Transaction_Index")
                        objAutoGen = Nothing

                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = rowTFS("TransferStatus_No").ToString
                        .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = rowTFS("Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = rowTFS("Lot_No").ToString
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("From_Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("To_Location_Index").ToString
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = rowTFS("Tag_No").ToString
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = rowTFS("PLot").ToString
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("Old_ItemStatus_Index").ToString
                        .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("New_ItemStatus_Index").ToString
                        .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = rowTFS("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                        ' The date is formatted as a yyyy/MM/dd string and the parameter converts
                        ' it to SmallDateTime, so the time of day is dropped.
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(rowTFS("TransferStatus_Date").ToString).ToString("yyyy/MM/dd")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 5
                        .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                        .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Weight").ToString)
                        .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Volume").ToString)
                        .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Item_Qty").ToString)
                        .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Price").ToString)
                        .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = rowTFS("Item_Package_Index").ToString
                        '' Bal
                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_Qty_BF
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_Qty
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Qty
                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_Weight_BF
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_Weight
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Weight
                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_CBM_BF
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_CBM
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_CBM

                        ' ItemDefinition_Index is the fixed text "13" on all four kinds of
                        ' movement record this method writes.
                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = rowTFS("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = rowTFS("DocumentType_Index").ToString
                        ' The plain out record takes its references from the line's str1 and str2.
                        ' The asset records and the in record use str4 and str5 instead.
                        .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = rowTFS("str1").ToString
                        .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = rowTFS("str2").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = rowTFS("Order_Index").ToString
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(rowTFS("Order_date")).ToString("yyyy/MM/dd")
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = rowTFS("OrderItem_Index").ToString
                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = rowTFS("ProductType_Index").ToString
                        .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = rowTFS("To_Location_Alias").ToString
                        .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = rowTFS("From_Location_Alias").ToString
                        .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = dblSKU_Qty_Location
                        .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = dblPLot_Qty_Location
                        .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Qty_Location
                    End With

                    Me.SetSQLString = strSQL
                    Me.SetCommandType = enuCommandType.Text
                    Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                    Me.EXEC_Command()

                    ' Asset records and asset updates happen only when the line is linked to an
                    ' asset balance. An empty key skips every asset step for the line.
                    If rowTFS("AssetLocationBalance_Index").ToString <> "" Then
                        strSQL = " INSERT INTO tb_AssetTransaction  "
                        strSQL = strSQL & " (AssetTransaction_Index,AssetLocationBalance_Index,AssetTransaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Asset_No,Qty_Item_Out,OrderItem_Price_Out,Item_Package_Index) VALUES "
                        strSQL = strSQL & " (@AssetTransaction_Index,@AssetLocationBalance_Index,@AssetTransaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Asset_No,@Qty_Item_Out,@OrderItem_Price_Out,@Item_Package_Index)"

                        With SQLServerCommand
                            .Parameters.Clear()
                            Dim objAutoGen As New Sy_AutoNumber
                            .Parameters.Add("@AssetTransaction_Index", SqlDbType.VarChar, 13).Value = objAutoGen.getSys_Value("AssetTransaction_Index")
                            objAutoGen = Nothing
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = rowTFS("AssetLocationBalance_Index").ToString
                            .Parameters.Add("@AssetTransaction_Id", SqlDbType.VarChar, 13).Value = rowTFS("TransferStatus_No").ToString
                            .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = rowTFS("Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = rowTFS("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("To_Location_Index").ToString
                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = rowTFS("Tag_No").ToString
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = rowTFS("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("Old_ItemStatus_Index").ToString
                            .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("New_ItemStatus_Index").ToString
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = rowTFS("Serial_No").ToString
                            .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = rowTFS("Asset_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(rowTFS("TransferStatus_Date").ToString).ToString("yyyy/MM/dd")
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 5
                            .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                            .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Weight").ToString)
                            .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Volume").ToString)
                            .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Item_Qty").ToString)
                            .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = CDbl(rowTFS("Price").ToString)
                            .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = rowTFS("Item_Package_Index").ToString
                            '' Bal
                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_Qty_BF
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_Qty
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Qty
                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_Weight_BF
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_Weight
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Weight
                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_CBM_BF
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_CBM
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_CBM

                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = rowTFS("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = rowTFS("DocumentType_Index").ToString
                            .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = rowTFS("str4").ToString
                            .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = rowTFS("str5").ToString
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = rowTFS("Order_Index").ToString
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(rowTFS("Order_date")).ToString("yyyy/MM/dd")
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = rowTFS("OrderItem_Index").ToString
                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = rowTFS("ProductType_Index").ToString
                            .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = rowTFS("To_Location_Alias").ToString
                            .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = rowTFS("From_Location_Alias").ToString
                        End With

                        Me.SetSQLString = strSQL
                        Me.SetCommandType = enuCommandType.Text
                        Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                        Me.EXEC_Command()
                    End If

                    '' Move IN
                    objBal = New CalculateBalance
                    '' Sku Query-------------------------------------

                    dblSKU_Qty_BF = objBal.getQty_Sku_Bal(Connection, Sqltran, strCusID, strSkuID)
                    dblPLot_Qty = objBal.getQty_PLot_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot)
                    dblItemStatus_Qty = objBal.getQty_ItemStatus_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, strNewItemStatus)

                    dblSKU_Weight_BF = objBal.getWeight_Sku_Bal(Connection, Sqltran, strCusID, strSkuID)
                    dblPLot_Weight = objBal.getWeight_PLot_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot)
                    dblItemStatus_Weight = objBal.getWeight_ItemStatus_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, strNewItemStatus)

                    dblSKU_CBM_BF = objBal.getVolume_Sku_Bal(Connection, Sqltran, strCusID, strSkuID)
                    dblPLot_CBM = objBal.getVolume_PLot_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot)
                    dblItemStatus_CBM = objBal.getVolume_ItemStatus_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, strNewItemStatus)


                    '============In location==========

                    dblSKU_Qty_Location = objBal.getQty_Sku_Location_Bal(Connection, Sqltran, strCusID, strSkuID, rowTFS("To_Location_Index").ToString)
                    dblPLot_Qty_Location = objBal.getQty_PLot_Location_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, rowTFS("To_Location_Index").ToString)
                    dblItemStatus_Qty_Location = objBal.getQty_ItemStatus_Location_Bal(Connection, Sqltran, strCusID, strSkuID, strPLot, strNewItemStatus, rowTFS("To_Location_Index").ToString)
                    objBal = Nothing

                    ' In record: quantities go into the *_In columns, and Tag_No is the tag the
                    ' stock now carries: the old tag when the whole row moved, the new tag after a
                    ' split.
                    strSQL = " INSERT INTO tb_Transaction    "
                    strSQL = strSQL & " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Weight_In,Volume_In,Qty_Item_In,OrderItem_Price_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                    strSQL = strSQL & " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Weight_In,@Volume_In,@Qty_Item_In,@OrderItem_Price_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"

                    With SQLServerCommand
                        .Parameters.Clear()
                        Dim objAutoGen As New Sy_AutoNumber
                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoGen.getSys_Value("Transaction_Index")
                        objAutoGen = Nothing
                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = rowTFS("TransferStatus_No").ToString
                        .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = rowTFS("Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = rowTFS("Lot_No").ToString
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("From_Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("To_Location_Index").ToString
                        ' strNewTagNo is the value assigned by whichever move branch ran for this
                        ' line.
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strNewTagNo
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = rowTFS("PLot").ToString
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("Old_ItemStatus_Index").ToString
                        .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("New_ItemStatus_Index").ToString
                        .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = rowTFS("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(rowTFS("TransferStatus_Date").ToString).ToString("yyyy/MM/dd")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 5
                        .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                        .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Weight").ToString)
                        .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Volume").ToString)
                        .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Item_Qty").ToString)
                        .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Price").ToString)
                        .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = rowTFS("Item_Package_Index").ToString
                        '' Bal
                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_Qty_BF
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_Qty
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Qty
                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_Weight_BF
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_Weight
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Weight
                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_CBM_BF
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_CBM
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_CBM

                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = rowTFS("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = rowTFS("DocumentType_Index").ToString
                        .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = rowTFS("str4").ToString
                        .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = rowTFS("str5").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = rowTFS("Order_Index").ToString
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(rowTFS("Order_date")).ToString("yyyy/MM/dd")
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = rowTFS("OrderItem_Index").ToString
                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = rowTFS("ProductType_Index").ToString
                        .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = rowTFS("To_Location_Alias").ToString
                        .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = rowTFS("From_Location_Alias").ToString
                        .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = dblSKU_Qty_Location
                        .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = dblPLot_Qty_Location
                        .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Qty_Location
                    End With

                    Me.SetSQLString = strSQL
                    Me.SetCommandType = enuCommandType.Text
                    Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                    Me.EXEC_Command()

                    ' The asset in-record, the asset balance update and the borrow return below
                    ' all depend on the line having an asset balance key.
                    If rowTFS("AssetLocationBalance_Index").ToString <> "" Then
                        strSQL = " INSERT INTO tb_AssetTransaction  "
                        strSQL = strSQL & " (AssetTransaction_Index,AssetLocationBalance_Index,AssetTransaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Asset_No) VALUES "
                        strSQL = strSQL & " (@AssetTransaction_Index,@AssetLocationBalance_Index,@AssetTransaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Asset_No)"
                        With SQLServerCommand
                            .Parameters.Clear()
                            Dim objAutoGen As New Sy_AutoNumber
                            .Parameters.Add("@AssetTransaction_Index", SqlDbType.VarChar, 13).Value = objAutoGen.getSys_Value("AssetTransaction_Index")
                            objAutoGen = Nothing
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = rowTFS("AssetLocationBalance_Index").ToString
                            .Parameters.Add("@AssetTransaction_Id", SqlDbType.VarChar, 13).Value = rowTFS("TransferStatus_No").ToString
                            .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = rowTFS("Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = rowTFS("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = rowTFS("To_Location_Index").ToString
                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strNewTagNo
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = rowTFS("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("Old_ItemStatus_Index").ToString
                            .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = rowTFS("New_ItemStatus_Index").ToString
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = rowTFS("Serial_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(rowTFS("TransferStatus_Date").ToString).ToString("yyyy/MM/dd")
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 5
                            .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                            .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Weight").ToString)
                            .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Volume").ToString)
                            .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Item_Qty").ToString)
                            .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = CDbl(rowTFS("Price").ToString)
                            .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = rowTFS("Item_Package_Index").ToString
                            '' Bal
                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_Qty_BF
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_Qty
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Qty
                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_Weight_BF
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_Weight
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_Weight
                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = dblSKU_CBM_BF
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = dblPLot_CBM
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = dblItemStatus_CBM

                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = rowTFS("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = rowTFS("DocumentType_Index").ToString
                            .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = rowTFS("str4").ToString
                            .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = rowTFS("str5").ToString
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = rowTFS("Order_Index").ToString
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(rowTFS("Order_date")).ToString("yyyy/MM/dd")
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = rowTFS("OrderItem_Index").ToString
                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = rowTFS("ProductType_Index").ToString
                            .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = rowTFS("To_Location_Alias").ToString
                            .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = rowTFS("From_Location_Alias").ToString
                            .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = rowTFS("Asset_No").ToString

                        End With

                        Me.SetSQLString = strSQL
                        Me.SetCommandType = enuCommandType.Text
                        Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                        Me.EXEC_Command()

                        ' Moves the asset balance to the target location and links it to the
                        ' balance key chosen above. It copies the line's Str and Flo fields and
                        ' stamps the current tag. The moved figures come off the asset's reserve
                        ' figures, so ReserveQty 10 minus a moved 10 leaves 0, which takes the row
                        ' out of GetTransferNo.
                        strSQL = " UPDATE tb_AssetLocationBalance SET "
                        strSQL = strSQL & " Location_Index = @Location_Index"
                        strSQL = strSQL & " ,LocationBalance_Index = @LocationBalance_Index"
                        strSQL = strSQL & " ,ItemStatus_Index = @ItemStatus_Index"
                        strSQL = strSQL & " ,Str1 = @str1"
                        strSQL = strSQL & " ,Str2 = @str2"
                        strSQL = strSQL & " ,Str3 = @str3"
                        strSQL = strSQL & " ,Str4 = @str4"
                        strSQL = strSQL & " ,Str5 = @str5"
                        strSQL = strSQL & " ,Flo1 = @Flo1"
                        strSQL = strSQL & " ,Flo2 = @Flo2"
                        strSQL = strSQL & " ,Flo3 = @Flo3"
                        strSQL = strSQL & " ,Flo4 = @Flo4"
                        strSQL = strSQL & " ,Flo5 = @Flo5"
                        strSQL = strSQL & " ,Asset_No = @Asset_No"
                        strSQL = strSQL & " ,ReserveQty = ReserveQty - @ReserveQty "
                        strSQL = strSQL & " ,ReserveWeight = ReserveWeight-@ReserveWeight"
                        strSQL = strSQL & " ,ReserveVolume = ReserveVolume-@ReserveVolume"
                        strSQL = strSQL & " ,ReserveQty_Item = ReserveQty_Item-@ReserveQty_Item"
                        strSQL = strSQL & " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@ReserveOrderItem_Price"
                        strSQL = strSQL & " ,update_by = @update_by"
                        strSQL = strSQL & " ,update_date = @update_date"
                        strSQL = strSQL & " ,update_branch = @update_branch"
                        strSQL = strSQL & " ,Tag_No = @Tag_No"
                        strSQL = strSQL & " WHERE AssetLocationBalance_Index = @AssetLocationBalance_Index"

                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@Location_Index", SqlDbType.NVarChar, 100).Value = rowTFS("To_Location_Index").ToString
                            .Parameters.Add("@LocationBalance_Index", SqlDbType.NVarChar, 100).Value = strLocationBalanceIndex
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.NVarChar, 100).Value = rowTFS("New_ItemStatus_Index").ToString

                            .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = rowTFS("Str1").ToString
                            .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = rowTFS("Str2").ToString
                            .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = rowTFS("Str3").ToString
                            .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = rowTFS("Str4").ToString
                            .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = rowTFS("Str5").ToString

                            ' Flo values are passed as text and converted to float by the
                            ' parameter. An empty column becomes an empty string at this point.
                            .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = rowTFS("Flo1").ToString
                            .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = rowTFS("Flo2").ToString
                            .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = rowTFS("Flo3").ToString
                            .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = rowTFS("Flo4").ToString
                            .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = rowTFS("Flo5").ToString

                            .Parameters.Add("@Tag_No", SqlDbType.NVarChar, 50).Value = strNewTagNo
                            .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = rowTFS("Asset_No").ToString
                            .Parameters.Add("@ReserveQty", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                            .Parameters.Add("@ReserveWeight", SqlDbType.Float, 8).Value = CDbl(rowTFS("Weight").ToString)
                            .Parameters.Add("@ReserveVolume", SqlDbType.Float, 8).Value = CDbl(rowTFS("Volume").ToString)
                            .Parameters.Add("@ReserveQty_Item", SqlDbType.Float, 8).Value = CDbl(rowTFS("Item_Qty").ToString)
                            .Parameters.Add("@ReserveOrderItem_Price", SqlDbType.Float, 8).Value = CDbl(rowTFS("Price").ToString)

                            .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                            ' update_date is the local machine time, while several other writes in
                            ' this class use the server's getdate().
                            .Parameters.Add("@update_date", SqlDbType.DateTime).Value = Now.ToString("yyyy/MM/dd HH:mm:ss")
                            .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.NVarChar, 13).Value = rowTFS("AssetLocationBalance_Index").ToString
                        End With
                        Me.SetSQLString = strSQL
                        Me.SetCommandType = enuCommandType.Text
                        Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                        Me.EXEC_Command()

                        ' Counts the moved quantity as returned on open borrow lines (status 2) of
                        ' this asset, but only while the result stays within the borrowed total.
                        ' With Total_Qty 10 and Return_Qty 8, a move of 2 gives 10, while a move
                        ' of 5 matches no row and changes nothing.
                        strSQL = " UPDATE tb_BorrowLocation SET "
                        strSQL = strSQL & " Return_Qty = Return_Qty + @Return_Qty"
                        strSQL = strSQL & " WHERE "
                        strSQL = strSQL & " AssetLocationBalance_Index = @AssetLocationBalance_Index"
                        strSQL = strSQL & " AND Return_Qty + @Return_Qty <= Total_Qty "
                        strSQL = strSQL & " AND Status = 2 "

                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@Return_Qty", SqlDbType.Float, 8).Value = CDbl(rowTFS("Total_Qty").ToString)
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.NVarChar, 13).Value = rowTFS("AssetLocationBalance_Index").ToString
                        End With
                        Me.SetSQLString = strSQL
                        Me.SetCommandType = enuCommandType.Text
                        Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                        Me.EXEC_Command()
                    End If

                    ' LB is emptied here as well as before each fill, so no source row from this
                    ' line reaches the next one.
                    Me.DS.Tables("LB").Clear()

                Next
            End If

            ' Sets the header to 2 even when no status-1 line was found, so confirming a document
            ' with no open lines still closes it.
            strSQL = "UPDATE tb_TransferStatus "
            strSQL &= " SET Status = 2 "
            strSQL &= " WHERE  TransferStatus_Index = @TransferStatus_Index "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = pstrTransferStatus_Index
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()

            ' Recomputes statuses over every borrow in tb_BorrowLocation, not only those touched
            ' here. A borrow with some quantity returned and at least 1 still out gets 3; for
            ' example, Total 10 and Return 4 leaves 6 out.
            strSQL = "  UPDATE tb_Borrow SET"
            strSQL &= "  " & vbTab & "Status = 3"
            strSQL &= "  WHERE Borrow_index IN "
            strSQL &= "  " & vbTab & "("
            strSQL &= "  " & vbTab & vbTab & "Select Borrow_index "
            strSQL &= "  " & vbTab & vbTab & "From tb_BorrowLocation"
            strSQL &= "  " & vbTab & vbTab & "Group by Borrow_index "
            strSQL &= "  " & vbTab & vbTab & "Having (Sum(Total_Qty) - Sum(Return_Qty)) >= 1 And Sum(Return_Qty) > 0"
            strSQL &= "  " & vbTab & ")"
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()

            ' A borrow whose returns equal its total gets 4, for example Total 10 and Return 10.
            ' Borrows with nothing returned keep their status, and one with less than 1 still out,
            ' such as 0.5, matches neither update.
            strSQL = "  UPDATE tb_Borrow SET"
            strSQL &= "  " & vbTab & "Status = 4"
            strSQL &= "  WHERE Borrow_index IN "
            strSQL &= "  " & vbTab & "("
            strSQL &= "  " & vbTab & vbTab & "Select Borrow_index "
            strSQL &= "  " & vbTab & vbTab & "From tb_BorrowLocation"
            strSQL &= "  " & vbTab & vbTab & "Group by Borrow_index "
            strSQL &= "  " & vbTab & vbTab & "Having (Sum(Total_Qty) - Sum(Return_Qty)) = 0 And Sum(Return_Qty) > 0"
            strSQL &= "  " & vbTab & ")"
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()


            ' Commit makes every line's changes permanent together. The transaction is then
            ' disposed before "PASS" is returned.
            Sqltran.Commit()
            Sqltran.Dispose()
            Sqltran = Nothing
            strError = "PASS"
            Return strError
        Catch ex As Exception
            Try
                ' Rollback undoes every statement run on this transaction, and the message is
                ' returned as the result. Callers tell success from failure by comparing the
                ' result with "PASS".
                Sqltran.Rollback()
                strError = ex.Message.ToString
                Return strError
            Catch exSQL As SqlException
                ' If Rollback itself throws a SqlException while the transaction still has a
                ' connection, that message is returned instead. Otherwise control falls through to
                ' the empty result at the end.
                If Sqltran.Connection IsNot Nothing Then
                    strError = exSQL.Message.ToString
                    Return strError
                End If
            End Try
        Finally
            ' Runs on every path out of Try, including the returns, so the connection is closed
            ' whether the confirm passed or failed.
            Me.disconnectDB()

        End Try
        ' Reached only when the rollback's own SqlException arrives after the transaction has lost
        ' its connection. An empty string is then the result.
        strError = ""
        Return strError
    End Function
    ''' <summary>
    ''' Inserts a new transfer header at status 1 and one tb_TransferStatusLocation row per element
    ''' of objLocation, all in one transaction. For lines linked to an asset balance, it also copies
    ''' their Str, Flo and Asset_No values onto that balance. It returns the new header key on
    ''' success, or the exception message after rollback.
    ''' </summary>
    Public Function SaveTransferStatus(ByVal objHeader As tb_TransferStatus, ByVal objLocation() As tb_TransferStatusLocation) As String
        '' Note for check with database.
        ''  define transaction.
        ''
        Dim Sqltran As System.Data.SqlClient.SqlTransaction
        Dim strSQL As String = ""
        ' As in BalTran, connecting and beginning the transaction happen before Try, so a failure
        ' here is thrown to the caller instead of being returned as text.
        connectDB()
        Sqltran = Connection.BeginTransaction
        SQLServerCommand.Transaction = Sqltran
        Try
            ''-------------------------------------------------------
            '' Start insert SQL command here.

            strSQL = " INSERT INTO tb_TransferStatus (TransferStatus_Index,TransferStatus_No,TransferStatus_Date,Customer_Index,  "
            strSQL &= " Times,Ref_No1,Ref_No2,Comment ,Status,"
            strSQL &= " Str1,Str2,Str3,Str4,Str5, "
            strSQL &= " Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,DocumentType_Index"
            strSQL &= " ) "
            strSQL &= " Values "
            strSQL &= "  (@TransferStatus_Index,@TransferStatus_No,@TransferStatus_Date,@Customer_Index,"
            strSQL &= " @Times,@Ref_No1,@Ref_No2,@Comment ,@Status,"
            strSQL &= " @Str1,@Str2,@Str3,@Str4,@Str5, "
            strSQL &= " @Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@DocumentType_Index"
            strSQL &= " )"

            ' A blank or whitespace-only number asks Sy_DocumentNumber for the next TRN number of
            ' tb_TransferStatus. A given number is used unchanged, and no duplicate check is made
            ' here.
            If Trim(objHeader.TransferStatus_No) = "" Then
                Dim objAuto As New Sy_DocumentNumber
                _NewTransferStatus_No = objAuto.getAuto_DocumentNumber("TRN", "TransferStatus_No", "tb_TransferStatus")
                objAuto = Nothing
            Else
                _NewTransferStatus_No = objHeader.TransferStatus_No
            End If

            With SQLServerCommand
                .Parameters.Clear()
                Dim objAutoGen As New Sy_AutoNumber
                ' The key is drawn before the insert and stored in the field, so every line insert
                ' below can reference it.
                _NewTransferStatus_Index = objAutoGen.getSys_Value("TransferStatus_Index")

                objAutoGen = Nothing
                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = _NewTransferStatus_Index
                .Parameters.Add("@TransferStatus_No", SqlDbType.VarChar, 50).Value = _NewTransferStatus_No
                ' The date goes in as a yyyy/MM/dd string, so any time part of the header date is
                ' dropped.
                .Parameters.Add("@TransferStatus_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.TransferStatus_Date.ToString("yyyy/MM/dd")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
                .Parameters.Add("@Times", SqlDbType.NVarChar, 50).Value = objHeader.Times
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 200).Value = objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 200).Value = objHeader.Ref_No2
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = objHeader.Comment
                ' New documents always start at status 1, which is the status BalTran and
                ' Cancel_Tranfer select on.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = objHeader.Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objHeader.Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = objHeader.DocumentType_Index
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()

            ' Each line keeps the TransferStatusLocation_Index the caller gave it but is attached
            ' to the header key generated above. The caller therefore does not need to know the
            ' header key in advance.
            For Each row In objLocation
                '' Insert Mode.
                strSQL = " insert into tb_TransferStatusLocation(TransferStatusLocation_Index,TransferStatus_Index,Sku_Index,Package_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,Item_Qty,Price,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,From_LocationBalance_Index,To_LocationBalance_Index,MfgDate,ExpDate,PallNo,Asset_No,Item_Package_Index,Qty) "
                strSQL &= " values (@TransferStatusLocation_Index,@TransferStatus_Index,@Sku_Index,@Package_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@Item_Qty,@Price,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@From_LocationBalance_Index,@To_LocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@Asset_No,@Item_Package_Index,@Qty)"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@TransferStatusLocation_Index", SqlDbType.VarChar, 13).Value = row.TransferStatusLocation_Index
                    .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = _NewTransferStatus_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = row.Sku_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = row.Package_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = row.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = row.OrderItem_Index
                    .Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = row.Old_ItemStatus_Index
                    .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = row.New_ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = row.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = row.Plot
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = row.Serial_No
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = row.Tag_No
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = row.Qty
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = row.Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = row.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = row.Volume
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = row.Item_Qty
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = row.Price
                    .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = row.From_Location_Index
                    .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = row.To_Location_Index
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = row.Item_Package_Index
                    ' Null Str fields are replaced with empty strings on the caller's own objects.
                    ' The asset update below then reads those same values.
                    If row.Str1 Is Nothing Then row.Str1 = ""
                    If row.Str2 Is Nothing Then row.Str2 = ""
                    If row.Str3 Is Nothing Then row.Str3 = ""
                    If row.Str4 Is Nothing Then row.Str4 = ""
                    If row.Str5 Is Nothing Then row.Str5 = ""
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = row.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = row.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = row.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = row.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = row.Str5.ToString
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = row.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = row.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = row.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = row.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = row.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = row.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = row.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = row.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = row.AssetLocationBalance_Index
                    ' MfgDate and ExpDate are formatted as yyyy/MM/dd strings, so only their date
                    ' part is stored.
                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = row.MfgDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = row.ExpDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@PallNo", SqlDbType.VarChar, 100).Value = row.PallNo
                    .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = row.From_LocationBalance_Index
                    .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = row.To_LocationBalance_Index
                    .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = row.Asset_No
                End With

                Me.SetSQLString = strSQL
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                Me.EXEC_Command()

                ' Only lines linked to an asset balance copy their fields onto it. This update
                ' leaves the asset's reserve figures unchanged; BalTran reduces them later.
                If row.AssetLocationBalance_Index.ToString <> "" Then
                    strSQL = " UPDATE tb_AssetLocationBalance SET "
                    strSQL = strSQL & " Str1 = @str1"
                    strSQL = strSQL & " ,Str2 = @str2"
                    strSQL = strSQL & " ,Str3 = @str3"
                    strSQL = strSQL & " ,Str4 = @str4"
                    strSQL = strSQL & " ,Str5 = @str5"
                    strSQL = strSQL & " ,Flo1 = @Flo1"
                    strSQL = strSQL & " ,Flo2 = @Flo2"
                    strSQL = strSQL & " ,Flo3 = @Flo3"
                    strSQL = strSQL & " ,Flo4 = @Flo4"
                    strSQL = strSQL & " ,Flo5 = @Flo5"
                    strSQL = strSQL & " ,Asset_No = @Asset_No"
                    strSQL = strSQL & " ,update_by = @update_by"
                    strSQL = strSQL & " ,update_date = @update_date"
                    strSQL = strSQL & " ,update_branch = @update_branch"
                    ' Depreciation_Date is added only when the old item status is the fixed index
                    ' 0010000000001 and the new status differs. For example, going from that index
                    ' to any other sets it to the header date, while keeping the same status
                    ' leaves it unchanged.
                    If row.Old_ItemStatus_Index = "0010000000001" Then
                        If row.Old_ItemStatus_Index <> row.New_ItemStatus_Index Then
                            strSQL = strSQL & " ,Depreciation_Date = @Depreciation_Date"
                        End If
                    End If
                    strSQL = strSQL & " WHERE AssetLocationBalance_Index = @AssetLocationBalance_Index"

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = row.Str1
                        .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = row.Str2
                        .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = row.Str3
                        .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = row.Str4
                        .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = row.Str5

                        .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = row.Flo1
                        .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = row.Flo2
                        .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = row.Flo3
                        .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = row.Flo4
                        .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = row.Flo5

                        .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = row.Asset_No.ToString

                        .Parameters.Add("@ReserveQty", SqlDbType.Float, 8).Value = row.Total_Qty
                        ' This parameter is bound on every pass but only used when the condition
                        ' above added it to the statement.
                        .Parameters.Add("@Depreciation_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.TransferStatus_Date.ToString("yyyy/MM/dd")

                        .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@update_date", SqlDbType.DateTime).Value = Now.ToString("yyyy/MM/dd HH:mm:ss")
                        .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                        .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.NVarChar, 13).Value = row.AssetLocationBalance_Index.ToString

                    End With
                    Me.SetSQLString = strSQL
                    Me.SetCommandType = enuCommandType.Text
                    Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                    Me.EXEC_Command()
                End If

            Next


            ' Commit covers the header, every line and every asset update together. Any earlier
            ' exception would have rolled all of them back instead.
            Sqltran.Commit()

            Return _NewTransferStatus_Index
        Catch ex As Exception
            Try
                Sqltran.Rollback()
                ' After rollback, the exception message is returned in the place where the new key
                ' would have been.
                Return ex.Message.ToString
            Catch exSQL As SqlException
                ' If Rollback itself raises a SqlException while the transaction still has a
                ' connection, it is thrown to the caller.
                If Sqltran.Connection IsNot Nothing Then
                    Throw exSQL
                End If
            End Try
        Finally
            Me.disconnectDB()
        End Try
        ' Reached only when the rollback's SqlException arrives after the transaction has lost its
        ' connection. The field may then hold a key that was never committed.
        Return _NewTransferStatus_Index
    End Function

    ''' <summary>
    ''' Rewrites an existing transfer in one transaction. It updates the header by
    ''' TransferStatus_Index, deletes all of its lines, inserts objLocation again and updates linked
    ''' asset balances. It returns the header key on success, or an empty string after rollback.
    ''' </summary>
    Public Function UpdateTransferStatus(ByVal objHeader As tb_TransferStatus, ByVal objLocation() As tb_TransferStatusLocation) As String
        '' Note for check with database.
        ''  define transaction.
        ''
        Dim Sqltran As System.Data.SqlClient.SqlTransaction
        Dim strSQL As String = ""
        Dim SelectDS As New DataTable

        connectDB()
        Sqltran = Connection.BeginTransaction
        SQLServerCommand.Transaction = Sqltran
        Try

            strSQL = " select * from tb_TransferStatusLocation "
            strSQL &= " WHERE TransferStatus_Index = @TransferStatus_Index "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = Sqltran
                .CommandText = strSQL
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = objHeader.TransferStatus_Index
            End With
            Me.DataAdapter.SelectCommand = SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = Sqltran
            Me.DataAdapter.Fill(SelectDS)

            ''-------------------------------------------------------
            '' Start update SQL command here.
            strSQL = "  Update tb_TransferStatus SET "
            strSQL &= " TransferStatus_No=@TransferStatus_No,TransferStatus_Date=@TransferStatus_Date,Customer_Index=@Customer_Index,  "
            strSQL &= " Times=@Times,Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Comment=@Comment ,Status=@Status,"
            strSQL &= " Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
            ' Update_Date is taken from the server clock through GetDate, while update_by and
            ' update_branch come from the W_Module session values.
            strSQL &= " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,Update_by=@Update_by,Update_branch=@Update_branch,Update_Date=GetDate()"
            strSQL &= " WHERE TransferStatus_Index=@TransferStatus_Index "


            With SQLServerCommand
                .Parameters.Clear()

                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = objHeader.TransferStatus_Index
                .Parameters.Add("@TransferStatus_No", SqlDbType.VarChar, 50).Value = objHeader.TransferStatus_No
                .Parameters.Add("@TransferStatus_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.TransferStatus_Date.ToString("yyyy/MM/dd")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
                .Parameters.Add("@Times", SqlDbType.NVarChar, 50).Value = objHeader.Times
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = objHeader.Ref_No2
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = objHeader.Comment
                ' Status is written as 1 on every update, whatever it held before.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = objHeader.Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objHeader.Flo5
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()

            ' Runs directly on SQLServerCommand with only its text changed. It reuses the
            ' @TransferStatus_Index still bound from the header update, so clearing parameters
            ' before it would leave the key unbound.
            strSQL = "Delete from tb_TransferStatusLocation Where TransferStatus_Index = @TransferStatus_Index"
            With SQLServerCommand
                .CommandText = strSQL
                .ExecuteNonQuery()
            End With

            ' Every line is inserted again, so a line left out of objLocation disappears through
            ' the delete above. Line keys come from the caller, and old keys can be reused because
            ' the old rows are already gone.
            For Each row In objLocation
                '' Insert Mode.
                strSQL = " insert into tb_TransferStatusLocation(TransferStatusLocation_Index,TransferStatus_Index,Sku_Index,Package_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,Item_Qty,Price,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,From_LocationBalance_Index,To_LocationBalance_Index,MfgDate,ExpDate,PallNo,Asset_No,update_by,update_date,update_branch,Item_Package_Index,Qty) "
                strSQL &= " values (@TransferStatusLocation_Index,@TransferStatus_Index,@Sku_Index,@Package_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@Item_Qty,@Price,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@From_LocationBalance_Index,@To_LocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@Asset_No,@update_by,GetDate(),@update_branch,@Item_Package_Index,@Qty)"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@TransferStatusLocation_Index", SqlDbType.VarChar, 13).Value = row.TransferStatusLocation_Index
                    .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = objHeader.TransferStatus_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = row.Sku_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = row.Package_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = row.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = row.OrderItem_Index
                    .Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = row.Old_ItemStatus_Index
                    .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = row.New_ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = row.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = row.Plot
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = row.Serial_No
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = row.Tag_No
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = row.Qty
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = row.Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = row.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = row.Volume
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = row.Item_Qty
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = row.Price
                    .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = row.From_Location_Index
                    .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = row.To_Location_Index
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = row.Item_Package_Index
                    If row.Str1 Is Nothing Then row.Str1 = ""
                    If row.Str2 Is Nothing Then row.Str2 = ""
                    If row.Str3 Is Nothing Then row.Str3 = ""
                    If row.Str4 Is Nothing Then row.Str4 = ""
                    If row.Str5 Is Nothing Then row.Str5 = ""
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = row.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = row.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = row.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = row.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = row.Str5.ToString
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = row.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = row.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = row.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = row.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = row.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = row.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                    .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = row.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = row.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = row.AssetLocationBalance_Index
                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = row.MfgDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = row.ExpDate.ToString("yyyy/MM/dd")
                    ' A null PallNo is stored as an empty string, and any other value is stored as
                    ' its text.
                    If row.PallNo Is Nothing Then
                        .Parameters.Add("@PallNo", SqlDbType.VarChar, 100).Value = ""
                    Else
                        .Parameters.Add("@PallNo", SqlDbType.VarChar, 100).Value = row.PallNo.ToString
                    End If
                    .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = row.From_LocationBalance_Index
                    .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = row.To_LocationBalance_Index
                    .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = row.Asset_No
                End With

                Me.SetSQLString = strSQL
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                Me.EXEC_Command()

                ' Same asset copy as in SaveTransferStatus. The Str values here are already
                ' non-null because of the replacement made while building the line insert.
                If row.AssetLocationBalance_Index.ToString <> "" Then
                    strSQL = " UPDATE tb_AssetLocationBalance SET "
                    strSQL = strSQL & " Str1 = @str1"
                    strSQL = strSQL & " ,Str2 = @str2"
                    strSQL = strSQL & " ,Str3 = @str3"
                    strSQL = strSQL & " ,Str4 = @str4"
                    strSQL = strSQL & " ,Str5 = @str5"
                    strSQL = strSQL & " ,Flo1 = @Flo1"
                    strSQL = strSQL & " ,Flo2 = @Flo2"
                    strSQL = strSQL & " ,Flo3 = @Flo3"
                    strSQL = strSQL & " ,Flo4 = @Flo4"
                    strSQL = strSQL & " ,Flo5 = @Flo5"
                    strSQL = strSQL & " ,Asset_No = @Asset_No"
                    strSQL = strSQL & " ,update_by = @update_by"
                    strSQL = strSQL & " ,update_date = @update_date"
                    strSQL = strSQL & " ,update_branch = @update_branch"
                    ' As in the save, Depreciation_Date is set to the header date only when the
                    ' status moves away from the fixed index 0010000000001.
                    If row.Old_ItemStatus_Index = "0010000000001" Then
                        If row.Old_ItemStatus_Index <> row.New_ItemStatus_Index Then
                            strSQL = strSQL & " ,Depreciation_Date = @Depreciation_Date"
                        End If
                    End If
                    strSQL = strSQL & " WHERE AssetLocationBalance_Index = @AssetLocationBalance_Index"

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = row.Str1.ToString
                        .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = row.Str2.ToString
                        .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = row.Str3.ToString
                        .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = row.Str4.ToString
                        .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = row.Str5.ToString

                        .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = row.Flo1
                        .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = row.Flo2
                        .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = row.Flo3
                        .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = row.Flo4
                        .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = row.Flo5
                        .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = row.Asset_No.ToString
                        .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@update_date", SqlDbType.DateTime).Value = Now.ToString("yyyy/MM/dd HH:mm:ss")
                        .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                        .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.NVarChar, 13).Value = row.AssetLocationBalance_Index.ToString
                        .Parameters.Add("@Depreciation_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.TransferStatus_Date.ToString("yyyy/MM/dd")
                    End With
                    Me.SetSQLString = strSQL
                    Me.SetCommandType = enuCommandType.Text
                    Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                    Me.EXEC_Command()
                End If

            Next

            ' Commit makes the header update, the delete and all reinserts permanent together.
            Sqltran.Commit()
            Return objHeader.TransferStatus_Index
        Catch ex As Exception
            Try
                Sqltran.Rollback()
                ' A failure returns an empty string, where SaveTransferStatus returns the message
                ' text.
                Return ""
            Catch exSQL As SqlException
                If Sqltran.Connection IsNot Nothing Then
                    Throw exSQL
                End If
            End Try
        Finally
            Me.disconnectDB()
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Deletes one transfer line by its key in its own transaction. A key that matches nothing
    ''' commits without change. Any failure is rethrown to the caller after rollback.
    ''' </summary>
    Public Sub Delete_TransferLocation(ByVal TransferStatusLocation_Index As String)
        Dim Sqltran As System.Data.SqlClient.SqlTransaction
        Dim strSQL As String = ""
        Dim SelectDS As New DataTable

        connectDB()
        Sqltran = Connection.BeginTransaction
        SQLServerCommand.Transaction = Sqltran
        Try

            strSQL = "DELETE FROM tb_TransferStatusLocation  "
            strSQL &= " WHERE TransferStatusLocation_Index = @TransferStatusLocation_Index "
            Me.connectDB()
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@TransferStatusLocation_Index", SqlDbType.VarChar, 13).Value = TransferStatusLocation_Index
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()
            Sqltran.Commit()

        Catch ex As Exception
            Try
                Sqltran.Rollback()
            Catch exSQL As SqlException
                If Sqltran.Connection IsNot Nothing Then
                    Throw exSQL

                End If
            End Try
            ' After rollback, the original exception goes to the caller, and Finally still closes
            ' the connection.
            Throw ex

        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Cancels a transfer that still has open lines. It sets all lines and the header to status -1
    ''' with cancel user, date and branch, then hands each open line's figures back through
    ''' PICKING's Cancel action. It returns "PASS" after commit, or the exception message after
    ''' rollback.
    ''' </summary>
    Public Function Cancel_Tranfer(ByVal TransferStatus_Index As String) As String

        Dim Sqltran As System.Data.SqlClient.SqlTransaction
        Dim strError As String
        Dim strSQL As String = ""
        Dim SelectDS As New DataTable
        connectDB()
        Sqltran = Connection.BeginTransaction
        SQLServerCommand.Transaction = Sqltran
        Try

            strSQL = " select * from tb_TransferStatusLocation "
            ' Only status-1 lines are loaded. If none exist, nothing is changed and "PASS" is
            ' still returned, so a document whose lines are all at 2 stays confirmed.
            strSQL &= " WHERE (Status = 1) AND (TransferStatus_Index = @TransferStatus_Index) "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = Sqltran
                .CommandText = strSQL
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = TransferStatus_Index
            End With
            Me.DataAdapter.SelectCommand = SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = Sqltran
            Me.DataAdapter.Fill(SelectDS)
            If SelectDS.Rows.Count > 0 Then

                ' This update has no status filter, so it sets -1 on all lines of the document.
                ' Figures are handed back below only for the status-1 lines loaded above.
                strSQL = "UPDATE tb_TransferStatusLocation SET"
                strSQL &= "  status =-1 "
                ' The user name is embedded as a literal with single quotes doubled; for example,
                ' ab'c becomes 'ab''c'. The branch ID is embedded as a number.
                strSQL &= " ,cancel_by = '" & W_Module.WV_UserName.Replace("'", "''") & "'"
                strSQL &= " ,cancel_date = getdate()"
                strSQL &= " ,cancel_branch = " & W_Module.WV_Branch_ID
                strSQL &= " WHERE TransferStatus_Index = @TransferStatus_Index"
                With SQLServerCommand
                    ' Only CommandText changes here, so the @TransferStatus_Index bound for the
                    ' select above is reused.
                    .CommandText = strSQL
                    .ExecuteNonQuery()
                End With

                strSQL = "UPDATE tb_TransferStatus SET"
                strSQL &= "  status =-1 "
                strSQL &= " ,cancel_by = '" & W_Module.WV_UserName.Replace("'", "''") & "'"
                strSQL &= " ,cancel_date = getdate()"
                strSQL &= " ,cancel_branch = " & W_Module.WV_Branch_ID
                strSQL &= " WHERE TransferStatus_Index = @TransferStatus_Index"
                ' The header update reuses the same bound key in the same way.
                With SQLServerCommand
                    .CommandText = strSQL
                    .ExecuteNonQuery()
                End With

                Dim dblITNetWeight As Double
                Dim dblITNetQty As Double
                Dim dblITNetCBM As Double
                Dim dblITNetItemQty As Double
                Dim dblITNetPrice As Double
                Dim RowItem As DataRow
                Dim LocationBalanceIndex As String
                For Each RowItem In SelectDS.Rows
                    ' Each figure is rounded to 4 decimals through FormatNumber and parsed back,
                    ' so 1.23456 becomes 1.2346.
                    dblITNetQty = CDbl(FormatNumber(RowItem("Total_Qty"), 4))
                    dblITNetWeight = CDbl(FormatNumber(RowItem("Weight"), 4))
                    dblITNetCBM = CDbl(FormatNumber(RowItem("Volume"), 4))
                    dblITNetItemQty = CDbl(FormatNumber(RowItem("Item_Qty"), 4))
                    dblITNetPrice = CDbl(FormatNumber(RowItem("Price"), 4))
                    ' The figures go back to the balance the line was taken from, the same key
                    ' BalTran reads as the source row.
                    LocationBalanceIndex = RowItem("From_LocationBalance_Index").ToString
                    '' Acc Total
                    Dim objPicking As New PICKING(PICKING.enmPicking_Type.PICKING)
                    ' Cancel is called with zeros in the accept slots and the line's figures in
                    ' the reserve slots, the same pattern BalTran uses when a whole row moves.
                    ' Here the document key is passed as the reference.
                    objPicking.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(Connection, Sqltran, PICKING.enmPicking_Action.Cancel, 5, TransferStatus_Index, "ยกเลิกจอง", LocationBalanceIndex, 0, 0, 0, 0, 0, 0, dblITNetQty, dblITNetWeight, dblITNetCBM, dblITNetItemQty, dblITNetPrice)

                Next

            End If
            ' Commit covers the status changes and every Cancel call made through the transaction
            ' together.
            Sqltran.Commit()
            Sqltran.Dispose()
            Sqltran = Nothing
            strError = "PASS"
            Return strError
        Catch ex As Exception
            Try
                Sqltran.Rollback()
                strError = ex.Message.ToString
                Return strError
            Catch exSQL As SqlException
                If Sqltran.Connection IsNot Nothing Then
                    strError = exSQL.Message.ToString
                    Return strError
                End If
            End Try
        Finally
            Me.disconnectDB()
        End Try
        strError = ""
        Return strError
    End Function


    '' Header
    Public Sub getTransferStatusHeader(ByVal TransferStatus_Index As String)
        ' Loads one transfer header joined to its customer. The inner join returns no row if the
        ' customer record is missing. The result replaces DataTable through
        ' FillByTransferStatusIndex.
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            strSQL = " select * from tb_TransferStatus INNER JOIN  ms_Customer ON"
            strSQL &= (" ms_Customer.Customer_Index = tb_TransferStatus.Customer_Index")
            strSQL &= " WHERE TransferStatus_Index = @TransferStatus_Index "

            ' Next load data from database
            FillByTransferStatusIndex(strSQL, TransferStatus_Index)

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Shared loader for reads keyed by one transfer document. It opens the connection, binds
    ''' TransferStatus_Index as VarChar(13) on the shared command, fills a new table and stores it
    ''' as the DataTable result. The connection is left open, and each caller closes it in its
    ''' Finally.
    ''' </summary>
    Private Sub FillByTransferStatusIndex(ByVal strSQL As String, ByVal TransferStatus_Index As String)
        Me.connectDB()
        With SQLServerCommand
            .Connection = Connection
            ' Clears any transaction a previous write left on the shared command. A completed
            ' transaction still attached would make the read fail.
            .Transaction = Nothing
            .CommandType = CommandType.Text
            .CommandText = strSQL
            .Parameters.Clear()
            .Parameters.Add("@TransferStatus_Index", SqlDbType.VarChar, 13).Value = TransferStatus_Index
        End With
        Me.DataAdapter.SelectCommand = SQLServerCommand
        ' A new table on every call keeps rows and columns from an earlier result from mixing into
        ' this one.
        Dim dtResult As New DataTable
        Me.DataAdapter.Fill(dtResult)
        _dataTable = dtResult
    End Sub

End Class
