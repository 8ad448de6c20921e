' Loads a saved receive order's header into the form and checks and fills the rows of the
' order-item grid. getOrderHeader copies the first row returned by OrderTransaction into the
' header controls. It keeps the customer index and order status in private fields, then refreshes
' the customer, supplier and department lookups and calls Config_Btn. CheckInputItem looks for
' equal neighbouring grid rows, and CalcualateDate_In_Gridview fills a row's missing manufacture
' or expiry date. getSKU_Package binds a per-row package list, and USE_DEFAULT_LOCATION_SKU reads
' a single on/off setting.
Imports WMS_STD_Master
Imports WMS_STD_CONFIGURATION.CBase
Imports WMS_STD_INB_Receive_Datalayer.OrderTransaction
Imports WMS_STD_Master_Datalayer.TreeLocationTransaction
Imports WMS_STD_CONFIGURATION.CommonConst
Imports WMS_STD_INB_Receive.clsUtil
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_INB_Report
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by getOrderHeader from the order row and passed straight to getCustomerContact.
    ''' </summary>
    Private _Customer_Index As String
    ''' <summary>
    ''' Holds the order's Status column after getOrderHeader finds a row; otherwise it keeps its
    ''' previous value.
    ''' </summary>
    Private _status As String
    ''' <summary>
    ''' Key that getOrderHeader actually queries by, so it must be assigned before getOrderHeader is
    ''' called.
    ''' </summary>
    Private _order_index As String

    Friend WithEvents txtApprovede_By As System.Windows.Forms.TextBox
    Friend WithEvents txtChecker_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtQtyPck As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The grid code finds cells by the column-name strings "col_SKU_Index", "col_Plot",
    ''' "cbo_ItemStatus" and "cbo_Receive_Package", so renaming a column means updating those
    ''' strings too.
    ''' </summary>
    Friend WithEvents col_SKU_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_Receive_Package As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cbo_ItemStatus As System.Windows.Forms.DataGridViewComboBoxColumn

    ''' <summary>
    ''' Fills the header controls from the order row, then runs the lookups and button setup. The
    ''' lookups run even when no row is found, and in that case the controls keep whatever they held
    ''' before.
    ''' </summary>
    Private Sub getOrderHeader(ByVal Order_Index As String)
        txtCustomer_Id.ReadOnly = True
        txtCustomer_Name.ReadOnly = True
        Dim objOD As New OrderTransaction(OrderTransaction.enuOperation_Type.enuSelect_Option)
        Dim dt As New DataTable
        Try
            objOD.getOrderHeader(_order_index)
            dt = objOD.DataTable
            If dt.Rows.Count > 0 Then
                txtOrder_No.Text = dt.Rows(0)("Order_No").ToString
                dtOrder.Value = dt.Rows(0)("Order_Date").ToShortDateString
                cboDocumentType.SelectedValue = dt.Rows(0)("DocumentType_Index").ToString
                _Customer_Index = dt.Rows(0)("Customer_Index").ToString
                txtConsignee_ID.Tag = dt.Rows(0)("Consignee_Index").ToString
                txtConsignee_ID.Text = dt.Rows(0)("Consignee_Id").ToString
                txtConsignee_Name.Text = dt.Rows(0)("Company_Name").ToString
                ' Contact lookup uses the customer index just read, before the remaining fields
                ' are filled.
                Me.getCustomerContact(_Customer_Index)
                txtSupplier_Id.Tag = dt.Rows(0)("Supplier_Index").ToString
                txtDepartment_Id.Tag = dt.Rows(0)("Department_Index").ToString
                txtLot_No.Text = dt.Rows(0)("Lot_No").ToString
                txtTime.Text = dt.Rows(0)("Order_Time").ToString
                txtRef_No1.Text = dt.Rows(0)("Ref_No1").ToString
                txtRef_No2.Text = dt.Rows(0)("Ref_No2").ToString
                txtRef_No3.Text = dt.Rows(0)("Ref_No3").ToString
                txtRef_No4.Text = dt.Rows(0)("Ref_No4").ToString
                txtRef_No5.Text = dt.Rows(0)("Ref_No5").ToString
                txtComment.Text = dt.Rows(0)("Comment").ToString
                txtStr1.Text = dt.Rows(0)("Str1").ToString
                txtStr3.Text = dt.Rows(0)("Str3").ToString
                txtStr4.Text = dt.Rows(0)("Str4").ToString
                txtStr5.Text = dt.Rows(0)("Str5").ToString
                ' The contact combo gets the stored Str8 value as its text, so a name not in its
                ' list still shows.
                cboContact_Name.ValueMember = dt.Rows(0)("Str8").ToString
                cboContact_Name.Text = dt.Rows(0)("Str8").ToString
                txtPlanReceive.Text = dt.Rows(0)("PO_No").ToString
                txtInvoice_No.Text = dt.Rows(0)("Invoice_No").ToString
                txtASN_No.Text = dt.Rows(0)("ASN_No").ToString
                txtChecker_Name.Text = dt.Rows(0)("Checker_Name").ToString
                txtApprovede_By.Text = dt.Rows(0)("ApprovedBy_Name").ToString
                txtQtyPck.Text = dt.Rows(0)("Flo1").ToString
                Me.txtStr2.SelectedValue = dt.Rows(0)("Str2").ToString
                Me.txtStr9.SelectedValue = dt.Rows(0)("Str9").ToString
                txtVessel_Name.Text = dt.Rows(0)("Vassel_Name").ToString
                txtFlight_No.Text = dt.Rows(0)("Flight_No").ToString
                txtTransport_by.Text = dt.Rows(0)("Transport_by").ToString
                txtOrigin_Port.Text = dt.Rows(0)("Origin_Port_Id").ToString
                txtDestination_Port.Text = dt.Rows(0)("Destination_Port_Id").ToString
                txtOrigin_Country.Text = dt.Rows(0)("Origin_Country_Id").ToString
                txtDestination_Country.Text = dt.Rows(0)("Destination_Country_Id").ToString
                txtTerminal.Text = dt.Rows(0)("Terminal_Id").ToString
                ' Dates are assigned only when the column is non-empty, so a null departure or
                ' arrival date leaves the picker's current value.
                If dt.Rows(0)("Departure_Date").ToString <> "" Then dtpDeparture_Date.Value = dt.Rows(0)("Departure_Date").ToShortDateString
                If dt.Rows(0)("Arrival_Date").ToString <> "" Then dtpArrival_Date.Value = dt.Rows(0)("Arrival_Date").ToShortDateString
                txtChecker_Name.Text = dt.Rows(0)("Checker_Name").ToString
                txtApprovede_By.Text = dt.Rows(0)("ApprovedBy_Name").ToString()
                ' An order without a handling type selects the combo's first entry instead of an
                ' empty value.
                If dt.Rows(0)("HandlingType_Index").ToString() = "" Then
                    cboType.SelectedIndex = 0
                Else
                    cboType.SelectedValue = dt.Rows(0)("HandlingType_Index").ToString()
                End If
                _status = dt.Rows(0)("Status").ToString()
            End If

            ' These calls follow the field assignments, so they see the newly loaded customer
            ' index and status.
            getCustomer()
            getSupplier()
            getDepartment()
            Config_Btn()
        Catch ex As Exception
            Throw ex
        Finally
            objOD = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the concatenated SKU index, plot and item status of a duplicated row, or "" when
    ''' none is found. Each row is compared only with the row directly below it.
    ''' </summary>
    Private Function CheckInputItem() As String
        Dim iRow As Integer = 0
        Dim strData1 As String
        Dim strData2 As String
        Dim sItem_index As String
        Dim sPlot As String
        Dim sItem_Status As String
        Dim sItem_Index_Next As String
        Dim sPlot_Next As String
        Dim sItem_Status_Next As String

        ' The last grid row is never read. With 5 rows, iRow runs 0 to 3 and the check below
        ' returns at iRow 3, so the pairs compared are (0,1), (1,2) and (2,3).
        For iRow = 0 To grdOrderItem.Rows.Count - 2
            If iRow + 1 > grdOrderItem.Rows.Count - 2 Then
                Return ""
            End If
            strData1 = ""
            sItem_index = ""
            sPlot = ""
            sItem_Status = ""
            strData2 = ""
            sItem_Index_Next = ""
            sPlot_Next = ""
            sItem_Status_Next = ""

            With grdOrderItem
                ' A Nothing cell becomes "", so two neighbouring rows with all three cells empty
                ' count as duplicates.
                If Not .Rows(iRow).Cells("cbo_ItemStatus").Value Is Nothing Then sItem_Status = .Rows(iRow).Cells("cbo_ItemStatus").Value.ToString
                If Not .Rows(iRow).Cells("col_SKU_Index").Value Is Nothing Then sItem_index = .Rows(iRow).Cells("col_SKU_Index").Value.ToString
                If Not .Rows(iRow).Cells("col_Plot").Value Is Nothing Then sPlot = .Rows(iRow).Cells("col_Plot").Value.ToString


                If Not .Rows(iRow + 1).Cells("cbo_ItemStatus").Value Is Nothing Then sItem_Status_Next = .Rows(iRow + 1).Cells("cbo_ItemStatus").Value.ToString
                If Not .Rows(iRow + 1).Cells("col_SKU_Index").Value Is Nothing Then sItem_Index_Next = .Rows(iRow + 1).Cells("col_SKU_Index").Value.ToString
                If Not .Rows(iRow + 1).Cells("col_Plot").Value Is Nothing Then sPlot_Next = .Rows(iRow + 1).Cells("col_Plot").Value.ToString
            End With

            ' The key is a plain concatenation with no separator between the parts.
            strData1 = sItem_index & sPlot & sItem_Status
            strData2 = sItem_Index_Next & sPlot_Next & sItem_Status_Next
            ' On the first match it warns the user and returns the lower row's key. Later pairs
            ' are not checked.
            If strData1 = strData2 Then
                MessageBox.Show("รายการสินค้าที่รับเข้าซ้ำกัน กรุณาตรวจสอบข้อมูลอีกครั้ง ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return strData2
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Fills a row's dates from whichever one is checked. With only manufacture checked, expiry is
    ''' computed from it. With only expiry checked, manufacture is computed from it. With neither
    ''' checked, manufacture becomes the order date and expiry is computed from the order date. With
    ''' both checked, nothing changes.
    ''' </summary>
    Private Sub CalcualateDate_In_Gridview(ByVal iRow As Integer)
        Dim temp_strExpDate As String
        Dim temp_strMfgDate As String
        Dim strSKU_Index As String

        Dim Ch_Mfg As String
        Dim ch_Exp As String
        Dim PO_ExpDate As DateTime
        Dim PO_MfgDate As DateTime

        Dim bIsMfgChecked As Boolean
        Dim bIsExpChecked As Boolean
        Dim Objgetdate As New CalculateDate


        Try
            With grdOrderItem
                ' The guard tests the grid's current row, not iRow.
                If .CurrentRow.Index <= -1 Then
                    Exit Sub
                End If


                strSKU_Index = .Rows(iRow).Cells("col_SKU_Index").Value
                ' Rows without a SKU index get no dates, because CalculateDate needs the SKU.
                If strSKU_Index = "" Then Exit Sub


                ' The checkbox value is read as text: "true"/"false" in any case map directly, a
                ' numeric 1 maps to True, and anything else, including Nothing (read as ""), maps
                ' to False.
                Ch_Mfg = Convert.ToString(.Rows(iRow).Cells("chk_Mfg_Date").Value)

                If Ch_Mfg.ToUpper = "True".ToUpper Then
                    bIsMfgChecked = Convert.ToBoolean(Ch_Mfg)
                ElseIf Ch_Mfg.ToUpper = "False".ToUpper Then
                    bIsMfgChecked = Convert.ToBoolean(Ch_Mfg)
                ElseIf IsNumeric(Ch_Mfg) AndAlso Ch_Mfg = 1 Then
                    bIsMfgChecked = True
                Else
                    bIsMfgChecked = False
                End If

                ch_Exp = Convert.ToString(.Rows(iRow).Cells("chkExp_Date").Value)

                If ch_Exp.ToUpper = "True".ToUpper Then
                    bIsExpChecked = Convert.ToBoolean(ch_Exp)
                ElseIf ch_Exp.ToUpper = "False".ToUpper Then
                    bIsExpChecked = Convert.ToBoolean(ch_Exp)
                ElseIf IsNumeric(ch_Exp) AndAlso ch_Exp = 1 Then
                    bIsExpChecked = True
                Else
                    bIsExpChecked = False
                End If
                ' If the cell is Nothing, PO_MfgDate keeps DateTime's default value and is passed
                ' on like that.
                If Not grdOrderItem.Rows(iRow).Cells("col_Mfg_Date").Value Is Nothing Then
                    temp_strMfgDate = .Rows(iRow).Cells("col_Mfg_Date").Value.ToString
                    PO_MfgDate = Convert.ToDateTime(temp_strMfgDate)
                End If

                ' Each branch writes the computed date back as dd/MM/yyyy text and exits, so only
                ' one of the three cases ever runs.
                If bIsMfgChecked = True And bIsExpChecked = False Then

                    Dim sFormat As String
                    Dim dtExp As DateTime

                    dtExp = Objgetdate.getExpDate_With_MfgDate(strSKU_Index, PO_MfgDate)

                    sFormat = Format$(dtExp, "dd/MM/yyyy").ToString
                    .Rows(iRow).Cells("col_Exp_date").Value() = sFormat

                    Exit Sub
                End If
                ' The expiry date is parsed only after the manufacture-only branch has exited,
                ' since that branch overwrites it.
                If Not .Rows(iRow).Cells("col_Exp_Date").Value Is Nothing Then
                    temp_strExpDate = .Rows(iRow).Cells("col_Exp_Date").Value.ToString
                    PO_ExpDate = Convert.ToDateTime(temp_strExpDate)
                End If
                If bIsMfgChecked = False And bIsExpChecked = True Then
                    Dim sFormat As String
                    Dim dtMfg As DateTime
                    dtMfg = Objgetdate.getMfgDate_With_ExpDate(strSKU_Index, PO_ExpDate)
                    sFormat = Format$(dtMfg, "dd/MM/yyyy").ToString
                    .Rows(iRow).Cells("col_Mfg_Date").Value() = sFormat
                    Exit Sub
                End If

                If bIsMfgChecked = False And bIsExpChecked = False Then
                    Dim sFormat As String

                    ' The manufacture cell is overwritten with the order date before expiry is
                    ' derived from that same order date.
                    .Rows(iRow).Cells("col_Mfg_Date").Value() = Format$(dtOrder.Value, "dd/MM/yyyy").ToString
                    Dim dtExp As DateTime
                    dtExp = Objgetdate.getExpDate_With_OrderDate(strSKU_Index, dtOrder.Value)
                    sFormat = Format$(dtExp, "dd/MM/yyyy").ToString
                    .Rows(iRow).Cells("col_Exp_Date").Value() = sFormat

                End If

            End With
        Catch ex As Exception
            Throw ex
        Finally
            Objgetdate = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new combo cell for one row, bound to the SKU's packages (Package shown,
    ''' Package_Index as value), and places it in cbo_Receive_Package. Returns 1 when packages were
    ''' found, and -1 when none were found or an error occurred.
    ''' </summary>
    Private Function getSKU_Package(ByVal Sku_Index As String, ByVal Package_Index As String, ByVal RowIndex As Integer) As Integer
        Try
            Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.enuSelect_Option)

            Dim dt As New DataTable
            ' An empty package index loads every package of the SKU. Otherwise the
            ' receive-specific query is filtered by both indexes.
            If Package_Index = "" Then
                objSKU.getSKU_Package(Sku_Index)
                dt = objSKU.DataTable
            Else
                objSKU.getSKU_PackageReceive(Sku_Index, Package_Index)
                dt = objSKU.DataTable
            End If
            If dt.Rows.Count > 0 Then
                ' Each call creates its own cell, so rows with different SKUs keep separate
                ' package lists.
                Dim cbopack As New DataGridViewComboBoxCell
                cbopack.DisplayMember = "Package"
                cbopack.ValueMember = "Package_Index"
                cbopack.DataSource = dt
                WMS_SM_Formula.W_Function.SetGridCell(grdOrderItem.Rows(RowIndex), "cbo_Receive_Package", cbopack)
                Return 1
            Else
                Return -1
            End If
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the USE_DEFAULT_LOCATION_SKU setting has a row whose Config_Value is 1,
    ''' and False when there is no row or the value differs.
    ''' </summary>
    Private Function USE_DEFAULT_LOCATION_SKU() As Boolean
        Dim objConfig As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            ' The second argument is appended as an extra filter, so only enabled rows are
            ' returned and counting them is enough.
            objConfig.GetConfig_Value("USE_DEFAULT_LOCATION_SKU", " AND Config_Value = 1 ")
            dt = objConfig.DataTable
            Dim Tat As Integer = 0
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objConfig = Nothing
        End Try
    End Function

End Class
