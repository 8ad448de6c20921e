''' <summary>
''' Lists driver records in a grid and opens the edit dialog or deletes a record for the selected
''' row. ShowgrdDriver is the single refresh path: it builds a filter from the search combo and key,
''' asks the data layer to run the query and binds the returned table to grdDriver. Load, search,
''' add, update and delete all end by calling it, so the grid reloads after every change. The add
''' and update handlers open frmDriver modally and pass it a save mode and, for updates, the row's
''' index. Errors from the refresh are rethrown and shown as a message by the calling handler.
''' </summary>
Public Class frmMainDriver
    Dim gintSaveType As Integer = 0
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Sub ShowgrdDriver()
        Dim ms_Driver As WMS_STD_Master_Datalayer.ms_Driver
        ms_Driver = New WMS_STD_Master_Datalayer.ms_Driver(WMS_STD_Master_Datalayer.ms_Driver.enuOperation_Type.Cls_RunSequence)
        Try
            Dim strWhere As String = ""

            ' Index 0 filters by a Driver_Id prefix and index 1 by a Driver_Name prefix; any other
            ' index, such as -1 with nothing selected, leaves the filter empty. Quotes are doubled
            ' so a key like O'Ne becomes 'O''Ne%' and stays inside the literal.
            Select Case cboSearch.SelectedIndex
                Case 0
                    strWhere = strWhere & " and Driver_Id like '" & txtSearchKey.Text.Replace("'", "''") & "%'"
                Case 1
                    strWhere = strWhere & " and Driver_Name like '" & txtSearchKey.Text.Replace("'", "''") & "%'"
            End Select

            ms_Driver.SearchData_Click("", strWhere)
            ' DataTable is read only after SearchData_Click has run the query.
            grdDriver.DataSource = ms_Driver.DataTable
        Catch ex As Exception
            ' Rethrown so each calling handler shows the message itself.
            Throw ex
        Finally
            ms_Driver = Nothing
        End Try
    End Sub

    Private Sub frmDriver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim W_Language As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            W_Language.SwitchLanguage(Me, WMS_STD_Formula.enuTextMessage.frmMainDriver)
            W_Language.SW_Language_Column(Me, grdDriver, WMS_STD_Formula.enuTextMessage.frmMainDriver)
            W_Language.SwitchLanguage(Me, WMS_STD_Formula.enuTextMessage.frmMainDriver)
            W_Language.SW_Language_Column(Me, grdDriver, WMS_STD_Formula.enuTextMessage.frmMainDriver)
            ' This is set before ShowgrdDriver binds the grid, so only the designer's columns,
            ' such as colIndex, appear.
            grdDriver.AutoGenerateColumns = False
            ShowgrdDriver()

            grdDriver.Text = Me.Text
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


   
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim frmDriver As New frmDriver
            ' SaveType 0 opens the dialog for a new record; the update handler uses 1 and also
            ' passes Driver_Index.
            frmDriver.SaveType = 0
            frmDriver.ShowDialog()
            ' ShowDialog blocks, so the refresh runs only after the dialog closes.
            ShowgrdDriver()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' An empty grid has no CurrentRow, so reading colIndex below would fail.
            If Me.grdDriver.RowCount = 0 Then
                Exit Sub
            End If
            If Me.grdDriver.RowCount > 0 Then
                Dim frmDriver As New frmDriver
                frmDriver.SaveType = 1
                frmDriver.Driver_Index = grdDriver.CurrentRow.Cells("colIndex").Value.ToString
                frmDriver.ShowDialog()
            End If

            ShowgrdDriver()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If Me.grdDriver.RowCount = 0 Then
                Exit Sub
            End If
            ' The record is deleted only on Yes, but the grid reloads either way.
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim ms_Driver As WMS_STD_Master_Datalayer.ms_Driver

                ms_Driver = New WMS_STD_Master_Datalayer.ms_Driver(WMS_STD_Master_Datalayer.ms_Driver.enuOperation_Type.Cls_Delete)

                Dim DRUnique As String
                DRUnique = grdDriver.CurrentRow.Cells("colIndex").Value.ToString
                ms_Driver.Driver_Index = DRUnique

                ms_Driver.Delete()

            End If
            ShowgrdDriver()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdDriver_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDriver.CellDoubleClick
        ' A double-click opens the edit dialog through the same path as the update button.
        btnUpdate_Click(sender, e)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' The current combo choice and search key are read inside ShowgrdDriver.
            ShowgrdDriver()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
