' Maintains one currency record in a Windows Forms dialog, either inserting a new one (SaveType 0)
' or updating the row whose index is in Currency_Index (SaveType 1). On load the base-currency
' combo is filled first, and then, for an update, the record is fetched and copied into the
' controls. Save validates the exchange rate, checks the ID against existing records and hands the
' control values to the data layer's SaveData, closing the form on success. The base-currency
' checkbox sets the shared _ChkBase flag, which decides whether "0" or the combo's selected index
' is stored as the base currency.
Imports WMS_STD_Formula

Public Class frmCurrency


    ''' <summary>
    ''' Selects the mode: 0 inserts and 1 updates. It must be set before the form loads, because
    ''' both the load handler and saveCurrency branch on it, and any other value makes both of them
    ''' skip their work.
    ''' </summary>
    Public SaveType As Integer = 0

    ''' <summary>
    ''' Filled by txtSymbol_currency_TextChanged with the character codes of the symbol text.
    ''' </summary>
    Public _temp As New List(Of Integer)

    ''' <summary>
    ''' Holds the ID as loaded, so saveCurrency can tell whether the user changed it.
    ''' </summary>
    Private _Currency_Id_Old As String

    Public Property Currency_Id_Old() As String
        Get
            Return _Currency_Id_Old
        End Get
        Set(ByVal value As String)
            _Currency_Id_Old = value
        End Set
    End Property

    Private _Currency_Index As String = ""
    ''' <summary>
    ''' Search key for an update, which the caller must set before load. It is then passed to
    ''' SaveData as the row to overwrite.
    ''' </summary>
    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal value As String)
            _Currency_Index = value
        End Set
    End Property

    Private _baseCurrentIndex As String = ""

    Public Property baseCurrentIndex() As String
        Get
            Return _baseCurrentIndex
        End Get
        Set(ByVal value As String)
            _baseCurrentIndex = value
        End Set
    End Property
    Private _dtStart_C As String = ""

    Public Property dtStart_C() As String
        Get
            Return _dtStart_C
        End Get
        Set(ByVal value As String)
            _dtStart_C = value
        End Set
    End Property
    Private _dtEnd_C As Date

    Public Property dtEnd_C() As Date
        Get
            Return _dtEnd_C
        End Get
        Set(ByVal value As Date)
            _dtEnd_C = value
        End Set
    End Property
    Private _ChkBase As Boolean = False

    ''' <summary>
    ''' Exposes the same flag that chkBaseCurrency_CheckedChanged sets and saveCurrency reads
    ''' directly.
    ''' </summary>
    Public Property ChkBase() As Boolean
        Get
            Return _ChkBase
        End Get
        Set(ByVal value As Boolean)
            _ChkBase = value
        End Set
    End Property

    Private Sub frmCurrency_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Runs before the record is loaded so the combo already holds its items when
            ' SelectedValue is assigned below.
            LoadCerrncy()
            Dim LangCls As New W_Language(W_Module.enmLanguage.TH)
            LangCls.SwitchLanguage(Me, -10) 'change language interface
            Select Case SaveType
                Case 0
                Case 1
                    Dim C_Data As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.SearchData)
                    ' Searches by index only, and only the first returned row is used.
                    C_Data.SearchCurrency("", "", Currency_Index)
                    Dim dtb As New DataTable
                    dtb = C_Data.DataTable
                    If dtb.Rows.Count > 0 Then
                        Dim dtr As DataRow
                        dtr = dtb.Rows(0)
                        Currency_Id_Old = dtr("Currency_Id").ToString
                        Currency_Index = dtr("Currency_Index").ToString
                        txtid.Text = dtr("Currency_Id").ToString
                        txtDes.Text = dtr("Description").ToString
                        txtExrate.Text = dtr("ExRate").ToString
                        cbCurrency.SelectedValue = dtr("BaseCurrency_Index").ToString
                        dtStart.Value = CDate(dtr("Start_Date"))
                        dtEnd.Value = CDate(dtr("End_Date"))
                        Dim _chk As New Boolean
                        ' Setting Checked to a different value raises
                        ' chkBaseCurrency_CheckedChanged, which is how _ChkBase and control
                        ' visibility come to follow the loaded record. When the result is True,
                        ' that handler also replaces the ExRate just written to txtExrate with
                        ' "1.00".
                        _chk = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dtr("IsBaseCurrency"), GetType(Boolean))
                        If _chk Then
                            chkBaseCurrency.Checked = True
                        Else
                            chkBaseCurrency.Checked = False
                        End If
                        txtSymbol_currency.Text = dtr("Currency_sy").ToString

                        dtr = Nothing
                    End If
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds cbCurrency so that SelectedValue yields Currency_Index while Description is shown.
    ''' Errors are rethrown to the load handler, which shows them.
    ''' </summary>
    Private Sub LoadCerrncy()
        Dim cClass As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.SearchData)
        Dim dtl As New DataTable
        Try
            cClass.GetAllCurrency_Base()
            dtl = cClass.DataTable

            With Me.cbCurrency
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = dtl

            End With
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Same binding as LoadCerrncy, but for cbdes and the rows from GetDes_Currency.
    ''' </summary>
    Private Sub LoadDesCerrncy()
        Dim cClass As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.SearchData)
        Dim dtl As New DataTable
        Try
            cClass.GetDes_Currency()
            dtl = cClass.DataTable

            With Me.cbdes
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = dtl

            End With
        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Or evaluates both sides, so the Trim test and IsNumeric both run. Formatted text
            ' such as "1.00" from the checkbox handler passes this check.
            If txtExrate.Text.Trim = "" Or Not (IsNumeric(txtExrate.Text)) Then
                W_Language.W_MSG_Information_ByIndex(75)
                txtExrate.Focus()
            Else
                ' Passes the trimmed rate string, but saveCurrency converts txtExrate.Text itself
                ' with CDbl.
                saveCurrency(Currency_Index, txtid.Text.Trim, txtDes.Text.Trim, txtExrate.Text.Trim, txtSymbol_currency.Text.Trim)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Exceptions are rethrown to btnSave_Click, which shows the message. Every successful save
    ''' closes the form, while a duplicate ID leaves it open for correction.
    ''' </summary>
    Sub saveCurrency(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal Exrate As String, ByVal Symbol As String)

        Try
            Dim basec As String, Ischeck As String
            Dim startType As String
            basec = ""
            startType = ""
            Ischeck = ""
            Select Case SaveType
                Case 0
                    Dim C_Data As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.SearchData)
                    ' True means the ID is already in use, so the insert is refused with message
                    ' 45.
                    Dim chkId As Boolean = C_Data.isChckID(ID)
                    If chkId = True Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        Me.btnSave.Enabled = True
                    Else
                        Dim vC As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.Insert)
                        ' A base currency stores "0" as its base index. Any other currency stores
                        ' the index of the currency selected in the combo.
                        If _ChkBase = True Then
                            basec = "0"
                            startType = "0"
                        Else
                            basec = cbCurrency.SelectedValue
                            startType = "1"
                        End If
                        ' An empty index marks a new row. The dates are sent even when they are
                        ' hidden for a base currency.
                        vC.SaveData("", ID, Description, CDbl(txtExrate.Text), basec, dtStart.Value, dtEnd.Value, _ChkBase, Symbol)
                        W_Language.W_MSG_Information_ByIndex(1)
                        Me.Close()
                    End If
                Case 1
                    Dim vC As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.Update)
                    ' The duplicate check runs only when the ID differs from the loaded one, so
                    ' saving an unchanged ID never trips over the record's own row.
                    If Currency_Id_Old <> txtid.Text.Trim Then
                        Dim chkId As Boolean = vC.isExistID(ID)
                        If chkId = True Then
                            W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If
                    If _ChkBase = True Then
                        basec = "0"
                        startType = "0"
                    Else
                        basec = cbCurrency.SelectedValue
                        startType = "1"
                    End If
                    vC.SaveData(Currency_Index, ID, Description, CDbl(txtExrate.Text), basec, dtStart.Value, dtEnd.Value, _ChkBase, Symbol)
                    W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtExrate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExrate.KeyPress
        ' A True result from CurrencyOnly marks the key as handled, which stops the character from
        ' entering the box.
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtExrate, e.KeyChar, True)
    End Sub

    ''' <summary>
    ''' Checking the box fixes the rate at 1 and hides the combo and date pickers, since a base
    ''' currency refers to no other. Unchecking restores them.
    ''' </summary>
    Private Sub chkBaseCurrency_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBaseCurrency.CheckedChanged
        If Me.chkBaseCurrency.Checked Then
            Me.cbCurrency.Enabled = False
            Me.txtExrate.Enabled = False
            ' The pattern #,0.00 renders 1 as "1.00".
            Me.txtExrate.Text = String.Format("{0:#,0.00}", Decimal.Parse(1))
            Me.txtDes.Enabled = True
            Me.dtStart.Enabled = False
            Me.dtEnd.Enabled = False
            _ChkBase = True
            lblBase.Visible = False
            lblStart.Visible = False

            cbCurrency.Visible = False
            dtStart.Visible = False
            lblEnd.Visible = False
            dtEnd.Visible = False

        Else
            Me.cbCurrency.Enabled = True
            Me.txtExrate.Enabled = True
            ' Resets the rate to "0.00". That text passes the IsNumeric check in btnSave_Click, so
            ' a rate of 0 is saved unless the user types a new one.
            Me.txtExrate.Text = String.Format("{0:#,0.00}", Decimal.Parse(0))
            Me.txtDes.Enabled = True
            Me.dtStart.Enabled = True
            Me.dtEnd.Enabled = True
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
            For i As Integer = 0 To Me.txtSymbol_currency.Text.Length - 1
                ' Each change appends the codes of the whole text, so the list keeps growing.
                ' Typing "$" adds 36, and typing "€" after it adds 36 again and then 8364.
                _temp.Add(AscW(Me.txtSymbol_currency.Text(i)))
            Next
        Catch ex As Exception
            W_Language.W_MSG_Information(ex.Message)
        End Try

    End Sub
End Class
