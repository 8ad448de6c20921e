' Builds and opens a movement summary report from a filter form. On load the form switches its
' captions to Thai. It then fills the customer, warehouse and room drop-downs and disables every
' filter control until its checkbox is ticked. When OK is clicked, Set_strSQL turns the ticked
' filters, the date range and the sort choice into one SELECT against VIEW_MovementSummary. That
' SQL and the two dates are handed to frmReportViewerMain. Choosing a warehouse reloads the
' matching room list.
Imports GarteMex
Imports WMS_SM_Formula

Public Class frmMovementSummary

    ''' <summary>
    ''' Runs on the form's own Load event despite the handler name. The language switch is applied
    ''' to the whole form before any lists are filled.
    ''' </summary>
    Private Sub frmMovementLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New W_Language(W_Language.enmLanguage.Thai)
        obj.SwitchLanguage(Me)
        obj = Nothing
        FromSetting()
    End Sub

    ''' <summary>
    ''' The store lists must be filled before the room lists. Each room loader reads its store
    ''' combo's SelectedValue, which binding sets to the first warehouse row. If no warehouse
    ''' loaded, that value is Nothing, ToString throws, and the Catch only shows the message.
    ''' </summary>
    Sub FromSetting()
        Set_cbCustomers()
        Set_cbToStore()
        Set_cbFromStore()
        Set_cbFromRoom()
        Set_cbToRoom()

        ' Every filter starts disabled; the CheckedChanged handlers below enable a group when its
        ' checkbox is ticked.
        cbCustomer.Enabled = False
        cboFromStore.Enabled = False
        cboFromRoom.Enabled = False

        cboToStore.Enabled = False
        cboToRoom.Enabled = False

        cbSearchBy1.Enabled = False
        txtSearchKey1.Enabled = False

        txtFromLocation.Enabled = False
        txtToLocation.Enabled = False
      
        ' Both pickers default to today, so an untouched form reports the current day only.
        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now

    End Sub
    ''' <summary>
    ''' Loads the rooms of the warehouse currently selected in cboFromStore, showing Description and
    ''' using Room_Index as the value placed into the RoomFrom filter.
    ''' </summary>
    Sub Set_cbFromRoom()
        Dim obj As New ms_Room(ms_Room.enuOperation_Type.Insert)
        Dim dt As New DataTable
        Try
            obj.SelectByWareHouse(cboFromStore.SelectedValue.ToString)
            dt = obj.DataTable
            ' On an empty result the old DataSource is left in place, so the combo keeps showing
            ' rooms of the previously chosen warehouse.
            If dt.Rows.Count > 0 Then
                cboFromRoom.DisplayMember = "Description"
                cboFromRoom.ValueMember = "Room_Index"
                cboFromRoom.DataSource = dt
            Else
                cboFromRoom.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub
    Sub Set_cbToRoom()
        Dim obj As New ms_Room(ms_Room.enuOperation_Type.Insert)
        Dim dt As New DataTable
        Try
            obj.SelectByWareHouse(cboToStore.SelectedValue.ToString)
            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                cboToRoom.DisplayMember = "Description"
                cboToRoom.ValueMember = "Room_Index"
                cboToRoom.DataSource = dt
            Else
                cboToRoom.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' SearchData_Click with two empty arguments is used to fetch the warehouse list.
    ''' Warehouse_Index becomes the value compared with Warehouse_IndexFrom in the query.
    ''' </summary>
    Sub Set_cbFromStore()
        Dim obj As New ms_Warehouse(ms_Warehouse.enuOperation_Type.Insert)
        Dim dt As New DataTable
        Try
            ' Clears any items added directly before the list is rebound.
            cboFromStore.Items.Clear()

            obj.SearchData_Click("", "")

            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                cboFromStore.DisplayMember = "Description"
                cboFromStore.ValueMember = "Warehouse_Index"
                cboFromStore.DataSource = dt
            Else
                cboFromStore.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same load as Set_cbFromStore, bound to the destination combo whose value feeds
    ''' Warehouse_IndexTo.
    ''' </summary>
    Sub Set_cbToStore()
        Dim obj As New ms_Warehouse(ms_Warehouse.enuOperation_Type.Insert)
        Dim dt As New DataTable
        Try
            cboToStore.Items.Clear()

            obj.SearchData_Click("", "")

            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                cboToStore.DisplayMember = "Description"
                cboToStore.ValueMember = "Warehouse_Index"
                cboToStore.DataSource = dt
            Else
                cboToStore.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills the customer list; Customer_Index is the value later compared with Customer_index when
    ''' the customer filter is ticked.
    ''' </summary>
    Sub Set_cbCustomers()

        Dim obj As New ms_Customer(ms_Customer.enuOperation_Type.Insert)
        Dim dt As New DataTable
        Try
            cbCustomer.Items.Clear()

            obj.SearchData_Click("", "")

            dt = obj.DataTable
            If dt.Rows.Count > 0 Then

                cbCustomer.DataSource = dt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Every optional filter starts as an empty string, so an unticked filter adds nothing. Each
    ''' ticked filter begins with AND and is appended after the fixed Status &lt;&gt; -1 condition,
    ''' which keeps the WHERE clause valid in any combination.
    ''' </summary>
    Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim WhereClause As String = ""
        Dim OrderByClause As String = ""

        Dim skuClause As String = ""
        Dim strdateClause As String = ""
        Dim CustomerClause As String = ""
        Dim StroeClause As String = ""
        Dim LocationClause As String = ""
        Dim strTo As String
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Create Query String
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''
        strSQL &= " SELECT * "
        strSQL &= " FROM VIEW_MovementSummary "

        Dim strdateStart As String
        Dim strdateEnd As String
        Dim strdateBetween As String
        ' The end bound is midnight of the day after dtEndDate, used with a strict less-than. An
        ' end date of the 5th yields times from the start date through 23:59:59 on the 5th. The
        ' invariant culture keeps the MM/dd/yyyy text independent of the user's locale.
        strdateStart = dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00"
        strdateEnd = dtEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"
        strdateBetween = "  And ((Movement_Date >= '" & strdateStart & "') AND (Movement_Date < '" & strdateEnd & "'))"

        Dim strCustomer As String
        Dim strcustomerBy As String
        Dim strStoreBy As String
        ' Unticked means all customers; no customer condition is added.
        If chkCustomer.Checked = False Then
            strcustomerBy = ""
        Else
            ' With no customer loaded SelectedValue is Nothing, and no row matches.
            strCustomer = Convert.ToString(cbCustomer.SelectedValue)
            strcustomerBy = "  and Customer_index = '" & strCustomer & "'"
        End If


        strStoreBy = ""

        If chkFromStore.Checked = False Then
            strStoreBy = ""
        Else
            ' The source filter requires warehouse, room and old location to match together. An
            ' empty location box matches only rows whose LocationOld is an empty string. Quotes in
            ' typed text are doubled so they stay inside the SQL literal.
            strStoreBy = " and Warehouse_IndexFrom ='" & cboFromStore.SelectedValue & "' AND RoomFrom ='" & cboFromRoom.SelectedValue & " 'and LocationOld ='" & txtFromLocation.Text.Replace("'", "''") & "'"

        End If

        ' Appended to the same string as the source filter, so ticking both boxes requires a row
        ' to match both its source and its destination.
        If chkToStore.Checked = True Then
            strStoreBy &= " and Warehouse_IndexTo ='" & cboToStore.SelectedValue & "' AND RoomTo ='" & cboToRoom.SelectedValue & "' and LocationNew='" & txtToLocation.Text.Replace("'", "''") & "'"

        End If
        If chbSearchBy1.Checked = True Then
            ' The list index picks the column. Index 0 is an exact SKU match; indexes 1 to 5 are
            ' prefix matches via a trailing %. Typing AB at index 3 gives PLot like 'AB%'. Any
            ' other index adds no condition.
            Select Case cbSearchBy1.SelectedIndex
                Case 0
                    ''Sku
                    skuClause &= " AND (Sku_Id = '" & txtSearchKey1.Text.Trim.Replace("'", "''") & "') "
                Case 1
                    'Name Thai
                    skuClause &= " AND (Sku_name_th like '" & txtSearchKey1.Text.Trim.Replace("'", "''") & "%') "
                Case 2
                    'Name Eng
                    skuClause &= " AND (Sku_name_en like '" & txtSearchKey1.Text.Trim.Replace("'", "''") & "%') "
                Case 3
                    'Lot Number
                    skuClause &= " AND (PLot like '" & txtSearchKey1.Text.Trim.Replace("'", "''") & "%') "
                Case 4
                    'Ref1 
                    skuClause &= " AND (ref1 like '" & txtSearchKey1.Text.Trim.Replace("'", "''") & "%') "
                Case 5
                    'Ref2
                    skuClause &= " AND (ref2 like '" & txtSearchKey1.Text.Trim.Replace("'", "''") & "%') "
            End Select
        End If


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Where Clause
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''
        WhereClause &= " WHERE  " _
                        & "Status <> -1 " & strdateBetween & strcustomerBy & strStoreBy & skuClause

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Order by Clause
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If chkSortOrder.Checked = False Then
            ' chkSortOrder only reverses the main sort key; the tie-breaking index columns stay
            ' ascending.
            strTo = " ASC "
        Else
            strTo = " DESC "
        End If
        ' With index 1 and descending order this yields ORDER BY Movement_Date DESC,
        ' Movement_Index ASC, MovementItemLocation_Index ASC. An index other than 0 or 1 leaves
        ' the query without ORDER BY.
        Select Case cbSortBy.SelectedIndex
            Case 0
                'Movement_No
                OrderByClause = " ORDER BY Movement_No" & strTo & ", MovementItemLocation_Index ASC"
            Case 1
                'Movement_Date
                OrderByClause = " ORDER BY Movement_Date" & strTo & ", Movement_Index ASC, MovementItemLocation_Index ASC"

        End Select

        ''''''''''''''''''''''''''''''''''''''''''''''
        'Combine All Clauses Together
        '''''''''''''''''''''''''''''''''''''''''''''

        strSQL &= WhereClause & OrderByClause
        ' The result is SELECT * FROM VIEW_MovementSummary WHERE Status <> -1 followed by the date
        ' range and the ticked filters in order.
        Return strSQL
    End Function

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        GC.Collect()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The full SQL text travels through the Document_Index property. The two date parameters are
    ''' plain ToString values in the current culture, unlike the invariant-format dates inside the
    ''' SQL. The viewer is shown non-modally, so this form stays open.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim frmViewer As New frmReportViewerMain
        frmViewer.Report_Name = "rptMovementSummary"
        frmViewer.ParameterRPT_1 = dtStartDate.Value.ToString
        frmViewer.ParameterRPT_2 = dtEndDate.Value.ToString
        frmViewer.Document_Index = Set_strSQL()
        frmViewer.Show()
    End Sub

    ''' <summary>
    ''' Keeps the customer combo usable only while its filter is ticked, matching the check
    ''' Set_strSQL reads.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the whole source group at once, since the query uses all three values
    ''' together.
    ''' </summary>
    Private Sub chkFromStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromStore.CheckedChanged
        If chkFromStore.Checked = True Then
            cboFromStore.Enabled = True
            cboFromRoom.Enabled = True
            txtFromLocation.Enabled = True
        Else
            cboFromStore.Enabled = False
            cboFromRoom.Enabled = False
            txtFromLocation.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the destination warehouse, room and location.
    ''' </summary>
    Private Sub chkToStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkToStore.CheckedChanged
        If chkToStore.Checked = True Then
            cboToStore.Enabled = True
            cboToRoom.Enabled = True
            txtToLocation.Enabled = True
        Else
            cboToStore.Enabled = False
            cboToRoom.Enabled = False
            txtToLocation.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables the search field and its key together; Set_strSQL reads both only while this box is
    ''' ticked.
    ''' </summary>
    Private Sub chbSearchBy1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSearchBy1.CheckedChanged
        If chbSearchBy1.Checked = True Then
            cbSearchBy1.Enabled = True
            txtSearchKey1.Enabled = True
        Else
            cbSearchBy1.Enabled = False
            txtSearchKey1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires on a user choice, not on the initial data binding, so rooms
    ''' reload only when the user changes the warehouse.
    ''' </summary>
    Private Sub cboFromStore_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromStore.SelectionChangeCommitted
        Set_cbFromRoom()
    End Sub

    ''' <summary>
    ''' Keeps the destination room list tied to the chosen destination warehouse.
    ''' </summary>
    Private Sub cboToStore_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToStore.SelectionChangeCommitted
        Set_cbToRoom()
    End Sub

End Class
