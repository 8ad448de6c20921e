' Shows a grid of sales orders with one column per sub-route, and lets the user open an order's
' withdraw details or start a bill load for a chosen sub-route. On load, the route and sub-route
' combo boxes are filled before getSO runs, because getSO builds its filter through setStrWhere,
' which reads cboRoute. getSO stores "status,SalesOrder_index" in each filled cell's Tag. setcolor
' reads the status half of that Tag and the double-click handler reads the index half. Helper
' methods rethrow errors, and the event handlers show them through W_Language.W_MSG_Error.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master

Public Class frmBillLoad_View

    Private Sub frmSO_Transport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The sales order date filter starts switched on, so the first search is limited to
            ' the dtpBeginDate and dtpEndDate range.
            chk_Salesorder_date.Checked = True
            getComboSubRoute()
            ' Columns are added by hand in getSO, one per sub-route, so automatic column
            ' generation is turned off.
            dgSO_SubRoute.AutoGenerateColumns = False
            getComboRoute()
            getSO()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message())
        End Try


    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch: each column is a sub-route that has at least one matching
    ''' order, and each column's cells are filled from row 0 downward. The grid grows to the longest
    ''' column. For example, with 3 orders in sub-route A and 1 in sub-route B, there are 3 rows,
    ''' and B's rows 1 and 2 are left without a Tag.
    ''' </summary>
    Private Sub getSO()
        Try
            dgSO_SubRoute.Columns.Clear()
            dgSO_SubRoute.Rows.Clear()
            Dim msSubRoute = New ms_SubRoute(ms_SubRoute.enuOperation_Type.SEARCH)
            ' Only sub-routes whose status_Id is not -1 can become columns, and columns follow the
            ' order of this table.
            msSubRoute.GetSubRoute_BystrAnd(" AND status_Id not in (-1)")
            Dim dt As New DataTable
            dt = msSubRoute.GetDataTable
            Dim iCount As Integer
            Dim dr() As DataRow
            Dim objSalesOrder As New tb_SalesOrder_Transport
            Dim strwhere As String = setStrWhere()
            objSalesOrder.getBillLoad_view(strwhere)
            Dim dtSalesOrder As New DataTable
            dtSalesOrder = objSalesOrder.GetDataTable
            ' The count is the total number of matching orders, including any whose sub-route is
            ' not among the loaded sub-routes and so never appears in the grid.
            lblCount.Text = "จำนวนทั้งหมด " & dtSalesOrder.Rows.Count.ToString & " รายการ"
            iCount = 0
            For Each r1 As DataRow In dt.Rows
                dr = dtSalesOrder.Select(" SubRoute_Index ='" & r1("SubRoute_Index").ToString() & "' ")
                If dr.Length > 0 Then
                    dgSO_SubRoute.Columns.Add(r1("SubRoute_Index").ToString(), r1("Description").ToString())
                End If
                ' Resetting the counter per sub-route makes each column start at the top row.
                iCount = 0
                For Each r As DataRow In dr
                    ' A row is added only when this column runs past the rows created for earlier
                    ' columns.
                    If iCount > dgSO_SubRoute.Rows.Count() - 1 Then
                        dgSO_SubRoute.Rows.Add()
                    End If
                    ' The cell text has the form "SalesOrder_No ( sum_Volume :
                    ' pick/handover/complete )", using the three withdraw counts.
                    dgSO_SubRoute.Rows(iCount).Cells(r1("SubRoute_Index").ToString()).Value = (r("SalesOrder_No").ToString() & " ( " & r("sum_Volume").ToString() & " : " & r("Count_Withdraw_Pick").ToString() & "/" & r("Count_Withdraw_Handover").ToString() & "/" & r("Count_Withdraw_Comple").ToString() & " )")
                    ' setcolor and the double-click handler depend on this exact comma-separated
                    ' "status,index" format.
                    dgSO_SubRoute.Rows(iCount).Cells(r1("SubRoute_Index").ToString()).Tag = (r("status").ToString() & "," & r("SalesOrder_index").ToString())
                    iCount += 1
                Next
                dr = Nothing
            Next
            setcolor()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Colours every cell by the status before the first comma of its Tag: 2 is green-yellow, 5 is
    ''' green, 6 is yellow, and other statuses are gray. Cells with no Tag, which are the padding
    ''' below shorter columns, are also gray.
    ''' </summary>
    Private Sub setcolor()
        Try
            Dim strStatus As String = ""
            For iCol As Integer = 0 To dgSO_SubRoute.Columns.Count() - 1
                For iRow As Integer = 0 To dgSO_SubRoute.Rows.Count() - 1
                    If dgSO_SubRoute.Rows(iRow).Cells(iCol).Tag IsNot Nothing Then
                        strStatus = dgSO_SubRoute.Rows(iRow).Cells(iCol).Tag.ToString()
                        strStatus = strStatus.Split(",")(0)
                        Select Case strStatus
                            Case "1"
                                dgSO_SubRoute.Rows(iRow).Cells(iCol).Style.BackColor = Color.White
                            Case "2", "1"
                                dgSO_SubRoute.Rows(iRow).Cells(iCol).Style.BackColor = Color.GreenYellow
                            Case "5"
                                dgSO_SubRoute.Rows(iRow).Cells(iCol).Style.BackColor = Color.Green
                            Case "6"
                                dgSO_SubRoute.Rows(iRow).Cells(iCol).Style.BackColor = Color.Yellow
                            Case Else
                                dgSO_SubRoute.Rows(iRow).Cells(iCol).Style.BackColor = Color.Gray
                        End Select
                    Else
                        dgSO_SubRoute.Rows(iRow).Cells(iCol).Style.BackColor = Color.Gray
                    End If
                Next
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Binds all sub-routes, with no extra condition, to cboSubRoute and appends a row whose index
    ''' is "-11".
    ''' </summary>
    Private Sub getComboSubRoute()
        Dim SubRoute = New ms_SubRoute(ms_SubRoute.enuOperation_Type.SEARCH)
        Dim Dt As New DataTable
        Try
            SubRoute.GetSubRoute_BystrAnd("")
            Dt = SubRoute.DataTable()
            Dim rnew As DataRow
            rnew = Dt.NewRow
            rnew("SubRoute_Index") = "-11"
            rnew("Description") = "ไม่ระบุ"
            Dt.Rows.Add(rnew)
            cboSubRoute.BeginUpdate()
            With cboSubRoute
                .DisplayMember = "Description"
                .ValueMember = "SubRoute_Index"
                .DataSource = Dt
            End With
            cboSubRoute.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            SubRoute = Nothing
            Dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the sub-route selected in cboSubRoute. If no row comes back, no form opens.
    ''' </summary>
    Private Sub btnBill_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBill_Load.Click
        Try
            Dim ms = New WMS_STD_Master_Datalayer.ms_SubRoute(WMS_STD_Master_Datalayer.ms_SubRoute.enuOperation_Type.SEARCH)
            Dim dt = New DataTable
            ms.GetSubRoute_BystrAnd(" AND SubRoute_Index='" & cboSubRoute.SelectedValue & "' ")
            dt = ms.DataTable()
            If dt.Rows.Count > 0 Then


                ' The bill load form opens modally in ADD mode, carrying the route and sub-route
                ' of the selected sub-route.
                Dim ObjTransportBillLoad As New frmTransportBillLoad(frmTransportBillLoad.Manifest_Mode.ADD)
                ObjTransportBillLoad.Route_Index = dt.Rows(0)("Route_Index").ToString()
                ObjTransportBillLoad.SubRoute_Index = dt.Rows(0)("SubRoute_Index").ToString()

                ObjTransportBillLoad.rdbCustomer.Checked = True

                ObjTransportBillLoad.ShowDialog()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message())
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getSO()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Builds the condition text passed to getBillLoad_view. Every optional part starts with "
    ''' AND", and the fixed process and status conditions are always appended at the end, so the
    ''' result is never empty.
    ''' </summary>
    Private Function setStrWhere()
        Try
            Dim strWhere As String = ""
            Dim sSDate As String
            Dim sEDate As String
            Dim sSDate_ex As String
            Dim sEDate_ex As String
            If chk_Salesorder_date.Checked = True Then
                ' Both dates are written as yyyy/MM/dd. The start gets 00:00:00 and the end gets
                ' 23:59:59, so each bound is a full day.
                sSDate = Format(dtpBeginDate.Value(), "yyyy/MM/dd").ToString() & " 00:00:00"
                sEDate = Format(dtpEndDate.Value(), "yyyy/MM/dd").ToString() & " 23:59:59"

                strWhere = " AND ((SalesOrder_Date >= '" & sSDate & "') AND (SalesOrder_Date < '" & sEDate & "'))"
            End If
            If chkExpected_Delivery_Date.Checked = True Then
                sSDate_ex = Format(dtpBeginDate_ex.Value(), "yyyy/MM/dd").ToString() & " 00:00:00"
                sEDate_ex = Format(dtpEndDate_ex.Value(), "yyyy/MM/dd").ToString() & " 23:59:59"

                strWhere += " AND ((Expected_Delivery_Date >= '" & sSDate_ex & "') AND (Expected_Delivery_Date < '" & sEDate_ex & "'))"
            End If
            If chkCus.Checked = True Then
                If txtcus.Text <> "" Then
                    ' The customer filter is a prefix match, and any single quote in the text is
                    ' doubled inside the SQL literal. An empty box adds no condition even when the
                    ' checkbox is ticked.
                    strWhere += " AND (Customer_Name Like '" & txtcus.Text.Replace("'", "''") & "%') "
                End If
            End If
            If chkRoute.Checked() Then
                ' "-11" is the extra row appended by getComboRoute, and it means no route filter.
                If cboRoute.SelectedValue <> "-11" Then
                    strWhere += " AND (Route_Index =  '" & cboRoute.SelectedValue & "') "
                End If
            End If

            ' Only orders with Process_Id 10, a Status_Manifest of 1, 7 or 2, and a Status outside
            ' 1, -1, 5 and 4 are listed.
            strWhere += " AND (Process_Id=10)  AND Status_Manifest in ( 1,7,2) AND Status NOT IN (1,-1,5,4)"

            Return strWhere
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub rdbSO_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dtpBeginDate.Visible = True
        dtpEndDate.Visible = True
        txtcus.Visible = False
        txtcus.Text = ""
        lbl_to.Visible = True
    End Sub

    Private Sub rdbSO_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dtpBeginDate.Visible = False
        dtpEndDate.Visible = False
        lbl_to.Visible = False
        txtcus.Visible = True
        txtcus.Text = ""
    End Sub

    ''' <summary>
    ''' Pressing Enter in the customer box runs the same search as the Search button.
    ''' </summary>
    Private Sub txtKeySearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcus.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                getSO()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Binds all routes to cboRoute and appends a row with index "-11".
    ''' </summary>
    Private Sub getComboRoute()
        Dim ObjSubRoute = New ms_Route(ms_Route.enuOperation_Type.SEARCH)
        Dim Dt As New DataTable
        Try
            ObjSubRoute.GetAllAsDataTable()
            Dt = ObjSubRoute.DataTable()
            Dim rnew As DataRow
            rnew = Dt.NewRow
            rnew("Route_Index") = "-11"
            rnew("Description") = "ไม่ระบุ"
            Dt.Rows.Add(rnew)
            cboRoute.BeginUpdate()
            With cboRoute
                .DisplayMember = "Description"
                .ValueMember = "Route_Index"
                .DataSource = Dt
            End With
            cboRoute.EndUpdate()
            cboRoute.SelectedIndex = 0
            ' The appended "-11" row is last, so the combo ends up selected on it, and setStrWhere
            ' then adds no route filter.
            cboRoute.SelectedIndex = cboRoute.Items.Count - 1
        Catch ex As Exception
            Throw ex
        Finally
            ObjSubRoute = Nothing
            Dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Cells without a Tag, which are the padding cells, do nothing on double-click.
    ''' </summary>
    Private Sub dgSO_SubRoute_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSO_SubRoute.DoubleClick
        Try
            If dgSO_SubRoute.CurrentCell.Tag IsNot Nothing Then


                Dim frm_SO_WithdrawActive As New frm_SO_WithdrawActive
                Dim strSO_Index As String = ""
                strSO_Index = dgSO_SubRoute.CurrentCell.Tag


                ' The second part of the Tag is the SalesOrder_index that getSO stored. It is
                ' passed to frm_SO_WithdrawActive as SO_Index, and that form is shown modally.
                strSO_Index = strSO_Index.Split(",")(1)
                frm_SO_WithdrawActive.SO_Index = strSO_Index
                frm_SO_WithdrawActive.ShowDialog()

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message())
        End Try
    End Sub
End Class
