' Checks that TransferOwnerTransaction.CheckDuplicateBorrow, given a SQL condition on the BL
' alias, leaves in its DataTable only the borrow lines that are on confirmed borrows and not fully
' returned. Borrows are saved through BorrowTransaction, then moved to Status 2 and given return
' quantities by direct updates.
Imports WMS_STD_OBVIBEX_BorrowReturn_Datalayer
Imports WMS_STD_TMM_Transfer_Datalayer

''' <summary>Part 039: the borrow lines still out (not fully returned) on a confirmed borrow stop a second transfer.</summary>
<Collection("Database")>
Public Class Part039Tests

    Private Shared Function NewIndex() As String
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Each borrow has one line of the given SKU and quantity under the caller's line index, and a
    ''' fresh number.
    ''' </summary>
    Private Shared Function SaveBorrow(sku As String, qty As Double, lineIndex As String) As String
        Dim header As New tb_Borrow With {.Borrow_No = NewIndex(), .Borrow_Date = New Date(2024, 3, 1), .ExpectedReturn_Date = New Date(2024, 3, 15)}
        Dim line As New tb_BorrowLocation With {.BorrowLocation_Index = lineIndex, .Sku_Index = sku, .Total_Qty = qty, .Status = 1,
                                                .MfgDate = New Date(2024, 1, 1), .ExpDate = New Date(2025, 1, 1)}
        Return New BorrowTransaction().SaveBorrow(header, {line})
    End Function

    <Fact>
    Public Sub CheckDuplicateBorrow_ListsOnlyLinesStillOutOnConfirmedBorrows()
        Dim sku = NewIndex()
        Dim open = NewIndex(), returned = NewIndex(), unconfirmed = NewIndex()
        Dim openBorrow = SaveBorrow(sku, 5, open)
        Dim returnedBorrow = SaveBorrow(sku, 5, returned)
        SaveBorrow(sku, 5, unconfirmed)
        ' Two of the three borrows are confirmed to Status 2. The third stays at the saved Status
        ' 1 and must be left out.
        Exec("UPDATE tb_Borrow SET Status = 2 WHERE Borrow_Index IN ('" & openBorrow & "', '" & returnedBorrow & "')")
        Exec("UPDATE tb_BorrowLocation SET Return_Qty = 2 WHERE BorrowLocation_Index = '" & open & "'")
        ' Returning 5 of 5 leaves nothing out, while 2 of 5 leaves 3, so only the open line should
        ' be listed.
        Exec("UPDATE tb_BorrowLocation SET Return_Qty = 5 WHERE BorrowLocation_Index = '" & returned & "'")

        Dim trans As New TransferOwnerTransaction
        ' The SKU filter keeps borrows made by other tests out of the count.
        trans.CheckDuplicateBorrow(" AND BL.Sku_Index = '" & sku & "'")

        Assert.Equal(1, trans.DataTable.Rows.Count)
        Assert.Equal(open, trans.DataTable.Rows(0)("BorrowLocation_Index"))
    End Sub
End Class
