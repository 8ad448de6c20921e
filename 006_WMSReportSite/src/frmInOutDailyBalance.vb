' Collects filter choices for an in/out daily balance report and opens a report viewer with the
' matching query. On load it switches the control captions to Thai, fills the customer and product
' type combo boxes from master data searches, and resets the filters. When OK is clicked, it
' builds caption parameters from the current filter state. It then has Set_strSQL build the SQL
' text and passes both to frmReportViewerMain. Each check box enables its own input and decides
' whether that filter goes into the WHERE clause and the caption.
Imports WMS_SM_Formula

Public Class frmInOutDailyBalance

    Private Sub frmInOutDailyBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim wLN As W_Language
        wLN = New W_Language(W_Language.enmLanguage.Thailand)
        wLN.SwitchLanguage(Me)
        wLN = Nothing

        ' Runs after the language switch, so the defaults set here are not overwritten by the
        ' caption setup.
        FromSetting()

    End Sub

    Sub FromSetting()

        Call Set_cbCustomers()
        Call Set_ms_ProductType()

        ' The combos start disabled because their check boxes start unchecked; the CheckedChanged
        ' handlers below keep the two in step.
        cbCustomer.Enabled = False
        cbProductType.Enabled = False
        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
        ' Index 0 makes Set_strSQL sort by SKU id unless the user picks otherwise.
        cbSortBy.SelectedIndex = 0

    End Sub

    Sub Set_cbCustomers()

        ' Searches customers with empty criteria and binds the resulting table, showing
        ' Customer_Name and returning Customer_Index as the value.
        Dim objW_WM As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.ForSearch)

        Dim dtBind As New DataTable
        Try
            cbCustomer.Items.Clear()

            objW_WM.SearchData_Click("", "")
            dtBind = objW_WM.DataTable

            If dtBind.Rows.Count > 0 Then
                cbCustomer.DataSource = dtBind
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
            ' If the search returned no rows, the combo has no items and this assignment throws;
            ' the Catch then shows the message instead of stopping the load.
            cbCustomer.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtBind = Nothing
            objW_WM = Nothing
        End Try


    End Sub

    Sub Set_ms_ProductType()

        ' Follows the same steps as Set_cbCustomers, using the product type master and its
        ' Description and ProductType_Index columns.
        Dim objW_WM As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.ForSearch)
        Dim dtBind As New DataTable

        Try

            cbProductType.Items.Clear()
            objW_WM.SearchData_Click("", "")
            dtBind = objW_WM.DataTable

            If dtBind.Rows.Count > 0 Then
                cbProductType.DataSource = dtBind
                cbProductType.DisplayMember = "Description"
                cbProductType.ValueMember = "ProductType_Index"
            Else
                cbProductType.Refresh()
            End If
            cbProductType.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtBind = Nothing
            objW_WM = Nothing
        End Try

    End Sub

    Function Set_strSQL() As String

        Dim strSQL As String = ""

        Dim strSQL_WHERE As String = ""
        Dim strSORT As String = ""
        Dim strSortOder As String = ""

        Dim strDateStart As String, strDateEnd As String

        ' Only the date part is kept, in month-first order, because these strings are pasted into
        ' SQL literals; 5 March 2024 becomes '03/05/2024'.
        strDateStart = Format(dtStartDate.Value, "MM/dd/yyyy").ToString
        strDateEnd = Format(dtEndDate.Value, "MM/dd/yyyy").ToString

        ' S1 sums in and out quantity, weight and volume per SKU, lot and expiry date over the
        ' selected range. S2 sums the stored balances for the day before the start date. The left
        ' join lets a key with no earlier balance get a beginning balance of 0, so its closing
        ' balance is in minus out. For example, begin 10, in 5 and out 3 gives 12, while no S2 row
        ' with in 5 and out 3 gives 2.
        strSQL = "SELECT S1.*, " + _
                 "CASE WHEN S2.Qty_Bal_Begin IS NULL THEN 0 ELSE S2.Qty_Bal_Begin END AS Qty_Bal_Begin, " + _
                 "CASE WHEN S2.Weight_Bal_Begin IS NULL THEN 0 ELSE S2.Weight_Bal_Begin END AS Weight_Bal_Begin, " + _
                 "CASE WHEN S2.Volume_Bal_Begin IS NULL THEN 0 ELSE S2.Volume_Bal_Begin END AS Volume_Bal_Begin, " + _
                 "CASE WHEN S2.Qty_Bal_Begin IS NULL THEN (S1.Sum_QtyIn - S1.Sum_QtyOut) ELSE (S2.Qty_Bal_Begin + S1.Sum_QtyIn - S1.Sum_QtyOut) END As Sum_QtyBal, " + _
                 "CASE WHEN S2.Weight_Bal_Begin IS NULL THEN (S1.Sum_WeightIn - S1.Sum_WeightOut) ELSE (S2.Weight_Bal_Begin + S1.Sum_WeightIn - S1.Sum_WeightOut) END As Sum_WeightBal, " + _
                 "CASE WHEN S2.Volume_Bal_Begin IS NULL THEN (S1.Sum_VolumeIn - S1.Sum_VolumeOut) ELSE (S2.Volume_Bal_Begin + S1.Sum_VolumeIn - S1.Sum_VolumeOut) END As Sum_VolumeBal " + _
                 "FROM  " + _
                 vbTab + "(SELECT     DB.Sku_Index As Sku_Index, SUM(DB.Sum_QtyIn) AS Sum_QtyIn, SUM(DB.Sum_QtyOut) AS Sum_QtyOut, " + _
                 "SUM(DB.Sum_VolumeIn) AS Sum_VolumeIn, SUM(DB.Sum_VolumeOut) AS Sum_VolumeOut, SUM(DB.Sum_WeightIn) AS Sum_WeightIn, " + _
                 "SUM(DB.Sum_WeightOut) AS Sum_WeightOut, OI.PLot, OI.Exp_Date, " + _
                 vbTab + "Customer_Index, Customer_Id, Customer_Name, Sku_Id, Brand_Index, Brand_Id, Brand_Des, SKU_Name_th As Product_Name_th, ProductType_Index, ProductType_ID, Description, Package_sku " + _
                 vbTab + "FROM         VIEW_RPT_DailyBalance_AfterJoin DB, tb_OrderItem OI " + _
                 vbTab + "WHERE (DB.OrderItem_Index = OI.OrderItem_Index) AND (OI.Status <> -1)AND (DB.add_date BETWEEN '" + strDateStart + "' AND '" + strDateEnd + "') " + _
                 vbTab + "GROUP BY DB.Sku_Index, OI.PLot, OI.Exp_Date, Customer_Index, Customer_Id, Customer_Name, Sku_Id, Brand_Index, Brand_Id, Brand_Des, SKU_Name_th, ProductType_Index, ProductType_ID,Description, Package_sku) As S1 " + _
                 vbTab + vbTab + "LEFT OUTER JOIN " + _
                 vbTab + "(SELECT     DB.Sku_Index As Sku_Index, SUM(DB.Sum_QtyBal) AS Qty_Bal_Begin, SUM(DB.Sum_VolumeBal) AS Volume_Bal_Begin, " + _
                 "SUM(DB.Sum_WeightBal) AS Weight_Bal_Begin, OI.PLot, OI.Exp_Date " + _
                 vbTab + "FROM         svar_DailyBalance DB, tb_OrderItem OI " + _
                 vbTab + "WHERE (DB.OrderItem_Index = OI.OrderItem_Index)  AND (OI.Status <> -1) AND (DB.add_date = DATEADD(day, -1, '" + strDateStart + "')) " + _
                 vbTab + "GROUP BY DB.Sku_Index, OI.PLot, OI.Exp_Date) As S2 " + _
                 vbTab + vbTab + "ON (S1.Sku_Index = S2.Sku_Index) AND (S1.PLot = S2.PLot) AND (S1.Exp_Date = S2.Exp_Date) "



        ' Each active filter adds a condition that ends in " AND " and doubles any single quotes
        ' in the value. The conditions apply to the joined result, after the ON clause.
        If chkCustomer.Checked = False Then
            strSQL_WHERE += ""
        Else
            Dim CusIndex As String = cbCustomer.SelectedValue.ToString
            strSQL_WHERE += " (Customer_Index = '" + CusIndex.Replace("'", "''") + "') AND "
        End If


        If chkProductType.Checked = False Then
            strSQL_WHERE += ""
        Else
            Dim PTypeIndex As String = cbProductType.SelectedValue.ToString
            strSQL_WHERE += " (ProductType_Index = '" + PTypeIndex.Replace("'", "''") + "') AND "
        End If


        If chkSKU.Checked = False Then
            strSQL_WHERE += ""
        Else
            ' Either SKU bound may be left blank, which leaves that side open. The comparison is
            ' between strings, so 'A10' sorts before 'A9'.
            If (txtStartSKU.Text.Trim.Length > 0) Then
                strSQL_WHERE += " (Sku_ID >= '" & txtStartSKU.Text.Trim.Replace("'", "''") & "') AND "
            End If
            If (txtEndSKU.Text.Trim.Length > 0) Then
                strSQL_WHERE += " (Sku_ID <= '" & txtEndSKU.Text.Trim.Replace("'", "''") & "') AND "
            End If
        End If

        If strSQL_WHERE.ToString.Length > 0 Then
            ' Drops the leading space and the final "AND " (five characters in all). For " (A) AND
            ' ", the length is 9 and Substring(1, 4) keeps "(A) ".
            strSQL_WHERE = " WHERE " + strSQL_WHERE.Substring(1, strSQL_WHERE.ToString.Length - 5)
        End If

        ' = ==================== เรียงลำดับ ASC / DESC

        If chkSortOrder.Checked = False Then
            strSortOder = " ASC "
        Else
            strSortOder = " DESC "
        End If

        ' Only the first sort column takes the chosen direction, and the lot and expiry columns
        ' stay ascending. An index other than 0 or 1 leaves strSORT empty, so the query has no
        ' ORDER BY.
        Select Case cbSortBy.SelectedIndex
            Case 0
                strSORT = " ORDER BY S1.Sku_Id" & strSortOder & ", S1.PLot, S1.Exp_Date"
            Case 1
                strSORT = " ORDER BY S1.Description" & strSortOder & ", S1.Sku_Id, S1.PLot, S1.Exp_Date"
        End Select


        strSQL += strSQL_WHERE + strSORT

        Return strSQL

    End Function

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        GC.Collect()
        Me.Close()


    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim frmViewer As New frmReportViewerMain
        ' The viewer gets the report name, the caption parameters and the query text. The query
        ' text goes in through Document_Index.
        frmViewer.Report_Name = "rptInOutDailyBalance"

        'พารามิเตอร์บอกช่วงวัน
        frmViewer.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy") + " - " + dtEndDate.Value.ToString("dd/MM/yyyy")

        'พารามิเตอร์บอกแสดงเป็นน้ำหนัก หรือ ปริมาตร
        If rVol.Checked = True Then
            frmViewer.status = 1
        Else
            frmViewer.status = 2
        End If

        'พารามิเตอร์บอกชื่อลูกค้าทั้งหมด
        If chkCustomer.Checked = True Then
            frmViewer.ParameterRPT_2 = cbCustomer.Text
        Else
            frmViewer.ParameterRPT_2 = " ทั้งหมด "
        End If

        ''พารามิเตอร์บอกชื่อสินค้าทั้งหมด
        If chkSKU.Checked = True Then
            ' Both bounds are shown even if one is blank, so a start-only range reads "A100 - ".
            frmViewer.ParameterRPT_3 = txtStartSKU.Text.Trim & " - " & txtEndSKU.Text.Trim
        Else
            frmViewer.ParameterRPT_3 = " ทั้งหมด "
        End If

        'พารามิเตอร์บอกประเภทสินค้า
        If chkProductType.Checked = True Then
            frmViewer.ParameterRPT_4 = cbProductType.Text
        Else
            frmViewer.ParameterRPT_4 = "ALL Product Type"
        End If


        ' The query is built at click time, so it reflects the filter state when OK is pressed,
        ' not when the form loaded.
        frmViewer.Document_Index = Set_strSQL()

        frmViewer.Show()

    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Although its name says brand, this handler is wired to chkProductType and toggles the
    ''' product type combo.
    ''' </summary>
    Private Sub chkBrand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProductType.CheckedChanged
        If chkProductType.Checked = True Then
            cbProductType.Enabled = True
        Else
            cbProductType.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Both SKU bound boxes are enabled or disabled together. Set_strSQL reads their text only
    ''' while chkSKU is checked.
    ''' </summary>
    Private Sub chkSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSKU.CheckedChanged
        If chkSKU.Checked = True Then
            txtStartSKU.Enabled = True
            txtEndSKU.Enabled = True
        Else
            txtStartSKU.Enabled = False
            txtEndSKU.Enabled = False
        End If
    End Sub
End Class
