' Shows each customer and whether a reserve location is set for them, and opens
' frmLocationStoredSet for the customer picked. getReservLocation fills the grid when the form
' loads and again after each dialog closes, so changes saved in the dialog show at once. The
' button and a double-click both go through btnSelect_Click. The RowsAdded and RowsRemoved
' handlers keep the count label current by calling SetnumRows.
Imports WMS_STD_Master

Public Class frmLocationSplitCustomer

    Private Sub frmLocationSplitCustomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim oLang As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            oLang.SwitchLanguage(Me, -10)
            getReservLocation()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        Dim oForm As New frmLocationStoredSet

        Try
            ' CurrentRow is Nothing when the grid is empty; the exception is caught below and
            ' shown, and no dialog opens.
            oForm.Customer_Indexs = grdSettingReservLocation.CurrentRow.Cells("Customer_Index").Value.ToString
            oForm.Customer_Id = grdSettingReservLocation.CurrentRow.Cells("Customer_Id").Value.ToString
            oForm.Customer_Name = grdSettingReservLocation.CurrentRow.Cells("Customer_Name").Value.ToString

            oForm.ShowDialog()
            ' Reload after the modal dialog returns so that Customer_Setting shows any change.
            getReservLocation()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            oForm.Dispose()
        End Try
    End Sub

    Private Sub getReservLocation()
        Dim oDataTable As DataTable
        Dim oCustomer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SEARCH)
        ' This search runs before the Try, so its errors reach the caller without passing through
        ' this method's handler.
        oCustomer.GetReservCustomerLocationSet()
        Try
            oDataTable = oCustomer.DataTable
            ' Clearing raises RowsRemoved and each Add raises RowsAdded, so the count label is
            ' refreshed as rows go in.
            grdSettingReservLocation.Rows.Clear()
            Dim irow = 1

            For i As Integer = 0 To oDataTable.Rows.Count - 1
                With Me.grdSettingReservLocation
                    .Rows.Add()
                    ' Index i matches the row just added only because the grid was cleared first
                    ' and rows are appended in table order.
                    .Rows(i).Cells("Customer_Id").Value = oDataTable.Rows(i).Item("Customer_Id").ToString
                    .Rows(i).Cells("Customer_Index").Value = oDataTable.Rows(i).Item("Customer_Index").ToString
                    .Rows(i).Cells("Customer_Name").Value = oDataTable.Rows(i).Item("Customer_Name").ToString
                    ' A non-empty SugguestLocation_Index shows a fixed status text; otherwise the
                    ' cell gets that column's text, which is empty.
                    If oDataTable.Rows(i).Item("SugguestLocation_Index").ToString <> String.Empty Then
                        .Rows(i).Cells("Customer_Setting").Value = "มีการตั้งค่าแล้ว"
                    Else
                        .Rows(i).Cells("Customer_Setting").Value = oDataTable.Rows(i).Item("SugguestLocation_Index").ToString
                    End If

                End With
            Next
        Catch ex As Exception
            Throw ex
        Finally
            oDataTable = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub grdSettingReservLocation_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdSettingReservLocation.CellDoubleClick
        Try
            btnSelect_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub SetnumRows()
        Dim iRows As Integer = 0
        Try
            iRows = Me.grdSettingReservLocation.Rows.Count

            If iRows > 0 Then
                ' With 5 rows the label is message 400028, a space, 5, message 400029, 5, then
                ' message 400030, with no other separators.
                Me.lblCountRows.Text = W_Language.GetMessage_Data("400028") & " " & iRows & W_Language.GetMessage_Data("400029") & iRows & W_Language.GetMessage_Data("400030")
            Else
                Me.lblCountRows.Text = W_Language.GetMessage_Data("400031")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub grdSettingReservLocation_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdSettingReservLocation.RowsRemoved
        Try
            SetnumRows()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub grdSettingReservLocation_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdSettingReservLocation.RowsAdded
        Try
            SetnumRows()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
