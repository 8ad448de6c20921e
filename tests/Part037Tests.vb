Imports WMS_STD_OBVIBEX_BorrowReturn_Datalayer

''' <summary>Part 037: a borrow document is saved with its lines in one transaction; a return reads what is still out.</summary>
<Collection("Database")>
Public Class Part037Tests

    Private Shared Function NewIndex() As String
        Return "B" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    Private Shared Function Header(borrowNo As String) As tb_Borrow
        Return New tb_Borrow With {.Borrow_No = borrowNo, .Borrow_Date = New Date(2024, 3, 1), .ExpectedReturn_Date = New Date(2024, 3, 15),
                                   .Customer_Index = "0010000000001", .DocumentType_Index = "0010000000050", .Borrow_Name = "Somchai"}
    End Function

    Private Shared Function Line(index As String, qty As Double) As tb_BorrowLocation
        Return New tb_BorrowLocation With {.BorrowLocation_Index = index, .Sku_Index = "0010000000007", .Package_Index = "0010000000002",
                                           .Total_Qty = qty, .Item_Qty = qty, .Status = 1, .MfgDate = New Date(2024, 1, 1), .ExpDate = New Date(2025, 1, 1)}
    End Function

    <Fact>
    Public Sub SaveBorrow_WritesHeaderAndLinesUnderTheNewIndex()
        Dim no = NewIndex()
        Dim trans As New BorrowTransaction
        Dim index = trans.SaveBorrow(Header(no), {Line(NewIndex(), 5), Line(NewIndex(), 3)})

        Assert.NotEqual("", index)
        Assert.Equal(index, Scalar("SELECT Borrow_Index FROM tb_Borrow WHERE Borrow_No = '" & no & "'"))
        Assert.Equal("1", Scalar("SELECT Status FROM tb_Borrow WHERE Borrow_Index = '" & index & "'"))
        Assert.Equal("8", Scalar("SELECT SUM(Total_Qty) FROM tb_BorrowLocation WHERE Borrow_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub SaveBorrow_LineThatFails_RollsBackTheHeaderAndReturnsEmpty()
        Dim no = NewIndex()
        Dim lineIndex = NewIndex()
        ' Two lines under one key: the second insert fails after the header went in.
        Dim index = New BorrowTransaction().SaveBorrow(Header(no), {Line(lineIndex, 5), Line(lineIndex, 3)})

        Assert.Equal("", index)
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_Borrow WHERE Borrow_No = '" & no & "'"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_BorrowLocation WHERE BorrowLocation_Index = '" & lineIndex & "'"))
    End Sub

    <Fact>
    Public Sub GetRemain_BorrowLocation_IsWhatHasNotComeBack()
        Dim lineIndex = NewIndex()
        Dim index = New BorrowTransaction().SaveBorrow(Header(NewIndex()), {Line(lineIndex, 10)})
        Dim returns As New BorrowReturnTransaction
        Assert.Equal(10, returns.GetRemain_BorrowLocation(lineIndex))

        Dim db As New DBType_SQLServer
        db.SetSQLString = "UPDATE tb_BorrowLocation SET Return_Qty = 4 WHERE BorrowLocation_Index = '" & lineIndex & "'"
        db.EXEC_Command()
        Assert.Equal(6, New BorrowReturnTransaction().GetRemain_BorrowLocation(lineIndex))
    End Sub
    <Fact>
    Public Sub SaveBorrow_WithoutANumber_TakesTheNextOfItsDocumentType_AndItsLinesHaveNothingReturned()
        Dim first As New tb_Borrow With {.Borrow_No = "", .Borrow_Date = Now, .ExpectedReturn_Date = Now, .Customer_Index = "0010000000001",
                                         .DocumentType_Index = "0019000000013", .Borrow_Name = "Somchai"}
        Dim lineIndex = NewIndex()
        Dim trans As New BorrowTransaction
        Dim index = trans.SaveBorrow(first, {Line(lineIndex, 2)})
        Dim no = Scalar("SELECT Borrow_No FROM tb_Borrow WHERE Borrow_Index = '" & index & "'")
        Dim second = New BorrowTransaction().SaveBorrow(first, {Line(NewIndex(), 1)})

        ' BR, year and month, four running digits (document type 13 of the script).
        Assert.Matches("^BR" & Now.ToString("yyMM") & "\d{4}$", no)
        Assert.Equal(CInt(no.Substring(6)) + 1, CInt(Scalar("SELECT Borrow_No FROM tb_Borrow WHERE Borrow_Index = '" & second & "'").Substring(6)))
        Assert.Equal("0", Scalar("SELECT Return_Qty FROM tb_BorrowLocation WHERE BorrowLocation_Index = '" & lineIndex & "'"))
    End Sub
End Class
