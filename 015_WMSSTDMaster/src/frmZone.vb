''' <summary>
''' Maintains one zone record and the set of storage locations assigned to it. On load the form
''' either takes a new zone index (SaveType 0) or reads the existing zone by Zone_Index (SaveType
''' 1), then fills two grids: locations whose Zone_index equals that index, and all other locations.
''' The user ticks rows and moves them between the grids. When a row that was loaded as part of the
''' zone (IN_Zone True) is moved out, it is also recorded in _dtRemove. On save the zone row is
''' inserted or updated, and the in-zone table and _dtRemove are passed together to
''' Add_And_Remoe_Location.
''' </summary>
Public Class frmZone
    ''' <summary>
    ''' Selects the load and save branch: 0 inserts a new zone, and 1 reads and updates the zone
    ''' named by Zone_Index. With any other value the form stays blank, and Save only validates.
    ''' </summary>
    Public SaveType As Integer = 0 '0:เพิ่ม 1:แกไข
    ''' <summary>
    ''' Collects in-zone rows that were loaded from the database and then moved out. It starts with
    ''' no columns and takes the in-zone table's schema on the first delete.
    ''' </summary>
    Private _dtRemove As New DataTable
    Private _Zone_Index As String = ""
    ''' <summary>
    ''' Holds the ID as loaded in edit mode, so saving can tell whether the user changed it.
    ''' </summary>
    Private _Zone_Type_ID_Old As String = ""
    Public Property Zone_Index() As String
        Get
            Return _Zone_Index
        End Get
        Set(ByVal value As String)
            _Zone_Index = value
        End Set
    End Property

    Public Property Zone_Type_ID_Old() As String
        Get
            Return _Zone_Type_ID_Old
        End Get
        Set(ByVal value As String)
            _Zone_Type_ID_Old = value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub frmZoneT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Language
            Dim objLang As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai) ' เพื่อเรียกใช้ค่า
            objLang.SwitchLanguage(Me, -10)
            ' The grids use their designer columns, such as col_chk_In_Zone, instead of generating
            ' one column per data field.
            grdLocation_In_Zone.AutoGenerateColumns = False
            grdLocation_Out_Zone.AutoGenerateColumns = False
            Select Case SaveType
                Case 0  '0:เพิ่ม 
                    ' The new zone takes its index now, so both grids list against it and the save uses it.
                    Zone_Index = New WMS_STD_Formula.Sy_AutoNumber().getSys_Value("Zone_Index")
                    getLocation_In_Zone()
                    getLocation_Out_Zone()
                Case 1    '1:แกไข
                    Dim dt As DataTable
                    Dim oZone As New WMS_STD_Master_Datalayer.ms_Zone

                    ' In edit mode the caller must set Zone_Index before the form loads. If no row
                    ' comes back, the text boxes stay empty, but the grids are still filled for
                    ' that index.
                    oZone.SearchZone("", "", Zone_Index)
                    dt = New DataTable
                    dt = oZone.DataTable
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            Zone_Type_ID_Old = .Item("Zone_ID").ToString
                            Zone_Index = .Item("Zone_Index").ToString
                            txtID.Text = .Item("Zone_ID").ToString
                            txtDes.Text = .Item("Description").ToString
                        End With
                    End If
                    getLocation_In_Zone()
                    getLocation_Out_Zone()
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the locations whose Zone_index equals the current index, with any search conditions
    ''' appended. It then adds two boolean columns: chk for the tick box (default False) and IN_Zone
    ''' (default True), which marks rows that came from this zone. AcceptChanges sets every row to
    ''' Unchanged before the table is bound.
    ''' </summary>
    Public Sub getLocation_In_Zone(Optional ByVal WhereLocation As String = "")
        Try

            Dim odt As DataTable
            Dim oLocation As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Zone)
            ' Single quotes in the index are doubled so the value stays inside its literal.
            ' WhereLocation must be empty or begin with AND.
            oLocation.Select_location(" And Zone_index='" & Replace(Zone_Index, "'", "''") & "' " & WhereLocation)
            odt = New DataTable
            odt = oLocation.GetDataTable
            If Not odt.Columns.Contains("chk") Then
                Dim ocol As New DataColumn
                ocol.ColumnName = "chk"
                ocol.DataType = GetType(System.Boolean)
                ocol.DefaultValue = False
                odt.Columns.Add(ocol)
            End If
            If Not odt.Columns.Contains("IN_Zone") Then
                Dim ocol As New DataColumn
                ocol.ColumnName = "IN_Zone"
                ocol.DataType = GetType(System.Boolean)
                ocol.DefaultValue = True
                odt.Columns.Add(ocol)
            End If
            odt.AcceptChanges()
            grdLocation_In_Zone.DataSource = odt
            lblCount_location_In_Zone.Text = "จำนวน " & grdLocation_In_Zone.RowCount.ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' isnull turns a null Zone_index into an empty string, so locations with no zone are listed
    ''' here as outside. IN_Zone defaults to False, so a row moved in from this grid is never added
    ''' to _dtRemove.
    ''' </summary>
    Public Sub getLocation_Out_Zone(Optional ByVal WhereLocation As String = "")
        Try
            Dim odt As DataTable
            Dim oLocation As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Zone)
            oLocation.Select_location(" And isnull(Zone_index,'')<>'" & Replace(Zone_Index, "'", "''") & "' " & WhereLocation)
            odt = New DataTable
            odt = oLocation.GetDataTable
            If Not odt.Columns.Contains("chk") Then
                Dim ocol As New DataColumn
                ocol.ColumnName = "chk"
                ocol.DataType = GetType(System.Boolean)
                ocol.DefaultValue = False
                odt.Columns.Add(ocol)
            End If
            If Not odt.Columns.Contains("IN_Zone") Then
                Dim ocol As New DataColumn
                ocol.ColumnName = "IN_Zone"
                ocol.DataType = GetType(System.Boolean)
                ocol.DefaultValue = False
                odt.Columns.Add(ocol)
            End If
            odt.AcceptChanges()
            grdLocation_Out_Zone.DataSource = odt
            lblCount_location_Out_Zone.Text = "จำนวน " & grdLocation_Out_Zone.RowCount.ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Both text boxes must be non-blank after trimming. Otherwise a message is shown,
            ' focus moves to the empty box, and nothing is written.
            If txtID.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(74)
                txtID.Focus()
                Exit Sub
            End If

            If txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            End If
            saveZone_Type(Zone_Index, txtID.Text.Trim, txtDes.Text.Trim)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts or updates the zone row, then writes the location changes. On success it shows
    ''' message 1 and closes the form. Exceptions go back to btnSave_Click, which reports them.
    ''' </summary>
    Sub saveZone_Type(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try

            Select Case SaveType
                Case 0  '0:เพิ่ม


                    Dim oZone As New WMS_STD_Master_Datalayer.ms_Zone
                    ' In add mode any existing ID blocks the save, and nothing has been written at
                    ' that point.
                    If oZone.isChckID(txtID.Text) = True Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    End If
                    With New WMS_STD_Master_Datalayer.ms_Zone

                        .Zone_Index = Zone_Index
                        .Zone_Id = txtID.Text.Trim
                        .Description = txtDes.Text.Trim
                        .Insert()

                        Dim objdt As New DataTable
                        ' Locations are written only after the zone row has been inserted. The
                        ' whole in-zone table is sent, including rows loaded from the database and
                        ' rows added in this session.
                        If grdLocation_In_Zone.DataSource IsNot Nothing Then
                            objdt = CType(grdLocation_In_Zone.DataSource, DataTable)
                            objdt.AcceptChanges()
                            .Add_And_Remoe_Location(objdt, _dtRemove, .Zone_Index)
                        End If
                    End With
                    W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
                Case 1 '1:แกไข
                    With New WMS_STD_Master_Datalayer.ms_Zone

                        ' The duplicate check runs only when the ID differs from the loaded one,
                        ' so an unchanged ID is not matched against its own record.
                        If Zone_Type_ID_Old <> txtID.Text.Trim Then
                            If .isExistID(txtID.Text) = True Then
                                W_Language.W_MSG_Information_ByIndex(67)
                                Exit Sub
                            End If
                        End If
                        .Zone_Index = Zone_Index
                        .Zone_Id = txtID.Text.Trim
                        .Description = txtDes.Text.Trim
                        .Update()

                        Dim objdt As New DataTable
                        If grdLocation_In_Zone.DataSource IsNot Nothing Then
                            objdt = CType(grdLocation_In_Zone.DataSource, DataTable)
                            objdt.AcceptChanges()
                            .Add_And_Remoe_Location(objdt, _dtRemove, .Zone_Index)
                        End If


                    End With
                    W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Shared by all numeric range boxes. Handled takes NumbericOnly's result, and a True value
    ''' drops the key.
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRowS.KeyPress, txtRowE.KeyPress, txtRoom.KeyPress, txtLevelS.KeyPress, txtLevelE.KeyPress, txtDepthS.KeyPress, txtDepthE.KeyPress

        Try
            Dim txt As New TextBox
            txt = CType(sender, TextBox)
            e.Handled = CurrencyTextBox.NumbericOnly(txt, e.KeyChar, True)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds extra AND conditions from each non-empty filter box. Text fields match as prefixes,
    ''' with quotes doubled. Number fields pass through Val, so "12a" becomes 12 and non-numeric
    ''' text becomes 0. For example, Room 3 with RowS 2 gives " AND Room =3 AND row &gt;=2".
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim sSerach As String = ""

            If txtLocation.Text <> "" Then
                sSerach &= " AND Location_alias like '" & Replace(txtLocation.Text, "'", "''") & "%' "
            End If

            If txtLock.Text <> "" Then
                sSerach &= " AND lock like '" & Replace(txtLock.Text, "'", "''") & "%' "
            End If

            If txtRoom.Text <> "" Then
                sSerach &= " AND Room =" & Val(txtRoom.Text)
            End If

            If txtRowS.Text <> "" Then
                sSerach &= " AND row >=" & Val(txtRowS.Text)
            End If

            If txtRowE.Text <> "" Then
                sSerach &= " AND row <=" & Val(txtRowE.Text)
            End If

            If txtDepthS.Text <> "" Then
                sSerach &= " AND Depth>=" & Val(txtDepthS.Text)
            End If

            If txtDepthE.Text <> "" Then
                sSerach &= " AND Depth<=" & Val(txtDepthE.Text)
            End If

            If txtLevelS.Text <> "" Then
                sSerach &= " AND Level >=" & Val(txtLevelS.Text)
            End If

            If txtLevelE.Text <> "" Then
                sSerach &= " AND Level <=" & Val(txtLevelE.Text)
            End If

            ' Only the ticked grids are reloaded. Reloading the in-zone grid rebuilds it from the
            ' database, so moves not yet saved disappear from that grid, while _dtRemove keeps its
            ' rows.
            If chk_In_Zone.Checked Then
                getLocation_In_Zone(sSerach)
            End If
            If chk_Out_Zone.Checked Then
                getLocation_Out_Zone(sSerach)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chk_ALL_In_Zone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ALL_In_Zone.CheckedChanged
        Try
            ' Sets every row's tick cell to the state of the select-all box.
            For iCount As Integer = 0 To grdLocation_In_Zone.RowCount - 1
                grdLocation_In_Zone.Rows(iCount).Cells("col_chk_In_Zone").Value = chk_ALL_In_Zone.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chk_ALL_Out_Zone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ALL_Out_Zone.CheckedChanged
        Try
            For iCount As Integer = 0 To grdLocation_Out_Zone.RowCount - 1
                grdLocation_Out_Zone.Rows(iCount).Cells("col_chk_out_Zone").Value = chk_ALL_Out_Zone.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves each ticked out-zone row into the in-zone table. ImportRow keeps the row's IN_Zone
    ''' value of False, which marks it as newly added rather than loaded.
    ''' </summary>
    Private Sub btnAdd_location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_Location.Click
        Try
            Dim oRow As DataRow()
            Dim odt_Out As New DataTable
            Dim odt_In As New DataTable
            odt_Out = CType(grdLocation_Out_Zone.DataSource, DataTable)
            odt_Out.AcceptChanges()
            odt_In = CType(grdLocation_In_Zone.DataSource, DataTable)
            odt_In.AcceptChanges()

            ' Runs against the committed table, so ticks made in the grid are included after
            ' AcceptChanges.
            oRow = odt_Out.Select(" chk=1 ")
            If oRow.Length > 0 Then
                For Each r As DataRow In oRow
                    ' The tick is cleared before copying, so the row arrives in the other grid
                    ' unticked.
                    r("chk") = False
                    odt_In.ImportRow(r)
                    ' Removing rows inside the loop is allowed because the loop walks the array
                    ' returned by Select, not the Rows collection.
                    odt_Out.Rows.Remove(r)
                Next
            End If
            odt_Out.AcceptChanges()
            grdLocation_Out_Zone.DataSource = odt_Out
            lblCount_location_Out_Zone.Text = "จำนวน " & grdLocation_Out_Zone.RowCount.ToString
            lblCount_location_In_Zone.Text = "จำนวน " & grdLocation_In_Zone.RowCount.ToString
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves ticked in-zone rows back to the out-zone grid. Rows loaded from this zone are first
    ''' copied to _dtRemove; rows added in this session simply return. For example, ticking A
    ''' (loaded) and B (added) puts only A in _dtRemove, and both go back to the out grid.
    ''' </summary>
    Private Sub btnDelete_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete_Location.Click
        Try
            Dim oRow As DataRow()
            Dim odt_Out As New DataTable
            Dim odt_In As New DataTable
            odt_In = CType(grdLocation_In_Zone.DataSource, DataTable)
            odt_In.AcceptChanges()
            odt_Out = CType(grdLocation_Out_Zone.DataSource, DataTable)
            odt_Out.AcceptChanges()


            oRow = odt_In.Select(" chk=1 AND IN_Zone=True ")
            ' Clone copies the columns without rows, so _dtRemove can accept ImportRow from the
            ' in-zone table.
            If Not _dtRemove.Columns.Contains("IN_Zone") Then
                _dtRemove = odt_In.Clone
            End If
            If oRow.Length > 0 Then
                For Each r As DataRow In oRow
                    _dtRemove.ImportRow(r)
                Next
            End If

            ' This second Select must run after the copy to _dtRemove, because the loop below
            ' clears chk and removes the rows.
            oRow = odt_In.Select(" chk=1 ")
            If oRow.Length > 0 Then
                For Each r As DataRow In oRow
                    r("chk") = False
                    odt_Out.ImportRow(r)
                    odt_In.Rows.Remove(r)
                Next
            End If
            odt_In.AcceptChanges()
            grdLocation_In_Zone.DataSource = odt_In
            ' Both counts are refreshed, since each move changes the row counts of both grids.
            lblCount_location_Out_Zone.Text = "จำนวน " & grdLocation_Out_Zone.RowCount.ToString
            lblCount_location_In_Zone.Text = "จำนวน " & grdLocation_In_Zone.RowCount.ToString
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
