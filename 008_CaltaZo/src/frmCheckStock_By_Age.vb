' Lets the user search a customer's stock balances by age and show them in a grid or print them as
' a report. Load fills the filter combo boxes and date pickers. The search button checks the
' inputs and calls getStockAgeToGridView, and the print button calls getDatatable_Report; both run
' the SQL text that Set_strSQL builds against VIEW_StockAgeSummary_ByTag. That SQL is built from
' the form's current control values and intDisplayMode. The selected customer's index is kept in
' txtCustomer_Id.Tag, while its Id and Name are shown in the text boxes.
Imports System.Globalization

Public Class frmCheckStock_By_Age
    ''' <summary>
    ''' When intDisplayMode is 0, Set_strSQL uses this value in a TOP clause, so the grid and the
    ''' report get at most 500 rows.
    ''' </summary>
    Const MAX_ROW_DISPLAY As Integer = 500

    ''' <summary>
    ''' Set_strSQL reads this to choose between a TOP-limited SELECT * (0) and a fixed column list
    ''' (any other value); the code here sets it to 0 at load and before each search.
    ''' </summary>
    Dim intDisplayMode As Integer = 0

    Private Sub frmCheckStock_By_Age_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim obj As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
            obj.SwitchLanguage(Me)
            obj.SW_Language_Column(Me, grdInventory)

            obj = New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
            obj.SwitchLanguage(Me)
            obj.SW_Language_Column(Me, grdInventory)


            ' This must come before the CDate calls below, because their strings are built as
            ' day/month/year and en-GB parses them day first.
            Application.CurrentCulture = New CultureInfo("en-GB")

            ' Each pair of pickers starts on day 1 and ends on the last day of the current month;
            ' for February in a leap year, DaysInMonth gives 29, so the string becomes
            ' "29/2/year".
            Me.dtpFromDate_M.Value = CDate(1 & "/" & Now.Month & "/" & Now.Year)
            Me.dtpToDate_M.Value = CDate(DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Now.Month & "/" & Now.Year)

            Me.dtpFromDate_Ex.Value = CDate(1 & "/" & Now.Month & "/" & Now.Year)
            Me.dtpToDate_Ex.Value = CDate(DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Now.Month & "/" & Now.Year)

            Me.DateM.Value = CDate(1 & "/" & Now.Month & "/" & Now.Year)
            Me.DateE.Value = CDate(DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Now.Month & "/" & Now.Year)

            ' Order matters: getRoom reads cbStore.SelectedValue, so getWarehouse must have bound
            ' the store combo first.
            Call SetDEFAULT_CUSTOMER_INDEX()

            Call getItemStatus_To_ComboBox()
            Call getProductType()
            Call getWarehouse()
            Call getRoom()

            ' Index 1 makes Set_strSQL filter and sort on AgeCountFromReceive, and index 0 makes
            ' it use AgeCountFromMfg; sort index 0 is age in days.
            Me.cbStartAgeCondition.SelectedIndex = 1
            Me.cbSortBy.SelectedIndex = 0
            Me.cbAgeOperator1.SelectedIndex = 0
            Me.cbAgeOperator2.SelectedIndex = 0

            intDisplayMode = 0

        Catch ex As Exception
            ' The loader helpers rethrow their exceptions, so any failure while filling the combos
            ' ends up here as a message box.
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads item statuses, appends an extra row whose index is "-11", and selects it; Set_strSQL
    ''' treats "-11" as "no status filter".
    ''' </summary>
    Private Sub getItemStatus_To_ComboBox()
        Dim obj As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.ItemStatus_Select_To_ComboBox)
        Dim dtb As New DataTable

        Try
            With obj
                .getItemStatus()
                dtb = .DataTable

                ' Rows.Add fills columns by position, so the second and third columns of this
                ' table must be the ones bound as value and display below.
                dtb.Rows.Add(Nothing, "-11", "--- เลือกทั้งหมด ---")
                With cboItemStatus
                    .DisplayMember = "ItemStatus"
                    .ValueMember = "ItemStatus_Index"
                    .DataSource = dtb
                End With

                ' The appended row is last, so this makes "-11" the default selection.
                cboItemStatus.SelectedIndex = cboItemStatus.Items.Count - 1
            End With
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dtb = Nothing
        End Try

    End Sub

    Private Sub getProductType()
        Dim obj As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.ProductType_Select_To_ComboBox)
        Dim dtb As New DataTable

        Try
            With obj
                .SearchData_Click("", "")
                dtb = obj.DataTable

                ' The seven values are positional: the fifth is the "-11" ProductType_Index and
                ' the seventh is the label shown, so this must match the table's column layout.
                dtb.Rows.Add(New String() {Nothing, Nothing, Nothing, Nothing, "-11", " ", "--- เลือกทั้งหมด ---"})
                With cbProductType
                    .DisplayMember = "Description"
                    .ValueMember = "ProductType_Index"
                    .DataSource = dtb
                End With

                ' Selecting the last item picks the appended "-11" row, which means no product
                ' type filter.
                cbProductType.SelectedIndex = cbProductType.Items.Count - 1

            End With
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dtb = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' No extra row is added here, so the first warehouse returned becomes the selection that
    ''' getRoom and Set_strSQL use.
    ''' </summary>
    Private Sub getWarehouse()
        Dim obj As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.Warehouse_Select_To_ComboBox)
        Dim dtb As New DataTable

        Try
            With obj
                .SearchData_Click("", "")
                dtb = obj.DataTable

                With cbStore
                    .DisplayMember = "Description"
                    .ValueMember = "Warehouse_Index"
                    .DataSource = dtb
                End With

            End With
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dtb = Nothing
        End Try

    End Sub

    Private Sub getRoom()
        Dim obj As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.Room_Select_To_ComboBox)
        Dim dtb As New DataTable

        Try
            With obj
                ' Rooms are limited to the selected warehouse; if no warehouse was loaded,
                ' SelectedValue is Nothing, ToString throws, and Load reports the error.
                .SelectByWareHouse(cbStore.SelectedValue.ToString)
                dtb = obj.DataTable

                With cbRoom
                    .DisplayMember = "Description"
                    .ValueMember = "Room_Index"
                    .DataSource = dtb
                End With


            End With
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dtb = Nothing
        End Try

    End Sub

    '=========================================================
    '   [Insert]  29/09/2012 16:27
    '========================================================= 
    'Purpose: Define default customer index
    '=========================================================
    Sub SetDEFAULT_CUSTOMER_INDEX()
        ' Reads the configured default customer and stores its index in the Tag and its Id and
        ' Name in the text boxes. If no row comes back, the fields are left unchanged. Errors are
        ' shown here instead of being rethrown.
        Dim obj As New WMS_SM_Formula.config_CustomSetting
        Dim dtb As New DataTable

        Try
            obj.GetDEFAULT_CUSTOMER_INDEX()
            dtb = obj.DataTable
            If dtb.Rows.Count > 0 Then
                Me.txtCustomer_Id.Tag = dtb.Rows(0)("Customer_Index").ToString
                Me.txtCustomer_Id.Text = dtb.Rows(0)("Customer_Id").ToString
                Me.txtCustomer_name.Text = dtb.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtb = Nothing
            obj = Nothing
        End Try

    End Sub

    '=========================================================
    '   [Insert]  09/29/2012 16:26
    '========================================================= 
    'Purpose:
    '   1. Change Customer_id to Customer_Index 
    '========================================================= 
    Private Sub btn_popUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_popUp.Click
        ' The popup is modal, so Customer_Index is read only after the user closes it; the form is
        ' closed explicitly at the end.
        Dim frm As New frmCustmer_Popup
        frm.ShowDialog()

        Dim strFilter_Val As String = ""
        strFilter_Val = frm.Customer_Index

        ' A non-empty index is stored in the Tag before getCustomer, which reads the Tag to look
        ' up the Id and Name.
        If strFilter_Val <> "" Then

            Me.txtCustomer_Id.Tag = strFilter_Val

            Call getCustomer()

        Else
            Me.txtCustomer_Id.Tag = ""
            Me.txtCustomer_Id.Text = ""
            Me.txtCustomer_name.Text = ""

        End If

        '< Verify data>
        If Me.txtCustomer_Id.Text = "" Or Me.txtCustomer_name.Text = "" Then
            Me.txtCustomer_Id.Tag = ""
        End If
        frm.Close()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Resetting to 0 makes the grid query use SELECT TOP with MAX_ROW_DISPLAY.
        intDisplayMode = 0

        If Me.txtCustomer_Id.Text = "" Then
            ' With no customer chosen, a confirmation is shown; answering Yes stops the search,
            ' and any other answer goes on with an empty customer index.
            If WMS_SM_Formula.W_Language.W_MSG_Confirm_ByIndex(8) = Windows.Forms.DialogResult.Yes Then Return
        End If

        ' Each checked age option needs its value boxes filled, because Set_strSQL puts those
        ' values into its age clause; otherwise a message is shown and the search stops.
        If rdoAgeBetween.Checked = True Then
            If txtFromAge.Text = "" Or txtToAge.Text = "" Then
                WMS_SM_Formula.W_Language.W_MSG_Information("กรุณาป้อนอายุสินค้า")
                Return
            End If
        End If

        If rdoAgeRemainBetween.Checked = True Then
            If txtFromAge1.Text = "" Or txtToAge1.Text = "" Then
                WMS_SM_Formula.W_Language.W_MSG_Information("กรุณาป้อนอายุคงเหลือสินค้า")
                Return
            End If
        End If

        If rdoAgeCompare.Checked = True Then
            If txtAge.Text = "" Or txtAge.Text = "" Then
                WMS_SM_Formula.W_Language.W_MSG_Information("กรุณาป้อนอายุสินค้า")
                Return
            End If
        End If

        If rdoAgeRemainCompare.Checked = True Then
            If txtAgeRemain.Text = "" Or txtAgeRemain.Text = "" Then
                WMS_SM_Formula.W_Language.W_MSG_Information("กรุณาป้อนวันหมดอายุสินค้า")
                Return
            End If
        End If

        Call getStockAgeToGridView()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim obj As New config_Report
        Dim frm As New frmReportViewerMain
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' getDatatable_Report runs Set_strSQL again, so the report reflects the filter controls at
        ' print time, which may differ from what the grid showed.
        rpt = obj.GetReportInfo_ReportMaster("rptAgeSummaryByLocation", getDatatable_Report)
        rpt.SetParameterValue("Ccustomer", Me.txtCustomer_name.Text)
        rpt.SetParameterValue("Warehouse", Me.cbStore.Text)
        rpt.SetParameterValue("Room", Me.cbRoom.Text)

        frm.CrystalReportViewer1.ReportSource = rpt
        frm.ShowDialog()
        ' The viewer is disposed before the report it displayed, and only after the modal dialog
        ' returns.
        frm.Dispose()
        rpt.Dispose()

    End Sub

    ''' <summary>
    ''' Looks up the customer by the index in txtCustomer_Id.Tag, which must already be set, and
    ''' refreshes the three fields; if nothing matches, all three are cleared.
    ''' </summary>
    Private Sub getCustomer()

        Dim obj As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Customer_Select_popup)


        Dim dtb As New DataTable
        Try

            obj.getPopup_Customer("Customer_Index", Me.txtCustomer_Id.Tag.ToString)


            dtb = obj.DataTable
            If dtb.Rows.Count > 0 Then
                With dtb

                    Me.txtCustomer_Id.Tag = .Rows(0)("Customer_Index").ToString
                    Me.txtCustomer_Id.Text = .Rows(0)("Customer_Id").ToString
                    Me.txtCustomer_name.Text = .Rows(0)("Customer_Name").ToString

                End With
            Else

                Me.txtCustomer_Id.Tag = ""
                Me.txtCustomer_Id.Text = ""
                Me.txtCustomer_name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtb = Nothing
            obj = Nothing
        End Try


    End Sub


#Region "Other Functions"


    ''---------------------------------------------------------------------------------------------''
    '' Return the date text in MM/dd/yyyy format.
    Public Function SetDateTime(ByVal DTP As DateTimePicker) As String
        ' The picker is switched to a custom month-first format only long enough to read its Text,
        ' then left in Long format; a picker on 5 February returns "02/05/yyyy", which Set_strSQL
        ' quotes as a date literal.
        DTP.Format = DateTimePickerFormat.Custom
        DTP.CustomFormat = "MM/dd/yyyy"
        Dim strDTP As String = DTP.Text.Trim
        DTP.Format = DateTimePickerFormat.Long
        Return strDTP

    End Function

    ''' <summary>
    ''' Doubles each single quote so the value cannot end the quoted literal it is placed in; "it's"
    ''' becomes "it''s".
    ''' </summary>
    Private Function SqlText(ByVal strValue As String) As String
        Return strValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Val reads only the leading numeric part, and invariant formatting keeps "." as the decimal
    ''' point: "12abc" gives "12", "7.5" gives "7.5", and an empty string gives "0".
    ''' </summary>
    Private Function SqlNumber(ByVal strValue As String) As String
        Return Val(strValue).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Only these six comparison operators pass through after trimming; any other text, such as
    ''' "=&gt;", becomes "&gt;".
    ''' </summary>
    Private Function SqlOperator(ByVal strOperator As String) As String
        Select Case strOperator.Trim
            Case ">", "<", ">=", "<=", "=", "<>"
                Return strOperator.Trim
            Case Else
                Return ">"
        End Select
    End Function

#Region "Display Data"

    ''' <summary>
    ''' Runs the Set_strSQL query and copies each result row into the grid by column name. The age
    ''' column shown follows cbStartAgeCondition, so it matches the column the query filtered and
    ''' sorted on.
    ''' </summary>
    Private Sub getStockAgeToGridView()
        Dim strSQL As String = ""
        Dim bolAgeFromMfgDateIsCalc As Boolean

        If cbStartAgeCondition.SelectedIndex = 0 Then
            bolAgeFromMfgDateIsCalc = True
        Else
            bolAgeFromMfgDateIsCalc = False
        End If

        strSQL = Set_strSQL()

        Dim obj As New WMS_SM_Formula.SQLCommands
        Dim dtb As New DataTable
        obj.SQLComand(strSQL)
        dtb = obj.DataTable

        ' The grid is cleared before the empty-result check, so a search with no matches leaves
        ' the grid empty after the message.
        grdInventory.Rows.Clear()
        grdInventory.Refresh()

        If dtb.Rows.Count = 0 Then
            WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(13)
            Return
        End If

        Dim iCounter As Integer
        ' The grid starts empty and one row is added per pass, so grid row iCounter always lines
        ' up with table row iCounter.
        For iCounter = 0 To dtb.Rows.Count - 1


            With grdInventory
                .Rows.Add()

                .Rows(iCounter).Cells("LocationBalance_Index").Value = dtb.Rows(iCounter)("LocationBalance_Index").ToString
                .Rows(iCounter).Cells("Tag_No").Value = dtb.Rows(iCounter)("Tag_No").ToString
                .Rows(iCounter).Cells("Location_Alias").Value = dtb.Rows(iCounter)("Location_Alias").ToString
                .Rows(iCounter).Cells("Sku_id").Value = dtb.Rows(iCounter)("Sku_Id").ToString
                .Rows(iCounter).Cells("Product_Name_th").Value = dtb.Rows(iCounter)("SKU_Name_th").ToString
                .Rows(iCounter).Cells("Product_Name_en").Value = dtb.Rows(iCounter)("SKU_Name_en").ToString
                .Rows(iCounter).Cells("Plot").Value = dtb.Rows(iCounter)("Plot").ToString
                .Rows(iCounter).Cells("ItemStatus_Index").Value = dtb.Rows(iCounter)("ItemStatus_Des").ToString
                ' The balance is parsed with Val and shown with thousands separators and two
                ' decimals; "1234.5" becomes "1,234.50".
                .Rows(iCounter).Cells("Qty_Bal").Value = Format(Val(dtb.Rows(iCounter)("Qty_Bal").ToString), "#,##0.00").ToString
                .Rows(iCounter).Cells("Sku_Package").Value = dtb.Rows(iCounter)("Package_sku").ToString

                If bolAgeFromMfgDateIsCalc = True Then
                    .Rows(iCounter).Cells("AgeToDate").Value = dtb.Rows(iCounter)("AgeCountFromMfg").ToString
                Else
                    .Rows(iCounter).Cells("AgeToDate").Value = dtb.Rows(iCounter)("AgeCountFromReceive").ToString
                End If

                .Rows(iCounter).Cells("AgeRemain").Value = dtb.Rows(iCounter)("AgeRemain").ToString

                .Rows(iCounter).Cells("Pallet_No").Value = dtb.Rows(iCounter)("Pallet_No").ToString
                ' CDate needs a real date value here; a null date column in the view would throw
                ' and end the fill loop.
                .Rows(iCounter).Cells("Order_Date").Value = Format(CDate(dtb.Rows(iCounter)("Order_Date")), "dd/MM/yyyy").ToString
                .Rows(iCounter).Cells("MfgDate").Value = Format(CDate(dtb.Rows(iCounter)("Mfg_Date")), "dd/MM/yyyy").ToString
                .Rows(iCounter).Cells("ExpDate").Value = Format(CDate(dtb.Rows(iCounter)("Exp_Date")), "dd/MM/yyyy").ToString

                .Rows(iCounter).Cells("Order_No").Value = dtb.Rows(iCounter)("Order_No").ToString

            End With
        Next
    End Sub

    ''' <summary>
    ''' Builds the full query text as SELECT, the view, the WHERE filters, and then the ORDER BY,
    ''' all taken from the current control values.
    ''' </summary>
    Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Dim strOrderBy As String = ""
        Dim strOrder As String = ""

        If intDisplayMode = 0 Then
            strSQL = "SELECT TOP " & MAX_ROW_DISPLAY & " * "
        Else
            ' The non-zero mode returns a fixed column list without the TOP limit, renaming
            ' AgeRemain to AgeSum and SKU_Name_th to Product_Name_th.
            strSQL = "SELECT SKU_Index, AgeRemain As AgeSum, Tag_No, Sku_Id, SKU_Name_th As Product_Name_th, "
            strSQL &= "      Order_Date, Mfg_Date, Exp_Date, Location_Alias, Qty_Bal, Package_Sku, Weight_Bal, PLot, ItemStatus_Des "
        End If

        strSQL &= "FROM VIEW_StockAgeSummary_ByTag "

        ' The customer filter is always applied; an empty Tag gives Customer_Index = '', which
        ' matches only rows whose index is empty.
        strWhere = " WHERE (Customer_Index ='" & Me.txtCustomer_Id.Tag & "') "

        ' The "-11" row appended by the combo loaders means "all", so the filter is skipped.
        If Me.cbProductType.SelectedValue <> "-11" Then
            strWhere &= " AND (ProductType_Index ='" & Me.cbProductType.SelectedValue & "') "
        End If

        If Me.cboItemStatus.SelectedValue <> "-11" Then
            strWhere &= " AND (ItemStatus_Index ='" & Me.cboItemStatus.SelectedValue & "') "
        End If

        ' A single check box applies both the room and the warehouse filters together.
        If chkStore.Checked Then
            strWhere &= " AND (Room_Index ='" & Me.cbRoom.SelectedValue & "') "
            strWhere &= " AND (Warehouse_Index ='" & Me.cbStore.SelectedValue & "') "
        End If

        ' Only tags with a positive balance are returned.
        strWhere &= " AND (Qty_Bal > 0)"

        ' SetDateTime supplies month-first text, and BETWEEN includes both end dates.
        If Me.chkMfgDate.Checked Then _
            strWhere &= " AND (Mfg_Date BETWEEN '" & SetDateTime(dtpFromDate_M) & "' AND '" & SetDateTime(dtpToDate_M) & "')"


        If Me.chkExpDate.Checked Then _
            strWhere &= " AND (Exp_Date BETWEEN '" & SetDateTime(dtpFromDate_Ex) & "' AND '" & SetDateTime(dtpToDate_Ex) & "')"


        If Me.chkOrderDate.Checked Then _
            strWhere &= " AND (Order_Date BETWEEN '" & SetDateTime(DateM) & "' AND '" & SetDateTime(DateE) & "')"


        ' The selected cboOther1 index picks the column to match; indexes 2 and 3 do a prefix
        ' match with a trailing %, and an index outside 0 to 5 adds no clause.
        If Me.chkOther1.Checked = True Then
            Select Case cboOther1.SelectedIndex
                Case 0 : strWhere &= " AND (PLot = '" & SqlText(Trim(Me.txtOther1.Text)) & "') "
                Case 1 : strWhere &= " AND (Sku_Id = '" & SqlText(Trim(Me.txtOther1.Text)) & "') "
                Case 2 : strWhere &= " AND (SKU_Name_th LIKE '" & SqlText(Trim(Me.txtOther1.Text)) & "%') "
                Case 3 : strWhere &= " AND (SKU_Name_en LIKE '" & SqlText(Trim(Me.txtOther1.Text)) & "%') "
                Case 4 : strWhere &= " AND (Order_No = '" & SqlText(Trim(Me.txtOther1.Text)) & "') "
                Case 5 : strWhere &= " AND (Location_Alias = '" & SqlText(Trim(Me.txtOther1.Text)) & "') "
            End Select

        End If


        ' ค้นหาตามอายุ
        Select Case Me.cbStartAgeCondition.SelectedIndex
            ' Index 0 filters on AgeCountFromMfg and index 1 on AgeCountFromReceive; AgeRemain
            ' clauses are the same in both branches. Each checked option adds its own clause.
            Case 0
                If rdoAgeBetween.Checked = True Then
                    strWhere &= " AND (AgeCountFromMfg BETWEEN " & SqlNumber(Me.txtFromAge.Text.Trim) & " AND " & SqlNumber(Me.txtToAge.Text.Trim) & ")"
                End If

                If rdoAgeRemainBetween.Checked = True Then
                    strWhere &= " AND (AgeRemain BETWEEN " & SqlNumber(Me.txtFromAge1.Text.Trim) & " AND " & SqlNumber(Me.txtToAge1.Text.Trim) & ")"
                End If

                If rdoAgeCompare.Checked = True Then
                    ' With "<=" selected and txtAge set to "30", this adds " AND (AgeCountFromMfg
                    ' <=30)".
                    strWhere &= " AND (AgeCountFromMfg " & SqlOperator(cbAgeOperator1.Text) & SqlNumber(Me.txtAge.Text.Trim) & ")"
                End If

                If rdoAgeRemainCompare.Checked = True Then
                    strWhere &= " AND (AgeRemain " & SqlOperator(cbAgeOperator2.Text) & SqlNumber(Me.txtAgeRemain.Text.Trim) & ")"
                End If

            Case 1
                If rdoAgeBetween.Checked = True Then
                    strWhere &= " AND (AgeCountFromReceive BETWEEN " & SqlNumber(Me.txtFromAge.Text.Trim) & " AND " & SqlNumber(Me.txtToAge.Text.Trim) & ")"
                End If

                If rdoAgeRemainBetween.Checked = True Then
                    strWhere &= " AND (AgeRemain BETWEEN " & SqlNumber(Me.txtFromAge1.Text.Trim) & " AND " & SqlNumber(Me.txtToAge1.Text.Trim) & ")"
                End If

                If rdoAgeCompare.Checked = True Then
                    strWhere &= " AND (AgeCountFromReceive " & SqlOperator(cbAgeOperator1.Text) & SqlNumber(Me.txtAge.Text.Trim) & ")"
                End If

                If rdoAgeRemainCompare.Checked = True Then
                    strWhere &= " AND (AgeRemain " & SqlOperator(cbAgeOperator2.Text) & SqlNumber(Me.txtAgeRemain.Text.Trim) & ")"
                End If
        End Select


        ' Checking chkSortOrder makes the main sort key descending.
        If Me.chkSortOrder.Checked = False Then
            strOrder = " ASC "
        Else
            strOrder = " DESC "
        End If

        ' Most cases add SKU_ID ascending as a tie-breaker, while the three SKU or name sorts do
        ' not; an index outside 0 to 9 leaves the query with no ORDER BY.
        Select Case Me.cbSortBy.SelectedIndex
            Case 0 ' "อายุ (วัน)"
                If Me.cbStartAgeCondition.SelectedIndex = 0 Then
                    ' Sorting by age uses the same age column as the filter above, chosen by
                    ' cbStartAgeCondition.
                    strOrderBy = " ORDER BY AgeCountFromMfg" & strOrder & ", SKU_ID ASC"
                Else
                    strOrderBy = " ORDER BY AgeCountFromReceive" & strOrder & ", SKU_ID ASC"
                End If

            Case 1 ' "อายุคงเหลือ (วัน)"
                strOrderBy = " ORDER BY AgeRemain" & strOrder & ", SKU_ID ASC"

            Case 2 '"รหัส SKU"
                strOrderBy = " ORDER BY SKU_ID" & strOrder

            Case 3 '"ชื่อสินค้า (ไทย)"
                strOrderBy = " ORDER BY SKU_Name_th" & strOrder

            Case 4 ' "ชื่อสินค้า (อังกฤษ)"
                strOrderBy = " ORDER BY SKU_Name_en" & strOrder

            Case 5 ' "รหัสตำแหน่ง"
                strOrderBy = " ORDER BY Location_Alias" & strOrder & ", SKU_ID ASC"

            Case 6 ' "เลขที่ TAG"
                strOrderBy = " ORDER BY TAG_No" & strOrder & ", SKU_ID ASC"

            Case 7 ' "วันที่รับสินค้า"
                strOrderBy = " ORDER BY Order_Date" & strOrder & ", SKU_ID ASC"

            Case 8 ' "วันที่ผลิต"
                strOrderBy = " ORDER BY Mfg_Date" & strOrder & ", SKU_ID ASC"

            Case 9 ' "วันหมดอายุ"
                strOrderBy = " ORDER BY Exp_Date" & strOrder & ", SKU_ID ASC"

        End Select

        strSQL &= strWhere & strOrderBy

        Return strSQL

    End Function
    ''' <summary>
    ''' Uses the same Set_strSQL text as the grid, so in mode 0 the report also gets at most
    ''' MAX_ROW_DISPLAY rows.
    ''' </summary>
    Private Function getDatatable_Report() As DataTable
        Dim obj As New WMS_SM_Formula.SQLCommands
        Dim dtb As New DataTable

        obj.SQLComand(Set_strSQL)
        dtb = obj.DataTable
        Return dtb

    End Function
    ''' <summary>
    ''' The keystroke is suppressed whenever CurrencyOnly returns True; the other age boxes below
    ''' use the same check, and SqlNumber still converts whatever text they end up holding.
    ''' </summary>
    Private Sub txtFromAge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFromAge.KeyPress
        Try
            e.Handled = WMS_SM_Formula.CurrencyTextBox.CurrencyOnly(txtFromAge, e.KeyChar, True)
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtToAge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtToAge.KeyPress
        Try
            e.Handled = WMS_SM_Formula.CurrencyTextBox.CurrencyOnly(txtToAge, e.KeyChar, True)
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtFromAge1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFromAge1.KeyPress
        Try
            e.Handled = WMS_SM_Formula.CurrencyTextBox.CurrencyOnly(txtFromAge1, e.KeyChar, True)
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtToAge1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtToAge1.KeyPress
        Try
            e.Handled = WMS_SM_Formula.CurrencyTextBox.CurrencyOnly(txtToAge1, e.KeyChar, True)
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtAge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAge.KeyPress
        Try
            e.Handled = WMS_SM_Formula.CurrencyTextBox.CurrencyOnly(txtAge, e.KeyChar, True)
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same keystroke check to the remaining-age value that Set_strSQL compares using
    ''' the operator from cbAgeOperator2.
    ''' </summary>
    Private Sub txtAgeRemain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAgeRemain.KeyPress
        Try
            e.Handled = WMS_SM_Formula.CurrencyTextBox.CurrencyOnly(txtAgeRemain, e.KeyChar, True)
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#End Region
End Class
