' Tests that run against the shared database: helpers write uniquely keyed rows straight into
' ms_Location, build reservation headers and lines, and read single values back as text through
' DBType_SQLServer's scalar mode. Each test sets up its rows, calls one data-layer class
' (tb_LocationReserveTransaction, PutAway, tb_OrderItemSku, CheckStock_By_Order or
' tb_HandlingType), then checks what was stored. No rows are removed afterwards. Every key comes
' from NewIndex, so repeated runs and other tests in the "Database" collection never see each
' other's rows.
Imports GarteMex

''' <summary>
''' Part 009: put-away picks a free location for each received item, filling one up to its
''' Max_Qty before the next; a location reservation (008's frmLocationReserve) saves its header
''' and lines in one transaction and marks each reserved location (ms_Location.Action_Id 2);
''' clearing it releases the lines not yet put away.
''' </summary>
<Collection("Database")>
Public Class Part009Tests

    ''' <summary>
    ''' "L" plus the first 12 hex digits of a GUID makes 13 characters, which fits the VarChar(13)
    ''' Location_Index parameter, for example "L" &amp; "3f2a9c0b1d4e".
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "L" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Runs the query in Scalar mode and returns the first value as a string, so the asserts
    ''' compare counts and codes as text, such as "2" rather than 2.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Each location starts free, with Action_Id 1 and its alias equal to its index; the rollback
    ''' and clear tests expect to find 1 again on the locations they release.
    ''' </summary>
    Private Shared Function NewLocation() As String
        Dim index = NewIndex()
        Dim db As New DBType_SQLServer
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = index
        db.SetSQLString = "INSERT INTO ms_Location (Location_Index, Location_Alias, Action_Id, status_id) VALUES (@Location_Index, @Location_Index, 1, 0)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Return index
    End Function

    ''' <summary>
    ''' The SKU and lot match Header so the lines agree with their header; the status argument is 0
    ''' for an open line, and the clear test passes 2 for a line already put away.
    ''' </summary>
    Private Shared Function Line(location As String, status As Integer) As tb_LocationReserveitem
        Return New tb_LocationReserveitem With {.Location_Index = location, .Sku_Index = "0010000000007", .PLot = "P1", .Status = status,
                                                .Reserve_Date = New Date(2024, 3, 1), .Putaway_Date = New Date(2024, 3, 2)}
    End Function

    ''' <summary>
    ''' LocationReserve_Index and LocationReserve_No are left unset: InsertData assigns them, and
    ''' the tests read head.LocationReserve_Index back from this same object afterwards.
    ''' </summary>
    Private Shared Function Header() As tb_LocationReserve
        Return New tb_LocationReserve With {.Customer_Index = "0010000000001", .sku_index = "0010000000007", .PLot = "P1",
                                            .LocationReserve_Date = New Date(2024, 3, 1), .Remark = "test"}
    End Function

    ''' <summary>
    ''' "2" means the location is marked reserved by a reservation; "1" is the free state
    ''' NewLocation writes.
    ''' </summary>
    Private Shared Function ActionId(location As String) As String
        Return Scalar("SELECT Action_Id FROM ms_Location WHERE Location_Index = '" & location & "'")
    End Function

    <Fact>
    Public Sub InsertData_WritesHeaderAndLines_AndMarksTheLocationsReserved()
        Dim loc1 = NewLocation(), loc2 = NewLocation()
        Dim head = Header()
        Dim trans As New tb_LocationReserveTransaction(head, New List(Of tb_LocationReserveitem) From {Line(loc1, 0), Line(loc2, 0)})

        ' Returns the generated number and also fills head.LocationReserve_Index, which the
        ' queries below key on.
        Dim no = trans.InsertData()

        Assert.StartsWith("LR", no)
        Assert.Equal(no, Scalar("SELECT LocationReserve_No FROM tb_LocationReserve WHERE LocationReserve_Index = '" & head.LocationReserve_Index & "'"))
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM tb_LocationReserveitem WHERE LocationReserve_Index = '" & head.LocationReserve_Index & "'"))
        Assert.Equal("2", ActionId(loc1))
        Assert.Equal("2", ActionId(loc2))
    End Sub

    <Fact>
    Public Sub InsertData_LineThatFails_RollsBackHeaderLinesAndLocations()
        Dim loc1 = NewLocation(), loc2 = NewLocation()
        Dim head = Header()
        ' A known number lets the test look the header up after the rollback.
        head.LocationReserve_No = NewIndex()
        Dim first = Line(loc1, 0), second = Line(loc2, 0)
        first.LocationReserveitem_Index = NewIndex()
        ' The second line reuses the first line's key, so its insert fails after the header, the
        ' first line and loc1's mark have already been written; the asserts below show that all
        ' three are undone.
        second.LocationReserveitem_Index = first.LocationReserveitem_Index
        Dim trans As New tb_LocationReserveTransaction(head, New List(Of tb_LocationReserveitem) From {first, second})

        Assert.ThrowsAny(Of Exception)(Sub() trans.InsertData())
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_LocationReserve WHERE LocationReserve_No = '" & head.LocationReserve_No & "'"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_LocationReserveitem WHERE LocationReserveitem_Index = '" & first.LocationReserveitem_Index & "'"))
        ' Only loc1 is checked, because its line was written before the failing one.
        Assert.Equal("1", ActionId(loc1))
    End Sub

    <Fact>
    Public Sub ClearReserveLocation_ReleasesOpenLines_AndKeepsThePutAwayOnes()
        Dim open = NewLocation(), putAway = NewLocation()
        Dim head = Header()
        ' Call is needed to run a method on a New expression as a statement; one line is open
        ' (status 0) and one is put away (status 2).
        Call New tb_LocationReserveTransaction(head, New List(Of tb_LocationReserveitem) From {Line(open, 0), Line(putAway, 2)}).InsertData()

        ' Clearing needs only the reservation index, so the parameterless constructor is enough.
        Call New tb_LocationReserveTransaction().ClearReserveLocation(head.LocationReserve_Index)

        ' One line remains, and its status is 2: the open line is deleted and its location goes
        ' back to 1, while the put-away location keeps 2.
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_LocationReserveitem WHERE LocationReserve_Index = '" & head.LocationReserve_Index & "'"))
        Assert.Equal("2", Scalar("SELECT Status FROM tb_LocationReserveitem WHERE LocationReserve_Index = '" & head.LocationReserve_Index & "'"))
        Assert.Equal("1", ActionId(open))
        Assert.Equal("2", ActionId(putAway))
    End Sub

    ''' <summary>
    ''' Writes a location with a chosen alias and capacity in Max_Qty, so the test can recognise the
    ''' put-away results by alias.
    ''' </summary>
    Private Shared Sub NewPutAwayLocation(locationAlias As String, maxQty As Double)
        Dim db As New DBType_SQLServer
        With db.SQLServerCommand.Parameters
            .Clear()
            .Add("@Location_Index", SqlDbType.VarChar, 13).Value = NewIndex()
            .Add("@Location_Alias", SqlDbType.VarChar, 50).Value = locationAlias
            .Add("@Max_Qty", SqlDbType.Float).Value = maxQty
        End With
        db.SetSQLString = "INSERT INTO ms_Location (Location_Index, Location_Alias, score, Max_Qty, Action_Id, status_id) VALUES (@Location_Index, @Location_Alias, '!', @Max_Qty, 1, 0)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    <Fact>
    Public Sub AutoPutAway_FillsALocationUpToItsMaxQty_ThenTakesTheNext()
        ' The two aliases differ only in their suffix; the expected result takes -1 before -2.
        Dim prefix = "!" & NewIndex()
        NewPutAwayLocation(prefix & "-1", 10)
        NewPutAwayLocation(prefix & "-2", 10)
        Dim items As New DataTable
        items.Columns.Add("OrderItem_Index", GetType(String))
        items.Columns.Add("Total_Qty", GetType(Double))
        items.Columns.Add("Location_Alias", GetType(String))
        ' Traced against Max_Qty 10: 4 goes to -1 (4), the next 4 also fits (8), and 5 would make
        ' 13, so the third item goes to -2. Location_Alias starts blank for AutoPutAway to fill.
        For Each qty In {4.0, 4.0, 5.0}
            items.Rows.Add(NewIndex(), qty, "")
        Next

        ' The returned table keeps the input row order, which is what the assert compares position
        ' by position.
        Dim result = New PutAway(PutAway.enuOperation_Type.SEACH, items).AutoPutAway()

        Assert.Equal({prefix & "-1", prefix & "-1", prefix & "-2"}, result.Rows.Cast(Of DataRow).Select(Function(r) r("Location_Alias").ToString).ToArray())
    End Sub

    ''' <summary>A line's sub-item keeps its fractional weight on a machine whose decimal separator is a comma.</summary>
    <Fact>
    Public Sub OrderItemSku_NormalInsert_KeepsAFractionalWeight_WhereTheDecimalIsAComma()
        Dim ix = NewIndex()
        Dim subItem As New tb_OrderItemSku With {.OrderItemSku_index = ix, .OrderItem_index = ix, .Qty = 2, .Weight = 2.5}
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Under de-DE, 2.5 formats as "2,5"; the Finally block restores the original culture so
        ' later tests on this thread are not affected.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            subItem.NormalInsert()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        ' CAST in SQL formats the stored value independently of the thread culture, so "2.5" shows
        ' the fraction was stored intact.
        Assert.Equal("2|2.5", Scalar("SELECT CAST(Qty AS varchar(9)) + '|' + CAST(Weight AS varchar(9)) FROM tb_OrderItemSku WHERE OrderItemSku_index = '" & ix & "'"))
    End Sub

    <Fact>
    Public Sub StockByReceivedOrder_ListsTheOrderLineInItsPackage_AndWhatWentOutOfIt()
        Dim ix = NewIndex()
        ' Every row uses the same ix as its key and its foreign keys, so the joins link SKU,
        ' product, package, a ratio of 1, a received order line of 10 and a withdrawal of 3. The
        ' withdrawal line carries the order, SKU, lot and item status that
        ' getWithdrawItemLocationDetail is given.
        For Each statement In {"INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index, Package_Index, status_id) VALUES ('" & ix & "', 'SKU-" & ix & "', '" & ix & "', '" & ix & "', 0)",
                         "INSERT INTO ms_Product (Product_Index, Product_Name_th) VALUES ('" & ix & "', 'Item')",
                         "INSERT INTO ms_Package (Package_Index, Description) VALUES ('" & ix & "', 'Box')",
                         "INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & ix & "', '" & ix & "', '" & ix & "', 1, 0)",
                         "INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Status) VALUES ('" & ix & "', 'RC-" & ix & "', '2024-05-02', 2)",
                         "INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Plot, ItemStatus_Index, Package_Index, Qty, Total_Qty) VALUES ('" & ix & "', '" & ix & "', '" & ix & "', 'P1', 'G1', '" & ix & "', 10, 10)",
                         "INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Status) VALUES ('" & ix & "', 'WD-" & ix & "', '2024-05-03', 2)",
                         "INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, Order_Index, Sku_Index, Plot, ItemStatus_Index, Qty, Total_Qty, Status) VALUES ('" & ix & "', '" & ix & "', '" & ix & "', '" & ix & "', 'P1', 'G1', 3, 3, 2)"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim stock As New CheckStock_By_Order

        ' The condition is passed as raw WHERE text; the trailing % matches the order number by
        ' prefix.
        stock.getOrderItemDetail_By_Order(" WHERE tb_Order.Order_No like 'RC-" & ix & "%' ")
        ' PackageRecieve shows the package description, "Box", which is reached through the order
        ' line's Package_Index.
        Assert.Equal("10|Box", stock.DataTable.Rows(0)("Total_Qty").ToString & "|" & stock.DataTable.Rows(0)("PackageRecieve").ToString)

        stock.getWithdrawItemLocationDetail(ix, ix, "P1", "G1")
        Assert.Equal("WD-" & ix & "|3", stock.DataTable.Rows(0)("Withdraw_No").ToString & "|" & stock.DataTable.Rows(0)("Total_Qty").ToString)
    End Sub

    ''' <summary>A handling type saved with its dates left unset takes the time of the save.</summary>
    <Fact>
    Public Sub HandlingType_InsertWithoutDates_IsSaved()
        Dim ix = NewIndex()
        Dim handling As New tb_HandlingType With {.HandlingType_Index = ix, .Description = "Pallet"}
        handling.Insert()
        ' YEAR(add_date) > 2000 fails both for a null date and for a minimum-date placeholder, so
        ' the count is 1 only when a real save time was written.
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_HandlingType WHERE HandlingType_Index = '" & ix & "' AND YEAR(add_date) > 2000"))
    End Sub
End Class
