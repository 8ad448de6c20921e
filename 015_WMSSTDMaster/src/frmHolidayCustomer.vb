''' <summary>
''' Lets the user tick holidays in a grid and saves each ticked one for the customer in
''' Customer_Index, which must be set before the form loads. Load turns off automatic columns and
''' calls getGRD, which binds the grid to the data layer's table for that customer. The select-all
''' box sets every row's tick, and Save commits pending edits, then inserts each ticked holiday and
''' closes.
''' </summary>
Public Class frmHolidayCustomer
    Public Property Customer_Index As String

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        Try
            ' With no rows there is nothing to tick.
            If grdHoliday.RowCount <= 0 Then Exit Sub

            For intIndex As Integer = 0 To grdHoliday.RowCount - 1
                grdHoliday.Rows(intIndex).Cells("chkselect").Value = chkAll.Checked
            Next

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmHolidayCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            grdHoliday.AutoGenerateColumns = False
            getGRD()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub getGRD()
        Try
            Dim objHoliday_Customer As New WMS_STD_Master_Datalayer.ms_Holiday_Customer

            objHoliday_Customer.GetDataTable_InCustomer(Customer_Index)
            grdHoliday.DataSource = objHoliday_Customer.DataTable
        Catch ex As Exception
            ' The error goes back to the caller, which shows the message.
            Throw ex
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim objHoliday_customer As WMS_STD_Master_Datalayer.ms_Holiday_Customer, drowResults() As DataRow, dtab As DataTable
        Dim dRow As DataRow
        Try


            ' With no bound table the form closes without saving.
            If grdHoliday.DataSource Is Nothing Then
                Me.Close()
                Exit Sub
            End If

            ' Pushes a tick still being edited into the bound table, so the last click counts in
            ' the select below.
            grdHoliday.EndEdit()
            CType(grdHoliday.DataSource, DataTable).AcceptChanges()

            dtab = New DataTable
            dtab = grdHoliday.DataSource

            ' Only rows whose chkSelect is 1 are inserted; if none are ticked, nothing is saved
            ' and the form still closes.
            drowResults = dtab.Select("chkSelect = 1", "chkSelect")
            objHoliday_customer = New WMS_STD_Master_Datalayer.ms_Holiday_Customer

            For Each dRow In drowResults
                objHoliday_customer.Insert(Customer_Index, dRow!Holiday_Index.ToString)
            Next

            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
