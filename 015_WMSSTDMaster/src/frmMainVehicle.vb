''' <summary>
''' Lists vehicles in a grid and is the entry point for adding, editing and deleting them. Every
''' path ends in SearchVehicle, which builds a WHERE clause from the chosen search field and key and
''' rebinds the grid to the data layer's DataTable. Add and edit each open a modal frmVehicle,
''' distinguished by SaveType, and refresh the grid after it closes. Delete and edit both act on the
''' grid's current row through its Col_Index cell.
''' </summary>
Public Class frmMainVehicle
    Public SaveType As Integer = 0

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim frmVehicle As New frmVehicle
        ' Unlike the update path, no Vehicle_Index is set here, only SaveType 0.
        frmVehicle.SaveType = 0
        frmVehicle.ShowDialog()
        frmVehicle.Dispose()
        SearchVehicle()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If grdVehicle.Rows.Count = 0 Then
                Call W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim VehicleData As New WMS_STD_Master_Datalayer.ms_Vehicle(WMS_STD_Master_Datalayer.ms_Vehicle.enuOperation_Type.enuDelete)
                ' The selected row's index is kept in lblIndex and then passed to Delete_Master.
                Me.lblIndex.Text = Me.grdVehicle.Rows(Me.grdVehicle.CurrentRow.Index).Cells("Col_Index").Value.ToString
                VehicleData.Delete_Master(Me.lblIndex.Text)
                SearchVehicle()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If grdVehicle.Rows.Count = 0 Then
            Call W_Language.W_MSG_Information_ByIndex(77)
            Exit Sub
        End If
        Dim frmVehicle As New frmVehicle
        frmVehicle.SaveType = 1
        frmVehicle.Vehicle_Index = Me.grdVehicle.Rows(Me.grdVehicle.CurrentRow.Index).Cells("Col_Index").Value.ToString
        frmVehicle.ShowDialog()
        frmVehicle.Dispose()
        ' Refreshes after the dialog closes, whether or not anything changed.
        SearchVehicle()
    End Sub

    Private Sub frmMainVehicle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ClsLan As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.ENG)
        Call ClsLan.SwitchLanguage(Me, -10)
        Call ClsLan.SW_Language_Column(Me, grdVehicle, -10)
        ' Set before the first binding so that only the designer's columns, including Col_Index,
        ' appear.
        grdVehicle.AutoGenerateColumns = False

        SearchVehicle()
        ' This is set after the first search, so if SelectedIndex is still -1 then, no Case
        ' matches and that search runs with no filter.
        Me.cboSearchVehicle.SelectedIndex = 0
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        SearchVehicle()
    End Sub

    Private Sub SearchVehicle()
        Dim strWhere1 As String = ""
        Dim strWhere As String = ""
        ' A blank key leaves strWhere empty, so the data layer gets no filter.
        If Me.txtSearchKey.Text.Trim <> "" Then
            Select Case cboSearchVehicle.SelectedIndex()
                Case 0 ' หมายเลขรถ
                    ' Quotes are doubled before trimming; for example, the key " O'Ne " gives
                    ' WHERE Vehicle_Id = 'O''Ne'. This case is an exact match, while the next two
                    ' match by prefix through the trailing %.
                    strWhere = strWhere & " WHERE Vehicle_Id = '" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "' "
                Case 1 ' ทะเบียนรถ
                    strWhere = strWhere & " WHERE Vehicle_No like '" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "%' "
                Case 2 ' ประเภท
                    strWhere = strWhere & " WHERE Description like '" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "%' "
            End Select
        End If
        Dim VehicleData As New WMS_STD_Master_Datalayer.ms_Vehicle(WMS_STD_Master_Datalayer.ms_Vehicle.enuOperation_Type.enuSelect)
        VehicleData.SearchData_Vehicle(strWhere)

        Me.grdVehicle.DataSource = VehicleData.DataTable
    End Sub

    Private Sub grdVehicle_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdVehicle.CellDoubleClick
        ' Reuses the update handler, including its empty-grid check.
        BtnUpdate_Click(sender, e)
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        If e.KeyCode = Keys.Enter Then SearchVehicle()
    End Sub
End Class
