' Fills the stock card's grids and totals from database views using the filter controls on the
' form, and handles the form's keys, filter check boxes and export. getLocation fills grdSumStock
' from VIEW_LocationBalance, getOrderNotPutaway fills grdOrder from VIEW_Tran_Order, and
' getSearchForTran binds grdTran to whatever Set_strSQL returns. calTotalQty puts summed quantity,
' weight and volume into the total text boxes. Each query method reads the filter controls at call
' time, builds SQL text by appending AND clauses, and passes errors up to its caller. Text-change
' handlers keep each filter check box in step with its text box, and Enter in those boxes runs
' btnSearch_Click.
Imports BELLENEX_Formula.W_Language
Imports BELLENEX_Formula.SQLCommands

Partial Public Class frmStockCard_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a single-quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil; Convert.ToString turns Nothing into an empty string, so an unset Tag
    ''' yields ''.
    ''' </summary>
    Private Function QuoteSqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Does not build its own filter; the grid shows exactly the object Set_strSQL returns,
    ''' assigned as its DataSource.
    ''' </summary>
    Private Sub getSearchForTran()
        Try
            Dim _Date_From As String
            Dim _Date_To As String

            Dim strSQl As String = ""
            Dim strWhere As String = ""

            _Date_From = ""
            _Date_To = ""

            grdTran.DataSource = Set_strSQL()
            grdTran.Update()

        Catch ex As Exception
            ' The exception is passed on to the caller rather than shown here, so the calling
            ' handler decides how to report it.
            Throw ex

        End Try
    End Sub

    ''' <summary>
    ''' Reads the row count of grdTran only, so call it after grdTran has been filled; other tabs'
    ''' grids are not counted.
    ''' </summary>
    Public Sub SetnumRows()
        Dim Numrows As Integer = 0
        Numrows = grdTran.Rows.Count
        If Numrows > 0 Then
            ' FormatNumber with 0 decimals adds thousands grouping, so 1234 rows show as 1,234.
            lbCountRows.Text = "รายการ แสดง " & FormatNumber(Numrows, 0) & " รายการ"
        Else
            lbCountRows.Text = "ไม่พบรายการ"
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds grdSumStock row by row from VIEW_LocationBalance; unlike getOrderNotPutaway it can
    ''' also filter on one location alias and sorts by location.
    ''' </summary>
    Private Sub getLocation()
        Try
            Dim _Date_From, _Date_To As String
            Dim strSQl As String = ""
            Dim strWhere As String = ""

            Dim dTable As DataTable
            Dim sqlCmd As BELLENEX_Formula.SQLCommands
            strSQl = "SELECT *  "
            strSQl += " FROM VIEW_LocationBalance "
            ' WHERE 1=1 lets every optional filter below start with AND, whether or not an earlier
            ' filter was added.
            strSQl += " WHERE 1=1"

            ' * v1.3
            If ChkAllCus.Checked = False Then
                ' The customer filter uses the index stored in txtCustomerID.Tag, not the text
                ' shown; ChkAllCus_CheckedChanged clears that Tag when all customers are chosen.
                strWhere = strWhere & "  AND (Customer_Index ='" & QuoteSqlText(txtCustomerID.Tag) & "') "
            End If
            If chkSKU.Checked = True Then
                strWhere = strWhere & " AND (Sku_Id = '" & txtSKUID.Text.Replace("'", "''").Trim & "') "

            End If
            If chkLot.Checked = True Then
                ' The pattern has a leading % only, so it matches lots that end with the typed
                ' text, e.g. 123 matches A0123 but not 1234.
                strWhere = strWhere & " AND (PLot like '%" & txtLot.Text.Replace("'", "''") & "') "
            End If

            If chkStatus.Checked = True Then
                strWhere = strWhere & " AND (ItemStatus_Index ='" & QuoteSqlText(cboItemStatus.SelectedValue) & "') "
            End If

            If chkProductType.Checked = True Then
                ' A selected value of "-11" adds no product type condition, so that entry behaves
                ' like no filter even when the box is ticked.
                If (cbProductType.SelectedValue <> "-11") Then   '*** PRODUCTYPECLASS_INDEX เป็น ID 
                    strWhere = strWhere & " AND (ProductType_Index ='" & QuoteSqlText(cbProductType.SelectedValue) & "') " ' * v1.3
                End If
            End If

            ' The range runs from the start of the From day to 23:59 of the To day, written as
            ' yyyy/MM/dd text; it is only applied when chkDate is ticked, though both strings are
            ' always built.
            _Date_From = Format(dtpFromDate_M.Value, "yyyy/MM/dd").ToString + " 00:00:00"
            _Date_To = Format(dtpToDate_M.Value, "yyyy/MM/dd").ToString + "  23:59"
            If chkDate.Checked = True Then
                strWhere = strWhere + " And Order_Date BETWEEN '" & _Date_From & "' AND '" & _Date_To & "'"

            End If

            'Only Show Rework Location 
            'Resoan IsPick_PackRework
            If chkRequire_Rework.Checked = True Then
                strWhere = strWhere & "  and  IsPick_PackRework = 1"
            End If

            '20090127 Show location specific location
            If chkLocation.Checked = True Then
                strWhere = strWhere & "  and  Location_Alias = '" & txtLocation.Text.Replace("'", "''") & "'"
            End If

            strSQl &= strWhere
            ' Filters are appended before ORDER BY, which must come last in the statement.
            strSQl &= " ORDER BY Location_Alias ASC "

            strSQl = strSQl

            sqlCmd = New BELLENEX_Formula.SQLCommands
            dTable = New DataTable

            sqlCmd.SQLComand(strSQl)
            dTable = sqlCmd.DataTable

            Dim rowIndex As Integer
            ' Clearing first means each new row's index equals rowIndex, which the cell
            ' assignments below rely on.
            grdSumStock.Rows.Clear()
            grdSumStock.Refresh()
            For rowIndex = 0 To dTable.Rows.Count - 1
                With Me.grdSumStock

                    Me.grdSumStock.Rows.Add()

                    'data member from data grid
                    .Rows(rowIndex).Cells("LocationBalance_Index").Value = dTable.Rows(rowIndex).Item("LocationBalance_Index").ToString
                    .Rows(rowIndex).Cells("Tag_No").Value = dTable.Rows(rowIndex).Item("Tag_No").ToString
                    ' The Location_Index column receives the readable Location_Alias, and
                    ' ItemStatus_Index below receives the status description, not index values.
                    .Rows(rowIndex).Cells("Location_Index").Value = dTable.Rows(rowIndex).Item("Location_Alias").ToString
                    .Rows(rowIndex).Cells("Order_Date").Value = Format(CDate(dTable.Rows(rowIndex).Item("Order_Date")), "dd/MM/yyyy").ToString
                    .Rows(rowIndex).Cells("Plot").Value = dTable.Rows(rowIndex).Item("Plot").ToString
                    .Rows(rowIndex).Cells("ItemStatus_Index").Value = dTable.Rows(rowIndex).Item("ItemStatus_Des").ToString
                    ' Val turns the field into a number and ToString prints it without grouping,
                    ' while weight and volume below use "#,##0.0000", so 1234.5 shows as
                    ' 1,234.5000.
                    .Rows(rowIndex).Cells("ColQtyBegin").Value = Val(dTable.Rows(rowIndex).Item("Qty_Bal_Begin")).ToString
                    .Rows(rowIndex).Cells("Qty_Bal").Value = Val(dTable.Rows(rowIndex).Item("Qty_Bal")).ToString
                    .Rows(rowIndex).Cells("Sku_Package").Value = dTable.Rows(rowIndex).Item("Package_sku").ToString
                    .Rows(rowIndex).Cells("MfgDate").Value = Format(CDate(dTable.Rows(rowIndex).Item("Mfg_Date")), "dd/MM/yyyy").ToString
                    .Rows(rowIndex).Cells("ExpDate").Value = Format(CDate(dTable.Rows(rowIndex).Item("Exp_Date")), "dd/MM/yyyy").ToString
                    .Rows(rowIndex).Cells("Weight_Bal").Value = Format(Val(dTable.Rows(rowIndex).Item("Weight_Bal").ToString), "#,##0.0000").ToString
                    .Rows(rowIndex).Cells("Volume_Bal").Value = Format(Val(dTable.Rows(rowIndex).Item("Volume_Bal").ToString), "#,##0.0000").ToString
                    .Rows(rowIndex).Cells("Pallet_Name").Value = dTable.Rows(rowIndex).Item("Pallet_Name").ToString
                    .Rows(rowIndex).Cells("Pallet_Qty").Value = Val(dTable.Rows(rowIndex).Item("Pallet_Qty")).ToString
                    .Rows(rowIndex).Cells("ColSupplier").Value = dTable.Rows(rowIndex).Item("Supplier_Name").ToString
                    .Rows(rowIndex).Cells("ColPallNo").Value = dTable.Rows(rowIndex).Item("Pallet_No").ToString
                    .Rows(rowIndex).Cells("ColOrderNo").Value = dTable.Rows(rowIndex).Item("Order_No").ToString

                    .Rows(rowIndex).Cells("Sku_Id").Value = dTable.Rows(rowIndex).Item("Sku_Id").ToString
                    .Rows(rowIndex).Cells("Sku_Name_Th").Value = dTable.Rows(rowIndex).Item("Sku_Name_Th").ToString
                    .Rows(rowIndex).Cells("Sku_Name_Eng").Value = dTable.Rows(rowIndex).Item("Sku_Name_Eng").ToString
                    .Rows(rowIndex).Cells("colReceive_Location_Name").Value = dTable.Rows(rowIndex).Item("Receive_Location_Name").ToString
                    .Rows(rowIndex).Cells("colCompany_name").Value = dTable.Rows(rowIndex).Item("Company_name").ToString
                    ' Net weight is read from the view's Flo1 column with the same four-decimal
                    ' format.
                    .Rows(rowIndex).Cells("col_NetWeight").Value = Format(Val(dTable.Rows(rowIndex).Item("Flo1").ToString), "#,##0.0000").ToString
                    .Rows(rowIndex).Cells("Col_ProGroup1").Value = dTable.Rows(rowIndex).Item("ProductType_Des").ToString
                    .Rows(rowIndex).Cells("Col_Barcode1").Value = dTable.Rows(rowIndex).Item("Barcode1").ToString

                End With
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Fills grdOrder from VIEW_Tran_Order with the same customer, SKU, product type, lot, status,
    ''' date and rework filters as getLocation, but without the location filter.
    ''' </summary>
    Private Sub getOrderNotPutaway()
        Try
            Dim _Date_From, _Date_To As String
            Dim strSQl As String = ""
            Dim strWhere As String = ""

            Dim dTable As DataTable
            Dim sqlCmd As BELLENEX_Formula.SQLCommands
            strSQl = "SELECT *  "
            strSQl += " FROM VIEW_Tran_Order "
            strSQl += " WHERE 1=1"

            If ChkAllCus.Checked = False Then
                strWhere = strWhere & "  AND (Customer_Index ='" & QuoteSqlText(txtCustomerID.Tag) & "') "
            End If

            If chkSKU.Checked = True Then
                strWhere = strWhere & " AND (Sku_Id = '" & txtSKUID.Text.Replace("'", "''").Trim & "') "

            End If
            If chkProductType.Checked = True Then
                If (cbProductType.SelectedValue <> "-11") Then   '*** PRODUCTYPECLASS_INDEX เป็น ID 
                    strWhere = strWhere & " AND (ProductType_Index ='" & QuoteSqlText(cbProductType.SelectedValue) & "') " ' * v1.3
                End If
            End If
            If chkLot.Checked = True Then
                strWhere = strWhere & " AND (PLot like '%" & txtLot.Text.Replace("'", "''") & "') "
            End If

            If chkStatus.Checked = True Then
                strWhere = strWhere & " AND (ItemStatus_Index ='" & QuoteSqlText(cboItemStatus.SelectedValue) & "') "
            End If

            _Date_From = Format(dtpFromDate_M.Value, "yyyy/MM/dd").ToString + " 00:00:00"
            _Date_To = Format(dtpToDate_M.Value, "yyyy/MM/dd").ToString + "  23:59"
            If chkDate.Checked = True Then
                strWhere = strWhere + " And Order_Date BETWEEN '" & _Date_From & "' AND '" & _Date_To & "'"

            End If

            'Only Show Rework Location 
            'Resoan IsPick_PackRework
            If chkRequire_Rework.Checked = True Then
                strWhere = strWhere & "  and  IsPick_PackRework = 1"
            End If
            strSQl &= strWhere
            ' Sorting by order number and then by order item keeps each order's lines together and
            ' in item order.
            strSQl &= " ORDER BY Order_No ASC, OrderItem_Index ASC"
            sqlCmd = New BELLENEX_Formula.SQLCommands
            dTable = New DataTable

            sqlCmd.SQLComand(strSQl)
            dTable = sqlCmd.DataTable
            Dim rowIndex As Integer
            grdOrder.Rows.Clear()
            grdOrder.Refresh()
            For rowIndex = 0 To dTable.Rows.Count - 1
                With Me.grdOrder
                    Me.grdOrder.Rows.Add()
                    'data member from data grid
                    .Rows(rowIndex).Cells("ColSku_Id").Value = dTable.Rows(rowIndex).Item("Sku_Id").ToString
                    .Rows(rowIndex).Cells("ColDes").Value = dTable.Rows(rowIndex).Item("str1").ToString
                    .Rows(rowIndex).Cells("ColOrder_No").Value = dTable.Rows(rowIndex).Item("Order_No").ToString
                    .Rows(rowIndex).Cells("ColOrder_Date").Value = Format(CDate(dTable.Rows(rowIndex).Item("Order_Date")), "dd/MM/yyyy").ToString
                    .Rows(rowIndex).Cells("ColLot").Value = dTable.Rows(rowIndex).Item("PLot").ToString
                    ' Total_Qty is shown as the raw field text, without Val or number formatting.
                    .Rows(rowIndex).Cells("ColQty").Value = dTable.Rows(rowIndex).Item("Total_Qty").ToString
                    .Rows(rowIndex).Cells("ColStatus").Value = dTable.Rows(rowIndex).Item("DesSta").ToString

                    .Rows(rowIndex).Cells("ColUnit").Value = dTable.Rows(rowIndex).Item("Description").ToString

                    ' A database null gives an empty string from ToString, so missing dates leave
                    ' the cell blank instead of reaching CDate.
                    If dTable.Rows(rowIndex).Item("Mfg_Date").ToString <> "" Then
                        .Rows(rowIndex).Cells("ColMfg").Value = Format(CDate(dTable.Rows(rowIndex).Item("Mfg_Date")), "dd/MM/yyyy").ToString
                    End If
                    If dTable.Rows(rowIndex).Item("Exp_Date").ToString <> "" Then
                        .Rows(rowIndex).Cells("ColExp").Value = Format(CDate(dTable.Rows(rowIndex).Item("Exp_Date")), "dd/MM/yyyy").ToString
                    End If
                    .Rows(rowIndex).Cells("ColPalletNo").Value = dTable.Rows(rowIndex).Item("Str5").ToString
                    .Rows(rowIndex).Cells("col_Ref_No1_Receive").Value = dTable.Rows(rowIndex).Item("Ref_No1").ToString

                    ' The group column shows ProductType_ID, whereas grdSumStock shows
                    ' ProductType_Des.
                    .Rows(rowIndex).Cells("Col_ProGroup2").Value = dTable.Rows(rowIndex).Item("ProductType_ID").ToString '* v1.3

                End With
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Totals depend only on the SKU and the customer filters; lot, status, date and location
    ''' filters are not applied here.
    ''' </summary>
    Private Sub calTotalQty()
        Try

            Dim strSQLTotal, strWhere As String
            strSQLTotal = ""
            strWhere = ""
            strSQLTotal = "SELECT SUM(Qty_Bal) As Qty_Bal, SUM(Weight_Bal) As Weight_Bal, SUM(Volume_Bal) As Volume_Bal "
            strSQLTotal &= "FROM VIEW_LocationBalance "
            ' Only rows with a positive Qty_Bal are summed, so zero or negative balances never
            ' lower the totals.
            strWhere = "WHERE (Qty_Bal > 0) "

            ' When the strSKUIndex field is set, it takes precedence over the SKU code typed in
            ' txtSKUID.
            If strSKUIndex <> "" Then
                strWhere = strWhere & "AND (SKU_Index = '" & QuoteSqlText(strSKUIndex) & "') "
            Else
                strWhere = strWhere & "AND (Sku_Id = '" & txtSKUID.Text.Trim.Replace("'", "''") & "') "
            End If

            ' * v1.3
            If ChkAllCus.Checked = False Then
                strWhere = strWhere & "AND (Customer_Index ='" & QuoteSqlText(txtCustomerID.Tag) & "') "
            End If

            strSQLTotal &= strWhere

            Dim sqlCmd As New BELLENEX_Formula.SQLCommands
            Dim dTable As New DataTable
            Dim dTable_Check As New DataTable

            sqlCmd.SQLComand(strSQLTotal)
            dTable = sqlCmd.DataTable
            ' An aggregate query with no GROUP BY returns one row even when nothing matches, and
            ' then each SUM is null.
            If dTable.Rows.Count > 0 Then
                With dTable.Rows(0)

                    ' A null SUM gives an empty string, which is shown as 0; weight and volume
                    ' fall back to 0.0000 the same way.
                    If .Item("Qty_Bal").ToString <> "" Then
                        txtTotalQty.Text = CDbl(.Item("Qty_Bal")).ToString
                    Else
                        txtTotalQty.Text = "0"
                    End If

                    If .Item("Weight_Bal").ToString <> "" Then
                        ' Weight and volume keep four decimals, e.g. 12.5 becomes 12.5000;
                        ' quantity uses the default number text.
                        txtTotalWeight.Text = CDbl(.Item("Weight_Bal")).ToString("0.0000")
                    Else
                        txtTotalWeight.Text = "0.0000"
                    End If

                    If .Item("Volume_Bal").ToString <> "" Then
                        txtTotalVolume.Text = CDbl(.Item("Volume_Bal")).ToString("0.0000")
                    Else
                        txtTotalVolume.Text = "0.0000"
                    End If
                End With
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmStockCard_Update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form the same way as btnExit.
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A blank or whitespace-only SKU unticks chkSKU and any other text ticks it, so typing alone
    ''' switches the SKU filter on or off; the lot and pallet boxes follow the same rule.
    ''' </summary>
    Private Sub txtSKUID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSKUID.TextChanged
        If txtSKUID.Text.Trim = "" Then
            chkSKU.Checked = False
        Else
            chkSKU.Checked = True
        End If
    End Sub

    Private Sub txtLot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLot.TextChanged
        If txtLot.Text.Trim = "" Then
            chkLot.Checked = False
        Else
            chkLot.Checked = True
        End If
    End Sub

    Private Sub txtpallteNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpallteNo.TextChanged
        If txtpallteNo.Text.Trim = "" Then
            chkpallte_No.Checked = False
        Else
            chkpallte_No.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Enter runs the search directly, passing the key event arguments as the EventArgs of
    ''' btnSearch_Click.
    ''' </summary>
    Private Sub txtSKUID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSKUID.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub txtpallteNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtpallteNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub txtLot_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLot.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call btnSearch_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Maps the selected tab to its grid: 0 to grdTran, 1 to grdSumStock, and any other index to
    ''' grdOrder.
    ''' </summary>
    Private Sub BntGridMng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim bc As DataGridView
            Dim index As Integer
            bc = New DataGridView
            index = tabStockCard.SelectedIndex

            If index = 0 Then
                bc = grdTran
            ElseIf index = 1 Then
                bc = grdSumStock
            Else
                index = 2
                bc = grdOrder
            End If

        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cbProductType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProductType.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Ticking all customers blanks the customer code, name and Tag; unticking does not restore
    ''' them.
    ''' </summary>
    Private Sub ChkAllCus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAllCus.CheckedChanged
        If ChkAllCus.Checked = True Then

            txtCustomerID.Text = ""
            txtCustomerID.Tag = ""
            txtCustomerName.Text = ""
        End If
    End Sub

    Private Sub cbProductClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Exports the grid of the current tab; with a tab index other than 0, 1 or 2, bc stays as the
    ''' new empty DataGridView created above.
    ''' </summary>
    Private Sub cmdExport_NoLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport_NoLocation.Click
        Try
            Dim index As Integer
            index = tabStockCard.SelectedIndex
            Dim bc As New DataGridView
            Select Case index
                Case 0
                    bc = grdTran
                Case 1
                    bc = grdSumStock
                Case 2
                    bc = grdOrder
            End Select
            ExportToExcel(bc)
            ' The message appears only after ExportToExcel returns without an exception.
            MsgBox("Export Completed", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Turns a 1-based column number into spreadsheet letters, e.g. 1 to A, 26 to Z, 28 to AB, 52
    ''' to AZ, 702 to ZZ.
    ''' </summary>
    Private Function ExcelColNonRec(ByVal num As Integer) As String
        Dim AsciiofA As Integer = 65
        Dim base As Integer
        Dim AlpbhFormat As String = ""
        Dim AscA As String
        base = 0
        If num > 701 Then
            'More than 2 digit alphbet  >> A*B*C...
            ExcelColNonRec = ""
        End If

        If num <= 26 Then
            ' Zero maps to Z; the multiple-of-26 branch below relies on this, since num Mod 26 is
            ' 0 there.
            If num = 0 Then
                AscA = Convert.ToChar(AsciiofA + 26 - 1)
                AlpbhFormat = AscA.ToString
            Else
                AscA = Convert.ToChar(AsciiofA + num - 1)
                AlpbhFormat = AscA.ToString
            End If
        Else
            ' base is floor(num / 26) - 1, the zero-based letter before the last one, e.g. 28
            ' gives floor(1.08) - 1 = 0, which is A.
            base = Math.Abs(Math.Floor(num / 26) - 1)
            ' Multiples of 26 end in Z, and their first letter is the base'th letter, e.g. 52
            ' gives base 1, so A followed by the result for 0 (Z) gives AZ.
            If num Mod 26 = 0 Then
                AlpbhFormat = (ExcelColNonRec(base)) & (ExcelColNonRec(num Mod 26))

            Else
                ' Otherwise the first letter is A shifted by base and the last comes from the
                ' remainder, e.g. 53 gives base 1, so B, and remainder 1, so A, giving BA.
                AlpbhFormat = (Convert.ToChar(AsciiofA + base)) & (ExcelColNonRec(num Mod 26))
            End If
        End If
        ExcelColNonRec = AlpbhFormat
    End Function

End Class
