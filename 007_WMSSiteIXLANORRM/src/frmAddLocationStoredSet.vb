' A location picker dialog: it lists locations from the data layer, leaving out any already in the
' DataTable supplied through the DataTable property, and narrows the list by the optional filters
' the user ticks. On load it applies the language, runs an initial search and then binds the zone
' list. The search handler builds SQL condition text, and the grid loader puts an exclusion clause
' built from the supplied table's Location_Index values in front of it. Select copies the ticked
' grid rows into a fresh table exposed through DataTable. Any other close empties that table, so
' the caller gets rows only after Select.
Imports WMS_STD_Formula
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer


Public Class frmAddLocationStoredSet

    Private _Customer_Indexs As String
    Property Customer_Indexs_()
        Set(ByVal value)
            _Customer_Indexs = value
        End Set
        Get
            Return _Customer_Indexs
        End Get
    End Property

    Private _frmLocationStordSet As frmLocationStoredSet
    ''' <summary>
    ''' Set only by the Select button, so that FormClosing knows the rows in _datatable are a real
    ''' selection and must be kept.
    ''' </summary>
    Private bool As Boolean = False

    ''' <summary>
    ''' Holds the caller's rows on the way in, which are locations to exclude from the search. On
    ''' the way out it holds the rows the user chose.
    ''' </summary>
    Private _datatable As DataTable = New DataTable

    Public Property DataTable As DataTable
        Get
            Return _datatable
        End Get
        Set(ByVal value As DataTable)
            _datatable = value
        End Set
    End Property

    Private Sub frmAddLocationStoredSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim loadLanguage As W_Language = New W_Language
            loadLanguage.SwitchLanguage(Me, -10)

            ' The initial search runs before getZone binds cboZone, so on first load a zone filter
            ' would read the combo's text from before binding.
            btnSearch_Click(sender, e)
            grdSelectLocation.ClearSelection()
            getZone()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub getZone()
        Dim db As New ms_Zone
        Dim dtwTemp As New DataTable
        Try
            db.GetAllAsDataTable()
            dtwTemp = db.DataTable.Clone()

            ' Adds a fixed first row ahead of the real zones. Its three values fill the cloned
            ' columns in order.
            dtwTemp.Rows.Add("0010000000000", "000", "ไม่ระบุ")

            For Each drwOrgin As DataRow In db.DataTable.Rows
                dtwTemp.Rows.Add(drwOrgin.ItemArray)
            Next

            If dtwTemp.Rows.Count > 0 Then
                With cboZone

                    .ValueMember = "Zone_Index"
                    .DisplayMember = "Description"
                    .DataSource = dtwTemp

                End With
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim strWhere As String = ""

            ' Each ticked filter appends one clause that starts with AND, and single quotes are
            ' doubled inside the literal. Location is a contains match, Room and Zone description
            ' are exact matches, and each BETWEEN range is inclusive of both quoted bounds.
            If chkLocation.Checked = True Then strWhere &= String.Format("AND ms_Location.Location_alias LIKE '%{0}%' ", txtLocation.Text.Trim.Replace("'", "''"))
            If chkLock.Checked = True Then strWhere &= String.Format("AND ms_Location.Lock BETWEEN '{0}' AND '{1}' ", txtLockFirst.Text.Replace("'", "''"), txtLockSecond.Text.Replace("'", "''"))
            If chkRow.Checked = True Then strWhere &= String.Format("AND ms_Location.Row BETWEEN '{0}' AND '{1}' ", txtRowFirst.Text.Replace("'", "''"), txtRowSecond.Text.Replace("'", "''"))
            If chkLevel.Checked = True Then strWhere &= String.Format("AND ms_Location.Level BETWEEN '{0}' AND '{1}' ", txtLevelFirst.Text.Replace("'", "''"), txtLevelSecond.Text.Replace("'", "''"))
            If chkZone.Checked = True Then strWhere &= String.Format("AND ms_Zone.Description = '{0}' ", cboZone.Text.Replace("'", "''"))
            If chkRoom.Checked = True Then strWhere &= String.Format("AND ms_Location.Room = '{0}' ", txtRoom.Text.Trim.Replace("'", "''"))

            grdSettingReservLocationLoad(strWhere)

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub grdSettingReservLocationLoad(Optional ByVal strWhere As String = "")
        Dim dtbLocation As DataTable
        Dim db As New ms_Customer_SugguestLocation(ms_Customer_SugguestLocation.enuOperation_Type.SEARCH)

        Dim CustomerIndex As String = ""
        Dim index As Integer = 0
        Dim max_index As Integer = _datatable.Rows.Count

        Try

            ' Builds a quoted, comma-separated list. For example, indexes L1 and L2 give
            ' 'L1','L2'. The counter leaves out the comma after the last item.
            For Each drw As DataRow In _datatable.Rows
                index = index + 1
                CustomerIndex &= "'"

                CustomerIndex &= drw("Location_Index") & "'"
                If index <> max_index Then
                    CustomerIndex &= ","
                End If
            Next


            ' An empty caller table gives an empty list, so only the user's filters are passed on,
            ' because NOT IN () would not be valid.
            If CustomerIndex <> String.Empty Then
                db.GetLocation_Zone(String.Format("AND Location_Index NOT IN ({0}) ", CustomerIndex) & strWhere)
            Else
                db.GetLocation_Zone(strWhere)
            End If
            dtbLocation = db.DataTable
            grdSelectLocation.DataSource = dtbLocation

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' This empties the table the caller supplied before the new selection is built. The grid
        ' is bound to a separate table, so the ticked rows are still read correctly.
        _datatable.Rows.Clear()
        Try
            ' The grid's table must have a boolean chkSelect column. Ticks made by hand or by
            ' chkAll are what the filter picks up.
            Dim selectedRows() As DataRow = CType(grdSelectLocation.DataSource, DataTable).Select("chkSelect = true")
            ' Swaps in a new table with the grid's columns, so ItemArray copies line up column for
            ' column.
            _datatable = CType(grdSelectLocation.DataSource, DataTable).Clone
            If selectedRows.Length > 0 Then
                For Each drw As DataRow In selectedRows
                    _datatable.Rows.Add(drw.ItemArray)
                Next
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        Finally
            bool = True
            Me.Close()
        End Try

    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        Dim i As Integer
        Try
            If grdSelectLocation.Rows.Count > 0 Then
                For i = 0 To (grdSelectLocation.Rows.Count - 1)
                    grdSelectLocation.Rows(i).Cells("chkSelect").Value = chkAll.Checked
                Next
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmAddLocationStoredSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Exit, or closing the window any other way, leaves the flag False. The caller then
            ' sees an empty table.
            If bool = False Then
                _datatable.Rows.Clear()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub SetnumRows()
        Dim rowcount = 0
        Try
            rowcount = grdSelectLocation.Rows.Count
            If rowcount > 0 Then
                ' The row count is inserted twice, between message fragments fetched by code. Zero
                ' rows shows a separate message.
                lblCountRows.Text = GetMessage_Data("400028") & " " & rowcount & GetMessage_Data("400029") & rowcount & GetMessage_Data("400030")
            Else
                lblCountRows.Text = GetMessage_Data("400031")
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Adding or removing grid rows, including a rebind from a search, refreshes the count label.
    ''' </summary>
    Private Sub grdSelectLocation_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdSelectLocation.RowsRemoved
        Try
            SetnumRows()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdSelectLocation_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdSelectLocation.RowsAdded
        Try
            SetnumRows()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Public Overloads Sub Dispose()
        Try
            ' Drops the table reference before the base form disposal runs.
            _datatable = Nothing
            MyBase.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
