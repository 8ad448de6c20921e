' Keeps stock transfer documents in a SQL Server warehouse database. A document is a
' tb_TransferCode header with tb_TransferCodeLocation detail lines, and the code saves, edits,
' cancels or confirms them into stock. Each read method builds one SELECT, runs it through the
' inherited connect and adapter helpers, and leaves the rows in DataTable. SaveTransferCode and
' UpdateTransferCode write a header at status 1 with its lines. BalTran confirms the lines: it
' moves or splits location balances, shifts ms_Location counters, writes tb_Transaction and
' tb_AssetTransaction rows and sets status 2. Cancel_Tranfer sets status -1 and releases
' reservations.
Imports WMS_SM_Formula
Imports WMS_SM_Formula.HelpClass
Imports WMS_SM_Formula.DBType_SQLServer
Imports GarteMex
Imports System.Data.SqlClient
Imports System.Math


''' <summary>
''' Inherits DBType_SQLServer, whose Connection, SQLServerCommand, DataAdapter, DS and
''' SetSQLString/EXEC_Command helpers every method here uses. Because one command object is shared
''' by all steps, each parameterised step clears Parameters before adding its own. Each step also
''' resets the command text before running, so an instance should run one method at a time.
''' </summary>
Public Class TransferCodeTransaction
    Inherits WMS_SM_Formula.DBType_SQLServer
    ''' <summary>
    ''' Holds the rows of the most recent read method. Each read replaces the reference rather than
    ''' merging into it, so a caller must take DataTable before calling another read on the same
    ''' instance.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Index of the header inserted by SaveTransferCode, drawn from Sy_AutoNumber. BalTran returns
    ''' this field as its result, so that result is whatever the last SaveTransferCode call or the
    ''' property setter left here.
    ''' </summary>
    Private _NewTransferCode_Index As String
    ''' <summary>
    ''' Document number of the header inserted by SaveTransferCode. It is either the caller's
    ''' non-blank TransferCode_No or an auto number generated with the TRC prefix.
    ''' </summary>
    Private _NewTransferCode_No As String
    Dim _objItemCollection As New List(Of tb_TransferCodeLocation)
    Dim objTransferCodeTransaction As New tb_TransferCodeLocation

    ''' <summary>
    ''' Exposes the table filled by the last read method called. None of BalTran, SaveTransferCode,
    ''' UpdateTransferCode, Delete_TransferLocation or Cancel_Tranfer touch it, so after those calls
    ''' it still shows the previous read.
    ''' </summary>
    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' Writable from outside. A value set here is what BalTran returns, unless SaveTransferCode
    ''' runs first and replaces it with a newly generated index.
    ''' </summary>
    Property NewTransferCode_Index() As String
        Get
            Return _NewTransferCode_Index
        End Get
        Set(ByVal Value As String)
            _NewTransferCode_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Assigned by SaveTransferCode after it chooses between the caller's number and an auto
    ''' number. No other method in the class reads or writes it.
    ''' </summary>
    Property NewTransferCode_No() As String
        Get
            Return _NewTransferCode_No
        End Get
        Set(ByVal Value As String)
            _NewTransferCode_No = Value
        End Set
    End Property
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
    ''' <summary>
    ''' Loads every VIEW_TransferCodeLocation row of one transfer document into DataTable. No match
    ''' gives an empty table. A failed query is rethrown after the connection is closed in Finally.
    ''' </summary>
    Public Sub GetTransferCodeLocation(ByVal TransferCode_Index As String)

        Dim Str As String = ""
        Dim StrWhere As String = ""
        Try


            Str = " select * "
            Str &= " from VIEW_TransferCodeLocation "

            ' The index is embedded as a SQL literal, so single quotes are doubled first. An index
            ' written O'1 becomes 'O''1' in the statement and stays inside the literal.
            StrWhere = " WHERE TransferCode_Index ='" & Replace(TransferCode_Index, "'", "''") & "'"

            ' The SQL text is set before connecting and filling. GetDataTable then reads the rows
            ' that EXEC_DataAdapter produced for exactly this statement.
            SetSQLString = Str & StrWhere


            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            ' Runs on success and on failure alike, so the connection opened above does not stay
            ' open after a query error.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same statement as GetTransferCodeLocation, one VIEW_TransferCodeLocation filter
    ''' on the document index, and leaves the rows in DataTable.
    ''' </summary>
    Public Sub SelectTransferCodeLocation(ByVal TransferCode_Index As String)

        Dim Str As String = ""
        Dim StrWhere As String = ""
        Try


            Str = " select * "

            Str &= " from VIEW_TransferCodeLocation "

            StrWhere = " WHERE TransferCode_Index ='" & Replace(TransferCode_Index, "'", "''") & "'"

            SetSQLString = Str & StrWhere


            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads VIEW_TransferCode_Detail for one document index into DataTable. The where clause goes
    ''' straight into Str rather than a separate StrWhere, with the same quote doubling.
    ''' </summary>
    Public Sub GetTransferAssetLocation(ByVal TransferCode_Index As String)

        Dim Str As String = ""

        Try


            Str = " select * "

            Str &= " from VIEW_TransferCode_Detail "
            Str &= " WHERE TransferCode_Index ='" & Replace(TransferCode_Index, "'", "''") & "'"


            SetSQLString = Str


            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Lists transfer headers joined to their customer, process status and document type.
    ''' WhereString is appended verbatim right after the fixed Process_Id condition, with no
    ''' separator added. It must therefore begin with AND, as in " AND tb_TransferCode.Status = 1",
    ''' or be empty to list all headers.
    ''' </summary>
    Public Sub GetTransferCodeView(ByVal WhereString As String)
        Dim Str As String = ""
        Dim StrWhere As String = ""

        Try

            Str = "   SELECT   tb_TransferCode.TransferCode_Index, tb_TransferCode.TransferCode_No, tb_TransferCode.TransferCode_Date, tb_TransferCode.Ref_No1, tb_TransferCode.Ref_No2,tb_TransferCode.add_by,tb_TransferCode.DocumentType_Index, ms_DocumentType.Description,ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Title, ms_Customer.Customer_Name,ms_ProcessStatus.Status, ms_ProcessStatus.Description as StatusDescription"
            Str &= "  ,tb_TransferCode.Str1,tb_TransferCode.Comment"
            Str &= "  FROM    tb_TransferCode INNER JOIN "
            Str &= "   ms_customer ON tb_TransferCode.Customer_Index = ms_Customer.Customer_Index INNER JOIN ms_ProcessStatus ON tb_TransferCode.Status = ms_ProcessStatus.Status INNER JOIN ms_DocumentType on  tb_TransferCode.DocumentType_Index = ms_DocumentType.DocumentType_Index "
            ' The inner joins drop any header whose customer, status or document type row is
            ' missing. The Process_Id 15 condition limits the status join to the ms_ProcessStatus
            ' rows of that process.
            Str &= "   WHERE ms_ProcessStatus.Process_Id =15  "
            SetSQLString = Str & WhereString
            SetSQLString = Str & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Fills DataTable with the VIEW_ProcessStatus rows of process 15 that have Show=1. They are
    ''' ordered by Seq, so a list built from the table keeps that configured sequence.
    ''' </summary>
    Public Sub GetProcessStatus()
        Dim Str As String = ""

        Try
            Str = "  SELECT * "
            Str &= " FROM     VIEW_ProcessStatus "
            Str &= " WHERE Process_Id= 15  AND Show=1  "
            Str &= " ORDER BY Seq ASC "


            SetSQLString = Str

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Confirms every line of one transfer document inside a single transaction. For each line
    ''' whose source balance row is found, it moves or splits that balance, shifts ms_Location
    ''' counters and marks header and line status 2. For every line it writes an outgoing and an
    ''' incoming tb_Transaction row, plus asset rows when the line has an asset balance. Any
    ''' exception rolls back all lines together and is rethrown. The parameter is compared with
    ''' TransferCode_Index in the view.
    ''' </summary>
    Public Function BalTran(ByVal pstrTransferStatus_Index As String) As String
        Dim Str As String
        ' These totals are declared outside the loop and overwritten for each line. They are
        ' filled first with the outgoing balances and then with the incoming ones, so each
        ' parameter set reads the values just computed for the current line.
        Dim pdblQty_SKUBal, pdblQty_PLOTBAL, pdblQty_STOCKSTATUS_BAL, pdbllocation_Qty_SKU_BAL, pdbllocation_Qty_STOCKSTATUS_BAL, pdbllocation_Qty_STOCKSTATUS_PLOT As Double
        Dim pdblWeight_SKUBal, pdblWeight_PLOTBAL, pdblWeight_STOCKSTATUS_BAL As Double
        Dim pdblVolume_SKUBal, pdblVolume_PLOTBAL, pdblVolume_STOCKSTATUS_BAL As Double
        ' pstrLOCATION_BALANCE_INDEX and pstrTagNo also live outside the loop. The full-move
        ' branch sets them to the existing balance index and tag; the split branch sets them to
        ' the new ones. A line whose source balance row is not found keeps whatever the previous
        ' line set, starting from empty strings.
        Dim pstrLOCATION_BALANCE_INDEX As String = ""
        Dim pstrTagNo As String = ""
        ' The connection is opened before the Try and closed by its Finally, so it stays open
        ' across the whole loop and every statement shares it.
        connectDB()

        ' One transaction covers every line. SQLServerCommand must carry it, because ADO.NET
        ' refuses to run a command on a connection with a pending local transaction unless the
        ' command's Transaction is set.
        Dim Trans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = Trans

        Try
            Str = "  SELECT  *"
            Str &= "  FROM      VIEW_TransferCodeLocation_Confirm"
            Str &= "   WHERE  TransferCode_Index ='" & Replace(pstrTransferStatus_Index, "'", "''") & "' "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = Trans
                .CommandText = Str
                ' A CommandTimeout of 0 lets the read wait with no time limit.
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = Trans
            ' The confirmation rows land in table TFC of the shared DS dataset, and the loop below
            ' reads that table by row position.
            DataAdapter.Fill(DS, "TFC")

            ' With no rows, the loop is skipped and the empty transaction is still committed, so
            ' nothing changes and the method returns normally.
            If DS.Tables("TFC").Rows.Count <> 0 Then
                For intCount As Integer = 0 To DS.Tables("TFC").Rows.Count - 1
                    Dim dbRowTFC As DataRow = DS.Tables("TFC").Rows(intCount)
                    Dim pstrCustomer_Index As String = dbRowTFC.Item("Customer_Index").ToString
                    Dim pstrPLOT As String = dbRowTFC.Item("PLot").ToString
                    Dim strItemStatus_Index As String = dbRowTFC.Item("Old_ItemStatus_Index").ToString
                    Dim NewItemStatus_Index As String = dbRowTFC.Item("New_ItemStatus_Index").ToString
                    Dim strSKUIndex As String = dbRowTFC.Item("Old_Sku_Index").ToString
                    Dim NewSKUIndex As String = dbRowTFC.Item("New_Sku_Index").ToString
                    Dim strTagNo As String = dbRowTFC.Item("Tag_No").ToString
                    Dim strLocation_Index As String = dbRowTFC.Item("From_Location_Index").ToString
                    Dim strToLocation_Index As String = dbRowTFC.Item("To_Location_Index").ToString
                    ' Numeric columns are read through ToString and converted implicitly. The view
                    ' must supply numbers in these columns, because a null or empty value makes
                    ' the conversion throw and the catch block then rolls back all lines.
                    Dim pdblTotal_Qty As Double = dbRowTFC.Item("Total_Qty").ToString
                    Dim pdblWeight As Double = dbRowTFC.Item("Weight").ToString
                    Dim pdblVolume As Double = dbRowTFC.Item("Volume").ToString
                    Dim pdblItem_Qty As Double = dbRowTFC.Item("Item_Qty").ToString
                    Dim pdblPrice As Double = dbRowTFC.Item("Price").ToString
                    Dim pstrPallType_Index As String = dbRowTFC.Item("PalletType_Index").ToString
                    Dim pintPall_Qty As Integer = dbRowTFC.Item("Pallet_Qty").ToString
                    Dim pstrTransferCode_No1 As String = dbRowTFC.Item("TransferCode_No").ToString
                    Dim pstrTransferCodeLocation_Index As String = dbRowTFC.Item("TransferCodeLocation_Index").ToString
                    Dim pstrLocationBalance_Index As String = dbRowTFC.Item("LocationBalance_Index").ToString
                    Dim Pack As String = dbRowTFC.Item("Package_Index").ToString
                    Dim Newpack As String = ""
                    Const Tran_CheckOut As Integer = 2

                    ' Chooses the package for the new SKU. First it looks up the ratio of the old
                    ' SKU's current package, then the new SKU's package with that same ratio, and
                    ' as a fallback the new SKU's ratio-1 package. If the old package has no ratio
                    ' row, Newpack stays an empty string.
                    Dim ms_skuratio As New GarteMex.ms_SKURatio(GarteMex.ms_SKURatio.enuOperation_Type.SEARCH)
                    Dim dtpack As New DataTable

                    ms_skuratio.SelectData_ByPackage(dbRowTFC.Item("Old_Sku_Index").ToString, dbRowTFC.Item("Package_Index").ToString)
                    dtpack = ms_skuratio.DataTable
                    If dtpack.Rows.Count > 0 Then
                        Dim dt2 As New DataTable
                        ' Example: the old package has ratio 12, so the filter becomes "and ratio
                        ' = 12" for the new SKU, and the first matching row supplies Newpack. A
                        ' new SKU with a 12-unit package therefore keeps the same package size.
                        ms_skuratio.SelectData(" and sku_index = '" & Replace(NewSKUIndex, "'", "''") & "' " & " and ratio = " & dtpack.Rows(0).Item("ratio"))
                        dt2 = ms_skuratio.DataTable
                        If dt2.Rows.Count > 0 Then
                            Newpack = dt2.Rows(0).Item("Package_Index").ToString
                        Else
                            ' Runs only when the new SKU has no package with the old ratio.
                            ' Rows(0) is read without a count check, so at least one ratio-1 row
                            ' must exist. An empty result throws and rolls back the confirmation.
                            ms_skuratio.SelectData(" and sku_index = '" & Replace(NewSKUIndex, "'", "''") & "' " & " and ratio = 1")

                            dt2 = ms_skuratio.DataTable
                            Newpack = dt2.Rows(0).Item("Package_Index").ToString
                        End If
                    End If
                    ' psintRa turns the line's unit quantity into a count of old packages:
                    ' dblMoveQty = Total_Qty / ratio. For example, 24 units at ratio 12 gives 2.
                    ' Double division by a ratio of 0 gives Infinity instead of throwing.
                    Dim psintRa As Double = 1
                    Dim objRatio As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
                    psintRa = objRatio.getRatio(dbRowTFC.Item("Old_Sku_Index").ToString, Pack)
                    objRatio = Nothing
                    Dim dblMoveQty As Double = pdblTotal_Qty / psintRa
                    '------ Update Status 
                    Str = "   SELECT  * "
                    Str &= "   FROM  tb_LocationBalance   "
                    Str &= "  WHERE  Tag_No='" & Replace(strTagNo, "'", "''") & "' AND Location_Index ='" & Replace(strLocation_Index, "'", "''") & "' "
                    Str &= "  AND  LocationBalance_Index ='" & Replace(pstrLocationBalance_Index, "'", "''") & "'"

                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = Trans
                        .CommandText = Str
                        .CommandTimeout = 0
                    End With

                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = Trans
                    DataAdapter.Fill(DS, "LB")
                    ' When no source balance row matches, no balance, location or status update
                    ' runs for this line. The outgoing and incoming tb_Transaction rows further
                    ' down are still written.
                    If DS.Tables("LB").Rows.Count > 0 Then
                        Dim dbRowLB As DataRow = DS.Tables("LB").Rows(0)

                        ' Chooses between moving the whole balance row and splitting it. The
                        ' Qty_Bal text is converted to Double and compared exactly. Total_Qty 10
                        ' against Qty_Bal 10 takes this branch, while 4 against 10 takes the split
                        ' branch.
                        If pdblTotal_Qty = dbRowLB.Item("Qty_Bal").ToString Then
                            pstrLOCATION_BALANCE_INDEX = pstrLocationBalance_Index
                            pstrTagNo = strTagNo
                            ' Full move: the existing balance row is reassigned in place to the
                            ' destination location, new item status, new SKU and mapped package.
                            ' Its LocationBalance_Index stays the same and becomes the line's
                            ' To_LocationBalance_Index.
                            Str = "  UPDATE tb_LocationBalance    "
                            Str &= " SET "
                            Str &= " Location_Index =@ToLocation_Index"
                            Str &= " ,ItemStatus_Index =@New_ItemStatus_Index"
                            Str &= " ,SKU_Index  =@New_Sku_Index"
                            Str &= " ,Package_Index  =@Package_Index"
                            Str &= " ,Qty_Recieve_Package=@Qty"
                            Str &= " ,Qty_Bal=@Total_Qty"
                            Str &= " ,Weight_Bal=@Weight"
                            Str &= " ,Volume_Bal=@Volume "
                            Str &= " ,Qty_Item_Bal =@ItemQty"
                            Str &= " ,OrderItem_Price_Bal=@Price"
                            Str &= " WHERE  LocationBalance_Index=@LocationBalance_Index "


                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 50).Value = NewItemStatus_Index
                                .Parameters.Add("@New_Sku_Index", SqlDbType.VarChar, 50).Value = NewSKUIndex
                                .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = Newpack
                                .Parameters.Add("@FromLocation_Index", SqlDbType.VarChar, 50).Value = strLocation_Index
                                .Parameters.Add("@ToLocation_Index", SqlDbType.VarChar, 50).Value = strToLocation_Index
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 50).Value = pstrLocationBalance_Index
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strTagNo
                                .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = pdblTotal_Qty
                                .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = pdblWeight
                                .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = pdblVolume
                                ' Qty_Recieve_Package receives the package count dblMoveQty (24
                                ' units at ratio 12 gives 2), while Qty_Bal keeps the unit
                                ' quantity Total_Qty.
                                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = dblMoveQty
                                .Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = pdblItem_Qty
                                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = pdblPrice
                            End With

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            '------- Origin Status 

                            Dim picking3 As New PICKING
                            ' Called with the UPDATE action, zeros in the middle arguments and the
                            ' line's quantity, weight, volume, item count and price in the last
                            ' five. It gets this method's connection and transaction, so whatever
                            ' it writes for the source balance commits or rolls back with the
                            ' line.
                            picking3.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(Connection, Trans, PICKING.enmPicking_Action.UPDATE, 5, "", "ยืนยันการโอน,คืนค่าจอง", pstrLocationBalance_Index, 0, 0, 0, 0, 0, 0, pdblTotal_Qty, pdblWeight, pdblVolume, pdblItem_Qty, pdblPrice)

                            ' Adds the moved quantity, weight and volume to the destination
                            ' location's counters and marks it used. The amounts enter the SQL
                            ' text through Double-to-string conversion.
                            Str = " UPDATE ms_Location  SET  "
                            Str &= " Space_Used =1,Current_Qty=Current_Qty+" & pdblTotal_Qty & ",Current_Weight=Current_Weight+" & pdblWeight & ",Current_Volume=Current_Volume+" & pdblVolume & "  "
                            Str &= " WHERE  Location_Index ='" & Replace(strToLocation_Index, "'", "''") & "' "

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            ' Subtracts the same amounts from the source location after the
                            ' destination was increased. A line whose source and destination are
                            ' the same location therefore ends with unchanged counters.
                            Str = " UPDATE ms_Location  SET  "
                            Str &= " Current_Qty=Current_Qty-" & pdblTotal_Qty & ",Current_Weight=Current_Weight-" & pdblWeight & ",Current_Volume=Current_Volume-" & pdblVolume & "  "
                            Str &= " WHERE  Location_Index ='" & Replace(strLocation_Index, "'", "''") & "' "

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            ' Clears the source location's used flag only when its quantity is now
                            ' zero or below. For example, 10 on hand minus a 10-unit move gives 0
                            ' and frees it, while 10 minus 4 leaves it marked used.
                            Str = "UPDATE ms_Location "
                            Str &= " SET Space_Used =0 "
                            Str &= " WHERE  Current_Qty <=0 AND Location_Index ='" & Replace(strLocation_Index, "'", "''") & "' "

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            'Update Status Tran Order  
                            Str = "UPDATE tb_TransferCode "
                            ' The header status is set to 2 once for each confirmed line. Later
                            ' lines write the same value again, which leaves the header unchanged.
                            Str &= " SET Status = 2 "
                            Str &= " WHERE  TransferCode_Index ='" & Replace(pstrTransferStatus_Index, "'", "''") & "' "
                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            ' Marks this line confirmed and records which balance row now holds
                            ' its stock. In this branch that is the same index that was moved in
                            ' place.
                            Str = "UPDATE tb_TransferCodeLocation SET "
                            Str &= " Status = 2 "
                            Str &= " ,To_LocationBalance_Index = '" & Replace(pstrLOCATION_BALANCE_INDEX, "'", "''") & "'"
                            Str &= " WHERE  TransferCodeLocation_Index ='" & Replace(dbRowTFC.Item("TransferCodeLocation_Index").ToString, "'", "''") & "' "

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()
                        Else

                            Dim picking3 As New PICKING

                            ' Split path: PICKING gets the TRANSFER_QTYOUT action with the package
                            ' count, the unit totals, and the same totals again. It runs on this
                            ' connection and transaction, so its changes to the source balance
                            ' roll back with everything else.
                            picking3.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(Connection, Trans, PICKING.enmPicking_Action.TRANSFER_QTYOUT, 5, "", "ยืนยันการโอน", pstrLocationBalance_Index, dblMoveQty, pdblTotal_Qty, pdblWeight, pdblVolume, pdblItem_Qty, pdblPrice, pdblTotal_Qty, pdblWeight, pdblVolume, pdblItem_Qty, pdblPrice)
                            Dim sysvalue As New Sy_AutoNumber
                            ' A fresh tag number is drawn for the split-off stock. Sy_AutoNumber
                            ' is not passed this method's connection or transaction.
                            pstrTagNo = sysvalue.getSys_Value("Tag_No")
                            sysvalue = Nothing

                            Dim sysvalueTagIndex As New Sy_AutoNumber
                            Dim StrTagIndex As String = sysvalueTagIndex.getSys_Value("Tag_Index")

                            ' Creates the new tag by copying the top 1 tb_Tag row for the original
                            ' tag, SKU and order item. Process, document index, tag index, tag
                            ' number, quantity, weight and volume are replaced with the moved
                            ' values, and TAG_Status with 1. If no source tag row matches, the
                            ' SELECT returns nothing and no tag is inserted.
                            Str = " INSERT INTO 	tb_Tag(Process_Id,Document_Index,TAG_Index,TAG_No,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No,Qty,Weight,Volume,Qty_per_TAG,Weight_per_TAG,Volume_per_TAG,TAG_Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch )"
                            Str &= "             (SELECT top 1 15, '" & Replace(pstrTransferStatus_Index, "'", "''") & "', '" & Replace(StrTagIndex, "'", "''") & "','" & Replace(pstrTagNo, "'", "''") & "'"
                            Str &= "             ,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No"
                            Str &= "             ," & CDbl(dbRowTFC.Item("Total_Qty").ToString) & "," & CDbl(dbRowTFC.Item("Weight").ToString) & "," & CDbl(dbRowTFC.Item("Volume").ToString) & "," & CDbl(dbRowTFC.Item("Total_Qty").ToString) & "," & CDbl(dbRowTFC.Item("Weight").ToString) & "," & CDbl(dbRowTFC.Item("Volume").ToString) & ",1"
                            Str &= "             ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch "
                            Str &= "     FROM tb_Tag "
                            ' SKU and order item come from the source balance row rather than the
                            ' view, so the copied tag is the one recorded for the stock being
                            ' split.
                            Str &= "     WHERE  Tag_No='" & Replace(strTagNo, "'", "''") & "' AND sku_Index ='" & Replace(dbRowLB.Item("Sku_Index").ToString, "'", "''") & "' "
                            Str &= "             AND  OrderItem_Index ='" & Replace(dbRowLB.Item("OrderItem_Index").ToString, "'", "''") & "')"

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            ' Inserts the split-off balance row at the destination under the new
                            ' tag and a new index. Lot, pallet, dates, ratio and order links come
                            ' from the source row; SKU, item status and quantities come from the
                            ' transfer line. Location_Index_Begin keeps the source location.
                            Str = " INSERT INTO tb_LocationBalance    "
                            Str &= " (LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,PalletType_Index,Pallet_Qty,Ratio,Qty_Bal,Weight_Bal,Volume_Bal,Qty_Item_Begin,OrderItem_Price_Begin,Qty_Item_Bal,OrderItem_Price_Bal,Location_Index_Begin,Qty_Bal_Begin,Weight_Bal_Begin,Volume_Bal_Begin,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index,add_by,add_branch,MixPallet,Qty_Recieve_Package,Item_Package_Index) VALUES "
                            Str &= " (@LocationBalance_Index,@Location_Index,@Tag_No,@Sku_Index,@Order_Index,@OrderItem_Index,@Lot_No,@PLot,@ItemStatus_Index,@Serial_No,@PalletType_Index,@Pallet_Qty,@Ratio,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_Item_Begin,@OrderItem_Price_Begin,@Qty_Item_Bal,@OrderItem_Price_Bal,@Location_Index_Begin,@Qty_Bal_Begin,@Weight_Bal_Begin,@Volume_Bal_Begin,@Mfg_Date,@Exp_Date,@IsMfg_Date,@IsExp_Date,@Package_Index,@add_by,@add_branch,@MixPallet,@Qty_Recieve_Package,@Item_Package_Index) "

                            With SQLServerCommand
                                .Parameters.Clear()
                                ' The new balance index comes from the same Sy_AutoNumber object
                                ' that produced the tag index. It is kept in
                                ' pstrLOCATION_BALANCE_INDEX, so the line status update and any
                                ' asset balance update point at this new row.
                                pstrLOCATION_BALANCE_INDEX = sysvalueTagIndex.getSys_Value("LocationBalance_Index")
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = pstrLOCATION_BALANCE_INDEX
                                sysvalueTagIndex = Nothing
                                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dbRowLB.Item("OrderItem_Index").ToString
                                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dbRowLB.Item("Order_Index").ToString
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_Sku_Index").ToString
                                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dbRowLB.Item("Lot_No").ToString
                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("To_Location_Index").ToString
                                .Parameters.Add("@Location_Index_Begin", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("From_Location_Index").ToString
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = pstrTagNo
                                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dbRowLB.Item("PLot").ToString
                                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_ItemStatus_Index").ToString
                                .Parameters.Add("@Qty_Bal_Begin", SqlDbType.Float, 8).Value = dbRowTFC.Item("Total_Qty")
                                .Parameters.Add("@Weight_Bal_Begin", SqlDbType.Float, 8).Value = dbRowTFC.Item("Weight")
                                .Parameters.Add("@Volume_Bal_Begin", SqlDbType.Float, 8).Value = dbRowTFC.Item("Volume")
                                .Parameters.Add("@Qty_Item_Begin", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Item_Qty").ToString)
                                .Parameters.Add("@OrderItem_Price_Begin", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Price").ToString)
                                .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = dbRowLB.Item("Ratio")
                                .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = dbRowTFC.Item("Total_Qty")
                                .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = dbRowTFC.Item("Weight")
                                .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = dbRowTFC.Item("Volume")
                                .Parameters.Add("@Qty_Item_Bal", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Item_Qty").ToString)
                                .Parameters.Add("@OrderItem_Price_Bal", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Price").ToString)
                                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dbRowLB.Item("Serial_No").ToString
                                .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 50).Value = dbRowLB.Item("PalletType_Index").ToString
                                .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = dbRowLB.Item("Pallet_Qty")
                                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                                .Parameters.Add("@IsExp_Date", SqlDbType.Bit, 1).Value = dbRowLB.Item("IsExp_Date")
                                .Parameters.Add("@IsMfg_Date", SqlDbType.Bit, 1).Value = dbRowLB.Item("IsMfg_Date")
                                .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = dbRowLB.Item("Exp_Date")
                                .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = dbRowLB.Item("Mfg_Date")
                                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                                .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Item_Package_Index").ToString
                                .Parameters.Add("@MixPallet", SqlDbType.Bit, 4).Value = dbRowLB.Item("MixPallet")
                                .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = Newpack
                                ' Here Qty_Recieve_Package gets the unit quantity Total_Qty,
                                ' whereas the full-move branch writes the package count dblMoveQty
                                ' into the same column.
                                .Parameters.Add("@Qty_Recieve_Package", SqlDbType.Float, 8).Value = dbRowTFC.Item("Total_Qty")

                            End With

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            ' Same destination, source and used-flag updates as in the full-move
                            ' branch, with the same amounts.
                            Str = " UPDATE ms_Location  SET  "
                            Str &= " Space_Used =1,Current_Qty=Current_Qty+" & pdblTotal_Qty & ",Current_Weight=Current_Weight+" & pdblWeight & ",Current_Volume=Current_Volume+" & pdblVolume & "  "
                            Str &= " WHERE  Location_Index ='" & Replace(strToLocation_Index, "'", "''") & "' "

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            Str = " UPDATE ms_Location  SET  "
                            Str &= " Current_Qty=Current_Qty-" & pdblTotal_Qty & ",Current_Weight=Current_Weight-" & pdblWeight & ",Current_Volume=Current_Volume-" & pdblVolume & "  "
                            Str &= " WHERE  Location_Index ='" & Replace(strLocation_Index, "'", "''") & "' "

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            Str = "UPDATE ms_Location "
                            Str &= " SET Space_Used =0 "
                            Str &= " WHERE  Current_Qty <=0 AND Location_Index ='" & Replace(strLocation_Index, "'", "''") & "' "

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            'Update Status Tran Order  
                            Str = "UPDATE tb_TransferCode "
                            Str &= " SET Status = 2 "
                            Str &= " WHERE  TransferCode_Index ='" & Replace(pstrTransferStatus_Index, "'", "''") & "' "
                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            SetEXEC_TYPE = EXEC.NON_QUERY
                            EXEC_Command()

                            ' The line now points at the newly inserted balance row. SetEXEC_TYPE
                            ' is not set again before this call, so it relies on the NON_QUERY
                            ' value left by the header update just before; a new step placed
                            ' between them that changes it would affect this call.
                            Str = "UPDATE tb_TransferCodeLocation SET "
                            Str &= " Status = 2 "
                            Str &= " ,To_LocationBalance_Index = '" & Replace(pstrLOCATION_BALANCE_INDEX, "'", "''") & "'"
                            Str &= " WHERE  TransferCodeLocation_Index ='" & Replace(dbRowTFC.Item("TransferCodeLocation_Index").ToString, "'", "''") & "' "

                            SetSQLString = Str
                            SetCommandType = enuCommandType.CT_Text
                            EXEC_Command()


                        End If
                        ' Runs after either branch for the source balance row, on the same
                        ' connection and transaction. In a full move that is the row just moved;
                        ' in a split it is the row the split was taken from.
                        Dim clsB As New CalculateBalance
                        clsB.setQty_Recieve_Package(Connection, Trans, dbRowLB.Item("LocationBalance_Index").ToString)
                        clsB = Nothing
                    End If

                    ' Outgoing pass: totals for the old SKU by customer, by PLot and by old item
                    ' status. They are read inside the transaction, so they can include the
                    ' changes made above. Negative results are stored as 0, e.g. -3 becomes 0
                    ' while 5 stays 5.
                    Dim clsBalance_Index As New CalculateBalance
                    pdblQty_SKUBal = clsBalance_Index.getQty_Sku_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex)
                    pdblQty_PLOTBAL = clsBalance_Index.getQty_PLot_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT)
                    pdblQty_STOCKSTATUS_BAL = clsBalance_Index.getQty_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT, strItemStatus_Index)
                    If pdblQty_SKUBal < 0 Then
                        pdblQty_SKUBal = 0
                    End If
                    If pdblQty_PLOTBAL < 0 Then
                        pdblQty_PLOTBAL = 0
                    End If
                    If pdblQty_STOCKSTATUS_BAL < 0 Then
                        pdblQty_STOCKSTATUS_BAL = 0
                    End If

                    pdblWeight_SKUBal = clsBalance_Index.getWeight_Sku_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex)
                    pdblWeight_PLOTBAL = clsBalance_Index.getWeight_PLot_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT)
                    pdblWeight_STOCKSTATUS_BAL = clsBalance_Index.getWeight_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT, strItemStatus_Index)
                    If pdblWeight_SKUBal < 0 Then
                        pdblWeight_SKUBal = 0
                    End If
                    If pdblWeight_PLOTBAL < 0 Then
                        pdblWeight_PLOTBAL = 0
                    End If
                    If pdblWeight_STOCKSTATUS_BAL < 0 Then
                        pdblWeight_STOCKSTATUS_BAL = 0
                    End If

                    pdblVolume_SKUBal = clsBalance_Index.getVolume_Sku_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex)
                    pdblVolume_PLOTBAL = clsBalance_Index.getVolume_PLot_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT)
                    pdblVolume_STOCKSTATUS_BAL = clsBalance_Index.getVolume_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT, strItemStatus_Index)
                    If pdblVolume_SKUBal < 0 Then
                        pdblVolume_SKUBal = 0
                    End If
                    If pdblVolume_PLOTBAL < 0 Then
                        pdblVolume_PLOTBAL = 0
                    End If
                    If pdblVolume_STOCKSTATUS_BAL < 0 Then
                        pdblVolume_STOCKSTATUS_BAL = 0
                    End If

                    ' Location-level totals of the old SKU at the source location, clamped to 0 in
                    ' the same way.
                    pdbllocation_Qty_SKU_BAL = clsBalance_Index.getQty_Sku_Location_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, dbRowTFC.Item("From_Location_Index").ToString)
                    pdbllocation_Qty_STOCKSTATUS_PLOT = clsBalance_Index.getQty_PLot_Location_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT, dbRowTFC.Item("From_Location_Index").ToString)
                    pdbllocation_Qty_STOCKSTATUS_BAL = clsBalance_Index.getQty_ItemStatus_Location_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT, strItemStatus_Index, dbRowTFC.Item("From_Location_Index").ToString)
                    If pdbllocation_Qty_SKU_BAL < 0 Then
                        pdbllocation_Qty_SKU_BAL = 0
                    End If
                    If pdbllocation_Qty_STOCKSTATUS_PLOT < 0 Then
                        pdbllocation_Qty_STOCKSTATUS_PLOT = 0
                    End If
                    If pdbllocation_Qty_STOCKSTATUS_BAL < 0 Then
                        pdbllocation_Qty_STOCKSTATUS_BAL = 0
                    End If
                    clsBalance_Index = Nothing

                    ' Outgoing ledger row: old SKU, old item status and original tag. The line's
                    ' quantity, weight, volume, item count and price go into the Out columns, with
                    ' the balances just computed.
                    Str = " INSERT INTO tb_Transaction    "
                    Str &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Weight_Out,Volume_Out,Qty_Item_Out,OrderItem_Price_Out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                    Str &= " (@Transaction_Index,@Transaction_Id,@Old_Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Weight_Out,@Volume_Out,@Qty_Item_Out,@OrderItem_Price_Out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"
                    With SQLServerCommand

                        .Parameters.Clear()
                        Dim sysNo As New Sy_AutoNumber
                        ' Each ledger row gets its own Sy_AutoNumber call for Transaction_Index,
                        ' separate from the one used by the incoming row.
                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = sysNo.getSys_Value("Transaction_Index")
                        sysNo = Nothing


                        ' Transaction_Id holds the document number, not the index, so the ledger
                        ' rows of one transfer share its TransferCode_No.
                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("TransferCode_No").ToString
                        .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Old_Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Lot_No").ToString
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("From_Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("To_Location_Index").ToString
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Tag_No").ToString
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("PLot").ToString
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Old_ItemStatus_Index").ToString
                        .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_ItemStatus_Index").ToString
                        .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = Tran_CheckOut
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                        ' Dates go through yyyy/MM/dd text, which drops the time of day before the
                        ' SmallDateTime parameter receives them. A null TransferCode_Date or
                        ' Order_date makes CDate throw and rolls everything back.
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(dbRowTFC.Item("TransferCode_Date").ToString).ToString("yyyy/MM/dd")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 15
                        .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                        .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Weight").ToString)
                        .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Volume").ToString)
                        .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Item_Qty").ToString)
                        .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Price").ToString)
                        .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Item_Package_Index").ToString
                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = pdblQty_SKUBal
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = pdblQty_PLOTBAL
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblQty_STOCKSTATUS_BAL
                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = pdblWeight_SKUBal
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = pdblWeight_PLOTBAL
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblWeight_STOCKSTATUS_BAL
                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = pdblVolume_SKUBal
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = pdblVolume_PLOTBAL
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblVolume_STOCKSTATUS_BAL
                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("DocumentType_Index").ToString
                        .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dbRowTFC.Item("str4").ToString
                        .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dbRowTFC.Item("str5").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Order_Index").ToString
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(dbRowTFC.Item("Order_date")).ToString("yyyy/MM/dd")
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("OrderItem_Index").ToString
                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("ProductType_Index").ToString
                        .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("To_Location_Alias").ToString
                        .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("From_Location_Alias").ToString
                        .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = pdbllocation_Qty_SKU_BAL
                        .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = pdbllocation_Qty_STOCKSTATUS_PLOT
                        .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = pdbllocation_Qty_STOCKSTATUS_BAL

                    End With

                    SetSQLString = Str
                    SetCommandType = enuCommandType.CT_Text
                    SetEXEC_TYPE = EXEC.NON_QUERY
                    EXEC_Command()
                    ' Asset rows are written only when the line references an asset balance. An
                    ' empty or null AssetLocationBalance_Index skips both asset inserts and the
                    ' asset balance update.
                    If dbRowTFC.Item("AssetLocationBalance_Index").ToString <> "" Then
                        'AssetTransaction 
                        Str = " INSERT INTO tb_AssetTransaction  "
                        ' Mirrors the outgoing ledger row in tb_AssetTransaction, adding the asset
                        ' balance index and Asset_No.
                        Str &= " (AssetTransaction_Index,AssetLocationBalance_Index,AssetTransaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Asset_No,Qty_Item_Out,OrderItem_Price_Out,Item_Package_Index) VALUES "
                        Str &= " (@AssetTransaction_Index,@AssetLocationBalance_Index,@AssetTransaction_Id,@Old_Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Asset_No,@Qty_Item_Out,@OrderItem_Price_Out,@Item_Package_Index)"
                        With SQLServerCommand

                            .Parameters.Clear()
                            Dim sysNo As New Sy_AutoNumber
                            .Parameters.Add("@AssetTransaction_Index", SqlDbType.VarChar, 13).Value = sysNo.getSys_Value("AssetTransaction_Index")
                            sysNo = Nothing

                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("AssetLocationBalance_Index").ToString
                            .Parameters.Add("@AssetTransaction_Id", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("TransferCode_No").ToString
                            .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Old_Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("To_Location_Index").ToString
                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Tag_No").ToString
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Old_ItemStatus_Index").ToString
                            .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_ItemStatus_Index").ToString
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Serial_No").ToString
                            .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Asset_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = Tran_CheckOut
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(dbRowTFC.Item("TransferCode_Date").ToString).ToString("yyyy/MM/dd")
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 15
                            .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                            .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Weight").ToString)
                            .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Volume").ToString)
                            .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Item_Qty").ToString)
                            .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Price").ToString)
                            .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Item_Package_Index").ToString
                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = pdblQty_SKUBal
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = pdblQty_PLOTBAL
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblQty_STOCKSTATUS_BAL
                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = pdblWeight_SKUBal
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = pdblWeight_PLOTBAL
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblWeight_STOCKSTATUS_BAL
                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = pdblVolume_SKUBal
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = pdblVolume_PLOTBAL
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblVolume_STOCKSTATUS_BAL
                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("DocumentType_Index").ToString
                            .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dbRowTFC.Item("str4").ToString
                            .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dbRowTFC.Item("str5").ToString
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Order_Index").ToString
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(dbRowTFC.Item("Order_date")).ToString("yyyy/MM/dd")
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("OrderItem_Index").ToString
                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("ProductType_Index").ToString
                            .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("To_Location_Alias").ToString
                            .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("From_Location_Alias").ToString
                        End With

                        SetSQLString = Str
                        SetCommandType = enuCommandType.CT_Text
                        SetEXEC_TYPE = EXEC.NON_QUERY
                        EXEC_Command()

                    End If
                    ' Incoming pass: SKU and PLot totals are queried again for strSKUIndex, the
                    ' old SKU, using the new item status at the status level. The location totals
                    ' below use the new SKU at the destination. Unlike the outgoing pass, these
                    ' values are passed on without clamping negatives to 0.
                    Dim clsbalance_S As New CalculateBalance
                    pdblQty_SKUBal = clsbalance_S.getQty_Sku_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex)
                    pdblQty_PLOTBAL = clsbalance_S.getQty_PLot_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT)
                    pdblQty_STOCKSTATUS_BAL = clsbalance_S.getQty_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT, NewItemStatus_Index)

                    pdblWeight_SKUBal = clsbalance_S.getWeight_Sku_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex)
                    pdblWeight_PLOTBAL = clsbalance_S.getWeight_PLot_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT)
                    pdblWeight_STOCKSTATUS_BAL = clsbalance_S.getWeight_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT, NewItemStatus_Index)

                    pdblVolume_SKUBal = clsbalance_S.getVolume_Sku_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex)
                    pdblVolume_PLOTBAL = clsbalance_S.getVolume_PLot_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT)
                    pdblVolume_STOCKSTATUS_BAL = clsbalance_S.getVolume_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, strSKUIndex, pstrPLOT, NewItemStatus_Index)

                    pdbllocation_Qty_SKU_BAL = clsbalance_S.getQty_Sku_Location_Bal(Connection, Trans, pstrCustomer_Index, NewSKUIndex, strToLocation_Index)
                    pdbllocation_Qty_STOCKSTATUS_PLOT = clsbalance_S.getQty_PLot_Location_Bal(Connection, Trans, pstrCustomer_Index, NewSKUIndex, pstrPLOT, strToLocation_Index)
                    pdbllocation_Qty_STOCKSTATUS_BAL = clsbalance_S.getQty_ItemStatus_Location_Bal(Connection, Trans, pstrCustomer_Index, NewSKUIndex, pstrPLOT, NewItemStatus_Index, strToLocation_Index)

                    clsbalance_S = Nothing

                    ' Incoming ledger row: the new SKU, the tag that now holds the stock, and the
                    ' line's amounts in the In columns. The tag is the original one for a full
                    ' move and the new one for a split.
                    Str = " INSERT INTO tb_Transaction    "
                    Str &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Weight_In,Volume_In,Qty_Item_In,OrderItem_Price_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                    Str &= " (@Transaction_Index,@Transaction_Id,@Old_Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Weight_In,@Volume_In,@Qty_Item_In,@OrderItem_Price_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"
                    With SQLServerCommand

                        .Parameters.Clear()
                        Dim sysNo As New Sy_AutoNumber
                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = sysNo.getSys_Value("Transaction_Index")
                        sysNo = Nothing


                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("TransferCode_No").ToString
                        ' The parameter named @Old_Sku_Index fills the Sku_Index column, and in
                        ' this row it is given the new SKU.
                        .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Lot_No").ToString
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("PLot").ToString
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("From_Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("To_Location_Index").ToString
                        ' pstrTagNo is the tag set by whichever branch ran for this line.
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = pstrTagNo
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Old_ItemStatus_Index").ToString
                        .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_ItemStatus_Index").ToString
                        .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = Tran_CheckOut
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(dbRowTFC.Item("TransferCode_Date").ToString).ToString("yyyy/MM/dd")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 15
                        .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                        .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Weight").ToString)
                        .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Volume").ToString)
                        .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Item_Qty").ToString)
                        .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Price").ToString)
                        .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Item_Package_Index").ToString
                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = pdblQty_SKUBal
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = pdblQty_PLOTBAL
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblQty_STOCKSTATUS_BAL
                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = pdblWeight_SKUBal
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = pdblWeight_PLOTBAL
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblWeight_STOCKSTATUS_BAL
                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = pdblVolume_SKUBal
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = pdblVolume_PLOTBAL
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblVolume_STOCKSTATUS_BAL
                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("DocumentType_Index").ToString
                        .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dbRowTFC.Item("str4").ToString
                        .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dbRowTFC.Item("str5").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Order_Index").ToString
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(dbRowTFC.Item("Order_date")).ToString("yyyy/MM/dd")
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("OrderItem_Index").ToString
                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("ProductType_Index").ToString
                        .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("To_Location_Alias").ToString
                        .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("From_Location_Alias").ToString
                        .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = pdbllocation_Qty_SKU_BAL
                        .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = pdbllocation_Qty_STOCKSTATUS_PLOT
                        .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = pdbllocation_Qty_STOCKSTATUS_BAL

                    End With

                    SetSQLString = Str
                    SetCommandType = enuCommandType.CT_Text
                    SetEXEC_TYPE = EXEC.NON_QUERY
                    EXEC_Command()
                    If dbRowTFC.Item("AssetLocationBalance_Index").ToString <> "" Then
                        'AssetTransaction 
                        Str = " INSERT INTO tb_AssetTransaction  "
                        Str &= " (AssetTransaction_Index,AssetLocationBalance_Index,AssetTransaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Asset_No,Qty_Item_In,OrderItem_Price_In,Item_Package_Index) VALUES "
                        ' Same shape as the outgoing asset row, but with the new SKU, the current
                        ' tag and the In columns.
                        Str &= " (@AssetTransaction_Index,@AssetLocationBalance_Index,@AssetTransaction_Id,@New_Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Asset_No,@Qty_Item_In,@OrderItem_Price_In,@Item_Package_Index)"
                        With SQLServerCommand

                            .Parameters.Clear()
                            Dim sysNo As New Sy_AutoNumber
                            .Parameters.Add("@AssetTransaction_Index", SqlDbType.VarChar, 13).Value = sysNo.getSys_Value("AssetTransaction_Index")
                            sysNo = Nothing

                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("AssetLocationBalance_Index").ToString
                            .Parameters.Add("@AssetTransaction_Id", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("TransferCode_No").ToString
                            .Parameters.Add("@New_Sku_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("To_Location_Index").ToString
                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = pstrTagNo
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Old_ItemStatus_Index").ToString
                            .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_ItemStatus_Index").ToString
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Serial_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = Tran_CheckOut
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(dbRowTFC.Item("TransferCode_Date").ToString).ToString("yyyy/MM/dd")
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 15
                            .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                            .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Weight").ToString)
                            .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Volume").ToString)
                            .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Item_Qty").ToString)
                            .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Price").ToString)
                            .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Item_Package_Index").ToString
                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = pdblQty_SKUBal
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = pdblQty_PLOTBAL
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblQty_STOCKSTATUS_BAL
                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = pdblWeight_SKUBal
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = pdblWeight_PLOTBAL
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblWeight_STOCKSTATUS_BAL
                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = pdblVolume_SKUBal
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = pdblVolume_PLOTBAL
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = pdblVolume_STOCKSTATUS_BAL
                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("DocumentType_Index").ToString
                            .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dbRowTFC.Item("str4").ToString
                            .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dbRowTFC.Item("str5").ToString
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("Order_Index").ToString
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(dbRowTFC.Item("Order_date")).ToString("yyyy/MM/dd")
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("OrderItem_Index").ToString
                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("ProductType_Index").ToString
                            .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("To_Location_Alias").ToString
                            .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("From_Location_Alias").ToString
                            .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = dbRowTFC.Item("Asset_No").ToString
                        End With

                        SetSQLString = Str
                        SetCommandType = enuCommandType.CT_Text
                        SetEXEC_TYPE = EXEC.NON_QUERY
                        EXEC_Command()
                        ' Moves the asset balance with the stock. It sets the new location, the
                        ' balance index now holding the stock, new status, package and SKU, and
                        ' the line's Str and Flo values and tag. Its reserves are reduced by the
                        ' moved amounts.
                        Str = " UPDATE tb_AssetLocationBalance SET "
                        Str &= " Location_Index = @Location_Index"
                        Str &= " ,LocationBalance_Index = @LocationBalance_Index"
                        Str &= " ,ItemStatus_Index = @ItemStatus_Index"
                        Str &= " ,Package_Index = @Package_Index"
                        Str &= " ,SKU_Index = @SKU_Index"
                        Str &= " ,Str1 = @str1"
                        Str &= " ,Str2 = @str2"
                        Str &= " ,Str3 = @str3"
                        Str &= " ,Str4 = @str4"
                        Str &= " ,Str5 = @str5"
                        Str &= " ,Flo1 = @Flo1"
                        Str &= " ,Flo2 = @Flo2"
                        Str &= " ,Flo3 = @Flo3"
                        Str &= " ,Flo4 = @Flo4"
                        Str &= " ,Flo5 = @Flo5"
                        Str &= " ,Asset_No = @Asset_No"
                        ' Each reserve drops by the line's total, e.g. ReserveQty 10 with a 4-unit
                        ' move leaves 6. The statement puts no lower limit on the result.
                        Str &= " ,ReserveQty = ReserveQty - @ReserveQty "
                        Str &= " ,ReserveWeight = ReserveWeight-@ReserveWeight"
                        Str &= " ,ReserveVolume = ReserveVolume-@ReserveVolume"
                        Str &= " ,ReserveQty_Item = ReserveQty_Item-@ReserveQty_Item"
                        Str &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@ReserveOrderItem_Price"
                        Str &= " ,update_by = @update_by"
                        Str &= " ,update_date = @update_date"
                        Str &= " ,update_branch = @update_branch"
                        Str &= " ,Tag_No = @Tag_No"
                        Str &= " WHERE AssetLocationBalance_Index = @AssetLocationBalance_Index"

                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@Location_Index", SqlDbType.NVarChar, 100).Value = dbRowTFC.Item("To_Location_Index").ToString
                            ' pstrLOCATION_BALANCE_INDEX links the asset to the moved row in a
                            ' full move, or to the inserted row in a split.
                            .Parameters.Add("@LocationBalance_Index", SqlDbType.NVarChar, 100).Value = pstrLOCATION_BALANCE_INDEX
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.NVarChar, 100).Value = dbRowTFC.Item("New_ItemStatus_Index").ToString
                            .Parameters.Add("@Package_Index", SqlDbType.NVarChar, 100).Value = Newpack
                            .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dbRowTFC.Item("New_Sku_Index").ToString
                            .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = dbRowTFC.Item("Str1").ToString
                            .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = dbRowTFC.Item("Str2").ToString
                            .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = dbRowTFC.Item("Str3").ToString
                            .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = dbRowTFC.Item("Str4").ToString
                            .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = dbRowTFC.Item("Str5").ToString
                            .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = dbRowTFC.Item("Flo1").ToString
                            .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = dbRowTFC.Item("Flo2").ToString
                            .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = dbRowTFC.Item("Flo3").ToString
                            .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = dbRowTFC.Item("Flo4").ToString
                            .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = dbRowTFC.Item("Flo5").ToString
                            .Parameters.Add("@Tag_No", SqlDbType.NVarChar, 50).Value = pstrTagNo
                            .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = dbRowTFC.Item("Asset_No").ToString
                            .Parameters.Add("@ReserveQty", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Total_Qty").ToString)
                            .Parameters.Add("@ReserveWeight", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Weight").ToString)
                            .Parameters.Add("@ReserveVolume", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Volume").ToString)
                            .Parameters.Add("@ReserveQty_Item", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Item_Qty").ToString)
                            .Parameters.Add("@ReserveOrderItem_Price", SqlDbType.Float, 8).Value = CDbl(dbRowTFC.Item("Price").ToString)
                            .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            ' update_date is the local clock time sent as text, not the database
                            ' server's time.
                            .Parameters.Add("@update_date", SqlDbType.DateTime).Value = Now.ToString("yyyy/MM/dd HH:mm:ss")
                            .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.NVarChar, 13).Value = dbRowTFC.Item("AssetLocationBalance_Index").ToString
                        End With

                        SetSQLString = Str
                        SetCommandType = enuCommandType.CT_Text
                        SetEXEC_TYPE = EXEC.NON_QUERY
                        EXEC_Command()
                    End If
                    ' Emptied at the end of each iteration, so the next Fill into LB starts with
                    ' no rows and Rows(0) is the current line's balance row.
                    DS.Tables("LB").Clear()
                Next
            End If
            ' Commit happens once, after every line. A failure on any line leaves all earlier
            ' lines uncommitted as well.
            Trans.Commit()
            Trans.Dispose()
            Trans = Nothing
            ' Returns the NewTransferCode_Index field, which this method does not assign. The
            ' result is not derived from the document index passed in.
            Return _NewTransferCode_Index
        Catch ex As Exception
            ' On failure the whole transaction is rolled back and the original exception is
            ' rethrown. A SqlException raised by the rollback itself replaces it only while the
            ' transaction still has a connection.
            Try
                Trans.Rollback()
            Catch exSql As SqlException
                If Not Trans.Connection Is Nothing Then
                    Throw exSql
                End If
            End Try
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return ""

    End Function
    ''' <summary>
    ''' Inserts a new transfer header at status 1 and one tb_TransferCodeLocation row per array
    ''' element, all in one transaction, and returns the generated header index. On failure it rolls
    ''' back and returns an empty string instead of throwing, so callers must test for "".
    ''' </summary>
    Public Function SaveTransferCode(ByVal objHeader As tb_TransferCode, ByVal objLocation As tb_TransferCodeLocation()) As String

        Dim Str As String = ""

        connectDB()

        Dim Trans = Connection.BeginTransaction()
        ' Set on the shared command before any statement, because the connection now has a pending
        ' local transaction.
        SQLServerCommand.Transaction = Trans

        Try

            Str = " INSERT INTO tb_TransferCode (TransferCode_Index,TransferCode_No,TransferCode_Date,Customer_Index,  "
            Str &= " Times,Ref_No1,Ref_No2,Comment ,Status,"
            Str &= " Str1,Str2,Str3,Str4,Str5, "
            Str &= " Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,DocumentType_Index"
            Str &= " ) "
            Str &= " Values "
            Str &= "  (@TransferCode_Index,@TransferCode_No,@TransferCode_Date,@Customer_Index,"
            Str &= " @Times,@Ref_No1,@Ref_No2,@Comment ,@Status,"
            Str &= " @Str1,@Str2,@Str3,@Str4,@Str5, "
            Str &= " @Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@DocumentType_Index"
            Str &= " )"

            ' A blank or whitespace-only number is replaced by an auto document number for TRC in
            ' tb_TransferCode.TransferCode_No. Any other value is used as given; this method does
            ' no duplicate check.
            If Trim(objHeader.TransferCode_No) = "" Then
                Dim SysDocNo As New Sy_DocumentNumber
                _NewTransferCode_No = SysDocNo.getAuto_DocumentNumber("TRC", "TransferCode_No", "tb_TransferCode")
                SysDocNo = Nothing
            Else
                _NewTransferCode_No = objHeader.TransferCode_No
            End If

            With SQLServerCommand
                .Parameters.Clear()
                Dim sysID As New Sy_AutoNumber
                ' The header index is drawn from Sy_AutoNumber and kept in the field, so the line
                ' inserts and the return value use it. The field keeps the new value even if the
                ' insert later rolls back.
                _NewTransferCode_Index = sysID.getSys_Value("TransferCode_Index")
                sysID = Nothing
                .Parameters.Add("@TransferCode_Index", SqlDbType.VarChar, 13).Value = _NewTransferCode_Index
                .Parameters.Add("@TransferCode_No", SqlDbType.VarChar, 50).Value = _NewTransferCode_No
                ' Only the date part is kept, sent as yyyy/MM/dd text and converted by the
                ' SmallDateTime parameter.
                .Parameters.Add("@TransferCode_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.TransferCode_Date.ToString("yyyy/MM/dd")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
                .Parameters.Add("@Times", SqlDbType.NVarChar, 50).Value = objHeader.Times
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 200).Value = objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 200).Value = objHeader.Ref_No2
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = objHeader.Comment
                ' New headers start at status 1. BalTran later sets 2 and Cancel_Tranfer sets -1.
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
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = objHeader.DocumentType_Index
            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.CT_Text
            SetEXEC_TYPE = EXEC.NON_QUERY
            EXEC_Command()

            ' objLocation must not be Nothing: For Each over Nothing throws, and the catch then
            ' rolls back the header too and returns an empty string. An empty array inserts only
            ' the header.
            For Each clsL As tb_TransferCodeLocation In objLocation

                Str = " insert into tb_TransferCodeLocation(TransferCodeLocation_Index,TransferCode_Index,Old_Sku_Index,New_Sku_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Asset_No,Tag_No,Total_Qty,Weight,Volume,Item_Qty,Price,Package_Index,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,To_LocationBalance_Index,From_LocationBalance_Index,MfgDate,ExpDate,PallNo,Item_Package_Index) "
                Str &= " values (@TransferCodeLocation_Index,@TransferCode_Index,@Old_Sku_Index,@New_Sku_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Asset_No,@Tag_No,@Total_Qty,@Weight,@Volume,@Item_Qty,@Price,@Package_Index,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@To_LocationBalance_Index,@From_LocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@Item_Package_Index)"

                With SQLServerCommand
                    .Parameters.Clear()
                    ' The line index comes from the caller and is inserted as given; only the
                    ' header index is generated here.
                    .Parameters.Add("@TransferCodeLocation_Index", SqlDbType.VarChar, 13).Value = clsL.TransferCodeLocation_Index
                    .Parameters.Add("@TransferCode_Index", SqlDbType.VarChar, 13).Value = _NewTransferCode_Index
                    .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = clsL.Old_Sku_Index
                    .Parameters.Add("@New_Sku_Index", SqlDbType.VarChar, 13).Value = clsL.New_Sku_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = clsL.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = clsL.OrderItem_Index
                    .Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = clsL.Old_ItemStatus_Index
                    .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = clsL.New_ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = clsL.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = clsL.Plot
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = clsL.Serial_No
                    ' ToString is called on Asset_No, so it must not be Nothing, or the line fails
                    ' and the whole save rolls back.
                    .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = clsL.Asset_No.ToString
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = clsL.Tag_No
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = clsL.Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = clsL.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = clsL.Volume
                    .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = clsL.From_Location_Index
                    .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = clsL.To_Location_Index
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = clsL.Item_Qty
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = clsL.Price
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = clsL.Package_Index
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = clsL.Item_Package_Index

                    ' A Nothing in Str1 to Str5 is replaced by an empty string on the caller's own
                    ' object before use, so the caller sees those fields changed after the call.
                    If clsL.Str1 Is Nothing Then
                        clsL.Str1 = ""
                    End If
                    If clsL.Str2 Is Nothing Then
                        clsL.Str2 = ""
                    End If
                    If clsL.Str3 Is Nothing Then
                        clsL.Str3 = ""
                    End If
                    If clsL.Str4 Is Nothing Then
                        clsL.Str4 = ""
                    End If
                    If clsL.Str5 Is Nothing Then
                        clsL.Str5 = ""
                    End If
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = clsL.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = clsL.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = clsL.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = clsL.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = clsL.Str5.ToString
                    ' Line status comes from the caller, unlike the header status, which is fixed
                    ' at 1.
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = clsL.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = clsL.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = clsL.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = clsL.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = clsL.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = clsL.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = clsL.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = clsL.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = clsL.AssetLocationBalance_Index
                    .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = clsL.From_LocationBalance_Index
                    .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = clsL.To_LocationBalance_Index
                    ' Manufacturing and expiry dates are cut to their date part through yyyy/MM/dd
                    ' text.
                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = clsL.MfgDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = clsL.ExpDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@PallNo", SqlDbType.VarChar, 100).Value = clsL.PallNo

                End With

                SetSQLString = Str
                SetCommandType = enuCommandType.CT_Text
                SetEXEC_TYPE = EXEC.NON_QUERY
                EXEC_Command()

            Next

            ' Header and all lines become visible together; nothing is written if any statement
            ' before this fails.
            Trans.Commit()
            Return _NewTransferCode_Index

        Catch ex As Exception

            ' After the rollback, the exception itself is discarded and only the empty string
            ' signals the failure. The exception is a SqlException from the rollback while the
            ' transaction still has a connection; that one is rethrown.
            Try
                Trans.Rollback()
                Return ""
            Catch exSql As SqlException
                If Not Trans.Connection Is Nothing Then
                    Throw exSql
                End If
            End Try

        Finally
            disconnectDB()
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Rewrites an existing transfer in one transaction. It updates the header identified by
    ''' objHeader.TransferCode_Index, resets its status to 1, deletes all its lines and inserts
    ''' objLocation as the new set. It returns the header index, or an empty string after a
    ''' rollback.
    ''' </summary>
    Public Function UpdateTransferCode(ByVal objHeader As tb_TransferCode, ByVal objLocation As tb_TransferCodeLocation()) As String
        Dim dt As New DataTable
        Dim Trans As SqlTransaction
        connectDB()

        Trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = Trans
        Dim Str As String

        Try
            Str = " select * from tb_TransferCodeLocation "
            Str &= " WHERE TransferCode_Index ='" & Replace(objHeader.TransferCode_Index, "'", "''") & "' "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = Trans
                .CommandText = Str
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = Trans
            DataAdapter.Fill(dt)

            ' Every header column is overwritten from objHeader, including TransferCode_No, so the
            ' caller must pass the full header, not only changed fields. Update_Date comes from
            ' GetDate() on the server.
            Str = "  Update tb_TransferCode SET "
            Str &= " TransferCode_No=@TransferCode_No,TransferCode_Date=@TransferCode_Date,Customer_Index=@Customer_Index,  "
            Str &= " Times=@Times,Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Comment=@Comment ,Status=@Status,"
            Str &= " Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
            Str &= " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,Update_by=@Update_by,Update_branch=@Update_branch,Update_Date=GetDate()"
            Str &= " WHERE TransferCode_Index=@TransferCode_Index "


            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@TransferCode_Index", SqlDbType.VarChar, 13).Value = objHeader.TransferCode_Index
                .Parameters.Add("@TransferCode_No", SqlDbType.VarChar, 50).Value = objHeader.TransferCode_No
                .Parameters.Add("@TransferCode_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.TransferCode_Date.ToString("yyyy/MM/dd")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
                .Parameters.Add("@Times", SqlDbType.NVarChar, 50).Value = objHeader.Times
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = objHeader.Ref_No2
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = objHeader.Comment
                ' Status is written as 1 regardless of the value stored before.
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
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.CT_Text
            SetEXEC_TYPE = EXEC.NON_QUERY
            EXEC_Command()

            ' All lines are deleted before the inserts, so line indexes that already existed can
            ' be inserted again. The command already carries this connection and transaction, so
            ' the delete is undone if any insert fails.
            Str = "Delete from tb_TransferCodeLocation Where TransferCode_Index = '" & Replace(objHeader.TransferCode_Index, "'", "''") & "'"
            With SQLServerCommand
                .CommandText = Str
                .ExecuteNonQuery()
            End With


            ' Reinserts lines the same way SaveTransferCode does, except that the header index
            ' comes from objHeader. An empty array leaves the document with no lines.
            For Each clsL As tb_TransferCodeLocation In objLocation

                Str = " insert into tb_TransferCodeLocation(TransferCodeLocation_Index,TransferCode_Index,Old_Sku_Index,New_Sku_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Asset_No,Tag_No,Total_Qty,Weight,Volume,Item_Qty,Price,Package_Index,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,To_LocationBalance_Index,From_LocationBalance_Index,MfgDate,ExpDate,PallNo,Item_Package_Index) "
                Str &= " values (@TransferCodeLocation_Index,@TransferCode_Index,@Old_Sku_Index,@New_Sku_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Asset_No,@Tag_No,@Total_Qty,@Weight,@Volume,@Item_Qty,@Price,@Package_Index,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@To_LocationBalance_Index,@From_LocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@Item_Package_Index)"


                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@TransferCodeLocation_Index", SqlDbType.VarChar, 13).Value = clsL.TransferCodeLocation_Index
                    ' Lines are tied to the existing header index rather than a new one, so
                    ' BalTran and Cancel_Tranfer still find them under the same document.
                    .Parameters.Add("@TransferCode_Index", SqlDbType.VarChar, 13).Value = objHeader.TransferCode_Index
                    .Parameters.Add("@Old_Sku_Index", SqlDbType.VarChar, 13).Value = clsL.Old_Sku_Index
                    .Parameters.Add("@New_Sku_Index", SqlDbType.VarChar, 13).Value = clsL.New_Sku_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = clsL.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = clsL.OrderItem_Index
                    .Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = clsL.Old_ItemStatus_Index
                    .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = clsL.New_ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = clsL.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = clsL.Plot
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = clsL.Serial_No
                    .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = clsL.Asset_No.ToString
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = clsL.Tag_No
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = clsL.Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = clsL.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = clsL.Volume
                    .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = clsL.From_Location_Index
                    .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = clsL.To_Location_Index
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = clsL.Item_Qty
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = clsL.Price
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = clsL.Package_Index
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = clsL.Item_Package_Index

                    If clsL.Str1 Is Nothing Then
                        clsL.Str1 = ""
                    End If
                    If clsL.Str2 Is Nothing Then
                        clsL.Str2 = ""
                    End If
                    If clsL.Str3 Is Nothing Then
                        clsL.Str3 = ""
                    End If
                    If clsL.Str4 Is Nothing Then
                        clsL.Str4 = ""
                    End If
                    If clsL.Str5 Is Nothing Then
                        clsL.Str5 = ""
                    End If
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = clsL.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = clsL.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = clsL.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = clsL.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = clsL.Str5.ToString
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = clsL.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = clsL.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = clsL.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = clsL.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = clsL.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = clsL.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = clsL.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = clsL.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = clsL.AssetLocationBalance_Index
                    .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = clsL.From_LocationBalance_Index
                    .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = clsL.To_LocationBalance_Index
                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = clsL.MfgDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = clsL.ExpDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@PallNo", SqlDbType.VarChar, 100).Value = clsL.PallNo

                End With

                SetSQLString = Str
                SetCommandType = enuCommandType.CT_Text
                SetEXEC_TYPE = EXEC.NON_QUERY
                EXEC_Command()
            Next


            ' Header update, delete and reinserts commit together. The returned index is the one
            ' passed in.
            Trans.Commit()
            Return objHeader.TransferCode_Index

        Catch ex As Exception

            Try
                Trans.Rollback()
                Return ""
            Catch exSql As SqlException
                If Not Trans.Connection Is Nothing Then
                    Throw exSql
                End If
            End Try

        Finally
            disconnectDB()
        End Try
        Return ""

    End Function
    ''' <summary>
    ''' Deletes one line by its own index outside any transaction. No balance or reservation is
    ''' touched, and errors are rethrown after the connection is closed.
    ''' </summary>
    Public Sub Delete_TransferLocation(ByVal TransferCodeLocation_Index As String)

        Dim Str As String = ""
        Try

            Str = "DELETE FROM tb_TransferCodeLocation  "
            Str &= " WHERE TransferCodeLocation_Index ='" & Replace(TransferCodeLocation_Index, "'", "''") & "' "
            connectDB()
            SetSQLString = Str
            SetCommandType = enuCommandType.CT_Text
            SetEXEC_TYPE = EXEC.NON_QUERY
            EXEC_Command()

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Cancels a whole transfer in one transaction. Lines and header get status -1 with the
    ''' cancelling user, time and branch. Each line's reservation on its From_LocationBalance_Index
    ''' is handed back through PICKING. Returns True on commit and False after a rollback.
    ''' </summary>
    Public Function Cancel_Tranfer(ByVal TransferCode_Index As String) As Boolean

        Dim Trans As SqlTransaction
        Dim Str As String = ""
        Dim dt As New DataTable
        connectDB()

        Trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = Trans

        Try
            ' Lines are read before any update, so their quantities and source balance indexes are
            ' at hand for the reservation releases afterwards.
            Str = " select * from tb_TransferCodeLocation "
            Str &= " WHERE TransferCode_Index ='" & Replace(TransferCode_Index, "'", "''") & "' "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = Trans
                .CommandText = Str
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = Trans
            DataAdapter.Fill(dt)

            ' Cancel data is built into the text: the user name with quotes doubled and the branch
            ' ID written as a number.
            Str = "UPDATE tb_TransferCodeLocation SET"
            Str &= "  status =-1 "
            Str &= " ,cancel_by = '" & WV_UserName.Replace("'", "''") & "'"
            Str &= " ,cancel_date = getdate()"
            Str &= " ,cancel_branch = " & WV_Branch_ID
            Str &= " WHERE TransferCode_Index ='" & Replace(TransferCode_Index, "'", "''") & "'"

            SQLServerCommand.CommandText = Str
            SQLServerCommand.ExecuteNonQuery()

            ' The header is marked after its lines, inside the same transaction, so both updates
            ' commit or roll back together.
            Str = "UPDATE tb_TransferCode SET"
            Str &= "  status =-1 "
            Str &= " ,cancel_by = '" & WV_UserName.Replace("'", "''") & "'"
            Str &= " ,cancel_date = getdate()"
            Str &= " ,cancel_branch = " & WV_Branch_ID
            Str &= " WHERE TransferCode_Index ='" & Replace(TransferCode_Index, "'", "''") & "'"

            SQLServerCommand.CommandText = Str
            SQLServerCommand.ExecuteNonQuery()
            Dim dblQty As Double
            Dim dblWeight As Double
            Dim dblVolume As Double
            Dim dblItemQTY As Double
            Dim dblPrice As Double
            Dim pstrLocationBalance_Index As String
            For Each dbRow As DataRow In dt.Rows
                ' FormatNumber rounds to four decimals and returns text, which is converted back
                ' to Double on assignment. A Total_Qty of 2.123456 is passed on as 2.1235.
                dblQty = FormatNumber(dbRow("Total_Qty"), 4)
                dblWeight = FormatNumber(dbRow("Weight"), 4)
                dblVolume = FormatNumber(dbRow("Volume"), 4)
                dblItemQTY = FormatNumber(dbRow("Item_Qty"), 4)
                dblPrice = FormatNumber(dbRow("Price"), 4)
                ' The reservation is released on the source balance index that was stored when the
                ' line was saved.
                pstrLocationBalance_Index = dbRow("From_LocationBalance_Index").ToString


                Dim clsP As New PICKING
                ' Uses the same UPDATE action and argument layout as BalTran's full-move branch,
                ' with the document index and a fixed remark text. It runs on this connection and
                ' transaction, so a failure for any line rolls back the whole cancellation.
                clsP.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(Connection, Trans, PICKING.enmPicking_Action.UPDATE, 5, TransferCode_Index, "ยกเลิกจอง", pstrLocationBalance_Index, 0, 0, 0, 0, 0, 0, dblQty, dblWeight, dblVolume, dblItemQTY, dblPrice)

            Next
            ' Lines, header and every reservation release commit together.
            Trans.Commit()
            Return True

        Catch ex As Exception

            ' The exception is not rethrown after a rollback, so callers see only False. The
            ' exception is a SqlException raised by the rollback while the transaction still has a
            ' connection; that one is rethrown.
            Try
                Trans.Rollback()
                Return False
            Catch exSql As SqlException
                If Not Trans.Connection Is Nothing Then
                    Throw exSql
                End If
            End Try

        Finally
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Loads one document's header row joined to its customer into DataTable. The inner join
    ''' returns no row if the customer is missing, and SELECT * brings back the columns of both
    ''' tables.
    ''' </summary>
    Public Sub GetTransferCodeHeader(ByVal TransferCode_Index As String)

        Dim Str As String = ""
        Dim StrWhere As String = ""
        Try
            Str = " select * from tb_TransferCode INNER JOIN  ms_Customer ON"
            Str &= " ms_Customer.Customer_Index = tb_TransferCode.Customer_Index "
            Str &= " WHERE TransferCode_Index ='" & Replace(TransferCode_Index, "'", "''") & "' "

            SetSQLString = Str
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Lists transfer lines not yet fully returned, one row per line, with header, document type
    ''' and department data. pstrWhere is appended verbatim after the fixed conditions, so it must
    ''' start with AND or be empty.
    ''' </summary>
    Public Sub GetDataTransferCode(ByVal pstrWhere As String)

        Dim Str As String = ""
        Dim StrWhere As String = ""
        Try
            Str &= "  SELECT   tb_TransferCode.TransferCode_Index, tb_TransferCode.TransferCode_No, tb_TransferCode.TransferCode_Date, tb_TransferCode.Ref_No1, tb_TransferCode.add_by"
            Str &= "    ,ms_DocumentType.DocumentType_Index, ms_DocumentType.Description as Document_Des"
            Str &= "    ,tb_TransferCode.Str1,tb_TransferCode.Comment"
            Str &= "    ,tb_TransferCode.TransferCode_Name,tb_TransferCode.ExpectedReturn_Date"
            Str &= "    , ms_Department.Department_index , ms_Department.Description as Department_des"
            ' Remain_Qty is Total_Qty minus Return_Qty, e.g. 10 sent and 4 returned gives 6.
            Str &= "    ,tb_TransferCodeLocation.Total_Qty - tb_TransferCodeLocation.Return_Qty As Remain_Qty"
            Str &= "    ,tb_TransferCodeLocation.TransferCodeLocation_Index"
            Str &= " FROM    tb_TransferCode INNER JOIN ms_DocumentType on  tb_TransferCode.DocumentType_Index = ms_DocumentType.DocumentType_Index "
            Str &= "         INNER JOIN ms_Department ON tb_TransferCode.Department_index = ms_Department.Department_index"
            Str &= " 	    INNER JOIN tb_TransferCodeLocation ON 	tb_TransferCode.TransferCode_Index = tb_TransferCodeLocation.TransferCode_Index"
            ' Only headers at status 1 or 2 are listed. A line whose remaining quantity is 0 or
            ' less is left out, so 10 sent and 10 returned drops off the list.
            Str &= " WHERE tb_TransferCode.Status IN (1,2) AND tb_TransferCodeLocation.Total_Qty - tb_TransferCodeLocation.Return_Qty > 0"

            SetSQLString = Str & pstrWhere

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Fills DataTable with tb_Borrow and tb_BorrowLocation rows whose header status is 2 or 3 and
    ''' whose line is not fully returned. pstrWhere is appended verbatim after those conditions, so
    ''' it must begin with AND. A non-empty table means an open borrow line matches the caller's
    ''' filter.
    ''' </summary>
    Public Sub CheckDuplicateBorrow(ByVal pstrWhere As String)

        Dim Str As String = ""
        Dim StrWhere As String = ""
        Try

            Str = "  SELECT * FROM tb_Borrow B INNER JOIN tb_BorrowLocation BL ON B.Borrow_Index = BL.Borrow_Index "
            ' Total_Qty <> Return_Qty keeps any line where the two differ, e.g. 5 borrowed with 3
            ' returned. A line with more returned than borrowed also matches.
            Str &= " WHERE BL.Total_Qty <> BL.Return_Qty AND B.Status IN (2,3)"

            SetSQLString = Str & pstrWhere

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub

End Class
