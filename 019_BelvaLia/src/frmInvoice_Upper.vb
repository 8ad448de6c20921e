' Handles the invoice form's toolbar actions: keyboard shortcuts that forward to the button
' handlers, switching into edit mode, deleting the invoice, printing the report chosen in
' cboPrint, confirming the document and opening payment. The handlers share _Invoice_index, which
' identifies the document passed to the data and report layers. They also share _Status, which
' cancel reads and which confirm and payment overwrite before ManageButtom refreshes the buttons.
' Each handler catches any exception and shows its message through W_MSG_Error. The longest path,
' the other-charge print, fills in one row per day between the report's start and end dates and
' totals amounts per charge group against minimum charges. It then hands that table and a
' subreport to a Crystal report viewer.
Imports BelvaLia_Datalayer
Imports WMS_STD_RENLARIA_Report

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

#Region "Utility ShortCut"
    ''' <summary>
    ''' Escape always calls Button1_Click, while F4 and F2 reach Save and Edit only when those
    ''' buttons are enabled, so a shortcut obeys the same state as clicking. The KeyEventArgs is
    ''' passed on as the EventArgs argument.
    ''' </summary>
    Private Sub frmInvoice_Update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call Button1_Click(sender, e)
            End If

            If btnSave.Enabled = True Then
                If e.KeyCode = Keys.F4 Then
                    Call btnSave_Click(sender, e)
                End If
            End If

            If btnEdit.Enabled = True Then
                If e.KeyCode = Keys.F2 Then
                    Call btnEdit_Click(sender, e)
                End If
            End If


            ' Ctrl+Shift+C opens the billing invoice configuration dialog only when the
            ' USE_WINDOWNS_CONFIG key is on. After it closes, the form and grid captions are
            ' reapplied in Thai so that changes made in the dialog show at once.
            If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.C Then
                Dim configCustomSetting As New WMS_STD_Formula.config_CustomSetting
                If configCustomSetting.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then
                    Dim frmConfig As New WMS_STD_CONFIGURATION.frmConfigBillingInvoice
                    frmConfig.ShowDialog()

                    Dim iLanguage As New WMS_STD_Master.W_Language(CInt(WMS_STD_Formula.W_Module.enmLanguage.Thai))
                    iLanguage.SwitchLanguage(Me, WMS_STD_Formula.W_Module.enmModule_Index.W_MD_INV_Invoice)
                    iLanguage.SW_Language_Column(Me, grdInvoiceItem, WMS_STD_Formula.W_Module.enmModule_Index.W_MD_INV_Invoice)
                    iLanguage = Nothing
                End If
            End If

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region


#Region "Edit Mode"
    ''' <summary>
    ''' Entering edit mode enables the memo, charge, Save and Delete buttons and disables Print and
    ''' Edit. The edit action is stored in _SaveType so later code can tell an edit from other save
    ''' types.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            btnAutoMemo.Enabled = True
            btnStorageCharge.Enabled = True
            btnSelectMemo.Enabled = True
            btnbeginDoucument.Enabled = True
            btnSVChargeOther.Enabled = True
            btnSave.Enabled = True
            btnDelete.Enabled = True
            btnPrint.Enabled = False
            btnEdit.Enabled = False
            _SaveType = WMS_STD_Formula.W_Module.enmAction_Type_Index.W_MD_KEY_EDIT
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Cancel Mode"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Nothing is deleted unless the user answers Yes to the confirmation message.
            If WMS_STD_Master.W_Language.W_MSG_Confirm_ByIndex("100006") = Windows.Forms.DialogResult.Yes Then

                ' For the NEW, CHECK and APPROVE statuses an admin password popup must succeed
                ' before deleting. Any other status goes straight to the delete after the
                ' confirmation.
                Select Case _Status
                    Case WMS_STD_Formula.W_Module.enmStatus_Index.W_MD_STATUS_NEW, WMS_STD_Formula.W_Module.enmStatus_Index.W_MD_STATUS_CHECK, WMS_STD_Formula.W_Module.enmStatus_Index.W_MD_STATUS_APPROVE
                        Dim Admin_Form As New WMS_STD_Master.PopupEnterPassword
                        Admin_Form.ShowDialog()
                        If Admin_Form.passwordistrue = False Then Exit Sub
                End Select

                Dim strResult As String = ""
                ' The delete returns the text "OK" on success. Any other string is shown as a
                ' message index and the form stays open.
                Dim sqlTransaction As New InvTransaction(InvTransaction.enuOperation_Type.Delete, _Invoice_index, "-1")
                strResult = sqlTransaction.Delete
                If strResult = "OK" Then
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex("1")
                    ' Save is disabled before the form closes, so the deleted invoice can't be
                    ' saved again by shortcut.
                    btnSave.Enabled = False
                    Call Me.Close()
                Else
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(strResult)
                    Exit Sub
                End If
            End If


        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Print Mode"
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim frmReportViewerMain As New WMS_STD_RENLARIA_Report.frmReportViewerMain
            Dim configreport As New config_Report
            Dim iReportInterface As New WMS_STD_RENLARIA_Report.Loading_Report_Customize
            Dim dsReport As New DataSet
            Dim Report_Name As String = ""
            Dim Document_Index As String = ""
            ' The print path is chosen by the upper-cased value selected in cboPrint, and the same
            ' text becomes the report name.
            Select Case cboPrint.SelectedValue.ToString.ToUpper
                Case "INV_PRINTOUT"
                    ' INV_PRINTOUT first asks for a date range. Cancelling that dialog returns
                    ' without printing.
                    Dim frmDate As New frmDate
                    frmDate.ShowDialog()
                    If frmDate.boolConfrim = False Then
                        Return
                    End If
                    Report_Name = cboPrint.SelectedValue.ToString.ToUpper
                    ' Both dates are stored as dd/MM/yyyy text in the report parameters.
                    Me.ParameterRPT_1 = frmDate.dtStartDate.Value.ToString("dd/MM/yyyy") 'Working Date
                    Me.ParameterRPT_2 = frmDate.dtEndDate.Value.ToString("dd/MM/yyyy") ' Last date
                    Document_Index = _Invoice_index
                    Dim ds_Invoice As New DataSet
                    ' The invoice index is passed wrapped in single quotes.
                    ds_Invoice = iReportInterface.getReport_DraftDebitNote("'" & Document_Index & "'")
                    frmReportViewerMain.CrystalReportViewer1.ReportSource = configreport.GetReportInfo(Report_Name, ds_Invoice)
                    frmReportViewerMain.ShowDialog()

                Case "STORAGECHARGE_DRAFTDEBITNOTE"
                    Report_Name = cboPrint.SelectedValue.ToString.ToUpper
                    Document_Index = _Invoice_index
                    Dim dtOtherCharge As New DataTable
                    Dim dsOtherCharge As New DataSet("dsInvoiceOtherCharge")
                    dsOtherCharge = iReportInterface.getReport_DraftDebitNote("'" & Document_Index & "'")
                    ' The first table is renamed to VIEW_RPT_InvoiceDraftDebitNote before the
                    ' dataset is bound to the report.
                    dsOtherCharge.Tables(0).TableName = "VIEW_RPT_InvoiceDraftDebitNote"
                    frmReportViewerMain.CrystalReportViewer1.ReportSource = configreport.GetReportInfo(Report_Name, dsOtherCharge)
                    frmReportViewerMain.ShowDialog()

                Case "STORAGECHARGE_OTHER"
                    Report_Name = cboPrint.SelectedValue.ToString.ToUpper
                    Document_Index = _Invoice_index

                    ' The user picks the service charge groups to print in frmPrintCharge. If that
                    ' dialog is not confirmed, the whole invoice form closes.
                    Dim frmReport_OtherCharge As New frmPrintCharge(frmPrintCharge.enuOperation_Type.OTHERCHARGE)
                    frmReport_OtherCharge.Invoice_Index = Document_Index
                    frmReport_OtherCharge.ShowDialog()
                    If frmReport_OtherCharge.boolConfirm = True Then
                        Dim Condition As String = ""
                        Dim iCount As Integer = 1
                        ' This builds an OR filter over the chosen groups. For example, groups A
                        ' and B give " AND (  ServiceChargeGroup_Index='A'  OR
                        ' ServiceChargeGroup_Index='B')".
                        For Each dr As DataRow In frmReport_OtherCharge.drArrReturnData
                            If iCount = 1 Then
                                Condition = "  ServiceChargeGroup_Index='" & dr("ServiceChargeGroup_Index").ToString & "'"
                            Else
                                Condition &= "  OR ServiceChargeGroup_Index='" & dr("ServiceChargeGroup_Index").ToString & "'"
                            End If
                            iCount += 1
                        Next
                        Condition = " AND (" & Condition & ")"

                        dsReport = iReportInterface.Report_OtherCharge_Update(Document_Index, Condition)
                        ' An empty result shows a message and closes the invoice form, not just
                        ' the print.
                        If dsReport.Tables(0).Rows.Count = 0 Then
                            WMS_STD_Master.W_Language.W_MSG_Information(" No Data In Report ! ")
                            Me.Close()
                            Return
                        End If

                        Dim dtOtherCharge_All As New DataTable
                        dtOtherCharge_All = dsReport.Tables(0)
                        ' The table ends up as an empty clone with the report's schema, and the
                        ' rows below are added to it.
                        dtOtherCharge_All = dsReport.Tables(0).Clone

                        Dim StartDate As DateTime = dsReport.Tables(0).Rows(0)("Start_Date")
                        Dim EndDate As DateTime = dsReport.Tables(0).Rows(0)("End_Date")
                        Dim idx As Integer = 0
                        ' The day count comes from the first row's Start_Date and End_Date, and
                        ' the loop runs 0 to idx inclusive. For example, a start on the 1st and an
                        ' end on the 3rd give idx 2 and three dates: the 1st, 2nd and 3rd.
                        idx = DateDiff(DateInterval.Day, StartDate, EndDate)

                        Dim dtDate As New DataTable
                        dtDate.Columns.Add("Transaction_Date", GetType(DateTime))
                        For j As Integer = 0 To idx
                            Dim drTmp1 As DataRow = dtDate.NewRow()
                            drTmp1("Transaction_Date") = StartDate.AddDays(j)
                            dtDate.Rows.Add(drTmp1)
                        Next

                        Dim strSelect As String = ""
                        ' Every date gets rows in dtOtherCharge_All. If a date has matching rows
                        ' in a selected group, those are copied; otherwise a placeholder is built
                        ' from the first row.
                        For Each drDate As DataRow In dtDate.Rows

                            Dim drTmp As DataRow = dsReport.Tables(0).NewRow()
                            ' The date is put into the filter text through implicit string
                            ' conversion, so the match depends on how the current culture formats
                            ' dates.
                            strSelect = "Transaction_Date='" & drDate("Transaction_Date") & "'"

                            Dim dr_old() As DataRow
                            dr_old = dsReport.Tables(0).Select(strSelect)

                            If dr_old.Length = 0 Then
                                ' A placeholder copies the first row's values and then resets the
                                ' descriptive and quantity fields. Its amounts are zeroed so it
                                ' adds nothing to the totals below, which only take Amount > 0.
                                drTmp.ItemArray = dsReport.Tables(0).Rows(0).ItemArray.Clone

                                drTmp("Transaction_Date") = CDate(drDate("Transaction_Date"))
                                drTmp("Start_Date") = CDate(dsReport.Tables(0).Rows(0)("Start_Date"))
                                drTmp("End_Date") = CDate(dsReport.Tables(0).Rows(0)("End_Date"))
                                drTmp("Invoice_Date") = CDate(dsReport.Tables(0).Rows(0)("Invoice_Date"))
                                drTmp("MinimumCharge") = dsReport.Tables(0).Rows(0)("MinimumCharge")

                                drTmp("Description") = ""
                                drTmp("Qty") = 0
                                drTmp("Total_Qty") = 0
                                drTmp("Weight") = 0
                                drTmp("Volume") = 0
                                drTmp("UnitPrice") = 0
                                drTmp("Amount") = 0
                                drTmp("Charge_Value") = 0

                                ' When more than one group was selected, the rows are labelled
                                ' "Mullti Group Charge"; otherwise they carry the single group's
                                ' description.
                                If frmReport_OtherCharge.drArrReturnData.Length > 1 Then
                                    drTmp("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                Else
                                    drTmp("ServiceChargeGroup_desc") = frmReport_OtherCharge.drArrReturnData(0)("ServiceChargeGroup_desc").ToString
                                End If
                                dtOtherCharge_All.Rows.Add(drTmp.ItemArray)
                            Else
                                ' This counts how many of the day's rows belong to a group the
                                ' user selected.
                                Dim Idx_ServiceChargeGroup As Integer = 0
                                For Each drOld As DataRow In dr_old
                                    'check group
                                    Dim dr_Group() As DataRow
                                    ' Rows are kept only if their group appears in the dialog's
                                    ' dtReturnData.
                                    dr_Group = frmReport_OtherCharge.dtReturnData.Select("ServiceChargeGroup_Index='" & drOld("ServiceChargeGroup_Index").ToString & "'")
                                    If dr_Group.Length > 0 Then
                                        Idx_ServiceChargeGroup += 1
                                        If frmReport_OtherCharge.drArrReturnData.Length > 1 Then
                                            drOld("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                        End If
                                        dtOtherCharge_All.Rows.Add(drOld.ItemArray)
                                    End If
                                Next

                                ' When none of the day's rows belong to a selected group, the day
                                ' still gets a zero placeholder so the date appears in the report.
                                If Idx_ServiceChargeGroup = 0 Then
                                    drTmp.ItemArray = dsReport.Tables(0).Rows(0).ItemArray.Clone

                                    drTmp("Transaction_Date") = CDate(drDate("Transaction_Date"))
                                    drTmp("Start_Date") = CDate(dsReport.Tables(0).Rows(0)("Start_Date"))
                                    drTmp("End_Date") = CDate(dsReport.Tables(0).Rows(0)("End_Date"))
                                    drTmp("Invoice_Date") = CDate(dsReport.Tables(0).Rows(0)("Invoice_Date"))
                                    drTmp("MinimumCharge") = dsReport.Tables(0).Rows(0)("MinimumCharge")

                                    drTmp("Description") = ""
                                    drTmp("Qty") = 0
                                    drTmp("Total_Qty") = 0
                                    drTmp("Weight") = 0
                                    drTmp("Volume") = 0
                                    drTmp("UnitPrice") = 0
                                    drTmp("Amount") = 0
                                    drTmp("Charge_Value") = 0

                                    If frmReport_OtherCharge.drArrReturnData.Length > 1 Then
                                        drTmp("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                    Else
                                        drTmp("ServiceChargeGroup_desc") = frmReport_OtherCharge.drArrReturnData(0)("ServiceChargeGroup_desc").ToString
                                    End If
                                    dtOtherCharge_All.Rows.Add(drTmp.ItemArray)
                                End If
                            End If

                            ' This runs inside the per-date loop. Each checked row in dtDataSource
                            ' has its invoice item charge status set to PRINT, and the update
                            ' repeats for every date.
                            For Each drDataSource As DataRow In frmReport_OtherCharge.dtDataSource.Rows
                                If drDataSource("chkSelect") Then
                                    'Update Print Show No............
                                    iReportInterface.UPDATE_INVOICEITEM_CHARGESTATUS(Document_Index, drDataSource("ServiceChargeGroup_Index").ToString, WMS_STD_Formula.W_Module.enmStatus_Index.W_MD_STATUS_PRINT)
                                End If
                            Next
                        Next

                        ' dtSumCharge holds one total per combination of group, unit price and
                        ' minimum charge. Those three columns form its primary key.
                        Dim dtSumCharge As New DataTable
                        dtSumCharge.Columns.Add("Charge_Value", GetType(Double))
                        dtSumCharge.Columns.Add("MinimumCharge_Value", GetType(Double))

                        Dim PK(2) As DataColumn
                        PK(0) = dtSumCharge.Columns.Add("ServiceChargeGroup_Index", GetType(String))
                        PK(1) = dtSumCharge.Columns.Add("UnitPrice", GetType(Double))
                        PK(2) = dtSumCharge.Columns.Add("MinimumCharge", GetType(Double))
                        dtSumCharge.PrimaryKey = PK

                        ' Only rows with a positive Amount are summed, in key order.
                        For Each dr As DataRow In dtOtherCharge_All.Select("Amount > 0", "ServiceChargeGroup_Index,UnitPrice,MinimumCharge")

                            ' Select only checks whether the key already exists. The row to update
                            ' is then taken with Rows.Find on the three-part key.
                            Dim drFoundArr() As DataRow = dtSumCharge.Select("ServiceChargeGroup_Index = '" & dr("ServiceChargeGroup_Index").ToString & "'" & " AND UnitPrice = " & dr("UnitPrice") & "  AND MinimumCharge = " & dr("MinimumCharge"))
                            If drFoundArr.Length = 0 Then
                                Dim drTemp As DataRow = dtSumCharge.NewRow()
                                drTemp("ServiceChargeGroup_Index") = dr("ServiceChargeGroup_Index").ToString
                                drTemp("UnitPrice") = dr("UnitPrice")
                                drTemp("MinimumCharge") = dr("MinimumCharge")

                                drTemp("Charge_Value") = dr("Amount")

                                ' MinimumCharge_Value is the larger of the running total and the
                                ' minimum. For example, with a minimum of 500, amounts of 200 and
                                ' then 250 give a total of 450 and a billed 500, and a further 100
                                ' gives 550 and a billed 550.
                                If dr("Amount") <= drTemp("MinimumCharge") Then
                                    drTemp("MinimumCharge_Value") = drTemp("MinimumCharge")
                                Else
                                    drTemp("MinimumCharge_Value") = drTemp("Charge_Value")
                                End If
                                dtSumCharge.Rows.Add(drTemp)

                            Else
                                Dim objKey(2) As Object
                                objKey(0) = dr("ServiceChargeGroup_Index").ToString
                                objKey(1) = dr("UnitPrice")
                                objKey(2) = dr("MinimumCharge")
                                Dim drFound As DataRow = dtSumCharge.Rows.Find(objKey)
                                drFound.BeginEdit()
                                drFound("Charge_Value") += dr("Amount")

                                If drFound("Charge_Value") <= drFound("MinimumCharge") Then
                                    drFound("MinimumCharge_Value") = drFound("MinimumCharge")
                                Else
                                    drFound("MinimumCharge_Value") = drFound("Charge_Value")
                                End If
                                drFound.EndEdit()

                            End If
                        Next

                        Dim MinimumCharge_Value As Double
                        Dim Charge_Value As Double
                        ' The two sums are the amounts as charged and as billed after the minimums
                        ' are applied.
                        MinimumCharge_Value = dtSumCharge.Compute("sum(MinimumCharge_Value)", "")
                        Charge_Value = dtSumCharge.Compute("sum(Charge_Value)", "")

                        ' The sums differ only when some group was raised to its minimum. In that
                        ' case every row's MinimumCharge is overwritten with the billed grand
                        ' total, as in the earlier example where 450 charged becomes 500 on every
                        ' row.
                        If MinimumCharge_Value <> Charge_Value Then
                            For Each dr As DataRow In dtOtherCharge_All.Rows
                                dr("MinimumCharge") = MinimumCharge_Value
                            Next
                        End If

                        Dim ReportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                        Dim ds_OtherCharge As New DataSet("dsInvoiceOtherCharge")
                        ' The table goes into a dataset named dsInvoiceOtherCharge and is renamed
                        ' VIEW_RPT_InvoiceOtherCharge before GetReportInfo builds the report
                        ' document.
                        ds_OtherCharge.Tables.Add(dtOtherCharge_All)
                        ds_OtherCharge.Tables(0).TableName = "VIEW_RPT_InvoiceOtherCharge"
                        ReportDocument = configreport.GetReportInfo(Report_Name, ds_OtherCharge)

                        'Begin ***************
                        Dim ds_SubCharge As New DataSet
                        Condition = ""
                        iCount = 1
                        ' The group filter for the subreport is rebuilt only when
                        ' boolShowContrainer is set. Otherwise Report_SubOtherCharge receives an
                        ' empty condition.
                        If frmReport_OtherCharge.boolShowContrainer = True Then
                            For Each dr As DataRow In frmReport_OtherCharge.drArrReturnData
                                If iCount = 1 Then
                                    Condition = "  ServiceChargeGroup_Index='" & dr("ServiceChargeGroup_Index").ToString & "'"
                                Else
                                    Condition &= "  OR ServiceChargeGroup_Index='" & dr("ServiceChargeGroup_Index").ToString & "'"
                                End If
                                iCount += 1
                            Next
                            Condition = " AND (" & Condition & ")"
                        End If

                        ds_SubCharge = iReportInterface.Report_SubOtherCharge(Document_Index, Condition)
                        ' The subreport rptSubOtherCharge is bound to its own dataset. The
                        ' isSubReport parameter is read from that dataset's first row.
                        ReportDocument.OpenSubreport("rptSubOtherCharge").SetDataSource(ds_SubCharge)
                        ReportDocument.SetParameterValue("isSubReport", ds_SubCharge.Tables(0).Rows(0)("isSubReport"))
                        frmReportViewerMain.CrystalReportViewer1.ReportSource = ReportDocument
                        frmReportViewerMain.ShowDialog()
                        ' The viewer and the report document are disposed once the viewer dialog
                        ' closes.
                        frmReportViewerMain.Dispose()
                        ReportDocument.Dispose()
                        '******************End

                    Else
                        Me.Close()
                        Exit Sub
                    End If
                Case "STORAGECHARGE_OTHER_UPDATE"

                    ' This case and the default case give the viewer only the report name and
                    ' invoice index, and leave the data loading to the viewer.
                    frmReportViewerMain.Report_Name = cboPrint.SelectedValue.ToString.ToUpper
                    frmReportViewerMain.Document_Index = _Invoice_index
                    frmReportViewerMain.ShowDialog()

                Case Else
                    frmReportViewerMain.Report_Name = cboPrint.SelectedValue.ToString.ToUpper
                    frmReportViewerMain.Document_Index = _Invoice_index
                    frmReportViewerMain.ShowDialog()
            End Select
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Confirm Mode"
    Private Sub btnConfirm_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            ' The prompt shows the invoice number. Answering No leaves the document unchanged.
            If WMS_STD_Master.W_Language.W_MSG_Confirm("ท่านต้องการยืนยันเอกสารเลขที่ " & txtInvoice_No.Text & " ใช่หรือไม่ ") = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' Confirming saves the invoice with CHECK status. _Status is then set to match so that
            ' ManageButtom shows the buttons for a checked document.
            Dim SqlDocument As New tb_Invoice(tb_Invoice.enuOperation_Type.ConfirmData, _Invoice_index, WMS_STD_Formula.W_Module.enmStatus_Index.W_MD_STATUS_CHECK)
            SqlDocument.SaveData()
            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex("1")
            _Status = WMS_STD_Formula.W_Module.enmStatus_Index.W_MD_STATUS_CHECK
            ManageButtom()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Billing & Payment Mode"
    Private Sub btnPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayment.Click
        Try
            Dim form As New frmPayment

            ' The payment form works on the same invoice index.
            form.Invoice_index = _Invoice_index
            form.ShowDialog()
            ' _Status is taken from the payment form after it closes, whatever the user did there,
            ' and the buttons are then refreshed.
            _Status = form.Status
            ManageButtom()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

End Class
