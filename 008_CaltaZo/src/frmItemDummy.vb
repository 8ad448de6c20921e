''' <summary>
''' Lists order items whose SKU has Str10 set to '2' and lets the user open frmOrderItemSku for one
''' of them. On load, the grid is filled from a joined query, and then the form's text and the
''' grid's column headers are switched to Thai. Pressing Save or double-clicking a cell reads the
''' current grid row. It passes that row's order item index, SKU index, weight and volume to the
''' dialog. The grid cells are the only state shared between loading and opening the dialog.
''' </summary>
Public Class frmItemDummy

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmItemDummy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The return code is ignored, so a query with no rows just leaves the grid empty.
        LoadGrd()
        'Language
        Dim lan As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        lan.SwitchLanguage(Me)
        lan.SW_Language_Column(Me, grdOrderItem)
    End Sub

    ''' <summary>
    ''' Returns 1 when rows were added and -1 when the query returned none. Each value is written to
    ''' row i right after Add, so the grid must start with no rows for row i to be the row just
    ''' added.
    ''' </summary>
    Function LoadGrd() As Integer
        Dim i As Integer = 0

        Dim sql As WMS_SM_Formula.SQLCommands
        Dim sqlstr As String = " "

        sql = New WMS_SM_Formula.SQLCommands

        sqlstr = " SELECT     dbo.tb_Order.Order_No, dbo.ms_SKU.Sku_Id, dbo.tb_OrderItem.Qty, dbo.ms_Package.Description, dbo.tb_OrderItem.OrderItem_Index,dbo.tb_OrderItem.Sku_Index"
        sqlstr += " ,dbo.tb_OrderItem.Weight,dbo.tb_OrderItem.Volume"
        sqlstr += " FROM dbo.tb_OrderItem INNER JOIN"
        sqlstr += " dbo.tb_Order ON dbo.tb_OrderItem.Order_Index = dbo.tb_Order.Order_Index INNER JOIN"
        sqlstr += " dbo.ms_SKU ON dbo.tb_OrderItem.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
        sqlstr += " dbo.ms_Package ON dbo.tb_OrderItem.Package_Index = dbo.ms_Package.Package_Index"
        sqlstr += " WHERE (dbo.ms_SKU.Str10 = '2')"

        sql.SQLComand(sqlstr)

        If sql.DataTable.Rows.Count > 0 Then
            For i = 0 To sql.DataTable.Rows.Count - 1
                With grdOrderItem
                    .Rows.Add()
                    ' Every column is stored as text through ToString, so the grid holds strings
                    ' even for numeric fields.
                    .Rows(i).Cells("colOrder_No").Value = sql.DataTable.Rows(i).Item("Order_No").ToString
                    .Rows(i).Cells("colSku_Id").Value = sql.DataTable.Rows(i).Item("Sku_Id").ToString
                    .Rows(i).Cells("colQtyPkg").Value = sql.DataTable.Rows(i).Item("Qty").ToString
                    .Rows(i).Cells("colPkg").Value = sql.DataTable.Rows(i).Item("Description").ToString
                    .Rows(i).Cells("colOrderItem_Index").Value = sql.DataTable.Rows(i).Item("OrderItem_Index").ToString
                    .Rows(i).Cells("colSku_Index").Value = sql.DataTable.Rows(i).Item("Sku_Index").ToString
                    .Rows(i).Cells("colWeight").Value = sql.DataTable.Rows(i).Item("Weight").ToString
                    .Rows(i).Cells("colVolume").Value = sql.DataTable.Rows(i).Item("Volume").ToString
                End With
            Next
            Return 1
        Else
            Return -1
        End If
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim frmOrdItemSku As frmOrderItemSku
            Dim strOrderitemIndex As String = ""
            frmOrdItemSku = New frmOrderItemSku

            ' With no rows, CurrentRow is Nothing, and the exception lands in the Catch below as a
            ' message box.
            strOrderitemIndex = grdOrderItem.CurrentRow.Cells("colOrderItem_Index").Value.ToString
            frmOrdItemSku.Sku_index = grdOrderItem.CurrentRow.Cells("colSku_Index").Value.ToString
            ' CDbl throws on text that is not a number, such as an empty cell. The dialog then
            ' never opens.
            frmOrdItemSku.Sku_Weight = CDbl(grdOrderItem.CurrentRow.Cells("colWeight").Value.ToString)
            frmOrdItemSku.Sku_Volume = CDbl(grdOrderItem.CurrentRow.Cells("colVolume").Value.ToString)
            frmOrdItemSku.Order_ItemIndex = strOrderitemIndex
            frmOrdItemSku.ShowDialog()
            ' A form shown with ShowDialog is only hidden when it closes, so it is disposed here
            ' explicitly.
            frmOrdItemSku.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub grdOrderItem_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellDoubleClick
        ' The handler reads CurrentRow, not e.RowIndex, so the dialog opens for whichever row is
        ' current.
        Call btnSave_Click(sender, e)
    End Sub
End Class
