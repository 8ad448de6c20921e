' Manages a customer's holiday list on the transport KPI form. Each button opens a modal dialog or
' deletes the selected row, then calls getHoliday to reload the grid. The grid column
' col_holiday_cus_index carries the key shared by delete and edit, and Customer_Index scopes every
' dialog to the current customer.
Imports WMS_STD_Master_Datalayer
Partial Public Class frmCustomer_TransportKPI
    Inherits System.Windows.Forms.Form

#Region "DECLARE"

    ''' <summary>
    ''' Create and FM_ADD have the value of ADDNEW (0) and FM_EDIT the value of UPDATE (1), so
    ''' either name passed as SaveType compares equal to its base member.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        Create = ADDNEW
        FM_ADD = ADDNEW
        FM_EDIT = UPDATE
    End Enum

#End Region

#Region "PROPERTY"



#End Region


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            Dim _frmdetail As New frmHolidayCustomer
            With _frmdetail
                .Customer_Index = Customer_Index
                ' ShowDialog blocks until the dialog closes, so the reload below always runs after
                ' it, whether or not anything was saved.
                .ShowDialog()
            End With
            Call Me.getHoliday()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call Me.getHoliday()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtSearchKey_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call Me.getHoliday()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' An empty grid has no row to read a key from, so the method exits before building the
            ' record.
            If Me.grdHoliday.RowCount = 0 Then Exit Sub
            Dim _HolidayCustomer As New ms_Holiday_Customer
            ' If there is no current row or the key cell is empty, an exception is raised here and
            ' the Catch shows it as a message instead of deleting.
            _HolidayCustomer.Holiday_customer_index = Me.grdHoliday.Rows(Me.grdHoliday.CurrentRow.Index).Cells("col_holiday_cus_index").Value.ToString
            Call _HolidayCustomer.Delete()
            Call Me.getHoliday()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnCreateHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateHoliday.Click
        Try
            Dim _Frm As New frmHoliday
            With _Frm
                .Customer_index = Customer_Index
                ' ADDNEW with no Holiday_Customer_index makes the dialog create a new record.
                .SaveType = enuOperation_Type.ADDNEW
                .ShowDialog()
            End With
            Call Me.getHoliday()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            If Me.grdHoliday.RowCount = 0 Then Exit Sub

            Dim _Frm As New frmHoliday
            With _Frm
                .Customer_index = Customer_Index
                ' The selected row's key, paired with UPDATE, points the dialog at the record to
                ' edit.
                .Holiday_Customer_index = Me.grdHoliday.Rows(Me.grdHoliday.CurrentRow.Index).Cells("col_holiday_cus_index").Value.ToString
                .SaveType = enuOperation_Type.UPDATE
                .ShowDialog()
            End With
            Call Me.getHoliday()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
