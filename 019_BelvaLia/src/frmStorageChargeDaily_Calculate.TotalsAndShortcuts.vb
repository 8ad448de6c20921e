' Keeps the form's charge totals in step with the calculated grid, reloads data when the service
' charge group changes, and maps function keys to buttons. SummaryCal fills the total boxes from
' the grid's DataTable: overflow and charge columns are summed, and per-unit rates are read from
' the last row. Which storage boxes get filled depends on the Str4 mode in
' _odrStorageCharge_Config, so that configuration row must be loaded first. A group change reloads
' the configuration and searches again only if the load succeeds.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_CONFIGURATION
Imports BelvaLia_Datalayer
Imports WMS_STD_RENLARIA_Report

Partial Public Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form

#Region " Variable "
    
#End Region

#Region "Function"

    Private Sub SummaryCal()
        Try
            ' Every box is zeroed first, so an empty grid shows zeros instead of totals left over
            ' from an earlier load.
            txtCharge.Text = FormatNumber(0, 4)
            txtStorage_Charge.Text = FormatNumber(0, 2)
            txtOverflow.Text = FormatNumber(0, 4)
            txtOverflow_Charge.Text = FormatNumber(0, 2)
            txtSummaryCharge.Text = FormatNumber(0, 2)
            txtCharge_Storage.Text = FormatNumber(0, 2)
            txtCharge_Overflow.Text = FormatNumber(0, 2)
            txtRental_Fix.Text = FormatNumber(0, 2)
            If grdStorageCharge_Calculate.RowCount = 0 Then
                Exit Sub
            End If

            Dim _dt As New DataTable
            Dim _Rows As Integer

            ' Commits pending row edits on the bound table before Compute and row reads use it.
            CType(grdStorageCharge_Calculate.DataSource, DataTable).AcceptChanges()
            _dt = CType(grdStorageCharge_Calculate.DataSource, DataTable)
            ' Index of the last row. The rate columns are taken from this row only.
            _Rows = _dt.Rows.Count - 1

            txtCharge_Overflow.Text = FormatNumber(_dt.Rows(_Rows).Item("Charge_Overflow"), 2)

            txtOverflow.Text = FormatNumber(_dt.Compute("SUM(Overflow_Value)", ""), 4)
            txtOverflow_Charge.Text = FormatNumber(_dt.Compute("SUM(Overflow_Charge)", ""), 2)


            ' In mode 0 the storage rate and sums are filled. In modes 1 and 2 only the fixed
            ' rental value is filled, and the storage boxes stay at zero.
            Select Case CInt(_odrStorageCharge_Config.Item("Str4"))
                Case 0

                    txtCharge_Storage.Text = FormatNumber(_dt.Rows(_Rows).Item("Charge_Storage"), 2)

                    txtCharge.Text = FormatNumber(_dt.Compute("SUM(Charge_Value)", ""), 4)
                    txtStorage_Charge.Text = FormatNumber(_dt.Compute("SUM(Storage_Charge)", ""), 2)
                    txtRental_Fix.Text = FormatNumber(0, 2)
                Case 1

                    txtRental_Fix.Text = FormatNumber(_dt.Rows(_Rows).Item("RentalFix_Storage_Charge"), 2)

                Case 2
                    txtRental_Fix.Text = FormatNumber(_dt.Rows(_Rows).Item("RentalFix_Storage_Charge"), 2)

            End Select

            ' Applies only in mode 0; modes 1 and 2 keep storage at zero. Uses <=, so a total equal
            ' to the minimum is also set to it. Example: storage 120.50 with minimum 150 shows 150.00.
            If CInt(_odrStorageCharge_Config.Item("Str4")) = 0 AndAlso CDbl(txtStorage_Charge.Text) <= _Minimumrate Then txtStorage_Charge.Text = FormatNumber(_Minimumrate, 2)
            ' Parses the formatted texts back and adds them. Example: storage 150.00, overflow
            ' 20.00 and rental fix 0.00 give 170.00.
            txtSummaryCharge.Text = FormatNumber(CDbl(txtStorage_Charge.Text) + CDbl(txtOverflow_Charge.Text) + CDbl(txtRental_Fix.Text), 2)

        Catch ex As Exception
            ' Passes the error to the calling handler, which reports it.
            Throw ex
        End Try
    End Sub

#End Region

#Region "ComboBox"

    Private Sub cboServiceCharge_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServiceCharge.SelectedIndexChanged
        Try
            ' Skips the reload when no service charge is selected.
            If cboServiceCharge.SelectedValue Is Nothing Then Return
            getCboServiceChargeGroup()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboServiceChargeGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServiceChargeGroup.SelectionChangeCommitted
        Try
            If cboServiceChargeGroup.SelectedValue Is Nothing Then Exit Sub
            ' If the user answers No to the reload prompt, the grid and configuration stay as they
            ' were.
            If W_Language.W_MSG_Confirm("เปลี่ยน " & lblServiceChargeGroup.Text & vbCr & _
                                        " คุณต้องการ " & btnLoadTransaction.Text & " ใหม่ใช่หรือไม่ ? ") = Windows.Forms.DialogResult.No Then Exit Sub

            ' The search runs only when the configuration loads successfully.
            If LoadStorageCharge_Config() Then

                    Search_Data()

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Button Keydown"

    Private Sub frmStorageCharge_Calculate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Me.Close()
            ' F4 calls btnConfirm_Click, but only while btnSave is enabled.
            If Me.btnSave.Enabled = True Then
                If e.KeyCode = Keys.F4 Then Call btnConfirm_Click(sender, e)
            End If
            If e.KeyCode = Keys.F2 Then Call btnLoadTransaction_Click(sender, e)
            If e.KeyCode = Keys.F5 Then Call btnCalculateRate_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region


End Class
