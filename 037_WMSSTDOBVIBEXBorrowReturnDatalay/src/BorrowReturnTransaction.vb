' Data access for borrow-return documents in a warehouse stock system. Each return has a header in
' tb_BorrowReturn and lines in tb_BorrowReturnLocation. Each line moves a quantity from one
' location balance to another and counts against a borrow line's Return_Qty. The class inherits
' DBType_SQLServer and uses its shared connection, command, adapter and DataSet. Read methods fill
' a table and expose it through DataTable. Write methods run every statement on SQLServerCommand
' inside one SqlTransaction. A return is saved with status 1, confirmed to status 2 with stock
' moved and journaled, and cancelled to -1, after which UPDATE_BORROW_STATUS recomputes the parent
' borrow.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master_Datalayer


''' <summary>
''' Keeps the last read result in _dataTable or _scalarOutput until the caller reads the matching
''' property, so one instance serves one query at a time. The transactional methods reuse the
''' inherited Connection, SQLServerCommand, DataAdapter and DS for every statement they run. That
''' sharing is why each parameterised statement clears the command's parameters first, and why
''' filled tables are cleared between loop passes.
''' </summary>
Public Class BorrowReturnTransaction
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Replaced by each Get method that fills a table and by getDocument_NoCancel. It starts as an
    ''' empty table, so DataTable returns an empty table rather than Nothing before the first query.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the raw text of the last scalar query; GetRemain_BorrowLocation converts it to a
    ''' number but leaves the text here as well.
    ''' </summary>
    Private _scalarOutput As String
    Private objStatus As enuOperation_Type
#Region "Global Variables"
    ''' <summary>
    ''' Both fields are assigned by SaveBorrowReturn before the header insert executes, so after a
    ''' save that rolls back they still hold the number and index that were drawn for it. The index
    ''' is also the value SaveBorrowReturn returns on success.
    ''' </summary>
    Private _NewBorrowReturn_Index As String
    Private _NewBorrowReturn_No As String


    Private _objItemCollection As New List(Of tb_BorrowReturnLocation)
    Private objBorrowReturnTransaction As New tb_BorrowReturnLocation

#End Region
    ''' <summary>
    ''' Exposes the table filled by the most recent Get method; read it right after the call, since
    ''' the next query on the same instance replaces it.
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

#Region "Property"
#Region "Public Property For BorrowReturn"
    ''' <summary>
    ''' The public setters let a caller preload these values, but SaveBorrowReturn assigns both
    ''' while saving, so a preloaded value does not carry into a save.
    ''' </summary>
    Public Property NewBorrowReturn_Index() As String
        Get
            Return _NewBorrowReturn_Index
        End Get
        Set(ByVal Value As String)
            _NewBorrowReturn_Index = Value
        End Set
    End Property
    Public Property NewBorrowReturn_No() As String
        Get
            Return _NewBorrowReturn_No
        End Get
        Set(ByVal Value As String)
            _NewBorrowReturn_No = Value
        End Set
    End Property
#End Region

#End Region

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        [NULL]
    End Enum
    ''' <summary>
    ''' ADDNEW is 0 and DELETE is 1. Each alias below takes one of those two values, so
    ''' UPDATEBORROW_ALLSTATUS, which selects on the value, treats ADD_RETURN and Returned exactly
    ''' as ADDNEW, and CANCEL_RETURN and Borrow exactly as DELETE. Any other integer cast to this
    ''' type matches neither case there.
    ''' </summary>
    Public Enum enuReturn_Borrow
        ADDNEW
        DELETE
        ' The screens' names: a return adds to the borrow line's returned quantity, a cancelled
        ' return (or a return line sent back to borrowed) takes it off again.
        ADD_RETURN = ADDNEW
        Returned = ADDNEW
        CANCEL_RETURN = DELETE
        Borrow = DELETE
    End Enum

#Region "Private Classes"
#End Region
#Region "Public Functions"

    ''' <summary>
    ''' Fills DataTable with the lines of one borrow that can still be returned. Lines qualify when
    ''' the borrow is at status 2 or 3 and Return_Qty is below Total_Qty. Those are the two values
    ''' UPDATE_BORROW_STATUS gives a borrow with nothing or only part returned. Each row gains
    ''' Remain_Qty and a per-unit price.
    ''' </summary>
    Public Sub GetBorrowLocation(ByVal Borrow_Index As String)
        Dim strSQL As String = ""
        Try
            ' Remain_Qty is Total_Qty minus Return_Qty. Price_Per_Qty divides Price_Out by Qty;
            ' nullif turns a zero Qty into NULL, so such a row yields a NULL price instead of a
            ' divide-by-zero error. Example: Price_Out 300 and Qty 3 give 100, and a NULL
            ' Price_Out counts as 0.
            strSQL = " select * ,(Total_Qty-Return_Qty)as Remain_Qty,(isnull(Price_Out,0) / nullif(Qty,0)) as Price_Per_Qty "
            strSQL &= " from VIEW_Borrow_Detail "
            strSQL &= " WHERE  Status in(2,3) "
            ' Doubling single quotes keeps a quote inside the index from closing the SQL literal
            ' early; the same Replace is applied to most caller-supplied indexes in this class.
            strSQL &= " AND Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'"
            ' Fully returned lines drop out here. Example: a line with Total_Qty 10 and Return_Qty
            ' 10 is not listed, while one with Return_Qty 7 is listed with Remain_Qty 3.
            strSQL &= " AND Return_Qty < Total_Qty  "
            SetSQLString = strSQL
            ' The connection opens only after the SQL text is set, and the Finally below closes it
            ' on both success and error, so each read call opens and closes its own connection.
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            ' Throw ex passes the same exception object on to the caller; disconnectDB in Finally
            ' still runs as the exception leaves the method.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Fills DataTable with alert rows from VIEW_Lordalia_Alert_BorrowReturn. The caller's filter
    ''' follows a constant true test, so pstrAnd must start with AND, or be empty to return every
    ''' row.
    ''' </summary>
    Public Sub GetBorrowOverDue(ByVal pstrAnd As String)
        Dim strSQL As String = ""
        Try
            strSQL = " select * "
            strSQL &= " from VIEW_Lordalia_Alert_BorrowReturn "
            ' The filter text is placed into the SQL verbatim, with no quoting applied here, so
            ' any literal values inside it must already be quoted and escaped by the caller.
            strSQL &= " WHERE 1 = 1 " & pstrAnd
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns how much of one borrow line is still out: Total_Qty minus Return_Qty, with NULL in
    ''' either column counted as 0. Example: Total_Qty 10 with Return_Qty NULL gives 10; with
    ''' Return_Qty 4 it gives 6.
    ''' </summary>
    Public Function GetRemain_BorrowLocation(ByVal BorrowLocation_Index As String) As Double
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT   isnull(Total_Qty,0)- isnull(Return_Qty,0)  as Remain"
            strSQL &= " FROM    tb_BorrowLocation"
            strSQL &= " WHERE BorrowLocation_Index = '" & Replace(BorrowLocation_Index, "'", "''") & "'"

            SetSQLString = strSQL
            ' The Text command type and Scalar exec type are set before EXEC_Command, which then
            ' leaves the single result in GetScalarOutput instead of a table.
            SetCommandType() = enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.Scalar

            connectDB()
            EXEC_Command()

            _scalarOutput = GetScalarOutput

            ' In Visual Basic a string compared with Nothing is equal also when it is empty, so
            ' both an absent result and an empty string return 0. Any other text goes through
            ' CDbl, which throws if it is not numeric; the exception is rethrown after the
            ' connection closes.
            Select Case _scalarOutput
                Case Nothing
                    Return 0
                Case Else
                    Return CDbl(_scalarOutput)
            End Select
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Fills DataTable with the lines of one borrow-return document from VIEW_BorrowReturn_Detail.
    ''' </summary>
    Public Sub GetBorrowReturnLocation(ByVal BorrowReturn_Index As String)
        Dim strSQL As String = ""
        Try
            ' Price_Per_Qty is computed as in GetBorrowLocation, NULL when Qty is 0. Unlike that
            ' method, no status or remaining-quantity filter is applied here; only the document
            ' index selects rows.
            strSQL = " SELECT   *,(isnull(Price_Out,0) / nullif(Qty,0)) as Price_Per_Qty "
            strSQL &= " FROM       VIEW_BorrowReturn_Detail"
            strSQL &= " WHERE BorrowReturn_Index = '" & Replace(BorrowReturn_Index, "'", "''") & "'"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Fills DataTable with the header list for borrow returns. Document, customer and process
    ''' status descriptions are joined in so the list can show names next to indexes. The LEFT JOIN
    ''' on ms_Department keeps headers that have no department, leaving Department_index and
    ''' Department_des NULL for them.
    ''' </summary>
    Public Sub GetBorrowReturnView(ByVal WhereString As String)
        Dim strSQL As String = ""
        Dim strOrderBy As String = ""

        Try
            strSQL = "   SELECT   tb_BorrowReturn.BorrowReturn_Index, tb_BorrowReturn.BorrowReturn_No, tb_BorrowReturn.BorrowReturn_Date, tb_BorrowReturn.Ref_No1, tb_BorrowReturn.add_by"
            strSQL &= " ,ms_DocumentType.DocumentType_Index, ms_DocumentType.Description as Document_Des"
            strSQL &= " ,ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Title, ms_Customer.Customer_Name"
            strSQL &= " ,ms_ProcessStatus.Status, ms_ProcessStatus.Description as Status_Des"
            strSQL &= " ,tb_BorrowReturn.Str1,tb_BorrowReturn.Comment"
            strSQL &= " ,tb_BorrowReturn.BorrowReturn_Name"
            strSQL &= " , ms_Department.Department_index , ms_Department.Description as Department_des"

            strSQL &= "  FROM    tb_BorrowReturn INNER JOIN "
            strSQL &= "   ms_customer ON tb_BorrowReturn.Customer_Index = ms_Customer.Customer_Index "
            strSQL &= " INNER JOIN ms_ProcessStatus ON tb_BorrowReturn.Status = ms_ProcessStatus.Status "
            strSQL &= " INNER JOIN ms_DocumentType on  tb_BorrowReturn.DocumentType_Index = ms_DocumentType.DocumentType_Index "
            strSQL &= " LEFT JOIN ms_Department ON tb_BorrowReturn.Department_index = ms_Department.Department_index"
            ' Only statuses of process 14 join here; that is the Process_Id this class also writes
            ' on its tags and journal rows. WhereString follows directly, so it must begin with
            ' AND or ORDER BY, or be empty. The strOrderBy variable is not part of the statement.
            strSQL &= " WHERE ms_ProcessStatus.Process_Id = 14  "
            SetSQLString = strSQL & WhereString
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Fills DataTable with the status values of process 14 that have Show=1, ordered by their Seq
    ''' column.
    ''' </summary>
    Public Sub GetProcessStatus()

        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT * "
            strSQL &= " FROM     VIEW_ProcessStatus "
            strSQL &= " WHERE Process_Id= 14  AND Show=1  "
            strSQL &= " ORDER BY Seq ASC "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Confirms a saved return in one transaction. For each line it moves stock from the source
    ''' balance row to the destination, either relocating the whole row or splitting it. It adjusts
    ''' ms_Location totals and sets header and line to status 2. Then it writes an out row and an in
    ''' row to tb_Transaction with running balances. Returns the index after commit; any error rolls
    ''' everything back and is rethrown.
    ''' </summary>
    Public Function ConfirmBorrowRetrun_Transaction(ByVal pstrBorrowReturn_Index As String) As String
        Dim myTrans As SqlTransaction


        ' Running balances for the journal rows. Each is recomputed for every line: first for the
        ' old item status at the source location, then for the new item status at the destination.
        Dim chk_Sku_Bal As Double = 0
        Dim chk_PLot_Bal As Double
        Dim chk_ItemStatus_Bal As Double
        Dim chk_Weight_Sku_Bal As Double = 0
        Dim chk_Weight_PLot_Bal As Double
        Dim chk_Weight_ItemStatus_Bal As Double
        Dim chk_Volume_Sku_Bal As Double
        Dim chk_Volume_PLot_Bal As Double
        Dim chk_Volume_ItemStatus_Bal As Double
        Dim chk_Sku_Location_Bal As Double
        Dim chk_PLot_Location_Bal As Double
        Dim chk_ItemStatus_Location_Bal As Double


        ' Per-line values read from the current row. Tag_No and Connection_LocationBalance_Index
        ' are set in whichever branch runs, then reused in the line's status update and in the in
        ' journal row.
        Dim Connection_Customer_Index As String = ""
        Dim Connection_PLot As String = ""
        Dim Tag_No As String = ""
        Dim Old_ItemStatus_Index As String = ""
        Dim New_ItemStatus_Index As String = ""
        Dim Connection_LocationBalance_Index As String = ""

        Dim Connection_Sku_Index As String = ""
        Connection_PLot = ""


        ' BeginTransaction needs an open connection, so ConnectDB comes first. It sits outside
        ' Try, so a failed connect reaches the caller with no rollback attempt and no disconnect.
        ConnectDB()

        myTrans = Connection.BeginTransaction()

        ' Every statement in this method runs through the shared SQLServerCommand. Attaching the
        ' transaction here, and again in each With block, keeps the reads, updates and inserts all
        ' inside myTrans.
        SQLServerCommand.Transaction = myTrans

        Try

            Dim Connection_From_Location_Index As String, Connection_To_Location_Index As String
            Dim Connection_Tag_No As String

            Dim strSQL As String

            Dim dtRowLocation As DataRow


            ' VIEW_BorrowReturn_Confirm supplies one row per line. The header, order and location
            ' fields in it are read later by name, such as From_LocationBalance_Index, Tag_No,
            ' BorrowReturn_Date, the location aliases and Str4/Str5.
            strSQL = "  SELECT  *"
            strSQL &= "  FROM   VIEW_BorrowReturn_Confirm"
            strSQL &= "   WHERE  BorrowReturn_Index ='" & Replace(pstrBorrowReturn_Index, "'", "''") & "' "
            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = myTrans
                .CommandText = strSQL
                ' A CommandTimeout of 0 lets the command wait without limit, so a long confirm is
                ' not cut off by the default timeout; later commands inherit this value from the
                ' shared command.
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            ' The lines land in the table named BRL of the inherited DataSet DS, and the loop
            ' below walks them by position.
            DataAdapter.Fill(DS, "BRL")
            ' Rows.Count is converted to Boolean, so any nonzero count enters the loop. With no
            ' lines, the method commits an empty transaction and still returns the index.
            If DS.Tables("BRL").Rows.Count Then

                For i As Integer = 0 To DS.Tables("BRL").Rows.Count - 1
                    dtRowLocation = DS.Tables("BRL").Rows(i)

                    Connection_Customer_Index = dtRowLocation("Customer_Index").ToString

                    Connection_PLot = dtRowLocation("PLot").ToString
                    Old_ItemStatus_Index = dtRowLocation("Old_ItemStatus_Index").ToString

                    New_ItemStatus_Index = dtRowLocation("New_ItemStatus_Index").ToString
                    Connection_Sku_Index = dtRowLocation("Sku_Index").ToString
                    Connection_Tag_No = dtRowLocation("Tag_No").ToString

                    Connection_From_Location_Index = dtRowLocation("From_Location_Index").ToString
                    Connection_To_Location_Index = dtRowLocation("To_Location_Index").ToString

                    Dim ItemWeight, ItemVolume, ItemQty, ItemPrice As Double
                    Dim Weight, Qty As Double
                    Dim Connection_Pallet_No, BorrowReturn_No As String
                    Dim BorrowReturnLocation_Index, From_LocationBalance_Index As String

                    Dim Ratio As Double = 1

                    ' Val reads the leading numeric part of the text and yields 0 for empty or
                    ' non-numeric text. A NULL column, which ToString turns into an empty string,
                    ' becomes 0 here instead of throwing.
                    Qty = CDbl(Val(dtRowLocation("Total_Qty").ToString))
                    ItemWeight = CDbl(Val(dtRowLocation("Weight").ToString))
                    ItemVolume = CDbl(Val(dtRowLocation("Volume").ToString))

                    ItemQty = CDbl(Val(dtRowLocation("Item_Qty").ToString))
                    ' Item_Qty and Price travel with the line: they are moved, released from
                    ' reserve and journaled alongside quantity, weight and volume.
                    ItemPrice = CDbl(Val(dtRowLocation("Price").ToString))
                    Connection_Pallet_No = dtRowLocation("PalletType_Index").ToString
                    Dim PalletQty As Integer = CInt(Val(dtRowLocation("Pallet_Qty").ToString))
                    BorrowReturn_No = dtRowLocation("BorrowReturn_No").ToString
                    BorrowReturnLocation_Index = dtRowLocation("BorrowReturnLocation_Index").ToString
                    ' From_LocationBalance_Index names the balance row the line takes its stock
                    ' from; both the read below and the whole-row update key on it.
                    From_LocationBalance_Index = dtRowLocation("From_LocationBalance_Index").ToString

                    Dim objCalculateBalance As CalculateBalance
                    Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.GET_WMS)
                    ' getRatio is asked for the line's SKU and package. Its result divides
                    ' Total_Qty two lines below, and the ms_SKU object is dropped right after the
                    ' call.
                    Ratio = objSKU.getRatio(dtRowLocation("Sku_Index").ToString, dtRowLocation("Package_Index").ToString)
                    objSKU = Nothing

                    ' Despite its name, Weight holds the package count that @Qty writes into
                    ' Qty_Recieve_Package. Example: Total_Qty 24 with a ratio of 12 gives 2. The
                    ' real weight of the line stays in ItemWeight.
                    Weight = Qty / Ratio

                    strSQL = "   SELECT  * "
                    strSQL &= "   FROM  tb_LocationBalance   "
                    ' The source balance row is read inside the transaction, so its Qty_Bal
                    ' already reflects any earlier line of this same confirm that touched the same
                    ' row.
                    strSQL &= "  WHERE  LocationBalance_Index ='" & From_LocationBalance_Index & "'"
                    With SQLServerCommand
                        .Connection = Me.Connection
                        .Transaction = myTrans
                        .CommandText = strSQL
                        .CommandTimeout = 0
                    End With
                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = myTrans

                    ' Fill appends to the LB table rather than replacing it, which is why the end
                    ' of each pass clears it. Rows(0) below is therefore this line's balance row.
                    DataAdapter.Fill(DS, "LB")

                    ' If the source balance row is not found, no balance or location is changed
                    ' for this line, but both journal rows further down are still written.
                    If DS.Tables("LB").Rows.Count > 0 Then
                        Dim LBRow As DataRow = DS.Tables("LB").Rows(0)
                        ' Whole-row case: when the line moves exactly the row's Qty_Bal, the
                        ' existing balance row itself is relocated and keeps its tag. Otherwise
                        ' the row is reduced and a new row with a new tag is inserted at the
                        ' destination. Example: Qty_Bal 10 with a line of 10 takes this branch; a
                        ' line of 4 takes the Else.
                        If Qty = Val(LBRow("Qty_Bal").ToString) Then
                            ' In this branch the destination balance is the same row as the
                            ' source. Cancel_BorrowReturn_Transaction later recognises the case by
                            ' comparing the line's two balance indexes.
                            Connection_LocationBalance_Index = From_LocationBalance_Index
                            Tag_No = Connection_Tag_No
                            ' Location, item status and the balance columns are overwritten with
                            ' the line's own values rather than adjusted, since the whole row now
                            ' stands at the destination.
                            strSQL = "  UPDATE tb_LocationBalance    "
                            strSQL &= " SET "
                            '-----------------------
                            strSQL &= " Location_Index =@ToLocation_Index"
                            strSQL &= " ,ItemStatus_Index =@New_ItemStatus_Index"
                            strSQL &= " ,Qty_Recieve_Package=@Qty"
                            strSQL &= " ,Qty_Bal=@Total_Qty"
                            strSQL &= " ,Weight_Bal=@Weight"
                            strSQL &= " ,Volume_Bal=@Volume "
                            strSQL &= " ,Qty_Item_Bal =@ItemQty"
                            strSQL &= " ,OrderItem_Price_Bal=@Price"
                            ' The reserve columns fall by the same amounts the row now holds.
                            ' Example: ReserveQty 10 minus a line of 10 leaves 0.
                            strSQL &= " ,ReserveQty = ReserveQty-@Total_Qty"
                            strSQL &= " ,ReserveWeight = ReserveWeight-@Weight"
                            strSQL &= " ,ReserveVolume = ReserveVolume-@Volume"
                            strSQL &= " ,ReserveQty_Item = ReserveQty_Item-@ItemQty"
                            strSQL &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@Price"
                            '-----------------------

                            strSQL &= "  WHERE  LocationBalance_Index=@LocationBalance_Index"
                            With SQLServerCommand
                                ' Parameters are cleared because the shared command still carries
                                ' those of the previous statement; the statement text refers to
                                ' only some of the names added below.
                                .Parameters.Clear()
                                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 50).Value = New_ItemStatus_Index
                                .Parameters.Add("@FromLocation_Index", SqlDbType.VarChar, 50).Value = Connection_From_Location_Index
                                .Parameters.Add("@ToLocation_Index", SqlDbType.VarChar, 50).Value = Connection_To_Location_Index
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 50).Value = From_LocationBalance_Index
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Connection_Tag_No
                                .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = Qty

                                .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = ItemWeight
                                .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = ItemVolume

                                ' @Qty carries the package count derived from the ratio, while
                                ' @Total_Qty carries the base quantity, so Qty_Recieve_Package and
                                ' Qty_Bal receive different numbers whenever the ratio is not 1.
                                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = Weight
                                .Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = ItemQty
                                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = ItemPrice

                            End With
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            '------ Update Space from  ( Location Iventory ) ----
                            strSQL = " UPDATE ms_Location  SET  "
                            ' The destination location gains the line's quantity, weight and
                            ' volume and is marked in use, whatever its previous Space_Used value
                            ' was.
                            strSQL &= " Space_Used =1"
                            strSQL &= ",Current_Qty=Current_Qty+" & Qty
                            strSQL &= ",Current_Weight=Current_Weight+" & ItemWeight
                            strSQL &= ",Current_Volume=Current_Volume+" & ItemVolume & "  "
                            strSQL &= " WHERE  Location_Index ='" & Connection_To_Location_Index & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            ' The source location loses the same amounts. The next statement then
                            ' clears Space_Used for that location only if its Current_Qty has
                            ' reached 0 or below.
                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL &= " Current_Qty=Current_Qty-" & Qty
                            strSQL &= ",Current_Weight=Current_Weight-" & ItemWeight
                            strSQL &= ",Current_Volume=Current_Volume-" & ItemVolume & "  "
                            strSQL &= " WHERE  Location_Index ='" & Connection_From_Location_Index & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()


                            strSQL = "UPDATE ms_Location "
                            strSQL &= " SET Space_Used =0 "
                            ' Current_Qty is tested after the subtraction above. Example: a
                            ' location left with 3 stays in use, and one left with 0 is marked
                            ' free.
                            strSQL &= " WHERE  Current_Qty <=0 AND Location_Index ='" & Connection_From_Location_Index & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            '---------- Update Borrow Return's Status ---------------
                            strSQL = "UPDATE tb_BorrowReturn "
                            ' The header update runs once per line with the same value, so a
                            ' document with several lines reaches status 2 on its first line and
                            ' later repeats change nothing.
                            strSQL &= " SET Status = 2 "
                            strSQL &= " WHERE  BorrowReturn_Index ='" & Replace(pstrBorrowReturn_Index, "'", "''") & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            '---------- Update Borrow Return Location's Status ---------------
                            strSQL = "UPDATE tb_BorrowReturnLocation SET "
                            strSQL &= " Status = 2 "
                            ' Records which balance row now holds this line at the destination. In
                            ' this branch that is the source row's own index, and the line's tag
                            ' column is left as it was.
                            strSQL &= " ,To_LocationBalance_Index = '" & Connection_LocationBalance_Index & "'"
                            strSQL &= " WHERE  BorrowReturnLocation_Index ='" & dtRowLocation("BorrowReturnLocation_Index").ToString & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                        Else
                            ' Partial case: the source row keeps its location and tag and only
                            ' gives up the moved amounts and the matching reserve. The destination
                            ' stock goes into a new row inserted below.
                            strSQL = "  UPDATE tb_LocationBalance    "
                            strSQL &= " SET "
                            '-----------------------
                            strSQL &= " Qty_Recieve_Package=Qty_Recieve_Package-@Qty"
                            ' Example: Qty_Bal 10 with a line of 4 leaves 6 on the source row, and
                            ' the new destination row starts at 4.
                            strSQL &= " ,Qty_Bal=Qty_Bal-@Total_Qty"
                            strSQL &= " ,Weight_Bal=Weight_Bal-@Weight"
                            strSQL &= " ,Volume_Bal=Volume_Bal-@Volume "
                            strSQL &= " ,Qty_Item_Bal = Qty_Item_Bal-@ItemQty"
                            strSQL &= " ,OrderItem_Price_Bal=OrderItem_Price_Bal-@Price"
                            strSQL &= " ,ReserveQty = ReserveQty-@Total_Qty"
                            strSQL &= " ,ReserveWeight = ReserveWeight-@Weight"
                            strSQL &= " ,ReserveVolume = ReserveVolume-@Volume"
                            strSQL &= " ,ReserveQty_Item = ReserveQty_Item-@ItemQty"
                            strSQL &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@Price"
                            '-----------------------

                            strSQL &= "  WHERE  LocationBalance_Index=@LocationBalance_Index"
                            With SQLServerCommand
                                .Parameters.Clear()
                                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 50).Value = New_ItemStatus_Index
                                .Parameters.Add("@FromLocation_Index", SqlDbType.VarChar, 50).Value = Connection_From_Location_Index
                                .Parameters.Add("@ToLocation_Index", SqlDbType.VarChar, 50).Value = Connection_To_Location_Index
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 50).Value = From_LocationBalance_Index
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Connection_Tag_No
                                .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = Qty

                                .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = ItemWeight
                                .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = ItemVolume

                                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = Weight
                                .Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = ItemQty
                                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = ItemPrice

                            End With
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            Dim objAutoTag As New Sy_AutoNumber
                            ' A fresh tag number is drawn because the split-off stock becomes a
                            ' separate row with its own tag. This Tag_No flows into the copied
                            ' tag, the new balance row, the line update and the in journal row.
                            Tag_No = objAutoTag.getSys_Value("Tag_No")
                            objAutoTag = Nothing

                            Dim objAutoTagIndex As New Sy_AutoNumber
                            ' The same Sy_AutoNumber object later supplies the new
                            ' LocationBalance_Index as well, so it is kept until that call.
                            Dim Connection_Tag_Index As String = objAutoTagIndex.getSys_Value("Tag_Index")

                            strSQL = " INSERT INTO 	tb_Tag(Process_Id,Document_Index,TAG_Index,TAG_No,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No,Qty,Weight,Volume,Qty_per_TAG,Weight_per_TAG,Volume_per_TAG,TAG_Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch )"

                            ' The new tag copies order, customer, SKU, lot, pallet and reference
                            ' fields from the line's original tag. It sets its own process 14,
                            ' document index, tag index, tag number and TAG_Status 1. The line's
                            ' quantity, weight and volume serve both as totals and as per-tag
                            ' values.
                            strSQL &= "             (SELECT top 1 14, '" & Replace(pstrBorrowReturn_Index, "'", "''") & "', '" & Connection_Tag_Index & "','" & Tag_No & "'"
                            strSQL &= "             ,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No"
                            strSQL &= "             ," & Val(dtRowLocation("Total_Qty").ToString) & "," & Val(dtRowLocation("Weight").ToString) & "," & Val(dtRowLocation("Volume").ToString) & "," & Val(dtRowLocation("Total_Qty").ToString) & "," & Val(dtRowLocation("Weight").ToString) & "," & Val(dtRowLocation("Volume").ToString) & ",1"
                            strSQL &= "             ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch "
                            strSQL &= "     FROM tb_Tag "

                            ' TOP 1 with the source tag number, SKU and order item picks one
                            ' original tag to copy. If none matches, the INSERT ... SELECT adds no
                            ' row and raises no error.
                            strSQL &= "     WHERE  Tag_No='" & Connection_Tag_No & "' AND sku_Index ='" & LBRow("Sku_Index").ToString & "' "
                            strSQL &= "             AND  OrderItem_Index ='" & LBRow("OrderItem_Index").ToString & "')"
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            ' The new destination row copies order, lot, serial, dates, pallet and
                            ' package data from the source balance row. Its location, status and
                            ' all quantities come from the line. The *_Begin columns record the
                            ' same opening amounts.
                            strSQL = " INSERT INTO tb_LocationBalance    "
                            strSQL &= " (LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,PalletType_Index,Pallet_Qty,Ratio,Qty_Bal,Weight_Bal,Volume_Bal,Location_Index_Begin,Qty_Bal_Begin,Weight_Bal_Begin,Volume_Bal_Begin,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index,add_by,add_branch,MixPallet,Qty_Recieve_Package,Qty_Item_Bal,OrderItem_Price_Bal,Item_Package_Index) VALUES "
                            strSQL &= " (@LocationBalance_Index,@Location_Index,@Tag_No,@Sku_Index,@Order_Index,@OrderItem_Index,@Lot_No,@PLot,@ItemStatus_Index,@Serial_No,@PalletType_Index,@Pallet_Qty,@Ratio,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Location_Index_Begin,@Qty_Bal_Begin,@Weight_Bal_Begin,@Volume_Bal_Begin,@Mfg_Date,@Exp_Date,@IsMfg_Date,@IsExp_Date,@Package_Index,@add_by,@add_branch,@MixPallet,@Qty_Recieve_Package,@Qty_Item_Bal,@OrderItem_Price_Bal,@Item_Package_Index) "

                            With SQLServerCommand
                                .Parameters.Clear()

                                ' Connection_LocationBalance_Index is assigned here so the line
                                ' update below can point To_LocationBalance_Index at the new row.
                                Connection_LocationBalance_Index = objAutoTagIndex.getSys_Value("LocationBalance_Index")
                                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = Connection_LocationBalance_Index
                                objAutoTagIndex = Nothing
                                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = LBRow("OrderItem_Index").ToString
                                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = LBRow("Order_Index").ToString
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = LBRow("Sku_Index").ToString
                                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = LBRow("Lot_No").ToString

                                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("To_Location_Index").ToString
                                ' Location_Index_Begin keeps the source location while
                                ' Location_Index is the destination, so the new row records where
                                ' its stock came from.
                                .Parameters.Add("@Location_Index_Begin", SqlDbType.VarChar, 13).Value = dtRowLocation("From_Location_Index").ToString
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = LBRow("PLot").ToString
                                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("New_ItemStatus_Index").ToString
                                ' These float parameters take the raw DataRow values, not the Val
                                ' results used in the update above, so a NULL column is stored as
                                ' NULL rather than 0.
                                .Parameters.Add("@Qty_Bal_Begin", SqlDbType.Float, 8).Value = dtRowLocation("Total_Qty")
                                .Parameters.Add("@Weight_Bal_Begin", SqlDbType.Float, 8).Value = dtRowLocation("Weight")
                                .Parameters.Add("@Volume_Bal_Begin", SqlDbType.Float, 8).Value = dtRowLocation("Volume")

                                ' Ratio, pallet, serial, dates, mix flag and package come from the
                                ' source balance row, so the split-off row describes the same
                                ' goods as the row it came from.
                                .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = LBRow("Ratio")
                                .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = dtRowLocation("Total_Qty")
                                .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = dtRowLocation("Weight")
                                .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = dtRowLocation("Volume")
                                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = LBRow("Serial_No").ToString
                                .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 50).Value = LBRow("PalletType_Index").ToString
                                .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = LBRow("Pallet_Qty")
                                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2

                                .Parameters.Add("@IsExp_Date", SqlDbType.Bit, 1).Value = LBRow("IsExp_Date")
                                .Parameters.Add("@IsMfg_Date", SqlDbType.Bit, 1).Value = LBRow("IsMfg_Date")
                                .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = LBRow("Exp_Date")
                                .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = LBRow("Mfg_Date")
                                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                                .Parameters.Add("@Qty_Item_Bal", SqlDbType.Float, 8).Value = Val(dtRowLocation("Item_Qty").ToString)
                                .Parameters.Add("@OrderItem_Price_Bal", SqlDbType.Float, 8).Value = Val(dtRowLocation("Price").ToString)

                                .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = LBRow("Item_Package_Index").ToString
                                .Parameters.Add("@MixPallet", SqlDbType.Bit, 4).Value = LBRow("MixPallet")

                                .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = LBRow("Package_Index").ToString
                                .Parameters.Add("@Qty_Recieve_Package", SqlDbType.Float, 8).Value = dtRowLocation("Total_Qty")

                            End With

                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            '------ Update Space from  ( Location Iventory ) ----
                            strSQL = " UPDATE ms_Location  SET  "
                            ' Location totals change exactly as in the whole-row branch: the
                            ' destination gains and is marked in use, and the source loses and is
                            ' freed below when empty.
                            strSQL &= " Space_Used =1"
                            strSQL &= ",Current_Qty=Current_Qty+" & Qty
                            strSQL &= ",Current_Weight=Current_Weight+" & ItemWeight
                            strSQL &= ",Current_Volume=Current_Volume+" & ItemVolume & "  "
                            strSQL &= " WHERE  Location_Index ='" & Connection_To_Location_Index & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL &= " Current_Qty=Current_Qty-" & Qty
                            strSQL &= ",Current_Weight=Current_Weight-" & ItemWeight
                            strSQL &= ",Current_Volume=Current_Volume-" & ItemVolume & "  "
                            strSQL &= " WHERE  Location_Index ='" & Connection_From_Location_Index & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            strSQL = "UPDATE ms_Location "
                            strSQL &= " SET Space_Used =0 "
                            strSQL &= " WHERE  Current_Qty <=0 AND Location_Index ='" & Connection_From_Location_Index & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            '---------- Update Borrow Return's Status ---------------
                            strSQL = "UPDATE tb_BorrowReturn "
                            strSQL &= " SET Status = 2 "
                            strSQL &= " WHERE  BorrowReturn_Index ='" & Replace(pstrBorrowReturn_Index, "'", "''") & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            '---------- Update Borrow Return Location's Status ---------------
                            strSQL = "UPDATE tb_BorrowReturnLocation SET "
                            strSQL &= " Status = 2 "
                            strSQL &= " ,To_LocationBalance_Index = '" & Connection_LocationBalance_Index & "'"
                            ' Unlike the whole-row branch, the line also receives the new tag
                            ' number, since its stock now sits under that tag.
                            strSQL &= " ,Tag_No = '" & Tag_No & "'"
                            strSQL &= " WHERE  BorrowReturnLocation_Index ='" & dtRowLocation("BorrowReturnLocation_Index").ToString & "' "
                            SetSQLString = strSQL
                            SetCommandType() = enuCommandType.Text
                            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                        End If


                        Dim objCalLocationBalance As New CalculateBalance
                        ' Runs after either branch on the source row's index, with this connection
                        ' and transaction handed to setQty_Recieve_Package.
                        objCalLocationBalance.setQty_Recieve_Package(Connection, myTrans, LBRow("LocationBalance_Index").ToString)
                        objCalLocationBalance = Nothing
                    End If

                    ' The out row's balances are read after the stock has moved: for the old item
                    ' status, with location balances at the source location. Negative results are
                    ' written as 0.
                    objCalculateBalance = New CalculateBalance

                    chk_Sku_Bal = objCalculateBalance.getQty_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                    chk_PLot_Bal = objCalculateBalance.getQty_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                    chk_ItemStatus_Bal = objCalculateBalance.getQty_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index)
                    ' Clamping affects only the numbers written into the journal row, not the
                    ' balance rows themselves. Example: a computed -2 is stored as 0.
                    If chk_Sku_Bal < 0 Then chk_Sku_Bal = 0
                    If chk_PLot_Bal < 0 Then chk_PLot_Bal = 0
                    If chk_ItemStatus_Bal < 0 Then chk_ItemStatus_Bal = 0

                    chk_Weight_Sku_Bal = objCalculateBalance.getWeight_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                    chk_Weight_PLot_Bal = objCalculateBalance.getWeight_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                    chk_Weight_ItemStatus_Bal = objCalculateBalance.getWeight_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index)
                    If chk_Weight_Sku_Bal < 0 Then chk_Weight_Sku_Bal = 0
                    If chk_Weight_PLot_Bal < 0 Then chk_Weight_PLot_Bal = 0
                    If chk_Weight_ItemStatus_Bal < 0 Then chk_Weight_ItemStatus_Bal = 0

                    chk_Volume_Sku_Bal = objCalculateBalance.getVolume_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                    chk_Volume_PLot_Bal = objCalculateBalance.getVolume_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                    chk_Volume_ItemStatus_Bal = objCalculateBalance.getVolume_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index)
                    If chk_Volume_Sku_Bal < 0 Then chk_Volume_Sku_Bal = 0
                    If chk_Volume_PLot_Bal < 0 Then chk_Volume_PLot_Bal = 0
                    If chk_Volume_ItemStatus_Bal < 0 Then chk_Volume_ItemStatus_Bal = 0

                    ' Location-level balances use the line's From_Location_Index, matching the out
                    ' side of the move.
                    chk_Sku_Location_Bal = objCalculateBalance.getQty_Sku_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, dtRowLocation("From_Location_Index").ToString)
                    chk_PLot_Location_Bal = objCalculateBalance.getQty_PLot_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, dtRowLocation("From_Location_Index").ToString)
                    chk_ItemStatus_Location_Bal = objCalculateBalance.getQty_ItemStatus_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index, dtRowLocation("From_Location_Index").ToString)
                    If chk_Sku_Location_Bal < 0 Then chk_Sku_Location_Bal = 0
                    If chk_PLot_Location_Bal < 0 Then chk_PLot_Location_Bal = 0
                    If chk_ItemStatus_Location_Bal < 0 Then chk_ItemStatus_Location_Bal = 0

                    objCalculateBalance = Nothing

                    '-----------------CUT OUT FROM SOURCE LOCATION----------------
                    strSQL = " INSERT INTO tb_Transaction    "
                    ' The out row fills Qty_out, Weight_Out, Volume_Out, Qty_Item_Out and
                    ' OrderItem_Price_Out. The in row further down puts the same values in the
                    ' matching _In columns.
                    strSQL &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Weight_Out,Volume_Out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Qty_Item_Out,OrderItem_Price_Out,Item_Package_Index) VALUES "
                    strSQL &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Weight_Out,@Volume_Out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Qty_Item_Out,@OrderItem_Price_Out,@Item_Package_Index)"

                    With SQLServerCommand
                        .Parameters.Clear()
                        Dim objAutoTransaction As New Sy_AutoNumber

                        ' Each journal row draws its own Transaction_Index, while the out and in
                        ' rows of a line share Transaction_Id, which is the document number.
                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoTransaction.getSys_Value("Transaction_Index")
                        objAutoTransaction = Nothing
                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = dtRowLocation("BorrowReturn_No").ToString
                        .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dtRowLocation("Lot_No").ToString
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("From_Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("To_Location_Index").ToString
                        ' The out row keeps the line's original tag number. The in row uses
                        ' Tag_No, which is a newly drawn number after a split.
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = dtRowLocation("Tag_No").ToString
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dtRowLocation("PLot").ToString
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Old_ItemStatus_Index").ToString
                        .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("New_ItemStatus_Index").ToString
                        .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = Val(dtRowLocation("Total_Qty").ToString)
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dtRowLocation("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                        ' The date is passed as yyyy/MM/dd text that the provider converts for
                        ' SmallDateTime, so any time of day in BorrowReturn_Date is dropped.
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(dtRowLocation("BorrowReturn_Date").ToString).ToString("yyyy/MM/dd")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 14
                        ' CDbl, unlike Val above, throws on empty or non-numeric text. A NULL
                        ' Total_Qty, Weight, Volume, Item_Qty or Price therefore stops the confirm
                        ' and rolls back every line.
                        .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Total_Qty").ToString)
                        .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Weight").ToString)
                        .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Volume").ToString)

                        .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Item_Qty").ToString)
                        .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Price").ToString)
                        .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Item_Package_Index").ToString


                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = chk_Sku_Bal
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = chk_PLot_Bal
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_ItemStatus_Bal

                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = chk_Weight_Sku_Bal
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = chk_Weight_PLot_Bal
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_Weight_ItemStatus_Bal

                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = chk_Volume_Sku_Bal
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = chk_Volume_PLot_Bal
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_Volume_ItemStatus_Bal

                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13" 'Borrow Return
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dtRowLocation("DocumentType_Index").ToString
                        ' The document's Str4 and Str5 are written into Referent_1 and Referent_2
                        ' of the journal row.
                        .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dtRowLocation("str4").ToString
                        .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dtRowLocation("str5").ToString

                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Order_Index").ToString
                        ' A NULL order date is passed as DBNull. Otherwise it is reduced to its
                        ' date part, like the transaction date.
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = If(IsDBNull(dtRowLocation("Order_date")), DBNull.Value, CObj(CDate(dtRowLocation("Order_date")).ToString("yyyy/MM/dd")))
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("OrderItem_Index").ToString

                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("ProductType_Index").ToString

                        .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dtRowLocation("To_Location_Alias").ToString
                        .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dtRowLocation("From_Location_Alias").ToString

                        .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = chk_Sku_Location_Bal
                        .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = chk_PLot_Location_Bal
                        .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = chk_ItemStatus_Location_Bal
                    End With

                    SetSQLString = strSQL
                    SetCommandType() = enuCommandType.Text
                    SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                    EXEC_Command()

                    '----------------------------------------------------------

                    objCalculateBalance = New CalculateBalance
                    ' The in row's balances are read for the new item status, with location
                    ' balances at the destination. Unlike the out side, they are written as read,
                    ' negatives included.
                    chk_Sku_Bal = objCalculateBalance.getQty_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                    chk_PLot_Bal = objCalculateBalance.getQty_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                    chk_ItemStatus_Bal = objCalculateBalance.getQty_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, New_ItemStatus_Index)

                    chk_Weight_Sku_Bal = objCalculateBalance.getWeight_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                    chk_Weight_PLot_Bal = objCalculateBalance.getWeight_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                    chk_Weight_ItemStatus_Bal = objCalculateBalance.getWeight_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, New_ItemStatus_Index)

                    chk_Volume_Sku_Bal = objCalculateBalance.getVolume_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                    chk_Volume_PLot_Bal = objCalculateBalance.getVolume_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                    chk_Volume_ItemStatus_Bal = objCalculateBalance.getVolume_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, New_ItemStatus_Index)

                    chk_Sku_Location_Bal = objCalculateBalance.getQty_Sku_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, dtRowLocation("To_Location_Index").ToString)
                    chk_PLot_Location_Bal = objCalculateBalance.getQty_PLot_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, dtRowLocation("To_Location_Index").ToString)
                    chk_ItemStatus_Location_Bal = objCalculateBalance.getQty_ItemStatus_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, New_ItemStatus_Index, dtRowLocation("To_Location_Index").ToString)
                    objCalculateBalance = Nothing


                    '-----------------CHECK IN TO DESTINATION LOCATION-----------
                    strSQL = " INSERT INTO tb_Transaction    "
                    strSQL &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Weight_In,Volume_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Qty_Item_In,OrderItem_Price_In,Item_Package_Index) VALUES "
                    strSQL &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Weight_In,@Volume_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Qty_Item_In,@OrderItem_Price_In,@Item_Package_Index)"


                    With SQLServerCommand
                        .Parameters.Clear()
                        Dim objAutoTransaction As New Sy_AutoNumber

                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoTransaction.getSys_Value("Transaction_Index")
                        objAutoTransaction = Nothing
                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = dtRowLocation("BorrowReturn_No").ToString

                        .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dtRowLocation("Lot_No").ToString
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("From_Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("To_Location_Index").ToString
                        ' Tag_No is the kept tag in the whole-row case and the newly drawn one
                        ' after a split, so the in row points at the tag that now holds the stock.
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dtRowLocation("PLot").ToString
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Old_ItemStatus_Index").ToString
                        .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("New_ItemStatus_Index").ToString
                        .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = Val(dtRowLocation("Total_Qty").ToString)
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dtRowLocation("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = CDate(dtRowLocation("BorrowReturn_Date").ToString).ToString("yyyy/MM/dd")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 14
                        .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Total_Qty").ToString)
                        .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Weight").ToString)
                        .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Volume").ToString)

                        .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Item_Qty").ToString)
                        .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = CDbl(dtRowLocation("Price").ToString)
                        .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Item_Package_Index").ToString

                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = chk_Sku_Bal
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = chk_PLot_Bal
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_ItemStatus_Bal

                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = chk_Weight_Sku_Bal
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = chk_Weight_PLot_Bal
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_Weight_ItemStatus_Bal

                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = chk_Volume_Sku_Bal
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = chk_Volume_PLot_Bal
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_Volume_ItemStatus_Bal

                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13" 'Borrow Return
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = dtRowLocation("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dtRowLocation("DocumentType_Index").ToString
                        .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dtRowLocation("str4").ToString
                        .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dtRowLocation("str5").ToString

                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("Order_Index").ToString
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = If(IsDBNull(dtRowLocation("Order_date")), DBNull.Value, CObj(CDate(dtRowLocation("Order_date")).ToString("yyyy/MM/dd")))
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("OrderItem_Index").ToString

                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dtRowLocation("ProductType_Index").ToString

                        .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dtRowLocation("To_Location_Alias").ToString
                        .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dtRowLocation("From_Location_Alias").ToString

                        .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = chk_Sku_Location_Bal
                        .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = chk_PLot_Location_Bal
                        .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = chk_ItemStatus_Location_Bal

                    End With

                    SetSQLString = strSQL
                    SetCommandType() = enuCommandType.Text
                    SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery
                    EXEC_Command()

                    ' Clearing LB prepares the next Fill, so that on the next pass Rows(0) is that
                    ' line's balance row rather than this one.
                    DS.Tables("LB").Clear()
                Next i
            End If
            ' Commit happens once after all lines, so a failure on any line also undoes the moves
            ' of the lines before it.
            myTrans.Commit()
            myTrans.Dispose()
            myTrans = Nothing

            Return pstrBorrowReturn_Index

        Catch ex As Exception
            Try
                ' If Rollback itself fails with a SqlException while the transaction still has a
                ' connection, that error is raised instead of the original. Otherwise the original
                ' exception is rethrown below.
                myTrans.Rollback()
            Catch exSQL As SqlException
                If myTrans.Connection IsNot Nothing Then
                    Throw exSQL
                End If
            End Try
            Throw ex
        Finally
            ' Closes the connection after either commit or rollback.
            disconnectDB()

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Inserts a new return with status 1: the header first, then each line under the new header
    ''' index, all in one transaction. Returns the new index, or an empty string after a rollback.
    ''' Callers detect failure by the empty result, because no exception escapes unless the rollback
    ''' itself fails.
    ''' </summary>
    Public Function SaveBorrowReturn(ByVal objHeader As tb_BorrowReturn _
    , ByVal objLocation() As tb_BorrowReturnLocation) As String

        Dim myTrans As SqlTransaction
        Dim mySQL As String
        mySQL = ""

        ConnectDB()

        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans

        Try
            '------------------ Insert Header -------------------------
            mySQL = " INSERT INTO tb_BorrowReturn (BorrowReturn_Index,BorrowReturn_No,BorrowReturn_Date,Customer_Index,  "
            mySQL &= " Times,Ref_No1,Ref_No2,Comment ,Status,"
            mySQL &= " Str1,Str2,Str3,Str4,Str5, "
            mySQL &= " Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,DocumentType_Index"
            mySQL &= " ,Email, BorrowReturn_Name, Tel,Department_index,Department_Name"
            mySQL &= " ) "

            mySQL &= " Values "

            mySQL &= "  (@BorrowReturn_Index,@BorrowReturn_No,@BorrowReturn_Date,@Customer_Index,"
            mySQL &= " @Times,@Ref_No1,@Ref_No2,@Comment ,@Status,"
            mySQL &= " @Str1,@Str2,@Str3,@Str4,@Str5, "
            mySQL &= " @Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@DocumentType_Index"
            mySQL &= " ,@Email, @BorrowReturn_Name, @Tel,@Department_index,@Department_Name"
            mySQL &= " )"

            '--------------------------------------------------------------------------
            If Trim(objHeader.BorrowReturn_No) = "" Then
                ' A blank or whitespace-only number asks Sy_DocumentNumber for the next number of
                ' the header's document type, with an empty branch string and Nothing as the last
                ' argument.
                Dim objRunning As Sy_DocumentNumber
                Dim strBranch As String = ""
                objRunning = New Sy_DocumentNumber

                _NewBorrowReturn_No = CStr(objRunning.Auto_DocumentType_Number(objHeader.DocumentType_Index, strBranch, Nothing))
                objRunning = Nothing
            Else
                ' A number supplied by the caller is stored as given.
                _NewBorrowReturn_No = objHeader.BorrowReturn_No
            End If
            '--------------------------------------------------------------------------

            With SQLServerCommand
                .Parameters.Clear()

                Dim objAutoNumber As New Sy_AutoNumber
                ' The header index is drawn from Sy_AutoNumber under the key BorrowReturn_Index
                ' and reused for every line below.
                _NewBorrowReturn_Index = objAutoNumber.getSys_Value("BorrowReturn_Index")
                objAutoNumber = Nothing
                .Parameters.Add("@BorrowReturn_Index", SqlDbType.VarChar, 13).Value = _NewBorrowReturn_Index
                .Parameters.Add("@BorrowReturn_No", SqlDbType.VarChar, 50).Value = _NewBorrowReturn_No
                ' Only the date part is stored: the value is formatted as yyyy/MM/dd text, which
                ' the provider converts for SmallDateTime.
                .Parameters.Add("@BorrowReturn_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.BorrowReturn_Date.ToString("yyyy/MM/dd")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
                .Parameters.Add("@Times", SqlDbType.NVarChar, 50).Value = objHeader.Times
                .Parameters.Add("@Ref_No1", SqlDbType.NVarChar, 100).Value = objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.NVarChar, 100).Value = objHeader.Ref_No2
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 510).Value = objHeader.Comment
                ' A new header always starts at status 1, the value
                ' ConfirmBorrowRetrun_Transaction later replaces with 2 and
                ' Cancel_BorrowReturn_Transaction handles in its first case.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = objHeader.Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objHeader.Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = objHeader.DocumentType_Index
                .Parameters.Add("@Email", SqlDbType.NVarChar, 510).Value = objHeader.Email
                .Parameters.Add("@BorrowReturn_Name", SqlDbType.NVarChar, 500).Value = objHeader.BorrowReturn_Name
                .Parameters.Add("@Tel", SqlDbType.NVarChar, 200).Value = objHeader.Tel
                .Parameters.Add("@Department_index", SqlDbType.NVarChar, 13).Value = objHeader.Department_Index
                .Parameters.Add("@Department_Name", SqlDbType.NVarChar, 510).Value = objHeader.Department_name
            End With


            SetSQLString = mySQL
            SetCommandType() = enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

            ' The header is written before the lines, which all carry its index.
            EXEC_Command()

            '---------------------
            For Each dr As tb_BorrowReturnLocation In objLocation
                '----------------------- Insert Detail --------------------------
                mySQL = " insert into tb_BorrowReturnLocation(BorrowReturnLocation_Index,BorrowReturn_Index,Sku_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,From_LocationBalance_Index,To_LocationBalance_Index,MfgDate,ExpDate,PallNo,BorrowLocation_Index,Asset_No,Item_Qty,Price,Package_Index,Item_Package_Index) "

                mySQL &= " values (@BorrowReturnLocation_Index,@BorrowReturn_Index,@Sku_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,Getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@From_LocationBalance_Index,@To_LocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@BorrowLocation_Index,@Asset_No,@Item_Qty,@Price,@Package_Index,@Item_Package_Index)"
                With SQLServerCommand
                    .Parameters.Clear()
                    ' Line indexes come from the caller, unlike the header index, and each line's
                    ' own Status is stored as given.
                    .Parameters.Add("@BorrowReturnLocation_Index", SqlDbType.VarChar, 13).Value = dr.BorrowReturnLocation_Index
                    .Parameters.Add("@BorrowReturn_Index", SqlDbType.VarChar, 13).Value = _NewBorrowReturn_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr.Sku_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dr.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dr.OrderItem_Index
                    .Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.Old_ItemStatus_Index
                    .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.New_ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dr.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = dr.Plot
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dr.Serial_No
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = dr.Tag_No
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = dr.Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = dr.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = dr.Volume
                    .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dr.From_Location_Index
                    .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dr.To_Location_Index
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = dr.Item_Qty
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = dr.Price
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = dr.Package_Index
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dr.Item_Package_Index

                    'protect string into DB is null
                    If CObj(dr.Str1) Is Nothing Then dr.Str1 = ""
                    ' Nothing strings are replaced with empty ones before the parameters read
                    ' them, so these columns receive empty text rather than NULL.
                    If CObj(dr.Str2) Is Nothing Then dr.Str2 = ""
                    If CObj(dr.Str3) Is Nothing Then dr.Str3 = ""
                    If CObj(dr.Str4) Is Nothing Then dr.Str4 = ""
                    If CObj(dr.Str5) Is Nothing Then dr.Str5 = ""

                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = dr.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = dr.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = dr.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = dr.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = dr.Str5.ToString
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = dr.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = dr.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = dr.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = dr.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = dr.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = dr.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = dr.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = dr.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = dr.AssetLocationBalance_Index
                    .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = dr.From_LocationBalance_Index
                    .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = dr.To_LocationBalance_Index
                    ' Manufacture and expiry dates are stored date-only, in the same yyyy/MM/dd
                    ' form as the header date.
                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = dr.MfgDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = dr.ExpDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@PallNo", SqlDbType.VarChar, 100).Value = dr.PallNo
                    ' BorrowLocation_Index gets the same empty-string default, so a line not tied
                    ' to a borrow line stores empty text.
                    If CObj(dr.BorrowLocation_Index) Is Nothing Then dr.BorrowLocation_Index = ""
                    .Parameters.Add("@BorrowLocation_Index", SqlDbType.VarChar, 13).Value = dr.BorrowLocation_Index
                    .Parameters.Add("@Asset_No", SqlDbType.VarChar, 100).Value = dr.Asset_No
                End With


                SetSQLString = mySQL
                SetCommandType() = enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                EXEC_Command()

            Next

            ' Committing after the last line makes the header and all lines appear together; an
            ' empty line array commits the header alone.
            myTrans.Commit()

            Return _NewBorrowReturn_Index

        Catch ex As Exception
            Try
                myTrans.Rollback()
                ' Failure returns an empty string after the rollback instead of raising, so the
                ' caller does not receive the exception text.
                Return ""
            Catch exSQL As SqlException
                If myTrans.Connection IsNot Nothing Then
                    Throw exSQL
                End If
            End Try
        Finally
            disconnectDB()
        End Try

        Return ""

    End Function

    ''' <summary>
    ''' Sets the parent borrow's status from the totals of all its lines. It uses the caller's open
    ''' connection and transaction and neither commits nor closes them. Callers run it after
    ''' changing a line's Return_Qty.
    ''' </summary>
    Private Sub UPDATE_BORROW_STATUS(ByVal strBorrowLocation_Index As String, ByVal myTrans As SqlTransaction)
        '----------------- Check more condition---------------------------
        Dim dtb As DataTable
        Try
            Dim strSQL As String = ""

            ' The aggregate always returns exactly one row, so Rows(0) below exists even when the
            ' borrow line is unknown; isnull turns sums over no rows into 0.
            strSQL = " select  isnull(SUM(Total_Qty) ,0) as Total_Qty,isnull(SUM(Return_Qty) ,0) as Return_Qty"
            strSQL &= " from	tb_BorrowLocation BRL inner join "
            strSQL &= "         tb_Borrow BR ON BR.Borrow_Index = BRL.Borrow_Index"
            ' The borrow is found through the given borrow line, and the sums then cover all of
            ' that borrow's lines. Example: lines of 10 and 5 give Total_Qty 15.
            strSQL &= "  WHERE BR.Borrow_index IN  ( Select top 1 Borrow_index "
            strSQL &= "  		                    From tb_BorrowLocation"
            strSQL &= "  	                        Where BorrowLocation_Index = '" & Replace(strBorrowLocation_Index, "'", "''") & "')"

            ' The command is pointed at the shared connection and the caller's transaction because
            ' this method runs in the middle of the caller's work.
            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = myTrans
                .CommandText = strSQL
                .CommandTimeout = 0
            End With

            dtb = New DataTable
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            ' A new DataTable each call keeps results from earlier calls in the same transaction
            ' out of Rows(0).
            DataAdapter.Fill(dtb)

            ' Three outcomes, compared on the sums: nothing returned gives 2, part returned gives
            ' 3, all returned gives 4. Example with Total_Qty 15: Return_Qty 0 gives 2, 6 gives 3,
            ' 15 gives 4, and 16 matches no branch, so the status stays as it was.
            If dtb.Rows(0)("Return_Qty") = 0 Then
                '----------------- Return = 0 -------------
                strSQL = "  UPDATE tb_Borrow SET"
                strSQL &= "  	Status = 2"
                strSQL &= "  WHERE Borrow_index IN "
                strSQL &= "  	("
                strSQL &= "  		Select top 1 Borrow_index "
                strSQL &= "  		From tb_BorrowLocation"
                strSQL &= "  	    Where BorrowLocation_Index = '" & Replace(strBorrowLocation_Index, "'", "''") & "'"
                strSQL &= "  	)"

                SetSQLString = strSQL
                SetCommandType() = enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                EXEC_Command()
            ElseIf dtb.Rows(0)("Total_Qty") > dtb.Rows(0)("Return_Qty") Then
                '----------------- Total > Return ------------------
                strSQL = "  UPDATE tb_Borrow SET"
                strSQL &= "  	Status = 3"
                strSQL &= "  WHERE Borrow_index IN "
                strSQL &= "  	("
                strSQL &= "  		Select top 1 Borrow_index "
                strSQL &= "  		From tb_BorrowLocation"
                strSQL &= "  	    Where BorrowLocation_Index = '" & Replace(strBorrowLocation_Index, "'", "''") & "'"
                strSQL &= "  	)"

                SetSQLString = strSQL
                SetCommandType() = enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                EXEC_Command()
            ElseIf dtb.Rows(0)("Total_Qty") = dtb.Rows(0)("Return_Qty") Then
                '------------------ Total = Return -------------------
                strSQL = "  UPDATE tb_Borrow SET"
                strSQL &= "  	Status = 4"
                strSQL &= "  WHERE Borrow_index IN "
                strSQL &= "  	("
                strSQL &= "  		Select top 1 Borrow_index "
                strSQL &= "  		From tb_BorrowLocation"
                strSQL &= "  	    Where BorrowLocation_Index = '" & Replace(strBorrowLocation_Index, "'", "''") & "'"
                strSQL &= "  	)"

                SetSQLString = strSQL
                SetCommandType() = enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                EXEC_Command()
            End If
        Catch ex As Exception
            ' There is no rollback here; the caller's handler owns the transaction and rolls it
            ' back.
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Rewrites an existing return in one transaction. The header fields are overwritten and its
    ''' status set back to 1. Then every line is deleted and the given lines are inserted again.
    ''' Returns the header index, or an empty string after a rollback.
    ''' </summary>
    Public Function UpdateBorrowReturn(ByVal objHeader As tb_BorrowReturn _
    , ByVal objLocation() As tb_BorrowReturnLocation) As String
        Dim myTrans As SqlTransaction
        Dim mySQL As String
        Dim dt As New DataTable

        mySQL = ""

        ConnectDB()

        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans

        Try
            '------------------ Update Header ----------------------------------------------------------
            mySQL = "  Update tb_BorrowReturn  SET"
            mySQL &= " BorrowReturn_No=@BorrowReturn_No,BorrowReturn_Date=@BorrowReturn_Date,Customer_Index=@Customer_Index,  "
            mySQL &= " Times=@Times,Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Comment=@Comment ,Status=@Status,"
            mySQL &= " Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
            mySQL &= " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,update_by=@update_by,update_branch=@update_branch,update_date=GetDate()"
            mySQL &= ",Email=@Email,BorrowReturn_Name=@BorrowReturn_Name,Tel=@Tel,Department_Index=@Department_Index,Department_name=@Department_name"
            mySQL &= " WHERE BorrowReturn_Index=@BorrowReturn_Index "
            '----------------------------------------------------------------------------------------------
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@BorrowReturn_Index", SqlDbType.VarChar, 13).Value = objHeader.BorrowReturn_Index
                .Parameters.Add("@BorrowReturn_No", SqlDbType.VarChar, 50).Value = objHeader.BorrowReturn_No
                ' Here the date is passed as a DateTime value with its time, unlike
                ' SaveBorrowReturn, which passes only the date part as text.
                .Parameters.Add("@BorrowReturn_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.BorrowReturn_Date
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
                .Parameters.Add("@Times", SqlDbType.NVarChar, 50).Value = objHeader.Times
                .Parameters.Add("@Ref_No1", SqlDbType.NVarChar, 100).Value = objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.NVarChar, 100).Value = objHeader.Ref_No2
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 510).Value = objHeader.Comment
                ' Status is set back to 1 on every update, whatever it was before.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = objHeader.Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objHeader.Flo5
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Email", SqlDbType.NVarChar, 510).Value = objHeader.Email
                .Parameters.Add("@BorrowReturn_Name", SqlDbType.NVarChar, 250).Value = objHeader.BorrowReturn_Name
                .Parameters.Add("@Tel", SqlDbType.NVarChar, 200).Value = objHeader.Tel
                .Parameters.Add("@Department_Index", SqlDbType.NVarChar, 13).Value = objHeader.Department_Index
                .Parameters.Add("@Department_name", SqlDbType.NVarChar, 510).Value = objHeader.Department_name
            End With


            SetSQLString = mySQL
            SetCommandType() = enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

            EXEC_Command()

            '-------------------
            mySQL = "DELETE FROM tb_BorrowReturnLocation "
            ' Deleting all lines first means lines left out of objLocation are removed, and the
            ' others come back with the indexes the caller supplies.
            mySQL &= " WHERE BorrowReturn_Index ='" & Replace(objHeader.BorrowReturn_Index, "'", "''") & "' "

            connectDB()
            SetSQLString = mySQL
            SetCommandType() = enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

            EXEC_Command()

            For Each dr As tb_BorrowReturnLocation In objLocation
                mySQL = " insert into tb_BorrowReturnLocation(BorrowReturnLocation_Index,BorrowReturn_Index,Sku_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,From_LocationBalance_Index,To_LocationBalance_Index,MfgDate,ExpDate,PallNo,BorrowLocation_Index,Asset_No,Item_Qty,Price,Package_Index,Item_Package_Index) "
                mySQL &= " values (@BorrowReturnLocation_Index,@BorrowReturn_Index,@Sku_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,Getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@From_LocationBalance_Index,@To_LocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@BorrowLocation_Index,@Asset_No,@Item_Qty,@Price,@Package_Index,@Item_Package_Index)"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@BorrowReturnLocation_Index", SqlDbType.VarChar, 13).Value = dr.BorrowReturnLocation_Index
                    ' Lines attach to the header index the caller passed in, since no new index is
                    ' drawn on update.
                    .Parameters.Add("@BorrowReturn_Index", SqlDbType.VarChar, 13).Value = objHeader.BorrowReturn_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr.Sku_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dr.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dr.OrderItem_Index
                    .Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.Old_ItemStatus_Index
                    .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.New_ItemStatus_Index

                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dr.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = dr.Plot
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dr.Serial_No
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = dr.Tag_No
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = dr.Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = dr.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = dr.Volume
                    .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dr.From_Location_Index
                    .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dr.To_Location_Index
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = dr.Item_Qty
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = dr.Price

                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = dr.Package_Index
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dr.Item_Package_Index
                    'protect string into DB is null
                    If CObj(dr.Str1) Is Nothing Then dr.Str1 = ""
                    If CObj(dr.Str2) Is Nothing Then dr.Str2 = ""
                    If CObj(dr.Str3) Is Nothing Then dr.Str3 = ""
                    If CObj(dr.Str4) Is Nothing Then dr.Str4 = ""
                    If CObj(dr.Str5) Is Nothing Then dr.Str5 = ""

                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = dr.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = dr.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = dr.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = dr.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = dr.Str5.ToString
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = dr.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = dr.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = dr.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = dr.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = dr.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = dr.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = dr.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = dr.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = dr.AssetLocationBalance_Index
                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = dr.MfgDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = dr.ExpDate.ToString("yyyy/MM/dd")
                    .Parameters.Add("@PallNo", SqlDbType.VarChar, 200).Value = dr.PallNo
                    .Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = dr.From_LocationBalance_Index
                    .Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = dr.To_LocationBalance_Index
                    .Parameters.Add("@Asset_No", SqlDbType.VarChar, 50).Value = dr.Asset_No
                    ' No empty-string default is applied to BorrowLocation_Index before this
                    ' parameter, unlike the Str columns above.
                    .Parameters.Add("@BorrowLocation_Index", SqlDbType.VarChar, 13).Value = dr.BorrowLocation_Index
                End With

                SetSQLString = mySQL
                SetCommandType() = enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                EXEC_Command()

            Next

            myTrans.Commit()

            ' Returns the same index that came in, as the sign that every step committed.
            Return objHeader.BorrowReturn_Index

        Catch ex As Exception
            Try
                myTrans.Rollback()
                Return ""

            Catch exSQL As SqlException
                If myTrans.Connection IsNot Nothing Then
                    Throw exSQL
                End If

            End Try

        Finally
            disconnectDB()

        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Adds Total_Qty to a borrow line's Return_Qty for ADDNEW or its aliases, or subtracts it for
    ''' DELETE or its aliases. It then recomputes the borrow's status, all in its own transaction.
    ''' On error it rolls back and rethrows.
    ''' </summary>
    Public Sub UPDATEBORROW_ALLSTATUS(ByVal BorrowLocation_Index As String, ByVal Total_Qty As Double, ByVal oReturn_Borrow As enuReturn_Borrow)
        Dim myTrans As SqlTransaction
        Dim strSQL As String = ""

        connectDB()
        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans
        Try
            ' A value other than 0 or 1 matches neither case, so only the status recalculation
            ' runs.
            Select Case oReturn_Borrow
                Case enuReturn_Borrow.ADDNEW
                    '---------- Update Borrow Iteam's Status ------------------
                    strSQL = " UPDATE tb_BorrowLocation SET "
                    ' isnull lets a line with no Return_Qty yet start from 0. Example: Return_Qty
                    ' 3 plus Total_Qty 2 gives 5, and NULL plus 2 gives 2.
                    strSQL &= " Return_Qty = isnull(Return_Qty,0)  + @Return_Qty"
                    strSQL &= " WHERE BorrowLocation_Index = @BorrowLocation_Index "
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Return_Qty", SqlDbType.Float, 8).Value = Total_Qty
                        .Parameters.Add("@BorrowLocation_Index", SqlDbType.NVarChar, 13).Value = BorrowLocation_Index
                    End With
                    SetSQLString = strSQL
                    SetCommandType() = enuCommandType.Text
                    SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                    EXEC_Command()


                Case enuReturn_Borrow.DELETE
                    '---------- Update Borrow Iteam's Status ------------------
                    strSQL = " UPDATE tb_BorrowLocation SET "
                    ' The mirror step: the same amount comes off again. Example: Return_Qty 5
                    ' minus 2 gives 3.
                    strSQL &= " Return_Qty = isnull(Return_Qty,0)  - @Return_Qty"
                    strSQL &= " WHERE BorrowLocation_Index = @BorrowLocation_Index "
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Return_Qty", SqlDbType.Float, 8).Value = Total_Qty
                        .Parameters.Add("@BorrowLocation_Index", SqlDbType.NVarChar, 13).Value = BorrowLocation_Index
                    End With
                    SetSQLString = strSQL
                    SetCommandType() = enuCommandType.Text
                    SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                    EXEC_Command()

            End Select
            '----------------- Check more condition---------------------------
            Call UPDATE_BORROW_STATUS(BorrowLocation_Index, myTrans)

            ' The status recalculation runs before this commit, so the quantity and the borrow
            ' status change together or not at all.
            myTrans.Commit()

            myTrans.Dispose()
            myTrans = Nothing
        Catch ex As Exception
            ' Rollback runs before the rethrow; disconnectDB in Finally then closes the
            ' connection.
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Removes one return line inside a transaction. The line is read within that transaction, then
    ''' deleted. No balance, reserve or borrow quantity is changed here.
    ''' </summary>
    Public Sub Delete_BorrowReturnLocation(ByVal BorrowReturnLocation_Index As String)
        Dim myTrans As SqlTransaction
        Dim mySQL As String
        Dim dt As New DataTable

        mySQL = ""

        ConnectDB()
        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans
        Try
            mySQL = " select * from tb_BorrowReturnLocation "
            mySQL &= " WHERE BorrowReturnLocation_Index ='" & Replace(BorrowReturnLocation_Index, "'", "''") & "' "

            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = myTrans
                .CommandText = mySQL
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            DataAdapter.Fill(dt)
            '---------------------------------
            mySQL = "DELETE FROM tb_BorrowReturnLocation  "
            mySQL &= " WHERE BorrowReturnLocation_Index ='" & Replace(BorrowReturnLocation_Index, "'", "''") & "' "

            connectDB()
            SetSQLString = mySQL
            SetCommandType() = enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

            EXEC_Command()

            myTrans.Commit()

        Catch ex As Exception
            Try
                myTrans.Rollback()
                Throw ex

            Catch exSQL As SqlException
                If myTrans.Connection IsNot Nothing Then
                    Throw exSQL
                End If

            End Try
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Cancels a return without undoing stock moves. It marks the lines and the header -1 and
    ''' records who cancelled and when. For each line it lowers the reserve columns of its asset
    ''' balance and location balance by the line's amounts, then resets the borrow's status.
    ''' Return_Qty is left unchanged. Returns True on commit, False after a rollback.
    ''' </summary>
    Public Function Cancel_BorrowReturn(ByVal BorrowReturn_Index As String) As Boolean
        Dim myTrans As SqlTransaction
        Dim mySQL As String
        Dim dt As New DataTable

        mySQL = ""

        ConnectDB()
        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans
        Try
            ' The lines are read before they are marked, so the loop below has their amounts and
            ' balance indexes.
            mySQL = " select * from tb_BorrowReturnLocation "
            mySQL &= " WHERE BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "' "

            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = myTrans
                .CommandText = mySQL
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            DataAdapter.Fill(dt)
            '---------- Delete Borrow Return item's Location-------------------
            mySQL = "UPDATE tb_BorrowReturnLocation "
            mySQL &= " SET status =-1 "
            mySQL &= " WHERE BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "'"
            With SQLServerCommand
                .CommandText = mySQL
                ' These statements call ExecuteNonQuery on the shared command directly, relying on
                ' the connection and transaction set in the With block above.
                .ExecuteNonQuery()
            End With
            '---------- Delete Borrow Return's Status ---------------
            mySQL = "UPDATE tb_BorrowReturn "
            mySQL &= " SET status =-1 "
            ' Quotes in the user name are doubled because it is concatenated into the SQL text;
            ' the branch id is added as a bare number.
            mySQL &= " ,cancel_by = '" & WV_UserName.Replace("'", "''") & "'"
            mySQL &= " ,cancel_date = getdate()"
            mySQL &= " ,cancel_branch = " & WV_Branch_ID
            mySQL &= " WHERE BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "'"
            With SQLServerCommand
                .CommandText = mySQL
                .ExecuteNonQuery()
            End With



            ' Lines are handled one at a time: the asset reserve, then the location reserve, then
            ' the borrow status from the line's borrow line.
            For Each dr As DataRow In dt.Rows
                '---------- Update Asset Location Balance's Reserve ------------------
                mySQL = "UPDATE tb_AssetLocationBalance "
                ' Amounts are concatenated from the line's columns. Example: a line of 5 on an
                ' asset balance reserving 12 leaves 7.
                mySQL &= " SET ReserveQty = ReserveQty - " & dr("Total_Qty").ToString
                mySQL &= " ,ReserveWeight = ReserveWeight - " & dr("Weight").ToString
                mySQL &= " ,ReserveVolume = ReserveVolume - " & dr("Volume").ToString
                mySQL &= " ,ReserveQty_Item = ReserveQty_Item - " & dr("Item_Qty").ToString
                mySQL &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price - " & dr("Price").ToString
                ' Str1 and Str2 of the asset balance are emptied along with the reserve.
                mySQL &= " ,Str1 ='',Str2 =''"
                mySQL &= " WHERE AssetLocationBalance_Index ='" & dr("AssetLocationBalance_Index").ToString & "'"

                With SQLServerCommand
                    .CommandText = mySQL
                    .ExecuteNonQuery()
                End With
                '---------- Update Location Balance's Reserve ------------------
                Dim strLocationBalance_Index As String = dr("To_LocationBalance_Index").ToString
                ' The reserve is released on the destination row when the line has one, and
                ' otherwise on the source row.
                If strLocationBalance_Index = "" Then
                    strLocationBalance_Index = dr("From_LocationBalance_Index").ToString
                End If
                mySQL = "UPDATE tb_LocationBalance "
                mySQL &= " SET ReserveQty = ReserveQty - " & dr("Total_Qty").ToString
                mySQL &= " ,ReserveWeight = ReserveWeight - " & dr("Weight").ToString
                mySQL &= " ,ReserveVolume = ReserveVolume - " & dr("Volume").ToString
                mySQL &= " ,ReserveQty_Item = ReserveQty_Item - " & dr("Item_Qty").ToString
                mySQL &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price - " & dr("Price").ToString
                mySQL &= " WHERE LocationBalance_Index ='" & strLocationBalance_Index & "'"
                With SQLServerCommand
                    .CommandText = mySQL
                    .ExecuteNonQuery()
                End With
                '-------------- UPDATE TO PARTIAL
                mySQL = "  UPDATE tb_Borrow SET"
                ' Each of the three updates uses HAVING on sums taken over the single borrow line
                ' named by the return line, not over all lines of the borrow. The three conditions
                ' exclude each other, so at most one status is set.
                mySQL &= "  	Status = 3"
                mySQL &= "  WHERE Borrow_index IN "
                mySQL &= "  	("
                mySQL &= "  		Select Borrow_index "
                mySQL &= "  		From tb_BorrowLocation"
                mySQL &= "  	    Where BorrowLocation_Index = '" & dr("BorrowLocation_Index").ToString & "'"
                mySQL &= "  		Group by Borrow_index "
                ' Status 3 when something is returned and at least 1 is still out. Example:
                ' Total_Qty 10 with Return_Qty 4 leaves 6 out.
                mySQL &= "  		Having (Sum(Total_Qty) - Sum(Return_Qty)) >= 1 And Sum(Return_Qty) > 0 "
                mySQL &= "  	)"
                SetSQLString = mySQL
                SetCommandType() = enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                EXEC_Command()
                '------------------ UPDATE TO RETURN
                mySQL = "  UPDATE tb_Borrow SET"
                mySQL &= "  	Status = 4"
                mySQL &= "  WHERE Borrow_index IN "
                mySQL &= "  	("
                mySQL &= "  		Select Borrow_index "
                mySQL &= "  		From tb_BorrowLocation"
                mySQL &= "  	    Where BorrowLocation_Index = '" & dr("BorrowLocation_Index").ToString & "'"
                mySQL &= "  		Group by Borrow_index "
                ' Status 4 when something is returned and nothing is left out. Example: Total_Qty
                ' 10 with Return_Qty 10.
                mySQL &= "  		Having (Sum(Total_Qty) - Sum(Return_Qty)) = 0 And Sum(Return_Qty) > 0 "
                mySQL &= "  	)"
                SetSQLString = mySQL
                SetCommandType() = enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                EXEC_Command()
                '--------------- UPDATE TO CONFIRM
                mySQL = "  UPDATE tb_Borrow SET"
                mySQL &= "  	Status = 2"
                mySQL &= "  WHERE Borrow_index IN "
                mySQL &= "  	("
                mySQL &= "  		Select Borrow_index "
                mySQL &= "  		From tb_BorrowLocation"
                mySQL &= "  	    Where BorrowLocation_Index = '" & dr("BorrowLocation_Index").ToString & "'"
                mySQL &= "  		Group by Borrow_index "
                ' Status 2 when nothing is returned. A line with some returned and less than 1
                ' still out, such as Return_Qty 9.5 of 10, matches none of the three.
                mySQL &= "  		Having Sum(Return_Qty) = 0 "
                mySQL &= "  	)"
                SetSQLString = mySQL
                SetCommandType() = enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                EXEC_Command()
            Next
            myTrans.Commit()
            ' Assigning the function name sets the return value, and the method ends after
            ' Finally.
            Cancel_BorrowReturn = True

        Catch ex As Exception
            Try
                myTrans.Rollback()
                ' Returns False after the rollback. A SqlException from Rollback while the
                ' transaction still has a connection is raised instead.
                Return False

            Catch exSQL As SqlException
                If myTrans.Connection IsNot Nothing Then
                    Throw exSQL
                End If

            End Try
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Cancels a return according to its status. At status 1 it releases source reserves and takes
    ''' each line's quantity off its borrow line. At status 2 it moves stock back to the source rows
    ''' and writes negated out and in journal rows, then reduces Return_Qty. Both paths mark
    ''' everything -1 and recompute the borrow status; other statuses only commit. Returns True on
    ''' commit, False after rollback.
    ''' </summary>
    Public Function Cancel_BorrowReturn_Transaction(ByVal BorrowReturn_Index As String) As Boolean
        Dim strSQL As String = ""
        Dim myTrans As SqlTransaction

        Dim dt As New DataTable

        strSQL = ""

        ConnectDB()
        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans
        '---------------------------------------------
        Dim chk_Sku_Bal As Double = 0
        Dim chk_PLot_Bal As Double
        Dim chk_ItemStatus_Bal As Double
        Dim chk_Weight_Sku_Bal As Double = 0
        Dim chk_Weight_PLot_Bal As Double
        Dim chk_Weight_ItemStatus_Bal As Double
        Dim chk_Volume_Sku_Bal As Double
        Dim chk_Volume_PLot_Bal As Double
        Dim chk_Volume_ItemStatus_Bal As Double
        Dim chk_Sku_Location_Bal As Double
        Dim chk_PLot_Location_Bal As Double
        Dim chk_ItemStatus_Location_Bal As Double

        Dim Connection_Customer_Index As String = ""
        Dim Connection_PLot As String = ""
        Dim Old_ItemStatus_Index As String = ""
        Dim New_ItemStatus_Index As String = ""
        Dim Connection_Sku_Index As String = ""

        '---------------------------------------------
        Try
            ' One row per line, each carrying the header's status, number, date, customer,
            ' document type and Str4/Str5. Order date, both location aliases and product type are
            ' joined in too, so the journal rows need no further lookups.
            strSQL = " select  BR.Status,BR.BorrowReturn_No,BR.BorrowReturn_Date,BR.Customer_Index,BR.DocumentType_Index,BR.Str4,BR.Str5,O.Order_Date "
            strSQL &= "         ,L1.Location_Alias as From_Location_Alias,L2.Location_Alias as To_Location_Alias,ProductType.ProductType_index,BRL.* "
            strSQL &= " from	tb_BorrowReturnLocation BRL inner join "
            strSQL &= "         tb_BorrowReturn BR ON BR.BorrowReturn_Index = BRL.BorrowReturn_Index left outer join "
            strSQL &= "         tb_Order O ON O.Order_Index = BRL.Order_Index left outer join "
            strSQL &= "         ms_Location L1 ON L1.Location_Index = BRL.From_Location_Index  left outer join "
            strSQL &= "         ms_Location L2 ON L2.Location_Index = BRL.To_Location_Index  left outer join "
            strSQL &= "         ms_Sku SKU ON SKU.Sku_Index = BRL.Sku_Index left outer join "
            strSQL &= "         ms_Product Product ON Product.Product_Index = SKU.Product_Index  left outer join "
            strSQL &= "         ms_ProductType ProductType ON ProductType.ProductType_Index = Product.ProductType_Index "
            strSQL &= " WHERE   BR.BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "' "

            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = myTrans
                .CommandText = strSQL
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans

            DataAdapter.Fill(dt)


            ' The status is taken from the first row. It comes from the header, so every row has
            ' the same value. With no lines, Rows(0) throws, the transaction rolls back and the
            ' method returns False.
            Select Case dt.Rows(0)("Status")
                Case 1
                    '---------- Delete Borrow Return item's Location-------------------
                    strSQL = "UPDATE tb_BorrowReturnLocation "
                    ' Lines and header are marked -1 first; the loop below still works from the
                    ' rows read before.
                    strSQL &= " SET status =-1 "
                    strSQL &= " WHERE BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "'"
                    With SQLServerCommand
                        .CommandText = strSQL
                        .ExecuteNonQuery()
                    End With
                    '---------- Delete Borrow Return's Status ---------------
                    strSQL = "UPDATE tb_BorrowReturn "
                    strSQL &= " SET status =-1 "
                    strSQL &= " ,cancel_by = '" & WV_UserName.Replace("'", "''") & "'"
                    strSQL &= " ,cancel_date = getdate()"
                    strSQL &= " ,cancel_branch = " & WV_Branch_ID
                    strSQL &= " WHERE BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "'"
                    With SQLServerCommand
                        .CommandText = strSQL
                        .ExecuteNonQuery()
                    End With

                    For Each dr As DataRow In dt.Rows
                        '---------- Update Location Balance's Reserve ------------------
                        strSQL = "UPDATE tb_LocationBalance "
                        ' Status 1 lines lower the reserve on their source balance row only, by
                        ' the line's amounts.
                        strSQL &= " SET ReserveQty = ReserveQty - " & dr("Total_Qty").ToString
                        strSQL &= " ,ReserveWeight = ReserveWeight - " & dr("Weight").ToString
                        strSQL &= " ,ReserveVolume = ReserveVolume - " & dr("Volume").ToString
                        strSQL &= " ,ReserveQty_Item = ReserveQty_Item - " & dr("Item_Qty").ToString
                        strSQL &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price - " & dr("Price").ToString
                        strSQL &= " WHERE LocationBalance_Index ='" & dr("From_LocationBalance_Index").ToString & "'"

                        With SQLServerCommand
                            .CommandText = strSQL
                            .ExecuteNonQuery()
                        End With

                        '----------------- Update Borrow Qty in Borrow Location -----------------
                        strSQL = " UPDATE tb_BorrowLocation SET "
                        ' Takes the line's quantity back off the borrow line before the status is
                        ' recomputed. Example: Return_Qty 8 minus a line of 3 leaves 5.
                        strSQL &= " Return_Qty = isnull(Return_Qty,0)  - @Return_Qty"
                        strSQL &= " WHERE BorrowLocation_Index = @BorrowLocation_Index "
                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@Return_Qty", SqlDbType.Float, 8).Value = dr("Total_Qty")
                            .Parameters.Add("@BorrowLocation_Index", SqlDbType.NVarChar, 13).Value = dr("BorrowLocation_Index").ToString
                        End With
                        SetSQLString = strSQL
                        SetCommandType() = enuCommandType.Text
                        SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                        EXEC_Command()

                        '----------------- Check more condition---------------------------
                        Call UPDATE_BORROW_STATUS(dr("BorrowLocation_Index").ToString, myTrans)
                    Next

                ' Status 2 is the value the confirm sets after moving the stock, so each line's
                ' move is reversed before its journal rows are written.
                Case 2
                    '---------- Delete Borrow Return item's Location-------------------
                    strSQL = "UPDATE tb_BorrowReturnLocation "
                    strSQL &= " SET status =-1 "
                    strSQL &= " WHERE BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "'"
                    With SQLServerCommand
                        .CommandText = strSQL
                        .ExecuteNonQuery()
                    End With
                    '---------- Delete Borrow Return's Status ---------------
                    strSQL = "UPDATE tb_BorrowReturn "
                    strSQL &= " SET status =-1 "
                    strSQL &= " ,cancel_by = '" & WV_UserName.Replace("'", "''") & "'"
                    strSQL &= " ,cancel_date = getdate()"
                    strSQL &= " ,cancel_branch = " & WV_Branch_ID
                    strSQL &= " WHERE BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "'"
                    With SQLServerCommand
                        .CommandText = strSQL
                        .ExecuteNonQuery()
                    End With

                    ' These fields feed the CalculateBalance reads for this line.
                    For Each dr As DataRow In dt.Rows
                        Connection_Customer_Index = dr("Customer_Index").ToString
                        Connection_PLot = dr("PLot").ToString
                        Old_ItemStatus_Index = dr("Old_ItemStatus_Index").ToString
                        New_ItemStatus_Index = dr("New_ItemStatus_Index").ToString
                        Connection_Sku_Index = dr("Sku_Index").ToString

                        ' Equal indexes mark the confirm's whole-row case, where the source row
                        ' itself was relocated. The cancel restores only its old item status and
                        ' source location.
                        If dr("From_LocationBalance_Index").ToString = dr("To_LocationBalance_Index").ToString Then
                            strSQL = "UPDATE tb_LocationBalance "
                            strSQL &= " SET ItemStatus_Index = '" & dr("Old_ItemStatus_Index").ToString & "'"
                            strSQL &= "     ,Location_Index =  '" & dr("From_Location_Index").ToString & "'"
                            strSQL &= " WHERE LocationBalance_Index ='" & dr("From_LocationBalance_Index").ToString & "'"
                            With SQLServerCommand
                                .CommandText = strSQL
                                .ExecuteNonQuery()
                            End With
                        Else
                            '---------- Update Location Balance's ------------------
                            strSQL = "UPDATE tb_LocationBalance "
                            ' Split case: the destination row gives up the line's amounts and the
                            ' source row gets them back. Example: a split of 4 from 10 left rows
                            ' of 6 and 4; this step brings them to 0 and 10.
                            strSQL &= " SET Qty_Bal = Qty_Bal - " & dr("Total_Qty").ToString
                            strSQL &= "     ,Weight_Bal = Weight_Bal - " & dr("Weight").ToString
                            strSQL &= "     ,Volume_Bal = Volume_Bal - " & dr("Volume").ToString
                            strSQL &= "     ,Qty_Item_Bal = Qty_Item_Bal - " & dr("Item_Qty").ToString
                            strSQL &= "     ,OrderItem_Price_Bal = OrderItem_Price_Bal - " & dr("Price").ToString
                            strSQL &= " WHERE LocationBalance_Index ='" & dr("To_LocationBalance_Index").ToString & "'"

                            With SQLServerCommand
                                .CommandText = strSQL
                                .ExecuteNonQuery()
                            End With

                            Dim objCalLocationBalance As New CalculateBalance
                            ' setQty_Recieve_Package runs on each row right after its amounts
                            ' change, with this transaction.
                            objCalLocationBalance.setQty_Recieve_Package(Connection, myTrans, dr("To_LocationBalance_Index").ToString)

                            '---------- Update Location Balance's ------------------
                            strSQL = "UPDATE tb_LocationBalance "
                            ' The source row gets the amounts back together with its old item
                            ' status and source location, as in the whole-row case.
                            strSQL &= " SET Qty_Bal = Qty_Bal + " & dr("Total_Qty").ToString
                            strSQL &= "     ,Weight_Bal = Weight_Bal + " & dr("Weight").ToString
                            strSQL &= "     ,Volume_Bal = Volume_Bal + " & dr("Volume").ToString
                            strSQL &= "     ,Qty_Item_Bal = Qty_Item_Bal + " & dr("Item_Qty").ToString
                            strSQL &= "     ,OrderItem_Price_Bal = OrderItem_Price_Bal + " & dr("Price").ToString
                            strSQL &= "     ,ItemStatus_Index = '" & dr("Old_ItemStatus_Index").ToString & "'"
                            strSQL &= "     ,Location_Index =  '" & dr("From_Location_Index").ToString & "'"
                            strSQL &= " WHERE LocationBalance_Index ='" & dr("From_LocationBalance_Index").ToString & "'"
                            With SQLServerCommand
                                .CommandText = strSQL
                                .ExecuteNonQuery()
                            End With

                            objCalLocationBalance.setQty_Recieve_Package(Connection, myTrans, dr("From_LocationBalance_Index").ToString)
                            objCalLocationBalance = Nothing


                        End If

                        '------------------------------------
                        Dim objCalculateBalance As New CalculateBalance

                        ' The first row's balances are read after the reversal, for the old status
                        ' at the source location, and negatives are written as 0, as in the
                        ' confirm.
                        chk_Sku_Bal = objCalculateBalance.getQty_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                        chk_PLot_Bal = objCalculateBalance.getQty_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                        chk_ItemStatus_Bal = objCalculateBalance.getQty_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index)
                        If chk_Sku_Bal < 0 Then chk_Sku_Bal = 0
                        If chk_PLot_Bal < 0 Then chk_PLot_Bal = 0
                        If chk_ItemStatus_Bal < 0 Then chk_ItemStatus_Bal = 0

                        chk_Weight_Sku_Bal = objCalculateBalance.getWeight_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                        chk_Weight_PLot_Bal = objCalculateBalance.getWeight_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                        chk_Weight_ItemStatus_Bal = objCalculateBalance.getWeight_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index)
                        If chk_Weight_Sku_Bal < 0 Then chk_Weight_Sku_Bal = 0
                        If chk_Weight_PLot_Bal < 0 Then chk_Weight_PLot_Bal = 0
                        If chk_Weight_ItemStatus_Bal < 0 Then chk_Weight_ItemStatus_Bal = 0

                        chk_Volume_Sku_Bal = objCalculateBalance.getVolume_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                        chk_Volume_PLot_Bal = objCalculateBalance.getVolume_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                        chk_Volume_ItemStatus_Bal = objCalculateBalance.getVolume_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index)
                        If chk_Volume_Sku_Bal < 0 Then chk_Volume_Sku_Bal = 0
                        If chk_Volume_PLot_Bal < 0 Then chk_Volume_PLot_Bal = 0
                        If chk_Volume_ItemStatus_Bal < 0 Then chk_Volume_ItemStatus_Bal = 0

                        '-----------------------------------------------------------
                        chk_Sku_Location_Bal = objCalculateBalance.getQty_Sku_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, dr("From_Location_Index").ToString)
                        chk_PLot_Location_Bal = objCalculateBalance.getQty_PLot_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, dr("From_Location_Index").ToString)
                        chk_ItemStatus_Location_Bal = objCalculateBalance.getQty_ItemStatus_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index, dr("From_Location_Index").ToString)
                        If chk_Sku_Location_Bal < 0 Then chk_Sku_Location_Bal = 0
                        If chk_PLot_Location_Bal < 0 Then chk_PLot_Location_Bal = 0
                        If chk_ItemStatus_Location_Bal < 0 Then chk_ItemStatus_Location_Bal = 0
                        '---------------------------------------------------------------------------
                        objCalculateBalance = Nothing

                        '------------ SELECT TAG NO ------------------
                        strSQL = " SELECT   TAG_NO  FROM  tb_LocationBalance   where LocationBalance_Index ='" & dr("From_LocationBalance_Index").ToString & "'  "

                        With SQLServerCommand
                            .Connection = Me.Connection
                            .Transaction = myTrans
                            .CommandText = strSQL
                            .CommandTimeout = 0
                        End With
                        DataAdapter.SelectCommand = SQLServerCommand
                        DataAdapter.SelectCommand.Transaction = myTrans
                        ' tbl0 is cleared before each Fill, so Rows(0) is this line's source row
                        ' rather than one from an earlier line. If no such row exists, Rows(0)
                        ' throws and the whole cancel rolls back.
                        If DS.Tables.Contains("tbl0") Then DS.Tables("tbl0").Rows.Clear()
                        DataAdapter.Fill(DS, "tbl0")

                        ' The column order differs from the confirm's out statement, but values
                        ' are bound by parameter name, so the order does not matter.
                        strSQL = " INSERT INTO tb_Transaction    "
                        strSQL &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Weight_Out,Volume_Out,Qty_Item_Out,OrderItem_Price_Out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                        strSQL &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Weight_Out,@Volume_Out,@Qty_Item_Out,@OrderItem_Price_Out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"

                        '------------ INSERT DATA TO TRANSCACTION -----------------
                        With SQLServerCommand
                            .Parameters.Clear()

                            Dim objAutoTransaction As New Sy_AutoNumber

                            .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoTransaction.getSys_Value("Transaction_Index")
                            objAutoTransaction = Nothing

                            .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = dr("BorrowReturn_No").ToString
                            .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr("Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dr("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dr("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dr("To_Location_Index").ToString
                            ' The tag comes from the source balance row, which held the original
                            ' tag in both the whole-row and the split case.
                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl0").Rows(0)("TAG_No").ToString
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dr("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr("Old_ItemStatus_Index").ToString
                            .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr("New_ItemStatus_Index").ToString
                            ' All amounts are negated, so the cancel rows offset the confirm's
                            ' rows. Example: a line of 5 gives Qty_Out -5 here and Qty_In -5 in
                            ' the second row.
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = -CDbl(dr("Total_Qty").ToString)
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dr("Serial_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                            ' Unlike the confirm, the header date is passed as read, time of day
                            ' included.
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = dr("BorrowReturn_Date")
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 14
                            .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = -CDbl(dr("Total_Qty").ToString)
                            .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = -CDbl(dr("Weight").ToString)
                            .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = -CDbl(dr("Volume").ToString)

                            .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = -CDbl(dr("Item_Qty").ToString)
                            .Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = -CDbl(dr("Price").ToString)
                            .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dr("Item_Package_Index").ToString
                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = chk_Sku_Bal
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = chk_PLot_Bal
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_ItemStatus_Bal

                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = chk_Weight_Sku_Bal
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = chk_Weight_PLot_Bal
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_Weight_ItemStatus_Bal

                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = chk_Volume_Sku_Bal
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = chk_Volume_PLot_Bal
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_Volume_ItemStatus_Bal

                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13" 'Borrow Return
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = dr("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dr("DocumentType_Index").ToString
                            .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dr("str4").ToString
                            .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dr("str5").ToString

                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dr("Order_Index").ToString
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = If(IsDBNull(dr("Order_date")), DBNull.Value, CObj(CDate(dr("Order_date")).ToString("yyyy/MM/dd")))
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dr("OrderItem_Index").ToString

                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dr("ProductType_Index").ToString

                            .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dr("To_Location_Alias").ToString
                            .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dr("From_Location_Alias").ToString

                            .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = chk_Sku_Location_Bal
                            .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = chk_PLot_Location_Bal
                            .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = chk_ItemStatus_Location_Bal

                        End With
                        SetSQLString = strSQL
                        SetCommandType() = enuCommandType.Text
                        SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                        EXEC_Command()

                        '----------------------------------------------------
                        objCalculateBalance = New CalculateBalance
                        ' The second row's SKU, lot and item-status balances are read for the new
                        ' status.
                        chk_Sku_Bal = objCalculateBalance.getQty_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                        chk_PLot_Bal = objCalculateBalance.getQty_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                        chk_ItemStatus_Bal = objCalculateBalance.getQty_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, New_ItemStatus_Index)

                        chk_Weight_Sku_Bal = objCalculateBalance.getWeight_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                        chk_Weight_PLot_Bal = objCalculateBalance.getWeight_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                        chk_Weight_ItemStatus_Bal = objCalculateBalance.getWeight_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, New_ItemStatus_Index)

                        chk_Volume_Sku_Bal = objCalculateBalance.getVolume_Sku_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index)
                        chk_Volume_PLot_Bal = objCalculateBalance.getVolume_PLot_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot)
                        chk_Volume_ItemStatus_Bal = objCalculateBalance.getVolume_ItemStatus_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, New_ItemStatus_Index)

                        ' The second row's location balances are taken again at the source
                        ' location and with the old status, not at the destination.
                        chk_Sku_Location_Bal = objCalculateBalance.getQty_Sku_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, dr("From_Location_Index").ToString)
                        chk_PLot_Location_Bal = objCalculateBalance.getQty_PLot_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, dr("From_Location_Index").ToString)
                        chk_ItemStatus_Location_Bal = objCalculateBalance.getQty_ItemStatus_Location_Bal(Connection, myTrans, Connection_Customer_Index, Connection_Sku_Index, Connection_PLot, Old_ItemStatus_Index, dr("From_Location_Index").ToString)
                        objCalculateBalance = Nothing

                        strSQL = " INSERT INTO tb_Transaction    "
                        strSQL &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Weight_In,Volume_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Qty_Item_In,OrderItem_Price_In,Item_Package_Index) VALUES "
                        strSQL &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Weight_In,@Volume_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Qty_Item_In,@OrderItem_Price_In,@Item_Package_Index)"

                        With SQLServerCommand
                            .Parameters.Clear()

                            Dim objAutoTransaction As New Sy_AutoNumber

                            .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoTransaction.getSys_Value("Transaction_Index")
                            objAutoTransaction = Nothing

                            .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = dr("BorrowReturn_No").ToString
                            .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr("Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dr("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dr("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dr("To_Location_Index").ToString
                            ' This row takes the tag stored on the line, whereas the first row
                            ' took it from the source balance row.
                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = dr("Tag_No").ToString
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dr("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr("Old_ItemStatus_Index").ToString
                            .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr("New_ItemStatus_Index").ToString
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = -CDbl(dr("Total_Qty").ToString)
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dr("Serial_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = dr("BorrowReturn_Date")
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 14
                            ' The second row carries the negated amounts in the _In columns.
                            .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = -CDbl(dr("Total_Qty").ToString)
                            .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = -CDbl(dr("Weight").ToString)
                            .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = -CDbl(dr("Volume").ToString)

                            .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = -CDbl(dr("Item_Qty").ToString)
                            .Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = -CDbl(dr("Price").ToString)
                            .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dr("Item_Package_Index").ToString
                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = chk_Sku_Bal
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = chk_PLot_Bal
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_ItemStatus_Bal

                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = chk_Weight_Sku_Bal
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = chk_Weight_PLot_Bal
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_Weight_ItemStatus_Bal

                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = chk_Volume_Sku_Bal
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = chk_Volume_PLot_Bal
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = chk_Volume_ItemStatus_Bal

                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13" 'Borrow Return
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = dr("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dr("DocumentType_Index").ToString
                            .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dr("str4").ToString
                            .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dr("str5").ToString

                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dr("Order_Index").ToString
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = If(IsDBNull(dr("Order_date")), DBNull.Value, CObj(CDate(dr("Order_date")).ToString("yyyy/MM/dd")))
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dr("OrderItem_Index").ToString

                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dr("ProductType_Index").ToString

                            .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dr("To_Location_Alias").ToString
                            .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dr("From_Location_Alias").ToString

                            .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = chk_Sku_Location_Bal
                            .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = chk_PLot_Location_Bal
                            .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = chk_ItemStatus_Location_Bal

                        End With
                        SetSQLString = strSQL
                        SetCommandType() = enuCommandType.Text
                        SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                        EXEC_Command()

                        '---------------------- Update Borrow Qty in Borrow Location -----------------
                        strSQL = "  UPDATE  tb_BorrowLocation "
                        ' As in the status 1 branch, the line's quantity comes off the borrow
                        ' line's Return_Qty before the borrow status is recomputed.
                        strSQL &= " SET     Return_Qty =Return_Qty - " & dr("Total_Qty").ToString
                        strSQL &= " Where   BorrowLocation_Index = '" & dr("BorrowLocation_Index").ToString & "'"
                        SetSQLString = strSQL
                        SetCommandType() = enuCommandType.Text
                        SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

                        EXEC_Command()

                        '----------------- Check more condition---------------------------
                        Call UPDATE_BORROW_STATUS(dr("BorrowLocation_Index").ToString, myTrans)

                    Next dr

            End Select
            myTrans.Commit()
            ' A status other than 1 or 2 reaches here with no change made and still returns True.
            Cancel_BorrowReturn_Transaction = True

        Catch ex As Exception
            Try
                ' Returns False after rollback. A SqlException raised by Rollback while the
                ' transaction still has a connection is raised instead.
                myTrans.Rollback()
                Return False

            Catch exSQL As SqlException
                If myTrans.Connection IsNot Nothing Then
                    Throw exSQL
                End If

            End Try
        Finally
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Fills DataTable with the header row, all columns of its customer and the department id. The
    ''' LEFT JOIN keeps headers without a department.
    ''' </summary>
    Public Sub GetBorrowReturnHeader(ByVal BorrowReturn_Index As String)
        Dim strSQL As String = ""
        Dim strOrderBy As String = ""

        Try
            strSQL = " select tb_BorrowReturn.* , ms_Customer.* , ms_Department.Department_ID  from tb_BorrowReturn INNER JOIN  ms_Customer ON"
            strSQL &= " ms_Customer.Customer_Index = tb_BorrowReturn.Customer_Index"
            strSQL &= " LEFT JOIN ms_Department ON tb_BorrowReturn.Department_Index = ms_Department.Department_Index"
            strSQL &= " WHERE BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "' "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataTable with asset balances, each joined to any borrow line on it that still has
    ''' quantity out under a borrow at status 2 or 3. Matched rows gain Remain_Qty and the borrow's
    ''' number, name and date; balances with no such line keep NULL borrow columns.
    ''' </summary>
    Public Sub GetBorrowAssetRemain(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Dim strOrderBy As String = ""

        Try
            strSQL = " Select * from VIEW_AssetLocationBalance V "
            strSQL &= " Left Join "
            strSQL &= " ( SELECT BRL.BorrowLocation_Index,BRL.AssetLocationBalance_Index,BRL.Total_Qty - BRL.Return_Qty As Remain_Qty"
            strSQL &= "   ,BRW.Borrow_Index,BRW.Status,BRW.Borrow_Name,BRW.Borrow_Date,BRW.Borrow_No"
            strSQL &= "   FROM  tb_BorrowLocation BRL INNER Join tb_Borrow BRW ON BRW.Borrow_Index = BRL.Borrow_Index"
            strSQL &= "   WHERE  BRL.Total_Qty - BRL.Return_Qty > 0 AND BRW.Status IN (2,3) "
            strSQL &= " ) Borrow"
            strSQL &= " "
            strSQL &= " ON V.AssetLocationBalance_Index = Borrow.AssetLocationBalance_Index "
            ' pstrWhere follows the ON clause directly. Text starting with WHERE filters the
            ' result, while text starting with AND would become part of the join condition.
            strSQL &= pstrWhere


            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites the quantity, weight, volume, item quantity and price of one return line, outside
    ''' any transaction and without touching balances or borrow quantities. Returns True or throws.
    ''' </summary>
    Public Function UPDATE_BORROWRETURNITEM(ByVal BorrowReturnLocation_Index As String, ByVal Total_Qty As Double, ByVal Weight As Double, ByVal Volume As Double, ByVal Item_Qty As Double, ByVal Price As Double) As Boolean
        Dim strSQL As String = ""
        Dim blnUpdate As Boolean = True

        Try
            strSQL &= " Update tb_BorrowReturnLocation "
            ' The numbers are concatenated into the SQL as text, in the current culture's default
            ' format.
            strSQL &= " SET Total_Qty =  " & Total_Qty
            strSQL &= " ,Weight =  " & Weight
            strSQL &= " ,Volume =  " & Volume
            strSQL &= " ,Item_Qty =  " & Item_Qty
            strSQL &= " ,Price =  " & Price
            strSQL &= " where BorrowReturnLocation_Index='" & Replace(BorrowReturnLocation_Index, "'", "''") & "'"


            SetSQLString = strSQL
            SetCommandType() = enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.NonQuery

            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Builds a text listing the numbers of pickings (tb_Withdraw rows not at status -1) and
    ''' transfers that draw on the balance rows this return's lines point to as their destination,
    ''' each kind under its own heading. Returns an empty string when there are none.
    ''' </summary>
    Public Function getDocument_NoCancel(ByVal BorrowReturn_Index As String) As String

        Dim strSQL As String = ""

        Try
            '-- Check Withdraw
            Dim Document_No As String = "", Count As Integer
            strSQL = " SELECT	WD.WithDraw_No  as Document_No"
            strSQL &= " FROM	tb_Withdraw WD inner join"
            strSQL &= " 		tb_WithdrawItemLocation WIL ON WD.Withdraw_Index = WIL.Withdraw_Index"
            ' To_LocationBalance_Index links the return's lines to their destination balance rows,
            ' and withdrawals drawing on those rows are found here; cancelled withdrawals (status
            ' -1) are left out.
            strSQL &= " WHERE	WIL.LocationBalance_Index in (SELECT To_LocationBalance_Index FROM	tb_BorrowReturnLocation WHERE BorrowReturn_Index = '" & Replace(BorrowReturn_Index, "'", "''") & "') and WD.status not in (-1)"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

            ' Count only decides that the heading comes before the first number; each number ends
            ' with a carriage return.
            Count = 0
            For Each dr As DataRow In _dataTable.Rows
                If Count = 0 Then
                    Document_No &= "-------- Picking No. --------" & vbCr
                    Document_No = Document_No & dr("Document_No").ToString & vbCr
                Else
                    Document_No = Document_No & dr("Document_No").ToString & vbCr
                End If
                Count += 1
            Next
            '-- Check Transfer
            strSQL = " SELECT	TR.TransferStatus_No   as Document_No"
            strSQL &= " FROM	tb_TransferStatus TR inner join"
            strSQL &= " 		tb_TransferStatusLocation TRL ON TR.TransferStatus_Index = TRL.TransferStatus_Index"
            ' Transfers are matched on the balance they draw from, with no status filter.
            strSQL &= " WHERE	TRL.From_LocationBalance_Index in (SELECT To_LocationBalance_Index FROM	tb_BorrowReturnLocation WHERE BorrowReturn_Index = '" & Replace(BorrowReturn_Index, "'", "''") & "')"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            ' _dataTable ends up holding the transfer rows, replacing the picking rows.
            _dataTable = GetDataTable
            Count = 0
            For Each dr As DataRow In _dataTable.Rows
                If Count = 0 Then
                    Document_No &= "-------- Transfer No. --------" & vbCr
                    Document_No &= dr("Document_No").ToString & vbCr
                Else
                    Document_No &= dr("Document_No").ToString & vbCr
                End If
                Count += 1
            Next
            ' Example: one picking and no transfer returns the picking heading followed by that
            ' one number, each ending with a carriage return.
            Return Document_No

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

#End Region
End Class
