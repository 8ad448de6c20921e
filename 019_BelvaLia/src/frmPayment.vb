' A Windows Forms dialog that records one payment against an invoice and shows how much of the
' invoice is still owed. The caller sets SaveType and either Invoice_index or Payment_index before
' the form loads. In insert mode, Load fills the invoice header, works out the balance, binds the
' payment types and gets a new payment number; in update mode it reloads a stored payment and
' hides Save. Every edit of the payment amount recomputes the balance from the invoice net amount
' and earlier payments. Save checks the input, derives a status from the balance and writes the
' payment through tb_Invoice_Payment.
Imports WMS_STD_Master
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Formula
Imports BelvaLia_Datalayer
Public Class frmPayment

    Private Payment_No As String
    ''' <summary>
    ''' Invoice net amount as text; only getInvoiceHeader fills it, so Sum_Payment_Amount must run
    ''' after it.
    ''' </summary>
    Private tmpAmount As String
    ''' <summary>
    ''' Result of SaveData; an empty string after saving means the save did not succeed.
    ''' </summary>
    Private Transaction_Index As String = ""
    ''' <summary>
    ''' Kept as an Integer, but the SaveType property exposes it as a String and relies on implicit
    ''' conversion both ways.
    ''' </summary>
    Private _SaveType As Integer = 0
    Private _Invoice_index As String = ""
    Private _Payment_index As String = ""
    ''' <summary>
    ''' Filled from the loaded invoice or payment row, then overwritten on save with 3 or 4 from the
    ''' remaining balance; callers read it through Status after the form closes.
    ''' </summary>
    Private _Status As Integer = 0

    Sub New()
        InitializeComponent()
    End Sub

#Region " Property "

    Public ReadOnly Property Status As Integer
        Get
            Status = _Status
        End Get
    End Property

    ''' <summary>
    ''' 0 selects insert and 1 selects update in both Load and btnSave_Click; any other value makes
    ''' Load do nothing.
    ''' </summary>
    Public Property SaveType() As String
        Get
            SaveType = _SaveType
        End Get
        Set(ByVal value As String)
            _SaveType = value
        End Set
    End Property

    Public Property Invoice_index() As String
        Get
            Invoice_index = _Invoice_index
        End Get
        Set(ByVal value As String)
            _Invoice_index = value
        End Set
    End Property


    Public Property Payment_index() As String
        Get
            Payment_index = _Payment_index
        End Get
        Set(ByVal value As String)
            _Payment_index = value
        End Set
    End Property

#End Region

#Region "Event"

    Private Sub frmPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Fixes the culture before any data is loaded, so the "dd/MM/yyyy" strings built in
            ' getDetailPayment parse back into dates day-first.
            Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")


            ' Exceptions thrown by the helper methods below are not caught there; they end up in
            ' this Catch and are shown as one error message.
            Select Case SaveType
                Case 0 ' INSERT = 0
                    getInvoiceHeader(_Invoice_index)
                    ' Must follow getInvoiceHeader, because the balance is computed from the net
                    ' amount that call stores in tmpAmount.
                    Sum_Payment_Amount(_Invoice_index)
                    getPaymentType()
                    ' A new number is requested only while the box is empty, so a number that is
                    ' already present is kept.
                    If Trim(txtPayment_No.Text) = "" Then
                        Dim Sy_DocumentNumber As New Sy_DocumentNumber
                        Payment_No = Sy_DocumentNumber.getAuto_DocumentNumber("PAY", "Payment_No", "tb_Invoice_Payment")
                        txtPayment_No.Text = Payment_No
                        Sy_DocumentNumber = Nothing
                    End If
                Case 1 ' UPDATE = 1
                    getPaymentType()
                    getDetailPayment(_Payment_index)
                    ' Update mode only displays the stored payment; with Save hidden, the update
                    ' branch in btnSave_Click cannot be reached from this form.
                    btnSave.Visible = False
            End Select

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

#End Region

#Region "Method"

    ''' <summary>
    ''' Binds every payment type to the combo box: its Description is shown and its
    ''' PaymentType_Index becomes SelectedValue, which btnSave_Click reads back.
    ''' </summary>
    Private Sub getPaymentType()

        Dim tb_Invoice_PaymentType As New tb_Invoice_PaymentType(tb_Invoice_PaymentType.enuOperation_Type.R_GetAll)
        Dim dtPaymentType As New DataTable

        Try
            tb_Invoice_PaymentType.GetAllAsDataTable()
            dtPaymentType = tb_Invoice_PaymentType.DataTable


            ' BeginUpdate/EndUpdate stop the list from redrawing while DisplayMember, ValueMember
            ' and DataSource are set.
            Me.cboPaymentType.BeginUpdate()
            With cboPaymentType
                .DisplayMember = "Description"
                .ValueMember = "PaymentType_Index"
                .DataSource = dtPaymentType
            End With
            Me.cboPaymentType.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            tb_Invoice_PaymentType = Nothing
            dtPaymentType = Nothing
        End Try

    End Sub

    Public Sub getDetailPayment(ByVal _Payment_index As String)

        Dim Condition As String
        Dim dt As New DataTable
        Dim objtb_Invoice_Payment As New tb_Invoice_Payment
        ' Single quotes in the index are doubled so the value stays inside the SQL string literal
        ' of the history query.
        Condition = " AND VIEW_PaymentHistory.Payment_index='" & Replace(_Payment_index, "'", "''") & "'"
        objtb_Invoice_Payment.getPaymentHistory(Condition)
        dt = objtb_Invoice_Payment.DataTable
        Try

            ' If no history row matches, the form is left unchanged and _Status keeps its earlier
            ' value.
            If dt.Rows.Count > 0 Then
                cboPaymentType.SelectedValue = dt.Rows(0).Item("PaymentType_Index").ToString

                dtpPayment.Value = Format(CDate(dt.Rows(0).Item("Payment_date")), "dd/MM/yyyy").ToString
                ' Setting this text raises TextChanged, which recalculates the balance when
                ' _Invoice_index is set; the next line then overwrites that result with the stored
                ' invoice amount.
                txtPayment_Amount.Text = dt.Rows(0).Item("Payment_Amount").ToString
                txtInvoice_Amount.Text = dt.Rows(0).Item("Invoice_Amount").ToString
                txtComment.Text = dt.Rows(0).Item("Comment").ToString
                txtPayment_No.Text = dt.Rows(0).Item("Payment_No").ToString

                ' The Tag holds the payment's index; a non-empty Tag later stops btnSave_Click
                ' from generating a new Payment_Index.
                txtPayment_No.Tag = dt.Rows(0).Item("Payment_Index").ToString
                txtInvoice_No.Text = dt.Rows(0).Item("Invoice_No").ToString
                txtInvoice_No.Tag = dt.Rows(0).Item("Invoice_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Id.Tag = dt.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Name.Text = dt.Rows(0).Item("Customer_Name").ToString
                dtpInvoidDate.Value = Format(CDate(dt.Rows(0).Item("Invoice_date")), "dd/MM/yyyy").ToString
                txtBill_Address.Text = dt.Rows(0).Item("Address").ToString
                txtBill_Phone.Text = dt.Rows(0).Item("Tel").ToString
                txtBill_Fax.Text = dt.Rows(0).Item("Fax").ToString
                _Status = dt.Rows(0).Item("Status")
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objtb_Invoice_Payment = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Copies the invoice's number, customer, billing contact, currency and status into the form,
    ''' and keeps Net_Amt for the balance calculation; an empty result leaves everything as it was.
    ''' </summary>
    Public Sub getInvoiceHeader(ByVal Invoice_index As String)

        Dim dt As New DataTable
        Dim tb_Invoice As New tb_Invoice

        tb_Invoice.getInvoiceHeader(Invoice_index)

        dt = tb_Invoice.DataTable
        Try
            If dt.Rows.Count > 0 Then
                txtInvoice_No.Text = dt.Rows(0).Item("Invoice_No").ToString
                txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Id.Tag = dt.Rows(0).Item("Customer_Index").ToString 'tag
                txtCustomer_Name.Text = dt.Rows(0).Item("Customer_Name").ToString
                ' The date text is parsed with the en-GB culture set in Load.
                dtpInvoidDate.Value = CDate(dt.Rows(0).Item("Invoice_Date").ToString)
                txtBill_Address.Text = dt.Rows(0).Item("Billing_Address").ToString
                txtBill_Phone.Text = dt.Rows(0).Item("Billing_Tel").ToString
                txtBill_Fax.Text = dt.Rows(0).Item("Billing_Fax").ToString
                tmpAmount = dt.Rows(0).Item("Net_Amt").ToString
                lblCurrencyAmount.Text = dt.Rows(0).Item("Currency").ToString
                lblCurrencyArrears.Text = dt.Rows(0).Item("Currency").ToString
                _Status = CStr(dt.Rows(0).Item("Status").ToString)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            tb_Invoice = Nothing
        End Try

    End Sub

#Region " Textbox "

    ''' <summary>
    ''' CurrencyOnly decides per keystroke whether to reject the key; returning True sets Handled,
    ''' so the character never reaches the box.
    ''' </summary>
    Private Sub txtPayment_Amount_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayment_Amount.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtPayment_Amount, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtPayment_Amount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayment_Amount.TextChanged
        Try
            ' With no invoice index there is nothing to compute a balance against, so typing only
            ' changes the text.
            If _Invoice_index = "" Then
                Return
            End If
            Sum_Payment_Amount(_Invoice_index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Remaining balance = net amount − amount being entered − total already paid (from
    ''' getAmountInvoice), formatted with two decimals and thousands separators. Example: net 1000,
    ''' already paid 300, typing 200 gives "500.00"; with no earlier payments it gives "800.00".
    ''' </summary>
    Public Sub Sum_Payment_Amount(ByVal Invoice_index As String)

        Dim dt As New DataTable
        Dim tb_Invoice_Payment As New tb_Invoice_Payment
        Dim Amount As Double = 0
        Dim PaymentAmount As Double = 0

        tb_Invoice_Payment.getAmountInvoice(Invoice_index)
        dt = tb_Invoice_Payment.DataTable

        If txtPayment_Amount.Text = "" Then
            Amount = 0
        Else
            Amount = Convert.ToDouble(txtPayment_Amount.Text.ToString)
        End If

        Try
            If dt.Rows.Count > 0 Then
                PaymentAmount = Convert.ToDouble(dt.Rows(0).Item("Payment_Amount").ToString)
                txtInvoice_Amount.Text = Format((CDbl(tmpAmount) - Amount) - PaymentAmount, "#,##0.00")
            Else
                txtInvoice_Amount.Text = Format(CDbl(tmpAmount) - Amount, "#,##0.00")
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            tb_Invoice_Payment = Nothing
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Runs three checks before touching any data: a payment number must be present, it must not
    ''' already exist, and a payment type must be selected. Each failed check shows a message and
    ''' ends the handler.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim tb_Invoice_PaymentOBJ As tb_Invoice_Payment
        Dim Sy_AutoNumber As Sy_AutoNumber

        If txtPayment_No.Text = "" Then
            W_MSG_Information_ByIndex(36)
            Exit Sub

        End If

        Dim Obj_tb_Invoice_Payment As New tb_Invoice_Payment
        ' Any existing payment number is rejected, which blocks saving twice under the number
        ' taken in Load.
        If Obj_tb_Invoice_Payment.isExitPaymentNo(Me.txtPayment_No.Text) = True Then
            W_MSG_Information_ByIndex(36)
            Exit Sub
        End If

        ' The message names the check using Label2's caption.
        If cboPaymentType.SelectedValue Is Nothing Then
            W_MSG_Information("กรุณาตรวจสอบ : " & Label2.Text)
            Exit Sub
        End If
        Try
            tb_Invoice_PaymentOBJ = New tb_Invoice_Payment
            ' A Tag of Nothing (insert mode) compares equal to "" in VB, so a new Payment_Index is
            ' taken from the system counter; a loaded payment keeps its Tag and skips this.
            If Me.txtPayment_No.Tag = "" Then
                Sy_AutoNumber = New Sy_AutoNumber
                tb_Invoice_PaymentOBJ.Payment_Index = Sy_AutoNumber.getSys_Value("Payment_Index")
                Sy_AutoNumber = Nothing
            End If
            tb_Invoice_PaymentOBJ.Payment_No = txtPayment_No.Text

            tb_Invoice_PaymentOBJ.Payment_Date = Format(dtpPayment.Value, "")
            tb_Invoice_PaymentOBJ.InvoiceType_Index = ""
            tb_Invoice_PaymentOBJ.Invoice_Index = _Invoice_index
            tb_Invoice_PaymentOBJ.Invoice_Date = Format(dtpInvoidDate.Value, "")
            tb_Invoice_PaymentOBJ.address = txtBill_Address.Text
            tb_Invoice_PaymentOBJ.fax = txtBill_Fax.Text
            tb_Invoice_PaymentOBJ.tel = txtBill_Phone.Text
            tb_Invoice_PaymentOBJ.Customer_Index = txtCustomer_Id.Tag

            tb_Invoice_PaymentOBJ.Comment = Me.txtComment.Text
            tb_Invoice_PaymentOBJ.PaymentType_Index = CStr(Me.cboPaymentType.SelectedValue)
            ' The displayed balance is the "#,##0.00" text from Sum_Payment_Amount; it is assigned
            ' as is, and an empty box is stored as 0.
            If Me.txtInvoice_Amount.Text = "" Then
                tb_Invoice_PaymentOBJ.Invoice_Amount = 0
            Else
                tb_Invoice_PaymentOBJ.Invoice_Amount = Me.txtInvoice_Amount.Text
            End If

            If Me.txtPayment_Amount.Text = "" Then
                tb_Invoice_PaymentOBJ.Payment_Amount = 0
            Else
                tb_Invoice_PaymentOBJ.Payment_Amount = CDbl(Me.txtPayment_Amount.Text)
            End If

            ' A balance of zero or below gives status 3, anything positive gives 4; for example a
            ' balance of "0.00" gives 3 and "500.00" gives 4.
            If tb_Invoice_PaymentOBJ.Invoice_Amount <= 0 Then
                _Status = 3
            Else
                _Status = 4
            End If

            tb_Invoice_PaymentOBJ.status_invoice = _Status

            ' Both branches send the same filled object to SaveData; only the operation type
            ' passed to the constructor differs.
            Select Case SaveType
                Case 0 ' INSERT = 0
                    Dim obj As New tb_Invoice_Payment(tb_Invoice_Payment.enuOperation_Type.I_Insert, tb_Invoice_PaymentOBJ)
                    Transaction_Index = obj.SaveData()
                    obj = Nothing
                Case 1 ' UPDATE = 1
                    Dim obj As New tb_Invoice_Payment(tb_Invoice_Payment.enuOperation_Type.U_Update, tb_Invoice_PaymentOBJ)
                    Transaction_Index = obj.SaveData()
                    obj = Nothing

            End Select

            ' The form closes only after a successful save; otherwise it stays open with its data
            ' so the user can try again.
            If Transaction_Index <> "" Then
                W_MSG_Information_ByIndex(1)
                btnSave.Enabled = False
                Me.Close()
            Else
                W_MSG_Information_ByIndex(2)
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

End Class
