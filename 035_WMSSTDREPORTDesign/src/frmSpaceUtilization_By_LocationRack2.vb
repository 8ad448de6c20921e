''' <summary>
''' Gathers filters for a space-utilization report and opens that report in a graph viewer dialog.
''' On load it fills the warehouse list, then the rooms of the selected warehouse, then the lock
''' table for the selected room, so each step reads the combo value the step before it set. Changing
''' the warehouse reloads the rooms, and changing the room rebuilds the lock table and clears any
''' picked locks. The lock picker dialog sets a Check column on that table, and the checked values
''' are kept as a quoted, comma-separated list. OK turns the checked filters into an SQL condition
''' fragment that is passed to the viewer.
''' </summary>
Public Class frmSpaceUtilization_By_LocationRack2

    ''' <summary>
    ''' Distinct lock values plus a Boolean Check column; GetLock2 rebuilds it, and it is passed to
    ''' the picker dialog and taken back from it.
    ''' </summary>
    Private _DtLock As New DataTable
    ''' <summary>
    ''' Single-quoted, comma-separated lock values ready for an SQL IN list, such as 'A','B'; an
    ''' empty string means no lock filter.
    ''' </summary>
    Dim strLock As String = ""
    Private Sub frmSpaceUtilization_By_LocationRack_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            getWarehouse()
            getRoom()
            GetLock2()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click
        Try
            Dim openfrm As New frmReportViewerMain_Graph
            openfrm.Report_Name = "rptSpaceUtilization_By_LocationRack_TH2"
            ' The condition is built when OK is clicked, from the current state of the checkboxes
            ' and combos.
            openfrm.ConditionQuery = ConditionQueryString()

            openfrm.Document_Index = ""
            openfrm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function ConditionQueryString() As String
        Try
            Dim conditionString As String = String.Empty
            ' The room filter uses the room combo's value, and quotes are doubled so that A'B
            ' becomes A''B inside the literal.
            If chkStore.Checked = True Then conditionString += " and ml.Room = '" + cbRoom.SelectedValue.ToString.Replace("'", "''") + "'"
            ' If the box is checked but no lock was picked, this clause is skipped, so an empty IN
            ' () is never written.
            If chbLock.Checked = True AndAlso strLock <> "" Then
                conditionString += " and ml.Lock in (" & strLock & ")"
            End If


            ' An empty result adds no conditions; each clause that is added starts with and.
            Return conditionString
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Private Sub getWarehouse()

        Dim clsWarehouse As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.Select)
        Dim dtWarehouse As New DataTable
        Try
            clsWarehouse.SearchData_Click("", "")
            dtWarehouse = clsWarehouse.DataTable

            cbStore.DisplayMember = "Description"
            cbStore.ValueMember = "Warehouse_Index"
            cbStore.DataSource = dtWarehouse

        Catch ex As Exception
            Throw ex
        Finally
            clsWarehouse = Nothing
            dtWarehouse = Nothing
        End Try

    End Sub

    Private Sub getRoom()
        Dim clsRoom As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.Select)
        Dim dtRoom As New DataTable
        Try
            ' Reads the warehouse that getWarehouse has just bound; if nothing is selected,
            ' SelectedValue is Nothing and ToString throws.
            clsRoom.SelectByWareHouse(cbStore.SelectedValue.ToString)
            dtRoom = clsRoom.DataTable

            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            ' Binding the new room list can raise cbRoom's SelectedValueChanged, which rebuilds
            ' the lock table through GetLock2.
            cbRoom.DataSource = dtRoom

        Catch ex As Exception
            Throw ex
        Finally
            clsRoom = Nothing
            dtRoom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the distinct locks straight to a combo; when the query returns no rows, the combo
    ''' keeps its earlier items.
    ''' </summary>
    Private Sub GetLock()

        Dim ods As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Select)
        Dim odata As New DataTable
        Dim clsCondition As String = String.Empty

        Try

            If chkStore.Checked = True Then
                clsCondition += String.Format(" AND Room ='{0}' ", cbRoom.SelectedValue.ToString.Replace("'", "''"))
            End If
            ods.SearchData_Click("distinct Lock ", clsCondition & " Order by Lock ASC ")
            odata = ods.DataTable
            If odata.Rows.Count > 0 Then
                cbLock.DataSource = odata
                cbLock.DisplayMember = "Lock"
                cbLock.ValueMember = "Lock"
            Else
                cbLock.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            odata = Nothing
            ods = Nothing
        End Try

    End Sub

    Private Sub GetLock2()

        Dim ods As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Select)
        Dim clsCondition As String = String.Empty
        ' A fresh table is assigned before the query, so if the query fails the button handler
        ' sees zero rows instead of the old locks.
        _DtLock = New DataTable
        Try

            If chkStore.Checked = True Then
                clsCondition += String.Format(" AND Room ='{0}' ", cbRoom.SelectedValue.ToString.Replace("'", "''"))
            End If
            ' Selects only the distinct Lock values, with the room condition and the ordering
            ' appended to the filter text.
            ods.SearchData_Click("  distinct Lock ", clsCondition & " Order by Lock ASC ")
            _DtLock = ods.DataTable


            ' Check defaults to False on every row, so after each reload the picker opens with
            ' nothing selected.
            Dim dtColumn_Upd As New DataColumn
            dtColumn_Upd.ColumnName = "Check"
            dtColumn_Upd.DefaultValue = False
            dtColumn_Upd.DataType = GetType(Boolean)
            _DtLock.Columns.Add(dtColumn_Upd)

            ' Earlier picks belonged to the old table, so the shown text and the lock list are
            ' cleared along with it.
            txtLock.Text = ""
            strLock = ""
        Catch ex As Exception
            Throw ex
        Finally
            ods = Nothing
        End Try

    End Sub
    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub cbStore_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cbStore.SelectionChangeCommitted
        Try
            getRoom()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cbRoom_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cbRoom.SelectedValueChanged
        ' Runs on every room change, including the changes raised while getRoom binds the list.
        GetLock2()
    End Sub

    Private Sub btnChooesLock_Click(sender As System.Object, e As System.EventArgs) Handles btnChooesLock.Click
        If _DtLock Is Nothing Then Exit Sub
        If _DtLock.Rows.Count > 0 Then

            Dim frm As New frmChooesLock
            frm.DtLock = _DtLock

            frm.ShowDialog()

            ' The dialog's table replaces the field, so its Check values are kept for the next
            ' time the picker opens.
            _DtLock = frm.DtLock

            strLock = ""
            ' i counts the checked rows so that only the first value goes in without a leading
            ' comma; checking A and C gives 'A','C'.
            Dim i As Integer = 0
            For Each item As DataRow In _DtLock.Rows
                If Not IsDBNull(item("Check")) Then
                    If item("Check") = True Then

                        If i = 0 Then
                            strLock += String.Format("'{0}'", item("Lock").ToString.Replace("'", "''"))
                        Else
                            strLock += String.Format(",'{0}'", item("Lock").ToString.Replace("'", "''"))
                        End If

                        i += 1
                    End If
                End If
            Next
        End If

        ' When the table has no rows, strLock is not rebuilt, and whatever value it already holds
        ' is shown.
        If strLock <> "" Then
            txtLock.Text = strLock
        Else
            txtLock.Text = ""
        End If
    End Sub

    Private Sub chbLock_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbLock.CheckedChanged
        If chbLock.Checked Then
            btnChooesLock.Enabled = True
        Else
            btnChooesLock.Enabled = False
            ' strLock goes with the box, so the report is not filtered by locks it no longer shows.
            txtLock.Text = ""
            strLock = ""
        End If
    End Sub
End Class
