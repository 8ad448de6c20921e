''' <summary>
''' Lets the user assign a comma-separated score to each storage location, made of a warehouse
''' number, a room number, a lock number and a per-cell alias. Loading the form fills the cascading
''' warehouse, room and lock combos. Choosing a lock lists its rows in dgvRow. Clicking a row builds
''' the depth-by-level grid dgvDL and shows the existing scores. btnCreateScore then writes the
''' composed score for every filled cell. The shared fields carry state between these steps, so a
''' lock must be chosen before a row is clicked, and a row must be clicked before scores are
''' created.
''' </summary>
Public Class frmScore
    ''' <summary>
    ''' These four fields hold the parts of the most recently parsed score; the row click overwrites
    ''' them for every location it reads, so they keep the last location's values.
    ''' </summary>
    Private WH_Score As String = ""
    Private Room_Score As String = ""
    Private Lock_Score As String = ""
    Private Alias_Score As String = ""
    ''' <summary>
    ''' Set when a lock is chosen and reused by dgvRow_CellClick for its depth, level and score
    ''' queries.
    ''' </summary>
    Private Warehouse As String
    Private Room As String
    Private Lock As String
    ''' <summary>
    ''' Set by a row click and used to size dgvDL; btnCreateScore loops over the same bounds, so
    ''' they must match the grid's current layout. Both are zero until a row is clicked, so the save
    ''' loops add nothing.
    ''' </summary>
    Private NumDepth, NumLevel As Integer


#Region "Method"

    ''' <summary>
    ''' The order matters: rooms are looked up by the selected warehouse, and locks by the selected
    ''' warehouse and room. Any error is rethrown to the Load handler, which shows it.
    ''' </summary>
    Sub SetUpFrom()
        Try
            SetWareHouseCb()
            SetRoomCb(cboWarehouse.SelectedValue.ToString.Trim)
            SetLockCb(cboWarehouse.SelectedValue.ToString.Trim, CStr(cboRoom.SelectedValue))

        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every warehouse by searching with empty criteria and binds Description for display and
    ''' Warehouse_Index as the value. It also adds the numbers 1..N to cboWHScore, where N is the
    ''' warehouse count: three warehouses give the choices 1, 2 and 3.
    ''' </summary>
    Sub SetWareHouseCb()
        Dim dao As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.Data_Grid_View)
        Dim dt As New DataTable
        Try
            dao.SearchData_Click("", "")
            dt = dao.DataTable
            cboWarehouse.BeginUpdate()
            cboWarehouse.BeginUpdate()
            cboWarehouse.Items.Clear()
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each dr As DataRow In dt.Rows
                    cboWarehouse.DataSource = dt
                    cboWarehouse.DisplayMember = "Description"
                    cboWarehouse.ValueMember = "Warehouse_Index"
                    i += 1
                    cboWHScore.Items.Add(i)
                Next
            End If
            cboWarehouse.EndUpdate()
            cboWarehouse.EndUpdate()

        Catch ex As Exception
            Throw (ex)
        Finally
            dt = Nothing
            dao = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the rooms of one warehouse and refills cboRScore with 1..N, where N is the room count.
    ''' When the warehouse has no rooms, both room and lock are unbound, so locks from the previous
    ''' warehouse do not stay on screen.
    ''' </summary>
    Sub SetRoomCb(ByVal WareHouse As String)
        Dim dao As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.Data_Grid_View)
        Dim dt As New DataTable
        Try
            dao.SelectByWareHouse(WareHouse)

            dt = dao.DataTable
            cboRoom.BeginUpdate()
            cboRScore.BeginUpdate()
            cboRScore.Items.Clear()
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each dr As DataRow In dt.Rows
                    cboRoom.DataSource = dt
                    cboRoom.DisplayMember = "Description"
                    cboRoom.ValueMember = "Room_Index"
                    i += 1
                    cboRScore.Items.Add(i)
                Next
            Else
                cboRoom.DataSource = Nothing
                cboLock.DataSource = Nothing
            End If
            cboRoom.EndUpdate()
            cboRScore.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            dao = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the locks of a warehouse and room, using the Lock column as both display and value.
    ''' cboLScore is refilled with 1..N, where N is the lock count, or the lock combo is unbound
    ''' when nothing is found.
    ''' </summary>
    Sub SetLockCb(ByVal Warehouse As String, ByVal Room As String)
        Dim dao As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Data_Grid_View)
        Dim dt As New DataTable
        Try
            dao.SelectLock(Warehouse, Room)
            dt = dao.DataTable
            cboLock.BeginUpdate()
            cboLScore.BeginUpdate()
            cboLScore.Items.Clear()
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each dr As DataRow In dt.Rows
                    cboLock.DisplayMember = "Lock"
                    cboLock.ValueMember = "Lock"
                    cboLock.DataSource = dt
                    i += 1
                    cboLScore.Items.Add(i)
                Next
            Else
                cboLock.DataSource = Nothing
            End If
            cboLock.EndUpdate()
            cboLScore.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            dao = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills dgvRow with one row per Row value that the location query returns for the given
    ''' warehouse, room and lock.
    ''' </summary>
    Private Sub SetRowSelectLocation(ByVal Warehouse As String, ByVal Room As String, ByVal Lock As String)

        Dim Room1 As New List(Of String)
        Dim Room2 As New List(Of String)

        Dim dao As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Data_Grid_View)
        Dim dt As New DataTable
        Try
            dao.SelectRow(Warehouse, Room, Lock)
            dt = dao.DataTable
            ' Clearing first removes the rows of the previously selected lock.
            dgvRow.Rows.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                dgvRow.Rows.Add()
                dgvRow.Rows(i).Cells("Row").Value = dt.Rows(i).Item("Row").ToString

            Next
            dgvRow.Update()
            dgvRow.Refresh()

        Catch ex As Exception
            Throw ex
        Finally
            dao = Nothing
            dt = Nothing
        End Try

    End Sub
#End Region

#Region "Event "
    Private Sub cboWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWarehouse.SelectedIndexChanged
        Try
            ' If no warehouse is selected, SelectedValue is Nothing and ToString throws; the catch
            ' below shows that as an error message.
            Dim WareHouse As String = cboWarehouse.SelectedValue.ToString()
            SetRoomCb(WareHouse)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub cboRoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoom.SelectedIndexChanged
        Try
            ' SelectedValue is Nothing while the room list is empty or unbound, for example after
            ' SetRoomCb clears it, so the lock reload is skipped.
            If cboRoom.SelectedValue Is Nothing Then Exit Sub
            Dim Room As String = cboRoom.SelectedValue.ToString
            Dim WareHouse As String = cboWarehouse.SelectedValue.ToString
            SetLockCb(WareHouse, Room)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnCreateScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateScore.Click
        Try

            ' All three score parts are required, because each one becomes a field of the stored
            ' score string.
            If cboWHScore.Text = "" _
                OrElse cboRScore.Text = "" _
                OrElse cboLScore.Text = "" _
                Then
                MessageBox.Show("Please Check Score")
                Exit Sub
            End If
            Dim _List_Score As New List(Of WMS_STD_Master_Datalayer.ms_Location)
            Dim Detail_Score As String = ""
            ' Walks depth columns, then level rows, in the same layout that dgvDL_CellClick built.
            For i As Integer = 1 To NumDepth
                For j As Integer = 1 To NumLevel
                    ' An empty hidden index cell means no location was found at that depth and
                    ' level, so no record is produced for it.
                    If dgvDL.Rows(j - 1).Cells("ColIndex" & i & "").Value Is Nothing Then Continue For
                    Dim _Location As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Data_Grid_View)
                    With _Location
                        .Location_Index = dgvDL.Rows(j - 1).Cells("ColIndex" & i & "").Value.ToString
                        Alias_Score = dgvDL.Rows(j - 1).Cells("Depth" & i & "").Value.ToString
                        ' Warehouse score 2, room score 1, lock score 3 and alias A give
                        ' "2,1,3,A". This is the same format the row click splits apart.
                        Detail_Score = cboWHScore.Text & "," & cboRScore.Text & "," & cboLScore.Text & "," & Alias_Score
                        .score = Detail_Score
                    End With


                    _List_Score.Add(_Location)
                Next
            Next


            ' Every collected location is saved in one ScoreTransaction call. A non-empty returned
            ' message selects information message 1, and an empty one selects message 2.
            Dim _UpdateScore As New WMS_STD_Master_Datalayer.ScoreTransaction(WMS_STD_Master_Datalayer.ScoreTransaction.enuOperation_Type.Save, _List_Score)
            Dim _Message As String = ""
            _Message = _UpdateScore.SaveData()

            _UpdateScore = Nothing

            If _Message <> "" Then
                W_Language.W_MSG_Information_ByIndex(1)
            Else
                W_Language.W_MSG_Information_ByIndex(2)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboLock_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLock.SelectedValueChanged

        Try


            If cboLock.SelectedValue Is Nothing Then Exit Sub
            ' Warehouse, room and lock are stored in fields so that the later row click can query
            ' the same place; Convert.ToString gives an empty string rather than throwing when no
            ' warehouse is selected.
            Warehouse = Convert.ToString(cboWarehouse.SelectedValue)
            Room = cboRoom.SelectedValue.ToString
            Lock = cboLock.SelectedValue.ToString

            '*** Set Row by Select Lock 
            SetRowSelectLocation(Warehouse, Room, Lock)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub dgvRow_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRow.CellClick
        ' The row is read from CurrentRow rather than from the event arguments.
        Dim Row As String = dgvRow.Rows(dgvRow.CurrentRow.Index).Cells("Row").Value.ToString
        Dim dao As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Data_Grid_View)
        Dim dt As New DataTable
        Try
            '*** Set Depth, Level
            dao.SelectDepth_Level(Warehouse, Room, Row)
            dt = dao.DataTable
            ' The depth and level counts come from the first result row and are converted from
            ' text to Integer. If the query returns no rows, Rows(0) throws and the error is
            ' shown.
            NumDepth = dt.Rows(0).Item("NumDepth").ToString
            NumLevel = dt.Rows(0).Item("NumLevel").ToString
            '*** SET DATAGRIDVIEW
            If dgvDL.ColumnCount > 0 Then
                dgvDL.Update()
                dgvDL.Columns.Clear()
            End If

            Dim colLevel As New DataGridViewTextBoxColumn
            dgvDL.Columns.AddRange(New DataGridViewColumn() {colLevel})
            Dim headerStyle As New DataGridViewCellStyle
            headerStyle.BackColor = System.Drawing.SystemColors.Control
            colLevel.DefaultCellStyle = headerStyle
            colLevel.HeaderText = ""
            colLevel.Name = "Level"
            colLevel.Width = 50
            colLevel.ReadOnly = True
            ' Each depth adds an editable alias column, DepthN, followed by a hidden ColIndexN
            ' that holds the location index. With NumDepth 2 the order is Level, Depth1,
            ' ColIndex1, Depth2, ColIndex2.
            For i As Integer = 1 To NumDepth

                Dim colDepth As New DataGridViewTextBoxColumn
                dgvDL.Columns.AddRange(New DataGridViewColumn() {colDepth})
                colDepth.HeaderText = "ลึก " & i & ""
                colDepth.Width = 70
                colDepth.Name = "Depth" & i & ""

                Dim colColIndex As New DataGridViewTextBoxColumn
                dgvDL.Columns.AddRange(New DataGridViewColumn() {colColIndex})
                colColIndex.HeaderText = ""
                colColIndex.Name = "ColIndex" & i & ""
                colColIndex.Width = 50
                colColIndex.ReadOnly = True
                colColIndex.Visible = False

            Next
            If dgvDL.RowCount > 0 Then
                dgvDL.Update()
                dgvDL.Rows.Clear()
            End If
            ' One grid row per level, so level j sits at row index j-1, which btnCreateScore
            ' relies on.
            For j As Integer = 1 To NumLevel
                dgvDL.Rows.Add()
                dgvDL.Rows(j - 1).Cells("Level").Value = "ชั้น " & j & ""

            Next
            '*** SET VALUE
            Dim row_dao As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Data_Grid_View)
            Dim dt_row As New DataTable
            For i As Integer = 1 To NumDepth
                For j As Integer = 1 To NumLevel
                    ' One query per depth and level cell; when a location exists, only the first
                    ' result row is used.
                    row_dao.SelectViewScore(Warehouse, Room, Row, i, j)
                    dt_row = row_dao.DataTable
                    For Each dr As DataRow In dt_row.Rows
                        With dgvDL
                            dgvDL.Rows(j - 1).Cells("ColIndex" & i & "").Value = dt_row.Rows(0).Item("Location_Index").ToString
                            Dim Score As String = dt_row.Rows(0).Item("Score").ToString
                            If Score <> "" Then
                                Dim stringSeparators() As Char = {","c}
                                ' A stored score must split into at least four comma-separated
                                ' parts, or the indexing below throws and the error is shown. For
                                ' example, "2,1,3,A" gives warehouse 2, room 1, lock 3 and alias
                                ' A.
                                Dim str As String() = Score.Trim.Split(stringSeparators)
                                WH_Score = str(0)
                                Room_Score = str(1)
                                Lock_Score = str(2)
                                Alias_Score = str(3)
                            Else
                                WH_Score = ""
                                Room_Score = ""
                                Lock_Score = ""
                                Alias_Score = ""
                            End If

                            dgvDL.Rows(j - 1).Cells("Depth" & i & "").Value = Alias_Score
                            ' The combos are overwritten for each location found, so after the
                            ' loops they show the last location's parts, or blanks if that
                            ' location had no score.
                            cboWHScore.Text = WH_Score
                            cboRScore.Text = Room_Score
                            cboLScore.Text = Lock_Score

                        End With
                    Next
                Next

            Next

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            dao = Nothing
            dt = Nothing
        End Try
    End Sub

#End Region

    Private Sub frmGenScoreManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim W_Language As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Eng)

            ' Translates the form text and both grids' column headers before the combos are
            ' filled.
            W_Language.SwitchLanguage(Me, -10)
            W_Language.SW_Language_Column(Me, dgvRow, -10)
            W_Language.SW_Language_Column(Me, dgvDL, -10)

            ' Fills the warehouse, room and lock combos; any failure is shown as an error message.
            SetUpFrom()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

End Class
