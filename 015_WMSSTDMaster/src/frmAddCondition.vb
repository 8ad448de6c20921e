' Builds an extra SQL filter on tb_LocationBalance from a dialog of checkboxes and combos, and
' returns it through MainCondition. On load the warehouse and item-status combos are filled first.
' Rooms are then loaded for the selected warehouse and reloaded whenever that selection changes.
' Save turns each checked criterion into a SQL fragment joined with " and", stores the text and
' hides the form.
Imports WMS_STD_Formula

Public Class frmAddCondition


    ''' <summary>
    ''' Backing field for MainCondition. It stays empty until Save runs, and Cancel leaves it
    ''' unchanged.
    ''' </summary>
    Private _MainCondition As String = ""
    Public Property MainCondition() As String
        Get
            Return _MainCondition
        End Get
        Set(ByVal value As String)
            _MainCondition = value
        End Set
    End Property
    Private Sub frmAddCondition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim w_lang As New W_Language(W_Module.enmLanguage.Thai)
        w_lang.SwitchLanguage(Me, -10)
        SetConfig()
    End Sub
    ''' <summary>
    ''' Warehouses must be bound before rooms, because the room list is filtered by the selected
    ''' warehouse value.
    ''' </summary>
    Public Sub SetConfig()
        SetWareHouseCb()
        SetItemStatus()
        ' With no warehouses bound there is no selected value, so the room combo is left unfilled.
        If cbWareHouse.SelectedValue Is Nothing Then Exit Sub
        Dim Warehouse As String
        Warehouse = cbWareHouse.SelectedValue.ToString
        SetRoomCb(Warehouse)

    End Sub

    ''' <summary>
    ''' Loads the rooms of one warehouse and binds them with Description shown and Room_Index as the
    ''' value.
    ''' </summary>
    Public Sub SetRoomCb(ByVal WareHouse As String)
        Dim ms_Room As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.PopUp)
        Dim i As Integer
        Dim dtr As DataRow
        Dim dt As New DataTable
        Try
            ms_Room.SelectByWareHouse(WareHouse)
            dt = ms_Room.DataTable
            If dt.Rows.Count > 0 Then
                i = 0
                For Each dtr In dt.Rows
                    ' After the loop the combo is bound to the whole table. An empty result clears
                    ' the room list.
                    cbRoom.DataSource = dt
                    cbRoom.DisplayMember = "Description"
                    cbRoom.ValueMember = "Room_Index"
                    i = i + 1
                Next
            Else
                cbRoom.DataSource = Nothing
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            dt = Nothing
            ms_Room = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Items are cleared before binding. When the search returns no rows the combo stays empty and
    ''' has no selected value.
    ''' </summary>
    Public Sub SetWareHouseCb()
        Dim ms_Warehouse As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.PopUp)
        Dim i As Integer
        Dim dtr As DataRow
        Dim dt As New DataTable
        Try
            cbWareHouse.Items.Clear()
            ms_Warehouse.SearchData_Click("", "")
            dt = ms_Warehouse.DataTable
            If dt.Rows.Count > 0 Then
                i = 0
                For Each dtr In dt.Rows
                    cbWareHouse.DataSource = dt
                    cbWareHouse.DisplayMember = "Description"
                    cbWareHouse.ValueMember = "Warehouse_Index"
                    i = i + 1
                Next
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            dt = Nothing
            ms_Warehouse = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the item-status combo the same way, using ItemStatus_Index as the value that is later
    ''' put into the filter.
    ''' </summary>
    Public Sub SetItemStatus()
        Dim ms_ItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.PopUp)
        Dim i As Integer
        Dim dtr As DataRow
        Dim dt As New DataTable
        Try
            cbItemStatus.Items.Clear()
            ms_ItemStatus.SearchData_Click("", "")
            dt = ms_ItemStatus.DataTable
            If dt.Rows.Count > 0 Then
                i = 0
                For Each dtr In dt.Rows
                    cbItemStatus.DataSource = dt
                    cbItemStatus.DisplayMember = "Description"
                    cbItemStatus.ValueMember = "ItemStatus_Index"
                    i = i + 1
                Next
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            dt = Nothing
            ms_ItemStatus = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The form is hidden instead of closed, so the caller can still read MainCondition afterwards.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        _MainCondition = GetConditionFEFO()
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Closes without rebuilding the condition, so MainCondition keeps its earlier value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Example: with only expiry checked, unit "Day", operator "&lt;" and key "30", the result is "
    ''' and DATEDIFF(Day, getdate(), tb_LocationBalance.Exp_Date) &lt; 30".
    ''' </summary>
    Public Function GetConditionFEFO() As String
        Dim strConditionFEFO As String = ""
        Dim strDate, DateLife As String
        strDate = GetDate(cbDateExlife.Text)
        DateLife = GetDate(cbDatelife.Text)
        Dim Wh, Room, ItemStatus As String
        Wh = ""
        Room = ""
        ItemStatus = ""
        Wh = Convert.ToString(cbWareHouse.SelectedValue)
        Room = Convert.ToString(cbRoom.SelectedValue)
        ItemStatus = Convert.ToString(cbItemStatus.SelectedValue)
        ' Val turns the typed number into digits only: "abc" becomes 0 and "30x" becomes 30. Any
        ' operator other than "<" is written as ">".
        If cbExLife.Checked = True Then
            strConditionFEFO = strConditionFEFO & " DATEDIFF(" & strDate & ", getdate(), tb_LocationBalance.Exp_Date) " & If(cbConditionExlife.Text = "<", "<", ">") & " " & CStr(Val(txtConditionKeyExlife.Text))
        End If
        If cbItemLife.Checked = True Then
            If cbExLife.Checked = True Then
                strConditionFEFO = strConditionFEFO & " and"
            End If
            ' This measures the age since manufacture, the opposite direction to the expiry check
            ' above, which counts from today to the expiry date.
            strConditionFEFO = strConditionFEFO & " DATEDIFF(" & DateLife & ", tb_LocationBalance.Mfg_Date, getdate()) " & If(cbConditionlife.Text = "<", "<", ">") & " " & CStr(Val(txtLife.Text))

        End If
        If chbLot.Checked = True Then
            If strConditionFEFO <> "" Then strConditionFEFO = strConditionFEFO & " and"
            ' The lot number is trimmed and its single quotes are doubled, so the text stays
            ' inside the SQL string literal.
            strConditionFEFO = strConditionFEFO & " tb_LocationBalance.lot_no = '" & txtLot.Text.Trim.Replace("'", "''") & "'"
        End If
        If chbWH.Checked = True Then
            If strConditionFEFO <> "" Then strConditionFEFO = strConditionFEFO & " and"
            strConditionFEFO = strConditionFEFO & " tb_LocationBalance.location_index_begin in ("
            strConditionFEFO = strConditionFEFO & " Select Location_index  from ms_Location"
            ' Both warehouse and room must match, so rows are limited to locations in the selected
            ' room of the selected warehouse.
            strConditionFEFO = strConditionFEFO & " where warehouse_index ='" & Wh.Replace("'", "''") & "' and room = '" & Room.Replace("'", "''") & "')"
        End If
        If chbItemStatus.Checked = True Then
            If strConditionFEFO <> "" Then strConditionFEFO = strConditionFEFO & " and"
            strConditionFEFO = strConditionFEFO & " tb_LocationBalance.itemStatus_index = '" & ItemStatus.Replace("'", "''") & "'"
        End If
        ' A non-empty result starts with " and" so the caller can append it to an existing
        ' condition on tb_LocationBalance.
        If strConditionFEFO <> "" Then strConditionFEFO = " and" & strConditionFEFO
        Return strConditionFEFO
    End Function
    ''' <summary>
    ''' Maps the two Thai unit labels to the DATEDIFF dateparts Month and Day. Any other text
    ''' returns an empty string.
    ''' </summary>
    Public Function GetDate(ByVal strDate As String) As String
        Dim st As String = ""
        Select Case strDate
            Case "เดือน"
                st = "Month"
            Case "วัน"
                st = "Day"
        End Select
        Return st
    End Function

    ''' <summary>
    ''' Reloads rooms each time the warehouse changes, so the room value always belongs to the
    ''' current warehouse.
    ''' </summary>
    Private Sub cbWareHouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbWareHouse.SelectedIndexChanged
        If cbWareHouse.SelectedValue Is Nothing Then Exit Sub
        Dim warehouse As String
        warehouse = cbWareHouse.SelectedValue.ToString
        SetRoomCb(warehouse)
    End Sub
End Class
