''' <summary>
''' Provides the filter form for the deposit report. On load it translates the captions, fills the
''' customer, status, warehouse, room, location type and zone combo boxes, disables them, and sets
''' both dates to today. Each checkbox enables its own combo, and Set_strSQL adds a condition for a
''' combo only while that checkbox is ticked. It builds the query on VIEW_DepositReport from these
''' choices plus the date range and sort choice. OK passes that SQL text, with the two dates as
''' display strings, to a new frmReportViewerMain. Picking a different warehouse reloads the room
''' list, so the room value stays tied to the selected warehouse.
''' </summary>
Public Class frmDepositReport

#Region " Page Event "

    Private Sub frmDepositReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Switches the form's control text to the Thai language set before any list is loaded,
        ' then drops the helper object.
        Dim language As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        language.SwitchLanguage(Me)
        language = Nothing

        FromSetting()
    End Sub

#End Region

#Region " Function "

    Public Sub FromSetting()
        Set_cbCustomers()
        Set_ComboStatus()
        Set_ComboWarehouse()
        Set_ComboRoom()
        Set_ComboLocationType()
        Set_ComboZone()

        ' Every filter combo starts disabled whatever it was bound to. The CheckedChanged handlers
        ' below are the only code here that enables them again.
        cbStatus.Enabled = False
        cbCustomer.Enabled = False
        cbStore.Enabled = False
        cbRoom.Enabled = False
        cbZone.Enabled = False
        cbLocationType.Enabled = False

        ' Both pickers start on today. Because Set_strSQL adds one day to the end date, this
        ' default covers exactly today's orders.
        dtStartDate.Value = System.DateTime.Now
        dtEndDate.Value = System.DateTime.Now

        ' Index 0 makes Set_strSQL order by Order_No unless the user picks another entry.
        cbSortBy.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Asks the customer data layer to search with two empty arguments and binds its table to the
    ''' box, showing Customer_Name and returning Customer_Index. When no rows come back the box is
    ''' cleared and left unbound. Any error is shown in a message box and the box stays as it was.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim Customer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Reference)
        Dim objData As New DataTable

        Try
            cbCustomer.Items.Clear()
            Customer.SearchData_Click("", "")
            objData = Customer.DataTable
            If objData.Rows.Count > 0 Then
                cbCustomer.DataSource = objData
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objData = Nothing
            Customer = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Lists only statuses 2 to 5 of process 1, in Seq order. Set_strSQL uses the same four values
    ''' when the status filter is off, so the list and the default filter match.
    ''' </summary>
    Public Sub Set_ComboStatus()
        Dim objCMD As New WMS_SM_Formula.SQLCommands
        Dim objData As New DataTable
        Dim Sql As String = ""

        Sql = "SELECT Status, Description "
        Sql += "FROM  ms_ProcessStatus "
        Sql += "WHERE (Process_Id = 1) AND (Status IN (2,3,4,5)) "
        Sql += "ORDER BY Seq ASC"

        Try
            cbStatus.Items.Clear()
            objCMD.SQLComand(Sql)
            objData = objCMD.DataTable
            If objData.Rows.Count > 0 Then
                cbStatus.DataSource = objData
                cbStatus.DisplayMember = "Description"
                cbStatus.ValueMember = "Status"
            Else
                cbStatus.Refresh()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objData = Nothing
            objCMD = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other loaders, this binds the table even when it is empty. It sets DataSource
    ''' last, and binding a non-empty table selects its first row. Set_ComboRoom then reads that row
    ''' during FromSetting.
    ''' </summary>
    Public Sub Set_ComboWarehouse()
        Dim Warehouse As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.Reference)
        Dim objData As New DataTable
        Try
            cbStore.Items.Clear()
            Warehouse.SearchData_Click("", "")
            objData = Warehouse.DataTable
            cbStore.DisplayMember = "Description"
            cbStore.ValueMember = "Warehouse_Index"
            cbStore.DataSource = objData
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Warehouse = Nothing
            objData = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Runs at load and again whenever the user commits a new warehouse in cbStore. It replaces the
    ''' room list with the rooms of that warehouse.
    ''' </summary>
    Public Sub Set_ComboRoom()
        Dim Room As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.Reference)
        Dim objData As New DataTable
        Try
            ' This reads the warehouse selected in cbStore, so it must run after
            ' Set_ComboWarehouse. If no warehouse is loaded, SelectedValue is Nothing and no
            ' room is listed.
            Room.SelectByWareHouse(Convert.ToString(cbStore.SelectedValue))
            objData = Room.DataTable
            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            cbRoom.DataSource = objData
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Room = Nothing
            objData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Lists every zone whose Status_id is not -1, sorted by description. When the query returns no
    ''' rows the box is only cleared.
    ''' </summary>
    Public Sub Set_ComboZone()
        Dim objCMD As New WMS_SM_Formula.SQLCommands
        Dim objData As New DataTable
        Dim Sql As String = ""

        Sql = "SELECT Zone_Index, Description "
        Sql += "FROM  ms_Zone "
        Sql += "WHERE (Status_id <> -1) "
        Sql += "ORDER BY Description ASC"

        Try
            cbZone.Items.Clear()
            objCMD.SQLComand(Sql)
            objData = objCMD.DataTable
            If objData.Rows.Count > 0 Then
                cbZone.DataSource = objData
                cbZone.DisplayMember = "Description"
                cbZone.ValueMember = "Zone_Index"
            Else
                cbZone.Refresh()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objData = Nothing
            objCMD = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads location types the same way as zones: rows with Status_id -1 are left out and the rest
    ''' are sorted by description.
    ''' </summary>
    Public Sub Set_ComboLocationType()
        Dim objCMD As New WMS_SM_Formula.SQLCommands
        Dim objData As New DataTable
        Dim Sql As String = ""

        Sql = "SELECT LocationType_Index, Description "
        Sql += "FROM  ms_LocationType "
        Sql += "WHERE (Status_id <> -1) "
        Sql += "ORDER BY Description ASC"

        Try
            cbLocationType.Items.Clear()
            objCMD.SQLComand(Sql)
            objData = objCMD.DataTable
            If objData.Rows.Count > 0 Then
                cbLocationType.DataSource = objData
                cbLocationType.DisplayMember = "Description"
                cbLocationType.ValueMember = "LocationType_Index"
            Else
                cbLocationType.Refresh()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objData = Nothing
            objCMD = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the complete SELECT text for the report. The WHERE part always holds Status &lt;&gt;
    ''' -1, the date range and a status condition. The customer, warehouse/room, zone and location
    ''' type conditions are added only when their checkboxes are ticked. Every added piece starts
    ''' with AND, so the fixed first condition keeps the text valid when no optional filter is
    ''' chosen.
    ''' </summary>
    Public Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strOrderBy As String = ""
        Dim dateFrom As String = ""
        Dim dateTo As String = ""

        Dim sortOrder As String = ""

        Dim Where_Customer As String = ""
        Dim Where_Status As String = ""
        Dim Where_Warehouse As String = ""
        Dim Where_Zone As String = ""
        Dim Where_LocationType As String = ""

        Dim all_Where_Clause As String = ""
        Dim Where_Date As String = ""

        strSQL += "SELECT *"
        strSQL += "FROM VIEW_DepositReport "

        '-- Customer --
        If chkCustomer.Checked = False Then
            Where_Customer = ""
        Else
            ' When the customer table was empty the box is left unbound and SelectedValue is
            ' Nothing, which Convert.ToString turns into "".
            Dim Customer_Index As String = Convert.ToString(cbCustomer.SelectedValue)
            Where_Customer = " AND (Customer_Index = '" & Customer_Index & "') "
        End If

        '-- Status --
        If chkStatus.Checked = False Then
            ' With the status box unticked, the report is still limited to statuses 2 to 5 instead
            ' of including every status.
            Where_Status = " AND (Status IN (2,3,4,5))"
        Else
            Where_Status = " AND (Status = '" & Convert.ToString(cbStatus.SelectedValue) & "') "
        End If

        '-- Warehouse --
        If chkStore.Checked = False Then
            Where_Warehouse = ""
        Else
            ' One checkbox controls two conditions: the warehouse and the room picked for it. This
            ' matches chkStore_CheckedChanged, which enables both combos together.
            Where_Warehouse = " AND (Warehouse_Index ='" & cbStore.SelectedValue & "') "
            Where_Warehouse += " AND (Room ='" & cbRoom.SelectedValue & "') "
        End If

        '-- Zone --
        If chkZone.Checked = False Then
            Where_Zone = ""
        Else
            Dim Zone_Index As String = Convert.ToString(cbZone.SelectedValue)
            Where_Zone = " AND (Zone_Index = '" & Zone_Index & "') "
        End If

        '-- LocationType --
        If chkLocationType.Checked = False Then
            Where_LocationType = ""
        Else
            Dim LocationType_Index As String = Convert.ToString(cbLocationType.SelectedValue)
            Where_LocationType = " AND (LocationType_Index = '" & LocationType_Index & "') "
        End If

        '-- Date --
        dateFrom = dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " 00:00:00"
        dateTo = dtEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " 00:00:00"
        Where_Date = "  AND ((Order_date >= '" & dateFrom & "') AND (Order_date < '" & dateTo & "'))"

        ' The conditions are joined in this order: fixed status, date, status filter,
        ' warehouse/room, zone, location type, customer.
        all_Where_Clause += " WHERE Status <> -1 " + Where_Date + Where_Status + Where_Warehouse + Where_Zone
        all_Where_Clause += Where_LocationType + Where_Customer

        '-- Sort --
        If chkSortOrder.Checked = False Then
            sortOrder = " ASC "
        Else
            sortOrder = " DESC "
        End If

        ' cbSortBy positions 0 to 3 select the main sort column. chkSortOrder sets the direction
        ' for that column only, and the tie-breaker columns are always ascending. Any other index
        ' leaves strOrderBy empty, so no ORDER BY is added.
        Select Case cbSortBy.SelectedIndex
            Case Is = 0 '-- เลขที่ใบรับสินค้า	--
                strOrderBy = " ORDER BY Order_No" & sortOrder & ", OrderItem_Index ASC"
            Case Is = 1 '-- วันที่รับสินค้า	--
                strOrderBy = " ORDER BY Order_Date" & sortOrder & ", Order_Index ASC, OrderItem_Index ASC"
            Case Is = 2 '-- หมายเลข TAG	--
                strOrderBy = " ORDER BY Tag_No" & sortOrder & ", Order_Index ASC, OrderItem_Index ASC"
            Case Is = 3 '-- ตำแหน่งจัดเก็บ --
                strOrderBy = " ORDER BY Location_Alias" & sortOrder & ", Order_Index ASC, OrderItem_Index ASC"
        End Select

        strSQL += all_Where_Clause + strOrderBy

        Return strSQL
    End Function

#End Region

#Region " Button "

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        System.GC.Collect()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each click opens a separate viewer. The two report parameters are day-first text in the
    ''' current culture and are meant for display. Document_Index receives the full SQL text from
    ''' Set_strSQL.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim myForm As New frmReportViewerMain
        myForm.Report_Name = "rptDepositCustomer"
        myForm.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
        myForm.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
        myForm.Document_Index = Set_strSQL()
        myForm.Show()
    End Sub

#End Region

#Region " CheckBox "

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The warehouse checkbox also enables or disables the room combo, because both feed the same
    ''' pair of conditions.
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

    Private Sub chkZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone.CheckedChanged
        If chkZone.Checked = True Then
            cbZone.Enabled = True
        Else
            cbZone.Enabled = False
        End If
    End Sub

    Private Sub chkLocationType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocationType.CheckedChanged
        If chkLocationType.Checked = True Then
            cbLocationType.Enabled = True
        Else
            cbLocationType.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cbStatus.Enabled = True
        Else
            cbStatus.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for a user's choice, not when the form changes the
    ''' selection in code. Binding the warehouse list at load therefore does not trigger a second
    ''' room reload.
    ''' </summary>
    Private Sub cbStore_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectionChangeCommitted
        Set_ComboRoom()
    End Sub

#End Region

End Class
