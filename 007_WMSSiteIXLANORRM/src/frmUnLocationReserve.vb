' Shows how many high and low pallet locations exist and how many are reserved, and lets the user
' release a chosen number of reserved locations of each kind. Load and Refresh both call GetData,
' which reads one summary row from clsPrintBarcode.GetLocationBlank, stores the four totals in
' fields and writes them to labels. Save reads both text boxes into the unreserve fields, checks
' that at least one is positive, asks for confirmation, then calls FncLocationReserve once for
' each positive count and closes the form.
Imports WMS_STD_Master

Public Class frmUnLocationReserve
#Region "Variable"
    ''' <summary>
    ''' Totals filled by GetData from the first summary row; they are only displayed and are never
    ''' compared with the requested unreserve counts.
    ''' </summary>
    Dim _TotalPalletHi As Integer = 0
    Dim _TotalPalletLow As Integer = 0
    Dim _TotalReserveHi As Integer = 0
    Dim _TotalReserveLow As Integer = 0

    ''' <summary>
    ''' Set again on every Save from the text boxes; non-numeric or empty text becomes 0.
    ''' </summary>
    Dim _PalletLowUnReserve As Integer = 0
    Dim _PalletHiUnReserve As Integer = 0
#End Region

#Region "Textbox Controller"
    Private Sub txtPalletHiUnReserve_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPalletHiUnReserve.KeyPress
        Try
            ' When the helper returns True, Handled is set and the keystroke is discarded.
            e.Handled = CurrencyTextBox.NumbericOnly(Me.txtPalletHiUnReserve, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtPalletLowUnReserve_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPalletLowUnReserve.KeyPress
        Try
            e.Handled = CurrencyTextBox.NumbericOnly(Me.txtPalletLowUnReserve, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Procedure"
    Private Sub GetData()
        Dim clsPBar As New clsPrintBarcode
        Dim dtSource As New DataTable
        clsPBar.GetLocationBlank()
        dtSource = clsPBar.DataTable
        ' With no rows, the fields and labels keep their earlier values, so a Refresh that returns
        ' nothing leaves the last loaded totals on screen.
        If dtSource.Rows.Count > 0 Then
            ' Columns are converted implicitly to Integer; a DBNull value throws, and the Load or
            ' Refresh handler shows the message.
            _TotalPalletHi = dtSource.Rows(0)("LocationAllHi")
            _TotalPalletLow = dtSource.Rows(0)("LocationAllLow")
            _TotalReserveHi = dtSource.Rows(0)("LocationReserveHi")
            _TotalReserveLow = dtSource.Rows(0)("LocationReserveLow")
            SetVariableToText()
        End If
    End Sub
    Private Sub SetVariableToText()
        Me.lblTotalPalletHi.Text = Format(_TotalPalletHi, "#,##0")
        Me.lblTotalPalletLow.Text = Format(_TotalPalletLow, "#,##0")
        lblTotalReserveHi.Text = Format(_TotalReserveHi, "#,##0")
        lblTotalReserveLow.Text = Format(_TotalReserveLow, "#,##0")
    End Sub
    Private Sub frmUnLocationReserve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GetData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Function ValidateData() As Boolean
        Try
            ' Rejects only when both counts are zero or less; for example Hi 3 and Low 0 passes,
            ' and Save then makes only the high call.
            If _PalletHiUnReserve <= 0 And _PalletLowUnReserve <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนที่ต้องการคืนค่าจอง")
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            _PalletHiUnReserve = IIf(IsNumeric(txtPalletHiUnReserve.Text) = True, txtPalletHiUnReserve.Text, 0)
            _PalletLowUnReserve = IIf(IsNumeric(txtPalletLowUnReserve.Text) = True, txtPalletLowUnReserve.Text, 0)
            If Not ValidateData() Then Exit Sub
            If W_Language.W_MSG_Confirm("ต้องการคืนค่าจองหรือไม่?") = Windows.Forms.DialogResult.No Then Exit Sub
            Dim clsPrintBarcode As New clsPrintBarcode
            ' The first argument is 0 for high pallets and 1 for low ones, and each call runs only
            ' for a positive count.
            If _PalletHiUnReserve > 0 Then
                clsPrintBarcode.FncLocationReserve(0, 1, _PalletHiUnReserve)
            End If
            If _PalletLowUnReserve > 0 Then
                clsPrintBarcode.FncLocationReserve(1, 1, _PalletLowUnReserve)
            End If
            ' The form closes only after both calls return; if the low call throws after the high
            ' one succeeded, the high change stays and the form remains open.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            GetData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region
End Class
