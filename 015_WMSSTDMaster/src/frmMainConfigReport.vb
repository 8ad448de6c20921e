' Lists report configuration records in a grid and lets the user filter, add, edit and delete
' them. GetData builds a filter fragment from the chosen search column and key text, passes it to
' config_Report.GetDataConfigReport and binds the returned DataTable to the grid. Add and edit
' open frmConfigReport modally, edit passing the selected row's Report_Name, and afterwards the
' grid is reloaded through GetData.
Imports WMS_STD_Master_Datalayer
Public Class frmMainConfigReport

    Private Sub frmMainConfigReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            grdConfigReport.AutoGenerateColumns = False
            ' GetData runs before a search column is set here; if no item is selected yet, no case
            ' matches, Str stays empty and no filter is added.
            GetData()
            cboSearch.SelectedIndex = 0
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub GetData()
        Try
            Dim objConfig_Report As New config_Report
            Dim dt As New DataTable
            Dim Str As String = ""
            ' Report_Name matches as a prefix, while Report_Group and Seq match anywhere in the
            ' value.
            Select Case cboSearch.SelectedIndex
                Case 0
                    ' Single quotes are doubled so the key stays inside the literal, e.g. O'Neil
                    ' gives " AND c.Report_Name LIKE 'O''Neil%'".
                    Str = " AND c.Report_Name LIKE '" & txtSearchKey.Text.Trim.Replace("'", "''") & "%'"
                Case 1
                    Str = " AND c.Report_Group LIKE '%" & txtSearchKey.Text.Trim.Replace("'", "''") & "%'"
                Case 2
                    Str = " AND c.Seq LIKE '%" & txtSearchKey.Text.Trim.Replace("'", "''") & "%'"
            End Select

            objConfig_Report.GetDataConfigReport(Str)
            dt = objConfig_Report.DataTable

            grdConfigReport.DataSource = dt
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim Form As New frmConfigReport
            Form.objStatus = frmConfigReport.enuOperation_Type.ADDNEW
            Form.ShowDialog()
            ' Reloads however the modal dialog was closed.
            GetData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            If grdConfigReport.CurrentRow Is Nothing Then Exit Sub
            Dim Form As New frmConfigReport
            Form.objStatus = frmConfigReport.enuOperation_Type.UPDATE
            ' Report_Name of the current row tells the dialog which record to edit.
            Form.Report_Name = grdConfigReport.Rows(grdConfigReport.CurrentRow.Index).Cells("Report_Name").Value.ToString
            Form.ShowDialog()
            GetData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' Stops when the grid has no rows at all.
            If grdConfigReport.Rows.Count <= 0 Then Exit Sub
            If W_Language.W_MSG_Confirm_ByIndex(MsgConfirm.Msg_Confirm_Del) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim objConfig As New config_Report
            objConfig.Report_Name = grdConfigReport.Rows(grdConfigReport.CurrentRow.Index).Cells("Report_Name").Value.ToString

            ' Delete returns whether the removal succeeded, which picks the message shown.
            If objConfig.Delete Then
                W_Language.W_MSG_Information_ByIndex(MsgInfo.Msg_Information_Del)
            Else
                W_Language.W_MSG_Error_ByIndex(MsgInfo.Msg_Information_DelFalse)
            End If
            ' Reloads whether or not the delete succeeded.
            GetData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        GetData()
    End Sub

    Private Sub grdConfigReport_DoubleClick(sender As Object, e As EventArgs) Handles grdConfigReport.DoubleClick
        ' Double-clicking the grid takes the same path as the edit button.
        btnUpdate_Click(sender, e)
    End Sub
End Class
