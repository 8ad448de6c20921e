' Database-backed xUnit tests for the stock-adjustment module. Each test seeds rows with inline
' SQL through DBType_SQLServer, drives a data-layer class (Adjust_Support,
' AdjustTransaction_Update, WithdrawTransaction) or a WinForms screen, then reads the result back.
' Keys are built from fresh GUID fragments so that rows from other tests and earlier runs do not
' clash. Screens run inside OnScreen on their own STA thread, so a screen that blocks fails the
' test instead of hanging the runner. NewPallet and CountedDocument build the balance and count
' rows that the later tests start from.
Imports WMS_STD_RENLARIA_Adjust
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Imports WMS_STD_OUTB_WithDraw_Datalayer

''' <summary>
''' Part 016: a count above the book is taken in on a new pallet (Adjust_Support.InsertORDER); its tag
''' number starts with the pallet type of the receive document type and runs on from the last tag saved.
''' </summary>
<Collection("Database")>
Public Class Part016Tests

    ''' <summary>
    ''' Runs a statement for its effect only. Each call uses a new DBType_SQLServer instance, so no
    ''' command settings carry over from one statement to the next.
    ''' </summary>
    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    <Fact>
    Public Sub genTag_No_StartsWithThePalletTypeOfTheDocumentType_AndRunsOn()
        ' "W" plus 12 hex digits gives a 13-character key that is new on every run.
        Dim docType = "W" & Guid.NewGuid().ToString("N").Substring(0, 12)
        ' The group name 'P' is the letter that both StartsWith asserts below expect at the head
        ' of each tag.
        Execute("INSERT INTO ms_DocumentType (DocumentType_Index, document_group_name) VALUES ('" & docType & "', 'P')")
        Dim support As New Adjust_Support
        support.GetServerDateBatch()

        Dim first = support.genTag_No(docType)
        ' Saving the first tag is what gives the second call a tag to run on from. Without this
        ' insert, both calls could return the same number and the NotEqual assert would fail.
        Execute("INSERT INTO tb_Tag (TAG_Index, TAG_No) VALUES ('" & docType & "', '" & first & "')")
        Dim second = support.genTag_No(docType)

        Assert.StartsWith("P", first)
        Assert.StartsWith("P", second)
        Assert.NotEqual(first, second)
    End Sub

    ''' <summary>
    ''' Returns the query's single value as text. The balance queries below join Qty_Bal and
    ''' ReserveQty with '|', so one scalar checks both columns.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' WinForms controls need an STA thread, so the action runs on a new background STA thread.
    ''' Join waits at most 60000 ms, so a modal box waiting for input fails the assert instead of
    ''' hanging the test. IsBackground keeps a stuck thread from holding the process open.
    ''' </summary>
    Private Shared Sub OnScreen(action As Action)
        Dim failure As Exception = Nothing
        Dim screen As New Threading.Thread(
            Sub()
                Try
                    action()
                Catch ex As Exception
                    ' An exception on this thread would not reach xUnit, so it is stored here and
                    ' rethrown on the test thread once Join returns.
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>A pallet of 10 on a location, as a confirmed receipt leaves it; returns its index (also its tag).</summary>
    Private Shared Function NewPallet() As String
        ' The index doubles as the tag, and the location ('L') and SKU ('S') keys are built from
        ' it. Callers can therefore rebuild every argument for GenPickingList from the returned
        ' index alone.
        Dim index = "J" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Execute("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Tag_No, Sku_Index, PLot, ItemStatus_Index, Package_Index, " &
                "OrderItem_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, ReserveQty, ReserveWeight, ReserveVolume, Ratio) " &
                "VALUES ('" & index & "', 'L" & index & "', '" & index & "', 'S" & index & "', 'P1', 'G1', 'PK1', 'OI1', 10, 10, 0, 0, 0, 0, 0, 1)")
        Return index
    End Function

    <Fact>
    Public Sub CountScreen_OpensWithTheShowAllRowOfEachFilterChosen()
        ' Adds a document type with Process_Id 4 and status 0 before the screen opens. The random
        ' suffix keeps reruns from clashing on the key.
        Execute("INSERT INTO ms_DocumentType (DocumentType_Index, Description, Process_Id, status_id) VALUES ('T016DT" & Guid.NewGuid().ToString("N").Substring(0, 6) & "', N'count', 4, 0)")
        Dim values As String = ""
        OnScreen(Sub()
                     Using frm As New frmAdjust_Update(frmAdjust_Update.enuOperation_Type.ADDNEW, "")
                         frm.Show()
                         ' DoEvents lets the form's load handlers finish filling the combo boxes
                         ' before their SelectedValue is read.
                         Application.DoEvents()
                         ' Find with searchAll True searches nested containers. (0) takes the
                         ' first match, so a renamed control fails here with an index error.
                         For Each name In {"cbStore", "cbRoom", "cboItemStatus", "cbProductType"}
                             values &= CType(frm.Controls.Find(name, True)(0), ComboBox).SelectedValue.ToString & " "
                         Next
                     End Using
                 End Sub)
        ' Each of the four combos must hold -11 as its selected value. Each value is followed by a
        ' space, which is why the expected string ends in one.
        Assert.Equal("-11 -11 -11 -11 ", values)
    End Sub

    <Fact>
    Public Sub WithdrawToAdjust_TakesTheShortfallOffTheCountedPallet_AndRefusesMoreThanItHolds()
        Dim pallet = NewPallet()
        Dim support As New Adjust_Support

        ' Asking for 11 from a pallet of 10 must be refused. The query after it proves nothing was
        ' taken or reserved, because the row still reads 10|0.
        Assert.False(support.GenPickingList(pallet, "S" & pallet, "P1", "G1", "PK1", 11, 11, 1, ""))
        Assert.Equal("10|0", Scalar("SELECT CAST(Qty_Bal AS varchar(10)) + '|' + CAST(ReserveQty AS varchar(10)) FROM tb_LocationBalance WHERE LocationBalance_Index = '" & pallet & "'"))

        Assert.True(support.GenPickingList(pallet, "S" & pallet, "P1", "G1", "PK1", 3, 3, 1, ""))
        ' WTH_Index carries the withdraw document made by the accepted GenPickingList, so the
        ' confirm must follow it on the same support object. Worked: 10 − 3 leaves Qty_Bal 7, and
        ' the reservation returns to 0, giving 7|0.
        Assert.True(New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.GetWithdrawShortPick).Withdraw_Confirm(support.WTH_Index))
        Assert.Equal("7|0", Scalar("SELECT CAST(Qty_Bal AS varchar(10)) + '|' + CAST(ReserveQty AS varchar(10)) FROM tb_LocationBalance WHERE LocationBalance_Index = '" & pallet & "'"))
    End Sub

    <Fact>
    Public Sub CountedLines_ShowTheirDifferenceAndWhetherTheyWereAdjusted()
        Dim pallet = NewPallet()
        ' The adjust header reuses the pallet key as its index and has status 3.
        Execute("INSERT INTO tb_Adjust (Adjust_Index, Adjust_No, Status) VALUES ('" & pallet & "', 'ADJ-T', 3)")
        ' The line key is the pallet key with its leading "J" replaced by "A". The line has book
        ' 10, first count 7, Status −9 and Str3 '2'.
        Execute("INSERT INTO tb_AdjustItemLocation (AdjustItemLocation_Index, Adjust_Index, Location_Index, Sku_Index, Tag_No, Qty_Bal, Qty_1st_Count, Status, Str3) " &
                "VALUES ('A" & pallet.Substring(1) & "', '" & pallet & "', 'L" & pallet & "', 'S" & pallet & "', '" & pallet & "', 10, 7, -9, '2')")
        Dim show As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.GetAdjustItemDetail)
        show.getAdjustItemShowSelect(" AND Adjust_Index = '" & pallet & "' ")
        Dim row = show.DataTable.Rows(0)
        ' Worked: QTY_DIFF is count 7 − book 10 = −3, and QTY_CURRENT is the book 10. The expected
        ' −9 and 2 are the Status and Str3 just stored on the line.
        Assert.Equal("-3|10|-9|2", String.Join("|", row("QTY_DIFF"), row("QTY_CURRENT"), row("adjStatus"), row("Str3")))
        ' A line whose Str3 is '2' must be refused. The Part017 test shows that a line without it
        ' passes.
        Assert.False(show.CheckAutoAdjust("A" & pallet.Substring(1)))
    End Sub

    ''' <summary>A document with one counted line (status -9) of the given book and counted quantities, its adjusted quantity not yet entered (0).</summary>
    Private Shared Function CountedDocument(book As Integer, count As Integer) As String
        Dim pallet = NewPallet()
        ' Unlike the show-select test above, the header here has status 1. The line starts with
        ' Adjust_Qty 0, so any quantity the screen shows comes from the count.
        Execute("INSERT INTO tb_Adjust (Adjust_Index, Adjust_No, Status) VALUES ('" & pallet & "', 'ADJ-T', 1)")
        Execute("INSERT INTO tb_AdjustItemLocation (AdjustItemLocation_Index, Adjust_Index, Location_Index, Sku_Index, Tag_No, Qty_Bal, Qty_1st_Count, Adjust_Qty, Status) " &
                "VALUES ('A" & pallet.Substring(1) & "', '" & pallet & "', 'L" & pallet & "', 'S" & pallet & "', '" & pallet & "', " & book & ", " & count & ", 0, -9)")
        Return pallet
    End Function

    <Fact>
    Public Sub ConfirmScreen_KeepsTheAdjustedQuantityTypedOnACountedLine()
        Dim adjust = CountedDocument(10, 7)
        Dim shown As String = ""
        Dim typed As String = ""
        OnScreen(Sub()
                     ' Adjust_Index is set in the initializer, before Show, so it is in place when
                     ' the form loads its lines.
                     Using frm As New frmAdjust_Confirm_Update With {.Adjust_Index = adjust}
                         frm.Show()
                         Application.DoEvents()
                         Dim grid = CType(frm.Controls.Find("grdAdjustItem", True)(0), DataGridView)
                         ' Adjust_Qty is stored as 0, yet the cell must show 7, the counted
                         ' quantity, when the screen opens.
                         shown = grid.Rows(0).Cells("col_Adjust_Qty").Value.ToString
                         grid.CurrentCell = grid.Rows(0).Cells("col_Adjust_Qty")
                         grid.Rows(0).Cells("col_Adjust_Qty").Value = 5
                         ' Setting a cell's Value in code does not raise CellEndEdit. The private
                         ' handler is therefore invoked by reflection with row 0 and the column's
                         ' index, standing in for the end of a user's edit.
                         GetType(frmAdjust_Confirm_Update).GetMethod("grdAdjustItem_CellEndEdit_1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                             Invoke(frm, {grid, New DataGridViewCellEventArgs(grid.Columns("col_Adjust_Qty").Index, 0)})
                         ' Read after the handler runs, so the assert proves the handler kept the
                         ' typed 5 and did not put the count back.
                         typed = grid.Rows(0).Cells("col_Adjust_Qty").Value.ToString
                     End Using
                 End Sub)
        Assert.Equal("7", shown)
        Assert.Equal("5", typed)
    End Sub

    <Fact>
    Public Sub WithdrawToAdjustScreen_TakesInOnlyTheExcessOfACountAboveTheBook()
        ' Book 3 with count 8: Col_QtyAdj must show only the excess, 8 − 3 = 5.
        Dim adjust = CountedDocument(3, 8)
        Dim qtyAdj As String = ""
        OnScreen(Sub()
                     ' This screen's Adjust_Index takes a SQL filter fragment, not a bare key.
                     Using frm As New frmAdjust_Show_Select With {.Adjust_Index = " AND Adjust_Index = '" & adjust & "' "}
                         frm.Show()
                         Application.DoEvents()
                         qtyAdj = CType(frm.Controls.Find("grdAdjustItem", True)(0), DataGridView).Rows(0).Cells("Col_QtyAdj").Value.ToString
                     End Using
                 End Sub)
        Assert.Equal("5", qtyAdj)
    End Sub

End Class
