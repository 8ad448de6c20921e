' Lets a user pick a transport charge type, a document-returned filter and one of two date ranges,
' then computes fuel-price service charges into the grid and can print them as a Crystal report.
' btnSearch_Click checks input with CheckData, fills the grid through SearchData, then totals the
' charge column. Print_ReportTransportFuelPrice builds the same filters again on a report
' datalayer object and reads the fuel price from the first grid row, so it depends on an earlier
' search. Both paths read the combo selections, the two mutually exclusive date checkboxes and the
' SQL fragment from SetSQLGetReport. The Load handler has to fill the combos and the default
' customer before any search can run.
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_Report
Imports WMS_STD_Master
Imports WMS_STD_Formula
Public Class frmReportCalFuelPrice

    ' Property'S
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the customer key from the popup or from the default configuration. An empty string
    ''' means no customer is chosen.
    ''' </summary>
    Dim _Customer_Index As String
    Dim _CustomerID As String = ""
    Dim _CustomerName As String = ""


    Public Property CustomerID() As String
        Get
            Return _CustomerID
        End Get
        Set(ByVal value As String)
            _CustomerID = value
        End Set
    End Property
    Public Property CustomerName() As String
        Get
            Return _CustomerName
        End Get
        Set(ByVal value As String)
            _CustomerName = value
        End Set
    End Property


    'Event'S
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click
        Try
            ' Printing reads the fuel price from the first grid row, so it only goes ahead when
            ' the grid has rows.
            If grdViewTransportCalServiceFuelPrice.Rows.Count > 0 Then
                Print_ReportTransportFuelPrice()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim sumCharge As Double = 0
            Dim valCharge As Double = 0
            Dim intI As Integer = 0

            ' Stops before querying when no customer is shown or neither date mode is ticked.
            ' CheckData has already shown the message.
            If CheckData() = False Then Exit Sub
            Call SearchData()

            If grdViewTransportCalServiceFuelPrice.Rows.Count > 0 Then
                For intI = 0 To grdViewTransportCalServiceFuelPrice.Rows.Count - 1
                    ' Each row's charge is rounded to two decimals before it is added, so the
                    ' total matches the rounded values on screen. For example, two rows of 1.004
                    ' give 1.00 + 1.00 = 2.00 instead of 2.008, which would show as 2.01.
                    valCharge = grdViewTransportCalServiceFuelPrice.Rows(intI).Cells("col_CalServicePrice").Value
                    sumCharge = sumCharge + CDbl(valCharge.ToString("##0.00"))
                Next

                ' Printing becomes possible only after a search returns rows. An empty result
                ' turns it off again.
                btnPrintReport.Enabled = True

            Else
                btnPrintReport.Enabled = False
            End If

            ' The bill count is the number of grid rows. It is assigned to the text box through
            ' implicit conversion.
            txtSumBill.Text = grdViewTransportCalServiceFuelPrice.Rows.Count
            txtSumService.Text = sumCharge.ToString("#,##0.00")

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnSeachCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try

            Dim objPopup As New frmCustmer_Popup
            objPopup.ShowDialog()
            ' The popup's Customer_Index is copied whether the user picked a customer or not. An
            ' empty value leaves the text boxes unchanged.
            Me._Customer_Index = objPopup.Customer_Index


            If _Customer_Index = "" Then Exit Sub


            ' Looks up the customer by index and fills the ID and name boxes. If no record
            ' matches, the fields are cleared.
            Call getCustomer()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub chkSODate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSODate.CheckedChanged
        Try
            If Me.chkSODate.Checked = True Then
                ' Unticking the other checkbox also raises its CheckedChanged handler, which
                ' disables its pickers too. Only one date mode is active at a time.
                Me.chkToCustomerActuality_Date.Checked = False
                Me.dtpStart_Date_Customer_Actuality.Enabled = False
                Me.dtpEnd_Date_Customer_Actuality.Enabled = False
                Me.dtpStartDate.Enabled = True
                Me.dtpEndDate.Enabled = True
            Else
                Me.dtpStartDate.Enabled = False
                Me.dtpEndDate.Enabled = False
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub chkToCustomerActuality_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkToCustomerActuality_Date.CheckedChanged
        Try
            If Me.chkToCustomerActuality_Date.Checked = True Then
                Me.chkSODate.Checked = False
                Me.dtpStartDate.Enabled = False
                Me.dtpEndDate.Enabled = False
                Me.dtpStart_Date_Customer_Actuality.Enabled = True
                Me.dtpEnd_Date_Customer_Actuality.Enabled = True
            Else
                Me.dtpStart_Date_Customer_Actuality.Enabled = False
                Me.dtpEnd_Date_Customer_Actuality.Enabled = False
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub Print_ReportTransportFuelPrice()
        Try


            Dim ObjReportFormula As New WMS_STD_OUTB_Transport_Datalayer.Report_FuelPrice
            ' Combo values come from untyped DataTable columns, so they are strings that get
            ' converted for these integer cases. Cases 1 and 2 set the same properties, and the
            ' charge group ID is the selected type itself.
            Select Case cboTransportCalType.SelectedValue
                Case 1
                    If chkSODate.Checked = True Then
                        ' CheckDateDocType 1 filters by document date and 2 by actual delivery
                        ' date. When the document-date box is not ticked, the else branch assumes
                        ' the actual-date mode.
                        ObjReportFormula.CheckDateDocType = 1
                        ObjReportFormula.Start_Date = dtpStartDate.Value
                        ObjReportFormula.End_Date = dtpEndDate.Value
                    Else
                        ObjReportFormula.CheckDateDocType = 2
                        ObjReportFormula.Start_Date = dtpStart_Date_Customer_Actuality.Value
                        ObjReportFormula.End_Date = dtpEnd_Date_Customer_Actuality.Value
                    End If
                    ObjReportFormula.StrAnd = SetSQLGetReport()
                    ObjReportFormula.pTransportChargeGroup_Id = cboTransportCalType.SelectedValue
                Case 2
                    If chkSODate.Checked = True Then
                        ObjReportFormula.CheckDateDocType = 1
                        ObjReportFormula.Start_Date = dtpStartDate.Value
                        ObjReportFormula.End_Date = dtpEndDate.Value
                    Else
                        ObjReportFormula.CheckDateDocType = 2
                        ObjReportFormula.Start_Date = dtpStart_Date_Customer_Actuality.Value
                        ObjReportFormula.End_Date = dtpEnd_Date_Customer_Actuality.Value
                    End If
                    ObjReportFormula.StrAnd = SetSQLGetReport()
                    ObjReportFormula.pTransportChargeGroup_Id = cboTransportCalType.SelectedValue
                Case Else
                    W_Language.W_MSG_Information("กรุณาเลือกประเภทการคิดเงิน")
                    Exit Sub
            End Select

            Dim DataValue As String = ""
            Dim DataValue2 As String = ""
            ' These label texts match the rows that GetDataReport puts in the filter combo. They
            ' are printed as the report's filter caption.
            Select Case cboGetDataReport.SelectedValue
                Case 1
                    DataValue = "ทั้งหมด"
                Case 2
                    DataValue = "มีการคืนบิล"
                Case 3
                    DataValue = "ยังไม่มีการคืนบิล"
            End Select

            Select Case cboTransportCalType.SelectedValue
                Case 1
                    DataValue2 = "คิดตามปริมาตร"
                Case 2
                    DataValue2 = "คิดเหมาเที่ยว"
                Case 3

            End Select


            ' The fuel price is read from the first grid row only. All rows of that search are
            ' assumed to share one fuel-price value.
            ObjReportFormula.FuelPrice = grdViewTransportCalServiceFuelPrice.Rows(0).Cells("col_TransportFuelPriceGap").Value


            Dim RptName As String = "TRANSPORT_FUELPRICE"

            Dim ObjDS As New DataSet
            ' The datalayer returns the report rows. Four extra columns are then appended to table
            ' 0 so the report layout can print the header values on every row.
            ObjDS = ObjReportFormula.GenReport_FuelPrice_PrintOut()


            ObjDS.Tables(0).Columns.Add().ColumnName = "FuelPrice"
            ObjDS.Tables(0).Columns.Add().ColumnName = "DateCalBetween"
            ObjDS.Tables(0).Columns.Add().ColumnName = "TransportCalType"
            ObjDS.Tables(0).Columns.Add().ColumnName = "ShowDisplay"

            Dim row As DataRow

            For Each row In ObjDS.Tables(0).Rows

                row("FuelPrice") = ObjReportFormula.FuelPrice
                ' The date range is stored as text in the form "start-end", with each date in
                ' dd/MM/yyyy format.
                row("DateCalBetween") = ObjReportFormula.Start_Date.ToString("dd/MM/yyyy") & "-" & ObjReportFormula.End_Date.ToString("dd/MM/yyyy")
                row("TransportCalType") = DataValue2
                row("ShowDisplay") = DataValue
            Next


            Dim objfrmReportViewerMain As New frmReportViewerMain
            ' The report is loaded by the fixed name TRANSPORT_FUELPRICE with the dataset
            ' attached, then shown modally in the viewer.
            Dim objDocReport As New Loading_Report(RptName, "")
            objDocReport.DS = ObjDS
            objfrmReportViewerMain.CrystalReportViewer1.ReportSource = objDocReport.LoadReport()
            objfrmReportViewerMain.ShowDialog()

        Catch ex As Exception
            ' Rethrown so that btnPrintReport_Click shows the error message.
            Throw ex
        End Try
    End Sub

    'Method'S
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim ObjConfig As New config_CustomSetting
        Dim objDt As New DataTable
        Try
            ' Loads the configured default customer into the DataTable property of the config
            ' object. When there is no row, the three properties keep their previous values.
            ObjConfig.GetDEFAULT_CUSTOMER_INDEX()
            objDt = ObjConfig.DataTable

            If objDt.Rows.Count > 0 Then
                Me.Customer_Index = objDt.Rows(0).Item("Customer_Index").ToString()
                Me.CustomerID = objDt.Rows(0).Item("Customer_Id").ToString()
                Me.CustomerName = objDt.Rows(0).Item("Customer_Name").ToString()
            End If

        Catch ex As Exception
            ' Unlike the other methods, errors here appear in a plain message box and are not
            ' rethrown, so form loading continues.
            MessageBox.Show(ex.Message)
        Finally
            objDt = Nothing
            ObjConfig = Nothing
        End Try

    End Sub
    Private Function CheckData() As Boolean
        Try

            ' A customer counts as chosen when either the ID or the name text box is filled. The
            ' check is on the text boxes, not on _Customer_Index.
            If txtCustomer_Id.Text = "" And txtCustomer_Name.Text = "" Then
                W_Language.W_MSG_Information("กรุณาเลือกลูกค้า/เจ้าของงาน")
                Return False
            End If
            ' At least one date mode must be ticked, because SearchData and printing pick their
            ' date pickers from these checkboxes.
            If chkSODate.Checked = False And chkToCustomerActuality_Date.Checked = False Then
                W_Language.W_MSG_Information("กรุณาเลือกวันที่เอกสารหรือวันที่ส่งจริง")
                Return False
            End If
            Return True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function
    Private Sub getCustomer()
        Dim objCustomer As New ms_Customer(ms_Customer.enuOperation_Type.SELECT_DB)
        Dim objDt As New DataTable

        Try

            ' Queries the customer master by the Customer_Index column, using the current key.
            objCustomer.getPopup_Customer("Customer_Index", Me._Customer_Index.ToString)
            objDt = objCustomer.DataTable


            If objDt.Rows.Count > 0 Then

                ' The stored key is replaced with the value read back from the record, and the
                ' visible ID and name follow that record.
                Me._Customer_Index = objDt.Rows(0).Item("Customer_Index").ToString()
                txtCustomer_Id.Text = objDt.Rows(0).Item("Customer_Id").ToString()
                txtCustomer_Name.Text = objDt.Rows(0).Item("Customer_Name").ToString()

            Else

                ' No matching record clears the key and both text boxes, so CheckData will then
                ' block a search.
                Me._Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""

            End If

        Catch ex As Exception
            Throw ex
        Finally
            objCustomer = Nothing
            objDt = Nothing
        End Try
    End Sub
    Private Sub GetTransportCalType()
        Try

            Dim objDT As New DataTable
            ' The columns are created without a type, so values 1 and 2 are stored as strings. The
            ' Select Case statements on SelectedValue depend on that conversion.
            objDT.Columns.Add("TransportCalType_Index")
            objDT.Columns.Add("TransportCalType_Desc")

            Dim objRow As DataRow
            objRow = objDT.NewRow
            objRow.Item("TransportCalType_Index") = 1
            objRow.Item("TransportCalType_Desc") = "คิดตามปริมาตรสินค้า (m3)"
            objDT.Rows.Add(objRow)

            objRow = objDT.NewRow
            objRow.Item("TransportCalType_Index") = 2
            objRow.Item("TransportCalType_Desc") = "คิดเหมาต่อเที่ยว"
            objDT.Rows.Add(objRow)


            'ComboFill
            cboTransportCalType.DataSource = objDT
            cboTransportCalType.ValueMember = "TransportCalType_Index"
            cboTransportCalType.DisplayMember = "TransportCalType_Desc"
            ' Preselects the first charge type, value 1, so searches have a valid type without any
            ' user action.
            cboTransportCalType.SelectedIndex = 0


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub GetDataReport()
        Try

            Dim objDT As New DataTable
            ' Builds the document-returned filter list with values 1 to 3. SetSQLGetReport maps
            ' these values to SQL.
            objDT.Columns.Add("TransportGetReport_Index")
            objDT.Columns.Add("TransportGetReport_Desc")

            Dim objRow As DataRow
            objRow = objDT.NewRow
            objRow.Item("TransportGetReport_Index") = 1
            objRow.Item("TransportGetReport_Desc") = "ทั้งหมด"
            objDT.Rows.Add(objRow)

            objRow = objDT.NewRow
            objRow.Item("TransportGetReport_Index") = 2
            objRow.Item("TransportGetReport_Desc") = "มีการคืนบิล"
            objDT.Rows.Add(objRow)

            objRow = objDT.NewRow
            objRow.Item("TransportGetReport_Index") = 3
            objRow.Item("TransportGetReport_Desc") = "ยังไม่มีการคืนบิล"
            objDT.Rows.Add(objRow)


            'ComboFill
            cboGetDataReport.DataSource = objDT
            cboGetDataReport.ValueMember = "TransportGetReport_Index"
            cboGetDataReport.DisplayMember = "TransportGetReport_Desc"
            cboTransportCalType.SelectedIndex = 0


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns a WHERE-clause fragment that starts with " AND " and that the datalayer appends to
    ''' its query. Value 1 returns an empty string, meaning no filter.
    ''' </summary>
    Private Function SetSQLGetReport() As String
        Try
            Dim Strsql As String = ""
            'Case 2 = มีการคืนบิล, 3 นอกนั้น ยังไม่มีการคืนบิล
            Select Case cboGetDataReport.SelectedValue
                Case 1
                    'SetSQL ต่าง กันแต่ ไม่มี Time_DocReturnedToSource ก่อน
                    Strsql = ""
                Case 2
                    ' Value 2 keeps only rows whose document-returned time is set. Value 3 keeps
                    ' only rows where it is not set.
                    Strsql = " AND Time_DocReturnedToSource IS NOT NULL "
                Case 3
                    Strsql = " AND Time_DocReturnedToSource IS NULL "
            End Select
            Return Strsql
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub SearchData()
        ' The calculation object is configured with the same date mode, range, charge group and
        ' SQL fragment as the report object in Print_ReportTransportFuelPrice.
        Dim ObjCalFuelPrice As New ms_CalculateTransportFuelPrice
        Dim objdt As New DataTable
        Try

            Select Case cboTransportCalType.SelectedValue
                Case 1
                    ' Sets date type 1 with the document-date pickers, or date type 2 with the
                    ' actual-date pickers, depending on which box is ticked. CheckData guarantees
                    ' that one of them is.
                    If chkSODate.Checked = True Then
                        ObjCalFuelPrice.CheckDateDocType = 1
                        ObjCalFuelPrice.Start_Date = dtpStartDate.Value
                        ObjCalFuelPrice.End_Date = dtpEndDate.Value
                        ObjCalFuelPrice.pTransportChargeGroup_Id = cboTransportCalType.SelectedValue
                    ElseIf chkToCustomerActuality_Date.Checked = True Then
                        ObjCalFuelPrice.pTransportChargeGroup_Id = cboTransportCalType.SelectedValue
                        ObjCalFuelPrice.CheckDateDocType = 2
                        ObjCalFuelPrice.Start_Date = dtpStart_Date_Customer_Actuality.Value
                        ObjCalFuelPrice.End_Date = dtpEnd_Date_Customer_Actuality.Value
                    End If
                    ObjCalFuelPrice.StrAnd = SetSQLGetReport()
                    objdt = ObjCalFuelPrice.CalTransportFuelPriceService()


                Case 2
                    If chkSODate.Checked = True Then
                        ObjCalFuelPrice.CheckDateDocType = 1
                        ObjCalFuelPrice.Start_Date = dtpStartDate.Value
                        ObjCalFuelPrice.End_Date = dtpEndDate.Value
                        ObjCalFuelPrice.pTransportChargeGroup_Id = cboTransportCalType.SelectedValue
                    ElseIf chkToCustomerActuality_Date.Checked = True Then
                        ObjCalFuelPrice.pTransportChargeGroup_Id = cboTransportCalType.SelectedValue
                        ObjCalFuelPrice.CheckDateDocType = 2
                        ObjCalFuelPrice.Start_Date = dtpStart_Date_Customer_Actuality.Value
                        ObjCalFuelPrice.End_Date = dtpEnd_Date_Customer_Actuality.Value
                    End If

                    ObjCalFuelPrice.StrAnd = SetSQLGetReport()
                    objdt = ObjCalFuelPrice.CalTransportFuelPriceService()

            End Select


            ' The result is bound in both branches, so an empty result also clears the old grid
            ' rows. The empty case adds an information message.
            If objdt.Rows.Count = 0 Then
                grdViewTransportCalServiceFuelPrice.DataSource = objdt
                W_Language.W_MSG_Information("ไม่มีข้อมูลในระบบ")
            Else
                grdViewTransportCalServiceFuelPrice.DataSource = objdt
            End If


            objdt = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub frmReportCalFuelPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim objW_Language As New W_Language(W_Module.enmLanguage.en)
            ' Applies translated captions to the form controls and then to the grid columns for
            ' this form's number.
            objW_Language.SwitchLanguage(Me, W_Module.enuFormNumber.frmReportCalFuelPrice) 'cal transport
            objW_Language.SW_Language_Column(Me, grdViewTransportCalServiceFuelPrice, W_Module.enuFormNumber.frmReportCalFuelPrice)
            ' Grid columns are predefined by name, such as col_CalServicePrice and
            ' col_TransportFuelPriceGap. Turning off auto-generation keeps the bound table from
            ' adding extra columns.
            grdViewTransportCalServiceFuelPrice.AutoGenerateColumns = False

            ' All date pickers start disabled until a date-mode checkbox is ticked.
            dtpStartDate.Enabled = False
            dtpEndDate.Enabled = False
            dtpStart_Date_Customer_Actuality.Enabled = False
            dtpEnd_Date_Customer_Actuality.Enabled = False

            Call GetTransportCalType()
            Call GetDataReport()
            ' Loads the default customer into the properties, which are then copied into the text
            ' boxes. The customer search button is disabled, so this default is the customer that
            ' CheckData sees.
            Call SetDEFAULT_CUSTOMER_INDEX()
            Me.txtCustomer_Id.Tag = Me.Customer_Index
            Me.txtCustomer_Id.Text = Me.CustomerID
            Me.txtCustomer_Name.Text = Me.CustomerName
            btnSeachCustomer.Enabled = False

            If grdViewTransportCalServiceFuelPrice.Rows.Count = 0 Then
                Me.btnPrintReport.Enabled = False
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub frmReportCalFuelPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Ctrl+Shift+C opens the transport configuration dialog, but only when the
            ' USE_WINDOWNS_CONFIG key is enabled.
            If e.Control = True And e.Shift = True And e.KeyCode = Keys.C Then

                Dim ObjConfig As New config_CustomSetting

                If ObjConfig.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then

                    Dim objConfig_ As New WMS_STD_CONFIGURATION.frmConfigTransport


                    objConfig_.ShowDialog()


                    Dim ObjW_Language As New W_Language(W_Module.enmLanguage.en)

                    ' After the dialog closes, the form and grid captions are applied again.
                    ObjW_Language.SwitchLanguage(Me, W_Module.enuFormNumber.frmReportCalFuelPrice) 'cal transport
                    ObjW_Language.SW_Language_Column(Me, grdViewTransportCalServiceFuelPrice, W_Module.enuFormNumber.frmReportCalFuelPrice)
                    ObjW_Language = Nothing

                End If

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
