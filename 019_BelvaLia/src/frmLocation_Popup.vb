''' <summary>
''' A location picker dialog: on load it fills the grid with locations filtered by a fixed status,
''' and the user can search by one of five columns, tick rows and confirm. Searches run through
''' getSelectData, which passes the new rows through GetRowSelected so that rows already ticked stay
''' at the top of the grid. Confirming copies the ticked rows into dtSelect_Location and closes the
''' form, and the caller reads them back through DTtemp. Every handler catches its own exceptions
''' and shows them through W_MSG_Error.
''' </summary>
Public Class frmLocation_Popup


    ''' <summary>
    ''' Holds the rows the user confirmed. It is built from the grid's schema on the first confirm
    ''' and returned through DTtemp after the form closes.
    ''' </summary>
    Private dtSelect_Location As New DataTable
#Region "Foer Load Center Form"
    Private Sub frmLocation_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            grdPopupList_location.AutoGenerateColumns = False

            ' The criteria string starts with " and" because it is appended to the data layer's
            ' own query, the same way the search criteria are.
            Dim dlLocation As New BelvaLia_Datalayer.ml_Datalayer_Popup
            Dim dtLocation As New DataTable

            dlLocation.getLocation_case(" and status_id = 12345")

            dtLocation = dlLocation.DataTable()
            grdPopupList_location.DataSource = dtLocation

            ' Index 0 selects the Location_Alias search in getSelectData. If the combo box has no
            ' items this throws, and the Catch below shows the error.
            cboLocation_serch.SelectedIndex = 0

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Fuction Get Select"
    Private Sub getSelectData()
        Try
            Dim dlLocation As New BelvaLia_Datalayer.ml_Datalayer_Popup
            Dim dtLocation As New DataTable
            Dim criteria As String = ""
            ' Only one condition is ever built, chosen by the combo index. Single quotes are
            ' doubled so the typed text stays inside the quoted LIKE literal, and the trailing %
            ' makes it a prefix match. Unlike the load, the search criteria carry no status_id
            ' condition.
            If Trim(txtLocation.Text) <> "" Then
                Select Case cboLocation_serch.SelectedIndex
                    Case 0
                        criteria &= " AND Location_Alias Like '" & txtLocation.Text.Trim.Replace("'", "''") & "%'"
                    Case 1
                        criteria &= " AND Warehouse_Name Like '" & txtLocation.Text.Trim.Replace("'", "''") & "%'"
                    Case 2
                        criteria &= " AND Room_Name Like '" & txtLocation.Text.Trim.Replace("'", "''") & "%'"
                    Case 3
                        criteria &= " AND Lock Like '" & txtLocation.Text.Trim.Replace("'", "''") & "%'"
                    Case 4
                        criteria &= " AND Zone_Name Like '" & txtLocation.Text.Trim.Replace("'", "''") & "%'"
                End Select
            Else
                WMS_STD_Master.W_Language.W_MSG_Information("กรุณาใส่ข้อมูลที่ต้องการค้นหา")
                Exit Sub
            End If


            ' With blank text the message is shown and no query is run.
            dlLocation.getLocation_case(criteria)

            grdPopupList_location.DataSource = GetRowSelected(dlLocation.DataTable())

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Returns podtData with the grid's currently ticked rows kept. For example, if A and B are
    ''' ticked and the new search returns A and C, the result is B, A, C: the ticked rows come first
    ''' without duplicates.
    ''' </summary>
    Private Function GetRowSelected(podtData As DataTable) As DataTable
        Try
            Dim maryGrandData() As DataRow
            Dim maryChkData() As DataRow
            Dim mdtGrid As New DataTable
            Dim mdtMerge As New DataTable
            Dim mdtdatasel As New DataTable
            Dim maryDataMerge() As DataRow
            ' AcceptChanges commits pending row edits, so the Co_chk filter reads the current
            ' checkbox values.
            CType(grdPopupList_location.DataSource, DataTable).AcceptChanges()

            mdtGrid = CType(grdPopupList_location.DataSource, DataTable)
            maryGrandData = mdtGrid.Select("Co_chk=1")

            ' With nothing ticked, merging an empty clone only adds any grid columns that podtData
            ' lacks, such as Co_chk, so the grid's columns still bind.
            If maryGrandData.Length = 0 Then
                mdtGrid = mdtGrid.Clone
                podtData.Merge(mdtGrid)
                Return podtData
            End If

            mdtdatasel = mdtGrid.Clone
            maryChkData = mdtGrid.Select("Co_chk=1")
            Dim maryDel() As DataRow
            Dim mdnewRow As DataRow
            If maryChkData.Length > 0 Then
                For Each dr As DataRow In maryChkData
                    mdnewRow = mdtGrid.NewRow
                    mdnewRow.ItemArray = dr.ItemArray.Clone
                    mdtdatasel.Rows.Add(dr.ItemArray)
                Next
            End If


            ' mdtMerge has podtData's schema plus the ticked rows, and it is the source of the
            ' rows reinserted below.
            mdtMerge = podtData.Clone
            mdtMerge.Merge(mdtdatasel)

            podtData.Merge(mdtdatasel)

            maryDataMerge = mdtMerge.Select("Co_chk=1")

            For Each drChk As DataRow In maryDataMerge
                ' Every row with a ticked Location_Index is removed from podtData. This covers
                ' both the copy returned by the search and the copy merged in above, so each
                ' ticked location appears exactly once after reinsertion.
                maryDel = podtData.Select("isnull(Location_Index,'') = '" & drChk("Location_Index").ToString & "'")
                If maryDel.Length > 0 Then
                    For Each dDel As DataRow In maryDel
                        podtData.Rows.Remove(dDel)
                    Next
                End If
            Next

            ' Each row goes in at index 0, so the ticked rows end up in reverse order at the top
            ' of the table.
            For Each dr As DataRow In maryDataMerge
                mdnewRow = podtData.NewRow
                mdnewRow.ItemArray = dr.ItemArray.Clone
                If podtData.Rows.Count > 0 Then
                    podtData.Rows.InsertAt(mdnewRow, 0)
                Else
                    podtData.Rows.Add(dr.ItemArray)
                End If
            Next

            Return podtData
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

    Private Sub btnSerch_location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerch_location.Click
        Try
            getSelectData()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Co_chk cell on every grid row to match the header checkbox.
    ''' </summary>
    Private Sub chkall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkall.CheckedChanged
        Try
            Dim i As Integer
            If chkall.Checked = True Then
                For i = 0 To (grdPopupList_location.Rows.Count - 1) Step 1
                    grdPopupList_location.Rows(i).Cells("Co_chk").Value = True
                Next
            Else
                For i = 0 To (grdPopupList_location.Rows.Count - 1) Step 1
                    grdPopupList_location.Rows(i).Cells("Co_chk").Value = False
                Next
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnselect_Location_Click(sender As System.Object, e As System.EventArgs) Handles btnselect_Location.Click
        Try
            Dim drchk() As DataRow
            Dim dtLocation As New DataTable

            Dim dr As DataRow
            CType(grdPopupList_location.DataSource, DataTable).AcceptChanges()

            dtLocation = CType(grdPopupList_location.DataSource, DataTable)
            drchk = dtLocation.Select("Co_chk=1")

            ' A clone is taken only when no rows are held yet. If the caller set DTtemp with rows,
            ' the ticked rows are appended to that table instead.
            If dtSelect_Location.Rows.Count = 0 Then dtSelect_Location = dtLocation.Clone

            For Each dr In drchk
                dtSelect_Location.Rows.Add(dr.ItemArray)
            Next
            Me.Close()
            Exit Sub
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub frmLocation_Popup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtLocation_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLocation.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                getSelectData()
                ' The box is cleared after each search, so pressing Enter again straight away
                ' shows the empty-input message.
                txtLocation.Text = ""
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Lets the caller preload the selection table before showing the form and read the confirmed
    ''' rows after it closes.
    ''' </summary>
    Public Property DTtemp() As DataTable
        Get
            Return dtSelect_Location
        End Get
        Set(ByVal value As DataTable)
            dtSelect_Location = value
        End Set
    End Property
End Class
