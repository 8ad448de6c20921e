''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer) on a test port with the program's database script
''' (007_WMSSiteIXLANORRM/src/Database) and points W_Module.WV_ConnectionString at it. Test classes that need
''' the database join the "Database" collection.
''' </summary>
Public Class DatabaseFixture
    Implements IDisposable
    ''' <summary>A free loopback port, so that test runs side by side each get their own server.</summary>
    Public Shared ReadOnly Port As Integer = FreePort()
    ''' <summary>
    ''' Kept so that Dispose can stop the same process that this constructor started.
    ''' </summary>
    Private ReadOnly Server As Process

    ''' <summary>
    ''' Walks up from the test output folder until it reaches a folder that holds "stubs", then
    ''' starts the server from there. It blocks until the server accepts a TCP connection, so that
    ''' no test runs before the database is up.
    ''' </summary>
    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.Directory.Exists(IO.Path.Combine(root, "stubs"))
            ' Trims the trailing separator first, because otherwise GetDirectoryName would give
            ' back the same folder and the loop would never climb.
            root = IO.Path.GetDirectoryName(root.TrimEnd(IO.Path.DirectorySeparatorChar))
        End While
        ' The last folder name of the output path, such as "Debug" for bin/Debug, selects the
        ' server build of the same configuration.
        Dim configuration = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory).Name
        Dim exe = IO.Path.Combine(root, "stubs", "SqlServer", "bin", configuration, "SqlServer.exe")
        Dim scripts = IO.Path.Combine(root, "007_WMSSiteIXLANORRM", "src", "Database")
        ' The executable path and the script folder are quoted so that spaces in them survive as
        ' single arguments. The server gets the port and the script folder as its arguments.
        Server = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {Port} ""{scripts}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        ' Both redirected streams are drained asynchronously, because an unread pipe can fill up
        ' and stall the server.
        Server.BeginOutputReadLine()
        Server.BeginErrorReadLine()
        ' Probes every 200 ms. The When filter stops catching once 30 seconds have passed or the
        ' process has exited, so a server that never comes up ends the fixture with the
        ' SocketException instead of looping.
        Dim deadline = Date.Now.AddSeconds(30)
        Do
            Try
                Using probe As New System.Net.Sockets.TcpClient("127.0.0.1", Port)
                End Using
                Exit Do
            Catch ex As System.Net.Sockets.SocketException When Date.Now < deadline AndAlso Not Server.HasExited
                Threading.Thread.Sleep(200)
            End Try
        Loop
        ' Set only after the probe succeeds. Because it is shared module state, every datalayer
        ' class used by the collection's tests connects to this server.
        W_Module.WV_ConnectionString = $"Data Source=127.0.0.1,{Port};Initial Catalog=WMS;User ID=sa;Password=sa"
    End Sub

    ''' <summary>
    ''' Binding port 0 makes the OS choose an unused loopback port. The listener is stopped again so
    ''' that the server process can bind that port itself.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim free = CType(listener.LocalEndpoint, System.Net.IPEndPoint).Port
        listener.Stop()
        Return free
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pooled connections to this server are released first, so that none is left pointing at a
        ' process that no longer exists.
        System.Data.SqlClient.SqlConnection.ClearAllPools()
        ' The server may already have stopped on its own, and Kill on an exited process would
        ' throw.
        If Not Server.HasExited Then Server.Kill()
        Server.Dispose()
    End Sub
End Class

''' <summary>
''' xUnit builds one DatabaseFixture for every class marked with the "Database" collection and runs
''' those classes one after another, so all of them share the single server.
''' </summary>
<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of DatabaseFixture)
End Class

''' <summary>The data path every datalayer class takes: DBType_SQLServer against the server.</summary>
<Collection("Database")>
Public Class SqlServerStandInTests
    ''' <summary>
    ''' Whole seconds only, so the value survives the datetime column's 1/300-second rounding and
    ''' compares equal after the round trip.
    ''' </summary>
    Private Shared ReadOnly EventDate As New Date(2024, 3, 15, 8, 30, 0)

    ''' <summary>
    ''' "T" plus 12 hex digits gives 13 characters, which fits the VarChar(13) parameter in
    ''' InsertLog. A fresh key per test keeps rows from other tests or earlier runs out of each
    ''' WHERE clause.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Takes the caller's object so that the insert can run inside a transaction the caller opened,
    ''' as RolledBackTransaction_LeavesNoRow does.
    ''' </summary>
    Private Shared Sub InsertLog(db As DBType_SQLServer, index As String, description As String)
        With db.SQLServerCommand.Parameters
            ' Cleared because the caller may pass an object whose command already carries
            ' parameters.
            .Clear()
            .Add("@Audit_Log_Index", SqlDbType.VarChar, 13).Value = index
            .Add("@Log_Type_ID", SqlDbType.Int).Value = 101
            .Add("@Event_Date", SqlDbType.DateTime).Value = EventDate
            .Add("@Description", SqlDbType.VarChar).Value = description
        End With
        db.SetSQLString = "INSERT INTO Sy_Audit_Log (Audit_Log_Index, Log_Type_ID, Event_Date, Description) VALUES (@Audit_Log_Index, @Log_Type_ID, @Event_Date, @Description)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Uses a new DBType_SQLServer on each call and gives back the first value as text. Per the
    ''' scalar test, that is "1" for a count of one and "" when no row matches.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    <Fact>
    Public Sub Select_FillsDataTableWithTypedColumns()
        Dim index = NewIndex()
        InsertLog(New DBType_SQLServer, index, "received")
        Dim db As New DBType_SQLServer
        ' Str1 is not set by InsertLog, so ISNULL turns its NULL into 'none', and the expected
        ' Note is "none/received".
        db.SetSQLString = "SELECT TOP 1 Log_Type_ID, Event_Date, ISNULL(Str1, 'none') + '/' + Description AS Note FROM [dbo].[Sy_Audit_Log] WHERE Audit_Log_Index = '" & index & "'"
        db.EXEC_DataAdapter()
        Dim row = db.GetDataTable.Rows(0)
        Assert.Equal(1, db.GetDataTable.Rows.Count)
        ' The column keeps its integer type, so it must equal the Integer 101 rather than the
        ' string "101".
        Assert.Equal(101, row("Log_Type_ID"))
        Assert.Equal(EventDate, row("Event_Date"))
        Assert.Equal("none/received", row("Note"))
    End Sub

    <Fact>
    Public Sub Scalar_GivesTheFirstValueAsText_AndEmptyForNoRow()
        Dim index = NewIndex()
        InsertLog(New DBType_SQLServer, index, "counted")
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM dbo.Sy_Audit_Log WHERE Audit_Log_Index = '" & index & "'"))
        ' A query that returns no row must yield an empty string, not Nothing and not an
        ' exception.
        Assert.Equal("", Scalar("SELECT Description FROM Sy_Audit_Log WHERE Audit_Log_Index = 'no such row'"))
    End Sub

    <Fact>
    Public Sub ParameterisedInsert_ReadsBackTheSameValues()
        Dim index = NewIndex()
        ' Thai text and an apostrophe pass through the parameter unchanged, with no quoting in the
        ' SQL.
        InsertLog(New DBType_SQLServer, index, "รับสินค้า O'Brien")
        Dim db As New DBType_SQLServer
        ' No Clear is needed here, because the object is new.
        db.SQLServerCommand.Parameters.Add("@Audit_Log_Index", SqlDbType.VarChar, 13).Value = index
        db.SetSQLString = "SELECT Description, Event_Date FROM Sy_Audit_Log WHERE Audit_Log_Index = @Audit_Log_Index"
        db.EXEC_DataAdapter()
        Assert.Equal("รับสินค้า O'Brien", db.GetDataTable.Rows(0)("Description"))
        Assert.Equal(EventDate, db.GetDataTable.Rows(0)("Event_Date"))
    End Sub

    <Fact>
    Public Sub RolledBackTransaction_LeavesNoRow()
        Dim index = NewIndex()
        Dim db As New DBType_SQLServer
        ' The connection is opened explicitly so that the transaction and the insert share it.
        ' InsertLog then runs on that same connection.
        db.connectDB()
        Dim trans = db.Connection.BeginTransaction()
        db.SQLServerCommand.Transaction = trans
        InsertLog(db, index, "rolled back")
        trans.Rollback()
        db.disconnectDB()
        ' Counted through Scalar's own connection after the rollback, so a row left behind by the
        ' insert would show as "1".
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Sy_Audit_Log WHERE Audit_Log_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub ChkExceptionError_RunsTheScriptsProcedure_AndGivesFalseForNoError()
        ' The Finally block closes the connection even when the assertion fails.
        Dim f As New W_Function(W_Function.enmChkException.Chk)
        Try
            Assert.False(CBool(f.CHK_EXCEPTION_ERROR()))
        Finally
            f.disconnectDB()
        End Try
    End Sub

    <Fact>
    Public Sub BadStatement_ThrowsToTheCaller_AndClosesTheConnection()
        Dim db As New DBType_SQLServer
        db.SetSQLString = "SELECT * FROM No_Such_Table"
        ' Assert.Throws requires the exact type Exception, not a subclass. The message must still
        ' name the missing table.
        Dim ex = Assert.Throws(Of Exception)(Sub() db.EXEC_DataAdapter())
        Assert.Contains("No_Such_Table", ex.Message)
        ' The connection must be closed again after the failure, not left open.
        Assert.Equal(ConnectionState.Closed, db.Connection.State)
    End Sub
    <Fact>
    Public Sub BatchWithoutSemicolons_RunsEachStatement()
        ' SAVE_TB_WITHDRAWITEMLOCATION sends an INSERT and two UPDATEs in one batch with nothing between them.
        Dim item = NewIndex(), balance = NewIndex()
        ' The parent rows are inserted first so that the batch's two updates find rows to change.
        ' Total_Qty starts at 1 and ReserveQty at 1, and the asserts expect 4 and 5 after the
        ' save.
        Dim db As New DBType_SQLServer
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.SetSQLString = "INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Qty, Total_Qty) VALUES ('" & item & "', 1, 1)"
        db.EXEC_Command()
        db.SetSQLString = "INSERT INTO tb_LocationBalance (LocationBalance_Index, ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price) VALUES ('" & balance & "', 1, 0, 0, 0, 0)"
        db.EXEC_Command()
        Dim location As New WMS_STD_OUTB_WithDraw_Datalayer.tb_WithdrawItemLocation
        location.SAVE_TB_WITHDRAWITEMLOCATION("W1", item, balance, 2, "P1", 4, 1, 1, "O1", "S1", "", "", "", "", "L1", "", 1, 4, 0, 1)
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_WithdrawItemLocation WHERE WithdrawItem_Index = '" & item & "'"))
        Assert.Equal("4", Scalar("SELECT Total_Qty FROM tb_WithdrawItem WHERE WithdrawItem_Index = '" & item & "'"))
        Assert.Equal("5", Scalar("SELECT ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
    End Sub

    <Fact>
    Public Sub DeclaredVariables_CarryTheirValuesToTheBatchesLaterStatements()
        ' The batch of JobOrderTransaction.isMaxDay (part 004): DECLARE, SET and SELECT with no GO between them.
        Dim db As New DBType_SQLServer
        ' Runs in a transaction so that the MaxDay row is rolled back and does not remain for
        ' later runs.
        db.connectDB()
        Dim trans = db.Connection.BeginTransaction()
        db.SQLServerCommand.Transaction = trans
        db.SetSQLString = "INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('MaxDay', '30')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        ' The date is formatted with the invariant culture as MM/dd/yyyy, so the server reads it
        ' the same way on any machine. With MaxDay 30 and a date 40 days back, DiffDay is -40 and
        ' numDay is 30 - 40 = -10.
        db.SetSQLString = " DECLARE  @DateIn Datetime; DECLARE  @MaxDay int; set @MaxDay = (select convert(integer,config_value) as MaxDay from config_CustomSetting" &
            " where Config_Key = 'MaxDay') set @DateIn = '" & Date.Today.AddDays(-40).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "'" &
            " select datediff(day,getdate(),@DateIn) as DiffDay,@MaxDay - ABS(datediff(day,getdate(),@DateIn)) as numDay"
        db.EXEC_DataAdapter()
        trans.Rollback()
        db.disconnectDB()
        ' The DataTable was filled before the rollback, so its rows can still be read afterwards.
        Assert.Equal(-40, db.GetDataTable.Rows(0)("DiffDay"))
        Assert.Equal(-10, db.GetDataTable.Rows(0)("numDay"))
    End Sub

    <Fact>
    Public Sub AliasEqualsColumns_AndNestedJoins_ReadAsSqlServerDoes()
        Dim status = NewIndex(), sku = NewIndex(), bom = NewIndex()
        Dim db As New DBType_SQLServer
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        ' Status, product, SKU and packing BOM rows are linked by the fresh keys, so that both
        ' datalayer queries below find exactly these rows.
        For Each statement In {"INSERT INTO ms_ItemStatus (ItemStatus_Index, Description, Status_ID) VALUES ('" & status & "', 'Good', 0)",
                         "INSERT INTO ms_Product (Product_Index, Product_Name_th) VALUES ('" & sku & "', 'Soap')",
                         "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index) VALUES ('" & sku & "', 'SOAP-1', '" & sku & "')",
                         "INSERT INTO tb_PackingBom (PackingBom_Index, Sku_Index, ItemStatus_Index, Status_id) VALUES ('" & bom & "', '" & sku & "', '" & status & "', 0)"}
            db.SetSQLString = statement
            db.EXEC_Command()
        Next
        ' SELECT chkSelect = CASE WHEN ... THEN convert(bit,0) ELSE convert(bit,1) END, ...
        Dim statuses As New WMS_STD_Master_Datalayer.ms_ItemStatus
        statuses.getItemStatusByDocumentType_Index_AllStatus("none")
        ' The CASE yields convert(bit,0) for this status, which must come back as the Boolean
        ' False and not as 0.
        Assert.Equal(False, statuses.GetDataTable.Select("ItemStatus_Index = '" & status & "'")(0)("chkSelect"))
        ' getPackingBomView: ... LEFT OUTER JOIN ms_Product RIGHT OUTER JOIN ms_SKU ON ... ON ...
        Dim view As New WMS_STD_Master_Datalayer.tb_PackingBom
        view.getPackingBomView(bom, "")
        Dim row = view.DataTable.Rows(0)
        ' One row must combine the SKU, the product name and the status description across the
        ' nested outer joins.
        Assert.Equal({"SOAP-1", "Soap", "Good"}, {CStr(row("Sku_Id")), CStr(row("Product_Name_th")), CStr(row("Status"))})
    End Sub

    <Fact>
    Public Sub ScriptFunctions_RunInStatements_QualifiedOrNot()
        Dim sku = NewIndex()
        Dim db As New DBType_SQLServer
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        ' Two packages for one SKU: "P" is the SKU's own package, and "B" has a ratio of 12 to it.
        For Each statement In {"INSERT INTO ms_Package (Package_Index, Description) VALUES ('" & sku & "P', 'Piece'), ('" & sku & "B', 'Box')",
                               "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Package_Index) VALUES ('" & sku & "', 'S1', '" & sku & "P')",
                               "INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio) VALUES ('" & sku & "', '" & sku & "', '" & sku & "B', 12)"}
            db.SetSQLString = statement
            db.EXEC_Command()
        Next
        ' The first call is qualified with dbo and the second is not, so both name forms must
        ' resolve to the script's function.
        db.SetSQLString = "SELECT dbo.udf_Show_PackageItem('" & sku & "', '" & sku & "B') AS Box, udf_Show_PackageItem('" & sku & "', '" & sku & "P') AS Piece, dbo.udf_getStockAgeInterval(2) AS Interval2"
        db.EXEC_DataAdapter()
        Dim row = db.GetDataTable.Rows(0)
        ' The box package shows its ratio in its own unit, "Box (12 Piece)", while the SKU's own
        ' package shows only "Piece".
        Assert.Equal({"Box (12 Piece)", "Piece"}, {CStr(row("Box")), CStr(row("Piece"))})
        Assert.Equal(60, row("Interval2"))
    End Sub

    <Fact>
    Public Sub UpdateSetWithTheTablesName_UpdatesTheColumn()
        ' tb_Transaction.UPDATEBAL_MSLOCATION (part 020): UPDATE ms_Location SET ms_Location.Current_Qty = (SELECT SUM ...)
        Dim location = NewIndex()
        Dim db As New DBType_SQLServer
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        ' Two balance rows for one location: quantities 4 + 6 = 10 and weights 2 + 3 = 5, which
        ' gives the expected "10|5" below.
        For Each statement In {"INSERT INTO ms_Location (Location_Index, Location_Alias) VALUES ('" & location & "', 'A-01')",
                               "INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Qty_Bal, Weight_Bal, Volume_Bal) VALUES ('" & location & "1', '" & location & "', 4, 2, 1), ('" & location & "2', '" & location & "', 6, 3, 1)"}
            db.SetSQLString = statement
            db.EXEC_Command()
        Next
        Dim transaction As New BelvaLia_Datalayer.tb_Transaction(BelvaLia_Datalayer.tb_Transaction.enuOperation_Type.UPDATE)
        transaction.UPDATEBAL_MSLOCATION()
        Assert.Equal("10|5", Scalar("SELECT CONVERT(varchar(10), Current_Qty) + '|' + CONVERT(varchar(10), Current_Weight) FROM ms_Location WHERE Location_Index = '" & location & "'"))
    End Sub

    <Fact>
    Public Sub TextKeyWithTrailingSpaces_FindsTheSameRow()
        ' getSys_Value("PalletType_History_Index ") (parts 004, 014, 022) goes on with the counter of the key without the space.
        Dim key = NewIndex()
        Dim numbers As New Sy_AutoNumber
        ' The first call creates the counter row for the key. The call with two trailing spaces
        ' must advance that same counter, because equality comparisons ignore trailing spaces.
        Dim first = numbers.getSys_Value(key)
        Assert.NotEqual(first, numbers.getSys_Value(key & "  "))
        ' Exactly one row may exist for the key, which shows the padded key created no second row.
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM Sy_AutoNumber WHERE Sys_Key LIKE '" & key & "%'"))
    End Sub

    <Fact>
    Public Sub NumberComparedWithText_ComparesAsNumbers()
        Dim index = NewIndex()
        Dim db As New DBType_SQLServer
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.SetSQLString = "INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Str1, Qty) VALUES ('" & index & "', '0123', NULL)"
        db.EXEC_Command()
        ' '0' is converted to int against ISNULL(Qty, 0). LTRIM(Str1) gives '0123', which matches
        ' 123 in the IN list once both sides are compared as numbers.
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_WithdrawItem WHERE WithdrawItem_Index = '" & index & "' AND ISNULL(Qty, 0) = '0' AND LTRIM(Str1) IN (123, 7)"))
        ' A view's CAST(... AS int) column against quoted numbers, as the expiry report filters its days left.
        db.SetSQLString = "INSERT INTO tb_LocationBalance (LocationBalance_Index, Qty_Bal, Exp_Date) VALUES ('" & index & "', 1, DATEADD(day, 10, GETDATE()))"
        db.EXEC_Command()
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM VIEW_StockAgeSummary_ByTag WHERE LocationBalance_Index = '" & index & "' AND AgeRemain BETWEEN '0' AND '15'"))
    End Sub

    <Fact>
    Public Sub DateOutOfRange_GivesSqlServersError()
        ' A DateTime parameter of 0001-01-01 (a date left Nothing) after a statement of several packets.
        Dim db As New DBType_SQLServer
        ' Date.MinValue lies below the earliest value that SQL datetime can hold, so sending it
        ' must fail.
        db.SQLServerCommand.Parameters.Add("@d", SqlDbType.DateTime).Value = Date.MinValue
        ' The 20,000-character comment makes the request long enough to be sent in several packets
        ' before the parameter is reached.
        db.SetSQLString = "SELECT @d /* " & New String("x"c, 20000) & " */"
        ' ThrowsAny accepts a subclass of Exception, because only the message is checked.
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() db.EXEC_Command())
        Assert.Contains("SqlDateTime overflow", ex.Message)
    End Sub

    <Fact>
    Public Sub InsertExec_PutsTheProceduresRowsIntoTheTable()
        ' as svar_StorageCharge (part 020): INSERT INTO tmp_RPT_STORAGECHARGE_WITHDRAW EXEC dbo.spCalculateRateDaily_WithDraw ...
        Dim name = NewIndex()
        Dim db As New DBType_SQLServer
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        ' The procedure returns A = 2.5 * 2 = 5 and B = 2.5, so the inserted rows sum to 7.5.
        For Each statement In {"CREATE PROCEDURE sp_" & name & " @Qty float AS SELECT 'A' AS Kind, @Qty * 2 AS Qty UNION ALL SELECT 'B', @Qty",
                               "CREATE TABLE tmp_" & name & " (Kind varchar(10), Qty float)",
                               "INSERT INTO tmp_" & name & " EXEC dbo.sp_" & name & " 2.5"}
            db.SetSQLString = statement
            db.EXEC_Command()
        Next
        Assert.Equal("7.5", Scalar("SELECT SUM(Qty) FROM tmp_" & name & " WHERE Kind IN ('A', 'B')"))
    End Sub

    <Fact>
    Public Sub BulkCopy_FillsTheTable_AsInventoryFRReadsTheReceipts()
        ' InventoryFR.ListInventoryFR (part 007) bulk-copies the interface's receipts into _TEMP_FR under its GuID.
        Dim frNo = "FR-" & NewIndex()
        ' The receipts are written to PostgreSQL, read through the connection string in the
        ' application settings.
        Using cn As New Npgsql.NpgsqlConnection(Configuration.ConfigurationManager.AppSettings("ConnectionString_PostgreSQL"))
            cn.Open()
            Using cmd As New Npgsql.NpgsqlCommand("INSERT INTO ""InventoryFR"" (""FR_No"", ""FR_Date"", ""Line_No"", ""SKU_ID"", ""SKU_Name"", ""Lot_No"", ""Qty"", ""Unit"", ""FR_Status"") " &
                                                  "VALUES (@fr, '2024-03-01', 1, 'SKU-1', 'สินค้า', 'L1', 12.5, 'Box', 'DR'), (@fr, '2024-03-01', 2, 'SKU-2', 'Other', 'L2', 3, 'Box', 'DR')", cn)
                cmd.Parameters.AddWithValue("fr", frNo)
                cmd.ExecuteNonQuery()
            End Using
            Try
                ' The GuID "G-" plus the FR number keys this run's rows in _TEMP_FR. The filter
                ' limits the PostgreSQL read to the two rows inserted above.
                Dim list = New WMS_Site_IXLANOR_RM.InventoryFR().ListInventoryFR("G-" & frNo, String.Format(" AND ""FR_No"" = '{0}' ", frNo))
                ' The rows are sorted before comparison, so the order that ListInventoryFR returns
                ' does not matter. Quantities are formatted with "0.##", so 12.5 stays "12.5" and
                ' 3 becomes "3".
                Assert.Equal({"SKU-1 12.5 สินค้า", "SKU-2 3 Other"}, list.AsEnumerable().Select(Function(r) r("Sku_ID") & " " & CDec(r("Pending_Qty")).ToString("0.##") & " " & r("Sku_Name")).OrderBy(Function(x) x).ToArray())
                ' No _TEMP_FR rows may remain under this GuID once the list has been returned.
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM _TEMP_FR WHERE GuID = 'G-" & frNo & "'"))
            Finally
                ' Deleted in Finally so that the PostgreSQL rows are removed even when an
                ' assertion fails.
                Using cmd As New Npgsql.NpgsqlCommand("DELETE FROM ""InventoryFR"" WHERE ""FR_No"" = @fr", cn)
                    cmd.Parameters.AddWithValue("fr", frNo)
                    cmd.ExecuteNonQuery()
                End Using
            End Try
        End Using
    End Sub
End Class
