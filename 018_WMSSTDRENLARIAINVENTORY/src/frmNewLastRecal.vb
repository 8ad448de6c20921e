' Resets the starting point of stock recalculation to a chosen date, optionally for one customer.
' On load it picks a default customer from config, checks that customer's transactions and fills
' the date picker from the last recalculation date or the earliest transaction date. OK checks the
' inputs, asks for confirmation, writes an audit record, locks the controls and runs
' tb_Transaction.SetLastRecal on BackgroundWorker1. The progress and completion handlers drive the
' marquee and report the result. The shared _Customer_Index field is written by the config lookup,
' the customer popup and the checkbox, and is read by the load queries and the worker.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_RENLARIA_INVENTORY_Datalayer
Imports WMS_STD_Master_Datalayer
Imports System.ComponentModel

Public Class frmNewLastRecal

    ''' <summary>
    ''' Reads and writes the same _Customer_Index field as the rest of the form. A value set before
    ''' Load is replaced only when SET_DEFAULT_CUSTOMER finds a non-empty configured customer.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try
            ' When the box is ticked, a customer must have been chosen. When it is unticked, the
            ' index is blanked so SetLastRecal receives an empty customer index.
            If chkCustomer.Checked = True Then

                If _Customer_Index = "" Then
                    W_Language.W_MSG_Information_ByIndex(8)
                    Exit Sub
                End If
            Else
                _Customer_Index = ""
            End If


            ' Future dates are rejected. The picker is reset to now, and the user must press OK
            ' again.
            If dtpLastReCal.Value > Date.Now Then
                W_Language.W_MSG_Information_ByIndex(300028)
                dtpLastReCal.Value = Date.Now
                Exit Sub
            End If

            ' Nothing is written unless the user answers Yes. The audit record is inserted before
            ' the worker starts, so it exists even if SetLastRecal later fails.
            If W_Language.W_MSG_Confirm_ByIndex(100007) = Windows.Forms.DialogResult.Yes Then
                Dim objAudit As New Sy_Audit_Log
                objAudit.Document_Index = ""
                objAudit.Document_No = Date.Now.ToString("dd/MM/yyyy")
                objAudit.Ref_No1 = ""
                objAudit.Ref_No1 = ""
                objAudit.Description = "ตั้งต้นการปิดยอดใหม่"
                ' Str1 stores whatever the text box shows: the Customer_Id from getCustomer, or
                ' the customerName from the popup.
                objAudit.Str1 = txtCustomer_Id.Text.Trim
                objAudit.Str2 = dtpLastReCal.Value.ToString("dd/MM/yyyy")
                objAudit.Insert(WMS_STD_Formula.Sy_Audit_Log.Log_Type.ClearToStart_Data)

                ' Locks the inputs and OK so RunWorkerAsync cannot be called again while the
                ' worker is busy, since BackgroundWorker throws in that case. Nothing in this form
                ' re-enables them afterwards.
                GroupBox1.Enabled = False
                btnOK.Enabled = False

                BackgroundWorker1.RunWorkerAsync()

                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub frmNewLastRecal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Dim objLanguage As New W_Language(W_Module.enmLanguage.Thai)
            ' A speed of 0 keeps the marquee still until the worker's first ProgressChanged.
            ProgressBar1.MarqueeAnimationSpeed = 0
            objLanguage.SwitchLanguage(Me, -10)
            objLanguage = Nothing

            ' Switches to a day-first culture so the dd/MM/yyyy strings built and parsed below and
            ' in the worker round-trip consistently.
            System.Windows.Forms.Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")

            SET_DEFAULT_CUSTOMER()

            Dim objtb_Transaction As New tb_Transaction(tb_Transaction.enuOperation_Type.Selectforajax)

            ' If the transaction check fails and the user answers Yes, OK is disabled and loading
            ' stops. On No, the form stays usable with the picker at its default.
            If objtb_Transaction.isCheckTrasaction(_Customer_Index) = False Then
                If W_Language.W_MSG_Confirm_ByIndex(300026) = Windows.Forms.DialogResult.Yes Then
                    btnOK.Enabled = False
                    Exit Sub
                End If
            Else
                Dim objtb_Transaction1 As New tb_Transaction(tb_Transaction.enuOperation_Type.Selectforajax)
                Dim dt As New DataTable
                Dim Result As String
                ' Chooses the picker's starting date: the last recalculation date when
                ' isExistItemInOrderDate is true, otherwise the earliest transaction date.
                If objtb_Transaction1.isExistItemInOrderDate(_Customer_Index) = True Then

                    objtb_Transaction1.selectDateLastRecalculate(_Customer_Index)
                    Result = objtb_Transaction1.GetScalarOutput
                    ' Formatting to dd/MM/yyyy and parsing back with CDate drops the time of day.
                    ' This relies on the en-GB culture set above.
                    dtpLastReCal.Value = CDate(CDate(objtb_Transaction1.GetScalarOutput).ToString("dd/MM/yyyy"))

                Else


                    objtb_Transaction1.selectMinDateTransacTion(_Customer_Index)
                    dtpLastReCal.Value = CDate(CDate(objtb_Transaction1.GetScalarOutput).ToString("dd/MM/yyyy"))
                    Exit Sub

                End If
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private _Customer_Index As String
    ''' <summary>
    ''' Default the values for some of the Inventory forms.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SET_DEFAULT_CUSTOMER()
        Try
            '----- ตรวจสอบ Config ลูกค้าหลัก
            Dim config_CustomSetting As New config_CustomSetting()
            ' Only a non-empty configured index replaces the current one. getCustomer then
            ' confirms it exists and fills the text box.
            Dim strCustomer_Index As String = config_CustomSetting.getConfig_Key_DEFUALT("DEFAULT_CUSTOMER_INDEX")
            If Not strCustomer_Index = "" Then
                _Customer_Index = strCustomer_Index
                getCustomer()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Default the values for some of the Inventory forms.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()
        Try

            ' Looks up the default customer for the logged-in user (W_Module.WV_User_Index)
            ' instead of the global config key, then loads it the same way.
            Dim config_Customer As New config_UserByCustomer(config_UserByCustomer.enuOperation_Type.Selectforajax)
            config_Customer.GetCustomerDefault(W_Module.WV_User_Index)
            Dim strCustomer_Index As String = config_Customer.ScalarOutput
            If Not strCustomer_Index = "" Then
                _Customer_Index = strCustomer_Index
                getCustomer()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub getCustomer()
        Dim objCust As New ms_Customer(ms_Customer.enuOperation_Type.Selectforajax)
        Dim dt As New DataTable
        Try
            objCust.selectCustomerInfo(_Customer_Index.ToString, " ")
            dt = objCust.DataTable
            ' A matching row stores its index and Customer_Id. No row clears both and unticks the
            ' box, so a stale configured index is never kept.
            If dt.Rows.Count > 0 Then
                _Customer_Index = dt.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString
                ' Changing Checked raises chkCustomer_CheckedChanged, which enables or disables
                ' the customer text box and search button.
                chkCustomer.Checked = True
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                chkCustomer.Checked = False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objCust = Nothing
            dt = Nothing
        End Try
    End Sub


    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try

            '--- รายการค้นหา
            Dim objItem As New frmCustmer_Popup
            objItem.ShowDialog()
            Dim strCustomerIndex As String = ""
            strCustomerIndex = objItem.Customer_Index
            ' Closing the popup without a choice returns an empty index. The text box is cleared
            ' with it so the two stay in step.
            If strCustomerIndex <> "" Then
                txtCustomer_Id.Text = objItem.customerName
                _Customer_Index = objItem.Customer_Index
            Else
                txtCustomer_Id.Text = ""
                _Customer_Index = ""
            End If
            objItem.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        Try


            txtCustomer_Id.Enabled = chkCustomer.Checked
            btnSeachCustomer.Enabled = chkCustomer.Checked
            ' Unticking discards the chosen customer, so btnOK_Click sends an empty index.
            If chkCustomer.Checked = False Then
                txtCustomer_Id.Text = ""
                _Customer_Index = ""
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork


        Try

            ' Application.CurrentCulture applies only to the current thread, so the worker thread
            ' sets en-GB again for itself.
            System.Windows.Forms.Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            Dim WorkerSender As BackgroundWorker = TryCast(sender, BackgroundWorker)


            ' Any ReportProgress call starts the marquee spinning. The values 1 and 100 have no
            ' other effect on the bar.
            WorkerSender.ReportProgress(1)
            Dim objTransaction As New tb_Transaction(tb_Transaction.enuOperation_Type.Selectforajax)
            objTransaction.SetLastRecal(dtpLastReCal.Value, _Customer_Index)
            WorkerSender.ReportProgress(100)

        Catch ex As Exception
            ' The rethrown exception ends DoWork and arrives in RunWorkerCompleted as e.Error.
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            ProgressBar1.MarqueeAnimationSpeed = 100
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try

            ' The marquee is stopped only on success. After an error it keeps spinning behind the
            ' failure message.
            If e.Error Is Nothing Then
                ProgressBar1.MarqueeAnimationSpeed = 0
                W_Language.W_MSG_Information_ByIndex(300012)
            Else
                MsgBox(String.Format("Work fail with error: {0}", e.Error.Message))
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
