' Checks, against the shared database, the production-order data layer: the per-terminal
' pallet-slip print counter, the print status and reprint count stored on a tag, the day's
' tag-number sequence once it passes 999, the order item kept on a production order, and the
' confirm step's status write. Each test makes its own keys with NewIndex, so rows from earlier
' runs or other tests don't match. Any rows a test needs are inserted with raw SQL. The test then
' calls the data layer and reads the result back as text through Scalar.
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer

''' <summary>Part 024: pallet-slip print counters and a tag's print status.</summary>
<Collection("Database")>
Public Class Part024Tests

    ''' <summary>
    ''' Gives "P" plus the first 12 hex digits of a fresh GUID, a 13-character key unlikely to
    ''' repeat across runs, so counters and rows start from nothing.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "P" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Runs a query in scalar mode and gives the output as text, which is why the tests compare
    ''' against strings such as "2".
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    <Fact>
    Public Sub CounterSlip_CountsEachTerminalOnItsOwn()
        ' Two fresh terminal keys, so neither counter has a stored value before the test and both
        ' start at 1.
        Dim terminalA = NewIndex()
        Dim terminalB = NewIndex()
        ' Each print takes a new data object, as frmPallet_Slip_OneByOne does.
        Assert.Equal("1", New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.UPDATE).CounterSlip("COUNTER_PALLETSLIP_PRINT", terminalA))
        Assert.Equal("2", New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.UPDATE).CounterSlip("COUNTER_PALLETSLIP_PRINT", terminalA))
        ' Terminal B's first print gives 1 even after A has reached 2, so the count is kept per
        ' counter name and terminal pair; A then goes on to 3.
        Assert.Equal("1", New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.UPDATE).CounterSlip("COUNTER_PALLETSLIP_PRINT", terminalB))
        Assert.Equal("3", New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.UPDATE).CounterSlip("COUNTER_PALLETSLIP_PRINT", terminalA))
    End Sub

    <Fact>
    Public Sub UpdatePrintStatus_CopyCountsReprints_FirstPrintClearsTheCount()
        Dim tagIndex = NewIndex()
        Dim db As New DBType_SQLServer
        ' A tag row with status 1 and no print data yet, for UpdatePrintStatus to work on.
        db.SetSQLString = "INSERT INTO tb_ProductionOrderTAG (ProductionOrderTAG_Index, ProductionOrderTAG_No, TAG_Status) VALUES ('" & tagIndex & "', '" & tagIndex & "', 1)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim tag As New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.UPDATE)

        ' Two copy prints of the same tag: the test expects Flo1 to count them (2) while
        ' Print_Status stays 1.
        tag.UpdatePrintStatus(tagIndex, 1, "COPY(      )")
        tag.UpdatePrintStatus(tagIndex, 1, "COPY(      )")
        Assert.Equal("2", Scalar("SELECT Flo1 FROM tb_ProductionOrderTAG WHERE ProductionOrderTAG_Index = '" & tagIndex & "'"))
        Assert.Equal("1", Scalar("SELECT Print_Status FROM tb_ProductionOrderTAG WHERE ProductionOrderTAG_Index = '" & tagIndex & "'"))

        ' A print without the copy text resets the reprint count; the test expects Flo1 to read
        ' back as an empty string.
        tag.UpdatePrintStatus(tagIndex, 1)
        Assert.Equal("", Scalar("SELECT Flo1 FROM tb_ProductionOrderTAG WHERE ProductionOrderTAG_Index = '" & tagIndex & "'"))
    End Sub

    ''' <summary>One print object used for several prints counts on: 1, 2, 3.</summary>
    <Fact>
    Public Sub CounterSlip_OnePrintObjectCountsOnEachCall()
        Dim terminal = NewIndex()
        Dim slip As New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.UPDATE)
        ' The same object called three times still gives 1, 2, 3, so CounterSlip keeps no cached
        ' value between calls on one instance.
        Assert.Equal({"1", "2", "3"}, {slip.CounterSlip("COUNTER_PALLETSLIP_PRINT", terminal), slip.CounterSlip("COUNTER_PALLETSLIP_PRINT", terminal), slip.CounterSlip("COUNTER_PALLETSLIP_PRINT", terminal)})
    End Sub

    ''' <summary>After a day's 999th tag come 01A, 02A ... (two digits, then the class letter).</summary>
    <Fact>
    Public Sub GenTagNo_AfterTheLetterClassBegan_RunsOnInIt()
        ' GenTagNo gives the day's prefix followed by a three-character sequence; cutting off the
        ' last three characters leaves the prefix that the inserted rows must share.
        Dim prefix = New getDateServer().GenTagNo("KK", "", 0)
        prefix = prefix.Substring(0, prefix.Length - 3)
        Dim db As New DBType_SQLServer
        ' Stores number 999 and the first letter-class number 01A under today's prefix, so the
        ' next number must follow 01A rather than 999.
        db.SetSQLString = "INSERT INTO tb_ProductionOrderTAG (ProductionOrderTAG_Index, ProductionOrderTAG_No) VALUES ('" & NewIndex() & "', '" & prefix & "999'), ('" & NewIndex() & "', '" & prefix & "01A')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()

        ' With 999 and 01A taken, the expected next number is 02A: the two-digit part counts on
        ' within the letter class.
        Assert.Equal(prefix & "02A", New getDateServer().GenTagNo("KK", "", 0))
    End Sub

    ''' <summary>A production order made for an order item keeps that item, on its first save and when saved again.</summary>
    <Fact>
    Public Sub SaveData_AnOrderLinkedToAnOrderItem_StoresTheOrderItem()
        Dim header As New tb_ProductionOrder With {.ProductionOrder_Index = NewIndex(), .ProductionOrder_No = NewIndex(), .ProductionOrder_date = New Date(2024, 3, 1),
            .MfgDate = "2024-03-01", .ExpDate = "2025-03-01", .OrderIndex = "ORD1", .OrderItemIndex = "ITEM1"}
        ' First save, in ADDNEW mode with no item lines; the header's OrderItemIndex must land in
        ' OrderItem_Index.
        Call New ProductionOrderTransaction(ProductionOrderTransaction.enuOperation_Type.ADDNEW, header, New List(Of tb_ProductionOrderItem)).SaveData()
        Assert.Equal("ITEM1", Scalar("SELECT OrderItem_Index FROM tb_ProductionOrder WHERE ProductionOrder_Index = '" & header.ProductionOrder_Index & "'"))

        header.OrderItemIndex = "ITEM2"
        ' UPDATE of the same header with a new item: the stored value must change to ITEM2 and not
        ' keep ITEM1.
        Call New ProductionOrderTransaction(ProductionOrderTransaction.enuOperation_Type.UPDATE, header, New List(Of tb_ProductionOrderItem)).SaveData()
        Assert.Equal("ITEM2", Scalar("SELECT OrderItem_Index FROM tb_ProductionOrder WHERE ProductionOrder_Index = '" & header.ProductionOrder_Index & "'"))
    End Sub

    ''' <summary>Confirming a production order saves its status and closes the connection it opened, as its other saves do.</summary>
    <Fact>
    Public Sub UpdateStatus_ConfirmingAnOrder_SavesItAndClosesTheConnection()
        Dim header As New tb_ProductionOrder With {.ProductionOrder_Index = NewIndex(), .ProductionOrder_No = NewIndex()}
        ' Scalar runs the insert here and its output is ignored; the order starts at status 1.
        Scalar("INSERT INTO tb_ProductionOrder (ProductionOrder_Index, ProductionOrder_No, status) VALUES ('" & header.ProductionOrder_Index & "', '" & header.ProductionOrder_No & "', 1)")
        Dim trans As New ProductionOrderTransaction

        ' UpdateStatus reports success with True and must write status 2.
        Assert.True(trans.UpdateStatus(header, 2))
        Assert.Equal("2", Scalar("SELECT status FROM tb_ProductionOrder WHERE ProductionOrder_Index = '" & header.ProductionOrder_Index & "'"))
        ' The transaction's own connection must be closed once UpdateStatus returns.
        Assert.Equal(ConnectionState.Closed, trans.Connection.State)
    End Sub

End Class
