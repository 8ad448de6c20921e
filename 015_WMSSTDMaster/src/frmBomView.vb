' Lists packing BOM records in a grid and hands add and edit work to the frmBomItem dialog. On
' load the form translates its captions and grid column headers through W_Language, then fills the
' grid from tb_PackingBom. Add and edit open frmBomItem modally, and the grid is reloaded from the
' database once the dialog closes, so changes made there show up here. The Edit button, a cell
' content click and a double click all go through one edit handler.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer

Public Class frmBomView

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim bom As New frmBomItem
        ' ShowDialog blocks until the dialog closes, so the reload below runs only after any save
        ' made there.
        bom.ShowDialog()

        getPackingBomView()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmBomView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lng As New W_Language
        lng.SwitchLanguage(Me, -10)
        lng.SW_Language_Column(Me, grdOrderItem, -10)
        getPackingBomView()
    End Sub

    Public Sub getPackingBomView()
        Try
            Dim dbpackbom As New tb_PackingBom
            ' Both filter arguments are empty strings, and the rows are then read from the
            ' object's DataTable property.
            dbpackbom.getPackingBomView("", "")
            Dim dtt As New DataTable
            dtt = dbpackbom.DataTable

            If dtt.Rows.Count > 0 Then
                grdOrderItem.Update()
                ' Clearing first makes grid row n line up with table row n, which the shared index
                ' counter below relies on.
                grdOrderItem.Rows.Clear()

                Dim index As Integer = 0

                For Each dr As DataRow In dtt.Rows
                    grdOrderItem.Rows.Add()

                    With grdOrderItem


                        .Rows(index).Cells("colIndex").Value = dtt.Rows(index).Item("PackingBom_Index").ToString
                        .Rows(index).Cells("colSku_Id").Value = dtt.Rows(index).Item("Sku_Id").ToString
                        ' CDate throws on a null or non-date add_date, and the Catch then reports
                        ' it, leaving the grid only partly filled.
                        .Rows(index).Cells("colDate").Value = Format(CDate(dtt.Rows(index).Item("add_date")), "dd/MM/yyyy").ToString
                        .Rows(index).Cells("colProduct").Value = dtt.Rows(index).Item("Product_Name_th").ToString
                        .Rows(index).Cells("colEm").Value = dtt.Rows(index).Item("add_by").ToString
                        .Rows(index).Cells("colUnit").Value = dtt.Rows(index).Item("package").ToString
                        .Rows(index).Cells("ColVolume").Value = dtt.Rows(index).Item("Volume").ToString
                        .Rows(index).Cells("Colweight").Value = dtt.Rows(index).Item("weight").ToString
                        .Rows(index).Cells("colProduct_Id").Value = dtt.Rows(index).Item("Product_Id").ToString

                    End With

                    index = index + 1
                Next
            Else
                ' An empty result still clears the old rows, so records no longer returned stop
                ' being shown.
                grdOrderItem.Rows.Clear()
            End If

            grdOrderItem.Refresh()
            grdOrderItem.Update()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdOrderItem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellContentClick
        ' Clicking a cell's content acts like the Edit button for the current row.
        btn_Edit_Click(sender, e)
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        ' With no rows there is no record to edit, so nothing opens.
        If grdOrderItem.Rows.Count <= 0 Then
            Return
        End If

        Dim bom As New frmBomItem
        bom.SaveType = frmBomItem.enuSaveType.UpdatebyBomView
        ' The index column holds the PackingBom_Index written by getPackingBomView, and it is
        ' passed to the dialog together with the UpdatebyBomView mode.
        bom.Bom_Index = grdOrderItem.Rows(grdOrderItem.CurrentRow.Index).Cells("ColIndex").Value.ToString
        bom.ShowDialog()
        getPackingBomView()
    End Sub

    Private Sub grdOrderItem_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellDoubleClick
        btn_Edit_Click(sender, e)
    End Sub
End Class
