' Tests of the adjustment data layer against a live database. SaveDocument builds a header and two
' counted lines and saves them through AdjustTransaction_Update with ADD_ADJUST. The other tests
' either read the saved rows back with Scalar or pass the saved line indexes into the status and
' check methods. SaveDocument returns the line list ByRef, so callers hold the same objects the
' save worked on; the tests rely on SaveData having filled in their AdjustItemLocation_Index. The
' last test drives getDateServer.GenTagNo against tag rows it seeds itself.
Imports WMS_STD_RENLARIA_Adjust_Datalayer

''' <summary>
''' Part 017: the count document of a stock adjustment as frmAdjust_Update saves it (header and counted
''' lines), the close of a document (frmAdjust_Confirm_Update) and the check that a line was not
''' adjusted before (frmAdjust_Show_Select).
''' </summary>
<Collection("Database")>
Public Class Part017Tests

    ''' <summary>
    ''' "J" plus 12 hex digits from a new GUID makes a 13-character key that is new on every run.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "J" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Adjust_Qty is count − book. T-1 (book 10, counted 7) gets −3, and T-2 (book 4, counted 6)
    ''' gets 2. Location, SKU and item status are fixed keys shared by every line.
    ''' </summary>
    Private Shared Function NewLine(adjust As String, tag As String, book As Double, count As Double) As tb_AdjustItemLocation
        Return New tb_AdjustItemLocation With {.Adjust_Index = adjust, .Tag_No = tag, .Location_Index = "0010000000005", .Sku_Index = "0010000000007",
                                                .Plot = "P1", .ItemStatus_Index = "0010000000003", .Qty_Bal = book, .Qty_1st_Count = count, .Adjust_Qty = count - book}
    End Function

    ''' <summary>Saves a document with two counted lines the way frmAdjust_Update's save does (ADD).</summary>
    Private Shared Function SaveDocument(ByRef lines As List(Of tb_AdjustItemLocation)) As String
        Dim header As New tb_Adjust With {.Adjust_Index = NewIndex(), .Adjust_No = "", .Adjust_Date = New Date(2024, 5, 2), .Customer_Index = "0010000000001", .Comment = "count"}
        ' Assigning the ByRef parameter hands the list back to the caller. Callers that pass a
        ' literal Nothing simply discard it.
        lines = New List(Of tb_AdjustItemLocation) From {NewLine(header.Adjust_Index, "T-1", 10, 7), NewLine(header.Adjust_Index, "T-2", 4, 6)}
        Dim trans As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.ADD_ADJUST, header, lines)
        ' SaveData returns the new document's index, which the tests then use as the Adjust_Index
        ' filter.
        Return trans.SaveData()
    End Function

    <Fact>
    Public Sub SaveData_Add_WritesTheDocumentWithANumberAndItsCountedLines()
        Dim lines As List(Of tb_AdjustItemLocation) = Nothing

        Dim index = SaveDocument(lines)

        Assert.NotEqual("", index)
        ' The header was given an empty Adjust_No, so the "ADJ" number can only have come from the
        ' save.
        Assert.StartsWith("ADJ", Scalar("SELECT Adjust_No FROM tb_Adjust WHERE Adjust_Index = '" & index & "'"))
        Assert.Equal("count", Scalar("SELECT Comment FROM tb_Adjust WHERE Adjust_Index = '" & index & "'"))
        ' Both lines must be stored with Status 1. The T-1 check then proves the −3 from NewLine
        ' was kept.
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM tb_AdjustItemLocation WHERE Adjust_Index = '" & index & "' AND Status = 1"))
        Assert.Equal("-3", Scalar("SELECT CAST(Adjust_Qty AS int) FROM tb_AdjustItemLocation WHERE Adjust_Index = '" & index & "' AND Tag_No = 'T-1'"))
        ' The save gives the two lines distinct indexes, which the status and check tests below
        ' depend on.
        Assert.NotEqual(lines(0).AdjustItemLocation_Index, lines(1).AdjustItemLocation_Index)
    End Sub

    <Fact>
    Public Sub SaveData_Add_GivesTwoDocumentsOfOneYearDifferentNumbers()
        Dim first = SaveDocument(Nothing)
        ' Two saves in a row with the same Adjust_Date. The differing numbers show that numbering
        ' runs on rather than repeating within the year.
        Dim second = SaveDocument(Nothing)

        Assert.NotEqual(Scalar("SELECT Adjust_No FROM tb_Adjust WHERE Adjust_Index = '" & first & "'"),
                        Scalar("SELECT Adjust_No FROM tb_Adjust WHERE Adjust_Index = '" & second & "'"))
    End Sub

    <Fact>
    Public Sub Update_Adjust_Status_ClosesTheDocumentAndMarksEveryLineDone()
        Dim lines As List(Of tb_AdjustItemLocation) = Nothing
        Dim index = SaveDocument(lines)
        ' A second document is saved so the last assert can show the status update touches only
        ' the given document's lines.
        Dim other = SaveDocument(Nothing)
        Dim trans As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.Edit)

        ' The status is passed as the string "3". Afterwards the header must read 3, both of its
        ' lines −9, and CheckStatusAdjust must hold for a line.
        Assert.True(trans.Update_Adjust_Status(index, "3"))

        Assert.Equal("3", Scalar("SELECT Status FROM tb_Adjust WHERE Adjust_Index = '" & index & "'"))
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM tb_AdjustItemLocation WHERE Adjust_Index = '" & index & "' AND Status = -9"))
        Assert.True(trans.CheckStatusAdjust(lines(0).AdjustItemLocation_Index))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_AdjustItemLocation WHERE Adjust_Index = '" & other & "' AND Status = -9"))
    End Sub

    <Fact>
    Public Sub CheckAutoAdjust_RefusesALineAlreadyAdjusted()
        Dim lines As List(Of tb_AdjustItemLocation) = Nothing
        SaveDocument(lines)
        Dim trans As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.GetAdjustItemForConfirm)
        ' A freshly saved line has no Str3, so it passes. Setting Str3 to '2' on that line alone
        ' must make it fail while its sibling still passes.
        Assert.True(trans.CheckAutoAdjust(lines(0).AdjustItemLocation_Index))

        Dim db As New DBType_SQLServer
        db.SetSQLString = "UPDATE tb_AdjustItemLocation SET Str3 = '2' WHERE AdjustItemLocation_Index = '" & lines(0).AdjustItemLocation_Index & "'"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()

        Assert.False(trans.CheckAutoAdjust(lines(0).AdjustItemLocation_Index))
        Assert.True(trans.CheckAutoAdjust(lines(1).AdjustItemLocation_Index))
    End Sub

    <Fact>
    Public Sub getPurchaseOrderHeader_GivesThePurchaseOrdersDocumentType()
        Dim po = NewIndex()
        Dim db As New DBType_SQLServer
        ' The document type key is stored as-is and must come back unchanged through
        ' getPurchaseOrderHeader's DataTable.
        db.SetSQLString = "INSERT INTO tb_PurchaseOrder (PurchaseOrder_Index, PurchaseOrder_No, DocumentType_Index) VALUES ('" & po & "', 'PO-1', '0019000000001')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim trans As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.Search)
        trans.getPurchaseOrderHeader(po)
        Assert.Equal("0019000000001", trans.DataTable.Rows(0)("DocumentType_Index").ToString)
    End Sub

    ''' <summary>A tag number after the day's 999th runs on in the letter classes: after 999 and 01A comes 02A.</summary>
    <Fact>
    Public Sub GenTagNo_AfterTheLetterClassBegan_RunsOnInIt()
        ' This first call is used only to learn the current prefix. Its last three characters are
        ' the running part, so they are cut off.
        Dim prefix = New getDateServer().GenTagNo("K", "0010000000000", "", 0)
        prefix = prefix.Substring(0, prefix.Length - 3)
        Dim db As New DBType_SQLServer
        ' Both seeded tags share the prefix, so they count as the same run. The expected 02A
        ' follows on from 01A, not from 999.
        db.SetSQLString = "INSERT INTO tb_Tag (TAG_Index, TAG_No) VALUES ('" & NewIndex() & "', '" & prefix & "999'), ('" & NewIndex() & "', '" & prefix & "01A')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()

        Assert.Equal(prefix & "02A", New getDateServer().GenTagNo("K", "0010000000000", "", 0))
    End Sub
End Class
