' Provides a warehouse-and-room filter control. Set_ComboWarehouse fills cbStore from the
' warehouse data layer. Each change of the selected warehouse then reloads cbRoom with that
' warehouse's rooms. Binding cbStore's data source raises its selection change by itself, so
' loading warehouses also loads the first warehouse's rooms. chkStore turns both dropdowns on and
' off together.
Imports WMS_STD_Master_Datalayer
Public Class ucWhRoom
    Public Sub Set_ComboWarehouse()
        Dim _ms_Warehouse As New WMS_STD_Master_Datalayer.ms_Warehouse(ms_Warehouse.enuOperation_Type.Dropdown)
        Dim _dt_Warehouse As New DataTable
        Try
            cbStore.Items.Clear()
            _ms_Warehouse.SearchData_Click("", "")
            _dt_Warehouse = _ms_Warehouse.DataTable
            ' The display and value members are set before DataSource, so the selection event
            ' raised during binding already sees Warehouse_Index as SelectedValue.
            cbStore.DisplayMember = "Description"
            cbStore.ValueMember = "Warehouse_Index"
            cbStore.DataSource = _dt_Warehouse
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            _ms_Warehouse = Nothing
            _dt_Warehouse = Nothing
        End Try
    End Sub

    Public Sub Set_ComboRoom()
        Dim _ms_Room As New WMS_STD_Master_Datalayer.ms_Room(ms_Room.enuOperation_Type.Dropdown)
        Dim _dt_Room As New DataTable
        Try
            ' With no warehouse selected, SelectedValue is Nothing and ToString throws; the Catch
            ' shows the message and cbRoom is not rebound.
            _ms_Room.SelectByWareHouse(cbStore.SelectedValue.ToString)
            _dt_Room = _ms_Room.DataTable
            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            cbRoom.DataSource = _dt_Room
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            _ms_Room = Nothing
            _dt_Room = Nothing
        End Try
    End Sub


    Private Sub chkStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStore.CheckedChanged

        If chkStore.Checked = True Then
            cbStore.Enabled = True
            cbRoom.Enabled = True
        Else
            chkRoom.Checked = False

            cbStore.Enabled = False
            cbRoom.Enabled = False
        End If
    End Sub

    Private Sub cbStore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectedIndexChanged
        Set_ComboRoom()
    End Sub
End Class
