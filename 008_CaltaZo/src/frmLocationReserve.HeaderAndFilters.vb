' Lets the user build a reservation of warehouse storage locations. On load it fills the
' warehouse, location type and zone pickers, and the room picker follows the chosen warehouse. For
' an update it also loads the saved reservation header and its reserved locations. getLocation
' turns the ticked filters into an SQL criteria fragment and lists matching locations in the left
' grid, while the right grid holds the reserved set. MoveBySelected shifts one row between the two
' grid tables, which share one column layout because each is a Clone of the other. Reserve_Index
' and Operation_Type must be set before the form loads.
Imports GarteMex
Imports WMS_SM_Formula.W_Language
Partial Public Class frmLocationReserve
    Inherits System.Windows.Forms.Form

#Region "Declare "


#End Region

#Region "Enum"


#End Region

#Region "Properties"

    ''' <summary>
    ''' Read by the Load handler: only UPDATE loads an existing header and detail. Any other value
    ''' starts with empty grids.
    ''' </summary>
    Public Property Operation_Type() As enuOperation_Type
        Get
            Return _Operation_Type
        End Get
        Set(ByVal Value As enuOperation_Type)
            _Operation_Type = Value
        End Set
    End Property

    ''' <summary>
    ''' Key of the reservation record. LoadHeader and LoadDetail use it in their queries, so it must
    ''' be set before Load when Operation_Type is UPDATE.
    ''' </summary>
    Public Property Reserve_Index() As String
        Get
            Return _Reserve_Index
        End Get
        Set(ByVal Value As String)
            _Reserve_Index = Value
        End Set
    End Property

#End Region

#Region "EventHandles"

    ''' <summary>
    ''' The pickers are filled before LoadHeader runs. Any exception from the steps below, including
    ''' those rethrown by LoadHeader and LoadDetail, is reported here through W_MSG_Error.
    ''' </summary>
    Private Sub frmReserveLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '----------------------
            SetDEFAULT_CUSTOMER_INDEX()
            ' Selecting index 0 inside AddcbWarehouse raises cbWarehouse_SelectedIndexChanged,
            ' which fills the room picker for that warehouse.
            AddcbWarehouse()
            AddcbLocationType()
            AddcbZone()
            ' With auto-generation off, the grids show only their designer columns, whatever extra
            ' columns the query returns.
            grdLocation_R.AutoGenerateColumns = False
            grdLocation_L.AutoGenerateColumns = False

            ' Outside UPDATE the right grid has no DataSource until the first search, and
            ' getLocation then gives it an empty clone.
            Select Case Operation_Type
                Case enuOperation_Type.UPDATE
                    LoadHeader()
                    LoadDetail()

            End Select

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the reservation whose index is Reserve_Index and copies the first row into the header
    ''' controls. If there is no row, the controls keep their current values. Errors are rethrown
    ''' for the Load handler to show.
    ''' </summary>
    Sub LoadHeader()
        Try
            Dim mc As tb_LocationReserve = New tb_LocationReserve
            ' Single quotes are doubled so the index stays inside the quoted SQL literal. The
            ' fragment starts with AND, the form that the tb_LocationReserve query methods take
            ' here.
            Dim strCri As String = " AND LocationReserve_Index ='" & Replace(Reserve_Index, "'", "''") & "'"
            mc.getVIEW_LocationReserve_VIEW(strCri)

            Dim pdt As New DataTable
            pdt = mc.GetDataTable

            If pdt.Rows.Count > 0 Then
                Dim pdr As DataRow

                pdr = pdt.Rows(0)

                txtReserve_No.Text = pdr("LocationReserve_No").ToString
                ' The box shows the reservation number, and Tag keeps the index behind it.
                txtReserve_No.Tag = _Reserve_Index

                ' The customer index is stored in the form field before getCustomer is called.
                _Customer_Index = pdr("Customer_Index").ToString
                getCustomer()

                _SKU_index = pdr("sku_index").ToString
                ' The SKU index is kept both in the field and in the Tag of the SKU box, with the
                ' code and description shown as text.
                txtSKU_ID.Tag = _SKU_index
                txtSKU_ID.Text = pdr("sku_id").ToString
                txtSku_Name.Text = pdr("sku_des").ToString

                txtLot.Text = pdr("PLot").ToString
                txtRef_No1.Text = pdr("Ref_No1").ToString
                txtRef_No2.Text = pdr("Ref_No2").ToString
                txtRef_No3.Text = pdr("Ref_No3").ToString
                txtRef_No4.Text = pdr("Ref_No4").ToString
                txtRef_No5.Text = pdr("Ref_No5").ToString

                txtRemark.Text = pdr("Remark").ToString

            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Lists the locations linked to this reservation's items, leaving out items with status 2,
    ''' into the right grid. The left grid gets an empty table with the same columns so rows can
    ''' later move between them.
    ''' </summary>
    Sub LoadDetail()
        Try
            Dim strCri As String = ""
            strCri = " AND Location_index in (select location_index from tb_LocationReserveitem where LocationReserve_Index='" & Replace(_Reserve_Index, "'", "''") & "' AND status<>2 )"
            Dim mc As New tb_LocationReserve
            mc.select_Location_For_Reserve(strCri)

            Dim pdt As New DataTable
            pdt = mc.GetDataTable
            grdLocation_R.DataSource = pdt
            lblcount_R.Text = "จำนวน " & pdt.Rows.Count.ToString & " ตำแหน่ง"

            ' Clone copies only the schema, so the left table starts empty but can accept
            ' ItemArray values from the right one.
            grdLocation_L.DataSource = pdt.Clone

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub


#End Region

#Region "Function"

    ''' <summary>
    ''' Loads every warehouse. If the table is empty, setting SelectedIndex to 0 raises an
    ''' exception, which is shown in a message box and not rethrown.
    ''' </summary>
    Sub AddcbWarehouse()
        Dim mc As New ms_Warehouse(ms_Warehouse.enuOperation_Type.SEARCH)
        Dim pdt As New DataTable
        Try

            mc.SearchData_Click("", "")
            pdt = mc.DataTable
            cbWarehouse.DataSource = pdt
            cbWarehouse.DisplayMember = "Description"
            cbWarehouse.ValueMember = "Warehouse_Index"
            cbWarehouse.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            pdt = Nothing
            mc = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads rooms for the selected warehouse. DataSource is cleared first, and the display and
    ''' value members are set before binding so the new table binds with the right columns. A
    ''' missing SelectedValue makes ToString throw, and that is shown in a message box.
    ''' </summary>
    Sub AddcbRoom()
        Dim mc As New ms_Room(ms_Room.enuOperation_Type.SEARCH)
        Dim pdt As New DataTable
        Try
            cbRoom.DataSource = Nothing
            mc.SearchData_Click("", " AND Warehouse_Index='" & cbWarehouse.SelectedValue.ToString & "' ")
            pdt = mc.DataTable
            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            cbRoom.DataSource = pdt
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            pdt = Nothing
            mc = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' GetAllAsDataTable runs outside the Try, so its failures go to the caller, while binding
    ''' failures are shown here. No item is preselected.
    ''' </summary>
    Sub AddcbLocationType()
        Dim mc As New ms_LocationType()
        Dim pdt As New DataTable
        mc.GetAllAsDataTable()
        Try

            pdt = mc.DataTable
            cbLocationType.DataSource = pdt
            cbLocationType.DisplayMember = "Description"
            cbLocationType.ValueMember = "LocationType_Index"

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            pdt = Nothing
            mc = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads all zones without a criteria filter.
    ''' </summary>
    Sub AddcbZone()
        Dim mc As New ms_Zone(ms_Zone.enuOperation_Type.SEARCH)
        Dim pdt As New DataTable
        Try
            mc.SearchData_Click("", "")
            pdt = mc.DataTable
            cbZone.DataSource = pdt
            cbZone.DisplayMember = "Description"
            cbZone.ValueMember = "Zone_Index"
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            pdt = Nothing
            mc = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the room list in step with the chosen warehouse.
    ''' </summary>
    Private Sub cbWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbWarehouse.SelectedIndexChanged
        Try
            AddcbRoom()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick box only enables its control. getLocation reads the tick box, not the enabled
    ''' state, to decide whether a filter applies.
    ''' </summary>
    Private Sub chkWarehouse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWarehouse.CheckedChanged
        Try
            cbWarehouse.Enabled = chkWarehouse.Checked
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkRoom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRoom.CheckedChanged
        Try
            cbRoom.Enabled = chkRoom.Checked
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone.CheckedChanged
        Try
            cbZone.Enabled = chkZone.Checked
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkLocationType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocationType.CheckedChanged
        Try
            cbLocationType.Enabled = chkLocationType.Checked
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The range boxes are cleared on both tick and untick, so old bounds are not reused when the
    ''' filter is turned back on.
    ''' </summary>
    Private Sub chkRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRow.CheckedChanged
        Try
            txtRow.Enabled = chkRow.Checked
            txtRow_End.Enabled = chkRow.Checked
            txtRow.Text = ""
            txtRow_End.Text = ""
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkLevel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLevel.CheckedChanged
        Try
            txtLevel.Enabled = chkLevel.Checked
            txtLevel.Text = ""
            txtLevel_End.Enabled = chkLevel.Checked
            txtLevel_End.Text = ""
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkDepth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDepth.CheckedChanged
        Try
            txtDepth.Enabled = chkDepth.Checked
            txtDepth.Text = ""
            txtDepth_End.Enabled = chkDepth.Checked
            txtDepth_End.Text = ""
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The lock filter is an exact text match once ticked, so a ticked but empty box matches only
    ''' an empty Lock value.
    ''' </summary>
    Private Sub chkLock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLock.CheckedChanged
        Try
            txtLock.Enabled = chkLock.Checked
            txtLock.Text = ""
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in any filter box runs the same search as the search button.
    ''' </summary>
    Private Sub txtLock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLock.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call getLocation()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtDepth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDepth.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call getLocation()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call getLocation()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtRow_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRow.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call getLocation()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtRow_End_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRow_End.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call getLocation()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtLevel_End_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel_End.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call getLocation()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtDepth_End_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDepth_End.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call getLocation()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call getLocation()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds an AND-joined criteria string from the ticked filters and loads matching locations
    ''' into the left grid. An empty range box leaves that side open. Non-numeric range text makes
    ''' CDbl throw, and the exception goes to the calling handler.
    ''' </summary>
    Sub getLocation()
        Try
            Dim strCri As String = ""
            Dim pdbl As Double
            If chkWarehouse.Checked = True Then
                strCri &= " AND ms_location.Warehouse_Index='" & cbWarehouse.SelectedValue & "' "
            End If
            If chkRoom.Checked = True Then
                strCri &= " AND ms_location.Room='" & cbRoom.SelectedValue & "' "
            End If
            If chkZone.Checked = True Then
                strCri &= " AND ms_location.Zone_Index='" & cbZone.SelectedValue & "' "
            End If
            If chkLocationType.Checked = True Then
                strCri &= " AND ms_location.LocationType_Index='" & cbLocationType.SelectedValue & "' "
            End If
            If chkRow.Checked = True Then
                If txtRow.Text <> "" Then
                    ' Lower bounds are floored and upper bounds are rounded. For example, Row from
                    ' 2.7 to 5.4 gives Row>=2 AND Row<=5, and an upper bound of 5.5 becomes 6.
                    pdbl = Math.Floor(CDbl(txtRow.Text))
                    strCri += " AND ms_location.Row>=" & pdbl.ToString & " "
                End If
                If txtRow_End.Text <> "" Then
                    pdbl = Math.Round(CDbl(txtRow_End.Text))
                    strCri += " AND ms_location.Row<=" & pdbl.ToString & " "
                End If
            End If
            If chkLevel.Checked = True Then
                If txtLevel.Text <> "" Then
                    pdbl = Math.Floor(CDbl(txtLevel.Text))
                    strCri += " AND ms_location.level>=" & pdbl.ToString & " "
                End If

                If txtLevel_End.Text <> "" Then
                    pdbl = Math.Round(CDbl(txtLevel_End.Text))
                    strCri += " AND ms_location.level<=" & pdbl.ToString & " "
                End If
            End If
            If chkDepth.Checked = True Then
                If txtDepth.Text <> "" Then
                    pdbl = Math.Floor(CDbl(txtDepth.Text))
                    strCri += " AND ms_location.Depth>=" & pdbl.ToString & " "
                End If

                If txtDepth_End.Text <> "" Then
                    pdbl = Math.Round(CDbl(txtDepth_End.Text))
                    strCri += " AND ms_location.Depth<=" & pdbl.ToString & " "
                End If
            End If
            If chkLock.Checked = True Then
                strCri += " AND ms_location.Lock='" & Replace(txtLock.Text, "'", "''") & "' "
            End If

            ' Only locations with action_id 1 are ever listed.
            strCri += " AND ms_location.action_id=1  "

            ' Capacity test, with Max_Pallet defaulting to 1 and Pallet_Current to 0. Example: Max
            ' 5, current 2, one order item (status not -1), one suggested tag (status not 2 or -1)
            ' gives 2+(1+1)+1=5, which is kept. A second tag makes 6, which is excluded. The +1
            ' keeps a location only if it has room for one more pallet.
            strCri += "       AND isnull(ms_Location.Max_Pallet,1) >=   isnull(ms_Location.Pallet_Current,0) +  (ISNULL((Select count(Tag_No) FROM tb_orderItemLocation WHERE Location_Index =  ms_Location.Location_Index  and Status not in (-1)),0)+1) "
            strCri += "       + ISNULL((select count(Tag_No) from tb_Tag  where   suggest_Location_Index =ms_Location.Location_Index and Tag_Status not in (2,-1) ),0)"

            Dim mc As New tb_LocationReserve
            mc.select_Location_For_Reserve(strCri)
            Dim pdt As New DataTable
            pdt = mc.GetDataTable
            ' Each search replaces the left grid. The right grid keeps its rows and gets an empty
            ' clone only when it has no source yet.
            grdLocation_L.DataSource = pdt
            If grdLocation_R.DataSource Is Nothing Then
                grdLocation_R.DataSource = pdt.Clone
                lblcount_R.Text = "จำนวน 0 ตำแหน่ง"
            End If
            lblcount_L.Text = "จำนวน " & pdt.Rows.Count & " ตำแหน่ง"

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Copies the row at pCurrentRowIndex into the target by ItemArray and then removes it from the
    ''' source. Both tables need the same column order and types. An empty source does nothing, and
    ''' an index out of range throws to the caller.
    ''' </summary>
    Sub MoveBySelected(ByVal podtTarget As DataTable, ByVal podtSource As DataTable, _
                              ByVal pCurrentRowIndex As Integer)
        Try
            If podtSource.Rows.Count = 0 Then Exit Sub
            With podtTarget
                .Rows.Add(podtSource.Rows(pCurrentRowIndex).ItemArray)
            End With
            podtSource.Rows.RemoveAt(pCurrentRowIndex)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
