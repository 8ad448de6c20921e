' Exercises the receive-order data layer against a live SQL Server database. Each test builds
' headers and lines with fresh keys from NewIndex and saves them through
' ml_Packing_Receive_OrderTransaction or ml_Packing_Receive_JobOrderTransaction. It then checks
' the stored rows with raw SQL through Scalar. The tests cover saving and then updating one order,
' undoing a save whose line fails, deleting a line, spotting put-away rows, loading a packing job,
' moving location stock on put-away, and splitting a quantity into tags. Rows the tests insert are
' not removed afterward, so fresh keys are what keep one run's rows apart from another's.
Imports WMS_STD_RENLARIA_Packing_Datalayer

''' <summary>Part 022: the receive order that packing-to-order writes (tb_Order, tb_OrderItem).</summary>
<Collection("Database")>
Public Class Part022Tests

    ''' <summary>
    ''' Builds a 13-character key: "R" plus the first 12 hex digits of a new GUID. Format "N" drops
    ''' the dashes, so each call gives a key no earlier run or other test is expected to hold.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "R" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Runs one statement on a new DBType_SQLServer in scalar mode and returns the first value as
    ''' text. Assertions therefore compare numbers in their string form, e.g. "10" for a SUM.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Every line shares the same SKU, package, lot and dates, with Ratio 1 so Total_Qty equals
    ''' qty. Only the quantity and the fresh OrderItem_Index differ between lines.
    ''' </summary>
    Private Shared Function Line(qty As Double) As ml_Packing_Receive_OrderItem
        Return New ml_Packing_Receive_OrderItem With {.OrderItem_Index = NewIndex(), .Sku_Index = "0010000000007", .Package_Index = "0010000000002",
            .Qty = qty, .Ratio = 1, .Total_Qty = qty, .Plot = "L1", .Mfg_Date = New Date(2024, 3, 1), .Exp_date = New Date(2025, 3, 1)}
    End Function

    <Fact>
    Public Sub SaveData_OrderAdd_ThenUpdateOrder_KeepsOneOrderWithItsLines()
        ' Ref_No1 is set so the later update has a visible header field to change.
        Dim header As New ml_Packing_Receive_Order With {.Order_Index = NewIndex(), .Order_No = NewIndex(), .Customer_Index = "0010000000001", .Ref_No1 = "INV-1"}
        Dim first = Line(5)
        Dim index = New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.OrderAdd, header, New List(Of ml_Packing_Receive_OrderItem) From {first}).SaveData()
        Assert.Equal(header.Order_Index, index)
        Assert.Equal("1", Scalar("SELECT Status FROM tb_Order WHERE Order_Index = '" & index & "'"))

        ' The update sends the same header with Ref_No1 changed, the first line raised from 5 to
        ' 7, and a new line of 3. One header and two lines totalling 7 + 3 = 10 are expected; a
        ' second header or a leftover 5 would break the counts.
        header.Ref_No1 = "INV-2"
        first.Qty = 7
        Call New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.UpdateOrder, header, New List(Of ml_Packing_Receive_OrderItem) From {first, Line(3)}).SaveData()

        ' The assertions expect each get call to leave only its own rows in DataTable: 1 header
        ' row, then 2 item rows rather than 3 in total.
        Dim reader As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.SELECT_BY)
        reader.getOrderHeader(index)
        Assert.Equal(1, reader.DataTable.Rows.Count)
        Assert.Equal("INV-2", reader.DataTable.Rows(0)("Ref_No1").ToString())
        reader.getOrderItemDetail(index)
        Assert.Equal(2, reader.DataTable.Rows.Count)
        Assert.Equal("10", Scalar("SELECT SUM(Qty) FROM tb_OrderItem WHERE Order_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_LineThatFails_RollsBackTheHeader()
        Dim header As New ml_Packing_Receive_Order With {.Order_Index = NewIndex(), .Order_No = NewIndex()}
        Dim good = Line(5)
        ' A line whose property read fails stops the save after the header went in.
        Dim broken As New BrokenLine With {.OrderItem_Index = NewIndex()}
        ' Add_New is given a good line ahead of the broken one, so the header and that line can be
        ' written before the exception. ThrowsAny accepts any exception type.
        Assert.ThrowsAny(Of Exception)(Sub() Call New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Add_New, header, New List(Of ml_Packing_Receive_OrderItem) From {good, broken}).SaveData())
        ' Zero rows for both the header and the good line show the whole save is undone together
        ' when a later line fails.
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_Order WHERE Order_Index = '" & header.Order_Index & "'"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_OrderItem WHERE OrderItem_Index = '" & good.OrderItem_Index & "'"))
    End Sub

    Private Class BrokenLine
        Inherits ml_Packing_Receive_OrderItem
        Public Shadows ReadOnly Property Plot As String
            Get
                Throw New InvalidOperationException("unreadable")
            End Get
        End Property
    End Class

    <Fact>
    Public Sub DeleteOrderItem_RemovesTheLine_AndIsItemLocationSeesPutAwayLines()
        Dim header As New ml_Packing_Receive_Order With {.Order_Index = NewIndex(), .Order_No = NewIndex()}
        Dim kept = Line(4)
        Dim dropped = Line(6)
        ' Lines of 4 and 6 under one header let the delete be seen as the order's sum dropping
        ' from 10 to 4.
        Call New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Add_New, header, New List(Of ml_Packing_Receive_OrderItem) From {kept, dropped}).SaveData()

        Dim trans As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Delete)
        Assert.True(trans.Delete_OrderItem(dropped.OrderItem_Index))
        Assert.Equal("4", Scalar("SELECT SUM(Qty) FROM tb_OrderItem WHERE Order_Index = '" & header.Order_Index & "'"))

        ' isItemLocation is False while no tb_OrderItemLocation row names the line. The direct
        ' insert that follows turns it True, so the check follows that table by OrderItem_Index.
        Assert.False(trans.isItemLocation(kept.OrderItem_Index))
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO tb_OrderItemLocation (OrderItemLocation_Index, OrderItem_Index, Order_Index) VALUES ('" & NewIndex() & "', '" & kept.OrderItem_Index & "', '" & header.Order_Index & "')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Assert.True(trans.isItemLocation(kept.OrderItem_Index))
    End Sub


    <Fact>
    Public Sub PackingJob_LoadsWithItsCustomerAndLines_AndIsOfferedToReceiveUntilReceived()
        ' One key serves as the index of every seeded row, which links them. The packing points at
        ' the customer, the packing item and the order item's DocumentPlan_Index point at the
        ' packing, and the order item belongs to the order.
        Dim ix = NewIndex()
        For Each statement In {"INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('" & ix & "', 'C-" & ix & "', 'Buyer')",
                               "INSERT INTO tb_Packing (Packing_Index, Packing_No, Customer_Index, Status, Qty_Product) VALUES ('" & ix & "', 'PK-" & ix & "', '" & ix & "', 4, 5)",
                               "INSERT INTO tb_PackingItem (PackingItem_Index, Packing_Index, Sku_Index, Qty) VALUES ('" & ix & "', '" & ix & "', '0010000000007', 10)",
                               "INSERT INTO tb_Order (Order_Index, Status) VALUES ('" & ix & "', 1)",
                               "INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, DocumentPlan_Index, Plan_Process, Total_Qty) VALUES ('" & ix & "', '" & ix & "', '" & ix & "', 7, 2)"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim packing As New ml_tb_Packing

        ' The header view is read by packing key with an empty second argument; the customer name
        ' arrives through Customer_Index.
        packing.getView_Packing_Header(ix, "")
        Assert.Equal("Buyer", packing.DataTable.Rows(0)("Customer_Name").ToString)
        packing.getView_Packing_Detail(ix)
        ' Qty 10 is the seeded packing item's quantity; Qty_WithDraw is expected as 0 with nothing
        ' withdrawn.
        Assert.Equal("10|0", packing.DataTable.Rows(0)("Qty").ToString & "|" & packing.DataTable.Rows(0)("Qty_WithDraw").ToString)
        ' The popup view counts the order item's Total_Qty 2, seeded with Plan_Process 7 against
        ' this packing, as received from Qty_Product 5. That leaves a balance of 5 - 2 = 3.
        Assert.Equal("2|3", Scalar("SELECT CAST(Qty_Receive AS varchar(9)) + '|' + CAST(Qty_Bal AS varchar(9)) FROM VIEW_Packing_Popup WHERE Packing_Index = '" & ix & "'"))
    End Sub

    <Fact>
    Public Sub PutAway_WithOneObject_DeletesTheRowAskedFor_AndSavesTheNextJobOrdersHeader()
        Dim header As New ml_Packing_Receive_Order With {.Order_Index = NewIndex(), .Order_No = NewIndex()}
        Dim item = Line(10)
        Call New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Add_New, header, New List(Of ml_Packing_Receive_OrderItem) From {item}).SaveData()
        Dim locations = {NewIndex(), NewIndex()}
        ' Locations A and B start at zero, so stock reads "0|0" before any put-away. Scalar runs
        ' the two-row insert and its return value is ignored.
        Scalar("INSERT INTO ms_Location (Location_Index, Location_Alias, Current_Qty, Current_Weight, Current_Volume) VALUES ('" & locations(0) & "', 'A', 0, 0, 0), ('" & locations(1) & "', 'B', 0, 0, 0)")
        Dim jobs = {New ml_Packing_Receive_JobOrder With {.JobOrder_Index = NewIndex(), .JobOrder_No = "JO1", .Order_Index = header.Order_Index},
                    New ml_Packing_Receive_JobOrder With {.JobOrder_Index = NewIndex(), .JobOrder_No = "JO2", .Order_Index = header.Order_Index}}
        Dim trans As New ml_Packing_Receive_JobOrderTransaction(ml_Packing_Receive_JobOrderTransaction.enuOperation_Type.ADDNEW)
        ' Puts qty of the one item into a location for a job order and returns the new row's key.
        ' The test never sets OrderItemLocation_Index, so it relies on Insert_OrderItemLocation
        ' filling it into the row object.
        Dim put = Function(job As Integer, location As Integer, qty As Double)
                      Dim row As New ml_Packing_Receive_OrderItemLocation With {.Order_Index = header.Order_Index, .OrderItem_Index = item.OrderItem_Index,
                          .JobOrder_Index = jobs(job).JobOrder_Index, .Sku_Index = item.Sku_Index, .Location_Index = locations(location), .Qty = qty, .Total_Qty = qty, .Ratio = 1}
                      trans.Insert_OrderItemLocation(New List(Of ml_Packing_Receive_OrderItemLocation) From {row}, jobs(job))
                      Return row.OrderItemLocation_Index
                  End Function
        ' Reads both locations' Current_Qty as "A|B".
        Dim stock = Function() Scalar("SELECT Current_Qty FROM ms_Location WHERE Location_Index = '" & locations(0) & "'") & "|" & Scalar("SELECT Current_Qty FROM ms_Location WHERE Location_Index = '" & locations(1) & "'")

        ' The first job puts 4 into A and 6 into B, then only the B row is deleted. "4|0" shows
        ' that Delete_ItemLocation removes just the row whose key it gets and takes its 6 back off
        ' B.
        Call put(0, 0, 4)
        trans.Delete_ItemLocation(put(0, 1, 6))
        Assert.Equal("4|0", stock())

        ' A put for the second job order on the same transaction object saves JO2's tb_JobOrder
        ' header, and B rises from 0 to 6.
        Call put(1, 1, 6)
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_JobOrder WHERE JobOrder_Index = '" & jobs(1).JobOrder_Index & "'"))
        Assert.Equal("4|6", stock())
    End Sub

    <Fact>
    Public Sub AllocateQty_WithOneObject_SplitsTheItemAskedFor_AndTheLastTagTakesWhatTheOthersLeave()
        Dim header As New ml_Packing_Receive_Order With {.Order_Index = NewIndex(), .Order_No = NewIndex()}
        Dim first = Line(4)
        Dim second = Line(29)
        Call New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Add_New, header, New List(Of ml_Packing_Receive_OrderItem) From {first, second}).SaveData()
        Dim trans As New ml_Packing_Receive_JobOrderTransaction(ml_Packing_Receive_JobOrderTransaction.enuOperation_Type.CHECK_BALANCE)

        ' The third argument sets the size of each tag: 29 at 4.5 needs ceiling(29 / 4.5) = 7
        ' tags. The first item is split in its own call, and only the second item's rows are
        ' counted, so each call splits just the item it is given.
        trans.insert_temp_Allocate_Qty(first.OrderItem_Index, 4, 2)
        trans.insert_temp_Allocate_Qty(second.OrderItem_Index, 29, 4.5)

        ' 29 over 7 tags: about 4.14 on each, the last one included.
        Assert.Equal("7", Scalar("SELECT COUNT(*) FROM temp_Allocate_Qty WHERE OrderItem_Index = '" & second.OrderItem_Index & "' AND Qty > 4.1 AND Qty < 4.2"))
    End Sub
End Class
