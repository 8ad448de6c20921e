' Recalculates stock balances and daily closing balances for one customer over a date range,
' either on demand or on a timed schedule that walks through customers picked in a grid. At load
' the form reads the tax and adjust flags, the default customer and the customer grid, and
' LoadBeginRecal fills the begin and end date pickers. Start, or AutoCal in scheduled mode, hands
' off to BackgroundWorker1, whose DoWork reads _Customer_Index and both date pickers while it
' runs. It may rewrite the running balance on each transaction, then runs the day-end billing call
' for each day that has no daily record. When a scheduled run completes, CheckNextCustomer moves
' txtTime on by txtInterval minutes and re-arms TimerProcess for the next selected customer.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports System.Configuration
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_INVENTORY_Datalayer
Imports WMS_STD_Master
''' <summary>
''' A single form carries both modes. ChkSetAuto switches between the manual layout and the
''' scheduled layout, which needs the admin password.
''' </summary>
Public Class frmReCalculate
    ''' <summary>
    ''' Holds the scalar that selectDateLastRecalculate returned in the most recent LoadBeginRecal
    ''' call for a customer with a daily record.
    ''' </summary>
    Private strMaxDate As String
    ''' <summary>
    ''' In scheduled mode LoadBeginRecal sets this to True when the customer has no transactions.
    ''' ProcessAuto clears it before that call and reads it afterwards, and the timer tick uses it
    ''' to move to the next customer, because no worker run starts for such a customer and no
    ''' completion event follows.
    ''' </summary>
    Dim tmpNotTrans As Boolean = False
    ''' <summary>
    ''' True means the next scheduled run begins a new cycle, so it reloads the customer grid and
    ''' reselects every row. The timer tick clears it after that reload, and CheckNextCustomer sets
    ''' it again once no selected row is left.
    ''' </summary>
    Dim checkCustomer As Boolean = True
#Region "Attribute"
    ''' <summary>
    ''' The customer every query and the worker run use. It is set from the default setting, the
    ''' search popup or a grid row in scheduled mode. It is cleared when chkCustomer is unticked,
    ''' when the mode switches, or when getCustomer finds no match.
    ''' </summary>
    Private _Customer_Index As String = ""

    ''' <summary>
    ''' Read once at load from the USE_TAX setting. When it is False, the worker neither reads nor
    ''' writes the five tax columns.
    ''' </summary>
    Private _USE_TAX As Boolean = False
    ''' <summary>
    ''' Read once at load from the USE_RECAL_Adjust setting. When it is True, the worker rewrites
    ''' per-transaction running balances for each processed date before running day end.
    ''' </summary>
    Private _USE_RECAL_Adjust As Boolean = False
#End Region
#Region "Properties"
    ''' <summary>
    ''' Setting the index through this property does not refresh txtCustomer_Id or the date pickers.
    ''' Call LoadBeginRecal afterwards if the dates must follow the new customer.
    ''' </summary>
    Public Property Customer_Index() As String
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
        Get
            Return _Customer_Index
        End Get
    End Property

#End Region
#Region "Form"
    ''' <summary>
    ''' Closing the form raises FormClosing, which asks a running worker to cancel.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Text of the time a run started. The manual completion message shows it next to the finish
    ''' time.
    ''' </summary>
    Private _strtStart As String = ""
    ''' <summary>
    ''' Order matters here. The default customer is set before LoadBeginRecal, which reads
    ''' _Customer_Index. dtpEndRecalAuto is unticked before it, so the end date comes from the
    ''' transactions and not from the auto picker. The culture is set before any CDate of a
    ''' "dd/MM/yyyy" string.
    ''' </summary>
    Private Sub frmEndDay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim SW_Language As New W_Language(W_Module.enmLanguage.English)
            SW_Language.SwitchLanguage(Me, 1000)
            SW_Language.SW_Language_Column(Me, grdCustomer, 1000)
            SW_Language = Nothing
            SET_DEFAULT_CUSTOMER()
            dtpEndRecalAuto.Checked = False
            FromSize()
            ' With en-GB, CDate reads the "dd/MM/yyyy" strings built throughout this form day
            ' first. A culture that reads month first would swap day and month, or fail when the
            ' day is above 12.
            Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            chkUSE_TAX()
            chkUSE_RECAL_Adjust()
            LoadBeginRecal()
            GetConfigItem()

            Dim tmpCounter As Integer
            tmpCounter = CInt(ConfigurationManager.AppSettings.Count = 0)
            ' The scheduled time falls back to today at 00:00 when there are no settings or no
            ' Config_AutoTime key. When the key exists but does not parse as a time, the start is
            ' today at midnight. For example, a setting of "22:30" gives today at 22:30.
            Dim tmpSetTime As String = "00:00"
            If ConfigurationManager.AppSettings.Count > 0 Then
                If Not ConfigurationManager.AppSettings("Config_AutoTime") Is Nothing Then
                    tmpSetTime = ConfigurationManager.AppSettings("Config_AutoTime").ToString
                    txtTime.Value = CDate(Now.ToString("dd/MM/yyyy"))
                    If IsDate(ConfigurationManager.AppSettings("Config_AutoTime").ToString) Then
                        txtTime.Value = CDate(Now.ToString("dd/MM/yyyy") & " " & tmpSetTime)
                    End If
                Else
                    txtTime.Value = CDate(Now.ToString("dd/MM/yyyy") & " " & tmpSetTime)
                End If
            Else
                txtTime.Value = CDate(Now.ToString("dd/MM/yyyy") & " " & tmpSetTime)
            End If

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads DEFAULT_CUSTOMER_INDEX. A non-empty value is checked against the customer table by
    ''' getCustomer. An empty value leaves the current customer as it is.
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER()
        Try
            Dim tmp_config_CustomSetting As New config_CustomSetting
            Dim tmp_CustomerIndex As String = tmp_config_CustomSetting.getConfig_Key_DEFUALT("DEFAULT_CUSTOMER_INDEX")
            If tmp_CustomerIndex <> "" Then
                _Customer_Index = tmp_CustomerIndex
                getCustomer()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same as SET_DEFAULT_CUSTOMER, except that the default comes from the customer linked to the
    ''' logged-in user (W_Module.WV_User_Index).
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()
        Try
            Dim tmp_config_UserByCustomer As New config_UserByCustomer(config_UserByCustomer.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
            tmp_config_UserByCustomer.GetCustomerDefault(W_Module.WV_User_Index)
            Dim tmp_CustomerIndex As String = tmp_config_UserByCustomer.ScalarOutput
            If tmp_CustomerIndex <> "" Then
                _Customer_Index = tmp_CustomerIndex
                getCustomer()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Looks up _Customer_Index. On a match it takes the stored index and Customer_Id from the
    ''' first row and ticks chkCustomer, whose handler enables the customer controls. With no match
    ''' it clears both and unticks the box.
    ''' </summary>
    Private Sub getCustomer()
        Dim tmp_ms_Customer As New ms_Customer(ms_Customer.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
        Dim tmp_Datatable As New DataTable
        Try
            tmp_ms_Customer.selectCustomerInfo(_Customer_Index.ToString, " ")
            tmp_Datatable = tmp_ms_Customer.DataTable
            If tmp_Datatable.Rows.Count > 0 Then
                _Customer_Index = tmp_Datatable.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = tmp_Datatable.Rows(0).Item("Customer_Id").ToString
                chkCustomer.Checked = True
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                chkCustomer.Checked = False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            tmp_ms_Customer = Nothing
            tmp_Datatable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The small size shows only the manual controls. The larger size also shows the customer grid
    ''' and the scheduling controls used in scheduled mode.
    ''' </summary>
    Private Sub FromSize()
        If ChkSetAuto.Checked = False Then
            Me.Size = New Size(385, 305)
        Else
            Me.Size = New Size(866, 463)

        End If
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub
    ''' <summary>
    ''' Binds the customer grid to the list from tb_Transaction.GetCustomer. Each call replaces the
    ''' grid's data source, so the timer tick calls it at the start of every scheduled cycle to pick
    ''' up current customers.
    ''' </summary>
    Private Sub GetConfigItem()
        Dim tb_Transaction As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
        Dim rsReturn As New DataTable
        Dim tmpFullPath As String = ""
        Try
            tmpFullPath = ""
            ' The path argument passed to GetCustomer is always an empty string here.
            tb_Transaction.GetCustomer(tmpFullPath)
            Me.grdCustomer.DataSource = tb_Transaction.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            tb_Transaction = Nothing
            rsReturn = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Sets _USE_TAX from the USE_TAX custom setting. The worker checks the flag before touching
    ''' any tax column.
    ''' </summary>
    Public Sub chkUSE_TAX()
        Dim tmp_config_CustomSetting As New config_CustomSetting()
        Dim tmp_Datatable As New DataTable
        Try
            Dim tmp_USE As Boolean = tmp_config_CustomSetting.getConfig_Key_USE("USE_TAX")
            If tmp_USE = True Then
                _USE_TAX = True
            Else
                _USE_TAX = False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            tmp_Datatable = Nothing
            tmp_config_CustomSetting = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Sets _USE_RECAL_Adjust from the USE_RECAL_Adjust custom setting.
    ''' </summary>
    Public Sub chkUSE_RECAL_Adjust()
        Dim tmp_config_CustomSetting As New config_CustomSetting()
        Dim tmp_Datatable As New DataTable
        Try
            Dim tmp_USE As Boolean = tmp_config_CustomSetting.getConfig_Key_USE("USE_RECAL_Adjust")
            If tmp_USE = True Then
                _USE_RECAL_Adjust = True
            Else
                _USE_RECAL_Adjust = False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            tmp_Datatable = Nothing
            tmp_config_CustomSetting = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the recalculation range for _Customer_Index. With no transactions, both dates become
    ''' today, or the end takes the auto picker date. When daily records exist, the begin is the
    ''' last recalculation date. Otherwise the begin is the earliest transaction date. The end is
    ''' the latest transaction date, or today when dtpEndRecalAuto is ticked. Each query result is
    ''' turned to a "dd/MM/yyyy" string and assigned to a Date property, which relies on the en-GB
    ''' culture set at load.
    ''' </summary>
    Public Sub LoadBeginRecal()
        Dim tmp_Booblean_Seach_Operation As Boolean = False
        Try
            Dim tb_Transaction As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
            tmp_Booblean_Seach_Operation = False
            ' No transactions for this customer. In manual mode the user is told, and Start is
            ' disabled when the message returns True. In scheduled mode, tmpNotTrans tells
            ' ProcessAuto to skip the run.
            If tb_Transaction.isCheckTrasaction(_Customer_Index) = False Then
                If dtpEndRecalAuto.Checked = True Then
                    dtpEndRecal.Value = CDate(dtpEndRecalAuto.Value.ToString("dd/MM/yyyy"))
                Else
                    dtpEndRecal.Value = CDate(Date.Now.ToString("dd/MM/yyyy"))
                End If
                dtpBeginDateRecal.Value = CDate(Date.Now.ToString("dd/MM/yyyy"))
                tmp_Booblean_Seach_Operation = True
                If ChkSetAuto.Checked = False Then
                    If W_Language.W_MSG_Information_ByIndex(300026) Then
                        btnOK.Enabled = False
                    End If
                Else
                    tmpNotTrans = True
                End If
            Else
                ProgressBar1.Value = 0
                Dim tb_Transaction_Query As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
                Dim tmp_Datatable As New DataTable
                ' The same test picks the date list in DoWork, so the begin date found here
                ' matches the list the worker builds.
                If tb_Transaction_Query.isExistItemInOrderDate(_Customer_Index) Then
                    ' FROM LAST DAY BAL
                    tb_Transaction_Query.selectDateLastRecalculate(_Customer_Index)
                    strMaxDate = tb_Transaction_Query.GetScalarOutput
                    ' An empty last-recalculation date leaves the flag False, and the begin date
                    ' then falls back to the earliest transaction date below.
                    If tb_Transaction_Query.GetScalarOutput <> "" Then
                        dtpBeginDateRecal.Value = CDate(tb_Transaction_Query.GetScalarOutput).ToString("dd/MM/yyyy")
                        tmp_Booblean_Seach_Operation = True
                    End If
                Else
                    'FROM LAST TRANSACTION
                    tb_Transaction_Query.selectMinDateTransacTion(_Customer_Index)
                    dtpBeginDateRecal.Value = CDate(tb_Transaction_Query.GetScalarOutput).ToString("dd/MM/yyyy")
                    tmp_Booblean_Seach_Operation = True
                    If tb_Transaction_Query.isExistItemInOrderDate(_Customer_Index) Then
                        tb_Transaction_Query.selectDateLastRecal()
                        If dtpEndRecalAuto.Checked = True Then
                            dtpEndRecal.Value = CDate(dtpEndRecalAuto.Value.ToString("dd/MM/yyyy"))
                        Else
                            dtpEndRecal.Value = CDate(tb_Transaction_Query.GetScalarOutput).ToString("dd/MM/yyyy")
                        End If
                    End If
                End If
                If tmp_Booblean_Seach_Operation = False Then
                    tb_Transaction_Query.selectMinDateTransacTion(_Customer_Index)
                    dtpBeginDateRecal.Value = CDate(tb_Transaction_Query.GetScalarOutput).ToString("dd/MM/yyyy")
                End If
                ' The latest transaction date is queried before the auto test, but it is only used
                ' when dtpEndRecalAuto is unticked. When it is ticked, the auto picker is also
                ' reset to today.
                tb_Transaction_Query.selectMaxDateTransacTion(_Customer_Index)
                If dtpEndRecalAuto.Checked = True Then
                    dtpEndRecalAuto.Value = CDate(Now.ToString("dd/MM/yyyy"))
                    dtpEndRecal.Value = CDate(dtpEndRecalAuto.Value.ToString("dd/MM/yyyy"))
                Else
                    dtpEndRecal.Value = CDate(tb_Transaction_Query.GetScalarOutput).ToString("dd/MM/yyyy")
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Checks the input, asks for confirmation, writes an audit entry and then starts the worker on
    ''' a background thread.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            If chkCustomer.Checked = True Then
                ' A ticked customer box with no customer chosen stops here with message 8.
                If _Customer_Index = "" Then
                    Call W_Language.W_MSG_Information_ByIndex(8)
                    Exit Sub
                End If
            End If
            ' An end date before the begin date shows message 300028 and resets the end to today
            ' without running, so the user must press Start again.
            If dtpEndRecal.Value < dtpBeginDateRecal.Value Then
                Call W_Language.W_MSG_Information_ByIndex(300028)
                dtpEndRecal.Value = CDate(Date.Now.ToString("dd/MM/yyyy"))
                Exit Sub
            End If
            If W_Language.W_MSG_Confirm_ByIndex(100007) = Windows.Forms.DialogResult.Yes Then
                ' The audit entry uses today's date text as its document number and records the
                ' customer code, the begin date and the end date in Str1 to Str3.
                Dim tmpLog As New Sy_Audit_Log
                tmpLog.Document_Index = ""
                tmpLog.Document_No = Date.Now.ToString("dd/MM/yyyy")
                tmpLog.Ref_No1 = ""
                tmpLog.Ref_No1 = ""
                tmpLog.Description = "Process Function ปิดยอด"
                tmpLog.Str1 = txtCustomer_Id.Text.Trim()
                tmpLog.Str2 = dtpBeginDateRecal.Value.ToString("dd/MM/yyyy")
                tmpLog.Str3 = dtpEndRecal.Value.ToString("dd/MM/yyyy")

                tmpLog.Insert(Sy_Audit_Log.Log_Type.Closing_Data)
                _strtStart = Now.ToString
                ' RunWorkerAsync throws InvalidOperationException while the worker is busy.
                ' Disabling Start keeps a second click from reaching it. The worker reads the
                ' customer and the end date until it ends, so the controls that change them are
                ' locked too, as in admin mode; RunWorkerCompleted unlocks them.
                btnOK.Enabled = False
                btnSeachCustomer.Enabled = False
                chkCustomer.Enabled = False
                dtpEndRecal.Enabled = False

                BackgroundWorker1.RunWorkerAsync()
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A cancelled popup returns an empty index and clears the customer. In either case
    ''' LoadBeginRecal then recomputes the date range for whatever customer is now set.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim popupCustomer As New frmCustmer_Popup()
        popupCustomer.ShowDialog()
        Dim tmpCustomer_Index As String = ""
        tmpCustomer_Index = popupCustomer.Customer_Index
        If tmpCustomer_Index <> "" Then
            txtCustomer_Id.Text = popupCustomer.customerName
            _Customer_Index = popupCustomer.Customer_Index
        Else
            txtCustomer_Id.Text = ""
            _Customer_Index = ""
        End If
        popupCustomer.Dispose()
        LoadBeginRecal()
    End Sub
    ''' <summary>
    ''' Unticking clears the customer, so a run then goes ahead with an empty _Customer_Index and no
    ''' customer check at Start.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        Try
            txtCustomer_Id.Enabled = chkCustomer.Checked
            btnSeachCustomer.Enabled = chkCustomer.Checked
            If chkCustomer.Checked = False Then
                txtCustomer_Id.Text = ""
                _Customer_Index = ""
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and reads the date pickers and _Customer_Index directly, which is
    ''' why Start locks the controls that change them. It builds dtProcess, an ordered list of date
    ''' strings. Each entry starts a block of days that runs up to the next entry, and the last
    ''' block runs through the end date. For each block it optionally rewrites running balances,
    ''' then runs day end for every day in the block.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            Dim worker As BackgroundWorker = TryCast(sender, BackgroundWorker)
            ' The worker thread does not take the culture set on the UI thread at load, so en-GB
            ' is set again here before the CDate calls below.
            Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            ' Formatting to "yyyy/MM/dd" and parsing back drops any time of day from the picker
            ' values.
            Dim dtProcess_End As Date = CDate(dtpEndRecal.Value.ToString("yyyy/MM/dd"))
            Dim dtProcess_Start As Date = CDate(dtpBeginDateRecal.Value.ToString("yyyy/MM/dd"))
            Dim tb_TransactionP As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
            Dim tablelist = New DataTable
            ' Runs before any date is processed, whatever the customer or range.
            tb_TransactionP.UPDATEBAL_MSLOCATION()

            ' With no daily record, the list is every transaction date in the range. Otherwise the
            ' list comes from selectAllDateBeforReCal, and DeleteDailyBal is called with the first
            ' date that query returns. The daily balances it removes are rebuilt by the day-end
            ' loop below, which only runs for days that have no daily record.
            If Not tb_TransactionP.isExistItemInOrderDate(_Customer_Index) Then
                tb_TransactionP.selectAllTransactionDate(dtProcess_Start.ToString("yyyy/MM/dd"), dtProcess_End.ToString("yyyy/MM/dd"), _Customer_Index)
                tablelist = tb_TransactionP.GetDataTable
            Else
                'DELETE DAILY BY START
                tb_TransactionP.selectAllDateBeforReCal(dtProcess_Start.ToString("yyyy/MM/dd"), dtProcess_End.ToString("yyyy/MM/dd"), _Customer_Index)
                tablelist = tb_TransactionP.GetDataTable
                If tb_TransactionP.GetDataTable.Rows.Count > 0 Then
                    ' The first column of the first returned row is taken as the date.
                    Dim tmpDelDailyDate As String = CDate(tablelist.Rows(0).Item(0).ToString).ToString("yyyy/MM/dd")
                    Dim tb_transaction_dtDel As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
                    tb_transaction_dtDel.DeleteDailyBal(tmpDelDailyDate, _Customer_Index)
                End If


            End If
            ' The begin date is always the first entry, so dtProcess is never empty. It is added
            ' as a Date turned to text by the current culture. Later entries are "yyyy/MM/dd"
            ' text, and CDate reads both forms under en-GB.
            Dim dtProcess As New List(Of String)()
            dtProcess.Add(CDate(dtpBeginDateRecal.Value.ToString("yyyy/MM/dd")))
            For Each tableNext As DataRow In tablelist.Rows
                ' Dates are compared as "yyyy/MM/dd" text, so a transaction on the begin date at
                ' any time of day is not added twice. Other repeated dates in the list are added
                ' once per row.
                If Not dtpBeginDateRecal.Value.ToString("yyyy/MM/dd") = CDate(tableNext("Transation_Date").ToString()).ToString("yyyy/MM/dd") Then
                    dtProcess.Add(CDate(tableNext("Transation_Date").ToString()).ToString("yyyy/MM/dd"))
                End If
            Next
            Dim dtValue As Integer
            Dim tmpCurrent As Date = CDate(dtpBeginDateRecal.Value.ToString("yyyy/MM/dd"))
            Dim countDate As Integer = DateDiff(DateInterval.Day, tmpCurrent, dtpEndRecal.Value)
            Dim counter As Integer
            If dtProcess.Count = 0 Then
                For counter = 1 To countDate
                    tmpCurrent = tmpCurrent.AddDays(1)
                    dtProcess.Add(tmpCurrent.ToString("yyyy/MM/dd"))
                Next
            End If

            ShowProgress(5, worker, e)
            For dtValue = 0 To dtProcess.Count - 1
                Dim dtDay As Date = CDate(dtProcess(dtValue)).ToString("yyyy/MM/dd")
                Dim dtDayCount As Integer
                ' The block length is the gap to the next entry, and the last entry runs
                ' inclusively to the end date. With entries on day 1 and day 4 and an end on day
                ' 6, the blocks are 3 days (days 1 to 3) and 3 days (days 4 to 6). A repeated date
                ' gives a block of 0 days, so no day end runs for it.
                If Not dtValue = dtProcess.Count - 1 Then
                    Dim dtDayNext As Date = CDate(dtProcess(dtValue + 1)).ToString("yyyy/MM/dd")
                    dtDayCount = DateDiff(DateInterval.Day, dtDay, dtDayNext)
                Else
                    dtDayCount = DateDiff(DateInterval.Day, dtDay, dtpEndRecal.Value) + 1
                End If
                ' Holds the summed daily balance rows for the SKU and customer currently carried
                ' in the running totals.
                Dim Tb_DtSkuDitanceNow As New DataTable
                Dim tb_TransactionSum As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
                ' Rewrites the stored running balance on each of this date's transactions. The
                ' running totals and the remembered SKU and customer pair are reset for each
                ' processed date.
                If _USE_RECAL_Adjust = True Then
                    Dim tb_TransactionD As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
                    tb_TransactionD.selectAllItemDateNowFromTransaction(dtDay.ToString("yyyy/MM/dd"), _Customer_Index)
                    Dim TmpDataTable As DataTable = New DataTable
                    TmpDataTable = tb_TransactionD.GetDataTable
                    Dim dbQty_Sku_Bal As Double = 0
                    Dim dbWeight_Sku_Bal As Double = 0
                    Dim dbVolume_Sku_Bal As Double = 0
                    Dim dbItemQty_Bal As Double = 0
                    Dim dbOrderItem_Price_Bal As Double = 0
                    Dim dbTax1_Bal As Double = 0
                    Dim dbTax2_Bal As Double = 0
                    Dim dbTax3_Bal As Double = 0
                    Dim dbTax4_Bal As Double = 0
                    Dim dbTax5_Bal As Double = 0
                    Dim strProductType_Index As String = ""
                    Dim strSku_Index As String
                    Dim strSkuDitanceNow_Index As String = ""
                    Dim TmpStrTransaction_Index As String = ""
                    Dim strCustomer_Index As String = ""
                    Dim strCustomerDitanceNow_Index As String = ""
                    Dim BooblSameSkuItemOut As Boolean = False
                    'First Loop Sku
                    For Each tableNext As DataRow In TmpDataTable.Rows
                        strSku_Index = tableNext.Item("Sku_Index").ToString
                        strProductType_Index = tableNext.Item("ProductType_Index").ToString 'Daily
                        strCustomer_Index = tableNext.Item("Customer_Index").ToString 'Daily
                        ' tmpCurrent is reused here as the date being processed, for the SKU
                        ' queries below.
                        tmpCurrent = CDate(dtProcess(dtValue).ToString)
                        'Sum Sku
                        If strSkuDitanceNow_Index = strSku_Index And strCustomerDitanceNow_Index = strCustomer_Index Then
                        Else
                            tb_TransactionSum.selectSumSkuDailyBalance(strCustomer_Index, strSku_Index)
                            Tb_DtSkuDitanceNow = tb_TransactionSum.GetDataTable
                            ' With no daily record for this SKU, the balance is built from the
                            ' transaction query and the stored balances that
                            ' selectGruoptemDateNowFromTransaction returns for this transaction's
                            ' index, and the transaction is saved in this branch. The remembered
                            ' pair is left unchanged, so the save below is skipped for this row
                            ' and the next row of the same SKU repeats the lookup.
                            If Not tb_TransactionSum.isExistSKUItemInDaily(strCustomer_Index, strSku_Index) Then
                                Dim tb_TransactionSkuBal As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
                                tb_TransactionSkuBal.selectAllItemDateFromTransaction(strCustomer_Index, strSku_Index, tmpCurrent.ToString("yyyy/MM/dd"))
                                For Each tableResult As DataRow In tb_TransactionSkuBal.GetDataTable.Rows
                                    dbQty_Sku_Bal = Val(tableNext.Item("Qty_In").ToString) - Val(tableNext.Item("Qty_Out").ToString)
                                    dbWeight_Sku_Bal = Val(tableNext.Item("Weight_In").ToString) - Val(tableNext.Item("Weight_Out").ToString)
                                    dbVolume_Sku_Bal = Val(tableNext.Item("Volume_In").ToString) - Val(tableNext.Item("Volume_Out").ToString)
                                    dbItemQty_Bal = Val((tableNext.Item("Qty_Item_In").ToString)) - Val((tableNext.Item("Qty_Item_Out").ToString()))
                                    dbOrderItem_Price_Bal = Val(tableNext.Item("OrderItem_Price_In").ToString) - Val(tableNext.Item("OrderItem_Price_Out").ToString)
                                    ' Tax balances are only set when the tax flag is on, so they
                                    ' stay 0 when it is off.
                                    If _USE_TAX = True Then
                                        dbTax1_Bal = Val(tableNext.Item("Tax1_In").ToString) - Val(tableNext.Item("Tax1_Out").ToString)
                                        dbTax2_Bal = Val(tableNext.Item("Tax2_In").ToString) - Val(tableNext.Item("Tax2_Out").ToString)
                                        dbTax3_Bal = Val(tableNext.Item("Tax3_In").ToString) - Val(tableNext.Item("Tax3_Out").ToString)
                                        dbTax4_Bal = Val(tableNext.Item("Tax4_In").ToString) - Val(tableNext.Item("Tax4_Out").ToString)
                                        dbTax5_Bal = Val(tableNext.Item("Tax5_In").ToString) - Val(tableNext.Item("Tax5_Out").ToString)
                                    End If

                                    Dim tb_TransactionQtyOrther As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Retrieve_By_SQL_Text)
                                    Dim dtSkuEqual As New DataTable
                                    tb_TransactionQtyOrther.selectGruoptemDateNowFromTransaction(strCustomer_Index, strSku_Index, tmpCurrent.ToString("yyyy/MM/dd"), tableNext.Item("Transaction_Index").ToString)
                                    dtSkuEqual = tb_TransactionQtyOrther.GetDataTable
                                    For Each tablecheckNext As DataRow In dtSkuEqual.Rows
                                        dbQty_Sku_Bal = dbQty_Sku_Bal + Val(dtSkuEqual.Rows(0).Item("Sku_QtyBal").ToString)
                                        dbWeight_Sku_Bal = dbWeight_Sku_Bal + Val(dtSkuEqual.Rows(0).Item("Sku_WeightBal").ToString)
                                        dbVolume_Sku_Bal = dbVolume_Sku_Bal + Val(dtSkuEqual.Rows(0).Item("Sku_VolumeBal").ToString)
                                        dbItemQty_Bal = dbItemQty_Bal + Val(dtSkuEqual.Rows(0).Item("Qty_Item_Bal").ToString)
                                        dbOrderItem_Price_Bal = dbOrderItem_Price_Bal + Val(dtSkuEqual.Rows(0).Item("OrderItem_Price_Bal").ToString)
                                        If _USE_TAX = True Then
                                            dbTax1_Bal = dbTax1_Bal + Val(dtSkuEqual.Rows(0).Item("Tax1_Bal").ToString)
                                            dbTax2_Bal = dbTax2_Bal + Val(dtSkuEqual.Rows(0).Item("Tax2_Bal").ToString)
                                            dbTax3_Bal = dbTax3_Bal + Val(dtSkuEqual.Rows(0).Item("Tax3_Bal").ToString)
                                            dbTax4_Bal = dbTax4_Bal + Val(dtSkuEqual.Rows(0).Item("Tax4_Bal").ToString)
                                            dbTax5_Bal = dbTax5_Bal + Val(dtSkuEqual.Rows(0).Item("Tax5_Bal").ToString)
                                        End If
                                    Next

                                    ' The edit object carries the row's own in and out figures
                                    ' unchanged, plus the newly computed balances. SaveData writes
                                    ' it through a tb_Transaction built for the Update operation.
                                    Dim tb_Transaction_Edit As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Save)
                                    tb_Transaction_Edit.Transaction_Index = tableNext.Item("Transaction_Index").ToString
                                    tb_Transaction_Edit.OrderItem_Index = tableNext.Item("OrderItem_Index").ToString
                                    tb_Transaction_Edit.Qty_In = CDbl((tableNext.Item("Qty_In").ToString))
                                    tb_Transaction_Edit.Qty_Out = CDbl((tableNext.Item("Qty_Out").ToString))
                                    tb_Transaction_Edit.Weight_In = CDbl((tableNext.Item("Weight_In").ToString))
                                    tb_Transaction_Edit.Weight_Out = CDbl((tableNext.Item("Weight_Out").ToString))
                                    tb_Transaction_Edit.Volume_In = CDbl((tableNext.Item("Volume_In").ToString))
                                    tb_Transaction_Edit.Volume_Out = CDbl((tableNext.Item("Volume_Out").ToString))
                                    tb_Transaction_Edit.ItemQty_In = CDbl((tableNext.Item("Qty_Item_In").ToString))
                                    tb_Transaction_Edit.ItemQty_Out = CDbl((tableNext.Item("Qty_Item_Out").ToString))
                                    tb_Transaction_Edit.OrderItem_Price_In = CDbl((tableNext.Item("OrderItem_Price_In").ToString))
                                    tb_Transaction_Edit.OrderItem_Price_Out = CDbl((tableNext.Item("OrderItem_Price_Out").ToString))
                                    If _USE_TAX = True Then
                                        tb_Transaction_Edit.Tax1_In = CDbl((tableNext.Item("Tax1_In").ToString))
                                        tb_Transaction_Edit.Tax2_In = CDbl((tableNext.Item("Tax2_In").ToString))
                                        tb_Transaction_Edit.Tax3_In = CDbl((tableNext.Item("Tax3_In").ToString))
                                        tb_Transaction_Edit.Tax4_In = CDbl((tableNext.Item("Tax4_In").ToString))
                                        tb_Transaction_Edit.Tax5_In = CDbl((tableNext.Item("Tax5_In").ToString))

                                        tb_Transaction_Edit.Tax1_Out = CDbl((tableNext.Item("Tax1_Out").ToString))
                                        tb_Transaction_Edit.Tax2_Out = CDbl((tableNext.Item("Tax2_Out").ToString))
                                        tb_Transaction_Edit.Tax3_Out = CDbl((tableNext.Item("Tax3_Out").ToString))
                                        tb_Transaction_Edit.Tax4_Out = CDbl((tableNext.Item("Tax4_Out").ToString))
                                        tb_Transaction_Edit.Tax5_Out = CDbl((tableNext.Item("Tax5_Out").ToString))

                                        tb_Transaction_Edit.Tax1_Bal = dbTax1_Bal
                                        tb_Transaction_Edit.Tax2_Bal = dbTax2_Bal
                                        tb_Transaction_Edit.Tax3_Bal = dbTax3_Bal
                                        tb_Transaction_Edit.Tax4_Bal = dbTax4_Bal
                                        tb_Transaction_Edit.Tax5_Bal = dbTax5_Bal
                                    End If
                                    tb_Transaction_Edit.Qty_Sku_Bal = dbQty_Sku_Bal
                                    tb_Transaction_Edit.Weight_Sku_Bal = dbWeight_Sku_Bal
                                    tb_Transaction_Edit.Volume_Sku_Bal = dbVolume_Sku_Bal
                                    tb_Transaction_Edit.ItemQty_Bal = dbItemQty_Bal
                                    tb_Transaction_Edit.OrderItem_Price_Bal = dbOrderItem_Price_Bal

                                    dbQty_Sku_Bal = tb_Transaction_Edit.Qty_Sku_Bal
                                    dbWeight_Sku_Bal = tb_Transaction_Edit.Weight_Sku_Bal
                                    dbVolume_Sku_Bal = tb_Transaction_Edit.Volume_Sku_Bal
                                    dbItemQty_Bal = tb_Transaction_Edit.ItemQty_Bal
                                    dbOrderItem_Price_Bal = tb_Transaction_Edit.OrderItem_Price_Bal
                                    If _USE_TAX = True Then
                                        dbTax1_Bal = tb_Transaction_Edit.Tax1_Bal
                                        dbTax2_Bal = tb_Transaction_Edit.Tax2_Bal
                                        dbTax3_Bal = tb_Transaction_Edit.Tax3_Bal
                                        dbTax4_Bal = tb_Transaction_Edit.Tax4_Bal
                                        dbTax5_Bal = tb_Transaction_Edit.Tax5_Bal
                                    End If
                                    Dim TmpSaveTransaction_Index As String = tableNext.Item("Transaction_Index").ToString()
                                    TmpSaveTransaction_Index = (New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Update, tb_Transaction_Edit)).SaveData()
                                Next
                            Else
                                ' The opening balances come from the summed daily balance for this
                                ' customer and SKU. The pair is remembered only when at least one
                                ' sum row comes back. With no rows, the check below fails and this
                                ' transaction is not rewritten.
                                For Each tableNext_And_Daily As DataRow In Tb_DtSkuDitanceNow.Rows
                                    dbQty_Sku_Bal = Val(tableNext_And_Daily("Sku_QtyBal").ToString)
                                    dbWeight_Sku_Bal = Val(tableNext_And_Daily("Sku_WeightBal").ToString)
                                    dbVolume_Sku_Bal = Val(tableNext_And_Daily("Sku_VolumeBal").ToString)
                                    dbItemQty_Bal = Val(tableNext_And_Daily("Sum_ItemQtyBal").ToString)
                                    dbOrderItem_Price_Bal = Val(tableNext_And_Daily("Sum_PriceBal").ToString)
                                    If _USE_TAX = True Then
                                        dbTax1_Bal = Val(tableNext_And_Daily("Tax1_Bal").ToString)
                                        dbTax2_Bal = Val(tableNext_And_Daily("Tax2_Bal").ToString)
                                        dbTax3_Bal = Val(tableNext_And_Daily("Tax3_Bal").ToString)
                                        dbTax4_Bal = Val(tableNext_And_Daily("Tax4_Bal").ToString)
                                        dbTax5_Bal = Val(tableNext_And_Daily("Tax5_Bal").ToString)
                                    End If
                                    strSkuDitanceNow_Index = strSku_Index
                                    strCustomerDitanceNow_Index = strCustomer_Index
                                Next
                            End If
                        End If
                        ' Each transaction of the remembered pair adds its in minus out to the
                        ' running totals and is saved with the result. For example, an opening
                        ' quantity balance of 100, then a row with 20 in and 5 out, saves 115. The
                        ' next row of the same SKU with 30 out then saves 85.
                        If (strSku_Index = strSkuDitanceNow_Index) And (strCustomer_Index = strCustomerDitanceNow_Index) Then
                            Dim tb_Transaction_Edit As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Save)
                            tb_Transaction_Edit.Transaction_Index = tableNext.Item("Transaction_Index").ToString
                            tb_Transaction_Edit.OrderItem_Index = tableNext.Item("OrderItem_Index").ToString
                            tb_Transaction_Edit.Qty_In = CDbl((tableNext.Item("Qty_In").ToString))
                            tb_Transaction_Edit.Qty_Out = CDbl((tableNext.Item("Qty_Out").ToString))
                            tb_Transaction_Edit.Weight_In = CDbl((tableNext.Item("Weight_In").ToString))
                            tb_Transaction_Edit.Weight_Out = CDbl((tableNext.Item("Weight_Out").ToString))
                            tb_Transaction_Edit.Volume_In = CDbl((tableNext.Item("Volume_In").ToString))
                            tb_Transaction_Edit.Volume_Out = CDbl((tableNext.Item("Volume_Out").ToString))
                            tb_Transaction_Edit.ItemQty_In = CDbl((tableNext.Item("Qty_Item_In").ToString))
                            tb_Transaction_Edit.ItemQty_Out = CDbl((tableNext.Item("Qty_Item_Out").ToString))
                            tb_Transaction_Edit.OrderItem_Price_In = CDbl((tableNext.Item("OrderItem_Price_In").ToString))
                            tb_Transaction_Edit.OrderItem_Price_Out = CDbl((tableNext.Item("OrderItem_Price_Out").ToString))
                            If _USE_TAX = True Then
                                tb_Transaction_Edit.Tax1_In = CDbl((tableNext.Item("Tax1_In").ToString))
                                tb_Transaction_Edit.Tax2_In = CDbl((tableNext.Item("Tax2_In").ToString))
                                tb_Transaction_Edit.Tax3_In = CDbl((tableNext.Item("Tax3_In").ToString))
                                tb_Transaction_Edit.Tax4_In = CDbl((tableNext.Item("Tax4_In").ToString))
                                tb_Transaction_Edit.Tax5_In = CDbl((tableNext.Item("Tax5_In").ToString))
                                tb_Transaction_Edit.Tax1_Out = CDbl((tableNext.Item("Tax1_Out").ToString))
                                tb_Transaction_Edit.Tax2_Out = CDbl((tableNext.Item("Tax2_Out").ToString))
                                tb_Transaction_Edit.Tax3_Out = CDbl((tableNext.Item("Tax3_Out").ToString))
                                tb_Transaction_Edit.Tax4_Out = CDbl((tableNext.Item("Tax4_Out").ToString))
                                tb_Transaction_Edit.Tax5_Out = CDbl((tableNext.Item("Tax5_Out").ToString))
                            End If
                            dbQty_Sku_Bal = dbQty_Sku_Bal + (Val((tableNext.Item("Qty_In").ToString)) - Val((tableNext.Item("Qty_Out").ToString)))
                            dbWeight_Sku_Bal = dbWeight_Sku_Bal + (Val((tableNext.Item("Weight_In").ToString)) - Val((tableNext.Item("Weight_Out").ToString)))
                            dbVolume_Sku_Bal = dbVolume_Sku_Bal + (Val((tableNext.Item("Volume_In").ToString)) - Val((tableNext.Item("Volume_Out").ToString)))
                            dbItemQty_Bal = dbItemQty_Bal + (Val((tableNext.Item("Qty_Item_In").ToString)) - Val((tableNext.Item("Qty_Item_Out").ToString())))
                            dbOrderItem_Price_Bal = dbOrderItem_Price_Bal + (Val((tableNext.Item("OrderItem_Price_In").ToString)) - Val((tableNext.Item("OrderItem_Price_Out").ToString)))
                            If _USE_TAX = True Then
                                dbTax1_Bal = dbTax1_Bal + (Val(tableNext.Item("Tax1_In").ToString) - Val(tableNext.Item("Tax1_Out").ToString))
                                dbTax2_Bal = dbTax2_Bal + (Val(tableNext.Item("Tax2_In").ToString) - Val(tableNext.Item("Tax2_Out").ToString))
                                dbTax3_Bal = dbTax3_Bal + (Val(tableNext.Item("Tax3_In").ToString) - Val(tableNext.Item("Tax3_Out").ToString))
                                dbTax4_Bal = dbTax4_Bal + (Val(tableNext.Item("Tax4_In").ToString) - Val(tableNext.Item("Tax4_Out").ToString))
                                dbTax5_Bal = dbTax5_Bal + (Val(tableNext.Item("Tax5_In").ToString) - Val(tableNext.Item("Tax5_Out").ToString))
                            End If
                            tb_Transaction_Edit.Qty_Sku_Bal = dbQty_Sku_Bal
                            tb_Transaction_Edit.Weight_Sku_Bal = dbWeight_Sku_Bal
                            tb_Transaction_Edit.Volume_Sku_Bal = dbVolume_Sku_Bal
                            tb_Transaction_Edit.ItemQty_Bal = dbItemQty_Bal
                            tb_Transaction_Edit.OrderItem_Price_Bal = dbOrderItem_Price_Bal

                            If _USE_TAX = True Then
                                tb_Transaction_Edit.Tax1_Bal = dbTax1_Bal
                                tb_Transaction_Edit.Tax2_Bal = dbTax2_Bal
                                tb_Transaction_Edit.Tax3_Bal = dbTax3_Bal
                                tb_Transaction_Edit.Tax4_Bal = dbTax4_Bal
                                tb_Transaction_Edit.Tax5_Bal = dbTax5_Bal
                            End If


                            dbQty_Sku_Bal = tb_Transaction_Edit.Qty_Sku_Bal
                            dbWeight_Sku_Bal = tb_Transaction_Edit.Weight_Sku_Bal
                            dbVolume_Sku_Bal = tb_Transaction_Edit.Volume_Sku_Bal
                            dbItemQty_Bal = tb_Transaction_Edit.ItemQty_Bal
                            dbOrderItem_Price_Bal = tb_Transaction_Edit.OrderItem_Price_Bal

                            If _USE_TAX = True Then

                                dbTax1_Bal = tb_Transaction_Edit.Tax1_Bal
                                dbTax2_Bal = tb_Transaction_Edit.Tax2_Bal
                                dbTax3_Bal = tb_Transaction_Edit.Tax3_Bal
                                dbTax4_Bal = tb_Transaction_Edit.Tax4_Bal
                                dbTax5_Bal = tb_Transaction_Edit.Tax5_Bal
                            End If

                            Dim TmpTransaction_Index As String = tableNext.Item("Transaction_Index").ToString()
                            TmpTransaction_Index = (New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Update, tb_Transaction_Edit)).SaveData()
                        End If
                    Next
                End If
                ' Day end runs once for each day of the block, from the entry's date forward.
                ' Cancellation is checked before each day, so a cancel request waits for the
                ' current day-end call to finish.
                For dayNow = 0 To dtDayCount - 1
                    If BackgroundWorker1.CancellationPending Then
                        BackgroundWorker1.CancelAsync()
                        Return
                    End If
                    Dim tb_Bal As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Save)
                    Dim tmpDayPlus As Date = CDate(dtProcess(dtValue).ToString)
                    Dim tmpCurrent_Next As Date = tmpDayPlus.AddDays(dayNow)
                    ' Days that already have a daily record are skipped. Only days without one are
                    ' rebuilt by sp_Billing_DayEnd.
                    If tb_Bal.isExistItemInDaily(tmpCurrent_Next.ToString("yyyy/MM/dd"), _Customer_Index) Then
                    Else
                        tb_Bal.sp_Billing_DayEnd(tmpCurrent_Next.ToString("yyyy/MM/dd"), _Customer_Index)
                    End If
                Next
                ' The last recalculation mark is only updated after the final block, so a run
                ' stopped by cancellation or an exception leaves it unchanged.
                If dtValue = dtProcess.Count - 1 Then
                    Dim tb_End As New tb_Transaction(tb_Transaction.enuOperation_Type.C_Operation_Save)
                    tb_End.UpdateLastReCal(_Customer_Index)
                End If
                ' Progress is offset by 5 and uses floating division. With 4 entries, the values
                ' after each entry are 5, 30, 55 and 80, so this loop never reports 100 itself.
                ShowProgress(CInt(dtValue / dtProcess.Count * 100 + 5), worker, e)
            Next
        Catch ex As Exception
            ' Rethrown, so RunWorkerCompleted sees it in e.Error and reports the failure.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reports Pvalue capped at 100 while no cancellation is pending, and returns True. Once a
    ''' cancel is pending it reports 0 and returns False.
    ''' </summary>
    Private Function ShowProgress(ByVal Pvalue As Integer, ByVal wk As BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As Boolean

        Try
            If Not wk.CancellationPending Then
                ' Report progress as a percentage of the total task.
                If Not Pvalue < 100 Then
                    Pvalue = 100
                End If

                wk.ReportProgress(Pvalue)

                Return True
            Else
                wk.ReportProgress(0)
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' BackgroundWorker raises this event on the UI thread, so the progress bar and label can be
    ''' changed directly. The label shows a status text followed by the percentage.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            ProgressBar1.Value = e.ProgressPercentage

            Label1.Text = "ระบบกำลังประมวลผล... " & e.ProgressPercentage & "%"

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Re-enables the customer controls and the end date only in manual mode, because scheduled
    ''' mode keeps them locked. The search button follows the customer box, as in its CheckedChanged
    ''' handler.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If ChkSetAuto.Checked = False Then
                chkCustomer.Enabled = True
                btnSeachCustomer.Enabled = chkCustomer.Checked
                dtpEndRecal.Enabled = True
            End If
            ' A successful manual run shows the start and finish times. A successful scheduled run
            ' calls CheckNextCustomer to set the next slot. On an error only a message is shown.
            If e.Error Is Nothing Then
                ProgressBar1.Value = 0
                Label1.Text = "ประมวลผลเรียบร้อย"
                If ChkSetAuto.Checked = False Then
                    Call MessageBox.Show(" Process Start at Time :[ " & _strtStart & "] And Time : [" & Now.ToString & "]")
                Else
                    CheckNextCustomer()
                End If

            Else
                MsgBox(String.Format("Work fail with error: {0}", e.Error.Message))
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only requests cancellation. The form does not wait, and the worker notices the request at
    ''' its next day-end check.
    ''' </summary>
    Private Sub frmReCalculate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If BackgroundWorker1.CancellationPending = False Then BackgroundWorker1.CancelAsync()

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switching modes clears the customer, stops the timer by unticking ChkAutoProcess, blanks the
    ''' status column and locks the grid's select column. Setting chkCustomer here also fires its
    ''' handler.
    ''' </summary>
    Private Sub ChkSetAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSetAuto.CheckedChanged
        Try
            chkCustomer.Checked = True
            txtCustomer_Id.Text = ""
            _Customer_Index = ""
            ChkAutoProcess.Checked = False

            ClearProcessedCol()

            chkSelectAll.Visible = False
            Col_Select.ReadOnly = True

            ' Manual mode: clears every schedule setting, re-enables the manual controls and
            ' shrinks the form.
            If ChkSetAuto.Checked = False Then


                chkSelectAll.Checked = False
                dtpEndRecalAuto.Checked = False
                dtpEndRecalAuto.Enabled = False
                ChkAutoProcess.Checked = False
                ChkAutoProcess.Enabled = False
                chkSelectAll.Checked = False

                chkSunday.Checked = False
                chkMonday.Checked = False
                chkTuesday.Checked = False
                chkWednesday.Checked = False
                chkThurseday.Checked = False
                chkFriday.Checked = False
                chkSaturday.Checked = False
                chkCustomer.Enabled = True
                Me.btnOK.Enabled = True
                Me.dtpEndRecal.Enabled = True
                FromSize()
            Else
                ' Scheduled mode needs the admin password. A wrong password unticks ChkSetAuto,
                ' which runs this handler again and takes the manual branch.
                Dim tmppasswordADMIN As New PopupEnterPassword()
                tmppasswordADMIN.ShowDialog()
                If tmppasswordADMIN.passwordistrue = False Then
                    ChkSetAuto.Checked = False
                    Exit Sub
                End If
                ' Scheduled mode works from the grid and not from one customer. It ticks every
                ' weekday and select-all, ticks the auto end date so runs end today, and arms the
                ' timer through ChkAutoProcess.
                chkCustomer.Checked = False
                chkCustomer.Enabled = False
                Me.btnOK.Enabled = False
                Me.dtpEndRecal.Enabled = False
                ChkAutoProcess.Checked = True
                dtpEndRecalAuto.Checked = True
                chkSelectAll.Checked = True
                ChkAutoProcess.Enabled = False
                dtpEndRecalAuto.Enabled = False
                chkSelectAll.Checked = True
                chkSunday.Checked = True
                chkMonday.Checked = True
                chkTuesday.Checked = True
                chkWednesday.Checked = True
                chkThurseday.Checked = True
                chkFriday.Checked = True
                chkSaturday.Checked = True
                FromSize()
            End If

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every row's select cell to match the box, then blanks the status column so results from
    ''' a previous cycle disappear.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            If grdCustomer.RowCount > 0 Then
                For var = 0 To grdCustomer.RowCount - 1
                    grdCustomer.Rows(var).Cells("Col_Select").Value = chkSelectAll.Checked
                Next
                ClearProcessedCol()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Blanks the status cell that ProcessAuto fills with each row's result.
    ''' </summary>
    Private Sub ClearProcessedCol()
        For var = 0 To grdCustomer.RowCount - 1
            grdCustomer.Rows(var).Cells("Col_Done").Value = ""
        Next
    End Sub
    ''' <summary>
    ''' Schedules the next scheduled run. While any row is still selected, txtTime moves on by
    ''' txtInterval minutes and the timer is re-armed. For example, 22:00 with an interval of 15
    ''' gives 22:15. txtInterval must hold a whole number, because CInt throws on an empty box.
    ''' </summary>
    Private Sub CheckNextCustomer()
        Dim SetTime As String
        For var = 0 To grdCustomer.RowCount - 1
            If grdCustomer.Rows(var).Cells("Col_Select").Value = True Then
                txtTime.Value = txtTime.Value.AddMinutes(CInt(txtInterval.Text))
                ChkAutoProcess.Checked = True
                dtpEndRecalAuto.Checked = True
                Exit Sub
            End If
        Next
        ' No selected row is left, so the cycle is over. The time goes back to today at
        ' Config_AutoTime, and that key must exist at this point because ToString on a missing key
        ' throws. The tick only compares HH:mm, so a time already past today fires on the next
        ' matching weekday.
        SetTime = ConfigurationManager.AppSettings("Config_AutoTime").ToString
        txtTime.Value = CDate(Now.ToString("dd/MM/yyyy"))
        If IsDate(ConfigurationManager.AppSettings("Config_AutoTime").ToString) Then
            txtTime.Value = CDate(Now.ToString("dd/MM/yyyy") & " " & SetTime)
        End If
        dtpEndRecalAuto.Checked = True
        ChkAutoProcess.Checked = True
        ' Unticking and then ticking again makes CheckedChanged fire even when the box was already
        ' ticked, so every row is reselected for the next cycle.
        chkSelectAll.Checked = False
        chkSelectAll.Checked = True
        checkCustomer = True
    End Sub
    ''' <summary>
    ''' Takes the first selected grid row, makes it the current customer and, if the worker is idle,
    ''' loads its date range. The row is unselected and marked so that the next pass moves on. Only
    ''' a customer that has transactions goes on to AutoCal.
    ''' </summary>
    Private Sub ProcessAuto()
        txtCustomer_Id.Text = ""
        _Customer_Index = ""
        For var = 0 To grdCustomer.RowCount - 1
            If grdCustomer.Rows(var).Cells("Col_Select").Value = True Then
                txtCustomer_Id.Text = grdCustomer.Rows(var).Cells("Co_customer").Value
                _Customer_Index = grdCustomer.Rows(var).Cells("col_Customer_Index").Value
                tmpNotTrans = False
                ' When the worker is still busy, nothing is done for this row and the loop goes on
                ' to the next selected row.
                If BackgroundWorker1.IsBusy() = False Then
                    LoadBeginRecal()
                    If tmpNotTrans = True Then
                        grdCustomer.Rows(var).Cells("Col_Done").Value = "Have no Transaction."
                        grdCustomer.Rows(var).Cells("Col_Select").Value = False
                    Else
                        grdCustomer.Rows(var).Cells("Col_Done").Value = "Completed"
                        grdCustomer.Rows(var).Cells("Col_Select").Value = False
                        AutoCal()
                    End If
                    Exit For
                End If
            End If
        Next
        ChkSetAuto.Enabled = True
    End Sub
    ''' <summary>
    ''' The scheduled counterpart of Start, with no confirmation and no audit entry.
    ''' CheckNextCustomer runs first, so the next slot is set before this run starts. When the end
    ''' date is before the begin date, the run is skipped and the slot is moved on again.
    ''' </summary>
    Private Sub AutoCal()
        Try
            ' In scheduled mode chkCustomer is unticked, so this check only stops runs from the
            ' manual layout with no customer.
            If chkCustomer.Checked = True Then
                If _Customer_Index = "" Then
                    Exit Sub
                End If
            End If
            CheckNextCustomer()
            If dtpEndRecal.Value < dtpBeginDateRecal.Value Then
                dtpEndRecal.Value = CDate(Date.Now.ToString("dd/MM/yyyy"))
                CheckNextCustomer()
                Exit Sub
            Else
                _strtStart = Now.ToString
                btnOK.Enabled = False

                BackgroundWorker1.RunWorkerAsync()
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ticking arms TimerProcess and greys out the time and interval fields. The interval becomes
    ''' read-only so CheckNextCustomer reads a steady value. Unticking stops the timer and frees the
    ''' fields.
    ''' </summary>
    Private Sub ChkAutoProcess_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAutoProcess.CheckedChanged
        If ChkAutoProcess.Checked = True Then
            If Not IsDate(txtTime.Value) Then
                MessageBox.Show("Please check time format (HH:mm).")
                ChkAutoProcess.Checked = False
                Exit Sub
            End If

            TimerProcess.Enabled = True
            txtTime.BackColor = Color.WhiteSmoke
            txtInterval.ReadOnly = True
            txtInterval.BackColor = Color.WhiteSmoke
        Else
            TimerProcess.Enabled = False
            txtTime.BackColor = Color.White
            txtInterval.ReadOnly = False
            txtInterval.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' On each tick, a run starts only when scheduling is armed, today's weekday box is ticked and
    ''' the current HH:mm equals txtTime's HH:mm.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProcess.Tick
        Try
            Dim tmpOpenTime As Boolean = False

            If ChkAutoProcess.Checked = True Then
                ' Each ticked weekday box is compared with today's weekday. Any single match
                ' allows the run.
                If chkSunday.Checked = True Then
                    If Now.DayOfWeek = DayOfWeek.Sunday Then
                        tmpOpenTime = True
                    End If
                End If
                If chkMonday.Checked = True Then
                    If Now.DayOfWeek = DayOfWeek.Monday Then
                        tmpOpenTime = True
                    End If
                End If
                If chkTuesday.Checked = True Then
                    If Now.DayOfWeek = DayOfWeek.Tuesday Then
                        tmpOpenTime = True
                    End If
                End If
                If chkWednesday.Checked = True Then
                    If Now.DayOfWeek = DayOfWeek.Wednesday Then
                        tmpOpenTime = True
                    End If
                End If
                If chkThurseday.Checked = True Then
                    If Now.DayOfWeek = DayOfWeek.Thursday Then
                        tmpOpenTime = True
                    End If
                End If
                If chkFriday.Checked = True Then
                    If Now.DayOfWeek = DayOfWeek.Friday Then
                        tmpOpenTime = True
                    End If
                End If
                If chkSaturday.Checked = True Then
                    If Now.DayOfWeek = DayOfWeek.Saturday Then
                        tmpOpenTime = True
                    End If
                End If
                If tmpOpenTime = True Then
                    If txtTime.Value.ToString("HH:mm") = Now.ToString("HH:mm") Then
                        ' The first run of a cycle reloads the customer grid and reselects every
                        ' row, using the untick-then-tick trick described in CheckNextCustomer.
                        If checkCustomer = True Then
                            GetConfigItem()
                            chkSelectAll.Checked = False
                            chkSelectAll.Checked = True
                            checkCustomer = False
                        End If
                        ' Disarming before ProcessAuto stops the timer, so further ticks in the
                        ' same minute cannot start the same slot again. AutoCal or
                        ' CheckNextCustomer re-arms it.
                        ChkAutoProcess.Checked = False
                        ProcessAuto()
                        ' A customer with no transactions starts no worker, so no completion event
                        ' will set the next slot. It is set here instead.
                        If tmpNotTrans = True Then
                            CheckNextCustomer()
                        End If
                        tmpNotTrans = False
                    End If
                End If
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' e.Handled takes the result of CurrencyTextBox.NumbericOnly, so a True result drops the typed
    ''' key from txtInterval.
    ''' </summary>
    Private Sub txtInterval_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInterval.KeyPress
        Try
            e.Handled = CurrencyTextBox.NumbericOnly(txtInterval, e.KeyChar, True)
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDayEndLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Ctrl+Shift+C opens the inventory configuration form, but only when the USE_WINDOWNS_CONFIG
    ''' setting is on. Afterwards the language texts are applied again to the form and the grid
    ''' columns, as at load.
    ''' </summary>
    Private Sub frmReCalculate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.C Then
                Dim tmp_config_CustomSetting As New config_CustomSetting()
                Dim tmp_strConfig As Boolean = tmp_config_CustomSetting.getConfig_Key_USE("USE_WINDOWNS_CONFIG")
                If tmp_strConfig = True Then
                    Dim tmpfrmConfig As New WMS_STD_CONFIGURATION.frmConfigINVENTORY()
                    tmpfrmConfig.ShowDialog()
                    Dim SW_Language As New W_Language(W_Module.enmLanguage.English)
                    SW_Language.SwitchLanguage(Me, 1000)
                    SW_Language.SW_Language_Column(Me, grdCustomer, 1000)
                    SW_Language = Nothing
                    SW_Language = Nothing
                End If
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region
End Class
