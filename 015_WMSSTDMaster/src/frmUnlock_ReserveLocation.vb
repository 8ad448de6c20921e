''' <summary>
''' Lists locked locations for the action chosen in a combo box and lets the user unlock the checked
''' rows. On load the combo is bound first, then the grid. Changing the combo reloads the grid.
''' Saving unlocks each selected row and then reloads the grid. The two loaders rethrow errors, so
''' the calling event handlers are the ones that show them.
''' </summary>
Public Class frmUnlock_ReserveLocation
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If W_Language.W_MSG_Confirm("คุณต้องการปลดล็อกตำแหน่ง ใช่หรือไม่") = Windows.Forms.DialogResult.No Then Return

            ' Rows are picked from the bound DataTable's chkSelect column, not from the grid
            ' cells. If nothing is checked, nothing is unlocked, but the success message still
            ' appears.
            Dim ds() As DataRow = CType(grdLocation.DataSource, DataTable).Select("chkSelect=1")
            For Each dr As DataRow In ds
                ' Each row gets its own Update-mode object. An exception stops the loop, leaving
                ' the earlier rows already unlocked.
                Dim oLocation As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Update)
                oLocation.UpdateUnlock(dr.Item("Location_Index"))
            Next
            W_Language.W_MSG_Information_ByIndex(1)
            LoadDataGrid()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmUnlock_ReserveLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            grdLocation.AutoGenerateColumns = False

            ' The combo must be bound first because LoadDataGrid filters by
            ' cboAction.SelectedValue.
            LoadComboAction()
            LoadDataGrid()


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub LoadDataGrid()
        Try
            Dim oLocation As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.SEARCH)
            oLocation.getLocation_Lock(cboAction.SelectedValue)

            grdLocation.DataSource = oLocation.GetDataTable

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LoadComboAction()
        Try
            Dim oLocationType As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.SEARCH)
            oLocationType.SelectLocationType("")

            With cboAction
                ' Both members are set before the DataSource, so SelectedValue yields Action_Id as
                ' soon as binding happens.
                .DisplayMember = "Status_Th"
                .ValueMember = "Action_Id"
                .DataSource = oLocationType.GetDataTable
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        For i As Integer = 0 To grdLocation.RowCount - 1
            ' This writes to the grid cells for every visible row.
            grdLocation.Rows(i).Cells.Item("chkSelect").Value = chkSelectAll.Checked
        Next
    End Sub

    Private Sub cboAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAction.SelectedIndexChanged
        Try
            LoadDataGrid()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


End Class
