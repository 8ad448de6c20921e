' Tests that purchase orders, their lines and other-charge rows can be written and read back
' through the data layer. Each test inserts rows under fresh random keys, reads them back through
' a list or balance query narrowed to those keys, and checks the returned DataTable. NewOrder and
' NewLine save their rows at once, so the rows exist before any query runs. The xUnit "Database"
' collection keeps these tests from running in parallel with other tests in that collection.
Imports WMS_STD_INB_PO_Datalayer

''' <summary>Part 013: purchase orders and their lines are written by the PO data layer and read back
''' through the PO list (VIEW_PO_View) and the per-product balance queries.</summary>
<Collection("Database")>
Public Class Part013Tests

    Private Shared Function NewIndex() As String
        ' "P" plus the first 12 hex digits of a new GUID gives a 13-character key that no other
        ' test run will produce, so filters on it match only this test's rows.
        Return "P" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Function NewOrder() As tb_PurchaseOrder
        Dim po As New tb_PurchaseOrder
        po.PurchaseOrder_Index = NewIndex()
        po.PurchaseOrder_No = NewIndex()
        po.Status = 1
        ' The order is saved here, so callers get an order whose index can be used in queries and
        ' as the parent of lines.
        po.Insert()
        Return po
    End Function

    Private Shared Function NewLine(poIndex As String, sku As String, qty As Double, received As Double) As tb_PurchaseOrderItem
        Dim line As New tb_PurchaseOrderItem
        line.PurchaseOrderItem_Index = NewIndex()
        line.PurchaseOrder_Index = poIndex
        line.Sku_Index = sku
        line.Qty = qty
        ' The quantity and its total get the same value, so the line agrees with itself whichever
        ' of the two columns a query reads.
        line.Total_Qty = qty
        line.Received_Qty = received
        line.Total_Received_Qty = received
        ' The data class leaves its dates unset (SqlDateTime refuses them): the caller gives them.
        line.Last_Received_Date = Now
        line.add_date = Now
        line.update_date = Now
        line.cancel_date = Now
        line.Insert()
        Return line
    End Function

    <Fact>
    Public Sub Insert_ThenShowMain_ListsTheOrder_AndDeleteTakesItOff()
        Dim po = NewOrder()
        Dim list As New tb_PurchaseOrder
        ' The filter text starts with AND, so it joins the list's own conditions. Quoting the
        ' random order number inline leaves this order as the only possible match.
        list.PO_ShowMain(" AND PurchaseOrder_No = '" & po.PurchaseOrder_No & "'")
        Assert.Equal(1, list.DataTable.Rows.Count)
        Assert.Equal(po.PurchaseOrder_Index, list.DataTable.Rows(0)("PurchaseOrder_Index").ToString)

        po.Delete()
        ' The same filter is run again after the delete, so the zero-row result can only mean the
        ' row is gone.
        list.PO_ShowMain(" AND PurchaseOrder_No = '" & po.PurchaseOrder_No & "'")
        Assert.Equal(0, list.DataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub Insert_OfAnOrderAlreadySaved_Fails_AndTheFirstStays()
        Dim po = NewOrder()
        Dim again As New tb_PurchaseOrder
        ' The new object reuses the saved index but has a new number, so the two rows clash only
        ' on the index. The read-back then checks that the row still has the first number, meaning
        ' the failed insert changed nothing.
        again.PurchaseOrder_Index = po.PurchaseOrder_Index
        again.PurchaseOrder_No = NewIndex()
        Assert.ThrowsAny(Of Exception)(Sub() again.Insert())

        Dim list As New tb_PurchaseOrder
        list.PO_ShowMain(" AND PurchaseOrder_Index = '" & po.PurchaseOrder_Index & "'")
        Assert.Equal(po.PurchaseOrder_No, list.DataTable.Rows(0)("PurchaseOrder_No").ToString)
    End Sub

    <Fact>
    Public Sub GetPoBySku_ListsOnlyLinesWithQuantityLeft_WithTheirBalance()
        Dim sku = NewIndex()
        Dim po = NewOrder()
        ' Both lines share one fresh SKU, so only they can match. The first has 10 ordered and 4
        ' received, leaving 6. The second, added below, has 5 of 5 received, leaving 0, so the
        ' query must leave it out.
        Dim open = NewLine(po.PurchaseOrder_Index, sku, 10, 4)
        NewLine(po.PurchaseOrder_Index, sku, 5, 5)

        Dim query As New tb_PurchaseOrder
        ' The extra condition uses the query's Po alias to narrow the results to this order.
        query.getPo_bysku(sku, " Po.PurchaseOrder_Index = '" & po.PurchaseOrder_Index & "' ")
        Assert.Equal(1, query.DataTable.Rows.Count)
        Assert.Equal(open.PurchaseOrderItem_Index, query.DataTable.Rows(0)("PurchaseOrderItem_Index").ToString)
        Assert.Equal(6.0, CDbl(query.DataTable.Rows(0)("Qty_Bal")))

        ' Looking up the open line by its own index must give the same balance, 10 − 4 = 6.
        query.getPo_byPoi_Index(open.PurchaseOrderItem_Index)
        Assert.Equal(6.0, CDbl(query.DataTable.Rows(0)("Qty_Bal")))
    End Sub

    <Fact>
    Public Sub OtherCharge_Insert_IsListed_UntilDeleted()
        Dim other As New tb_PurchaseOrderOther
        other.PurchaseOrderOther_Index = NewIndex()
        ' The parent index is a fresh random key that was never saved as an order, so the charge
        ' row is inserted without any matching order.
        other.PurchaseOrder_Index = NewIndex()
        other.add_date = Now
        other.update_date = Now
        other.cancel_date = Now
        other.Insert()
        Dim list As New tb_PurchaseOrderOther
        ' The list returns every other-charge row in the table, so the checks search for this
        ' row's index instead of counting rows.
        list.GetAllAsDataTable()
        Assert.Contains(list.DataTable.Rows.Cast(Of DataRow), Function(r) r("PurchaseOrderOther_Index").ToString = other.PurchaseOrderOther_Index)

        other.Delete()
        list.GetAllAsDataTable()
        Assert.DoesNotContain(list.DataTable.Rows.Cast(Of DataRow), Function(r) r("PurchaseOrderOther_Index").ToString = other.PurchaseOrderOther_Index)
    End Sub

    <Fact>
    Public Sub OtherCharge_Insert_NeverUpdatedNorCancelled_IsListed()
        Dim other As New tb_PurchaseOrderOther
        other.PurchaseOrderOther_Index = NewIndex()
        other.PurchaseOrder_Index = NewIndex()
        other.Description = "Freight"
        ' Only add_date is set. The update and cancel dates stay unset, and the check below
        ' expects cancel_date to come back as DBNull.
        other.add_date = Now
        other.Insert()
        Dim list As New tb_PurchaseOrderOther
        list.GetAllAsDataTable()
        ' Single also fails if the index matches more than one row.
        Dim row = list.DataTable.Rows.Cast(Of DataRow).Single(Function(r) r("PurchaseOrderOther_Index").ToString = other.PurchaseOrderOther_Index)
        Assert.Equal("Freight", row("Description").ToString)
        Assert.True(IsDBNull(row("cancel_date")))
    End Sub
End Class
