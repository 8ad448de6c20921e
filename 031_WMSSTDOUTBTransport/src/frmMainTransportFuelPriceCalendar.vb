''' <summary>
''' Shows fuel price calendar records in a grid and lets the user add, edit, delete and search them.
''' Each action creates a ms_TransportFuelPrice data layer object with a Search or Delete operation
''' type. The action binds the returned DataTable to the grid, then fills col_Seq with 1-based row
''' numbers. Add and edit open frmViewTransportFuelPrice modally, passing SaveType 0 or 1 and, for
''' edits, the selected row's key. The grid is then reloaded through
''' getSearchTransportFuelPriceCalendar, so the current search key still applies.
''' </summary>
Public Class frmMainTransportFuelPriceCalendar

    Public SaveType As Integer = 0
    Private _TransportFuelPriceCalendar_Index As String
    Public Property TransportFuelPriceCalendar_Index() As String
        Get
            Return Me._TransportFuelPriceCalendar_Index
        End Get
        Set(ByVal value As String)
            Me._TransportFuelPriceCalendar_Index = value
        End Set
    End Property

    Private Sub frmMainTransportFuelPriceCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only columns defined on the grid are shown. The code reads col_Seq and
        ' col_TransportFuelPriceCalendar_Index by name, so both columns must exist on the grid.
        Me.grdTransportFuelPriceCalendar.AutoGenerateColumns = False
        ' Selects the first search criterion, which is the only case
        ' getSearchTransportFuelPriceCalendar handles (Setup_Year).
        cboSearchCarrie.SelectedIndex = 0
        Dim objDatabase As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice.enuOperation_Type.Search)

        Dim dt As DataTable = New DataTable
        ' An empty criterion string loads every record, and the result is read back through
        ' GetDataTable.
        objDatabase.getTransportFuelPriceCalendar("")
        dt = objDatabase.GetDataTable

        ' When no rows come back, the grid is left as it was and nothing is bound.
        If dt.Rows.Count > 0 Then
            grdTransportFuelPriceCalendar.DataSource = Nothing
            If dt.Rows.Count > 0 Then
                grdTransportFuelPriceCalendar.DataSource = dt
                ' The rows were just bound with no sort, so grid row i matches table row i. For
                ' example, three rows are numbered "1", "2" and "3".
                For i As Integer = 0 To dt.Rows.Count - 1
                    grdTransportFuelPriceCalendar.Rows(i).Cells("col_Seq").Value = CStr(i + 1)
                Next
            End If
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim frmAdd As New frmViewTransportFuelPrice
        frmAdd.SaveType = 0
        frmAdd.ShowDialog()
        ' The grid refreshes after the dialog closes, whether or not anything was saved.
        Me.getSearchTransportFuelPriceCalendar()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try

            Dim Result As Boolean = False
            Dim dt As DataTable = New DataTable
            Dim TransportFuelPriceCalendar_Index As String = ""

            ' Only an empty grid is rejected. Otherwise the row under CurrentRow is the one
            ' deleted.
            If grdTransportFuelPriceCalendar.Rows.Count = 0 Then
                '=เลือกข้อมูลที่ต้องการลบ
                WMS_STD_Master.W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If

            If WMS_STD_Master.W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then

                Dim objTransportFuelPrice As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice.enuOperation_Type.Delete)
                ' The key comes from the current row. Any exception here or in the delete is shown
                ' by the Catch below.
                TransportFuelPriceCalendar_Index = grdTransportFuelPriceCalendar.Rows(grdTransportFuelPriceCalendar.CurrentRow.Index).Cells("col_TransportFuelPriceCalendar_Index").Value.ToString
                Result = objTransportFuelPrice.DeleteTransportFuelPriceCalendar_Master(TransportFuelPriceCalendar_Index)

                If Result = True Then
                    ' After a successful delete, the grid is unbound and reloaded with all
                    ' records, using the same Delete-typed object. This reload ignores the search
                    ' key, unlike add and edit.
                    grdTransportFuelPriceCalendar.DataSource = Nothing
                    objTransportFuelPrice.getTransportFuelPriceCalendar("")
                    dt = objTransportFuelPrice.GetDataTable
                    ' If no records remain, the grid stays unbound and empty.
                    If dt.Rows.Count > 0 Then
                        grdTransportFuelPriceCalendar.DataSource = dt
                        For i As Integer = 0 To dt.Rows.Count - 1
                            grdTransportFuelPriceCalendar.Rows(i).Cells("col_Seq").Value = CStr(i + 1)
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            Dim dt As DataTable = New DataTable
            If Not grdTransportFuelPriceCalendar.Rows.Count = 0 Then
                Dim frmAdd As New frmViewTransportFuelPrice

                frmAdd.SaveType = 1
                ' The dialog receives SaveType 1 and the selected row's key.
                frmAdd.TransportFuelPriceCalendar_Index = grdTransportFuelPriceCalendar.Rows(grdTransportFuelPriceCalendar.CurrentRow.Index).Cells("col_TransportFuelPriceCalendar_Index").Value.ToString
                frmAdd.ShowDialog()
                Me.getSearchTransportFuelPriceCalendar()
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getSearchTransportFuelPriceCalendar()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub getSearchTransportFuelPriceCalendar()
        ' With an empty key the criterion stays empty and every record is listed.
        Dim WhereCriteria As String = ""
        If txtSearchKey.Text.Trim <> "" Then
            Select Case cboSearchCarrie.SelectedIndex
                Case 0
                    ' A non-numeric key shows a message and exits before the grid is touched.
                    If Not IsNumeric(txtSearchKey.Text.Trim) Then
                        WMS_STD_Master.W_Language.W_MSG_Information("ระบุเป็นตัวเลขเท่านั้น")
                        Exit Sub
                    End If
                    ' Single quotes are doubled to keep the value inside the SQL literal. For
                    ' example, a key of 2024 gives " and Setup_Year = '2024' ".
                    WhereCriteria += " and Setup_Year = '" + txtSearchKey.Text.Replace("'", "''").Trim + "' "
            End Select
        End If
        Dim SearchData As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice.enuOperation_Type.Search)
        SearchData.SearchTransportFuelPrice_Calendar(WhereCriteria)
        If grdTransportFuelPriceCalendar.Rows.Count > 0 Then
            grdTransportFuelPriceCalendar.DataSource = Nothing
        End If
        ' This method binds the DataTable property, whereas the other loads call GetDataTable.
        grdTransportFuelPriceCalendar.DataSource = SearchData.DataTable
        Dim dt As New DataTable
        ' The DataSource is read back as a DataTable, so its row count drives the numbering below.
        dt = grdTransportFuelPriceCalendar.DataSource
        For i As Integer = 0 To dt.Rows.Count - 1
            grdTransportFuelPriceCalendar.Rows(i).Cells("col_Seq").Value = CStr(i + 1)
        Next
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        ' Enter runs the same search as btnSearch_Click, but outside that handler's Try/Catch.
        If e.KeyCode = Keys.Enter Then
            Me.getSearchTransportFuelPriceCalendar()
        End If
    End Sub
End Class
