' Lists fuel price gap records in a grid and lets the user add, edit, delete and search them. On
' load, and after every add or edit dialog or successful delete, GetDataFuelGap rebinds the full
' list. Add and edit open frmAddTransportFuelPrice as a modal dialog, with SaveType 0 or 1; edit
' also passes the selected row's col_TransportFuelPriceGap_Index. Search filters by a number, read
' according to the combo choice. Both loaders renumber col_Seq from 1 after binding.
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master.W_Language

Public Class frmMainTransportFuelPriceGap

    Public SaveType As Integer = 0 '0 = Insert New Data, 1 = Update Data

    Private _TransportFuelPriceGap_Index As String
    Public Property TransportFuelPriceGap_Index() As String
        Get
            Return Me._TransportFuelPriceGap_Index
        End Get
        Set(ByVal value As String)
            Me._TransportFuelPriceGap_Index = value
        End Set
    End Property

    Private Sub frmMainTransportFuelPriceCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Binding then fills only the columns defined on the grid, such as col_Seq and
        ' col_TransportFuelPriceGap_Index, and adds no column for each DataTable column.
        Me.grdFuelPriceGap.AutoGenerateColumns = False
        ' Index 0 is the default search option; SearchFuelpriceGap maps it to type 1.
        Me.cboSearchCarrie.SelectedIndex = 0

        GetDataFuelGap()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim frmAddFuelCalendar As New frmAddTransportFuelPrice
        frmAddFuelCalendar.SaveType = 0
        ' ShowDialog blocks until the dialog closes, so the reload below picks up whatever it
        ' saved.
        frmAddFuelCalendar.ShowDialog()
        GetDataFuelGap()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim bln_pass As Boolean = False
            Dim dt As New DataTable
            Dim _TransportFuelPriceCalendar_Index As String = ""

            If grdFuelPriceGap.Rows.Count = 0 Then
                W_MSG_Error_ByIndex(76) 'ไม่พบข้อมูลที่ต้องการลบ
                Exit Sub
            End If

            If W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim obj_TransportFuelPrice As New ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Temp_Del)

                ' The key of the record to delete comes from the grid's current row, not from a
                ' field of this form.
                _TransportFuelPriceCalendar_Index = Me.grdFuelPriceGap.Rows(Me.grdFuelPriceGap.CurrentRow.Index).Cells("col_TransportFuelPriceGap_Index").Value.ToString

                ' The grid is reloaded only when the delete reports success; on failure it keeps
                ' showing the old rows.
                bln_pass = obj_TransportFuelPrice.DeleteTransportFuelPriceGap_Master(_TransportFuelPriceCalendar_Index)

                If bln_pass = True Then
                    GetDataFuelGap()
                End If
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' An empty grid exits silently here, while delete shows a message.
            If Me.grdFuelPriceGap.Rows.Count = 0 Then Exit Sub

            Dim frmAddFuelCalendar As New frmAddTransportFuelPrice
            frmAddFuelCalendar.SaveType = 1
            frmAddFuelCalendar.TransportFuelPriceGap_Index = Me.grdFuelPriceGap.Rows(Me.grdFuelPriceGap.CurrentRow.Index).Cells("col_TransportFuelPriceGap_Index").Value.ToString
            frmAddFuelCalendar.ShowDialog()
            GetDataFuelGap()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' SearchFuelpriceGap converts the key to Double, so it is checked here for blank and
            ' non-numeric text first.
            If txtSearchKey.Text.Trim = "" Then
                W_MSG_Information("กรุณาระบุจำนวนในช่องว่าง") : txtSearchKey.Focus() : Exit Sub
            End If

            If IsNumeric(txtSearchKey.Text.Trim) = False Then
                W_MSG_Information("กรุณาระบุเป็นตัวเลขเท่านั้น") : txtSearchKey.Focus() : Exit Sub
            End If

            SearchFuelpriceGap()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub SearchFuelpriceGap()
        Dim intType As Integer = 0
        Dim obj_TransportFuelPrice As New ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Read_Data)
        Try

            ' intType stays 0 when the key is blank. Otherwise combo index 0 gives 1 and index 1
            ' gives 2, and any other index leaves 0.
            If Not txtSearchKey.Text.Trim = "" Then
                Select Case cboSearchCarrie.SelectedIndex
                    Case 0
                        intType = 1
                    Case 1
                        intType = 2
                End Select
            End If

            ' Single quotes are doubled, the text is trimmed and then converted to Double; for
            ' example, " 12.5 " becomes 12.5. Text that cannot be converted throws, and the catch
            ' below reports it.
            obj_TransportFuelPrice.SearchFuelPriceGap(intType, CType(txtSearchKey.Text.Replace("'", "''").Trim, Double))


            ' The old binding is cleared before the new table is attached.
            If Me.grdFuelPriceGap.Rows.Count > 0 Then Me.grdFuelPriceGap.DataSource = Nothing
            Me.grdFuelPriceGap.DataSource = obj_TransportFuelPrice.DataTable

            Dim dt As New DataTable
            dt = Me.grdFuelPriceGap.DataSource

            ' col_Seq is filled by row position, so three rows show "1", "2" and "3"; this relies
            ' on the grid rows matching the table's row order.
            For i As Integer = 0 To dt.Rows.Count - 1
                Me.grdFuelPriceGap.Rows(i).Cells("col_Seq").Value = CType(i + 1, String)
            Next

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub GetDataFuelGap()
        Dim obj_TransportFuelPrice As New ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Read_Data)
        Dim dt_TransportFuelPrice As New DataTable

        Try

            ' The empty argument is passed as is, and the result is read through GetDataTable,
            ' whereas the search reads the DataTable property.
            obj_TransportFuelPrice.SelectDataMinMax("")

            dt_TransportFuelPrice = obj_TransportFuelPrice.GetDataTable

            Me.grdFuelPriceGap.DataSource = dt_TransportFuelPrice

            For i As Integer = 0 To dt_TransportFuelPrice.Rows.Count - 1
                Me.grdFuelPriceGap.Rows(i).Cells("col_Seq").Value = CType(i + 1, String)
            Next
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        ' Enter runs the search directly, without the blank and numeric checks that
        ' btnSearch_Click runs first.
        If e.KeyCode = Keys.Enter Then
            SearchFuelpriceGap()
        End If
    End Sub
End Class
