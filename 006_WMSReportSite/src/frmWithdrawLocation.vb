' Collects report filters and turns them into a SQL query over VIEW_WithdrawLocation, which is
' then passed to a report viewer. On load, the form fills each filter combo box from the database.
' Each combo stays disabled until its check box is ticked, and both dates are set to today. OK
' builds the query with Set_strSQL and hands it to frmReportViewerMain together with the date
' range. Rooms depend on the selected warehouse, so the warehouse list must be bound before the
' room list is loaded, and each committed warehouse change reloads the rooms.
Imports GarteMex
Imports WMS_SM_Formula

Public Class frmWithdrawLocation

    ''' <summary>
    ''' W_Language is created for English and applied to this form before any combo box is filled.
    ''' </summary>
    Private Sub frmWithdrawLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLanguage As New W_Language(W_Language.enmLanguage.English)
        objLanguage.SwitchLanguage(Me)
        objLanguage = Nothing

        FromSetting()
    End Sub

    ''' <summary>
    ''' Set_ComboWarehouse must run before Set_ComboRoom because the room lookup reads
    ''' cbStore.SelectedValue. If no warehouse is selected, that value is Nothing, and the room load
    ''' fails into its message box.
    ''' </summary>
    Sub FromSetting()
        Set_cbCustomers()
        Set_ComboStatus()
        Set_ComboWarehouse()
        Set_ComboRoom()
        Set_ComboLocationType()
        Set_ComboZone()

        ' Each combo is re-enabled only by its check box's CheckedChanged handler. cbStore and
        ' cbRoom share chkStore.
        Me.cbStatus.Enabled = False
        Me.cbCustomer.Enabled = False
        Me.cbStore.Enabled = False
        Me.cbRoom.Enabled = False
        Me.cbZone.Enabled = False
        Me.cbLocationType.Enabled = False

        Me.dtStartDate.Value = Date.Now
        Me.dtEndDate.Value = Date.Now

        ' Index 0 makes Set_strSQL sort by Withdraw_No. Index 1 sorts by Withdraw_Date.
        Me.cbSortBy.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads every customer through ms_Customer with empty search arguments. The combo is bound
    ''' only when at least one row comes back; otherwise it is just refreshed and stays empty.
    ''' </summary>
    Sub Set_cbCustomers()
        Dim ms_Customer As New ms_Customer(ms_Customer.enuOperation_Type.SelectALL)
        Dim Dt As New DataTable
        Try
            cbCustomer.Items.Clear()
            ms_Customer.SearchData_Click("", "")

            Dt = ms_Customer.DataTable

            If Dt.Rows.Count > 0 Then
                cbCustomer.DataSource = Dt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Dt = Nothing
            ms_Customer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Only statuses 1, 2 and 3 of process 2 are offered, in the table's Seq order rather than
    ''' alphabetically.
    ''' </summary>
    Sub Set_ComboStatus()
        Dim SqlCmd As New SQLCommands
        Dim Dt As New DataTable
        Dim strCmd As String = ""
        strCmd = "SELECT Status, Description "
        strCmd = strCmd & "FROM  ms_ProcessStatus "
        strCmd = strCmd & "WHERE (Process_Id = 2) AND (Status IN (1, 2,3)) "
        strCmd = strCmd & "ORDER BY Seq ASC"
        Try
            cbStatus.Items.Clear()
            SqlCmd.SQLComand(strCmd)

            Dt = SqlCmd.DataTable

            If Dt.Rows.Count > 0 Then
                cbStatus.DataSource = Dt
                cbStatus.DisplayMember = "Description"
                cbStatus.ValueMember = "Status"
            Else
                cbStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Dt = Nothing
            SqlCmd = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other loaders, this binds even when no rows come back. Display and value members
    ''' are set before the DataSource so binding uses them at once.
    ''' </summary>
    Sub Set_ComboWarehouse()
        Dim ms_Warehouse As New ms_Warehouse(ms_Warehouse.enuOperation_Type.SelectALL)
        Dim Dt As New DataTable
        Try
            cbStore.Items.Clear()

            ms_Warehouse.SearchData_Click("", "")

            Dt = ms_Warehouse.DataTable

            cbStore.DisplayMember = "Description"
            cbStore.ValueMember = "Warehouse_Index"
            cbStore.DataSource = Dt
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ms_Warehouse = Nothing
            Dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs at load and again whenever the user commits a warehouse choice. Each run rebinds cbRoom
    ''' to a fresh table, replacing the earlier room list.
    ''' </summary>
    Sub Set_ComboRoom()
        Dim ms_Room As New ms_Room(ms_Room.enuOperation_Type.SelectALL)
        Dim Dt As New DataTable
        Try
            ' Rooms are loaded for the warehouse currently selected in cbStore.
            ms_Room.SelectByWareHouse(cbStore.SelectedValue.ToString)
            Dt = ms_Room.DataTable

            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            cbRoom.DataSource = Dt
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ms_Room = Nothing
            Dt = Nothing
        End Try
    End Sub

    Sub Set_ComboZone()
        Dim SqlCmd As New SQLCommands
        Dim Dt As New DataTable
        Dim strCmd As String = ""
        strCmd = "SELECT Zone_Index, Description "
        strCmd = strCmd & "FROM  ms_Zone "
        strCmd = strCmd & "WHERE (Status_id <> -1) "
        strCmd = strCmd & "ORDER BY Description ASC"
        Try
            cbZone.Items.Clear()
            SqlCmd.SQLComand(strCmd)

            Dt = SqlCmd.DataTable

            If Dt.Rows.Count > 0 Then
                cbZone.DataSource = Dt
                cbZone.DisplayMember = "Description"
                cbZone.ValueMember = "Zone_Index"
            Else
                cbZone.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Dt = Nothing
            SqlCmd = Nothing
        End Try
    End Sub

    Sub Set_ComboLocationType()
        Dim SqlCmd As New SQLCommands
        Dim Dt As New DataTable
        Dim strCmd As String = ""
        strCmd = "SELECT LocationType_Index, Description "
        strCmd = strCmd & "FROM  ms_LocationType "
        strCmd = strCmd & "WHERE (Status_id <> -1) "
        strCmd = strCmd & "ORDER BY Description ASC"
        Try
            cbLocationType.Items.Clear()
            SqlCmd.SQLComand(strCmd)

            Dt = SqlCmd.DataTable

            If Dt.Rows.Count > 0 Then
                cbLocationType.DataSource = Dt
                cbLocationType.DisplayMember = "Description"
                cbLocationType.ValueMember = "LocationType_Index"
            Else
                cbLocationType.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Dt = Nothing
            SqlCmd = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds the complete SELECT for the report. Only ticked filters add conditions, and each
    ''' selected value is quoted as a string with single quotes doubled.
    ''' </summary>
    Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Dim strSortBy As String = ""
        Dim strSortOrder As String = ""
        Dim strDateTime As String = ""

        strSQL = "SELECT * FROM VIEW_WithdrawLocation "
        Dim CustomerIndex As String

        'เงื่อนไข
        If chkCustomer.Checked Then
            ' SelectedValue is read even if the list was never bound. Ticking a filter whose combo
            ' is empty would then fail on ToString.
            CustomerIndex = Replace(cbCustomer.SelectedValue.ToString, "'", "''")
            strCriteria = strCriteria & " AND (Customer_Index = '" & CustomerIndex & "') "
        End If
        If chkStatus.Checked Then
            strCriteria = strCriteria & " AND (Status = '" & Replace(cbStatus.SelectedValue.ToString, "'", "''") & "') "
        End If
        If chkStore.Checked Then
            ' Warehouse and room are filtered together under chkStore, so ticking it always
            ' restricts both.
            strCriteria = strCriteria & " AND (Warehouse_Index ='" & Replace(CStr(cbStore.SelectedValue), "'", "''") & "') "
            strCriteria = strCriteria & " AND (Room ='" & Replace(CStr(cbRoom.SelectedValue), "'", "''") & "') "
        End If
        If chkZone.Checked Then
            strCriteria = strCriteria & " AND (Zone_Index = '" & Replace(cbZone.SelectedValue.ToString, "'", "''") & "') "
        End If
        If chkLocationType.Checked Then
            strCriteria = strCriteria & " AND (LocationType_Index = '" & Replace(cbLocationType.SelectedValue.ToString, "'", "''") & "') "
        End If

        Dim StartDate As String
        Dim EndDate As String
        ' The start date is taken from midnight. The end date is moved one day ahead and compared
        ' with a strict less-than, so the whole end day is included. Picking the same day for both
        ' dates yields exactly one 24-hour window.
        StartDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
        EndDate = Format(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"
        strDateTime = " And ((Withdraw_Date >= '" & StartDate & "') AND (Withdraw_Date < '" & EndDate & "'))"
        ' The WHERE clause always begins with the status and date conditions. That is why every
        ' optional filter above starts with AND.
        strCriteria = " WHERE Status <> -1 " & strDateTime & strCriteria

        'เรียงลำดับ
        If chkSortOrder.Checked = False Then
            strSortOrder = " ASC "
        Else
            strSortOrder = " DESC "
        End If

        ' Only indexes 0 and 1 produce an ORDER BY; any other index leaves the query unsorted.
        ' WithdrawItemLocation_Index is always sorted ascending as a tie-breaker, whatever
        ' direction chkSortOrder picks.
        Select Case cbSortBy.SelectedIndex
            Case 0
                strSortBy = " ORDER BY Withdraw_No" & strSortOrder & ", WithdrawItemLocation_Index ASC"
            Case 1
                strSortBy = " ORDER BY Withdraw_Date" & strSortOrder & ", WithdrawItemLocation_Index ASC"
        End Select

        strSQL = strSQL & strCriteria & strSortBy

        ' The result is returned by assigning to the function name.
        Set_strSQL = strSQL

    End Function

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Forces a garbage collection before the dialog closes.
        GC.Collect()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The whole SQL statement travels to the viewer through Document_Index, not as a document key.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim ReportViewerMain As New frmReportViewerMain

        ReportViewerMain.Report_Name = "rptWithdrawLocation"

        ' The report parameters are formatted day-first for display, while the query itself uses
        ' month-first dates.
        ReportViewerMain.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
        ReportViewerMain.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
        ReportViewerMain.Document_Index = Set_strSQL()

        ' ShowDialog blocks until the viewer closes, so Dispose runs only after the user is done
        ' with the report.
        ReportViewerMain.ShowDialog()
        ReportViewerMain.Dispose()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both combos toggle together because Set_strSQL applies the warehouse and room conditions as
    ''' a pair.
    ''' </summary>
    Private Sub chkStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStore.CheckedChanged
        If chkStore.Checked = True Then
            cbStore.Enabled = True
            cbRoom.Enabled = True
        Else
            cbStore.Enabled = False
            cbRoom.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only by user selection, not when DataSource binding sets
    ''' the first item. The initial room list therefore comes from FromSetting.
    ''' </summary>
    Private Sub cbStore_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectionChangeCommitted
        Set_ComboRoom()
    End Sub

    ''' <summary>
    ''' Zone, location type and status filters follow the same rule: each combo is usable only while
    ''' its check box is ticked.
    ''' </summary>
    Private Sub chkZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone.CheckedChanged
        If chkZone.Checked Then
            cbZone.Enabled = True
        Else
            cbZone.Enabled = False
        End If
    End Sub

    Private Sub chkLocationType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocationType.CheckedChanged
        If chkLocationType.Checked Then
            cbLocationType.Enabled = True
        Else
            cbLocationType.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked Then
            cbStatus.Enabled = True
        Else
            cbStatus.Enabled = False
        End If
    End Sub
End Class
