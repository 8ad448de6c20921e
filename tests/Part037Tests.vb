' Exercises the borrow and return data layer against a live SQL Server database.
' BorrowTransaction.SaveBorrow writes a header and its lines and returns the new header index, and
' Confirm_Transaction and Cancel_Borrow_Transaction book stock movements and their reversal.
' BorrowReturnTransaction reports how much of a line is still out, confirms and cancels return
' documents, and lists the documents that stand in the way of a cancel. Every test builds its own
' keys from fresh GUID fragments, so rows left by earlier runs never collide. Rows the screens
' would normally create are inserted with raw SQL, and results are read back through the Scalar
' helper.
Imports WMS_STD_OBVIBEX_BorrowReturn_Datalayer

''' <summary>Part 037: a borrow document is saved with its lines in one transaction; a return reads what is still out.</summary>
<Collection("Database")>
Public Class Part037Tests

    ''' <summary>
    ''' Keys are "B" plus the first 12 hex digits of a new GUID, 13 characters in all. Each call
    ''' gives a value unique within a run, the same length as the fixed 13-digit keys in the headers
    ''' and lines.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "B" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Runs one statement in scalar mode and returns its first value as text, which is why the
    ''' assertions compare numbers as strings such as "8". Inserts also go through here, and their
    ''' scalar result is ignored.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Builds a borrow header with the given number and fixed customer and document-type keys.
    ''' Borrow_Index is left unset, so SaveBorrow has to assign it.
    ''' </summary>
    Private Shared Function Header(borrowNo As String) As tb_Borrow
        Return New tb_Borrow With {.Borrow_No = borrowNo, .Borrow_Date = New Date(2024, 3, 1), .ExpectedReturn_Date = New Date(2024, 3, 15),
                                   .Customer_Index = "0010000000001", .DocumentType_Index = "0010000000050", .Borrow_Name = "Somchai"}
    End Function

    ''' <summary>
    ''' Builds a borrow line whose Total_Qty and Item_Qty both equal qty. The SKU and package keys
    ''' are fixed, so lines differ only in index and amount.
    ''' </summary>
    Private Shared Function Line(index As String, qty As Double) As tb_BorrowLocation
        Return New tb_BorrowLocation With {.BorrowLocation_Index = index, .Sku_Index = "0010000000007", .Package_Index = "0010000000002",
                                           .Total_Qty = qty, .Item_Qty = qty, .Status = 1, .MfgDate = New Date(2024, 1, 1), .ExpDate = New Date(2025, 1, 1)}
    End Function

    <Fact>
    Public Sub SaveBorrow_WritesHeaderAndLinesUnderTheNewIndex()
        Dim no = NewIndex()
        Dim trans As New BorrowTransaction
        ' Two lines of 5 and 3 go under one header, so summing Total_Qty by the returned index
        ' must give 5 + 3 = 8.
        Dim index = trans.SaveBorrow(Header(no), {Line(NewIndex(), 5), Line(NewIndex(), 3)})

        Assert.NotEqual("", index)
        ' The header is found again by its number, which shows that SaveBorrow filed it under the
        ' index it returned.
        Assert.Equal(index, Scalar("SELECT Borrow_Index FROM tb_Borrow WHERE Borrow_No = '" & no & "'"))
        ' A borrow that has been saved but not confirmed carries Status 1.
        Assert.Equal("1", Scalar("SELECT Status FROM tb_Borrow WHERE Borrow_Index = '" & index & "'"))
        Assert.Equal("8", Scalar("SELECT SUM(Total_Qty) FROM tb_BorrowLocation WHERE Borrow_Index = '" & index & "'"))
    End Sub

    ''' <summary>The borrow screen's Confirm, then its Cancel, on a line of a whole balance of 5 (weight 10, volume 2); withOrder: the balance carries a receive order.</summary>
    <Theory, InlineData(True), InlineData(False)>
    Public Sub BorrowConfirmAndCancel_BookTheWeightAndVolumeComingInAndTheirReversal(withOrder As Boolean)
        ' Without an order, the balance row gets an empty Order_Index, so the theory also covers
        ' stock that has no receive order.
        Dim no = NewIndex(), balance = NewIndex(), order = If(withOrder, NewIndex(), "")
        If withOrder Then Scalar("INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, Status) VALUES ('" & order & "', '2024-02-01', '0010000000001', 2)")
        ' The balance holds 5 with weight 10 and volume 2, and all of it is reserved (ReserveQty
        ' 5, ReserveWeight 10, ReserveVolume 2). Its Tag_No is built from the balance key so the
        ' line can repeat it.
        Scalar("INSERT INTO tb_LocationBalance (LocationBalance_Index, Order_Index, Location_Index, Sku_Index, Tag_No, ItemStatus_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, " &
               " OrderItem_Price_Bal, ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price, Ratio) VALUES ('" & balance & "', '" & order & "', 'LOC-FROM', '0010000000007', 'TAG-" & balance & "', '0010000000001', 5, 5, 10, 2, 5, 0, 5, 10, 2, 5, 0, 1)")
        Dim item = Line(NewIndex(), 5)
        With item
            ' The line moves the whole balance (5, weight 10, volume 2) from LOC-FROM to
            ' LOC-BORROW with the item status unchanged. These are the values Confirm_Transaction
            ' must carry into tb_Transaction.
            .Weight = 10 : .Volume = 2 : .Order_Index = order : .From_LocationBalance_Index = balance : .Tag_No = "TAG-" & balance : .Item_Package_Index = "0010000000002"
            .From_Location_Index = "LOC-FROM" : .To_Location_Index = "LOC-BORROW" : .Old_ItemStatus_Index = "0010000000001" : .New_ItemStatus_Index = "0010000000001"
        End With
        Dim index = New BorrowTransaction().SaveBorrow(Header(no), {item})
        ' The confirming instance is given the saved index in NewBorrow_Index and again on the
        ' header it is passed, the state the borrow screen's Confirm works from.
        Dim trans As New BorrowTransaction With {.NewBorrow_Index = index}
        trans.Confirm_Transaction(New tb_Borrow With {.Borrow_Index = index, .Borrow_Date = New Date(2024, 3, 1)})

        ' tb_Transaction rows are found by the borrow number in Transaction_Id. The incoming row
        ' (Qty_In > 0) must carry the line's full weight 10 and volume 2.
        Assert.Equal("10", Scalar("SELECT Weight_In FROM tb_Transaction WHERE Transaction_Id = '" & no & "' AND Qty_In > 0"))
        Assert.Equal("2", Scalar("SELECT Volume_In FROM tb_Transaction WHERE Transaction_Id = '" & no & "' AND Qty_In > 0"))

        ' Cancelling returns True and books a row with negative Qty_In, whose weight and volume
        ' are the confirmed ones negated: -10 and -2.
        Assert.True(New BorrowTransaction().Cancel_Borrow_Transaction(index))
        Assert.Equal("-10", Scalar("SELECT Weight_In FROM tb_Transaction WHERE Transaction_Id = '" & no & "' AND Qty_In < 0"))
        Assert.Equal("-2", Scalar("SELECT Volume_In FROM tb_Transaction WHERE Transaction_Id = '" & no & "' AND Qty_In < 0"))
    End Sub

    <Fact>
    Public Sub SaveBorrow_LineThatFails_RollsBackTheHeaderAndReturnsEmpty()
        Dim no = NewIndex()
        Dim lineIndex = NewIndex()
        ' Two lines under one key: the second insert fails after the header went in.
        Dim index = New BorrowTransaction().SaveBorrow(Header(no), {Line(lineIndex, 5), Line(lineIndex, 3)})

        ' An empty index is how SaveBorrow reports the failure, without throwing. Both counts of 0
        ' show that the header and the first line were written in the same transaction and were
        ' rolled back with it.
        Assert.Equal("", index)
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_Borrow WHERE Borrow_No = '" & no & "'"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_BorrowLocation WHERE BorrowLocation_Index = '" & lineIndex & "'"))
    End Sub

    <Fact>
    Public Sub GetRemain_BorrowLocation_IsWhatHasNotComeBack()
        Dim lineIndex = NewIndex()
        Dim index = New BorrowTransaction().SaveBorrow(Header(NewIndex()), {Line(lineIndex, 10)})
        Dim returns As New BorrowReturnTransaction
        ' A fresh line of 10 with nothing returned has all 10 still out.
        Assert.Equal(10, returns.GetRemain_BorrowLocation(lineIndex))

        Dim db As New DBType_SQLServer
        ' Return_Qty is set directly rather than through a return document. The remainder is
        ' Total_Qty minus Return_Qty: 10 - 4 = 6.
        db.SetSQLString = "UPDATE tb_BorrowLocation SET Return_Qty = 4 WHERE BorrowLocation_Index = '" & lineIndex & "'"
        db.EXEC_Command()
        Assert.Equal(6, New BorrowReturnTransaction().GetRemain_BorrowLocation(lineIndex))
    End Sub
    <Fact>
    Public Sub SaveBorrow_WithoutANumber_TakesTheNextOfItsDocumentType_AndItsLinesHaveNothingReturned()
        ' An empty Borrow_No makes SaveBorrow number the document from its document type.
        Dim first As New tb_Borrow With {.Borrow_No = "", .Borrow_Date = Now, .ExpectedReturn_Date = Now, .Customer_Index = "0010000000001",
                                         .DocumentType_Index = "0019000000013", .Borrow_Name = "Somchai"}
        Dim lineIndex = NewIndex()
        Dim trans As New BorrowTransaction
        Dim index = trans.SaveBorrow(first, {Line(lineIndex, 2)})
        Dim no = Scalar("SELECT Borrow_No FROM tb_Borrow WHERE Borrow_Index = '" & index & "'")
        ' Saving the same header object a second time must draw the next number of that document
        ' type.
        Dim second = New BorrowTransaction().SaveBorrow(first, {Line(NewIndex(), 1)})

        ' BR, year and month, four running digits (document type 13 of the script).
        Assert.Matches("^BR" & Now.ToString("yyMM") & "\d{4}$", no)
        ' The running digits start at position 6, after BR (2 characters) and yyMM (4). The second
        ' save must be exactly one higher, for example 0007 then 0008.
        Assert.Equal(CInt(no.Substring(6)) + 1, CInt(Scalar("SELECT Borrow_No FROM tb_Borrow WHERE Borrow_Index = '" & second & "'").Substring(6)))
        ' A new line's Return_Qty is stored as 0, not NULL.
        Assert.Equal("0", Scalar("SELECT Return_Qty FROM tb_BorrowLocation WHERE BorrowLocation_Index = '" & lineIndex & "'"))
    End Sub

    ''' <summary>A saved return (its index) of a whole borrowed balance of 5 (in balance) from LOC-BORROW back to LOC-BACK;
    ''' withOrder: the balance and the line carry a receive order of the customer, else none.</summary>
    Private Shared Function SavedReturn(ByRef balance As String, withOrder As Boolean) As String
        ' balance is ByRef so the caller gets the generated balance key, which it needs to find
        ' the tag and the balance row after a confirm or a cancel. The customer and the document
        ' keys are fresh each call.
        Dim customer = NewIndex(), doc = NewIndex(), order = If(withOrder, NewIndex(), "")
        balance = NewIndex()
        ' The order belongs to the same generated customer as the balance and the return document.
        If withOrder Then Scalar("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index, Status) VALUES ('" & order & "', 'RC" & order & "', '2024-02-01', '" & customer & "', 2)")
        ' The balance sits at LOC-BORROW with 5 on hand, weight 10 and volume 0, and all of it is
        ' reserved, as stock that went out on a borrow.
        Scalar("INSERT INTO tb_LocationBalance (LocationBalance_Index, Order_Index, Location_Index, Sku_Index, Customer_Index, Package_Index, Item_Package_Index, Tag_No, Lot_No, PLot, ItemStatus_Index, " &
                " Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price, Ratio, Mfg_Date, Exp_Date) " &
                " VALUES ('" & balance & "', '" & order & "', 'LOC-BORROW', '0010000000007', '" & customer & "', '0010000000002', '0010000000002', 'TAG-" & balance & "', 'L1', 'P1', '0010000000001', " &
                " 5, 5, 10, 0, 5, 0, 5, 10, 0, 5, 0, 1, '2024-01-01', '2025-01-01')")
        ' The return header is left at Status 1, saved but not confirmed, so confirming is the
        ' step under test.
        Scalar("INSERT INTO tb_BorrowReturn (BorrowReturn_Index, BorrowReturn_No, BorrowReturn_Date, Customer_Index, DocumentType_Index, Status) VALUES ('" & doc & "', 'RN" & doc & "', '2024-03-10', '" & customer & "', '0010000000050', 1)")
        ' Its one line returns the whole balance from LOC-BORROW to LOC-BACK. Its
        ' BorrowLocation_Index is a fresh key with no borrow line behind it.
        Scalar("INSERT INTO tb_BorrowReturnLocation (BorrowReturnLocation_Index, BorrowReturn_Index, BorrowLocation_Index, Sku_Index, Order_Index, Lot_No, Plot, Old_ItemStatus_Index, New_ItemStatus_Index, Tag_No, " &
                " Total_Qty, Weight, Volume, Item_Qty, Price, From_Location_Index, To_Location_Index, From_LocationBalance_Index, Package_Index, Item_Package_Index, Status) " &
                " VALUES ('" & NewIndex() & "', '" & doc & "', '" & NewIndex() & "', '0010000000007', '" & order & "', 'L1', 'P1', '0010000000001', '0010000000001', 'TAG-" & balance & "', " &
                " 5, 10, 0, 5, 0, 'LOC-BORROW', 'LOC-BACK', '" & balance & "', '0010000000002', '0010000000002', 1)")
        Return doc
    End Function

    <Fact>
    Public Sub ConfirmReturn_OnAScreenThatDidNotSaveIt_ConfirmsTheDocumentAndGivesItsIndex()
        Dim balance = ""
        Dim doc = SavedReturn(balance, True)

        ' ConfirmBorrowRetrun_Transaction is given only the document index, as a screen that did
        ' not save the return would call it, and it must return that same index.
        Assert.Equal(doc, New BorrowReturnTransaction().ConfirmBorrowRetrun_Transaction(doc))
        Assert.Equal("2", Scalar("SELECT Status FROM tb_BorrowReturn WHERE BorrowReturn_Index = '" & doc & "'"))
        ' Confirming books the move as a pair of rows under the balance's tag: one out and one in,
        ' each with weight 10.
        Assert.Equal({"10", "10"}, {Scalar("SELECT Weight_Out FROM tb_Transaction WHERE Tag_No = 'TAG-" & balance & "' AND Qty_out > 0"), Scalar("SELECT Weight_In FROM tb_Transaction WHERE Tag_No = 'TAG-" & balance & "' AND Qty_In > 0")})
        ' The same balance row now stands at the return's destination.
        Assert.Equal("LOC-BACK", Scalar("SELECT Location_Index FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
    End Sub

    <Fact>
    Public Sub ReturnOfStockWithNoReceiveOrder_IsConfirmed_AndItsCancelPutsTheStockBack()
        Dim balance = ""
        Dim doc = SavedReturn(balance, False)
        ' Call is needed because a Visual Basic statement cannot start with New. The returned
        ' index is not used here.
        Call New BorrowReturnTransaction().ConfirmBorrowRetrun_Transaction(doc)
        Assert.Equal("LOC-BACK", Scalar("SELECT Location_Index FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))

        ' Cancel returns True, marks the document -1 and moves the same balance row back to
        ' LOC-BORROW.
        Assert.True(New BorrowReturnTransaction().Cancel_BorrowReturn_Transaction(doc))
        Assert.Equal("-1", Scalar("SELECT Status FROM tb_BorrowReturn WHERE BorrowReturn_Index = '" & doc & "'"))
        Assert.Equal("LOC-BORROW", Scalar("SELECT Location_Index FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
    End Sub

    <Fact>
    Public Sub CancelCheck_ListsEachPickingAndTransferOfTheReturnedStockOnItsOwnLine()
        ' Only a return line is inserted. It points through To_LocationBalance_Index at the
        ' balance that the later documents use, and no header or balance row is created.
        Dim doc = NewIndex(), balance = NewIndex()
        Scalar("INSERT INTO tb_BorrowReturnLocation (BorrowReturnLocation_Index, BorrowReturn_Index, To_LocationBalance_Index, Total_Qty) VALUES ('" & NewIndex() & "', '" & doc & "', '" & balance & "', 5)")
        Dim names As New List(Of String)
        ' Two pickings and two transfers, all at Status 1, each refer to the same balance, so the
        ' result must name four documents.
        For n = 1 To 2
            Dim wd = NewIndex(), tr = NewIndex()
            Scalar("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Status) VALUES ('" & wd & "', 'WD" & wd & "', 1)")
            Scalar("INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, LocationBalance_Index) VALUES ('" & NewIndex() & "', '" & wd & "', '" & balance & "')")
            Scalar("INSERT INTO tb_TransferStatus (TransferStatus_Index, TransferStatus_No, Status) VALUES ('" & tr & "', 'TS" & tr & "', 1)")
            Scalar("INSERT INTO tb_TransferStatusLocation (TransferStatusLocation_Index, TransferStatus_Index, From_LocationBalance_Index) VALUES ('" & NewIndex() & "', '" & tr & "', '" & balance & "')")
            ' The expected names are the document numbers: WD or TS followed by the key.
            names.AddRange({"WD" & wd, "TS" & tr})
        Next

        ' The result is one string of document numbers separated by carriage returns. vbCr(0)
        ' takes that single character to split on, so each number must come out as its own
        ' element.
        Dim lines = New BorrowReturnTransaction().getDocument_NoCancel(doc).Split(vbCr(0))
        For Each name In names
            Assert.Contains(name, lines)
        Next
    End Sub
End Class
