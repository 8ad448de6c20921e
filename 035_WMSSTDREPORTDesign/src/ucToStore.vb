' Lets the user pick a destination warehouse and room as a report filter. The check box turns both
' combo boxes on or off together. Set_cbToStore fills the warehouse list first. Set_cbToRoom then
' uses the selected warehouse's value to load its rooms, so it must be called after a warehouse is
' selected.
Imports System.Windows.Forms
Imports WMS_STD_Master_Datalayer

Public Class ucToStore
    Private Sub chkToStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkToStore.CheckedChanged
        If Me.chkToStore.Checked Then
            Me.cboToStore.Enabled = True
            Me.cboToRoom.Enabled = True
        Else
            Me.cboToStore.Enabled = False
            Me.cboToRoom.Enabled = False
        End If
    End Sub

    Public Sub Set_cbToRoom()

        Dim _ms_Room As ms_Room = New ms_Room(ms_Room.enuOperation_Type.Compo_Value)
        Dim _Datatable As New DataTable


        Try
            ' SelectedValue is the Warehouse_Index bound by Set_cbToStore. If no warehouse is
            ' selected, ToString throws and the catch shows the error in a message box.
            _ms_Room.SelectByWareHouse(Me.cboToStore.SelectedValue.ToString())
            _Datatable = _ms_Room.DataTable

            If (_Datatable.Rows.Count > 0) Then
                Me.cboToRoom.DisplayMember = "Description"
                Me.cboToRoom.ValueMember = "Room_Index"
                Me.cboToRoom.DataSource = _Datatable
            Else
                ' With no rooms, cboToRoom keeps any earlier binding, so rooms of a previously
                ' chosen warehouse stay listed; Refresh only repaints.
                Me.cboToRoom.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' These lines only drop the local references; the table stays alive as cboToRoom's
            ' DataSource.
            _ms_Room = Nothing
            _Datatable = Nothing
         End Try

    End Sub
    Public Sub Set_cbToStore()
        Dim _ms_warehouse As ms_Warehouse = New ms_Warehouse(ms_Warehouse.enuOperation_Type.Compo_Value)
        Dim _Datatable As New DataTable

        Try
            ' The binding is dropped first so that Items.Clear is allowed on the combo box.
            Me.cboToStore.DataSource = Nothing
            Me.cboToStore.Items.Clear()

            _ms_warehouse.SearchData_Click("", "")

            _Datatable = _ms_warehouse.DataTable

            If _Datatable.Rows.Count > 0 Then
                Me.cboToStore.DisplayMember = "Description"
                Me.cboToStore.ValueMember = "Warehouse_Index"
                Me.cboToStore.DataSource = _Datatable
            Else
                Me.cboToStore.Refresh()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            _ms_warehouse = Nothing
            _Datatable = Nothing
        End Try
    End Sub
    Private Sub ucToStore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub lblFromRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFromRoom.Click

    End Sub
End Class
