' Collects filter choices for a space-utilization-by-location-rack report and opens a report
' viewer with them. On load it fills the warehouse, room, item-status and lock combo boxes through
' datalayer search objects. The room list depends on the selected warehouse, so it is loaded after
' the warehouses and reloaded whenever the user commits a new warehouse. On OK, the checked
' filters become an SQL condition fragment that is passed, with a Thai or English report name, to
' a modal viewer.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Public Class frmSpaceUtilization_By_LocationRack

    Private Sub frmSpaceUtilization_By_LocationRack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' getRoom reads cbStore.SelectedValue, so the warehouses must be bound first; if no
            ' warehouse is selected, ToString on Nothing throws and the Catch shows the message.
            getWarehouse()
            getRoom()
            GetItemStatus()
            GetLock()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim frmViewrMain_graph As New frmReportViewerMain_Graph

            ' The language radio button only chooses which report layout name the viewer gets; the
            ' condition is the same for both.
            If rthai.Checked Then
                frmViewrMain_graph.Report_Name = "rptSpaceUtilization_By_LocationRack_TH"
            Else
                frmViewrMain_graph.Report_Name = "rptSpaceUtilization_By_LocationRack_Eng"
            End If

            frmViewrMain_graph.ConditionQuery = ConditionQueryString()
            frmViewrMain_graph.Document_Index = ""
            frmViewrMain_graph.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Each checked filter appends a clause that starts with " and ", so the clauses chain
    ''' together; with nothing checked the result is an empty string. Single quotes in values are
    ''' doubled so they stay inside SQL string literals.
    ''' </summary>
    Private Function ConditionQueryString() As String
        Dim Condition As String
        Try
            Condition = String.Empty

            If chkStore.Checked Then
                ' Plain assignment is enough because this is the first clause; warehouse and room
                ' are always filtered together.
                Condition = " and Warehouse_Index = '" & Replace(CStr(cbStore.SelectedValue), "'", "''") & "' and Room = '" & Replace(CStr(cbRoom.SelectedValue), "'", "''") & "'"
            End If

            If chkLocationType.Checked Then
                Condition += " and tb_locationbalance.itemstatus_Index = '" & Replace(CStr(cboItemStatus.SelectedValue), "'", "''") & "'"
            End If


            If chbLock.Checked Then
                Dim Frowtemp As String = String.Empty
                Dim Trowtemp As String = String.Empty
                ' The range is built as lock, a dash, then the row text, e.g. lock A with rows 01
                ' to 05 gives Location_Alias between 'A-01' and 'A-05'; BETWEEN compares strings,
                ' so 'A-10' sorts before 'A-2' and row padding matters.
                Frowtemp = cbLock.SelectedValue & "-" & txtFromRow.Text.Trim
                Trowtemp = cbLock.SelectedValue & "-" & txtToRow.Text.Trim

                Condition += " and Location_Alias between '" & Replace(Frowtemp, "'", "''") & "' and '" & Replace(Trowtemp, "'", "''") & "'"
            End If

            Return Condition
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#Region "Get Data From DB "
    Private Sub getWarehouse()
        Dim Warehouse_Dalayer As New ms_Warehouse(ms_Warehouse.enuOperation_Type.eSearch)
        Dim dt As New DataTable
        Try

            Warehouse_Dalayer.SearchData_Click("", "")
            dt = Warehouse_Dalayer.DataTable

            ' Display and value members are set before DataSource, so the binding uses them at
            ' once.
            Me.cbStore.DisplayMember = "Description"
            Me.cbStore.ValueMember = "Warehouse_Index"

            Me.cbStore.DataSource = dt


        Catch ex As Exception
            Throw ex
        Finally
            Warehouse_Dalayer = Nothing
            dt = Nothing
        End Try
    End Sub
    Private Sub getRoom()
        Dim Room_Dalayer As New ms_Room(ms_Room.enuOperation_Type.eSearch)
        Dim dt As New DataTable
        Try
            ' Only rooms of the currently selected warehouse are listed, keyed by Room_Index.
            Room_Dalayer.SelectByWareHouse(cbStore.SelectedValue.ToString)
            dt = Room_Dalayer.DataTable

            Me.cbRoom.DisplayMember = "Description"
            Me.cbRoom.ValueMember = "Room_Index"

            Me.cbRoom.DataSource = dt

        Catch ex As Exception
            Throw ex
        Finally
            Room_Dalayer = Nothing
            dt = Nothing

        End Try
    End Sub
    Private Sub GetItemStatus()
        Dim ItemStatus_Dalayer As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.eSearch)
        Dim dt As New DataTable
        Try
            cboItemStatus.Items.Clear()
            ItemStatus_Dalayer.SearchData_Click("", "")
            dt = ItemStatus_Dalayer.DataTable

            ' The list is bound only when rows exist; otherwise it stays empty after the Clear
            ' above.
            If dt.Rows.Count > 0 Then
                Me.cboItemStatus.DataSource = dt
                Me.cboItemStatus.DisplayMember = "Description"
                Me.cboItemStatus.ValueMember = "ItemStatus_Index"
            Else
                Me.cboItemStatus.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            ItemStatus_Dalayer = Nothing

        End Try
    End Sub
    Private Sub GetLock()
        Dim Location_Dalayer As New ms_Location(ms_Location.enuOperation_Type.eSearch)
        Dim dt As New DataTable
        Dim condition As String = String.Empty
        Try

            ' The lock list holds one entry per distinct Lock value, sorted ascending, and the
            ' chosen value becomes the prefix of the row range built in ConditionQueryString.
            condition += " Order by Lock ASC"

            Location_Dalayer.SearchData_Click("distinct Lock ", condition)
            dt = Location_Dalayer.DataTable

            If dt.Rows.Count > 0 Then
                Me.cbLock.DataSource = dt
                Me.cbLock.DisplayMember = "Lock"
                Me.cbLock.ValueMember = "Lock"
            Else
                Me.cbLock.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            Location_Dalayer = Nothing
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' SelectionChangeCommitted fires on user choice, not when DataSource is set in code, so
    ''' binding the warehouses at load does not trigger this handler.
    ''' </summary>
    Private Sub cbStore_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectionChangeCommitted
        Try
            getRoom()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub
End Class
