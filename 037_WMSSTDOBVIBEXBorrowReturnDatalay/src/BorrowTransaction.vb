' Keeps borrow documents for stock: a header row in tb_Borrow with lines in tb_BorrowLocation,
' each line naming a quantity to move from one location balance to a target location and item
' status. SaveBorrow or UpdateBorrow write the header and lines with status 1. Confirm_Transaction
' then reads the lines of the borrow held in NewBorrow_Index, moves or splits the balance rows,
' adjusts location totals, writes an out row and an in row to tb_Transaction per line and sets
' status 2. Cancel_Borrow and Cancel_Borrow_Transaction write status -1 and release the
' reservation or, for a confirmed borrow, undo the move. The read methods leave their result in
' the DataTable property, and each method opens the inherited connection and disconnects in a
' Finally block, the write methods running their statements in one SqlTransaction attached to the
' inherited SQLServerCommand.
Imports System.Data.SqlClient
''' <summary>
''' Builds its statements on members inherited from DBType_SQLServer: Connection, SQLServerCommand,
''' DataAdapter, DS and the SetSQLString / EXEC_Command pair. Fields such as _NewBorrow_Index and
''' _dataTable live on the instance. Results and the borrow to confirm therefore carry over from one
''' call to the next on the same object.
''' </summary>
Public Class BorrowTransaction : Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Result of the most recent read method (GetBorrowLocation, GetBorrowView, GetProcessStatus,
    ''' GetBorrowHeader, GetDataBorrow, CheckDuplicateBorrow). Each of them replaces it, so read the
    ''' DataTable property right after the call whose rows you need. A read that throws before its
    ''' assignment leaves the previous result in place.
    ''' </summary>
    Private _dataTable As New DataTable


    Private _scalarOutput As String


    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Index of the borrow that Confirm_Transaction works on. SaveBorrow sets it to the index it
    ''' generates, so a Save followed by a Confirm on the same instance confirms the new document.
    ''' To confirm a document saved earlier, assign its index through NewBorrow_Index before calling
    ''' Confirm_Transaction.
    ''' </summary>
    Private _NewBorrow_Index As String
    ''' <summary>
    ''' Document number of the last borrow saved on this instance. It is the number generated from
    ''' the document type when the header arrived without one, and the header's own Borrow_No
    ''' otherwise.
    ''' </summary>
    Private _NewBorrow_No As String
    Private _objItemCollection As New List(Of tb_BorrowLocation)
    Private objBorrowTransaction As New tb_BorrowLocation

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum


    ''' <summary>
    ''' Returns the stored table object itself, not a copy. Rows the caller edits therefore change
    ''' the table this instance holds until the next read replaces it.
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
    ''' Writable so a caller can point Confirm_Transaction at any saved borrow, not only one written
    ''' by SaveBorrow on this instance.
    ''' </summary>
    Public Property NewBorrow_Index() As String
        Get
            Return _NewBorrow_Index
        End Get
        Set(ByVal Value As String)
            _NewBorrow_Index = Value
        End Set
    End Property
    Public Property NewBorrow_No() As String
        Get
            Return _NewBorrow_No
        End Get
        Set(ByVal Value As String)
            _NewBorrow_No = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads every line of one borrow from VIEW_Borrow_Detail into DataTable. On failure the
    ''' exception reaches the caller only after the Finally block has disconnected. DataTable then
    ''' still holds the previous result, because the assignment never ran.
    ''' </summary>
    Public Sub GetBorrowLocation(ByVal Borrow_Index As String)
        Dim StrSql As String = ""
        Dim strWhere As String
        Try
            StrSql = " select * "
            StrSql = StrSql & " from VIEW_Borrow_Detail "
            ' Doubling single quotes keeps a quote inside the literal. An index typed as AB'1
            ' becomes 'AB''1' in the statement, which SQL Server reads back as AB'1.
            strWhere = " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'"
            Me.SetSQLString = StrSql & strWhere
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
    ''' Lists borrow headers with customer, document type, status description and department.
    ''' WhereString is appended right after the fixed WHERE clause, so it must be empty or start
    ''' with a connector, for example " AND tb_Borrow.Status = 1". Text without the leading AND
    ''' would be glued straight onto the Process_Id test.
    ''' </summary>
    Public Sub GetBorrowView(ByVal WhereString As String)

        Dim StrSql As String = ""
        Try

            StrSql = "   SELECT   tb_Borrow.Borrow_Index, tb_Borrow.Borrow_No, tb_Borrow.Borrow_Date, tb_Borrow.Ref_No1, tb_Borrow.add_by"
            StrSql &= " ,ms_DocumentType.DocumentType_Index, ms_DocumentType.Description as Document_Des"
            StrSql &= " ,ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Title, ms_Customer.Customer_Name"
            StrSql &= " ,ms_ProcessStatus.Status, ms_ProcessStatus.Description as Status_Des"
            StrSql &= " ,tb_Borrow.Str1,tb_Borrow.Comment"
            StrSql &= " ,tb_Borrow.Borrow_Name,tb_Borrow.ExpectedReturn_Date"
            StrSql &= " , ms_Department.Department_index , ms_Department.Description as Department_des"

            StrSql &= "  FROM    tb_Borrow INNER JOIN "
            ' Inner joins: a header whose customer, status or document type has no matching master
            ' row is left out of the list.
            StrSql &= "   ms_customer ON tb_Borrow.Customer_Index = ms_Customer.Customer_Index "
            StrSql &= " INNER JOIN ms_ProcessStatus ON tb_Borrow.Status = ms_ProcessStatus.Status "
            StrSql &= " INNER JOIN ms_DocumentType on  tb_Borrow.DocumentType_Index = ms_DocumentType.DocumentType_Index "
            ' The department join is a left join, so headers with no department are still listed,
            ' with Department_index and Department_des as NULL. GetBorrowHeader, by contrast,
            ' joins departments with an INNER JOIN.
            StrSql &= " LEFT JOIN ms_Department ON tb_Borrow.Department_index = ms_Department.Department_index"

            ' Only status rows of process 13 take part. Each borrow therefore joins to the
            ' descriptions of this process, even where other processes reuse the same status
            ' numbers.
            StrSql &= " WHERE ms_ProcessStatus.Process_Id = 13  "


            Me.SetSQLString = StrSql & WhereString

            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataTable with the statuses of process 13 that have Show=1, in ascending Seq order. It
    ''' is the same process id that GetBorrowView filters on and that Confirm_Transaction writes
    ''' into tb_Tag and tb_Transaction.
    ''' </summary>
    Public Sub GetProcessStatus()
        Dim StrSql As String = ""

        Try
            StrSql = "  SELECT * "
            StrSql &= " FROM     VIEW_ProcessStatus "
            StrSql &= " WHERE Process_Id= 13  AND Show=1  "
            StrSql &= " ORDER BY Seq ASC "

            Me.SetSQLString = StrSql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Confirms the borrow whose index is in NewBorrow_Index rather than objHeader, which only
    ''' supplies Borrow_Date as the ledger date. For each line from VIEW_Borrow_Confirm it moves the
    ''' whole source balance row when the line takes all of it, or splits off a new balance and tag
    ''' when it takes part. It then updates both locations' totals, marks line and header status 2
    ''' and writes an out and an in row to tb_Transaction. Everything runs in one transaction: any
    ''' exception rolls every line back and is rethrown, and success returns NewBorrow_Index.
    ''' </summary>
    Public Function Confirm_Transaction(ByVal objHeader As tb_Borrow) As String
        Dim trans As SqlTransaction
        ' Working figures for one line. The *_bal variables are filled from CalculateBalance for
        ' the out-side ledger row, then refilled for the in-side row.
        Dim Ratio, Qty_sku_bal, Qty_sku_location_Bal, Qty_ItemStatus_bal, Qty_ItemStatus_Location_Bal, Qty_PLot_bal, Qty_PLot_Location_bal As Double
        Dim volume_sku_bal, volume_ItemStatus_bal, volume_PLot_bal As Double
        Dim Weight_sku_bal, Weight_ItemStatus_bal, Weight_PLot_bal As Double
        Dim Total_Qty_Default, Total_Qty_BorrowLocation, Item_Qty_Default, Weight, Volume, Price_Default As Double
        Dim PLot, Customer_Index, New_ItemStatus_Index, Sku_Index, Old_ItemStatus_Index, PalletType_Index As String
        Dim From_Location_Index, To_Location_Index As String
        Dim Borrow_No As String
        Dim From_LocationBalance_Index, Tag_No As String
        ' Balance row that holds the borrowed stock once a line is processed: the source index
        ' after a full move, a freshly drawn index after a split. It is written into the line's
        ' To_LocationBalance_Index.
        Dim New_LocationBalance_Index As String = ""
        ' Tag the stock carries after the move: the original tag after a full move, the newly
        ' drawn one after a split. The in-side ledger row uses it.
        Dim strTag_No As String = ""
        Dim strTagIndex As String
        Dim Pallet_Qty As Integer
        Dim objCalBal As WMS_STD_Master_Datalayer.CalculateBalance
        Dim objSku As WMS_STD_Master_Datalayer.ms_SKU
        Dim objAutoNumber As WMS_STD_Formula.Sy_AutoNumber
        Dim StrSql As String = ""
        Dim dr As DataRow
        Dim cmd As SqlCommand
        Dim strBorrowLocation_Index As String


        ' The transaction is begun before the Try and attached to the shared command. Later
        ' statements on SQLServerCommand join it, and trans is also passed to each
        ' CalculateBalance call below.
        Me.connectDB()
        trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = trans
        Try
            StrSql = "  SELECT    *"
            StrSql &= "  FROM    VIEW_Borrow_Confirm"
            StrSql &= "   WHERE  Borrow_Index ='" & Replace(_NewBorrow_Index, "'", "''") & "' "

            cmd = SQLServerCommand
            With cmd
                .Connection = Connection
                .Transaction = trans
                .CommandText = StrSql
                ' A CommandTimeout of 0 makes ADO.NET wait without limit for the view query.
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = trans
            ' DataAdapter.Fill adds the rows to the DS table named BRL, creating it when absent.
            ' The loop below walks those rows one line at a time.
            Me.DataAdapter.Fill(DS, "BRL")

            ' With no lines for the index the loop is skipped and the empty transaction commits.
            ' The index is still returned, and tb_Borrow keeps its status because only the loop
            ' writes status 2.
            If DS.Tables("BRL").Rows.Count <> 0 Then


                For icount As Integer = 0 To DS.Tables("BRL").Rows.Count - 1
                    dr = DS.Tables("BRL").Rows(icount)

                    Customer_Index = dr.Item("Customer_Index").ToString
                    PLot = dr.Item("PLot").ToString
                    Old_ItemStatus_Index = dr.Item("Old_ItemStatus_Index").ToString
                    New_ItemStatus_Index = dr.Item("New_ItemStatus_Index").ToString
                    Sku_Index = dr.Item("Sku_Index").ToString
                    Tag_No = dr.Item("Tag_No").ToString
                    From_Location_Index = dr.Item("From_Location_Index").ToString
                    To_Location_Index = dr.Item("To_Location_Index").ToString
                    ' Val reads the leading number of the text, and DBNull.ToString gives empty
                    ' text that Val turns into 0. A NULL quantity, weight, volume, item quantity
                    ' or price therefore counts as zero here.
                    Total_Qty_Default = Val(dr.Item("Total_Qty").ToString)
                    Volume = Val(dr.Item("Volume").ToString)
                    Weight = Val(dr.Item("Weight").ToString)
                    Item_Qty_Default = Val(dr.Item("Item_Qty").ToString)
                    Price_Default = Val(dr.Item("Price").ToString)
                    PalletType_Index = dr.Item("PalletType_Index").ToString
                    Pallet_Qty = Val(dr.Item("Pallet_Qty").ToString)
                    Borrow_No = dr.Item("Borrow_No").ToString
                    strBorrowLocation_Index = dr.Item("BorrowLocation_Index").ToString
                    ' From_LocationBalance_Index was stored on the line by SaveBorrow or
                    ' UpdateBorrow. It names the balance row the stock is taken from.
                    From_LocationBalance_Index = dr.Item("From_LocationBalance_Index").ToString

                    '''''''''convert Qty Bal to CBM Qty  (Qty Takeaway)
                    Ratio = 1
                    objSku = New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH)
                    ' getRatio looks up the ratio for the line's SKU and package. Total_Qty
                    ' divided by it gives the amount in that package, for example 24 / 12 = 2. The
                    ' result only feeds Qty_Recieve_Package. Both operands are Double, so a ratio
                    ' of 0 gives Infinity rather than an exception.
                    Ratio = objSku.getRatio(dr.Item("Sku_Index").ToString, dr.Item("Package_Index").ToString)
                    objSku = Nothing
                    Total_Qty_BorrowLocation = Total_Qty_Default / Ratio

                    '----------cal(qty)-----------

                    StrSql = "   SELECT  * "
                    StrSql &= "   FROM  tb_LocationBalance   "
                    StrSql &= "  WHERE  LocationBalance_Index ='" & From_LocationBalance_Index & "'"

                    ' Loads the source balance row into DS table LB. Its Lot_No, Ratio, dates,
                    ' pallet data and order links are copied when a split creates a new balance.
                    cmd = SQLServerCommand

                    With cmd
                        .Connection = Connection
                        .Transaction = trans
                        .CommandText = StrSql
                        .CommandTimeout = 0
                    End With

                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = trans
                    ' Fill appends to LB. The table is cleared at the end of each iteration, so
                    ' Rows(0) below is this line's balance and not an earlier line's.
                    Me.DataAdapter.Fill(DS, "LB")

                    ' When the source balance row is missing, the whole quantity block is skipped.
                    ' The balance lookups and the two tb_Transaction rows further down are still
                    ' written for the line.
                    If DS.Tables("LB").Rows.Count > 0 Then

                        Dim dr_LB As DataRow
                        dr_LB = DS.Tables("LB").Rows(0)

                        ' Chooses between moving and splitting by comparing the line quantity with
                        ' the whole Qty_Bal of the row, as an exact Double equality. A balance of
                        ' 24 with a line of 24 moves the row itself. A line of 10 leaves the row
                        ' with 14 and creates a new row with 10. A line of 30 also takes the split
                        ' path and leaves Qty_Bal at -6.
                        If Total_Qty_Default = Val(dr_LB("Qty_Bal").ToString) Then
                            New_LocationBalance_Index = From_LocationBalance_Index
                            strTag_No = Tag_No

                            ' Full move: the existing balance row is rewritten in place with the
                            ' target location, the new item status and the line's amounts. The
                            ' reserved amounts are released by the same figures. The row keeps its
                            ' index and tag, which is why the line's To_LocationBalance_Index is
                            ' set to the source index further down.
                            StrSql = "  UPDATE tb_LocationBalance    "
                            StrSql &= " SET "
                            StrSql &= " Location_Index =@ToLocation_Index"
                            StrSql &= " ,ItemStatus_Index =@New_ItemStatus_Index"
                            StrSql &= " ,Qty_Recieve_Package=@Qty"
                            StrSql &= " ,Qty_Bal=@Total_Qty"
                            StrSql &= " ,Weight_Bal=@Weight"
                            StrSql &= " ,Volume_Bal=@Volume "
                            StrSql &= " ,Qty_Item_Bal =@ItemQty"
                            StrSql &= " ,OrderItem_Price_Bal=@Price"
                            StrSql &= " ,ReserveQty = ReserveQty-@Total_Qty"
                            StrSql &= " ,ReserveWeight = ReserveWeight-@Weight"
                            StrSql &= " ,ReserveVolume = ReserveVolume-@Volume"
                            StrSql &= " ,ReserveQty_Item = ReserveQty_Item-@ItemQty"
                            StrSql &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@Price"
                            StrSql &= " WHERE  LocationBalance_Index=@LocationBalance_Index"

                            cmd = SQLServerCommand
                            ' SQLServerCommand is reused for every statement. Clear removes the
                            ' previous statement's parameters before this set is added.
                            cmd.Parameters.Clear()
                            cmd.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 50).Value = New_ItemStatus_Index
                            cmd.Parameters.Add("@FromLocation_Index", SqlDbType.VarChar, 50).Value = From_Location_Index
                            cmd.Parameters.Add("@ToLocation_Index", SqlDbType.VarChar, 50).Value = To_Location_Index
                            ' @LocationBalance_Index selects the row being rewritten, the line's
                            ' source balance.
                            cmd.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 50).Value = From_LocationBalance_Index

                            cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                            cmd.Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = Total_Qty_Default
                            cmd.Parameters.Add("@Weight", SqlDbType.Float, 8).Value = Weight
                            cmd.Parameters.Add("@Volume", SqlDbType.Float, 8).Value = Volume
                            ' @Qty is the ratio-converted amount. Qty_Recieve_Package is thus
                            ' counted in the line's package, while Qty_Bal keeps the default-unit
                            ' Total_Qty.
                            cmd.Parameters.Add("@Qty", SqlDbType.Float, 8).Value = Total_Qty_BorrowLocation
                            cmd.Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = Item_Qty_Default
                            cmd.Parameters.Add("@Price", SqlDbType.Float, 8).Value = Price_Default


                            ' Setting cmd to Nothing drops only the local variable; the parameters
                            ' added above stay attached to SQLServerCommand.
                            cmd = Nothing

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()

                            '''''Location To
                            StrSql = " UPDATE ms_Location  SET  "
                            ' The target location gains the line's quantity, weight and volume and
                            ' is flagged Space_Used = 1. For example, Current_Qty 5 becomes 15 for
                            ' a line of 10. The amounts are written into the statement text as
                            ' numbers.
                            StrSql &= " Space_Used =1,Current_Qty=Current_Qty+" & Total_Qty_Default & ",Current_Weight=Current_Weight+" & Weight & ",Current_Volume=Current_Volume+" & Volume & "  "
                            StrSql &= " WHERE  Location_Index ='" & To_Location_Index & "' "

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()


                            '''Location From
                            StrSql = " UPDATE ms_Location  SET  "
                            ' The source location loses the same amounts, mirroring the target
                            ' update so both totals move together.
                            StrSql &= " Current_Qty=Current_Qty-" & Total_Qty_Default & ",Current_Weight=Current_Weight-" & Weight & ",Current_Volume=Current_Volume-" & Volume & "  "
                            StrSql &= " WHERE  Location_Index ='" & From_Location_Index & "' "

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()

                            ''''cal space used off From Location
                            StrSql = "UPDATE ms_Location "
                            StrSql &= " SET Space_Used =0 "
                            ' Frees the source location only when nothing is left. Current_Qty 10
                            ' minus a line of 10 gives 0, and Space_Used becomes 0. 15 minus 10
                            ' leaves 5, and the flag stays. This must run after the subtraction
                            ' above, since it reads the updated Current_Qty.
                            StrSql &= " WHERE  Current_Qty <=0 AND Location_Index ='" & From_Location_Index & "' "

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()

                            ' The header update sits inside the loop, so it runs once per line,
                            ' each time writing the same status 2.
                            StrSql = "UPDATE tb_Borrow "
                            StrSql &= " SET Status = 2 "
                            StrSql &= " WHERE  Borrow_Index ='" & Replace(_NewBorrow_Index, "'", "''") & "' "


                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()


                            StrSql = "UPDATE tb_BorrowLocation SET "
                            StrSql &= " Status = 2 "
                            ' Records which balance row now holds the borrowed stock. After a full
                            ' move it is the source row itself. Cancel_Borrow_Transaction reads
                            ' From equal to To as the sign that only status and location need
                            ' restoring.
                            StrSql &= " ,To_LocationBalance_Index = '" & New_LocationBalance_Index & "'"
                            StrSql &= " WHERE  BorrowLocation_Index ='" & dr.Item("BorrowLocation_Index").ToString & "' "

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()
                        Else
                            '' Different Qty---------------------
                            StrSql = "  UPDATE tb_LocationBalance    "
                            ' Split: the source row keeps its old location and item status and
                            ' loses the line's amounts from both the balance and the reserve
                            ' columns. In the 24/10 example Qty_Bal goes to 14, and
                            ' Qty_Recieve_Package drops by 10 / Ratio.
                            StrSql &= " SET "
                            StrSql &= " Location_Index =@FromLocation_Index"
                            StrSql &= " ,ItemStatus_Index =@Old_ItemStatus_Index"
                            StrSql &= " ,Qty_Recieve_Package=Qty_Recieve_Package-@Qty"
                            StrSql &= " ,Qty_Bal=Qty_Bal-@Total_Qty"
                            StrSql &= " ,Weight_Bal=Weight_Bal-@Weight"
                            StrSql &= " ,Volume_Bal=Volume_Bal-@Volume "
                            StrSql &= " ,Qty_Item_Bal = Qty_Item_Bal-@ItemQty"
                            StrSql &= " ,OrderItem_Price_Bal=OrderItem_Price_Bal-@Price"
                            StrSql &= " ,ReserveQty = ReserveQty-@Total_Qty"
                            StrSql &= " ,ReserveWeight = ReserveWeight-@Weight"
                            StrSql &= " ,ReserveVolume = ReserveVolume-@Volume"
                            StrSql &= " ,ReserveQty_Item = ReserveQty_Item-@ItemQty"
                            StrSql &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@Price"
                            StrSql &= "  WHERE  LocationBalance_Index=@LocationBalance_Index"

                            cmd = SQLServerCommand
                            cmd.Parameters.Clear()
                            cmd.Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 50).Value = Old_ItemStatus_Index
                            cmd.Parameters.Add("@FromLocation_Index", SqlDbType.VarChar, 50).Value = From_Location_Index
                            cmd.Parameters.Add("@ToLocation_Index", SqlDbType.VarChar, 50).Value = To_Location_Index
                            cmd.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 50).Value = From_LocationBalance_Index

                            cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                            cmd.Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = Total_Qty_Default
                            cmd.Parameters.Add("@Weight", SqlDbType.Float, 8).Value = Weight
                            cmd.Parameters.Add("@Volume", SqlDbType.Float, 8).Value = Volume
                            cmd.Parameters.Add("@Qty", SqlDbType.Float, 8).Value = Total_Qty_BorrowLocation
                            cmd.Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = Item_Qty_Default
                            cmd.Parameters.Add("@Price", SqlDbType.Float, 8).Value = Price_Default


                            cmd = Nothing

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()

                            objAutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                            ' A new tag number and a new tag index are drawn from Sy_AutoNumber
                            ' under the keys Tag_No and Tag_Index. The second Sy_AutoNumber
                            ' instance stays alive until the new balance index has been drawn
                            ' below.
                            strTag_No = objAutoNumber.getSys_Value("Tag_No")
                            objAutoNumber = Nothing

                            objAutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                            strTagIndex = objAutoNumber.getSys_Value("Tag_Index")

                            '''''''Create New Tag---------------
                            StrSql = " INSERT INTO " & vbTab & "tb_Tag(Process_Id,Document_Index,TAG_Index,TAG_No,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No,Qty,Weight,Volume,Qty_per_TAG,Weight_per_TAG,Volume_per_TAG,TAG_Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch )"
                            ' INSERT ... SELECT TOP 1 copies the source tag's order, customer,
                            ' SKU, package and reference columns into a new tag. The new tag
                            ' carries the new index and number, process 13, the line's quantity,
                            ' weight and volume as both totals and per-tag values, and TAG_Status
                            ' 1. If no tb_Tag row matches the old tag, SKU and order item, the
                            ' SELECT yields nothing and no tag is inserted, without an error.
                            StrSql &= "             (SELECT top 1 13, '" & Replace(_NewBorrow_Index, "'", "''") & "', '" & strTagIndex & "','" & strTag_No & "'"
                            StrSql &= "             ,LinkOrderFlag,Order_No,Order_Index,Order_Date,Order_Time,OrderItem_Index,OrderItemLocation_Index,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No"
                            StrSql &= "             ," & Val(dr.Item("Total_Qty").ToString) & "," & Val(dr.Item("Weight").ToString) & "," & Val(dr.Item("Volume").ToString) & "," & Val(dr.Item("Total_Qty").ToString) & "," & Val(dr.Item("Weight").ToString) & "," & Val(dr.Item("Volume").ToString) & ",1"
                            StrSql &= "             ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch "
                            StrSql &= "     FROM tb_Tag "
                            ' SKU and OrderItem_Index for the match come from the source balance
                            ' row in LB, not from the borrow line.
                            StrSql &= "     WHERE  Tag_No='" & Tag_No & "' AND sku_Index ='" & DS.Tables("LB").Rows(0).Item("Sku_Index").ToString & "' "
                            StrSql &= "             AND  OrderItem_Index ='" & DS.Tables("LB").Rows(0).Item("OrderItem_Index").ToString & "')"

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()
                            '''end Create New Tag-----------------

                            StrSql = " INSERT INTO tb_LocationBalance    "
                            ' New balance row for the split-off part. It sits at the target
                            ' location with the new item status and new tag, and both starts and
                            ' holds the line's amounts (10 in the 24/10 example). It records the
                            ' source location as Location_Index_Begin and copies lot, PLot,
                            ' serial, pallet, ratio, dates, flags and package from the source row.
                            StrSql &= " (LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,PalletType_Index,Pallet_Qty,Ratio,Qty_Bal,Weight_Bal,Volume_Bal,Qty_Item_Begin,OrderItem_Price_Begin,Qty_Item_Bal,OrderItem_Price_Bal,Location_Index_Begin,Qty_Bal_Begin,Weight_Bal_Begin,Volume_Bal_Begin,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index,add_by,add_branch,MixPallet,Qty_Recieve_Package,Item_Package_Index) VALUES "
                            StrSql &= " (@LocationBalance_Index,@Location_Index,@Tag_No,@Sku_Index,@Order_Index,@OrderItem_Index,@Lot_No,@PLot,@ItemStatus_Index,@Serial_No,@PalletType_Index,@Pallet_Qty,@Ratio,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_Item_Begin,@OrderItem_Price_Begin,@Qty_Item_Bal,@OrderItem_Price_Bal,@Location_Index_Begin,@Qty_Bal_Begin,@Weight_Bal_Begin,@Volume_Bal_Begin,@Mfg_Date,@Exp_Date,@IsMfg_Date,@IsExp_Date,@Package_Index,@add_by,@add_branch,@MixPallet,@Qty_Recieve_Package,@Item_Package_Index) "

                            cmd = SQLServerCommand
                            cmd.Parameters.Clear()
                            ' Drawn from the same Sy_AutoNumber instance as the tag index, just
                            ' before it is released. The value is kept in
                            ' New_LocationBalance_Index for the line update further down.
                            New_LocationBalance_Index = objAutoNumber.getSys_Value("LocationBalance_Index")
                            cmd.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = New_LocationBalance_Index
                            objAutoNumber = Nothing
                            cmd.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("LB").Rows(0).Item("OrderItem_Index").ToString
                            cmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("LB").Rows(0).Item("Order_Index").ToString
                            cmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr.Item("Sku_Index").ToString
                            cmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("LB").Rows(0).Item("Lot_No").ToString
                            cmd.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = dr.Item("To_Location_Index").ToString
                            cmd.Parameters.Add("@Location_Index_Begin", SqlDbType.VarChar, 13).Value = dr.Item("From_Location_Index").ToString
                            cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strTag_No
                            cmd.Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("LB").Rows(0).Item("PLot").ToString
                            cmd.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.Item("New_ItemStatus_Index").ToString
                            ' DataRow values are passed directly here, so a NULL from the view
                            ' reaches SQL Server as NULL. The Val-converted fields above turn NULL
                            ' into 0 instead.
                            cmd.Parameters.Add("@Qty_Bal_Begin", SqlDbType.Float, 8).Value = dr.Item("Total_Qty")
                            cmd.Parameters.Add("@Weight_Bal_Begin", SqlDbType.Float, 8).Value = dr.Item("Weight")
                            cmd.Parameters.Add("@Volume_Bal_Begin", SqlDbType.Float, 8).Value = dr.Item("Volume")
                            cmd.Parameters.Add("@Qty_Item_Begin", SqlDbType.Float, 8).Value = Val(dr.Item("Item_Qty").ToString)
                            cmd.Parameters.Add("@OrderItem_Price_Begin", SqlDbType.Float, 8).Value = Val(dr.Item("Price").ToString)
                            cmd.Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = DS.Tables("LB").Rows(0).Item("Ratio")
                            cmd.Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = dr.Item("Total_Qty")
                            cmd.Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = dr.Item("Weight")
                            cmd.Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = dr.Item("Volume")
                            cmd.Parameters.Add("@Qty_Item_Bal", SqlDbType.Float, 8).Value = Val(dr.Item("Item_Qty").ToString)
                            cmd.Parameters.Add("@OrderItem_Price_Bal", SqlDbType.Float, 8).Value = Val(dr.Item("Price").ToString)
                            cmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("LB").Rows(0).Item("Serial_No").ToString
                            cmd.Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("LB").Rows(0).Item("PalletType_Index").ToString
                            cmd.Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = DS.Tables("LB").Rows(0).Item("Pallet_Qty")
                            cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                            cmd.Parameters.Add("@IsExp_Date", SqlDbType.Bit, 1).Value = DS.Tables("LB").Rows(0).Item("IsExp_Date")
                            cmd.Parameters.Add("@IsMfg_Date", SqlDbType.Bit, 1).Value = DS.Tables("LB").Rows(0).Item("IsMfg_Date")
                            cmd.Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("LB").Rows(0).Item("Exp_Date")
                            cmd.Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("LB").Rows(0).Item("Mfg_Date")
                            cmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                            cmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                            cmd.Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dr.Item("Item_Package_Index").ToString
                            cmd.Parameters.Add("@MixPallet", SqlDbType.Bit, 4).Value = DS.Tables("LB").Rows(0).Item("MixPallet")
                            cmd.Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = DS.Tables("LB").Rows(0).Item("Package_Index").ToString
                            cmd.Parameters.Add("@Qty_Recieve_Package", SqlDbType.Float, 8).Value = dr.Item("Total_Qty")
                            cmd = Nothing

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()
                            '''end Create New Balance-----------------

                            'Insert Transaction Process---To-----
                            '''''Location To
                            StrSql = " UPDATE ms_Location  SET  "
                            ' Same location bookkeeping as the full move: the target goes up and
                            ' is flagged used, the source goes down, and the source flag is
                            ' cleared when empty.
                            StrSql &= " Space_Used =1,Current_Qty=Current_Qty+" & Total_Qty_Default & ",Current_Weight=Current_Weight+" & Weight & ",Current_Volume=Current_Volume+" & Volume & "  "
                            StrSql &= " WHERE  Location_Index ='" & To_Location_Index & "' "

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()


                            '''Location From
                            StrSql = " UPDATE ms_Location  SET  "
                            StrSql &= " Current_Qty=Current_Qty-" & Total_Qty_Default & ",Current_Weight=Current_Weight-" & Weight & ",Current_Volume=Current_Volume-" & Volume & "  "
                            StrSql &= " WHERE  Location_Index ='" & From_Location_Index & "' "

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()

                            ''''cal space used off From Location
                            StrSql = "UPDATE ms_Location "
                            StrSql &= " SET Space_Used =0 "
                            StrSql &= " WHERE  Current_Qty <=0 AND Location_Index ='" & From_Location_Index & "' "

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()

                            StrSql = "UPDATE tb_Borrow "
                            StrSql &= " SET Status = 2 "
                            StrSql &= " WHERE  Borrow_Index ='" & Replace(_NewBorrow_Index, "'", "''") & "' "


                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()


                            StrSql = "UPDATE tb_BorrowLocation SET "
                            StrSql &= " Status = 2 "
                            StrSql &= " ,To_LocationBalance_Index = '" & New_LocationBalance_Index & "'"
                            ' Besides the new balance index, the line records the new tag. The
                            ' in-side ledger row and a later Cancel_Borrow_Transaction both use
                            ' it.
                            StrSql &= " ,Tag_No = '" & strTag_No & "'"
                            StrSql &= " WHERE  BorrowLocation_Index ='" & dr.Item("BorrowLocation_Index").ToString & "' "

                            Me.SetSQLString = StrSql
                            Me.SetCommandType = enuCommandType.StoredProcedure
                            Me.SetEXEC_TYPE = EXEC.Non_Query
                            Me.EXEC_Command()

                            'End Insert Transaction Process----To---

                        End If

                        Dim objCalQtyRec As New WMS_STD_Master_Datalayer.CalculateBalance
                        ' Passes the source balance index to
                        ' CalculateBalance.setQty_Recieve_Package within the transaction, after
                        ' either branch has changed that row.
                        objCalQtyRec.setQty_Recieve_Package(Connection, trans, DS.Tables("LB").Rows(0).Item("LocationBalance_Index").ToString)
                        objCalQtyRec = Nothing


                    End If


                    '''''''''end Cal Qty

                    '----------------cal Weight------------
                    objCalBal = New WMS_STD_Master_Datalayer.CalculateBalance
                    ' Balances are read after the move, with the same connection and transaction,
                    ' for the old item status. Negative results are floored to 0 before they are
                    ' stored, so -3 becomes 0.
                    Qty_sku_bal = objCalBal.getQty_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                    Qty_PLot_bal = objCalBal.getQty_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                    Qty_ItemStatus_bal = objCalBal.getQty_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index)

                    If Qty_sku_bal < 0 Then Qty_sku_bal = 0
                    If Qty_PLot_bal < 0 Then Qty_PLot_bal = 0
                    If Qty_ItemStatus_bal < 0 Then Qty_ItemStatus_bal = 0

                    Weight_sku_bal = objCalBal.getWeight_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                    Weight_PLot_bal = objCalBal.getWeight_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                    Weight_ItemStatus_bal = objCalBal.getWeight_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index)

                    If Weight_sku_bal < 0 Then Weight_sku_bal = 0
                    If Weight_PLot_bal < 0 Then Weight_PLot_bal = 0
                    If Weight_ItemStatus_bal < 0 Then Weight_ItemStatus_bal = 0

                    volume_sku_bal = objCalBal.getVolume_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                    volume_PLot_bal = objCalBal.getVolume_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                    volume_ItemStatus_bal = objCalBal.getVolume_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index)


                    If volume_sku_bal < 0 Then volume_sku_bal = 0
                    If volume_PLot_bal < 0 Then volume_PLot_bal = 0
                    If volume_ItemStatus_bal < 0 Then volume_ItemStatus_bal = 0

                    '----------------end cal Weight------------

                    '----------------cal Location Weight------------
                    Qty_sku_location_bal = objCalBal.getQty_Sku_Location_Bal(Connection, trans, Customer_Index, Sku_Index, From_Location_Index)
                    ' Location balances for the source location and old item status, also floored
                    ' at 0, go into the out-side ledger row.
                    Qty_PLot_location_bal = objCalBal.getQty_PLot_Location_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, From_Location_Index)
                    Qty_ItemStatus_location_bal = objCalBal.getQty_ItemStatus_Location_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index, From_Location_Index)

                    If Qty_sku_location_bal < 0 Then Qty_sku_location_bal = 0
                    If Qty_PLot_location_bal < 0 Then Qty_PLot_location_bal = 0
                    If Qty_ItemStatus_location_bal < 0 Then Qty_ItemStatus_location_bal = 0

                    objCalBal = Nothing

                    '----------------end cal Location Weight------------

                    StrSql = " INSERT INTO tb_Transaction    "
                    ' Out-side ledger row. Transaction_Id is the borrow number, the date is
                    ' objHeader.Borrow_Date and the tag is the line's original tag. The Out
                    ' columns carry the line's quantity, weight, volume, item quantity and price.
                    StrSql &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Weight_Out,Volume_Out,Qty_Item_Out,OrderItem_Price_Out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                    StrSql &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Weight_Out,@Volume_Out,@Qty_Item_Out,@OrderItem_Price_Out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"

                    cmd = SQLServerCommand
                    cmd.Parameters.Clear()
                    'Transaction From
                    objAutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                    ' Each ledger row draws its own Transaction_Index from Sy_AutoNumber.
                    cmd.Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoNumber.getSys_Value("Transaction_Index")
                    objAutoNumber = Nothing
                    cmd.Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = dr.Item("Borrow_No").ToString
                    cmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr.Item("Sku_Index").ToString
                    cmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dr.Item("Lot_No").ToString
                    cmd.Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dr.Item("From_Location_Index").ToString
                    cmd.Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dr.Item("To_Location_Index").ToString
                    cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = dr.Item("Tag_No").ToString
                    cmd.Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dr.Item("PLot").ToString
                    cmd.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.Item("Old_ItemStatus_Index").ToString
                    cmd.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.Item("New_ItemStatus_Index").ToString
                    cmd.Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = Val(dr.Item("Total_Qty").ToString)
                    cmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dr.Item("Serial_No").ToString
                    cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                    cmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                    cmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                    cmd.Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.Borrow_Date
                    cmd.Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 13
                    cmd.Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = Val(dr.Item("Total_Qty").ToString)
                    cmd.Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = Val(dr.Item("Weight").ToString)
                    cmd.Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = Val(dr.Item("Volume").ToString)
                    cmd.Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = Val(dr.Item("Item_Qty").ToString)
                    cmd.Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = Val(dr.Item("Price").ToString)
                    cmd.Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dr.Item("Item_Package_Index").ToString


                    cmd.Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = Qty_sku_bal
                    cmd.Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = Qty_PLot_bal
                    cmd.Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_bal
                    cmd.Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = Weight_sku_bal
                    cmd.Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = Weight_PLot_bal
                    cmd.Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = Weight_ItemStatus_bal
                    cmd.Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = volume_sku_bal
                    cmd.Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = volume_PLot_bal
                    cmd.Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = volume_ItemStatus_bal
                    cmd.Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                    cmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = dr.Item("Customer_Index").ToString
                    cmd.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dr.Item("DocumentType_Index").ToString
                    cmd.Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dr.Item("str4").ToString
                    cmd.Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dr.Item("str5").ToString
                    cmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dr.Item("Order_Index").ToString
                    ' A NULL order date passes as DBNull. Otherwise the date is sent as yyyy/MM/dd
                    ' text, which drops any time of day.
                    cmd.Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = If(IsDBNull(dr.Item("Order_date")), DBNull.Value, CObj(CDate(dr.Item("Order_date")).ToString("yyyy/MM/dd")))
                    cmd.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dr.Item("OrderItem_Index").ToString
                    cmd.Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dr.Item("ProductType_Index").ToString
                    cmd.Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dr.Item("To_Location_Alias").ToString
                    cmd.Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dr.Item("From_Location_Alias").ToString
                    cmd.Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = Qty_sku_location_bal
                    cmd.Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = Qty_PLot_location_bal
                    cmd.Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_location_bal
                    cmd = Nothing


                    Me.SetSQLString = StrSql
                    Me.SetCommandType = enuCommandType.StoredProcedure
                    Me.SetEXEC_TYPE = EXEC.Non_Query
                    Me.EXEC_Command()

                    objCalBal = New WMS_STD_Master_Datalayer.CalculateBalance
                    ' In-side balances are read for the new item status and the target location.
                    ' Unlike the out side, they are stored without the zero floor.
                    Qty_sku_bal = objCalBal.getQty_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                    Qty_PLot_bal = objCalBal.getQty_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                    Qty_ItemStatus_bal = objCalBal.getQty_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, New_ItemStatus_Index)

                    Weight_sku_bal = objCalBal.getWeight_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                    Weight_PLot_bal = objCalBal.getWeight_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                    Weight_ItemStatus_bal = objCalBal.getWeight_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, New_ItemStatus_Index)

                    volume_sku_bal = objCalBal.getVolume_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                    volume_PLot_bal = objCalBal.getVolume_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                    volume_ItemStatus_bal = objCalBal.getVolume_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, New_ItemStatus_Index)

                    '''cal from Transaction--------------
                    Qty_sku_location_bal = objCalBal.getQty_Sku_Location_Bal(Connection, trans, Customer_Index, Sku_Index, To_Location_Index)
                    Qty_PLot_location_bal = objCalBal.getQty_PLot_Location_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, To_Location_Index)
                    Qty_ItemStatus_location_bal = objCalBal.getQty_ItemStatus_Location_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, New_ItemStatus_Index, To_Location_Index)

                    objCalBal = Nothing

                    StrSql = " INSERT INTO tb_Transaction    "
                    ' In-side ledger row. It has the same borrow number and date, and its In
                    ' columns carry the line's amounts. Its tag is the one the stock now carries:
                    ' the original after a full move, the new one after a split.
                    StrSql &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Weight_In,Volume_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Qty_Item_In,OrderItem_Price_In,Item_Package_Index) VALUES "
                    StrSql &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Weight_In,@Volume_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Qty_Item_In,@OrderItem_Price_In,@Item_Package_Index)"

                    cmd = SQLServerCommand
                    cmd.Parameters.Clear()
                    'Transaction To
                    objAutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                    cmd.Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoNumber.getSys_Value("Transaction_Index")
                    objAutoNumber = Nothing
                    cmd.Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = dr.Item("Borrow_No").ToString
                    cmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr.Item("Sku_Index").ToString
                    cmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = dr.Item("Lot_No").ToString
                    cmd.Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dr.Item("From_Location_Index").ToString
                    cmd.Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = dr.Item("To_Location_Index").ToString
                    cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = strTag_No
                    cmd.Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = dr.Item("PLot").ToString
                    cmd.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.Item("Old_ItemStatus_Index").ToString
                    cmd.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr.Item("New_ItemStatus_Index").ToString
                    cmd.Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = Val(dr.Item("Total_Qty").ToString)
                    cmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = dr.Item("Serial_No").ToString
                    cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                    cmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                    cmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                    cmd.Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.Borrow_Date
                    cmd.Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 13
                    cmd.Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = Val(dr.Item("Total_Qty").ToString)
                    cmd.Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = Val(dr.Item("Weight").ToString)
                    cmd.Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = Val(dr.Item("Volume").ToString)
                    cmd.Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = Val(dr.Item("Item_Qty").ToString)
                    cmd.Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = Val(dr.Item("Price").ToString)
                    cmd.Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = dr.Item("Item_Package_Index").ToString

                    cmd.Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = Qty_sku_bal
                    cmd.Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = Qty_PLot_bal
                    cmd.Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_bal
                    cmd.Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = Weight_sku_bal
                    cmd.Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = Weight_PLot_bal
                    cmd.Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = Weight_ItemStatus_bal
                    cmd.Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = volume_sku_bal
                    cmd.Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = volume_PLot_bal
                    cmd.Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = volume_ItemStatus_bal
                    cmd.Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                    cmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = dr.Item("Customer_Index").ToString
                    cmd.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = dr.Item("DocumentType_Index").ToString
                    cmd.Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = dr.Item("str4").ToString
                    cmd.Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = dr.Item("str5").ToString
                    cmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = dr.Item("Order_Index").ToString
                    cmd.Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = If(IsDBNull(dr.Item("Order_date")), DBNull.Value, CObj(CDate(dr.Item("Order_date")).ToString("yyyy/MM/dd")))
                    cmd.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = dr.Item("OrderItem_Index").ToString
                    cmd.Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = dr.Item("ProductType_Index").ToString
                    cmd.Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = dr.Item("To_Location_Alias").ToString
                    cmd.Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = dr.Item("From_Location_Alias").ToString
                    cmd.Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = Qty_sku_location_bal
                    cmd.Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = Qty_PLot_location_bal
                    cmd.Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_location_bal
                    cmd = Nothing


                    Me.SetSQLString = StrSql
                    Me.SetCommandType = enuCommandType.StoredProcedure
                    Me.SetEXEC_TYPE = EXEC.Non_Query
                    Me.EXEC_Command()

                    ' Empties LB so the next line's Fill leaves only that line's balance at
                    ' Rows(0). Without it, every later line would keep reading the first line's
                    ' balance.
                    DS.Tables("LB").Clear()

                Next

            End If

            ' Commit runs only after every line is done, so the lines are confirmed together or
            ' not at all.
            trans.Commit()
            trans.Dispose()
            trans = Nothing

            Return _NewBorrow_Index
        Catch ex As Exception
            ' If Rollback itself raises a SqlException while the transaction still has a
            ' connection, that error replaces the original. Otherwise the original exception is
            ' rethrown after the rollback.
            Try
                trans.Rollback()
            Catch ex2 As SqlException
                If Not trans.Connection Is Nothing Then
                    Throw ex2
                End If
            End Try
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Saves a new borrow in one transaction: the header with status 1 and a fresh index, then
    ''' every line in objLocation. It sets NewBorrow_Index and NewBorrow_No, which
    ''' Confirm_Transaction reads. On failure it rolls back and returns an empty string instead of
    ''' throwing, so callers must test the result.
    ''' </summary>
    Public Function SaveBorrow(ByVal objHeader As tb_Borrow, _
                            ByVal objLocation As tb_BorrowLocation()) As String

        Dim trans As SqlTransaction
        Dim StrSql As String = ""
        Me.connectDB()
        trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = trans
        Try
            StrSql = " INSERT INTO tb_Borrow (Borrow_Index,Borrow_No,Borrow_Date,Customer_Index,  "
            StrSql &= " Times,Ref_No1,Ref_No2,Comment ,Status,"
            StrSql &= " Str1,Str2,Str3,Str4,Str5, "
            StrSql &= " Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,DocumentType_Index"

            StrSql &= " ,Email, Borrow_Name, Tel,Department_index,Department_Name,ExpectedReturn_Date"

            StrSql &= " ) "
            StrSql &= " Values "
            StrSql &= "  (@Borrow_Index,@Borrow_No,@Borrow_Date,@Customer_Index,"
            StrSql &= " @Times,@Ref_No1,@Ref_No2,@Comment ,@Status,"
            StrSql &= " @Str1,@Str2,@Str3,@Str4,@Str5, "
            StrSql &= " @Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@DocumentType_Index"
            StrSql &= " ,@Email, @Borrow_Name, @Tel,@Department_index,@Department_Name,@ExpectedReturn_Date"

            StrSql &= " )"

            ' A blank or whitespace-only Borrow_No, which Trim reduces to nothing, asks
            ' Sy_DocumentNumber for the next number of the header's document type. A supplied
            ' number is used as it stands.
            If Trim(objHeader.Borrow_No) = "" Then
                Dim _strReceiptNo As String = ""
                Dim objDocumentNumber As New WMS_STD_Formula.Sy_DocumentNumber
                _NewBorrow_No = objDocumentNumber.Auto_DocumentType_Number(objHeader.DocumentType_Index, _strReceiptNo, Nothing)
                objDocumentNumber = Nothing
            Else
                _NewBorrow_No = objHeader.Borrow_No
            End If

            Dim cmd As SqlCommand
            cmd = SQLServerCommand
            cmd.Parameters.Clear()

            Dim objAutoNumber As New WMS_STD_Formula.Sy_AutoNumber
            ' The header index comes from Sy_AutoNumber under the key Borrow_Index. It is drawn
            ' before the insert because the lines below need it as their Borrow_Index.
            _NewBorrow_Index = objAutoNumber.getSys_Value("Borrow_Index")
            objAutoNumber = Nothing

            cmd.Parameters.Add("@Borrow_Index", SqlDbType.VarChar, 13).Value = _NewBorrow_Index
            cmd.Parameters.Add("@Borrow_No", SqlDbType.VarChar, 50).Value = _NewBorrow_No
            ' The date goes in as yyyy/MM/dd text, so the time of day is dropped.
            ' ExpectedReturn_Date below is handled the same way.
            cmd.Parameters.Add("@Borrow_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.Borrow_Date.ToString("yyyy/MM/dd")
            cmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
            cmd.Parameters.Add("@Times", SqlDbType.NVarChar, 100).Value = objHeader.Times
            cmd.Parameters.Add("@Ref_No1", SqlDbType.VarChar, 400).Value = objHeader.Ref_No1
            cmd.Parameters.Add("@Ref_No2", SqlDbType.VarChar, 400).Value = objHeader.Ref_No2
            cmd.Parameters.Add("@Comment", SqlDbType.NVarChar, 510).Value = objHeader.Comment
            ' New headers start at status 1 whatever objHeader holds; Confirm_Transaction later
            ' writes 2 and the cancel methods -1.
            cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
            cmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = objHeader.Str1
            cmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = objHeader.Str2
            cmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = objHeader.Str3
            cmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = objHeader.Str4
            cmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = objHeader.Str5
            cmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objHeader.Flo1
            cmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objHeader.Flo2
            cmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objHeader.Flo3
            cmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objHeader.Flo4
            cmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objHeader.Flo5
            cmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
            cmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
            cmd.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = objHeader.DocumentType_Index

            cmd.Parameters.Add("@Email", SqlDbType.NVarChar, 510).Value = objHeader.Email
            cmd.Parameters.Add("@Borrow_Name", SqlDbType.NVarChar, 500).Value = objHeader.Borrow_Name
            cmd.Parameters.Add("@Tel", SqlDbType.NVarChar, 200).Value = objHeader.Tel
            cmd.Parameters.Add("@Department_index", SqlDbType.NVarChar, 13).Value = objHeader.Department_Index
            cmd.Parameters.Add("@Department_Name", SqlDbType.NVarChar, 510).Value = objHeader.Department_name
            cmd.Parameters.Add("@ExpectedReturn_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.ExpectedReturn_Date.ToString("yyyy/MM/dd")
            cmd = Nothing

            Me.SetSQLString = StrSql
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.Non_Query
            Me.EXEC_Command()

            ' Each line is tied to the new header index but keeps the BorrowLocation_Index and
            ' Status it arrived with, so the caller must fill those. add_date comes from the
            ' server's getdate(). An empty array saves the header alone.
            For Each objItem As tb_BorrowLocation In objLocation
                StrSql = " insert into tb_BorrowLocation(BorrowLocation_Index,Borrow_Index,Sku_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,From_LocationBalance_Index,To_LocationBalance_Index,MfgDate,ExpDate,PallNo,Asset_No,Item_Qty,Price,Package_Index,Item_Package_Index) "
                StrSql &= " values (@BorrowLocation_Index,@Borrow_Index,@Sku_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@From_LocationBalance_Index,@To_LocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@Asset_No,@Item_Qty,@Price,@Package_Index,@Item_Package_Index)"

                cmd = SQLServerCommand
                cmd.Parameters.Clear()

                cmd.Parameters.Add("@BorrowLocation_Index", SqlDbType.VarChar, 13).Value = objItem.BorrowLocation_Index
                cmd.Parameters.Add("@Borrow_Index", SqlDbType.VarChar, 13).Value = _NewBorrow_Index
                cmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objItem.Sku_Index
                cmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objItem.Order_Index
                cmd.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = objItem.OrderItem_Index
                cmd.Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItem.Old_ItemStatus_Index
                cmd.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItem.New_ItemStatus_Index
                cmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objItem.Lot_No
                cmd.Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = objItem.Plot
                cmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objItem.Serial_No
                cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objItem.Tag_No
                cmd.Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = objItem.Total_Qty
                cmd.Parameters.Add("@Weight", SqlDbType.Float, 8).Value = objItem.Weight
                cmd.Parameters.Add("@Volume", SqlDbType.Float, 8).Value = objItem.Volume
                cmd.Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = objItem.From_Location_Index
                cmd.Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = objItem.To_Location_Index
                cmd.Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = objItem.Item_Qty
                cmd.Parameters.Add("@Price", SqlDbType.Float, 8).Value = objItem.Price
                cmd.Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = objItem.Package_Index
                cmd.Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = objItem.Item_Package_Index

                ' Null Str fields become empty strings, because calling ToString on Nothing would
                ' throw a NullReferenceException.
                If objItem.Str1 Is Nothing Then objItem.Str1 = ""
                If objItem.Str2 Is Nothing Then objItem.Str2 = ""
                If objItem.Str3 Is Nothing Then objItem.Str3 = ""
                If objItem.Str4 Is Nothing Then objItem.Str4 = ""
                If objItem.Str5 Is Nothing Then objItem.Str5 = ""

                cmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = objItem.Str1.ToString
                cmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = objItem.Str2.ToString
                cmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = objItem.Str3.ToString
                cmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = objItem.Str4.ToString
                cmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = objItem.Str5.ToString
                cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = objItem.Status
                cmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objItem.Flo1
                cmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objItem.Flo2
                cmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objItem.Flo3
                cmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objItem.Flo4
                cmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objItem.Flo5
                cmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                cmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                cmd.Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = objItem.PalletType_Index
                cmd.Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = objItem.Pallet_Qty
                cmd.Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = objItem.AssetLocationBalance_Index
                cmd.Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = objItem.From_LocationBalance_Index
                cmd.Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = objItem.To_LocationBalance_Index
                cmd.Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = objItem.MfgDate
                cmd.Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = objItem.ExpDate
                cmd.Parameters.Add("@PallNo", SqlDbType.VarChar, 200).Value = objItem.PallNo
                cmd.Parameters.Add("@Asset_No", SqlDbType.VarChar, 100).Value = objItem.Asset_No
                cmd = Nothing

                Me.SetSQLString = StrSql
                Me.SetCommandType = enuCommandType.StoredProcedure
                Me.SetEXEC_TYPE = EXEC.Non_Query
                Me.EXEC_Command()
            Next
            ' Header and lines commit together, so a failing line leaves no header behind.
            trans.Commit()

            Return _NewBorrow_Index
        Catch ex As Exception
            Try
                trans.Rollback()
                Return ""
            Catch ex2 As SqlException
                If Not trans.Connection Is Nothing Then
                    Throw ex2
                End If
            End Try
        Finally
            Me.disconnectDB()
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Rewrites an existing borrow. The header row found by objHeader.Borrow_Index is overwritten,
    ''' its status reset to 1 and update_by, update_branch and update_date stamped. All its lines
    ''' are then deleted and objLocation inserted in their place, so a line left out of objLocation
    ''' is removed. Borrow_No is taken as given, with no numbering. Returns the index, or an empty
    ''' string after rollback.
    ''' </summary>
    Public Function UpdateBorrow(ByVal objHeader As tb_Borrow, _
                             ByVal objLocation As tb_BorrowLocation()) As String

        Dim trans As SqlTransaction
        Dim StrSql As String = ""
        Dim dtData As New DataTable
        Me.connectDB()
        trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = trans
        Try

            Dim cmd As SqlCommand
            '''' Get Old Data 
            StrSql = " select * from tb_BorrowLocation "
            ' Reads the current lines into dtData inside the transaction before they are deleted.
            StrSql &= " WHERE Borrow_Index ='" & Replace(objHeader.Borrow_Index, "'", "''") & "' "
            cmd = SQLServerCommand
            With cmd
                .Connection = Connection
                .Transaction = trans
                .CommandText = StrSql
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = trans
            Me.DataAdapter.Fill(dtData)

            StrSql = "  Update tb_Borrow  SET"
            StrSql &= " Borrow_No=@Borrow_No,Borrow_Date=@Borrow_Date,Customer_Index=@Customer_Index,  "
            StrSql &= " Times=@Times,Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Comment=@Comment ,Status=@Status,"
            StrSql &= " Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
            StrSql &= " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,update_by=@update_by,update_branch=@update_branch,update_date=GetDate()"

            StrSql &= ",Email=@Email,Borrow_Name=@Borrow_Name,Tel=@Tel,Department_Index=@Department_Index,Department_name=@Department_name,ExpectedReturn_Date=@ExpectedReturn_Date"

            StrSql &= " WHERE Borrow_Index=@Borrow_Index "

            cmd = SQLServerCommand
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@Borrow_Index", SqlDbType.VarChar, 13).Value = objHeader.Borrow_Index
            cmd.Parameters.Add("@Borrow_No", SqlDbType.VarChar, 50).Value = objHeader.Borrow_No
            ' Unlike SaveBorrow, the date values here are passed as Date, so their time of day
            ' reaches the column.
            cmd.Parameters.Add("@Borrow_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.Borrow_Date
            cmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
            cmd.Parameters.Add("@Times", SqlDbType.NVarChar, 100).Value = objHeader.Times
            cmd.Parameters.Add("@Ref_No1", SqlDbType.VarChar, 400).Value = objHeader.Ref_No1
            cmd.Parameters.Add("@Ref_No2", SqlDbType.VarChar, 400).Value = objHeader.Ref_No2
            cmd.Parameters.Add("@Comment", SqlDbType.NVarChar, 510).Value = objHeader.Comment
            ' Editing puts the borrow back at status 1 whatever its previous status was.
            cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
            cmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = objHeader.Str1
            cmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = objHeader.Str2
            cmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = objHeader.Str3
            cmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = objHeader.Str4
            cmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = objHeader.Str5
            cmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objHeader.Flo1
            cmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objHeader.Flo2
            cmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objHeader.Flo3
            cmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objHeader.Flo4
            cmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objHeader.Flo5
            cmd.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
            cmd.Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

            cmd.Parameters.Add("@Email", SqlDbType.NVarChar, 510).Value = objHeader.Email
            cmd.Parameters.Add("@Borrow_Name", SqlDbType.NVarChar, 500).Value = objHeader.Borrow_Name
            cmd.Parameters.Add("@Tel", SqlDbType.NVarChar, 200).Value = objHeader.Tel
            cmd.Parameters.Add("@Department_Index", SqlDbType.NVarChar, 13).Value = objHeader.Department_Index
            cmd.Parameters.Add("@Department_name", SqlDbType.NVarChar, 510).Value = objHeader.Department_name
            cmd.Parameters.Add("@ExpectedReturn_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.ExpectedReturn_Date
            cmd = Nothing

            Me.SetSQLString = StrSql
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.Non_Query
            Me.EXEC_Command()

            ''Delete Item -- Insert Again
            StrSql = "DELETE FROM tb_BorrowLocation "
            ' Delete-then-insert replaces the whole line set. Both run in the same transaction, so
            ' a failing insert also brings the deleted lines back on rollback.
            StrSql &= " WHERE Borrow_Index ='" & Replace(objHeader.Borrow_Index, "'", "''") & "' "
            Me.connectDB()
            Me.SetSQLString = StrSql
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.Non_Query
            Me.EXEC_Command()

            For Each objItem As tb_BorrowLocation In objLocation
                StrSql = " insert into tb_BorrowLocation(BorrowLocation_Index,Borrow_Index,Sku_Index,Order_Index,Lot_No,Plot,Old_ItemStatus_Index,New_ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch,OrderItem_Index,AssetLocationBalance_Index,From_LocationBalance_Index,To_LocationBalance_Index,MfgDate,ExpDate,PallNo,Asset_No,Item_Qty,Price,Package_Index,Item_Package_Index) "
                StrSql &= " values (@BorrowLocation_Index,@Borrow_Index,@Sku_Index,@Order_Index,@Lot_No,@Plot,@Old_ItemStatus_Index,@New_ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,getdate(),@add_branch,@OrderItem_Index,@AssetLocationBalance_Index,@From_LocationBalance_Index,@To_LocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@Asset_No,@Item_Qty,@Price,@Package_Index,@Item_Package_Index)"

                cmd = SQLServerCommand
                cmd.Parameters.Clear()

                ' Lines keep the BorrowLocation_Index supplied by the caller, so an unchanged line
                ' comes back under the same index.
                cmd.Parameters.Add("@BorrowLocation_Index", SqlDbType.VarChar, 13).Value = objItem.BorrowLocation_Index
                cmd.Parameters.Add("@Borrow_Index", SqlDbType.VarChar, 13).Value = objHeader.Borrow_Index
                cmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objItem.Sku_Index
                cmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objItem.Order_Index
                cmd.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = objItem.OrderItem_Index
                cmd.Parameters.Add("@Old_ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItem.Old_ItemStatus_Index
                cmd.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItem.New_ItemStatus_Index
                cmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objItem.Lot_No
                cmd.Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = objItem.Plot
                cmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objItem.Serial_No
                cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objItem.Tag_No
                cmd.Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = objItem.Total_Qty
                cmd.Parameters.Add("@Weight", SqlDbType.Float, 8).Value = objItem.Weight
                cmd.Parameters.Add("@Volume", SqlDbType.Float, 8).Value = objItem.Volume
                cmd.Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = objItem.From_Location_Index
                cmd.Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = objItem.To_Location_Index
                cmd.Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = objItem.Item_Qty
                cmd.Parameters.Add("@Price", SqlDbType.Float, 8).Value = objItem.Price
                cmd.Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = objItem.Package_Index
                cmd.Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = objItem.Item_Package_Index
                If objItem.Str1 Is Nothing Then objItem.Str1 = ""
                If objItem.Str2 Is Nothing Then objItem.Str2 = ""
                If objItem.Str3 Is Nothing Then objItem.Str3 = ""
                If objItem.Str4 Is Nothing Then objItem.Str4 = ""
                If objItem.Str5 Is Nothing Then objItem.Str5 = ""

                cmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = objItem.Str1.ToString
                cmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = objItem.Str2.ToString
                cmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = objItem.Str3.ToString
                cmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = objItem.Str4.ToString
                cmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = objItem.Str5.ToString
                cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = objItem.Status
                cmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objItem.Flo1
                cmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objItem.Flo2
                cmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objItem.Flo3
                cmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objItem.Flo4
                cmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objItem.Flo5
                cmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                cmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                cmd.Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = objItem.PalletType_Index
                cmd.Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = objItem.Pallet_Qty
                cmd.Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = objItem.AssetLocationBalance_Index
                cmd.Parameters.Add("@From_LocationBalance_Index", SqlDbType.VarChar, 13).Value = objItem.From_LocationBalance_Index
                cmd.Parameters.Add("@To_LocationBalance_Index", SqlDbType.VarChar, 13).Value = objItem.To_LocationBalance_Index
                cmd.Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = objItem.MfgDate
                cmd.Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = objItem.ExpDate
                cmd.Parameters.Add("@PallNo", SqlDbType.VarChar, 200).Value = objItem.PallNo
                cmd.Parameters.Add("@Asset_No", SqlDbType.VarChar, 100).Value = objItem.Asset_No
                cmd = Nothing

                Me.SetSQLString = StrSql
                Me.SetCommandType = enuCommandType.StoredProcedure
                Me.SetEXEC_TYPE = EXEC.Non_Query
                Me.EXEC_Command()
            Next
            trans.Commit()

            Return objHeader.Borrow_Index
        Catch ex As Exception
            Try
                trans.Rollback()
                Return ""
            Catch ex2 As SqlException
                If Not trans.Connection Is Nothing Then
                    Throw ex2
                End If
            End Try
        Finally
            Me.disconnectDB()
        End Try
        Return ""
    End Function


    ''' <summary>
    ''' Deletes a single line by its BorrowLocation_Index and leaves the header and the other lines
    ''' as they are. The old row is read first inside the transaction. Errors roll back and are
    ''' rethrown.
    ''' </summary>
    Public Sub Delete_BorrowLocation(ByVal BorrowLocation_Index As String)
        Dim trans As SqlTransaction
        Dim StrSql As String = ""
        Dim dtData As New DataTable
        Me.connectDB()
        trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = trans

        Try
            ''''Get Old Data
            StrSql = " select * from tb_BorrowLocation "
            StrSql &= " WHERE BorrowLocation_Index ='" & Replace(BorrowLocation_Index, "'", "''") & "' "
            Dim cmd As SqlCommand
            cmd = SQLServerCommand
            With cmd
                .Connection = Connection
                .Transaction = trans
                .CommandText = StrSql
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = trans
            Me.DataAdapter.Fill(dtData)

            ''Delete
            StrSql = "DELETE FROM tb_BorrowLocation  "
            StrSql &= " WHERE BorrowLocation_Index ='" & Replace(BorrowLocation_Index, "'", "''") & "' "

            Me.connectDB()
            Me.SetSQLString = StrSql
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.Non_Query
            ' The delete becomes permanent only with the commit below.
            Me.EXEC_Command()
            trans.Commit()
        Catch ex As Exception
            Try
                trans.Rollback()
            Catch ex2 As SqlException
                If Not trans.Connection Is Nothing Then

                    Throw ex2
                End If
            End Try
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Cancels a borrow without checking its current status. Lines and header get status -1, and
    ''' the header gets cancel_by, cancel_date and cancel_branch. Each line's quantity, weight,
    ''' volume, item quantity and price are taken off the reserve columns of its asset balance and
    ''' of its source location balance. Returns True on commit and False after rollback.
    ''' </summary>
    Public Function Cancel_Borrow(ByVal Borrow_Index As String) As Boolean

        Dim trans As SqlTransaction
        Dim StrSql As String = ""
        Dim dtLocation As New DataTable
        Me.connectDB()
        trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = trans

        Try
            ''''Get Old Data
            StrSql = " select * from tb_BorrowLocation "
            StrSql &= " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "' "
            Dim cmd As SqlCommand
            cmd = SQLServerCommand
            With cmd
                .Connection = Connection
                .Transaction = trans
                .CommandText = StrSql
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = trans
            ' The lines are read before the status update, so their amounts are at hand for
            ' releasing the reserves below.
            Me.DataAdapter.Fill(dtLocation)
            '''end Get Old Data

            ''Update Location --status
            StrSql = "UPDATE tb_BorrowLocation "
            StrSql &= " SET status =-1 "
            StrSql &= " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'"

            ' cmd is still SQLServerCommand with the transaction set above. ExecuteNonQuery here
            ' therefore runs inside it, directly on the command rather than through EXEC_Command.
            With cmd
                .CommandText = StrSql
                .ExecuteNonQuery()
            End With

            StrSql = "UPDATE tb_Borrow "
            StrSql &= " SET status =-1 "
            StrSql &= " ,cancel_by = '" & WMS_STD_Formula.W_Module.WV_UserName.Replace("'", "''") & "'"
            StrSql &= " ,cancel_date = getdate()"
            ' The user name has its quotes doubled; the branch id is written as a bare number.
            StrSql &= " ,cancel_branch = " & WMS_STD_Formula.W_Module.WV_Branch_ID
            StrSql &= " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'"

            With cmd
                .CommandText = StrSql
                .ExecuteNonQuery()
            End With

            For Each r As DataRow In dtLocation.Rows
                StrSql = "UPDATE tb_AssetLocationBalance "
                ' Amounts are written into the SQL from the row's text, so a line of 10 turns
                ' ReserveQty 25 into 15. A NULL amount leaves nothing after the minus sign: the
                ' statement fails, and the method rolls back and returns False.
                StrSql &= " SET ReserveQty = ReserveQty - " & r("Total_Qty").ToString
                StrSql &= " ,ReserveWeight = ReserveWeight - " & r("Weight").ToString
                StrSql &= " ,ReserveVolume = ReserveVolume - " & r("Volume").ToString
                StrSql &= " ,ReserveQty_Item = ReserveQty_Item - " & r("Item_Qty").ToString
                StrSql &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price - " & r("Price").ToString
                ' Besides the reserve columns, the asset balance's Str1 and Str2 are emptied.
                StrSql &= " ,Str1 ='',Str2 =''"
                StrSql &= " WHERE AssetLocationBalance_Index ='" & r("AssetLocationBalance_Index").ToString & "'"

                With cmd
                    .CommandText = StrSql
                    .ExecuteNonQuery()
                End With

                StrSql = "UPDATE tb_LocationBalance "
                StrSql &= " SET ReserveQty = ReserveQty - " & r("Total_Qty").ToString
                StrSql &= " ,ReserveWeight = ReserveWeight - " & r("Weight").ToString
                StrSql &= " ,ReserveVolume = ReserveVolume - " & r("Volume").ToString
                StrSql &= " ,ReserveQty_Item = ReserveQty_Item - " & r("Item_Qty").ToString
                StrSql &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price - " & r("Price").ToString
                ' The same amounts come off the reserve columns of the line's source location
                ' balance.
                StrSql &= " WHERE LocationBalance_Index ='" & r("From_LocationBalance_Index").ToString & "'"

                With cmd
                    .CommandText = StrSql
                    .ExecuteNonQuery()
                End With
            Next

            trans.Commit()

            Return True
        Catch ex As Exception
            Try
                trans.Rollback()
                Return False
            Catch ex2 As SqlException
                If Not trans.Connection Is Nothing Then

                    Throw ex2
                End If
            End Try
        Finally
            Me.disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Cancels a borrow according to its header status. At status 1 it marks lines and header -1
    ''' and releases the reserved amounts on each source balance. At status 2 it does the same
    ''' marking, moves the stock back and writes an out and an in ledger row with negated amounts.
    ''' Any other status commits without changes and returns True, and errors roll back and return
    ''' False.
    ''' </summary>
    Public Function Cancel_Borrow_Transaction(ByVal Borrow_Index As String) As Boolean

        Dim trans As SqlTransaction
        Dim StrSql As String = ""
        Dim dt As New DataTable
        Dim Qty_sku_bal, Qty_sku_location_Bal, Qty_ItemStatus_bal, Qty_ItemStatus_Location_Bal, Qty_PLot_bal, Qty_PLot_Location_bal As Double
        Dim volume_sku_bal, volume_ItemStatus_bal, volume_PLot_bal As Double
        Dim Weight_sku_bal, Weight_ItemStatus_bal, Weight_PLot_bal As Double
        Dim PLot, Customer_Index, New_ItemStatus_Index, Sku_Index, Old_ItemStatus_Index As String
        Dim cmd As SqlCommand
        Dim objAutoNumber As WMS_STD_Formula.Sy_AutoNumber

        Me.connectDB()
        trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = trans
        Customer_Index = ""
        New_ItemStatus_Index = ""
        PLot = ""
        Try
            ' One row per line. Each repeats the header's Status, Borrow_No, Borrow_Date,
            ' customer, document type, Str4 and Str5, and adds the order date, both location
            ' aliases and the product type through left joins.
            StrSql = " select  BR.Status,BR.Borrow_No,BR.Borrow_Date,BR.Customer_Index,BR.DocumentType_Index,BR.Str4,BR.Str5,O.Order_Date "
            StrSql &= "         ,L1.Location_Alias as From_Location_Alias,L2.Location_Alias as To_Location_Alias,ProductType.ProductType_index,BRL.* "
            StrSql &= " from" & vbTab & "tb_BorrowLocation BRL inner join "
            StrSql &= "         tb_Borrow BR ON BR.Borrow_Index = BRL.Borrow_Index left outer join "
            StrSql &= "         tb_Order O ON O.Order_Index = BRL.Order_Index left outer join "
            StrSql &= "         ms_Location L1 ON L1.Location_Index = BRL.From_Location_Index  left outer join "
            StrSql &= "         ms_Location L2 ON L2.Location_Index = BRL.To_Location_Index  left outer join "
            StrSql &= "         ms_Sku SKU ON SKU.Sku_Index = BRL.Sku_Index left outer join "
            StrSql &= "         ms_Product Product ON Product.Product_Index = SKU.Product_Index  left outer join "
            StrSql &= "         ms_ProductType ProductType ON ProductType.ProductType_Index = Product.ProductType_Index "

            StrSql &= " WHERE   BR.Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "' "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = trans
                .CommandText = StrSql
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = trans
            Me.DataAdapter.Fill(dt)
            ' Status is a header column, so the first row decides for all lines. A borrow with no
            ' lines gives an empty table: Rows(0) throws, and the method rolls back and returns
            ' False.
            Select Case dt.Rows(0)("Status")
                ' Status 1: nothing has moved yet, so lines and header are marked and only the
                ' reservations are released.
                Case 1
                    ''Update Location --status
                    StrSql = "UPDATE tb_BorrowLocation "
                    ' Lines and header are marked -1 in the same transaction, so neither change
                    ' survives without the other.
                    StrSql &= " SET status =-1 "
                    StrSql &= " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'"

                    With SQLServerCommand
                        .CommandText = StrSql
                        .ExecuteNonQuery()
                    End With

                    StrSql = "UPDATE tb_Borrow "
                    StrSql &= " SET status =-1 "
                    StrSql &= " ,cancel_by = '" & WMS_STD_Formula.W_Module.WV_UserName.Replace("'", "''") & "'"
                    StrSql &= " ,cancel_date = getdate()"
                    StrSql &= " ,cancel_branch = " & WMS_STD_Formula.W_Module.WV_Branch_ID
                    StrSql &= " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'"

                    With SQLServerCommand
                        .CommandText = StrSql
                        .ExecuteNonQuery()
                    End With

                    For Each r As DataRow In dt.Rows
                        ' Unlike Cancel_Borrow, this releases only the source location balance;
                        ' tb_AssetLocationBalance is left as it is.
                        StrSql = "UPDATE tb_LocationBalance "
                        StrSql &= " SET ReserveQty = ReserveQty - " & r("Total_Qty").ToString
                        StrSql &= " ,ReserveWeight = ReserveWeight - " & r("Weight").ToString
                        StrSql &= " ,ReserveVolume = ReserveVolume - " & r("Volume").ToString
                        StrSql &= " ,ReserveQty_Item = ReserveQty_Item - " & r("Item_Qty").ToString
                        StrSql &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price - " & r("Price").ToString
                        StrSql &= " WHERE LocationBalance_Index ='" & r("From_LocationBalance_Index").ToString & "'"

                        With SQLServerCommand
                            .CommandText = StrSql
                            .ExecuteNonQuery()
                        End With
                    Next

                ' Status 2: the lines were confirmed, so the stock move is undone line by line
                ' before the ledger rows are written.
                Case 2
                    ''Update Location --status
                    StrSql = "UPDATE tb_BorrowLocation "
                    StrSql &= " SET status =-1 "
                    StrSql &= " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'"

                    With SQLServerCommand
                        .CommandText = StrSql
                        .ExecuteNonQuery()
                    End With

                    StrSql = "UPDATE tb_Borrow "
                    StrSql &= " SET status =-1 "
                    StrSql &= " ,cancel_by = '" & WMS_STD_Formula.W_Module.WV_UserName.Replace("'", "''") & "'"
                    StrSql &= " ,cancel_date = getdate()"
                    StrSql &= " ,cancel_branch = " & WMS_STD_Formula.W_Module.WV_Branch_ID
                    StrSql &= " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'"

                    With SQLServerCommand
                        .CommandText = StrSql
                        .ExecuteNonQuery()
                    End With

                    For Each r As DataRow In dt.Rows
                        ' Customer, PLot, both item statuses and the SKU are taken from each line
                        ' for the balance lookups below.
                        Customer_Index = r("Customer_Index").ToString
                        PLot = r("PLot").ToString
                        Old_ItemStatus_Index = r("Old_ItemStatus_Index").ToString
                        New_ItemStatus_Index = r("New_ItemStatus_Index").ToString
                        Sku_Index = r("Sku_Index").ToString

                        ' Equal source and target balance indexes mean Confirm_Transaction moved
                        ' the whole row in place. Its amounts never changed, so restoring the old
                        ' item status and the source location undoes the move.
                        If r("From_LocationBalance_Index").ToString = r("To_LocationBalance_Index").ToString Then

                            StrSql = "UPDATE tb_LocationBalance "
                            StrSql &= " SET ItemStatus_Index = '" & r("Old_ItemStatus_Index").ToString & "'"
                            StrSql &= "     ,Location_Index =  '" & r("From_Location_Index").ToString & "'"
                            StrSql &= " WHERE LocationBalance_Index ='" & r("From_LocationBalance_Index").ToString & "'"

                            With SQLServerCommand
                                .CommandText = StrSql
                                .ExecuteNonQuery()
                            End With

                        Else
                            StrSql = "UPDATE tb_LocationBalance "
                            ' Otherwise the line was split. The split-off row loses the line's
                            ' amounts, 10 - 10 = 0 in the 24/10 example. The source row gets them
                            ' back, 14 + 10 = 24, together with its old status and location.
                            StrSql &= " SET Qty_Bal = Qty_Bal - " & r("Total_Qty").ToString
                            StrSql &= "     ,Weight_Bal = Weight_Bal - " & r("Weight").ToString
                            StrSql &= "     ,Volume_Bal = Volume_Bal - " & r("Volume").ToString
                            StrSql &= "     ,Qty_Item_Bal = Qty_Item_Bal - " & r("Item_Qty").ToString
                            StrSql &= "     ,OrderItem_Price_Bal = OrderItem_Price_Bal - " & r("Price").ToString
                            StrSql &= " WHERE LocationBalance_Index ='" & r("To_LocationBalance_Index").ToString & "'"

                            With SQLServerCommand
                                .CommandText = StrSql
                                .ExecuteNonQuery()
                            End With

                            Dim objCalQtyRec As New WMS_STD_Master_Datalayer.CalculateBalance
                            ' setQty_Recieve_Package runs on the target row after its subtraction,
                            ' and on the source row after its addition, both within the
                            ' transaction.
                            objCalQtyRec.setQty_Recieve_Package(Connection, trans, r("To_LocationBalance_Index").ToString)
                            StrSql = "UPDATE tb_LocationBalance "
                            StrSql &= " SET Qty_Bal = Qty_Bal + " & r("Total_Qty").ToString
                            StrSql &= "     ,Weight_Bal = Weight_Bal + " & r("Weight").ToString
                            StrSql &= "     ,Volume_Bal = Volume_Bal + " & r("Volume").ToString
                            StrSql &= "     ,Qty_Item_Bal = Qty_Item_Bal + " & r("Item_Qty").ToString
                            StrSql &= "     ,OrderItem_Price_Bal = OrderItem_Price_Bal + " & r("Price").ToString
                            StrSql &= "     ,ItemStatus_Index = '" & r("Old_ItemStatus_Index").ToString & "'"
                            StrSql &= "     ,Location_Index =  '" & r("From_Location_Index").ToString & "'"
                            StrSql &= " WHERE LocationBalance_Index ='" & r("From_LocationBalance_Index").ToString & "'"

                            With SQLServerCommand
                                .CommandText = StrSql
                                .ExecuteNonQuery()
                            End With
                            objCalQtyRec.setQty_Recieve_Package(Connection, trans, r("From_LocationBalance_Index").ToString)
                            objCalQtyRec = Nothing

                        End If

                        '------------cal Weight---------
                        Dim objCalBal As New WMS_STD_Master_Datalayer.CalculateBalance
                        ' Post-reversal balances for the old item status, floored at 0 like the
                        ' out-side figures in Confirm_Transaction.
                        Qty_sku_bal = objCalBal.getQty_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                        Qty_PLot_bal = objCalBal.getQty_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                        Qty_ItemStatus_bal = objCalBal.getQty_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index)

                        If Qty_sku_bal < 0 Then Qty_sku_bal = 0
                        If Qty_PLot_bal < 0 Then Qty_PLot_bal = 0
                        If Qty_ItemStatus_bal < 0 Then Qty_ItemStatus_bal = 0


                        Weight_sku_bal = objCalBal.getWeight_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                        Weight_PLot_bal = objCalBal.getWeight_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                        Weight_ItemStatus_bal = objCalBal.getWeight_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index)

                        If Weight_sku_bal < 0 Then Weight_sku_bal = 0
                        If Weight_PLot_bal < 0 Then Weight_PLot_bal = 0
                        If Weight_ItemStatus_bal < 0 Then Weight_ItemStatus_bal = 0


                        volume_sku_bal = objCalBal.getVolume_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                        volume_PLot_bal = objCalBal.getVolume_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                        volume_ItemStatus_bal = objCalBal.getVolume_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index)

                        If volume_sku_bal < 0 Then volume_sku_bal = 0
                        If volume_PLot_bal < 0 Then volume_PLot_bal = 0
                        If volume_ItemStatus_bal < 0 Then volume_ItemStatus_bal = 0

                        ' Location balances are taken at the source location, where the stock now
                        ' sits again.
                        Qty_sku_location_bal = objCalBal.getQty_Sku_Location_Bal(Connection, trans, Customer_Index, Sku_Index, r("From_Location_Index").ToString)
                        Qty_PLot_location_bal = objCalBal.getQty_PLot_Location_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, r("From_Location_Index").ToString)
                        Qty_ItemStatus_location_bal = objCalBal.getQty_ItemStatus_Location_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index, r("From_Location_Index").ToString)

                        If Qty_sku_location_bal < 0 Then Qty_sku_location_bal = 0
                        If Qty_PLot_location_bal < 0 Then Qty_PLot_location_bal = 0
                        If Qty_ItemStatus_location_bal < 0 Then Qty_ItemStatus_location_bal = 0

                        objCalBal = Nothing

                        '''''''''end Cal Weight.................
                        '''''''''end Cal Qty

                        '''''''''Create New Transaction
                        StrSql = " SELECT   TAG_NO  FROM  tb_LocationBalance   where LocationBalance_Index ='" & r("From_LocationBalance_Index").ToString & "'  "
                        ' The source balance's TAG_NO is read into DS table tbl0. Clearing an
                        ' existing tbl0 first keeps Rows(0) on this line's row.
                        With SQLServerCommand
                            .Connection = Connection
                            .Transaction = trans
                            .CommandText = StrSql
                            .CommandTimeout = 0
                        End With

                        DataAdapter.SelectCommand = SQLServerCommand
                        DataAdapter.SelectCommand.Transaction = trans

                        If DS.Tables.Contains("tbl0") Then
                            DS.Tables("tbl0").Rows.Clear()
                        End If

                        DataAdapter.Fill(DS, "tbl0")


                        StrSql = " INSERT INTO tb_Transaction    "
                        StrSql &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_out,Weight_Out,Volume_Out,Qty_Item_Out,OrderItem_Price_Out,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Item_Package_Index) VALUES "
                        StrSql &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_out,@Weight_Out,@Volume_Out,@Qty_Item_Out,@OrderItem_Price_Out,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Item_Package_Index)"

                        cmd = SQLServerCommand
                        cmd.Parameters.Clear()
                        'Transaction From
                        objAutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                        cmd.Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoNumber.getSys_Value("Transaction_Index")
                        objAutoNumber = Nothing
                        cmd.Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = r("Borrow_No").ToString
                        cmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = r("Sku_Index").ToString
                        cmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = r("Lot_No").ToString
                        cmd.Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = r("From_Location_Index").ToString
                        cmd.Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = r("To_Location_Index").ToString
                        cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl0").Rows(0).Item("TAG_No").ToString
                        cmd.Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = r("PLot").ToString
                        cmd.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = r("Old_ItemStatus_Index").ToString
                        cmd.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = r("New_ItemStatus_Index").ToString
                        ' Amounts are negated so this row offsets the confirm's out row: a line of
                        ' 10 is written as Qty_Out -10, and weight, volume, item quantity and
                        ' price likewise. Unlike Val, CDbl throws on empty text, which rolls the
                        ' cancel back.
                        cmd.Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = -CDbl(r("Total_Qty").ToString)
                        cmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = r("Serial_No").ToString
                        cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                        cmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                        cmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                        ' The ledger date is the header's Borrow_Date, the same date the confirm
                        ' rows carry, not the cancel date.
                        cmd.Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = r("Borrow_Date")
                        cmd.Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 13
                        cmd.Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = -CDbl(r("Total_Qty").ToString)
                        cmd.Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = -CDbl(r("Weight").ToString)
                        cmd.Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = -CDbl(r("Volume").ToString)
                        cmd.Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 8).Value = -CDbl(r("Item_Qty").ToString)
                        cmd.Parameters.Add("@OrderItem_Price_Out", SqlDbType.Float, 8).Value = -CDbl(r("Price").ToString)
                        cmd.Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = r("Item_Package_Index").ToString


                        cmd.Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = Qty_sku_bal
                        cmd.Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = Qty_PLot_bal
                        cmd.Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_bal
                        cmd.Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = Weight_sku_bal
                        cmd.Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = Weight_PLot_bal
                        cmd.Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = Weight_ItemStatus_bal
                        cmd.Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = volume_sku_bal
                        cmd.Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = volume_PLot_bal
                        cmd.Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = volume_ItemStatus_bal
                        cmd.Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                        cmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = r("Customer_Index").ToString
                        cmd.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = r("DocumentType_Index").ToString
                        cmd.Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = r("str4").ToString
                        cmd.Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = r("str5").ToString
                        cmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = r("Order_Index").ToString
                        cmd.Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = If(IsDBNull(r("Order_date")), DBNull.Value, CObj(CDate(r("Order_date")).ToString("yyyy/MM/dd")))
                        cmd.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = r("OrderItem_Index").ToString
                        cmd.Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = r("ProductType_Index").ToString
                        cmd.Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = r("To_Location_Alias").ToString
                        cmd.Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = r("From_Location_Alias").ToString
                        cmd.Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = Qty_sku_location_bal
                        cmd.Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = Qty_PLot_location_bal
                        cmd.Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_location_bal
                        cmd = Nothing


                        Me.SetSQLString = StrSql
                        Me.SetCommandType = enuCommandType.StoredProcedure
                        Me.SetEXEC_TYPE = EXEC.Non_Query
                        Me.EXEC_Command()


                        objCalBal = New WMS_STD_Master_Datalayer.CalculateBalance
                        ' Balances for the new item status are read again, this time without the
                        ' floor. The location balances stay at the source location and old status.
                        Qty_sku_bal = objCalBal.getQty_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                        Qty_PLot_bal = objCalBal.getQty_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                        Qty_ItemStatus_bal = objCalBal.getQty_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, New_ItemStatus_Index)

                        Weight_sku_bal = objCalBal.getWeight_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                        Weight_PLot_bal = objCalBal.getWeight_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                        Weight_ItemStatus_bal = objCalBal.getWeight_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, New_ItemStatus_Index)

                        volume_sku_bal = objCalBal.getVolume_Sku_Bal(Connection, trans, Customer_Index, Sku_Index)
                        volume_PLot_bal = objCalBal.getVolume_PLot_Bal(Connection, trans, Customer_Index, Sku_Index, PLot)
                        volume_ItemStatus_bal = objCalBal.getVolume_ItemStatus_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, New_ItemStatus_Index)

                        '''cal from Transaction--------------
                        Qty_sku_location_bal = objCalBal.getQty_Sku_Location_Bal(Connection, trans, Customer_Index, Sku_Index, r("From_Location_Index").ToString)
                        Qty_PLot_location_bal = objCalBal.getQty_PLot_Location_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, r("From_Location_Index").ToString)
                        Qty_ItemStatus_location_bal = objCalBal.getQty_ItemStatus_Location_Bal(Connection, trans, Customer_Index, Sku_Index, PLot, Old_ItemStatus_Index, r("From_Location_Index").ToString)

                        objCalBal = Nothing

                        StrSql = " INSERT INTO tb_Transaction    "
                        StrSql &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Qty_In,Weight_In,Volume_In,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal,Qty_Item_In,OrderItem_Price_In,Item_Package_Index) VALUES "
                        StrSql &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Qty_In,@Weight_In,@Volume_In,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal,@Qty_Item_In,@OrderItem_Price_In,@Item_Package_Index)"

                        cmd = SQLServerCommand
                        cmd.Parameters.Clear()
                        'Transaction To
                        objAutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                        cmd.Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoNumber.getSys_Value("Transaction_Index")
                        objAutoNumber = Nothing
                        cmd.Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = r("Borrow_No").ToString
                        cmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = r("Sku_Index").ToString
                        cmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = r("Lot_No").ToString
                        cmd.Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = r("From_Location_Index").ToString
                        cmd.Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = r("To_Location_Index").ToString
                        ' The in-side row uses the tag recorded on the line, which after a split
                        ' is the new tag created at confirm.
                        cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = r("Tag_No").ToString
                        cmd.Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = r("PLot").ToString
                        cmd.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = r("Old_ItemStatus_Index").ToString
                        cmd.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = r("New_ItemStatus_Index").ToString
                        cmd.Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = -CDbl(r("Total_Qty").ToString)
                        cmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = r("Serial_No").ToString
                        cmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                        cmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                        cmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                        cmd.Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = r("Borrow_Date")
                        cmd.Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 13
                        ' Negated In amounts offset the confirm's in row in the same way as the
                        ' Out amounts above.
                        cmd.Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = -CDbl(r("Total_Qty").ToString)
                        cmd.Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = -CDbl(r("Weight").ToString)
                        cmd.Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = -CDbl(r("Volume").ToString)
                        cmd.Parameters.Add("@Qty_Item_In", SqlDbType.Float, 8).Value = -CDbl(r("Item_Qty").ToString)
                        cmd.Parameters.Add("@OrderItem_Price_In", SqlDbType.Float, 8).Value = -CDbl(r("Price").ToString)
                        cmd.Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = r("Item_Package_Index").ToString

                        cmd.Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = Qty_sku_bal
                        cmd.Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = Qty_PLot_bal
                        cmd.Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_bal
                        cmd.Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = Weight_sku_bal
                        cmd.Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = Weight_PLot_bal
                        cmd.Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = Weight_ItemStatus_bal
                        cmd.Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = volume_sku_bal
                        cmd.Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = volume_PLot_bal
                        cmd.Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = volume_ItemStatus_bal
                        cmd.Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                        cmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = r("Customer_Index").ToString
                        cmd.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = r("DocumentType_Index").ToString
                        cmd.Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = r("str4").ToString
                        cmd.Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = r("str5").ToString
                        cmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = r("Order_Index").ToString
                        cmd.Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = If(IsDBNull(r("Order_date")), DBNull.Value, CObj(CDate(r("Order_date")).ToString("yyyy/MM/dd")))
                        cmd.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = r("OrderItem_Index").ToString
                        cmd.Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = r("ProductType_Index").ToString
                        cmd.Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = r("To_Location_Alias").ToString
                        cmd.Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = r("From_Location_Alias").ToString
                        cmd.Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = Qty_sku_location_bal
                        cmd.Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = Qty_PLot_location_bal
                        cmd.Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_location_bal
                        cmd = Nothing
                        Me.SetSQLString = StrSql
                        Me.SetCommandType = enuCommandType.StoredProcedure
                        Me.SetEXEC_TYPE = EXEC.Non_Query
                        Me.EXEC_Command()

                    Next
            End Select

            ' A status other than 1 or 2, including one already at -1, matches no case. The commit
            ' then changes nothing and True is returned.
            trans.Commit()

            Return True
        Catch ex As Exception
            Try
                trans.Rollback()
                Return False
            Catch ex2 As SqlException
                If Not trans.Connection Is Nothing Then

                    Throw ex2
                End If
            End Try
        Finally
            Me.disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Loads one header with its customer and department columns. The department join is an INNER
    ''' JOIN, so a header with no matching department yields no row.
    ''' </summary>
    Public Sub GetBorrowHeader(ByVal Borrow_Index As String)
        Dim StrSql As String = ""
        Dim strWhere As String = ""
        Try
            StrSql = " select * from tb_Borrow INNER JOIN  ms_Customer ON"
            StrSql &= " ms_Customer.Customer_Index = tb_Borrow.Customer_Index INNER JOIN ms_Department ON "
            StrSql &= " tb_Borrow.Department_Index= ms_Department.Department_Index"
            strWhere = " WHERE Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "' "

            Me.SetSQLString = StrSql & strWhere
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
    ''' Lists borrows at status 2 or 3 that still have unreturned quantity, one row per header with
    ''' Remain_Qty summed over its open lines. pstrWhere is inserted between the WHERE clause and
    ''' GROUP BY, so it must be empty or begin with AND.
    ''' </summary>
    Public Sub GetDataBorrow(ByVal pstrWhere As String)
        Dim StrGetData As String = ""
        Dim strSQL As String = ""

        Try
            StrGetData &= "  SELECT   tb_Borrow.Borrow_Index, tb_Borrow.Borrow_No, tb_Borrow.Borrow_Date, tb_Borrow.Ref_No1, tb_Borrow.add_by"
            StrGetData &= "    ,ms_DocumentType.DocumentType_Index, ms_DocumentType.Description as Document_Des"
            StrGetData &= "    ,tb_Borrow.Str1,tb_Borrow.Comment"
            StrGetData &= "    ,tb_Borrow.Borrow_Name,tb_Borrow.ExpectedReturn_Date"
            StrGetData &= "    ,ms_Department.Department_index , ms_Department.Description as Department_des"
            StrGetData &= "    ,sum(tb_BorrowLocation.Total_Qty-tb_BorrowLocation.Return_Qty)As Remain_Qty  "

            StrGetData &= " FROM    tb_Borrow INNER JOIN ms_DocumentType on  tb_Borrow.DocumentType_Index = ms_DocumentType.DocumentType_Index "
            StrGetData &= "         INNER JOIN ms_Department ON tb_Borrow.Department_index = ms_Department.Department_index"
            StrGetData &= " " & vbTab & "    INNER JOIN tb_BorrowLocation ON " & vbTab & "tb_Borrow.Borrow_Index = tb_BorrowLocation.Borrow_Index"

            StrGetData &= " WHERE tb_Borrow.Status IN (2,3) AND tb_BorrowLocation.Total_Qty - tb_BorrowLocation.Return_Qty > 0"

            ' The GROUP BY lists every non-aggregated column of the SELECT, as SQL Server requires
            ' when Remain_Qty is summed.
            strSQL = " Group By  tb_Borrow.Borrow_Index, tb_Borrow.Borrow_No, tb_Borrow.Borrow_Date, tb_Borrow.Ref_No1, tb_Borrow.add_by"
            strSQL &= "    ,ms_DocumentType.DocumentType_Index, ms_DocumentType.Description "
            strSQL &= "    ,tb_Borrow.Str1,tb_Borrow.Comment"
            strSQL &= "    ,tb_Borrow.Borrow_Name,tb_Borrow.ExpectedReturn_Date"
            strSQL &= "    , ms_Department.Department_index , ms_Department.Description "


            Me.SetSQLString = StrGetData & pstrWhere & strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Fills DataTable with line rows of borrows at status 2 or 3 whose Total_Qty differs from
    ''' Return_Qty, narrowed by pstrWhere, which must be empty or begin with AND. An empty table
    ''' means no open borrow matched the extra condition.
    ''' </summary>
    Public Sub CheckDuplicateBorrow(ByVal pstrWhere As String)
        Dim StrGetData As String = ""

        Try
            StrGetData = "  SELECT * FROM tb_Borrow B INNER JOIN tb_BorrowLocation BL ON B.Borrow_Index = BL.Borrow_Index "
            StrGetData &= " WHERE BL.Total_Qty <> BL.Return_Qty AND B.Status IN (2,3)"

            Me.SetSQLString = StrGetData & pstrWhere

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            Me.disconnectDB()
        End Try
    End Sub

End Class
