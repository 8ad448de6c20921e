' Extends the warehouse-and-room filter with a zone dropdown and three cascading check boxes.
' Warehouses and rooms load as in the two-level control: binding cbStore raises its selection
' change, which reloads cbRoom for the chosen Warehouse_Index. Zones come from a direct SQL query
' and are not narrowed by the selected room. Unchecking a box clears the box below it, so turning
' off chkStore passes through chkRoom to chkZone and disables every dropdown.
Imports WMS_STD_Master_Datalayer
Public Class ucWhRoomZone
    Public Sub Set_ComboWarehouse()
        Dim _ms_Warehouse As New WMS_STD_Master_Datalayer.ms_Warehouse(ms_Warehouse.enuOperation_Type.Dropdown)
        Dim _dt_Warehouse As New DataTable
        Try
            cbStore.Items.Clear()
            _ms_Warehouse.SearchData_Click("", "")
            _dt_Warehouse = _ms_Warehouse.DataTable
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
    ''' <summary>
    ''' Loads every zone whose Status_id is not -1, sorted by description, through the formula
    ''' library's SQL command helper; the list does not depend on the selected warehouse or room.
    ''' </summary>
    Public Sub Set_ComboZone()

        Dim objDatalayer As WMS_STD_Formula.SQLCommands
        objDatalayer = New WMS_STD_Formula.SQLCommands
        Dim dt As DataTable
        dt = New DataTable
        Dim strSQL As String = ""

        strSQL = "SELECT Zone_Index, Description "
        strSQL &= "FROM  ms_Zone "
        strSQL &= "WHERE (Status_id <> -1) "
        strSQL &= "ORDER BY Description ASC"

        Try
            cbZone.Items.Clear()
            objDatalayer.SQLComand(strSQL)
            dt = objDatalayer.DataTable
            ' With no active zones the combo is not bound and is only repainted.
            If dt.Rows.Count > 0 Then
                cbZone.DataSource = dt
                cbZone.DisplayMember = "Description"
                cbZone.ValueMember = "Zone_Index"
            Else
                cbZone.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objDatalayer = Nothing
        End Try
    End Sub
    Private Sub chkStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStore.CheckedChanged

        ' Checking the warehouse box enables the room combo but not the zone combo; zones stay off
        ' until chkRoom is checked.
        If chkStore.Checked = True Then
            cbStore.Enabled = True
            cbRoom.Enabled = True
        Else
            ' Unchecking chkRoom here runs chkRoom_CheckedChanged, which unchecks chkZone and sets
            ' cbRoom.Enabled from chkStore, already False at this point.
            chkRoom.Checked = False

            cbStore.Enabled = False
            cbRoom.Enabled = False
        End If
    End Sub

    Private Sub ucWhRoomZone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub chkRoom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRoom.CheckedChanged
        If chkRoom.Checked = True Then
            cbRoom.Enabled = True
            cbZone.Enabled = True
        Else

            chkZone.Checked = False
            ' The room combo stays usable while chkStore is checked, because that box enables
            ' cbRoom on its own.
            cbRoom.Enabled = chkStore.Checked
            cbZone.Enabled = False
        End If
    End Sub

    Private Sub cbStore_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectedValueChanged

    End Sub

    Private Sub cbStore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectedIndexChanged
        Set_ComboRoom()
    End Sub


    Private Sub chkZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone.CheckedChanged
        If chkZone.Checked = True Then
            cbZone.Enabled = True
        Else
            chkZone.Checked = False
            cbZone.Enabled = False
        End If
    End Sub
End Class
