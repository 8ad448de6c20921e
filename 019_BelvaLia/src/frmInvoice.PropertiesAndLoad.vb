' Holds the properties a caller sets before opening the invoice form, and the Load handler that
' builds the screen from them. Load switches the culture and language, hides tabs, buttons and
' memo columns by invoice configuration, and defaults the date range to the current month. It then
' fills the lookups and loads items, header and other charges by _Invoice_index before it branches
' on SaveType. Helpers rethrow their errors, so any failure stops at the Load handler's catch and
' is shown as a message.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports Microsoft.VisualBasic
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backing field for the customer whose data the form works on; SET_DEFAULT_CUSTOMER_BYUSER may
    ''' overwrite it, and FindStockAt passes it to the daily balance lookup.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    Public Property Minimum_Rate() As Double
        Get
            Return _Minimum_Rate
        End Get
        Set(ByVal value As Double)
            _Minimum_Rate = value
        End Set
    End Property

    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property

    Public Property dtSendMemo() As System.Data.DataTable
        Get
            Return _dtSendMemo
        End Get
        Set(ByVal value As System.Data.DataTable)
            _dtSendMemo = value
        End Set
    End Property

    ''' <summary>
    ''' Read once in Invoice_Load to load items, header and other charges; when SaveType is 0 it is
    ''' replaced afterwards by a new auto number.
    ''' </summary>
    Public Property Invoice_index() As String
        Get
            Return _Invoice_index
        End Get
        Set(ByVal value As String)
            _Invoice_index = value
        End Set
    End Property

    ''' <summary>
    ''' Chooses the branch at the end of Invoice_Load; values other than 0, 1 and 2 match no case
    ''' there.
    ''' </summary>
    Public Property SaveType() As Integer
        Get
            Return _SaveType
        End Get
        Set(ByVal value As Integer)
            _SaveType = value
        End Set
    End Property

    Public Property SaveType_OC() As Integer
        Get
            Return _SaveType_OC
        End Get
        Set(ByVal value As Integer)
            _SaveType_OC = value
        End Set
    End Property

    Private Sub Invoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set first so that the day/month/year strings built below parse day-first: in March
            ' the start date string is 1/3/ plus the year, which is read as 1 March and not 3
            ' January.
            Application.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Dim objLang As New WMS_STD_Master.W_Language(W_Module.enmLanguage.Thai)

            objLang.SwitchLanguage(Me, 22)
            objLang.SW_Language_Column(Me, grdInvoiceItem, 22)

            ' Runs before any other setup because it removes TabControl1 pages by position, which
            ' only holds while the pages are in designer order.
            SET_DEFAULT_CONFIG_INVOICE()
            btnDelete.Location = New Point(452, 386)
            dtpBegindate.Value = CDate(1 & "/" & Now.Month & "/" & Now.Year)
            ' DaysInMonth gives the last day of the current month, e.g. 29 for February in a leap
            ' year, so the range covers the whole month.
            dtpEndDate.Value = CDate(System.DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Now.Month & "/" & Now.Year)
            tbHeader.TabPages.Remove(tbpVisible)

            'Manage grid         
            grdInvoiceItem.AutoGenerateColumns = False
            grdOtherCharge.AutoGenerateColumns = False
            grdStorageCharge.AutoGenerateColumns = False
            grdServiceCharge.AutoGenerateColumns = False

            pnlCharge_ServiceChargeGroup.Visible = False
            pnlCharge_ServiceChargeGroup.Location = New Point(349, 383)

            AddCurrencyTextBox()
            getDocumentType(21)


            getReportName(21)
            getCurrentCy()
            SetDEFAULT_VAT()
            getConditionPay()

            ' These loads run before the SaveType branch, so they use whatever index the caller
            ' set, even when branch 0 later assigns a new one.
            getInvoiceItem(_Invoice_index)
            getInvoiceHeader(_Invoice_index)
            getInvoiceOtherCharge(_Invoice_index)

            ' Makes the amount, reference and six string columns editable, with a white background
            ' marking them as editable.
            ColAmount.ReadOnly = False
            ColAmount.DefaultCellStyle.BackColor = Color.White
            DocumentRef.ReadOnly = False
            col_Str1.ReadOnly = False
            col_Str2.ReadOnly = False
            col_Str3.ReadOnly = False
            col_Str4.ReadOnly = False
            col_Str5.ReadOnly = False
            col_Str6.ReadOnly = False

            DocumentRef.DefaultCellStyle.BackColor = Color.White
            col_Str1.DefaultCellStyle.BackColor = Color.White
            col_Str2.DefaultCellStyle.BackColor = Color.White
            col_Str3.DefaultCellStyle.BackColor = Color.White
            col_Str4.DefaultCellStyle.BackColor = Color.White
            col_Str5.DefaultCellStyle.BackColor = Color.White
            col_Str6.DefaultCellStyle.BackColor = Color.White

            Select Case SaveType
                Case 0
                    'Send Auto No.
                    Dim intTmpAuto As New Sy_Temp_AutoNumber
                    ' Takes the next invoice index from the auto-number table; the data loaded
                    ' above is not reloaded for it.
                    _Invoice_index = intTmpAuto.getSys_Value("Invoice_Index")
                    intTmpAuto = Nothing
                    txtUser.Text = W_Module.WV_UserName
                    ' The default customer is applied before ManageButtom, which enables the
                    ' buttons from the current _Status.
                    SET_DEFAULT_CUSTOMER_BYUSER()
                    ManageButtom()
                Case 1
                    txtUser.Text = W_Module.WV_UserName
                Case 2
                    txtUser.Text = W_Module.WV_UserName
                    ' Branch 2 keeps the loaded data on screen but blocks delete, save and report
                    ' selection.
                    btnDelete.Enabled = False
                    btnSave.Enabled = False
                    cboPrint.Enabled = False
            End Select

        Catch ex As Exception
            ' Catches errors from every helper above as well as its own; the form still opens
            ' after the message.
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reads the invoice configuration and adjusts the memo buttons, memo columns and tab pages to
    ''' it; callers must invoke it only once, because each call removes pages again.
    ''' </summary>
    Public Sub SET_DEFAULT_CONFIG_INVOICE()
        Try
            objConfig_Invoice.LoadConfig_Invoice("")

            ' In memo mode the select-memo button replaces btnbeginDoucument, and the memo id and
            ' date columns are shown.
            If objConfig_Invoice.USE_SERVICECHARGE_MEMO = True Then
                btnSelectMemo.Visible = True
                btnbeginDoucument.Visible = False
                Me.grdInvoiceItem.Columns("Col_Memo_Id").Visible = True
                Me.grdInvoiceItem.Columns("Col_Memo_Date").Visible = True
            Else
                btnSelectMemo.Visible = False
                btnbeginDoucument.Location = New Point(121, 386)
                btnbeginDoucument.Visible = True
                Me.grdInvoiceItem.Columns("Col_Memo_Id").Visible = False
                Me.grdInvoiceItem.Columns("Col_Memo_Date").Visible = False
            End If
            '****************************************************
            If objConfig_Invoice.USE_INVOICE_TAB_OTHERCHARGE = True Then
            Else
                ' Removes the page at index 1 of TabControl1.
                Me.TabControl1.TabPages.RemoveAt(1)
            End If
            '****************************************************

            If objConfig_Invoice.USE_INVOICE_TAB_STOREDCHARGE = True Then

            Else
                ' If page 1 was already removed above, later pages have shifted down one place;
                ' the count check picks index 1 when fewer than three pages remain and index 2
                ' otherwise.
                If Me.TabControl1.TabPages.Count < 3 Then
                    Me.TabControl1.TabPages.RemoveAt(1)
                Else
                    Me.TabControl1.TabPages.RemoveAt(2)
                End If

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Asks the transaction layer for a daily balance date for the current customer; dtpStockAt
    ''' changes only when the returned string parses as a date.
    ''' </summary>
    Private Sub FindStockAt()
        Dim strDate As String
        Dim objTrans As New BelvaLia_Datalayer.tb_Transaction(BelvaLia_Datalayer.tb_Transaction.enuOperation_Type.ListView)
        strDate = objTrans.GetReportDataDailyBalance(_Customer_Index)
        If IsDate(strDate) Then
            dtpStockAt.Value = CDate(strDate)
        End If
    End Sub

    ''' <summary>
    ''' First disables every action button, then enables a set per _Status, so a status outside 0 to
    ''' 4 leaves every one of them disabled.
    ''' </summary>
    Private Sub ManageButtom()
        Try
            Me.btnbeginDoucument.Enabled = False
            Me.btnAutoMemo.Enabled = False
            Me.btnStorageCharge.Enabled = False
            Me.btnSelectMemo.Enabled = False
            Me.btnbeginDoucument.Enabled = False
            Me.btnSVChargeOther.Enabled = False
            Me.btnSave.Enabled = False
            Me.btnPrint.Enabled = False
            Me.btnDelete.Enabled = False
            Me.btnEdit.Enabled = False
            Me.btnCancel.Enabled = False
            Me.btnConfirm.Enabled = False
            Me.btnPayment.Enabled = False
            Me.CmdResetStatus.Enabled = False

            ' Status 0 allows editing and saving; statuses 1 to 4 allow printing and cancelling,
            ' plus edit and confirm for 1, payment for 2 and 4, and status reset for 2, 3 and 4.
            Select Case _Status
                Case 0
                    Me.btnAutoMemo.Enabled = True
                    Me.btnStorageCharge.Enabled = True
                    Me.btnSelectMemo.Enabled = True
                    Me.btnbeginDoucument.Enabled = True
                    Me.btnSVChargeOther.Enabled = True
                    Me.btnDelete.Enabled = True
                    Me.btnSave.Enabled = True
                Case 1
                    Me.btnPrint.Enabled = True
                    Me.btnEdit.Enabled = True
                    Me.btnCancel.Enabled = True
                    Me.btnConfirm.Enabled = True
                Case 2
                    Me.btnCancel.Enabled = True
                    Me.btnPrint.Enabled = True
                    Me.btnPayment.Enabled = True
                    Me.CmdResetStatus.Enabled = True
                Case 3
                    Me.btnPrint.Enabled = True
                    Me.btnCancel.Enabled = True
                    Me.CmdResetStatus.Enabled = True
                Case 4
                    Me.btnPrint.Enabled = True
                    Me.btnCancel.Enabled = True
                    Me.btnPayment.Enabled = True
                    Me.CmdResetStatus.Enabled = True
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboPrint with the report list for the given process id, showing each Description and
    ''' returning its Report_Name as the selected value.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim objConfigReport As New WMS_STD_Master.config_Report
        Dim dtb As New DataTable

        Try
            objConfigReport.GetListReportName(Process_Id)
            dtb = objConfigReport.DataTable
            With Me.cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                ' DataSource is assigned after the display and value members, so the list is bound
                ' with the right columns from the start.
                .DataSource = dtb
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ' Only the local references are cleared; the combo box keeps the table through its
            ' DataSource.
            objConfigReport = Nothing
            dtb = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the default customer of the logged-in user; when a non-empty id comes back it
    ''' becomes _Customer_Index and getCustomer is called, otherwise the current customer is kept.
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()
        Try
            Dim objData As New WMS_STD_Master_Datalayer.config_UserByCustomer(WMS_STD_Master_Datalayer.config_UserByCustomer.enuOperation_Type.SEARCH)
            objData.GetCustomerDefault(W_Module.WV_User_Index)
            Dim sCust_id As String = objData.ScalarOutput
            ' In Visual Basic a Nothing string equals "", so a missing result also skips the
            ' update.
            If sCust_id <> "" Then
                Me._Customer_Index = sCust_id
                getCustomer()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


End Class
