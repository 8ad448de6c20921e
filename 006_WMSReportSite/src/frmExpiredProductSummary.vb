' Collects filter and sort choices for a stock-by-remaining-age summary, builds a SQL statement
' from them, and opens a report viewer with that statement. On load the form fills the customer,
' warehouse and room lists from their group lookups. It then sets defaults so the age window of 0
' to 15 is the only preset filter. Each checkbox enables its own controls. OK validates the age
' bounds, sends heading texts to the viewer and hands it the statement from Set_strSQL, which
' calls BuildWhereStatement for the filter clause. The checkboxes are read again when the query is
' built, so it follows their state at the moment OK is pressed.
Imports System.Data.SqlClient
Imports GarteMex
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Public Class frmExpiredProductSummary 

    Private Sub frmExpiredProductSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pobjLanguage As wms_sm_formula.W_Language
        pobjLanguage = New wms_sm_formula.W_Language
        pobjLanguage.SwitchLanguage(Me)
        pobjLanguage = Nothing

        ' The three combos are bound here but start disabled; the CheckedChanged handlers enable
        ' them when their checkbox is ticked.
        Set_WareHouse()
        Set_cbCustomers()
        Set_Room()

        cbSortBy.SelectedIndex = 0
        cbCustomer.Enabled = False
        cbWarehouse.Enabled = False
        cbRoom.Enabled = False
        ' Together with the two text values below, this makes the age window 0 to 15 the default
        ' filter.
        chkAgeRemain.Checked = True
        txtStartDateExp.Text = "0"
        txtEndDateExp.Text = "15"
    End Sub

    ''' <summary>
    ''' Loads every customer from the group lookup and binds Customer_Index as the value that
    ''' BuildWhereStatement reads through SelectedValue. An empty result leaves the combo unbound.
    ''' An error is shown in a message box instead of being thrown, so the form still opens.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim pobjCustomer As New ms_Customer(ms_Customer.enuOperation_Type.gc_oper_Group)
        Dim pdtbIb As New DataTable

        Try
            cbCustomer.Items.Clear()
            pobjCustomer.SearchData_Click("", "")
            pdtbIb = pobjCustomer.DataTable

            If pdtbIb.Rows.Count > 0 Then
                cbCustomer.DataSource = pdtbIb
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            pdtbIb = Nothing
            pobjCustomer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as Set_cbCustomers, with Warehouse_Index as the value used in the
    ''' filter.
    ''' </summary>
    Public Sub Set_WareHouse()
        Dim pobjWareHouse As New ms_Warehouse(ms_Warehouse.enuOperation_Type.gc_oper_Group)
        Dim pdtbWareHouse As New DataTable
        Try


            cbWarehouse.Items.Clear()
            pobjWareHouse.SearchData_Click("", "")
            pdtbWareHouse = pobjWareHouse.DataTable

            If pdtbWareHouse.Rows.Count > 0 Then
                cbWarehouse.DataSource = pdtbWareHouse
                cbWarehouse.DisplayMember = "Description"
                cbWarehouse.ValueMember = "Warehouse_Index"
            Else
                cbWarehouse.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            pdtbWareHouse = Nothing
            pobjWareHouse = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Rooms are loaded on their own and are not narrowed by the chosen warehouse; Room_Index is
    ''' the value used in the filter.
    ''' </summary>
    Public Sub Set_Room()
        Dim pobjRoom As New ms_Room(ms_Room.enuOperation_Type.gc_oper_Group)
        Dim pdtbRoom As New DataTable
        Try

            cbRoom.Items.Clear()
            pobjRoom.SearchData_Click("", "")
            pdtbRoom = pobjRoom.DataTable

            If pdtbRoom.Rows.Count > 0 Then
                cbRoom.DataSource = pdtbRoom
                cbRoom.DisplayMember = "Description"
                cbRoom.ValueMember = "Room_Index"
            Else
                cbRoom.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            pdtbRoom = Nothing
            pobjRoom = Nothing
        End Try

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the viewer modally and disposes it after it closes.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim pintDays As Integer
        ' Both bounds must parse as integers only while the age filter is on; pintDays only
        ' receives the parsed value. For example, '0' and '15' pass, but '1.5' or an empty box
        ' stops here before any viewer is created.
        If chkAgeRemain.Checked AndAlso Not (Integer.TryParse(txtStartDateExp.Text.Trim, pintDays) AndAlso Integer.TryParse(txtEndDateExp.Text.Trim, pintDays)) Then
            W_Language.W_MSG_Information("กรุณากรอกตัวเลขเท่านั้น")
            Exit Sub
        End If
        Dim pfrmReportViewer As New frmReportViewerMain

        pfrmReportViewer.Report_Name = "rptExpiredProductSummary"
        ' The viewer gets the combo texts only when their checkbox is on, so its headings
        ' show which filters were used.
        pfrmReportViewer.ParametercbCustomer = If(chkCus.Checked, cbCustomer.Text, "")
        pfrmReportViewer.ParameterNumLocation = ""
        pfrmReportViewer.parameterWarehouse = If(chkWarehouse.Checked, cbWarehouse.Text, "")
        ' The room heading follows the warehouse checkbox, because BuildWhereStatement filters
        ' warehouse and room together under that one box.
        pfrmReportViewer.paremeterRoom = If(chkWarehouse.Checked, cbRoom.Text, "")
        ' With the defaults this produces the heading '0 - 15'.
        pfrmReportViewer.parameterAge = If(chkAgeRemain.Checked, txtStartDateExp.Text + " - " + txtEndDateExp.Text, "")

        ' Document_Index carries the full SQL text from Set_strSQL rather than a key value.
        pfrmReportViewer.Document_Index = Set_strSQL()
        pfrmReportViewer.ShowDialog()
        pfrmReportViewer.Dispose()
    End Sub

    Private Sub chkCus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCus.CheckedChanged
        If chkCus.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One checkbox controls both combos, which keeps them paired with the joint warehouse-and-room
    ''' filter.
    ''' </summary>
    Private Sub chkWarehouse_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWarehouse.CheckedChanged
        If chkWarehouse.Checked = True Then
            cbWarehouse.Enabled = True
            cbRoom.Enabled = True
        Else
            cbWarehouse.Enabled = False
            cbRoom.Enabled = False
        End If
    End Sub

    Private Sub chkAgeRemain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAgeRemain.CheckedChanged
        If chkAgeRemain.Checked = True Then
            txtStartDateExp.Enabled = True
            txtEndDateExp.Enabled = True
        Else
            txtStartDateExp.Enabled = False
            txtEndDateExp.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Starts from the positive-balance condition and adds one AND clause for each checked filter.
    ''' Single quotes in each value are doubled so the value stays inside its string literal. With
    ''' only the defaults it returns WHERE (Qty_Bal &gt; 0) AND (AgeRemain BETWEEN '0' AND '15').
    ''' </summary>
    Private Function BuildWhereStatement() As String
        Dim pstrSQLWhereOpenStmtIn As String = " WHERE (Qty_Bal > 0) "

        Dim pstrCus As String
        Dim pstrWareHouse As String
        Dim pstrRoom As String
        Dim pstrAgeRemainStart As String
        Dim pstrAgeRemainEnd As String

        If chkCus.Checked = True Then
            ' If the customer list loaded no rows, SelectedValue is Nothing and no row matches.
            pstrCus = Convert.ToString(cbCustomer.SelectedValue).Replace("'", "''")
            pstrSQLWhereOpenStmtIn = pstrSQLWhereOpenStmtIn + " AND (Customer_Index = '" + pstrCus + "') "
        End If

        ' A row must match both the selected warehouse and the selected room when this box is on.
        If chkWarehouse.Checked = True Then
            pstrWareHouse = Convert.ToString(cbWarehouse.SelectedValue).Replace("'", "''")
            pstrRoom = Convert.ToString(cbRoom.SelectedValue).Replace("'", "''")
            pstrSQLWhereOpenStmtIn = pstrSQLWhereOpenStmtIn + " AND (Warehouse_Index = '" + pstrWareHouse + "') "
            pstrSQLWhereOpenStmtIn = pstrSQLWhereOpenStmtIn + " AND (Room_Index = '" + pstrRoom + "') "
        End If

        If chkAgeRemain.Checked = True Then
            pstrAgeRemainStart = txtStartDateExp.Text.Trim.Replace("'", "''")
            pstrAgeRemainEnd = txtEndDateExp.Text.Trim.Replace("'", "''")
            ' BETWEEN includes both ends, so the window 0 to 15 keeps rows whose AgeRemain is 0 or
            ' 15.
            pstrSQLWhereOpenStmtIn = pstrSQLWhereOpenStmtIn + " AND (AgeRemain BETWEEN '" + pstrAgeRemainStart + "' AND '" + pstrAgeRemainEnd + "') "
        End If

        Return pstrSQLWhereOpenStmtIn
    End Function

    ''' <summary>
    ''' Joins the SELECT, the filter from BuildWhereStatement, GROUP BY and ORDER BY in that order.
    ''' Balance, weight and tag count are summed for each product, lot, status, age, customer,
    ''' expiry date and location.
    ''' </summary>
    Private Function Set_strSQL() As String
        Dim pstrSQLOpenStmt As String = ""
        Dim pstrSQLWhereOpenStmt As String = ""
        Dim pstrSQLOrderOpenStmt As String = ""
        Dim pstrSortType As String = ""
        Dim pstrSQLGroupByOpenStmt As String = ""

        pstrSQLOpenStmt = pstrSQLOpenStmt + "SELECT SKU_Index,Sku_Id,sum(Qty_Bal) as Qty_Bal ,PLot, ItemStatus_Des,AgeRemain As AgeSum"
        ' Style 103 formats Exp_Date as dd/mm/yyyy for display, while the GROUP BY below uses the
        ' raw column.
        pstrSQLOpenStmt = pstrSQLOpenStmt + ",SKU_Name_th As Product_Name_th,Customer_Name,convert(varchar,Exp_Date,103) as Exp_Date"
        pstrSQLOpenStmt = pstrSQLOpenStmt + " ,Location_Alias,Package_Sku,sum(Weight_Bal) as Weight_Bal,SUM(Numcount) as Tag_No"
        pstrSQLOpenStmt = pstrSQLOpenStmt + "	FROM VIEW_StockAgeSummary_ByTag "

        pstrSQLWhereOpenStmt = BuildWhereStatement()

        ' Every non-aggregated column in the SELECT is listed here, so a new selected column must
        ' be added here too.
        pstrSQLGroupByOpenStmt = pstrSQLGroupByOpenStmt + " group by SKU_Index,Sku_Id,PLot,ItemStatus_Des,AgeRemain,SKU_Name_th,Customer_Name,Exp_Date"
        pstrSQLGroupByOpenStmt = pstrSQLGroupByOpenStmt + "	,Location_Alias,Package_Sku "

        ' The direction applies only to the chosen sort key; the SKU_ID tie-breaker stays
        ' ascending.
        If chkSortOrder.Checked = False Then
            pstrSortType = " ASC "
        Else
            pstrSortType = " DESC "
        End If

        ' The index follows the item order of cbSortBy, so reordering its items changes the sort.
        ' Case 4 orders by the summed Tag_No alias. If no case matches, the statement has no ORDER
        ' BY.
        Select Case cbSortBy.SelectedIndex
            Case 0 'AGE_REMAIN
                pstrSQLOrderOpenStmt = " ORDER BY AgeRemain" + pstrSortType + ", SKU_ID ASC"
            Case 1 'SKU_ID
                pstrSQLOrderOpenStmt = " ORDER BY SKU_ID" + pstrSortType
            Case 2 'SKU_NAME_TH
                pstrSQLOrderOpenStmt = " ORDER BY SKU_Name_th" + pstrSortType + ", SKU_ID ASC"
            Case 3 'ตำแหน่ง
                pstrSQLOrderOpenStmt = " ORDER BY Location_Alias" + pstrSortType + ", SKU_ID ASC"
            Case 4 'Tag No.
                pstrSQLOrderOpenStmt = " ORDER BY TAG_No" + pstrSortType + ", SKU_ID ASC"
        End Select

        pstrSQLOpenStmt = pstrSQLOpenStmt + pstrSQLWhereOpenStmt + pstrSQLGroupByOpenStmt + pstrSQLOrderOpenStmt

        Return pstrSQLOpenStmt
    End Function
End Class
