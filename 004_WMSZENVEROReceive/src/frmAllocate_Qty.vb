' Splits one receive line into pallets (Qty per pallet, through JobOrderTransaction's
' temp_Allocate_Qty rows for this computer), lets the user give each pallet its location, and
' stores them as the line's put-away rows (tb_OrderItemLocation) under the job order clsJobOrder.
Public Class frmAllocate_Qty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order_Index, OrderItem_Index and clsJobOrder must be set before Save. A missing clsJobOrder
    ''' raises an error that Save only shows as a message.
    ''' </summary>
    Public Property Order_Index As String = ""
    Public Property OrderItem_Index As String = ""
    Public Property clsJobOrder As tb_JobOrder

    Friend WithEvents txtQty_Per_Pallet As New TextBox
    Friend WithEvents btnAllocate As New Button
    Friend WithEvents btnSave As New Button
    Friend WithEvents grdAllocate As New DataGridView

    Public Sub New()
        Me.Text = "Allocate Qty"
        Me.ClientSize = New System.Drawing.Size(700, 420)
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        pnl.Controls.Add(New Label With {.Text = "Qty / Pallet", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)})
        btnAllocate.Text = "Allocate"
        btnSave.Text = "Save"
        pnl.Controls.AddRange(New Control() {txtQty_Per_Pallet, btnAllocate, btnSave})
        ' The grid is added before the panel so that docking lays out the top panel first and the
        ' grid fills the space left over.
        grdAllocate.Dock = DockStyle.Fill
        ' Without the new-row placeholder, Save walks only the pallets that were allocated.
        grdAllocate.AllowUserToAddRows = False
        Me.Controls.Add(grdAllocate)
        Me.Controls.Add(pnl)
    End Sub

    Private Sub LoadAllocate()
        Dim objJobOrder As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)
        objJobOrder.getTemp_Allocate_Qty(OrderItem_Index)
        grdAllocate.DataSource = objJobOrder.DataTable
        For Each col As DataGridViewColumn In grdAllocate.Columns
            ' Only Location_Alias stays editable; the quantities come from the allocation.
            col.ReadOnly = col.Name <> "Location_Alias"
        Next
    End Sub

    Private Sub btnAllocate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllocate.Click
        Try
            ' Val gives 0 for empty or non-numeric text, so such input does nothing, just like a
            ' zero or negative amount.
            Dim PerPallet As Double = Val(txtQty_Per_Pallet.Text)
            If PerPallet <= 0 Then Exit Sub
            Dim objItem As New tb_OrderItem
            objItem.searchByOrderItem_Index(OrderItem_Index)
            If objItem.DataTable.Rows.Count = 0 Then Exit Sub
            Dim objJobOrder As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.CHECK_BALANCE)
            ' The line's Qty column, not Total_Qty, is split into pallets of PerPallet each. The
            ' grid is then reloaded from the temp rows.
            objJobOrder.insert_temp_Allocate_Qty(OrderItem_Index, Val(objItem.DataTable.Rows(0)("Qty").ToString), PerPallet)
            LoadAllocate()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ' Each pallet with a known location becomes one put-away row of the line.
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim dt As DataTable = TryCast(grdAllocate.DataSource, DataTable)
            If dt Is Nothing Then Exit Sub
            Dim objItem As New tb_OrderItem
            objItem.searchByOrderItem_Index(OrderItem_Index)
            ' Rows(0) assumes the line still exists. If it does not, the error is caught below and
            ' shown.
            Dim drItem As DataRow = objItem.DataTable.Rows(0)
            Dim objLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
            Dim Collection As New List(Of tb_OrderItemLocation)
            For Each dr As DataRow In dt.Rows
                Dim Location_Index As String = objLocation.getLocation_Index(dr("Location_Alias").ToString).ToString
                ' One unknown location stops the whole save before anything is written, because
                ' the rows go to Insert_OrderItemLocation only after every pallet resolves.
                If Location_Index = "" Then
                    W_MSG_Information("Location " & dr("Location_Alias").ToString)
                    Exit Sub
                End If
                Dim Item As New tb_OrderItemLocation
                With Item
                    .Order_Index = Order_Index
                    .OrderItem_Index = OrderItem_Index
                    .JobOrder_Index = clsJobOrder.JobOrder_Index
                    ' Product, package, lot and status come from the stored line, while the
                    ' quantities come from each pallet row.
                    .Sku_Index = drItem("Sku_Index").ToString
                    .Package_Index = drItem("Package_Index").ToString
                    .Lot_No = drItem("Lot_No").ToString
                    .PLot = drItem("Plot").ToString
                    .ItemStatus_Index = drItem("ItemStatus_Index").ToString
                    .Location_Index = Location_Index
                    .Qty = Val(dr("Qty").ToString)
                    .Ratio = Val(dr("Ratio").ToString)
                    .Total_Qty = Val(dr("Total_Qty").ToString)
                    .Qty_Item = Val(dr("Item_Qty").ToString)
                End With
                Collection.Add(Item)
            Next
            Dim objJobOrder As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.ADDNEW)
            objJobOrder.Insert_OrderItemLocation(Collection, clsJobOrder)
            ' The form closes only after a successful insert. On an error it stays open with its
            ' allocation still in the grid.
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
