' Lets a user choose a customer, then view and maintain two sets of transport rates: charges
' billed to that customer, and payments owed to each carrier working for that customer. On load a
' default customer is read from a settings table, then the carrier grid and charge grid are
' filled. Selecting a carrier row stores its index, and the payment grid is filled from both
' indexes. Double-clicking a row or pressing a setup button opens a modal setup form for that
' row's job type and region, then reloads the grid. Cancel buttons send a Cancel transaction and
' reload only when it returns "PASS".
Imports WMS_STD_Master
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula.Formula
Imports WMS_STD_Formula

Public Class frmMainServiceRateTransport
    ''' <summary>
    ''' Set by the default setting, the customer popup or getCustomer. An empty string means no
    ''' customer, and every loader and setup method returns early while it is empty.
    ''' </summary>
    Private _Customer_Index As String = ""
    ''' <summary>
    ''' Set only from the current carrier row in grdCarrier_SelectionChanged. The payment grid and
    ''' payment setup need both this and the customer index to be non-empty.
    ''' </summary>
    Private _Carrier_Index As String = ""
    Private _TransportCharge_Index As String = ""

    Private CheckEndRate As Boolean = False
    Private Max As Double = 0
    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub frmServiceRateTransport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only designer-defined columns are shown, and the code below looks them up by name,
            ' such as "Status1" or "col_TransportCharge_Index".
            grdTransportCharge.AutoGenerateColumns = False
            grdTransportPayment.AutoGenerateColumns = False
            grdCarrier.AutoGenerateColumns = False

            ' Must run before the two loaders, since both exit while _Customer_Index is empty. The
            ' payment grid is not loaded here; the carrier grid's SelectionChanged handler fills
            ' it.
            SETDEFAULT_CUSTOMER_INDEX()

            getShowCarrier()
            getShowTransportCharge()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Public Overloads Sub keypressed(ByVal o As Object, ByVal e As KeyPressEventArgs)
        ' The result of CurrencyTextBox.CurrencyOnly becomes e.Handled, so a True result discards
        ' the typed character.
        e.Handled = CurrencyTextBox.CurrencyOnly(o, e.KeyChar, True)
    End Sub
    Private Sub getShowCarrier()
        Try
            If _Customer_Index = "" Then
                Exit Sub
            End If
            Dim ms_TransportPayment As New svar_TransportPayment

            ' Loads the carriers for the current customer; the table is then bound to grdCarrier.
            ms_TransportPayment.getTransportPaymentShowCarrier(CType(_Customer_Index, String))

            grdCarrier.DataSource = ms_TransportPayment.DataTable
            For i As Integer = 0 To grdCarrier.RowCount - 1
                ' A status of "1" paints the description cell light green and "0" paints it white.
                ' Any other value leaves the cell's colour unchanged. The same rule is repeated
                ' for the payment and charge grids.
                Select Case grdCarrier.Rows(i).Cells("Status1").Value
                    Case "0"
                        grdCarrier.Rows(i).Cells("Description1").Style.BackColor = Color.White
                    Case "1"
                        grdCarrier.Rows(i).Cells("Description1").Style.BackColor = Color.LightGreen
                    Case Else
                End Select
            Next
        Catch ex As Exception
            ' Errors go back to the calling event handler, which shows the message.
            Throw ex
        End Try
    End Sub
    Private Sub getShowTransportPayment()
        Try
            If _Customer_Index = "" Or _Carrier_Index = "" Then
                Exit Sub
            End If
            Dim ms_TransportPayment As New svar_TransportPayment
            Dim dtbPayment As New DataTable

            ' Rates are fetched for the pair of customer and carrier, so switching carriers shows
            ' a different set of rows.
            ms_TransportPayment.GetTransportPayment(_Customer_Index, _Carrier_Index)
            dtbPayment = CType(ms_TransportPayment, DBType_SQLServer).GetDataTable


            grdTransportPayment.DataSource = dtbPayment
            For i As Integer = 0 To grdTransportPayment.RowCount - 1
                Select Case grdTransportPayment.Rows(i).Cells("Status").Value
                    Case "0"
                        grdTransportPayment.Rows(i).Cells("Description").Style.BackColor = Color.White
                    Case "1"
                        grdTransportPayment.Rows(i).Cells("Description").Style.BackColor = Color.LightGreen
                    Case Else
                End Select
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub getShowTransportCharge()
        Try
            If _Customer_Index = "" Then
                Exit Sub
            End If
            Dim ms_TransportCharge As New svar_TransportCharge
            Dim dtbCharge As New DataTable
            ' Charges depend only on the customer, not on the selected carrier.
            ms_TransportCharge.GetTransportCharge(_Customer_Index)
            dtbCharge = CType(ms_TransportCharge, DBType_SQLServer).GetDataTable
            grdTransportCharge.DataSource = dtbCharge
            For i As Integer = 0 To grdTransportCharge.RowCount - 1
                Select Case grdTransportCharge.Rows(i).Cells("Col_Status").Value
                    Case "0"
                        grdTransportCharge.Rows(i).Cells("Col_Description").Style.BackColor = Color.White
                    Case "1"
                        grdTransportCharge.Rows(i).Cells("Col_Description").Style.BackColor = Color.LightGreen
                    Case Else
                End Select
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub SETDEFAULT_CUSTOMER_INDEX()
        Dim objConfig As New WMS_STD_Formula.config_CustomSetting
        Dim dtb As New DataTable
        Try
            ' If the setting returns no rows, _Customer_Index keeps its current value, which is
            ' empty at load, and the grids stay blank.
            objConfig.GetDEFAULT_CUSTOMER_INDEX()

            dtb = objConfig.DataTable
            If dtb.Rows.Count > 0 Then
                _Customer_Index = dtb.Rows(0).Item("Customer_Index").ToString
                ' Re-reads the customer to fill the ID and name boxes. The index is cleared if the
                ' customer is not found.
                getCustomer()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dtb = Nothing
            objConfig = Nothing
        End Try
    End Sub
    Private Sub btnSeachCustomer_Click(sender As System.Object, e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim frm As New WMS_STD_Master.frmCustmer_Popup
            frm.ShowDialog()
            ' If the popup returns an empty index, the method exits without reloading. The old
            ' grids and text boxes stay on screen, but setup and refresh calls then do nothing.
            _Customer_Index = frm.Customer_Index
            If _Customer_Index = "" Then
                Exit Sub

            End If
            ' getCustomer runs first because it may clear the index, so the two loaders only run
            ' for a customer that was found. _Carrier_Index is not reset here; it is replaced when
            ' the carrier grid's selection changes.
            getCustomer()
            getShowTransportCharge()
            getShowCarrier()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub getCustomer()
        Dim ms As New ms_Customer(ms_Customer.enuOperation_Type.Popup)
        Dim dtb As New DataTable
        Try
            ' Looks up the customer by its index column and uses the first matching row.
            ms.getPopup_Customer("Customer_Index", _Customer_Index.ToString)

            dtb = ms.DataTable

            If dtb.Rows.Count > 0 Then
                _Customer_Index = dtb.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dtb.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dtb.Rows(0).Item("Customer_Name").ToString
            Else
                ' With no match, the index and both boxes are cleared, so later loaders treat the
                ' form as having no customer.
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ms = Nothing
            dtb = Nothing
        End Try
    End Sub
    Private Sub grdShowService_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTransportCharge.CellDoubleClick
        Try

            ' A double-click on the column header gives RowIndex -1, which is ignored.
            If e.RowIndex <= -1 Then
                Exit Sub
            End If
            If grdTransportCharge.RowCount = 0 Then
                Exit Sub
            End If
            SetupTransportCharge(e.RowIndex)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the value one above the given maximum; for example 500 gives 501.
    ''' </summary>
    Public Function CalculateBegin(ByVal MAX As Double) As Double
        Try

            Return MAX + 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        Try

            getShowTransportCharge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each cell as it is painted. The tooltip offers Edit for rows whose status is "1"
    ''' and Add for all others, followed by the form's title.
    ''' </summary>
    Public Sub grdShowService_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles grdTransportCharge.CellFormatting

        If e.RowIndex <= -1 Or e.ColumnIndex <= -1 Then
            Exit Sub
        End If

        Dim mybtn As DataGridViewCell = grdTransportCharge.Rows(e.RowIndex).Cells(e.ColumnIndex)
        If grdTransportCharge.Rows(e.RowIndex).Cells("Col_Status").Value = "1" Then
            mybtn.ToolTipText = "Double Click Row For : Edit " & Me.Text
        Else
            mybtn.ToolTipText = "Double Click Row For : Add " & Me.Text
        End If
        mybtn = Nothing
    End Sub
    Private Sub grdShowService_SelectionChanged(sender As Object, e As System.EventArgs) Handles grdTransportCharge.SelectionChanged
        Try
            If grdTransportCharge.RowCount = 0 Then
                Exit Sub
            End If
            Dim intStatus As Object
            ' Only rows with status "1" can be cancelled, so the Cancel button follows the current
            ' row's status.
            intStatus = grdTransportCharge.CurrentRow.Cells("Col_Status").Value
            If intStatus = "1" Then
                btnCancel.Enabled = True
            Else
                btnCancel.Enabled = False
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Try
            If grdTransportCharge.RowCount <= 0 Then
                Exit Sub
            End If

            ' Asks for confirmation using message index 5; answering No aborts without changes.
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Dim svar As New svar_TransportChargeTransaction(svar_TransportChargeTransaction.enuOperation_Type.Cancel)

            ' The cancel transaction is keyed only by the current row's TransportCharge_Index.
            svar.TransportCharge_Index = grdTransportCharge.CurrentRow.Cells("col_TransportCharge_Index").Value
            Dim strResult As String
            strResult = svar.SaveData()
            ' SaveData reports success as the string "PASS". Any other string is shown as an
            ' error, and the grid is not reloaded.
            If strResult = "PASS" Then
                getShowTransportCharge()
            Else
                W_Language.W_MSG_Error(strResult)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub btnSetup_Click(sender As System.Object, e As System.EventArgs) Handles btnSetup.Click
        Try
            If grdTransportCharge.RowCount = 0 Then
                Exit Sub
            End If
            ' Uses the current row, so the button and a double-click open the same setup form.
            SetupTransportCharge(grdTransportCharge.CurrentRow.Index)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub SetupTransportCharge(ByVal intRow As Integer)
        Try

            If _Customer_Index = "" Then
                Exit Sub

            End If
            Dim frmsetup As frmServiceRateTransportSetup
            ' Job type and region from the row, together with the customer, are passed to the
            ' setup form's constructor.
            Dim TransportJobType_Index As String = grdTransportCharge.Rows(intRow).Cells("col_TransportJobType_Index").Value
            Dim TransportRegion_Index As String = grdTransportCharge.Rows(intRow).Cells("col_TransportRegion_Index").Value
            frmsetup = New frmServiceRateTransportSetup(_Customer_Index, TransportJobType_Index, TransportRegion_Index)

            frmsetup.TransportCharge_Index = grdTransportCharge.Rows(intRow).Cells("col_TransportCharge_Index").Value
            ' Modal. The charge grid reloads after the dialog closes, whatever the user did in it.
            frmsetup.ShowDialog()
            getShowTransportCharge()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub grdTransportPayment_SelectionChanged(sender As Object, e As System.EventArgs) Handles grdTransportPayment.SelectionChanged
        Try
            If grdTransportPayment.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim intStatus As Object
            intStatus = grdTransportPayment.CurrentRow.Cells("Status").Value
            If intStatus = "1" Then
                btnCancelPayment.Enabled = True
            Else
                btnCancelPayment.Enabled = False
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdCarrier_SelectionChanged(sender As Object, e As System.EventArgs) Handles grdCarrier.SelectionChanged
        Try
            If grdCarrier.Rows.Count = 0 Then
                Exit Sub
            End If
            ' This is the only place the carrier index is set. The payment grid follows each
            ' selection change, so the displayed payments always belong to the highlighted
            ' carrier.
            _Carrier_Index = grdCarrier.CurrentRow.Cells("Carrier_Index1").Value
            getShowTransportPayment()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnAddEditPayment_Click(sender As System.Object, e As System.EventArgs) Handles btnAddEditPayment.Click
        Try

            If grdTransportPayment.RowCount = 0 Then
                Exit Sub

            End If
            SetupTransportPayment(grdTransportPayment.CurrentRow.Index)


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub grdTransportPayment_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTransportPayment.CellDoubleClick
        Try
            If e.RowIndex <= -1 Then
                Exit Sub
            End If
            If grdTransportPayment.RowCount = 0 Then
                Exit Sub

            End If
            SetupTransportPayment(e.RowIndex)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Payment rates belong to a customer and a carrier, so both indexes must be set before the
    ''' setup form opens.
    ''' </summary>
    Private Sub SetupTransportPayment(ByVal intRow As Integer)
        Try
            If _Customer_Index = "" Then
                Exit Sub

            End If
            If _Carrier_Index = "" Then
                Exit Sub

            End If
            Dim frmsetup As frmPaymentRateTransportSetup
            Dim TransportJobType_Index As String = grdTransportPayment.Rows(intRow).Cells("TransportJobType_Index").Value
            Dim TransportRegion_Index As String = grdTransportPayment.Rows(intRow).Cells("TransportRegion_Index").Value

            ' Unlike the charge setup, this constructor also receives the carrier index.
            frmsetup = New frmPaymentRateTransportSetup(_Customer_Index, _Carrier_Index, TransportJobType_Index, TransportRegion_Index)

            frmsetup.TransportPayment_Index = grdTransportPayment.Rows(intRow).Cells("TransportPayment_Index").Value
            frmsetup.ShowDialog()

            ' Only the payment grid is reloaded; the carrier grid keeps its colours until it is
            ' refreshed.
            getShowTransportPayment()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnRefreshPayment_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshPayment.Click
        Try

            ' Carriers are reloaded first, and payments are then loaded for whatever
            ' _Carrier_Index holds after that reload.
            getShowCarrier()
            getShowTransportPayment()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnCancelPayment_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelPayment.Click
        Try

            If grdTransportPayment.RowCount <= 0 Then
                Exit Sub
            End If
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim svar As New svar_TransportPaymentTransaction(svar_TransportPaymentTransaction.enuOperation_Type.Cancel)
            ' Cancels by the current payment row's TransportPayment_Index, after the same
            ' confirmation as charge cancellation.
            svar.TransportPayment_Index = grdTransportPayment.CurrentRow.Cells("TransportPayment_Index").Value
            Dim strResult As String
            strResult = svar.SaveData()
            ' As with charges, only "PASS" triggers a reload; any other result is shown as an
            ' error.
            If strResult = "PASS" Then
                getShowTransportPayment()
            Else
                W_Language.W_MSG_Error(strResult)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnExitPayment_Click(sender As System.Object, e As System.EventArgs) Handles btnExitPayment.Click
        Try
            ' Closes the whole form, the same as btnExit.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
