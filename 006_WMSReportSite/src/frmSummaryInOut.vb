' Builds a summary of stock in, out and balance for one month (one column per day) or one year
' (one column per month), shows it in a grid and copies it into a chart. On load the four filter
' combos are filled, and each gets a -1 "all" row at index 0. OK_Click calls Display, which builds
' an SQL criteria string and a group-by list from the checked filters and asks RPT_In_Out for a
' crosstab table. Display then trims that table's rows to match cboShowGraph and binds it.
' cboShowGraph.SelectedIndex is read in three places in Display (row trimming, grid styling and
' chart copy), which must agree on which source row sits at index 0.
Imports GarteMex
Imports WMS_SM_Formula
Imports WMS_SM_Formula.W_Language
Imports C1.Win.C1Chart
Public Class frmSummaryInOut

#Region "Event control"
    ''' <summary>
    ''' Any exception from Display reaches this handler, because Display rethrows it; it is shown as
    ''' a message here rather than passed on.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            ' Display works in en-GB and switches the thread culture to th-TH for its Thai month names;
            ' en-GB (the program's, set by frmMain) is put back after it for the screens opened next.
            Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            If rdbMonthly.Checked = True Then
                Display("MONTH")
            Else
                Display("YEAR")
            End If

            ' The chart type is applied after Display has refilled the chart's data table. It
            ' reads only gbShowGraphBar: when that box is unchecked the chart falls back to
            ' XYPlot.
            If gbShowGraphBar.Checked = True Then
                ChartSummaryInOut.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Bar
            Else
                ChartSummaryInOut.ChartGroups.Group0.ChartType = Chart2DTypeEnum.XYPlot
            End If
            Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
        Catch ex As Exception
            W_MSG_Error(ex.ToString())
        End Try

    End Sub
    ''' <summary>
    ''' Set_ms_SKU reads chkProducttype and cboProducttype, so product types are loaded before SKUs.
    ''' </summary>
    Private Sub frmMonthlyInOut_View_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Call set control
            Set_cbCustomers()
            Set_Producttype()
            Set_ms_SKU()
            Set_ItemStatus()
            ' Setting index 0 raises cboShowGraph_SelectedIndexChanged, whose Case Else hides the
            ' document type controls, so Display skips that filter until "in" or "out" is chosen.
            cboShowGraph.SelectedIndex = 0
        Catch ex As Exception
            W_MSG_Error(ex.ToString())
        End Try
    End Sub
#End Region

#Region "Function and Sub"
    ''' <summary>
    ''' Each checked filter whose value is not the -1 "all" row adds an " AND column = 'value'"
    ''' fragment to strCriteria and a " ,column" item to strGroupBy. For example, customer C01 plus
    ''' item status 2 gives " AND Customer_Index = 'C01' AND ItemStatus_Index = '2'" and "
    ''' ,Customer_Index ,ItemStatus_Index". Single quotes in values are doubled. Errors are rethrown
    ''' to OK_Click.
    ''' </summary>
    Private Sub Display(ByVal Display As String)
        'For MONTH or YEAR
        Try
            'Create instance of RPT class.
            Dim objMonthlyInOut As New RPT_In_Out

            'Create a strCriteria.
            Dim strCriteria As String = ""
            Dim strGroupBy As String = ""
            Dim strType As String = ""

            '--------------------------------------------------
            'การค้นหาเมื่อมีการติ๊กถูกเลือก จะเป็นจริงทั้งหมด 
            '--------------------------------------------------
            If chkCustomer.Checked = True Then
                ' "-1" is the value of the row that the Set_ loaders insert at index 0, so
                ' choosing it adds neither a criterion nor a group-by column.
                If cboCustomer.SelectedValue <> "-1" Then
                    strCriteria = strCriteria & " AND Customer_Index = '" + cboCustomer.SelectedValue.ToString.Replace("'", "''") & "'"
                    strGroupBy &= " ,Customer_Index"
                End If
            End If
            If chkSKU.Checked = True Then
                If cboSKU.SelectedValue <> "-1" Then
                    strCriteria = strCriteria & " AND SKU_Index = '" + cboSKU.SelectedValue.ToString.Replace("'", "''") & "'"
                    strGroupBy &= " ,SKU_Index"
                End If
            End If

            If chkProducttype.Checked = True Then
                If cboProducttype.SelectedValue <> "-1" Then
                    strCriteria = strCriteria & " AND ProductType_index = '" + cboProducttype.SelectedValue.ToString.Replace("'", "''") & "'"
                    strGroupBy &= " ,Producttype_index"
                End If
            End If

            If chkStatus.Checked = True Then
                If cboItemStatus.SelectedValue <> "-1" Then
                    strCriteria = strCriteria & " AND ItemStatus_Index = '" + cboItemStatus.SelectedValue.ToString.Replace("'", "''") & "'"
                    strGroupBy &= " ,ItemStatus_Index"
                End If
            End If

            ' The document type controls are only visible when cboShowGraph is on index 1 or 2, so
            ' in the other modes this filter is ignored even if it was checked earlier.
            If chkDocumentType.Visible = True Then
                If chkDocumentType.Checked = True Then
                    If cboDocumentType.SelectedValue <> "-1" Then
                        strCriteria = strCriteria & " AND DocumentType_index = '" + cboDocumentType.SelectedValue.ToString.Replace("'", "''") & "'"
                        strGroupBy &= " ,DocumentType_index"
                    End If
                End If
            End If
            'วิเคราะห์แสดงประเภท จำนวน ปริมาตร น้ำหนัก
            If rdbQTY.Checked = True Then
                ' The three checks are independent, so if several radios were checked the last one
                ' wins; if none is checked, strType stays empty.
                strType = "QTY"
            End If

            If rdbWeight.Checked = True Then
                strType = "Weight"
            End If

            If rdbVol.Checked = True Then
                strType = "Vol"
            End If

            Select Case Display
                Case "MONTH"
                    'STEP 1 Check Pass day
                    If objMonthlyInOut.chkRecal(DateYear.Value, DateMonth.Text) = False Then
                        Dim strDateProcess() As String = objMonthlyInOut.getMaxMinDateLastRecal
                        If strDateProcess(1) = "" Then
                            W_MSG_Information("ไม่ข้อมูลในการปิดยอดของช่วงเวลานี้")
                        Else
                            W_MSG_Information("ข้อมูลปิดยอกล่าสุดคือ : " & strDateProcess(0) & " ถึง " & strDateProcess(1))
                        End If
                    End If
                    objMonthlyInOut.GetQtyIN_IN_OUT_CrossTab(DateYear.Value, DateMonth.Text, strCriteria, strGroupBy, strType, DateMonth.Value.Month, DateYear.Value.Year, Display)
                Case "YEAR"
                    'STEP 1 Check Pass day
                    If objMonthlyInOut.chkRecal(DateTimePicker1.Value, "") = False Then
                        Dim strDateProcess() As String = objMonthlyInOut.getMaxMinDateLastRecal
                        If strDateProcess(1) = "" Then
                            W_MSG_Information("ไม่ข้อมูลในการปิดยอดของช่วงเวลานี้")
                        Else
                            W_MSG_Information("ข้อมูลปิดยอกล่าสุดคือ : " & strDateProcess(0) & " ถึง " & strDateProcess(1))
                        End If
                    End If
                    ' Year mode takes its date from DateTimePicker1, while month mode uses
                    ' DateYear and DateMonth.
                    objMonthlyInOut.GetQtyIN_IN_OUT_CrossTab(DateTimePicker1.Value, DateMonth.Text, strCriteria, strGroupBy, strType, DateMonth.Value.Month, DateYear.Value.Month, Display)
            End Select

            Dim dtSource As DataTable = objMonthlyInOut.DataTable

            ' The trimming relies on the table holding at least three rows in the order in, out,
            ' balance; RemoveAt shifts later rows up. Case 1 removes index 1 twice (the original
            ' rows 1 and 2), leaving "in". Case 2 removes 0 and then 1 (the original rows 0 and
            ' 2), leaving "out". Case 3 removes 0 twice, leaving "balance".
            Select Case cboShowGraph.SelectedIndex
                Case 0
                    'แสดงทั้งหมด

                Case 1
                    'เข้า
                    dtSource.Rows.RemoveAt(1)
                    dtSource.Rows.RemoveAt(1)
                Case 2
                    'ออก
                    dtSource.Rows.RemoveAt(0)
                    dtSource.Rows.RemoveAt(1)
                Case 3
                    'คงเหลือ
                    dtSource.Rows.RemoveAt(0)
                    dtSource.Rows.RemoveAt(0)
            End Select
            With Me.grdSummaryInOut
                'assign the datasource property
                .DataSource = dtSource
                'Generate the column headers
                Select Case Display
                    Case "MONTH"
                        ' Headers are positional: column 0 becomes "1", column 1 becomes "2", and
                        ' so on, one per day.
                        For i As Integer = 0 To .Columns.Count - 1
                            'put the day number as header
                            .Columns(i).HeaderText = i + 1
                            .Columns(i).Width = 45
                        Next
                    Case "YEAR"
                        ' Only the month part of the built date is used, so the fixed year does
                        ' not matter: for i = 0 the text is "2009/1/01", and "MMM" gives that
                        ' month's abbreviation. The culture is left on th-TH until OK_Click
                        ' restores en-GB.
                        For i As Integer = 0 To .Columns.Count - 1
                            'put the month name as header
                            Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("th-TH")
                            .Columns(i).HeaderText = CDate("2009" & "/" & i + 1 & "/" & "01").ToString("MMM")
                            .Columns(i).Width = 60
                        Next
                End Select

                ' After trimming, a single-series table has its only row at index 0, which is why
                ' cases 1 to 3 all style row 0.
                Select Case cboShowGraph.SelectedIndex
                    Case 0
                        'แสดงทั้งหมด
                        grdSummaryInOut.Rows(0).DefaultCellStyle.BackColor = Color.LightPink
                        grdSummaryInOut.Rows(1).DefaultCellStyle.BackColor = Color.LightBlue
                        grdSummaryInOut.Rows(2).DefaultCellStyle.BackColor = Color.LightGreen

                        grdSummaryInOut.Rows(0).HeaderCell.Value = "เข้า"
                        grdSummaryInOut.Rows(1).HeaderCell.Value = "ออก"
                        grdSummaryInOut.Rows(2).HeaderCell.Value = "คงเหลือ"
                    Case 1
                        'เข้า
                        grdSummaryInOut.Rows(0).DefaultCellStyle.BackColor = Color.LightPink
                        grdSummaryInOut.Rows(0).HeaderCell.Value = "เข้า"
                    Case 2
                        'ออก
                        grdSummaryInOut.Rows(0).DefaultCellStyle.BackColor = Color.LightBlue
                        grdSummaryInOut.Rows(0).HeaderCell.Value = "ออก"
                    Case 3
                        'คงเหลือ
                        grdSummaryInOut.Rows(0).DefaultCellStyle.BackColor = Color.LightGreen
                        grdSummaryInOut.Rows(0).HeaderCell.Value = "คงเหลือ"
                End Select

                grdSummaryInOut.ColumnHeadersDefaultCellStyle.BackColor = Color.Yellow
            End With

            'เอาไว้ใส่กราฟ
            dsMonthlyInOut.Tables(0).Clear()
            Dim tmp2 As DataTable = dsMonthlyInOut.Tables(0)
            For Each col As DataColumn In dtSource.Columns
                Dim newrow As DataRow = tmp2.NewRow
                newrow("Unique") = col.Ordinal + 1
                Select Case cboShowGraph.SelectedIndex
                    Case 0
                        'แสดงทั้งหมด
                        newrow("Sum_IN") = dtSource.Rows(0).Item(col.ColumnName).ToString
                        newrow("Sum_OUT") = dtSource.Rows(1).Item(col.ColumnName).ToString
                        newrow("Sum_Bal") = dtSource.Rows(2).Item(col.ColumnName).ToString
                    Case 1
                        'เข้า
                        newrow("Sum_IN") = dtSource.Rows(0).Item(col.ColumnName).ToString
                    Case 2
                        'ออก
                        newrow("Sum_OUT") = dtSource.Rows(0).Item(col.ColumnName).ToString
                    Case 3
                        'คงเหลือ
                        newrow("Sum_Bal") = dtSource.Rows(0).Item(col.ColumnName).ToString
                End Select

                tmp2.Rows.Add(newrow)
            Next

            'Header
            Select Case Display
                Case "MONTH"
                    lblHeader.Text = " รายเดือน"
                    Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("th-TH")
                    ' The last day comes from Date.DaysInMonth for the chosen year and month. For
                    ' example, February 2024 gives 29, so the label runs from 1 to 29. The thread
                    ' culture is th-TH when CDate parses and formats the month.
                    lblDate.Text = " 1 /" & CDate("2009/" & DateMonth.Text & "/01").ToString("MMM") & " /" & DateYear.Text & "   ถึง   /" & Date.DaysInMonth(DateYear.Value.Year, DateMonth.Value.Month) & " /" & CDate("2009/" & DateMonth.Text & "/01").ToString("MMM") & " /" & DateYear.Text
                Case "YEAR"
                    lblHeader.Text = " รายปี"
                    ' In year mode the range is always the first to the last day of the year typed
                    ' in DateTimePicker1.
                    lblDate.Text = " 1 /ม.ค " & DateTimePicker1.Text & "   ถึง   31/ธ.ค /" & DateTimePicker1.Text
            End Select

            '----------------------------Header-------------------------------------
            If rdbQTY.Checked = True Then
                lblMode.Text = "จำนวน"
            ElseIf rdbWeight.Checked = True Then
                lblMode.Text = "น้ำหนัก"
            ElseIf rdbVol.Checked = True Then
                lblMode.Text = "ปริมาตร"
            End If
            ' These captions copy each combo's displayed text even when its filter checkbox is
            ' unchecked.
            lblCustomer.Text = cboCustomer.Text
            lblSKU.Text = cboSKU.Text
            lblProductType_Name.Text = cboProducttype.Text
            lblItemStatus_Name.Text = cboItemStatus.Text

            '-----------------------------------------------------------------------
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Loads every customer (both search arguments empty) and puts the -1 "all" row first.
    ''' DisplayMember and ValueMember are set before DataSource, and SelectedIndex 0 selects "all".
    ''' On error the message is shown and the combo keeps its previous contents.
    ''' </summary>
    Public Sub Set_cbCustomers()

        'Instance of ms_Customer object
        Dim objCustomers As New ms_Customer(ms_Customer.enuOperation_Type.SnapShort)
        Dim dtCustomer As New DataTable
        'Call SearchData.
        Try
            cboCustomer.Items.Clear()
            Call objCustomers.SearchData_Click("", "")
            'Return Data.
            dtCustomer = objCustomers.DataTable
            Dim nrAll As DataRow = dtCustomer.NewRow
            nrAll("Customer_Index") = -1
            nrAll("Customer_Name") = "แสดงทุกรายการ"
            dtCustomer.Rows.InsertAt(nrAll, 0)
            'Set value to cboCustomer
            cboCustomer.DisplayMember = "Customer_Name"
            cboCustomer.ValueMember = "Customer_Index"
            cboCustomer.DataSource = dtCustomer
            cboCustomer.SelectedIndex = 0

        Catch ex As Exception
            W_MSG_Error(ex.Message)
            Exit Sub
        Finally
            dtCustomer = Nothing
            objCustomers = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The SKU list follows the product type filter: it is narrowed only when that filter is
    ''' checked and set to a real type, and otherwise loads unfiltered. It is called on load, when
    ''' chkSKU is checked and when the product type changes, and each call resets the SKU selection
    ''' to "all".
    ''' </summary>
    Public Sub Set_ms_SKU()
        'Instance of ms_SKU object
        Dim objms_SKU As New ms_SKU(ms_SKU.enuOperation_Type.SnapShort)
        Dim dtSKU As New DataTable
        Try
            'Call SearchData.
            If chkProducttype.Checked = True Then
                If cboProducttype.SelectedValue <> "-1" Then
                    Call objms_SKU.SearchData_Click("", " AND ProductType_Index = '" + cboProducttype.SelectedValue.ToString.Replace("'", "''") & "'")
                Else
                    Call objms_SKU.SearchData_Click("", " ")
                End If
            Else
                Call objms_SKU.SearchData_Click("", " ")
            End If


            'Return Data.
            dtSKU = objms_SKU.DataTable

            Dim nrAll As DataRow = dtSKU.NewRow
            nrAll("Sku_Index") = -1
            nrAll("Sku_Id") = "แสดงทุกรายการ"
            dtSKU.Rows.InsertAt(nrAll, 0)
            'Set value to cboSKU
            cboSKU.DisplayMember = "Sku_Id"
            cboSKU.ValueMember = "Sku_Index"
            cboSKU.DataSource = dtSKU
            cboSKU.SelectedIndex = 0
        Catch ex As Exception
            W_MSG_Error(ex.ToString())
            Exit Sub
        Finally
            dtSKU = Nothing
            objms_SKU = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the customer loader, but through SearchData, with the -1 "all" row keyed on
    ''' ProductType_Index.
    ''' </summary>
    Public Sub Set_Producttype()
        'Instance of ms_ProductType object
        Dim objms_Producttype As New ms_ProductType(ms_ProductType.enuOperation_Type.SnapShort)
        Dim dtProductType As New DataTable
        Try
            cboProducttype.Items.Clear()
            Call objms_Producttype.SearchData("", "")
            'Return Data.
            dtProductType = objms_Producttype.DataTable

            Dim nrAll As DataRow = dtProductType.NewRow
            nrAll("ProductType_Index") = "-1"
            nrAll("Description") = "แสดงทุกรายการ"
            dtProductType.Rows.InsertAt(nrAll, 0)
            'Set value to cboProducttype
            cboProducttype.DisplayMember = "Description"
            cboProducttype.ValueMember = "ProductType_Index"
            cboProducttype.DataSource = dtProductType
            cboProducttype.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            dtProductType = Nothing
            objms_Producttype = Nothing
        End Try
    End Sub
    ' Set Itemstatus
    Public Sub Set_ItemStatus()
        'Instance of ms_ItemStatus object
        Dim objItemstatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SnapShort)
        ' Unlike the other loaders, this one rethrows its errors, so the load handler's catch
        ' shows them and cboShowGraph.SelectedIndex is then not set.
        Dim dtItemStatus As New DataTable
        Try
            'Call SearchData.

            Call objItemstatus.getItemStatus()

            'Return Data.
            dtItemStatus = objItemstatus.DataTable

            Dim nrAll As DataRow = dtItemStatus.NewRow
            nrAll("ItemStatus_Index") = "-1"
            nrAll("ItemStatus") = "แสดงทุกรายการ"
            dtItemStatus.Rows.InsertAt(nrAll, 0)
            'Set value to cboItemStatus
            cboItemStatus.DisplayMember = "ItemStatus"
            cboItemStatus.ValueMember = "ItemStatus_Index"
            cboItemStatus.DataSource = dtItemStatus
            cboItemStatus.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        Finally
            objItemstatus = Nothing
            dtItemStatus = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Lists the active document types (Status_id not -1) for one process id, ordered by index,
    ''' with the -1 "all" row added on top. cboShowGraph_SelectedIndexChanged passes 1 for the "in"
    ''' view and 2 for the "out" view.
    ''' </summary>
    Public Sub Set_ComboDocumentType(ByVal pstrProcess_Id As Integer)

        Dim objDB As New SQLCommands
        Dim dtb As New DataTable
        Dim strSql As String = ""

        strSql = "SELECT DocumentType_Index, Description "
        strSql &= "FROM  ms_DocumentType "
        strSql &= "WHERE (Process_Id = '" & pstrProcess_Id & "') AND (Status_id <> -1) "
        strSql &= "ORDER BY DocumentType_Index ASC"
        Try

            cboDocumentType.Items.Clear()
            objDB.SQLComand(strSql)
            dtb = objDB.DataTable
            'insert row select all to first row
            Dim nrAll As DataRow = dtb.NewRow
            nrAll("DocumentType_Index") = "-1"
            nrAll("Description") = "แสดงทุกรายการ"
            dtb.Rows.InsertAt(nrAll, 0)

            cboDocumentType.DisplayMember = "Description"
            cboDocumentType.ValueMember = "DocumentType_Index"
            cboDocumentType.DataSource = dtb

        Catch ex As Exception

            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            dtb = Nothing
            objDB = Nothing
        End Try

    End Sub
#End Region

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Rechecking SKU reloads the list, so it reflects the product type filter as it stands now.
    ''' </summary>
    Private Sub chkSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSKU.CheckedChanged
        If chkSKU.Checked = True Then
            cboSKU.Enabled = True
            Set_ms_SKU()
        Else
            cboSKU.Enabled = False
        End If
    End Sub

    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked = True Then
            cboProducttype.Enabled = True
        Else
            cboProducttype.Enabled = False
        End If
    End Sub
    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cboItemStatus.Enabled = True
        Else
            cboItemStatus.Enabled = False
        End If
    End Sub

    Private Sub cboShowGraph_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowGraph.SelectedIndexChanged
        Try
            ' The old list is dropped first, so switching between "in" and "out" never shows the
            ' other process's document types.
            cboDocumentType.DataSource = Nothing
            Select Case cboShowGraph.SelectedIndex
                Case 1
                    chkDocumentType.Visible = True
                    cboDocumentType.Visible = True
                    Call Set_ComboDocumentType(1)
                Case 2
                    chkDocumentType.Visible = True
                    cboDocumentType.Visible = True
                    Call Set_ComboDocumentType(2)
                Case Else
                    chkDocumentType.Visible = False
                    cboDocumentType.Visible = False
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cboDocumentType.Enabled = True
        Else
            cboDocumentType.Enabled = False
        End If
    End Sub

#Region "Click EVENT"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Any product type change reloads the SKUs, including a change made while chkProducttype is
    ''' unchecked; in that case the list stays unfiltered.
    ''' </summary>
    Private Sub cboProducttype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProducttype.SelectedIndexChanged
        Try
            Set_ms_SKU()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' This handler runs on both check and uncheck, so it sets Bar whatever the new state is;
    ''' OK_Click later reapplies the type from gbShowGraphBar alone.
    ''' </summary>
    Private Sub gbShowGraphBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbShowGraphBar.CheckedChanged

        Try
            ChartSummaryInOut.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Bar
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Like the handler above, it sets XYPlot on every state change of gbShowGraphXYPlot, whether
    ''' the box was checked or unchecked.
    ''' </summary>
    Private Sub gbShowGraphXYPlot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbShowGraphXYPlot.CheckedChanged
        Try
            ChartSummaryInOut.ChartGroups.Group0.ChartType = Chart2DTypeEnum.XYPlot
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub rdbQTY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbQTY.CheckedChanged
        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub rdbWeight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbWeight.CheckedChanged
        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub rdbVol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbVol.CheckedChanged
        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

End Class
