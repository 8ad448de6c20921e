' Provides a Windows form for creating or editing a currency record, chosen by SaveType, where 0
' means a new record and 1 means an update. On load it fills the base-currency combo from
' svms_Currency, switches the labels to Thai, and in update mode copies the stored row for
' Currency_Index into the controls. Saving checks the exchange rate, checks that the abbreviation
' is not already taken, and passes the control values to svms_Currency.SaveData. The base-currency
' checkbox handler keeps _ChkBase in step with the checkbox, and saveCurrency reads _ChkBase to
' choose between "0" and the combo's selected value as the base index.
Imports GarteMex
Imports WMS_SM_Formula
Imports WMS_SM_Formula.W_Language
Public Class frmCurrency
    ''' <summary>
    ''' Set by the caller before the form loads; Load and saveCurrency both branch on it. Any value
    ''' other than 0 or 1 fills no record and saves nothing, and the form stays open with no
    ''' message.
    ''' </summary>
    Public SaveType As Integer = 0
    Public _temp As New List(Of Integer)
    ''' <summary>
    ''' Holds the abbreviation read at load in update mode, so saveCurrency only runs the duplicate
    ''' check when the user has changed it.
    ''' </summary>
    Dim _Currency_Id_Old As String
    Public Property Currency_Id_Old() As String
        Get
            Return _Currency_Id_Old
        End Get
        Set(ByVal value As String)
            _Currency_Id_Old = value
        End Set
    End Property
    Dim _Currency_Index As String = ""
    ''' <summary>
    ''' In update mode the caller supplies this as the search key, Load replaces it with the value
    ''' from the stored row, and the update save uses it to name the record.
    ''' </summary>
    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal value As String)
            _Currency_Index = value
        End Set
    End Property
    Dim _baseCurrentIndex As String = ""
    Public Property baseCurrentIndex() As String
        Get
            Return _baseCurrentIndex
        End Get
        Set(ByVal value As String)
            _baseCurrentIndex = value
        End Set
    End Property
    Dim _dtStart_C As String = ""
    Public Property dtStart_C() As String
        Get
            Return _dtStart_C
        End Get
        Set(ByVal value As String)
            _dtStart_C = value
        End Set
    End Property
    Dim _dtEnd_C As Date
    Public Property dtEnd_C() As Date
        Get
            Return _dtEnd_C
        End Get
        Set(ByVal value As Date)
            _dtEnd_C = value
        End Set
    End Property
    Dim _ChkBase As Boolean = False
    Public Property ChkBase() As Boolean
        Get
            Return _ChkBase
        End Get
        Set(ByVal value As Boolean)
            _ChkBase = value
        End Set
    End Property
    ''' <summary>
    ''' Exceptions from the helpers called here, including LoadCerrncy, are caught at the end and
    ''' shown with W_MSG_Error. Any fields not yet filled keep their default values.
    ''' </summary>
    Private Sub frmCurrency_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Load ข้อมูลสกุลเงินต่างๆ
            LoadCerrncy()
            'Call ฟอร์ม ภาษา ไทย อังกฤษต่างๆ เรียกฟังก์ชั่น SwitchLanguage
            Dim lan As New W_Language(enmLanguage.Thai)
            lan.SwitchLanguage(Me)

            Select Case SaveType
                Case 0

                Case 1
                    'User Click Update
                    Dim curr As New svms_Currency(svms_Currency.enuOperation_Type.SEARCH)
                    ' Searches by index only, with empty strings for the other two filters. When
                    ' no row matches, the controls stay empty and the form still opens as an edit
                    ' form.
                    curr.SearchCurrency("", "", Currency_Index)
                    Dim dt As New DataTable
                    dt = curr.DataTable
                    If dt.Rows.Count > 0 Then
                        Dim row As DataRow = dt.Rows(0)
                        Me.Currency_Id_Old = row("Currency_Id").ToString
                        Currency_Index = row("Currency_Index").ToString()
                        txtid.Text = row("Currency_Id").ToString()
                        txtDes.Text = row("Description").ToString()
                        txtExrate.Text = row("ExRate").ToString()
                        ' Works only because LoadCerrncy already bound the combo, since
                        ' SelectedValue is matched against the Currency_Index values of the bound
                        ' table.
                        cbCurrency.SelectedValue = row("BaseCurrency_Index").ToString
                        ' CDate throws on a DBNull date, and the catch then stops filling the
                        ' remaining controls.
                        dtStart.Value = CDate(row("Start_Date"))
                        dtEnd.Value = CDate(row("End_Date"))

                        Dim check As Boolean = CBool(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(row("IsBaseCurrency"), GetType(Boolean)))

                        If check = True Then
                            ' Setting Checked to a new value raises
                            ' chkBaseCurrency_CheckedChanged, which sets _ChkBase and hides the
                            ' base-currency, start and end controls. Unchecked stays unchecked
                            ' with no event, so _ChkBase keeps its initial False.
                            chkBaseCurrency.Checked = True
                        Else
                            chkBaseCurrency.Checked = False
                        End If

                        txtSymbol_currency.Text = row("Currency_sy").ToString
                        row = Nothing
                    End If
            End Select

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub LoadCerrncy()
        Dim _svms_Currency As New svms_Currency(svms_Currency.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            _svms_Currency.GetAllCurrency_Base()
            dt = _svms_Currency.DataTable
            ' DisplayMember and ValueMember are set before DataSource, so the list binds once with
            ' the right columns instead of showing default text first.
            With cbCurrency
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = dt
            End With

        Catch ex As Exception
            ' Rethrows to the caller, so Load's handler shows the message.
            Throw ex

        End Try
    End Sub
    Private Sub LoadDesCerrncy()
        Dim _svms_Currency As New svms_Currency(svms_Currency.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            _svms_Currency.GetDes_Currency()
            dt = _svms_Currency.DataTable
            With cbdes
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' A blank or non-numeric rate shows message 75 and returns focus to the box before any
            ' lookup or save. IsNumeric accepts a formatted value such as "1,234.50".
            If txtExrate.Text.Trim = "" Or IsNumeric(txtExrate.Text) = False Then
                W_MSG_Information_ByIndex(75)
                txtExrate.Focus()
                Exit Sub
            End If

            Call saveCurrency(Me.Currency_Index, txtid.Text.Trim, txtDes.Text.Trim, txtExrate.Text.Trim, txtSymbol_currency.Text.Trim)

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Only SaveType is read to choose between insert and update. The rate saved is taken again
    ''' from txtExrate.Text through CDbl, not from the Exrate argument.
    ''' </summary>
    Sub saveCurrency(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal Exrate As String, ByVal Symbol As String)
        Try
            Dim isExistID As Boolean
            Dim strBaseCurrencyIndex, Name As String
            Dim svms_currency2, svms_currency1, svms_currency3 As svms_Currency
            Dim flatbase As String
            strBaseCurrencyIndex = ""
            flatbase = ""
            Name = ""


            Select Case SaveType
                Case 0
                    'User Click NEw
                    svms_currency3 = New svms_Currency(svms_Currency.enuOperation_Type.SEARCH)
                    'Check อักษรย่อถูกใช้ไปแล้ว
                    isExistID = svms_currency3.isChckID(ID)
                    If isExistID = True Then
                        W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True

                        Exit Sub
                    Else
                        svms_currency2 = New svms_Currency(svms_Currency.enuOperation_Type.ADDNEW)
                        ' For a base currency the stored base index is "0". Otherwise it is the
                        ' combo's selected Currency_Index, so a currency is never saved with
                        ' itself as its own base.
                        If _ChkBase = True Then
                            strBaseCurrencyIndex = "0"
                            Name = "0"
                        Else
                            strBaseCurrencyIndex = CStr(cbCurrency.SelectedValue)
                            Name = "1"
                        End If
                        ' New records pass an empty index. The record is saved before the
                        ' confirmation message and the form closes.
                        svms_currency2.SaveData("", ID, Description, CDbl(txtExrate.Text), strBaseCurrencyIndex, dtStart.Value, dtEnd.Value, _ChkBase, Symbol)


                        W_MSG_Information_ByIndex(1)
                        Me.Close()
                    End If
                Case 1
                    'User Click Update
                    svms_currency1 = New svms_Currency(svms_Currency.enuOperation_Type.UPDATE)
                    ' Skipping the check when the abbreviation is unchanged keeps the record from
                    ' matching itself. For example, old "USD" and text "USD" go straight to the
                    ' save.
                    If Currency_Id_Old <> txtid.Text.Trim Then
                        'Check อักษรย่อถูกใช้ไปแล้ว
                        isExistID = svms_currency1.isExistID(ID)
                        If isExistID = True Then
                            W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If
                    If _ChkBase = True Then
                        strBaseCurrencyIndex = "0"
                        Name = "0"
                    Else
                        strBaseCurrencyIndex = CStr(cbCurrency.SelectedValue)
                        Name = "1"
                    End If
                    ' Update mode calls the same SaveData as insert mode, but passes the existing
                    ' Currency_Index.
                    svms_currency1.SaveData(Me.Currency_Index, ID, Description, CDbl(txtExrate.Text), strBaseCurrencyIndex, dtStart.Value, dtEnd.Value, _ChkBase, Symbol)

                    W_MSG_Information_ByIndex(1)
                    Me.Close()

            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtExrate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExrate.KeyPress
        ' Setting Handled to True discards the key, so whatever CurrencyOnly returns decides
        ' whether the character reaches the box.
        e.Handled = CurrencyTextBox.CurrencyOnly(txtExrate, e.KeyChar, True)
    End Sub

    Private Sub chkBaseCurrency_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBaseCurrency.CheckedChanged
        If chkBaseCurrency.Checked = True Then
            cbCurrency.Enabled = False
            txtExrate.Enabled = False
            ' Forces a base currency's rate to 1. With format "{0:#,0.00}" the box shows "1.00",
            ' and the unchecked branch shows "0.00", which passes the numeric check in
            ' btnSave_Click.
            txtExrate.Text = String.Format("{0:#,0.00}", Decimal.Parse(CStr(1)))
            txtDes.Enabled = True
            dtStart.Enabled = False
            dtEnd.Enabled = False

            ' This is the only place _ChkBase becomes True from the UI, and saveCurrency reads it
            ' rather than the checkbox.
            _ChkBase = True
            lblBase.Visible = False
            lblStart.Visible = False
            cbCurrency.Visible = False
            dtStart.Visible = False
            lblEnd.Visible = False
            dtEnd.Visible = False
        Else
            cbCurrency.Enabled = True
            txtExrate.Enabled = True
            txtExrate.Text = String.Format("{0:#,0.00}", Decimal.Parse(CStr(0)))
            txtDes.Enabled = True
            dtStart.Enabled = True
            dtEnd.Enabled = True
            _ChkBase = False
            lblBase.Visible = True
            lblStart.Visible = True
            cbCurrency.Visible = True
            dtStart.Visible = True
            lblEnd.Visible = True
            dtEnd.Visible = True

        End If
    End Sub

    Private Sub txtSymbol_currency_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSymbol_currency.TextChanged
        Try
            ' Runs on every text change and appends the code of each character in the whole text,
            ' so the list only grows. For example, typing "$" then "B" adds 36, then 36 and 66,
            ' leaving 36, 36, 66.
            For i As Integer = 0 To txtSymbol_currency.Text.Length - 1
                _temp.Add(AscW(txtSymbol_currency.Text.Chars(i)))
            Next

        Catch ex As Exception
            W_MSG_Information(ex.Message)
        End Try

    End Sub


End Class
