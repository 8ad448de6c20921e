' Lets the user pick a warehouse as a report filter. The check box enables cbStore, and
' Set_WareHouse reloads cbStore from scratch on each call, showing Description and returning
' Warehouse_Index.
Imports WMS_STD_Master_Datalayer
Public Class ucWherehouse

    Private Sub ucWherehouse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
    End Sub

    ''' <summary>
    ''' Fills cbStore from ms_Warehouse. Items.Clear is refused once DataSource is bound, so the
    ''' binding is dropped first; with no rows the list is left empty.
    ''' </summary>
    Public Sub Set_WareHouse()
        Dim _warehouse As ms_Warehouse = New ms_Warehouse(ms_Warehouse.enuOperation_Type.Compo_Value)
        Dim _Data As New DataTable

        Try
            Me.cbStore.DataSource = Nothing
            Me.cbStore.Items.Clear()

            _warehouse.SearchData_Click("", "")
            _Data = _warehouse.DataTable
            If _Data.Rows.Count > 0 Then

                ' DataSource is bound before DisplayMember and ValueMember are set.
                Me.cbStore.DataSource = _Data
                Me.cbStore.DisplayMember = "Description"
                Me.cbStore.ValueMember = "Warehouse_Index"

            Else

                Me.cbStore.Refresh()

            End If

        Catch ex As Exception
            ' An error after the clear above leaves cbStore empty, since the old items were
            ' already removed.
            MessageBox.Show(ex.Message)
        Finally
            ' These lines only release the locals; cbStore still holds the table as its
            ' DataSource.
            _Data = Nothing
            _warehouse = Nothing
        End Try
    End Sub

    Private Sub chkStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStore.CheckedChanged
        If Me.chkStore.Checked Then
            Me.chkStore.Enabled = True
            Me.cbStore.Enabled = True
        Else
            ' Checked is already False here, so this assignment does not raise the event again.
            Me.chkStore.Checked = False
            Me.cbStore.Enabled = False
        End If
    End Sub
End Class
