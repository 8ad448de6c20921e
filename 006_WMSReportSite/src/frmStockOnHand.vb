' Builds the request for a stock-on-hand report. On load, the form's captions switch to Thai and
' the customer, warehouse, item-status and zone lists are filled. Each filter combo stays disabled
' until its check box is ticked. Check-box handlers toggle the matching inputs, and picking a
' warehouse refills the room list through Set_VRcbRoom. On OK, Set_strSQL turns the ticked
' filters, up to two search conditions and the sort choice into one SQL text, which goes to the
' report viewer as its Document_Index together with a Thai or English report name.
Imports WMS_SM_Formula
Imports GarteMex

Partial Public Class frmStockOnHand

#Region " Private Variables "
    Private _WareHouse_Index As String = ""
    Private _Room_Index As String = ""
#End Region


#Region " Control Method "
    ''' <summary>
    ''' Captions are switched to Thai before FromSetting fills the lists, and the language object is
    ''' released as soon as the switch is done.
    ''' </summary>
    Private Sub frmStockOnHand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WareHouse_Language As W_Language = New W_Language(W_Language.enmLanguage.Thai)
        WareHouse_Language.SwitchLanguage(Me)
        WareHouse_Language = Nothing

        FromSetting()
    End Sub
#End Region

#Region " Myself Method "

    ''' <summary>
    ''' The four lookups are filled first and then locked, so each combo already holds data when its
    ''' check box enables it. The search-key text boxes and date pickers are not disabled here. They
    ''' are toggled only by the chbSearchBy handlers.
    ''' </summary>
    Public Sub FromSetting()
        Set_cbCustomers()
        Set_VRcbStore()
        Set_cbItemStatus()
        Set_cbZone()

        cbCustomer.Enabled = False
        cbStore.Enabled = False
        cbRoom.Enabled = False
        cboZone.Enabled = False
        cboItemStatus.Enabled = False
        cbSearchBy1.Enabled = False
        cbCondition1.Enabled = False
        cbSearchBy2.Enabled = False
        cbCondition2.Enabled = False

        dtDateCondition1.Value = System.DateTime.Now
        dtDateCondition2.Value = System.DateTime.Now

        ' Index 0 maps to ORDER BY ms_SKU.Sku_Id in Set_strSQL.
        cbSortBy.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Loads zones whose Status_id is not -1, ordered by Description, and binds Zone_Index as the
    ''' value that Set_strSQL compares with ms_Location.Zone_Index. An empty result leaves the combo
    ''' unbound. Errors are shown in a message box and not thrown, so loading goes on.
    ''' </summary>
    Public Sub Set_cbZone()
        Dim sql As New SQLCommands
        Dim dt_Zone As New DataTable
        Dim strSQL As String = ""
        strSQL = "SELECT Zone_Index, Description "
        strSQL &= "FROM  ms_Zone "
        strSQL &= "WHERE (Status_id <> -1) "
        strSQL &= "ORDER BY Description ASC"

        Try
            cboZone.Items.Clear()
            sql.SQLComand(strSQL)
            dt_Zone = sql.DataTable
            If dt_Zone.Rows.Count > 0 Then
                cboZone.DataSource = dt_Zone
                cboZone.DisplayMember = "Description"
                cboZone.ValueMember = "Zone_Index"
            Else
                cboZone.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt_Zone = Nothing
            sql = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same binding pattern as Set_cbZone, through ms_ItemStatus with empty search arguments.
    ''' ItemStatus_Index becomes the value matched against tb_LocationBalance.ItemStatus_Index in
    ''' strWhere4.
    ''' </summary>
    Public Sub Set_cbItemStatus()
        Dim ms_ItemStatus_dl As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Add)
        Dim dt As New DataTable

        Try
            cboItemStatus.Items.Clear()

            ms_ItemStatus_dl.SearchData_Click("", "")
            dt = ms_ItemStatus_dl.DataTable
            If dt.Rows.Count > 0 Then
                cboItemStatus.DataSource = dt
                cboItemStatus.DisplayMember = "Description"
                cboItemStatus.ValueMember = "ItemStatus_Index"
            Else
                cboItemStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            ms_ItemStatus_dl = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds Customer_Name for display and Customer_Index as the value that Set_strSQL feeds into
    ''' the tb_Order subquery.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim ms_Customers_dl As New ms_Customer(ms_Customer.enuOperation_Type.Add)
        Dim dt As New DataTable

        Try
            cbCustomer.Items.Clear()

            ms_Customers_dl.SearchData_Click("", "")
            dt = ms_Customers_dl.DataTable
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    cbCustomer.DataSource = dt
                    cbCustomer.DisplayMember = "Customer_Name"
                    cbCustomer.ValueMember = "Customer_Index"
                    i += 1
                Next
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            ms_Customers_dl = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' This loader has no Try block, so a lookup failure reaches the Load handler. ValueMember and
    ''' DisplayMember are set before DataSource. Assigning DataSource then selects the first
    ''' warehouse, which raises cbStore_SelectedIndexChanged and fills the room list.
    ''' </summary>
    Public Sub Set_VRcbStore()

        Dim ms_WareHouse_dl As New ms_Warehouse(ms_Warehouse.enuOperation_Type.Add)
        ms_WareHouse_dl.SearchData_Click("", "")

        Dim dt As New DataTable
        dt = ms_WareHouse_dl.GetDataTable

        cbStore.ValueMember = "Warehouse_Index"
        cbStore.DisplayMember = "Description"
        cbStore.DataSource = dt

    End Sub

    ''' <summary>
    ''' Loads the rooms of the selected warehouse through SelectByWareHouse and binds Room_Index as
    ''' the value. The inner catch rethrows to the outer one, so any failure ends as a message box.
    ''' </summary>
    Public Sub Set_VRcbRoom()
        Dim ms_Room_dl As New ms_Room(ms_Room.enuOperation_Type.Add)
        Dim dt As New DataTable

        Try
            ' SelectedValue is Nothing while cbStore has no bound row, so the room list is left as
            ' it is.
            If cbStore.SelectedValue Is Nothing Then Exit Sub

            Try
                Dim room As New ms_Room(ms_Room.enuOperation_Type.Add)
                room.SelectByWareHouse(CStr(cbStore.SelectedValue))
                Dim dtWarehouse As DataTable = New DataTable
                dtWarehouse = room.GetDataTable

                cbRoom.ValueMember = "Room_Index"
                cbRoom.DisplayMember = "Description"
                cbRoom.DataSource = dtWarehouse
                ' Selecting the first room gives cbRoom a SelectedValue for strWhere2 without the
                ' user having to pick one.
                If dtWarehouse.Rows.Count > 0 Then cbRoom.SelectedIndex = 0

            Catch ex As Exception
                Throw ex
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            ms_Room_dl = Nothing
        End Try
    End Sub
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        GC.Collect()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The combo, key text, date picker and operator combo are toggled together. Which of the text
    ''' box or the date controls is visible is decided separately by
    ''' cbSearchBy1_SelectedIndexChanged.
    ''' </summary>
    Private Sub chbSearchBy1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSearchBy1.CheckedChanged
        If chbSearchBy1.Checked = True Then
            Me.cbSearchBy1.Enabled = True
            Me.txtSearchKey1.Enabled = True
            Me.dtDateCondition1.Enabled = True
            Me.cbCondition1.Enabled = True
        Else
            Me.cbSearchBy1.Enabled = False
            Me.txtSearchKey1.Enabled = False
            Me.dtDateCondition1.Enabled = False
            Me.cbCondition1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles the combo, key text and date picker of the second condition. The enabled state of
    ''' cbCondition2 is not changed here.
    ''' </summary>
    Private Sub chbSearchBy2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSearchBy2.CheckedChanged
        If chbSearchBy2.Checked = True Then
            Me.cbSearchBy2.Enabled = True
            Me.txtSearchKey2.Enabled = True
            Me.dtDateCondition2.Enabled = True
        Else
            Me.cbSearchBy2.Enabled = False
            Me.txtSearchKey2.Enabled = False
            Me.dtDateCondition2.Enabled = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            Me.cbCustomer.Enabled = True
        Else
            Me.cbCustomer.Enabled = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' rthai picks the Thai or English layout, and the SQL text from Set_strSQL is passed as
    ''' Document_Index. The viewer opens modally, so this form waits until it is closed.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim tmpR As New frmReportViewerMain

        If rthai.Checked Then
            tmpR.Report_Name = "rptStockOnHand"
        Else
            tmpR.Report_Name = "rptStockOnHand_Eng"
        End If

        tmpR.Document_Index = Me.Set_strSQL


        tmpR.ShowDialog()
    End Sub
    ''' <summary>
    ''' Indexes 3 and 4 are the date fields (Mfg_Date and Exp_Date in Set_strSQL). For them the text
    ''' box is swapped for an operator combo and a date picker, and the operator resets to its first
    ''' entry.
    ''' </summary>
    Private Sub cbSearchBy1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSearchBy1.SelectedIndexChanged
        Select Case Me.cbSearchBy1.SelectedIndex
            Case 3, 4
                Me.txtSearchKey1.Visible = False
                Me.cbCondition1.Visible = True
                Me.cbCondition1.SelectedIndex = 0
                Me.dtDateCondition1.Visible = True
            Case Else
                Me.txtSearchKey1.Visible = True
                Me.cbCondition1.Visible = False
                Me.dtDateCondition1.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Set_strSQL handles only indexes 0 to 2 for the second condition, so choosing 3 or 4 here
    ''' shows the date controls but adds no filter.
    ''' </summary>
    Private Sub cbSearchBy2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSearchBy2.SelectedIndexChanged
        Select Case Me.cbSearchBy2.SelectedIndex
            Case 3, 4
                Me.txtSearchKey2.Visible = False
                Me.cbCondition2.Visible = True
                Me.cbCondition2.SelectedIndex = 0
                Me.dtDateCondition2.Visible = True
            Case Else
                Me.txtSearchKey2.Visible = True
                Me.cbCondition2.Visible = False
                Me.dtDateCondition2.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Store and room are enabled together because strWhere2 filters on both at once.
    ''' </summary>
    Private Sub chkStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStore.CheckedChanged
        If chkStore.Checked = True Then
            Me.cbStore.Enabled = True
            Me.cbRoom.Enabled = True
        Else
            Me.cbStore.Enabled = False
            Me.cbRoom.Enabled = False
        End If
    End Sub

    Private Sub chkZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone.CheckedChanged
        If chkZone.Checked = True Then
            cboZone.Enabled = True
        Else
            cboZone.Enabled = False
        End If
    End Sub

    Private Sub chkItemStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItemStatus.CheckedChanged
        If chkItemStatus.Checked = True Then
            cboItemStatus.Enabled = True
        Else
            cboItemStatus.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sums quantity, weight and volume per SKU, package, lot and item status. Each ticked filter
    ''' is appended as an AND clause. Example: with only the zone ticked, cbSortBy at 1 and
    ''' descending order, the tail reads WHERE (tb_LocationBalance.Qty_Bal &gt; 0) AND
    ''' (ms_Location.Zone_Index ='z') GROUP BY ... ORDER BY ms_SKU.Str1 DESC.
    ''' </summary>
    Public Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strWhere1 As String = ""
        Dim strWhere2 As String = ""

        Dim strWhere3 As String = ""
        Dim strWhere4 As String = ""
        Dim strWhere5 As String = ""


        Dim strOrderBySQL As String = ""
        Dim strOrderBy_SortType As String = ""

        ' ms_Location is joined only so the warehouse, room and zone filters can use it. The LEFT
        ' OUTER JOIN keeps balances with no matching item status, and their ItemStatus_Des comes
        ' back NULL.
        strSQL = " SELECT     ms_SKU.Sku_Id As sku_id, ms_SKU.Str1 AS Product_Name_th, ms_SKU.Str2 AS Product_Name_en, ms_Package.Package_Id, "
        strSQL &= "ms_Package.Description AS Package_sku, tb_LocationBalance.PLot as Plot, SUM(tb_LocationBalance.Qty_Bal) AS Qty_Bal, "
        strSQL &= "SUM(tb_LocationBalance.Weight_Bal) AS Weight_Bal, SUM(tb_LocationBalance.Volume_Bal) AS Volume_Bal, "
        strSQL &= "ms_ItemStatus.Description AS ItemStatus_Des, tb_LocationBalance.ItemStatus_Index "
        strSQL &= "FROM tb_LocationBalance INNER JOIN "
        strSQL &= "ms_SKU ON tb_LocationBalance.Sku_Index = ms_SKU.Sku_Index INNER JOIN "
        strSQL &= "ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index INNER JOIN "
        strSQL &= "ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index LEFT OUTER JOIN "
        strSQL &= "ms_ItemStatus ON tb_LocationBalance.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index "

        If Not chkCustomer.Checked Then
            strWhere1 = ""
        Else
            Dim val As String = Convert.ToString(cbCustomer.SelectedValue)
            ' A balance qualifies when its Order_Index belongs to any order of the chosen
            ' customer.
            strWhere1 = " AND (tb_LocationBalance.Order_Index IN (SELECT Order_Index FROM tb_Order WHERE Customer_Index = '" & val & "')) "
        End If

        If Not chkStore.Checked Then
            strWhere2 = ""
        Else
            ' When cbRoom has no selection, its SelectedValue is Nothing and concatenates as an
            ' empty string in the room comparison.
            strWhere2 = " AND (ms_Location.Warehouse_Index ='" & cbStore.SelectedValue & "' AND ms_Location.Room = '" & cbRoom.SelectedValue & "') "
        End If

        If Not chkZone.Checked Then
            strWhere3 = ""
        Else
            strWhere3 = " AND (ms_Location.Zone_Index ='" & cboZone.SelectedValue & "') "
        End If

        If Not chkItemStatus.Checked Then
            strWhere4 = ""
        Else
            strWhere4 = " AND (tb_LocationBalance.ItemStatus_Index ='" & cboItemStatus.SelectedValue & "') "
        End If

        ' The WHERE opens with a fixed condition so every later fragment can start with AND. The
        ' test applies to each balance row before summing, so rows with zero or negative Qty_Bal
        ' never enter the totals.
        strWhere5 = "WHERE (tb_LocationBalance.Qty_Bal > 0) "
        strWhere5 += strWhere1 & strWhere2 & strWhere3 & strWhere4

        If chbSearchBy1.Checked = True Then ' select Condition1
            Select Case Me.cbSearchBy1.SelectedIndex
                Case 0  ' Row Code
                    ' Single quotes in the key are doubled. The name and package searches match by
                    ' prefix, so a key of Ab matches Abc.
                    strWhere5 &= " AND (ms_SKU.Sku_Id = '" & Me.txtSearchKey1.Text.Trim.Replace("'", "''") & "') "
                Case 1  ' Row Name 
                    strWhere5 &= " AND (ms_SKU.Str1 LIKE '" & Me.txtSearchKey1.Text.Trim.Replace("'", "''") & "%') "
                Case 2  ' Package
                    strWhere5 &= " AND (ms_Package.Description LIKE '" & Me.txtSearchKey1.Text.Trim.Replace("'", "''") & "%') "
                Case 3  ' Mfg_Date
                    ' The operator is taken as shown in cbCondition1, and the date is sent as the
                    ' picker's display text for the database to parse.
                    strWhere5 &= " AND (tb_LocationBalance.Mfg_Date " & Me.cbCondition1.Text & " '" & Me.dtDateCondition1.Text.Trim & "') "
                Case 4  ' Exp_Date
                    strWhere5 &= " AND (tb_LocationBalance.Exp_Date " & Me.cbCondition1.Text & " '" & Me.dtDateCondition1.Text.Trim & "') "
            End Select
        End If


        ' The second condition is ANDed with the first, so when both are ticked a row must satisfy
        ' both.
        If chbSearchBy2.Checked = True Then ' select Condition2
            Select Case Me.cbSearchBy2.SelectedIndex
                Case 0  ' Row Code
                    strWhere5 &= " AND (ms_SKU.Sku_Id = '" & Me.txtSearchKey2.Text.Trim.Replace("'", "''") & "') "
                Case 1  ' Row Name 
                    strWhere5 &= " AND (ms_SKU.Str1 LIKE '" & Me.txtSearchKey2.Text.Trim.Replace("'", "''") & "%') "
                Case 2  ' Package
                    strWhere5 &= " AND (ms_Package.Description LIKE '" & Me.txtSearchKey2.Text.Trim.Replace("'", "''") & "%') "
            End Select
        End If

        ' The GROUP BY lists every non-aggregated column of the SELECT, so any column added to or
        ' removed from the SELECT must change here too.
        strWhere5 &= " GROUP BY ms_SKU.Sku_Id, ms_SKU.Str1, ms_SKU.Str2, ms_Package.Package_Id, ms_Package.Description, "
        strWhere5 &= " tb_LocationBalance.PLot, ms_ItemStatus.Description, tb_LocationBalance.ItemStatus_Index"

        ' ASC or DESC
        If Me.chkSortOrder.Checked = False Then 'ASC 
            strOrderBy_SortType = " ASC "
        Else ' DESC
            strOrderBy_SortType = " DESC "
        End If


        ' Order by
        Select Case Me.cbSortBy.SelectedIndex
            ' Any other index leaves strOrderBySQL empty, and the rows then come back in no
            ' defined order.
            Case 0  ' Row Code
                strOrderBySQL = " ORDER BY ms_SKU.Sku_Id" & strOrderBy_SortType
            Case 1  ' Row Name 
                strOrderBySQL = " ORDER BY ms_SKU.Str1" & strOrderBy_SortType
            Case 2  ' Name (EN)
                strOrderBySQL = " ORDER BY ms_SKU.Str2" & strOrderBy_SortType
        End Select

        ' The WHERE text already carries the GROUP BY, so the final order is SELECT, WHERE, GROUP
        ' BY, then ORDER BY.
        strSQL += strWhere5 + strOrderBySQL

        Return strSQL

    End Function

    ''' <summary>
    ''' The room list is refilled on every warehouse change, so cbRoom only offers rooms of the
    ''' selected warehouse.
    ''' </summary>
    Private Sub cbStore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectedIndexChanged
        Set_VRcbRoom()
    End Sub
#End Region

End Class
