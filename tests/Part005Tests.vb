Imports System.Windows.Forms
Imports WMS_OP_Barcode

''' <summary>Part 005 (barcode printing): the SKU list a user picks labels from, and the pick list it fills.</summary>
<Collection("Database")>
Public Class Part005Tests

    Private Shared Function Member(Of T)(frm As Object, name As String) As T
        Return CType(frm.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(frm), T)
    End Function

    Private Shared Sub Invoke(frm As Object, name As String, ParamArray args As Object())
        frm.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, args)
    End Sub

    <Fact>
    Public Sub PrintBarcode_ListsTheSkus_AndAClickPicksThenUnpicksOne()
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Barcode1, status_id) SELECT 'P005SKU000001', 'P005-SKU', N'Label SKU', '8850000000051', 0 " &
                          "WHERE NOT EXISTS (SELECT 1 FROM ms_SKU WHERE Sku_Index = 'P005SKU000001')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()

        Dim listed As Integer = -1, total As String = "", picked As New List(Of String), afterUnpick As Integer = -1
        Dim failure As Exception = Nothing
        ' The form shows its errors in a message box: run it where a stop can't hold the tests.
        Dim opening As New Threading.Thread(
            Sub()
                Try
                    Using frm As New frmPrintBarcode
                        Invoke(frm, "OnLoad", EventArgs.Empty)
                        Dim grid = Member(Of DataGridView)(frm, "grdSKU")
                        listed = grid.Rows.Count
                        total = Member(Of TextBox)(frm, "txtRowCount").Text
                        Dim click As New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                        Invoke(frm, "grdSKU_CellMouseClick", grid, click)
                        Dim pickList = Member(Of DataGridView)(frm, "grdListOfSelectedSKU")
                        For Each cell In {"col_SKU_Index", "col_Selected_Barcode", "col_count"}
                            picked.Add(pickList.Rows(0).Cells(cell).Value.ToString)
                        Next
                        picked.Add(grid.Rows(0).Cells("ColumnSKU_ID").Value.ToString)
                        picked.Add(grid.Rows(0).Cells("ColumnBarcode1").Value.ToString)
                        Invoke(frm, "grdSKU_CellMouseClick", grid, click)
                        afterUnpick = pickList.Rows.Count
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        opening.SetApartmentState(Threading.ApartmentState.STA)
        opening.Start()
        Assert.True(opening.Join(60000), "frmPrintBarcode stopped (an error message?)")
        Assert.Null(failure)

        ' The first page (50 rows) of all the live SKUs counted.
        Assert.True(CInt(total) >= 1)
        Assert.Equal(Math.Min(CInt(total), 50), listed)
        ' The picked SKU goes to the print list with its barcode and one label; a second click takes it off.
        Assert.Equal({picked(3), picked(4), "1"}, picked.Take(3).ToArray())
        Assert.Equal(0, afterUnpick)
    End Sub

    <Fact>
    Public Sub PrintBarcode_LastPage_HoldsTheRemainder_AndOnlyLeadsBack()
        ' More SKUs than one page (50 rows) holds.
        For i = 1 To 60
            Dim db As New DBType_SQLServer
            db.SetSQLString = "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('P005PG" & i.ToString("0000000") & "', 'P005-PG" & i & "', N'Paged', 0)"
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next

        Dim total = 0, pages = 0, listed = -1, forward = True, back = False, failure As Exception = Nothing
        Dim paging As New Threading.Thread(
            Sub()
                Try
                    Using frm As New frmPrintBarcode
                        Invoke(frm, "OnLoad", EventArgs.Empty)
                        Invoke(frm, "btnPageLast_Click", frm, EventArgs.Empty)
                        total = CInt(Member(Of TextBox)(frm, "txtRowCount").Text)
                        pages = CInt(Member(Of TextBox)(frm, "txtTotalPage").Text)
                        listed = Member(Of DataGridView)(frm, "grdSKU").Rows.Count
                        forward = Member(Of Button)(frm, "btnPageNext").Enabled Or Member(Of Button)(frm, "btnPageLast").Enabled
                        back = Member(Of Button)(frm, "btnPagePrev").Enabled And Member(Of Button)(frm, "btnPageFirst").Enabled
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        paging.SetApartmentState(Threading.ApartmentState.STA)
        paging.Start()
        Assert.True(paging.Join(60000), "frmPrintBarcode stopped (an error message?)")
        Assert.Null(failure)

        Assert.Equal(CInt(Math.Ceiling(total / 50)), pages)
        Assert.Equal(total - (pages - 1) * 50, listed)
        Assert.False(forward)
        Assert.True(back)
    End Sub

End Class
