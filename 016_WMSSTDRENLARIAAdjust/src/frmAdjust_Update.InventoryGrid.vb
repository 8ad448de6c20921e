' Builds inventory queries for a stock adjustment screen from its filter controls, runs them
' through SQLCommands and binds the resulting DataTable to grdAdjustItem; it also loads a saved
' adjustment and handles the load, search and save buttons. A query is assembled in a fixed order:
' a base SELECT (a fixed grouped view, or text from config_CustomSetting), a WHERE clause built
' from the filters, extra configured WHERE text, a GROUP BY and trailing configured text. The form
' field TempSQL is shared state: GetInventory_For_Adjust stores its query there, and
' AddInventory_For_Adjust unions each new query with it so that results build up. Form load picks
' the Addnew or Update setup from objStatus and _Status, and saving requires at least one grid row
' with chkSelect = 1.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Partial Public Class frmAdjust_Update
    Inherits System.Windows.Forms.Form

#Region "GetIntorySku For Adjust "
    ''' <summary>
    ''' Replaces the grid contents with a fresh inventory query built from the current filters, and
    ''' resets TempSQL so that later additions start from this result.
    ''' </summary>
    Private Sub GetInventory_For_Adjust()
        Try
            Dim var_Day, var_Month, var_Year As Integer
            Dim db As SQLCommands
            Dim dt As DataTable
            Dim _SQLGroupSKU As String = ""
            Dim _SQLWhere As String = ""

            Dim _DateTo_M, _DateFrom_M As String
            Dim _DateTo_Ex, _DateFrom_Ex As String
            Dim _DateTo_Order, _DateFrom_Order As String
            Dim _DateTo_Withdraw, _DateFrom_Withdraw As String
            Dim chk As AdjustTransaction_Update
            var_Day = dtpAdjust_Date.Value.Day
            var_Month = dtpAdjust_Date.Value.Month
            var_Year = dtpAdjust_Date.Value.Year

            ' Years above 2500 are reduced by 543, so 2567 becomes 2024.
            If var_Year > 2500 Then
                var_Year = var_Year - 543
            End If

            Dim sql As New config_CustomSetting
            Dim _strSQL As String = ""

            ' The grouped branch sums SUM_QTY per location and item and returns tag_no as '' and
            ' chkSelect as 0 on every row. Otherwise the SELECT text comes from the ADJUST_GROUP
            ' setting.
            If chkGroupSKU.Checked = True Then
                _strSQL = "SELECT tag_no = '',chkSelect=0,isnull(SUM(SUM_QTY),0) as  SUM_QTY,Status_Th ,Action_Id,Sku_Index, Location_Index, Location_Alias,Sku_Id, Product_Name_th, Product_Index, ProductType_Des, Package_sku,ProductType_Index, ItemStatus_Index, ItemStatus_Des,Plot  FROM VIEW_LocationBalance_Adjust_Group_Update "
                _SQLGroupSKU = _strSQL
            Else
                _strSQL = sql.GetConfig_Picking("ADJUST_GROUP")
                _SQLGroupSKU = _strSQL
            End If

            ' "1=1" lets every later filter be appended as " And ..." whatever the number of
            ' earlier filters.
            _SQLWhere &= " WHERE 1=1 "

            ' The SKU filter uses the index kept in txtSKU_ID.Tag, not the displayed text.
            ' QuoteText doubles any quote marks so the value stays inside its literal.
            If txtSKU_ID.Tag <> "" Then _SQLWhere &= " And Sku_Index ='" & QuoteText(txtSKU_ID.Tag) & "' "
            ' Each combo filter is skipped while its selected value is "-11".
            If cbProductType.SelectedValue <> "-11" Then _SQLWhere &= " And ProductType_Index ='" & QuoteText(cbProductType.SelectedValue) & "' "
            If cboItemStatus.SelectedValue <> "-11" Then _SQLWhere &= " And ItemStatus_Index ='" & QuoteText(cboItemStatus.SelectedValue) & "' "
            If cbStore.SelectedValue <> "-11" Then _SQLWhere &= " And Warehouse_Index  ='" & QuoteText(cbStore.SelectedValue) & "' "
            ' Room is compared as a number, so a non-numeric value makes CDbl throw before any
            ' query runs.
            If cbRoom.SelectedValue <> "-11" Then _SQLWhere &= " AND Room = " & CDbl(cbRoom.SelectedValue) & " "
            If chkMfgDate.Checked = True Then

                ' Each date range covers whole days, for example 2024/03/01 00:00:00 to 2024/03/05
                ' 23:59:59, and BETWEEN includes both ends.
                _DateFrom_M = Format(dtpFromDate_M.Value, "yyyy/MM/dd").ToString() & " 00:00:00"
                _DateTo_M = Format(dtpToDate_M.Value, "yyyy/MM/dd").ToString() & "  23:59:59"

                ' Date filters do not restrict balance rows by date. They keep every SKU that has
                ' at least one tb_OrderItem row in the range, and filters that are checked
                ' together are combined with AND.
                _SQLWhere &= " And SKU_Index IN (SELECT Sku_Index FROM tb_OrderItem "
                _SQLWhere &= " WHERE Mfg_Date between '" & _DateFrom_M & "' and '" & _DateTo_M & "')"
            End If

            If chkExpDate.Checked = True Then
                _DateFrom_Ex = Format(dtpFromDate_Ex.Value, "yyyy/MM/dd").ToString() & " 00:00:00"
                _DateTo_Ex = Format(dtpToDate_Ex.Value, "yyyy/MM/dd").ToString() & "  23:59:59"

                _SQLWhere &= " And SKU_Index IN (SELECT Sku_Index FROM tb_OrderItem "
                ' Exp_Date is converted with SQL Server style 103 (dd/mm/yyyy) before it is
                ' compared with the range.
                _SQLWhere &= " WHERE convert(datetime,Exp_Date,103)  between '" & _DateFrom_Ex & "' and '" & _DateTo_Ex & "')"
            End If
            If chkOrderDate.Checked = True Then

                _DateFrom_Order = Format(DateM.Value, "yyyy/MM/dd").ToString() & " 00:00:00"
                _DateTo_Order = Format(DateE.Value, "yyyy/MM/dd").ToString() & "  23:59:59"

                ' Order date comes from tb_Order, so items are joined to their order header to
                ' find the SKUs.
                _SQLWhere &= " And SKU_Index IN (SELECT Sku_Index FROM tb_OrderItem inner join tb_Order On tb_OrderItem.Order_Index = tb_Order.Order_Index   "
                _SQLWhere &= " WHERE Order_Date between '" & _DateFrom_Order & "' and '" & _DateTo_Order & "')"

            End If
            If chkWithdrawDate.Checked = True Then
                _DateFrom_Withdraw = Format(DateWithB.Value, "yyyy/MM/dd").ToString() & " 00:00:00"
                _DateTo_Withdraw = Format(DateWithF.Value, "yyyy/MM/dd").ToString() & "  23:59:59"

                ' The LEFT OUTER JOIN lists a withdraw even when it has no item, and that withdraw
                ' then adds a null Sku_Index to the IN list.
                _SQLWhere &= " And SKU_Index IN (SELECT Sku_Index FROM tb_Withdraw LEFT OUTER JOIN tb_WithdrawItem ON tb_Withdraw.Withdraw_Index = tb_WithdrawItem.Withdraw_Index"
                _SQLWhere &= " where  Withdraw_Date between '" & _DateFrom_Withdraw & "' and '" & _DateTo_Withdraw & "')"

            End If
            ' Both lock bounds are checked with fnChkHaveLockLocation before any lock condition is
            ' added. A failed check shows a message and returns, so the grid and TempSQL keep
            ' their previous values.
            If chbLock.Checked = True Then
                chk = New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.dml_sql)
                If txtLocAliasStart.Text <> "" Then
                    If chk.fnChkHaveLockLocation(txtLocAliasStart.Text) = False Then
                        MsgBox("ใส่ lock ต้นทาง ไม่ถูกต้อง")
                        Return
                    End If
                End If
                If txtLocAliasEnd.Text <> "" Then
                    If chk.fnChkHaveLockLocation(txtLocAliasEnd.Text) = False Then
                        MsgBox("ใส่ lock ปลายทาง ไม่ถูกต้อง")
                        Return
                    End If
                End If
                ' With only a start value the lock is matched as a prefix ("A1" matches "A1...").
                ' With both values a string BETWEEN is used. When both boxes are empty the pattern
                ' is '%', which matches any non-null lock.
                If txtLocAliasEnd.Text = "" Then
                    _SQLWhere &= " And lock Like '" & txtLocAliasStart.Text.Replace("'", "''") & "%'"
                Else
                    _SQLWhere &= " And lock between '" & txtLocAliasStart.Text.Replace("'", "''") & "' And '" & txtLocAliasEnd.Text.Replace("'", "''") & "'"
                End If

                ' Row bounds are inclusive and independent, so either one can be used on its own.
                If txtFromRow.Text <> "" Then _SQLWhere &= " And row >= " & CDbl(txtFromRow.Text)
                If txtToRow.Text <> "" Then _SQLWhere &= " And row <= " & CDbl(txtToRow.Text)
                ' txtsLev takes a comma-separated list, each entry converted with CDbl. For
                ' example "1,3" becomes "Level in (1,3)", and an empty or non-numeric entry
                ' throws.
                If txtsLev.Text <> "" Then _SQLWhere &= " And Level in (" & String.Join(",", txtsLev.Text.Split(","c).Select(Function(strLevel) CDbl(strLevel))) & ")"


            End If
            ' ADJUST_Update configuration adds text after GROUP BY, plus extra WHERE text appended
            ' to the filters.
            Dim SQLConfig As String = " "
            SQLConfig &= sql.GetConfig_Picking("ADJUST_Update")
            _SQLWhere &= sql.GetOther_Where("ADJUST_Update", "")
            Dim SQLGroupBy As String = " "

            If chkGroupSKU.Checked = True Then
                SQLGroupBy = " GROUP BY Plot,Status_Th,Action_Id,Sku_Index, Location_Index, Location_Alias,Sku_Id, Product_Name_th, Product_Index, ProductType_Des, Package_sku,ProductType_Index, ItemStatus_Index, ItemStatus_Des "
            Else
                SQLGroupBy = sql.GetOther_Where("ADJUST_GROUP", "")
            End If

            ' Final order is SELECT + WHERE + GROUP BY + configured tail. Each piece must keep
            ' this position for the SQL to be valid.
            _SQLGroupSKU &= _SQLWhere & SQLGroupBy & SQLConfig

            db = New SQLCommands
            dt = New DataTable

            db.SQLComand(_SQLGroupSKU)
            dt = db.DataTable
            ' The query text is stored so that AddInventory_For_Adjust can union later searches
            ' with it.
            TempSQL = _SQLGroupSKU
            grdAdjustItem.DataSource = dt
            ' With no rows the count label and a message both report it. Otherwise the label shows
            ' the grid's row count.
            If dt.Rows.Count = 0 Then
                lbCountRows.Text = "ไม่พบรายการ"
                W_Language.W_MSG_Information("ไม่พบข้อมูล")
            Else
                Dim Count_Row As Integer = 0
                Count_Row = grdAdjustItem.Rows.Count
                If Count_Row > 0 Then
                    lbCountRows.Text = "พบจำนวน " & Count_Row & " รายการ" & " แสดง " & Count_Row & " รายการ"
                Else
                    lbCountRows.Text = "ไม่พบรายการ"
                End If
            End If

        Catch ex As Exception
            ' Errors are rethrown to the caller, whose handler shows the message.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds more inventory rows to the grid. It uses the same filters as GetInventory_For_Adjust,
    ''' except that the lock is taken from cbLock as an exact value and there is no level filter. It
    ''' always uses the ADJUST_GROUP and ADJUST settings, and unions its query with TempSQL.
    ''' </summary>
    Private Sub AddInventory_For_Adjust()
        Try
            Dim var_Day, var_Month, var_Year As Integer
            Dim db As SQLCommands
            Dim dt As DataTable
            Dim _SQLGroupSKU As String = ""
            Dim _SQLWhere As String = ""
            Dim _DateTo_M, _DateFrom_M As String
            Dim _DateTo_Ex, _DateFrom_Ex As String
            Dim _DateTo_Order, _DateFrom_Order As String
            Dim _DateTo_Withdraw, _DateFrom_Withdraw As String
            var_Day = dtpAdjust_Date.Value.Day
            var_Month = dtpAdjust_Date.Value.Month
            var_Year = dtpAdjust_Date.Value.Year

            If var_Year > 2500 Then
                var_Year = var_Year - 543
            End If

            Dim sql As New config_CustomSetting
            Dim _strSQL As String = ""


            _strSQL = sql.GetConfig_Picking("ADJUST_GROUP")
            _SQLGroupSKU = _strSQL

            _SQLWhere &= " WHERE 1=1 "

            If txtSKU_ID.Tag <> "" Then _SQLWhere &= " And Sku_Index ='" & QuoteText(txtSKU_ID.Tag) & "' "
            If cbProductType.SelectedValue <> "-11" Then _SQLWhere &= " And ProductType_Index ='" & QuoteText(cbProductType.SelectedValue) & "' "
            If cboItemStatus.SelectedValue <> "-11" Then _SQLWhere &= " And ItemStatus_Index ='" & QuoteText(cboItemStatus.SelectedValue) & "' "
            If cbStore.SelectedValue <> "-11" Then _SQLWhere &= " And Warehouse_Index  ='" & QuoteText(cbStore.SelectedValue) & "' "
            If cbRoom.SelectedValue <> "-11" Then _SQLWhere &= " AND Room = " & CDbl(cbRoom.SelectedValue) & " "
            If chkMfgDate.Checked = True Then

                _DateFrom_M = Format(dtpFromDate_M.Value, "yyyy/MM/dd").ToString() & " 00:00:00"
                _DateTo_M = Format(dtpToDate_M.Value, "yyyy/MM/dd").ToString() & "  23:59:59"

                _SQLWhere &= " And SKU_Index IN (SELECT Sku_Index FROM tb_OrderItem "
                _SQLWhere &= " WHERE Mfg_Date between '" & _DateFrom_M & "' and '" & _DateTo_M & "')"
            End If

            If chkExpDate.Checked = True Then
                _DateFrom_Ex = Format(dtpFromDate_Ex.Value, "yyyy/MM/dd").ToString() & " 00:00:00"
                _DateTo_Ex = Format(dtpToDate_Ex.Value, "yyyy/MM/dd").ToString() & "  23:59:59"

                _SQLWhere &= " And SKU_Index IN (SELECT Sku_Index FROM tb_OrderItem "
                _SQLWhere &= " WHERE convert(datetime,Exp_Date,103)  between '" & _DateFrom_Ex & "' and '" & _DateTo_Ex & "')"
            End If
            If chkOrderDate.Checked = True Then

                _DateFrom_Order = Format(DateM.Value, "yyyy/MM/dd").ToString() & " 00:00:00"
                _DateTo_Order = Format(DateE.Value, "yyyy/MM/dd").ToString() & "  23:59:59"

                _SQLWhere &= " And SKU_Index IN (SELECT Sku_Index FROM tb_OrderItem inner join tb_Order On tb_OrderItem.Order_Index = tb_Order.Order_Index   "
                _SQLWhere &= " WHERE Order_Date between '" & _DateFrom_Order & "' and '" & _DateTo_Order & "')"

            End If
            If chkWithdrawDate.Checked = True Then
                _DateFrom_Withdraw = Format(DateWithB.Value, "yyyy/MM/dd").ToString() & " 00:00:00"
                _DateTo_Withdraw = Format(DateWithF.Value, "yyyy/MM/dd").ToString() & "  23:59:59"

                _SQLWhere &= " And SKU_Index IN (SELECT Sku_Index FROM tb_Withdraw LEFT OUTER JOIN tb_WithdrawItem ON tb_Withdraw.Withdraw_Index = tb_WithdrawItem.Withdraw_Index"
                _SQLWhere &= " where  Withdraw_Date between '" & _DateFrom_Withdraw & "' and '" & _DateTo_Withdraw & "')"

            End If
            If chbLock.Checked = True Then
                ' The lock must equal the cbLock selection. No range or prefix match is used here.
                _SQLWhere &= " And lock = '" & QuoteText(cbLock.SelectedValue) & "' "
                If txtFromRow.Text <> "" Then _SQLWhere &= " And row >= " & CDbl(txtFromRow.Text)
                If txtToRow.Text <> "" Then _SQLWhere &= " And row <= " & CDbl(txtToRow.Text)
            End If
            Dim SQLConfig As String = " "
            SQLConfig &= sql.GetConfig_Picking("ADJUST")
            _SQLWhere &= sql.GetOther_Where("ADJUST", "")
            Dim SQLGroupBy As String = " "
            SQLGroupBy = sql.GetOther_Where("ADJUST_GROUP", "")

            _SQLGroupSKU &= _SQLWhere & SQLGroupBy & SQLConfig

            db = New SQLCommands
            dt = New DataTable

            Dim STR_SQL As String = ""
            ' UNION drops duplicate rows, so a row already shown appears once. For example, search
            ' A then add B gives (A) UNION (B), and adding C next gives ((A) UNION (B)) UNION (C).
            If TempSQL <> "" Then
                STR_SQL = "( " & TempSQL & ") UNION (" & _SQLGroupSKU & ") "
            Else
                STR_SQL = _SQLGroupSKU
            End If

            db.SQLComand(STR_SQL)
            dt = db.DataTable
            ' The value left in TempSQL is the combined STR_SQL, so each further addition wraps
            ' every earlier query.
            TempSQL = _SQLGroupSKU
            ' The grid is rebound to a new table built from the query, so ticks made in the old
            ' table are not carried into it.
            grdAdjustItem.DataSource = dt
            TempSQL = STR_SQL

            ' Unlike the search path, an empty result here leaves lbCountRows unchanged.
            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่พบข้อมูล")
            Else
                Dim Count_Row As Integer = 0
                Count_Row = grdAdjustItem.Rows.Count
                If Count_Row > 0 Then
                    lbCountRows.Text = "พบจำนวน " & Count_Row & " รายการ" & " แสดง " & Count_Row & " รายการ"
                Else
                    lbCountRows.Text = "ไม่พบรายการ"
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region
#Region "Function"
    ''' <summary>
    ''' Switches the picker to a custom format to read its text as dd/MM/yyyy, then sets it to Long.
    ''' For example, 5 March 2024 returns "05/03/2024". The picker always ends in Long format,
    ''' whatever format it had before.
    ''' </summary>
    Public Function SetDateTime(ByVal DTP As DateTimePicker) As String
        DTP.Format = DateTimePickerFormat.Custom
        DTP.CustomFormat = "dd/MM/yyyy"
        Dim retVal As String
        retVal = DTP.Text.Trim
        DTP.Format = DateTimePickerFormat.Long
        Return retVal
    End Function
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a SQL string literal, for example a'b
    ''' becomes a''b. Convert.ToString turns Nothing into "".
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
    ''' <summary>
    ''' Makes the three count quantity columns read-only when the form loads.
    ''' </summary>
    Private Sub Lock_Key_Input()
        Count_1st_Total_Qty.ReadOnly = True
        Count_2nd_Total_Qty.ReadOnly = True
        Count_3rd_Total_Qty.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Fills the header controls from the first row returned for Adjust_Index and changes nothing
    ''' when no row comes back. Title and Customer_Name are joined with no separator. Val turns
    ''' non-numeric Count_Amount text into 0, and CDate throws on a null Adjust_Date.
    ''' </summary>
    Private Sub getAdjustHeader(ByVal Adjust_Index As String)
        Dim Data As New AdjustTransaction(AdjustTransaction.enuOperation_Type.dml_sql)
        Dim dt As New DataTable
        Try
            Data.getAdjustHeader(Adjust_Index)
            dt = Data.DataTable
            If dt.Rows.Count > 0 Then

                _Customer_Index = dt.Rows(0)("Customer_Index").ToString()
                txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString()
                txtCustomer_Name.Text = dt.Rows(0)("Title").ToString() & dt.Rows(0)("Customer_Name").ToString()

                txtAdjust_No.Text = dt.Rows(0)("Adjust_No").ToString()
                dtpAdjust_Date.Value = CDate(dt.Rows(0)("Adjust_Date"))
                txtTimes.Text = dt.Rows(0)("Adjust_Time").ToString()


                txtRef_No1.Text = dt.Rows(0)("Ref_No1").ToString()

                txtComment.Text = dt.Rows(0)("Comment").ToString()
                txtStr1.Text = dt.Rows(0)("Str1").ToString()
                txtStr2.Text = dt.Rows(0)("Str2").ToString()
                _Count_Amount = Val(dt.Rows(0)("Count_Amount").ToString())
                ' This selection works only because LoadDocumentType has already filled the combo
                ' during form load.
                cboDocumentType.SelectedValue = dt.Rows(0)("DocumentType_Index").ToString()

            End If


        Catch ex As Exception
            Throw ex
        Finally
            Data = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the saved items of the adjustment to the grid, replacing any search results. TempSQL
    ''' is left untouched.
    ''' </summary>
    Private Sub getAdjustItemDetail(ByVal Adjust_Index As String)
        Dim Data As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.dml_sql)
        Dim dt As New DataTable
        Try
            Data.getAdjustItemDetail(Adjust_Index)
            dt = Data.DataTable

            grdAdjustItem.DataSource = dt
            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่พบข้อมูล")
            Else
                Dim Count_Row As Integer = 0
                Count_Row = grdAdjustItem.Rows.Count

                If Count_Row > 0 Then
                    lbCountRows.Text = "พบจำนวน " & Count_Row & " รายการ" & " แสดง " & Count_Row & " รายการ"
                Else
                    lbCountRows.Text = "ไม่พบรายการ"
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Data = Nothing
            dt = Nothing
        End Try

    End Sub

#End Region

#Region "Button Panel"
    Private Sub btnExit_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub
#End Region
#Region "Form Event"
    Private Sub frmAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            grdAdjustItem.AutoGenerateColumns = False
            Dim Language As New W_Language(W_Module.enmLanguage.Thai)
            Language.SwitchLanguage(Me, -10)
            Language.SW_Language_Column(Me, grdAdjustItem, -10)
            Call SetDEFAULT_CUSTOMER_INDEX()
            txtCustomer_Id.Text = CustomerID
            txtCustomer_Name.Text = CustomerName
            ' Combos are filled before getAdjustHeader runs, so their SelectedValue can be set
            ' from the saved header.
            LoadDocumentType()
            getSKU_Description()
            getProductType()
            getItemStatus()
            getWarehouse()
            getRoom()
            getReportName(4)
            btnPrint.Enabled = False
            getLock()
            Call Lock_Key_Input()
            Select Case objStatus

                ' A new adjustment takes its Adjust_Index from the auto-number table, and the 2nd
                ' and 3rd count columns stay read-only.
                Case enuOperation_Type.Addnew

                    Dim objAutoNumber As Sy_Temp_AutoNumber = New Sy_Temp_AutoNumber()
                    _Adjust_Index = objAutoNumber.getSys_Value("Adjust_Index")
                    objAutoNumber = Nothing      'ยุบข้อมูลออกจาก memory

                    txtTimes.Text = DateTime.Now.ToString("HH:mm")
                    With grdAdjustItem
                        Count_2nd_Total_Qty.ReadOnly = True
                        Count_3rd_Total_Qty.ReadOnly = True
                    End With
                Case enuOperation_Type.Update
                    ' With _Status 1 the saved adjustment can still be saved and printed, but
                    ' searching and row selection are disabled. Any other status also disables the
                    ' search group and Save, leaving the data view-only.
                    If _Status = 1 Then
                        txtAdjust_No.ReadOnly = True
                        Call getAdjustHeader(_Adjust_Index)
                        Call getAdjustItemDetail(_Adjust_Index)
                        chkSelect.Visible = False
                        chkSelectAll.Enabled = False
                        chk1.Enabled = False
                        txtChkStart.Enabled = False
                        txtChkEnd.Enabled = False

                        btnPrint.Enabled = True
                        cbPrint.Enabled = True
                        btnSearch.Enabled = False
                        btnADD_Search.Enabled = False
                    Else
                        txtAdjust_No.ReadOnly = True
                        Call getAdjustHeader(_Adjust_Index)
                        Call getAdjustItemDetail(_Adjust_Index)
                        grbSearch.Enabled = False
                        btnSave.Enabled = False
                        btnPrint.Enabled = True
                        chkSelect.Visible = False
                        chkSelectAll.Enabled = False
                        btnSearch.Enabled = False
                    End If

            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
#End Region
    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource so the bound items show Description
    ''' and return DocumentType_Index. An empty list makes SelectedIndex = 0 throw, and the error
    ''' goes to the form load handler.
    ''' </summary>
    Private Sub LoadDocumentType()
        Dim db As New ms_DocumentType(ms_DocumentType.enuOperation_Type.dml_sql)
        Dim dt As New DataTable
        Try
            db.getDocumentType(4)
            dt = db.DataTable
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With
            cboDocumentType.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#Region "Save Data"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Saving needs grid rows and at least one row whose chkSelect is 1 in the bound
            ' DataTable. The cast assumes the grid's DataSource is a DataTable.
            If grdAdjustItem.Rows.Count = 0 Then
                W_Language.W_MSG_Information("กรุณาค้นหารายการสินค้า")
                Exit Sub
            End If

            Dim dtRow() As DataRow = CType(grdAdjustItem.DataSource, DataTable).Select("chkSelect=1")
            If dtRow.Length <= 0 Then
                W_Language.W_MSG_Information("ไม่พบรายการที่จะทำการบันทึก กรุณาตรวจสอบข้อมูล")
                Exit Sub
            End If
            Call SaveData()
            txtAdjust_No.ReadOnly = True
            ' The header is reloaded after SaveData so that the saved values, such as Adjust_No,
            ' are shown. Printing is then enabled.
            Call getAdjustHeader(_Adjust_Index)
            btnPrint.Enabled = True
            cbPrint.Enabled = True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try

            ' A customer must be set before searching. The query runs first, and the rows are then
            ' numbered.
            If txtCustomer_Id.Text = "" Then
                MessageBox.Show("กรุณาเลือกลูกค้า", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Call GetInventory_For_Adjust()
            Insert_RowSeq()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes 1 to n into Col_Seq in grid order and sets the check range boxes to 1 and n. For
    ''' example, 12 rows give Start 1 and End 12. An empty grid leaves everything unchanged.
    ''' </summary>
    Public Sub Insert_RowSeq()
        If grdAdjustItem.Rows.Count <= 0 Then Exit Sub
        For intRowIndex As Integer = 0 To grdAdjustItem.Rows.Count - 1
            grdAdjustItem.Rows(intRowIndex).Cells("Col_Seq").Value = intRowIndex + 1
        Next
        txtChkStart.Text = 1
        txtChkEnd.Text = grdAdjustItem.Rows.Count
    End Sub

    Private Sub grdAdjustItem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAdjustItem.CellContentClick

    End Sub
End Class
