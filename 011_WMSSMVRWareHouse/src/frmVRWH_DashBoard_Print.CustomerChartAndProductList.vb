' Fills the print dashboard's customer pie chart, its product balance grid and its search filter,
' and opens the report screens. Graph_Customer merges the ms_Location results for the top
' customers and for the rest, then adds one pie series per row through createLabel_LocationType,
' which attaches a label at the same series index. The mouse handler uses that index to hide a
' series and its label together. SetCondition_forSearch builds the AND clauses that Load_Grd
' appends after WHERE (1=1), and SetDEFAULT_CUSTOMER_INDEX presets the customer filter from
' config_CustomSetting.
Imports WMS_SM_Formula
Imports GarteMex
Partial Public Class frmVRWH_DashBoard_Print
    Inherits System.Windows.Forms.Form

#Region "Customer Percentage"

    Private Sub Graph_Customer()
        Try


            ' The chart spans from its own Left offset to the panel's right edge, and the anchor
            ' keeps it stretching with the panel after this.
            C1Chart_LocationType.Width = pnlGraph_Customer.Width - C1Chart_LocationType.Left
            C1Chart_LocationType.Height = pnlGraph_Customer.Height
            C1Chart_LocationType.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left


            Dim A As C1.Win.C1Chart.Area
            Dim _colorR, _colorG, _colorB As Integer

            Dim cDS As C1.Win.C1Chart.ChartData
            With C1Chart_LocationType

                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None


                With .Header
                    .Text = "สัดส่วนลูกค้า"
                    .Style.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
                    .Style.BackColor = Color.White
                    .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
                    .Style.Border.Thickness = 0
                End With

                With .Legend
                    .Compass = C1.Win.C1Chart.CompassEnum.East
                    .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
                    .Style.Border.Color = Color.CadetBlue
                    .Style.Border.Thickness = 0
                    .Style.Font = New System.Drawing.Font("Tahoma", 8)
                    .Style.HorizontalAlignment = C1.Win.C1Chart.AlignHorzEnum.Far
                    .Text = ""
                    .Visible = True
                End With

                A = .ChartArea
                A.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
                A.Style.Border.Thickness = 0


                With .ChartLabels.DefaultLabelStyle
                    .BackColor = SystemColors.Info
                    .Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Rounded
                End With

                With .ChartGroups.Group0
                    .ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Pie
                    .Pie.OtherOffset = 0
                    .Pie.Start = 55

                    cDS = .ChartData

                    ' Clearing the series first means each drawn slice comes from this run's rows
                    ' only.
                    .ChartData.SeriesList.Clear()


                    Dim SumCarCost As Double = 0
                    Dim TotalCarCost As Double = 0
                    Dim Cnt As Integer = 0


                    ' These starting colours are replaced by random ones for each row before any
                    ' slice is drawn.
                    _colorR = 50
                    _colorG = 100
                    _colorB = 200

                    'Query ลูกค้าที่ใช้พื้นที่มากที่สุด 4 ลำดับ
                    Dim DT As New DataTable
                    Dim ms_Location As New ms_Location(ms_Location.enuOperation_Type.Search)
                    Dim _Top4Customer As String

                    ' The returned string is passed to the NotTop4 search as its third argument,
                    ' while the rows themselves are read from GetDataTable.
                    _Top4Customer = ms_Location.Search_SpacUse_ByCustomer_Top4(cboWareHouse.SelectedValue, cboRoom.SelectedValue)

                    DT = ms_Location.GetDataTable
                    'Query ที่เหลือทั้งหมด
                    Dim ms_Location1 As New ms_Location(ms_Location.enuOperation_Type.Search)
                    Dim dtNotTop4 As New DataTable
                    ms_Location1.Search_SpacUse_ByCustomer_NotTop4(cboWareHouse.SelectedValue, cboRoom.SelectedValue, _Top4Customer)
                    dtNotTop4 = ms_Location1.GetDataTable
                    'Merge ข้อมูล 2 กลุ่ม
                    DT.Merge(dtNotTop4)

                    ' With no rows the chart keeps its header and an empty, cleared series list.
                    If DT.Rows.Count = 0 Then Exit Sub

                    ' The filter "1=1" selects every row. Each slice is its row's share of this
                    ' total, so the slices add up to about 100 whatever scale Percent_All_Customer
                    ' uses.
                    TotalCarCost = DT.Compute("SUM(Percent_All_Customer)", "1=1")
                    For Each R As DataRow In DT.Rows
                        Dim Customer_Name As String = R("Customer_Name").ToString
                        Dim Customer_Cost As Double = 0

                        ' Example: rows of 30 and 10 give a total of 40, so the first slice is 30
                        ' / 40 * 100 = 75. The value is rounded to two decimals through the format
                        ' string, so 1 / 3 of the total becomes 33.33.
                        SumCarCost = Format(CDbl(R("Percent_All_Customer").ToString) / TotalCarCost * 100, "#,##0.##")

                        ' Rnd is in [0, 1), so 255 * Rnd() + 1 is in [1, 256) and Int gives 1 to
                        ' 255, which is a valid FromArgb channel.
                        _colorR = Int(255 * Rnd() + 1)
                        _colorG = Int(255 * Rnd() + 1)
                        _colorB = Int(255 * Rnd() + 1)
                        ' Cnt is the index of the series this call adds, because each call appends
                        ' exactly one series to the cleared list.
                        createLabel_LocationType(SumCarCost, System.Drawing.Color.FromArgb(_colorR, _colorG, _colorB), cDS, SumCarCost, Cnt, Customer_Name)
                        Cnt += 1
                    Next
                End With


            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds one pie slice as a series holding a single point whose Y value is the percent. It then
    ''' attaches a label by data index to group 0, the given series Index and point 0. Index must
    ''' equal the new series' position for the label to sit on its own slice.
    ''' </summary>
    Private Sub createLabel_LocationType(ByVal SliceValue As Integer, ByVal ColorValue As Color, ByVal dat As C1.Win.C1Chart.ChartData, ByVal Percent As String, ByVal Index As Integer, ByVal Name As String)
        Try
            Dim ds As C1.Win.C1Chart.ChartDataSeries
            ds = dat.SeriesList.AddNewSeries
            ds.PointData.Length = 1
            ' In a pie each series is one slice, so only the Y value (the slice size) matters; X
            ' is fixed at 1.
            ds.PointData(0) = New PointF(1, CSng(CDbl(Percent)))
            ds.LineStyle.Color = ColorValue
            ds.Label = Name.ToString
            ds.Tag = Name

            Dim lbl As C1.Win.C1Chart.Label
            Dim ap As C1.Win.C1Chart.AttachMethodData
            lbl = Me.C1Chart_LocationType.ChartLabels.LabelsCollection.AddNewLabel()
            lbl.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex
            lbl.Name = Name
            ap = lbl.AttachMethodData
            ap.GroupIndex = 0
            ap.PointIndex = 0
            ap.SeriesIndex = Index
            ' The percent is formatted again for display, so 33.33 shows as "33.33%".
            lbl.Text = Format(CDbl(Percent), "#,##0.##") & "%"
            lbl.Compass = C1.Win.C1Chart.LabelCompassEnum.West
            lbl.Connected = True
            lbl.Offset = 10
            lbl.Visible = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' A left click on a legend entry hides or shows that series together with its label. A left
    ''' click on a slice pulls the slice out by 40 or puts it back at 0.
    ''' </summary>
    Private Sub c1Chart1_LocationType_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1Chart_LocationType.MouseUp
        Try
            Dim ch As C1.Win.C1Chart.C1Chart = CType(sender, C1.Win.C1Chart.C1Chart)
            If e.Button.Equals(System.Windows.Forms.MouseButtons.Left) Then

                Dim ls As Integer = -1, ser As Integer = -1, pt As Integer = -1, gr As Integer = -1
                Dim cg As C1.Win.C1Chart.ChartGroup = ch.ChartGroups(0)
                Dim sd As C1.Win.C1Chart.ChartDataSeries = Nothing
                Dim region As C1.Win.C1Chart.ChartRegionEnum = ch.ChartRegionFromCoord(e.X, e.Y)

                If region.Equals(C1.Win.C1Chart.ChartRegionEnum.Legend) Then
                    ' SeriesFromCoord fills ser with the index of the legend entry under the
                    ' pointer and returns False when there is none.
                    If ch.Legend.SeriesFromCoord(e.X, e.Y, ls, ser) Then
                        sd = cg.ChartData.SeriesList(ser)
                        sd = cg.ChartData.SeriesList(ser)

                        ' The label is fetched by the series index, matching the index
                        ' createLabel_LocationType gave it through AttachMethodData.
                        Dim label As C1.Win.C1Chart.Label = C1Chart_LocationType.ChartLabels.LabelsCollection(ser)

                        If sd.Display.Equals(C1.Win.C1Chart.SeriesDisplayEnum.Show) Then
                            sd.Display = C1.Win.C1Chart.SeriesDisplayEnum.Hide
                            label.Visible = False
                        Else
                            sd.Display = C1.Win.C1Chart.SeriesDisplayEnum.Show
                            label.Visible = True
                        End If

                    End If

                    ' The legend click is fully handled, so the slice hit test below is skipped.
                    Exit Sub
                End If




                If cg.CoordToDataIndex(e.X, e.Y, C1.Win.C1Chart.CoordinateFocusEnum.YCoord, ser, pt, gr) Then

                    ' Only group 0 is drawn, and negative indexes mean no slice was hit.
                    If gr = 0 AndAlso ser >= 0 AndAlso pt >= 0 Then
                        sd = cg.ChartData.SeriesList(ser)

                        Dim ssOffset As Integer = sd.Offset

                        ' Example: a slice at offset 0 moves out to 40, and a slice at 40 (or any
                        ' other nonzero value) returns to 0.
                        If ssOffset = 0 Then
                            ssOffset = 40
                        Else
                            ssOffset = 0
                        End If

                        sd.Offset = ssOffset
                    End If

                End If

            End If
        Catch ex As Exception
            ' The handler shows the error instead of rethrowing it, so a failed click does not end
            ' the event loop.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' pSQL is placed right after WHERE (1=1), so it must begin with AND, as the output of
    ''' SetCondition_forSearch does. Three LEFT JOIN subqueries total reserved, open purchase and
    ''' sales quantities per Sku_Index for status 2 headers. The CASE expressions turn a SKU with no
    ''' match into 0 instead of NULL.
    ''' </summary>
    Public Sub Load_Grd(ByVal pSQL As String)
        Try
            Dim cls As New SQLCommands
            Dim dt As New DataTable

            Dim stmt As String = ""
            stmt = " SELECT Sku_Id,Product_Name_Th, Product_Name_en, Sum(Qty_Bal) As Qty_Bal, Package_sku, Sum(Qty_Item_Bal) As Qty_Item_Bal, Item_Package,Sum(Weight_Bal) As Weight_Bal,Sum(Volume_Bal) As Volume_Bal,Sum(OrderItem_Price_Bal) As OrderItem_Price_Bal, PLot, ItemStatus_Des ,PO_No ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,str5"
            stmt &= " , Reserve_Qty = "
            stmt &= "         CASE WHEN Reserve.Reserve_Qty IS NULL  THEN 0 "
            stmt &= "         ELSE Reserve.Reserve_Qty "
            stmt &= "         End"
            stmt &= ",  PO_Qty = "
            stmt &= "         CASE WHEN PO.PO_Qty IS NULL  THEN 0 "
            stmt &= "         ELSE PO.PO_Qty"
            stmt &= "         End"
            stmt &= ",  SO_Qty = "
            stmt &= "         CASE WHEN SO.SO_Qty IS NULL  THEN 0 "
            stmt &= "         ELSE SO.SO_Qty"
            stmt &= "         End"
            stmt &= " FROM VIEW_LocationBalance  VL LEFT JOIN "
            stmt &= "( "
            stmt &= "   SELECT sum(Qty) As Reserve_Qty ,Sku_Index "
            stmt &= "   FROM tb_Reserve  INNER JOIN tb_ReserveLocation  ON"
            stmt &= "      tb_Reserve.Reserve_Index = tb_ReserveLocation.Reserve_Index"
            stmt &= "  Where  tb_Reserve.Status = 2 "
            stmt &= "   GROUP BY tb_ReserveLocation.Sku_Index ) Reserve ON VL.Sku_Index = Reserve.Sku_Index  LEFT JOIN "
            stmt &= " ( "
            ' The open PO quantity is ordered minus received, e.g. 100 ordered and 60 received
            ' gives 40.
            stmt &= "   SELECT sum(Qty - Received_Qty) As PO_Qty ,Sku_Index "
            stmt &= "   FROM tb_PurchaseOrder INNER JOIN tb_PurchaseOrderItem ON"
            stmt &= "       tb_PurchaseOrder.PurchaseOrder_Index = tb_PurchaseOrderItem.PurchaseOrder_Index"
            stmt &= "  Where tb_PurchaseOrder.Status = 2  "
            stmt &= "   GROUP BY tb_PurchaseOrderItem.Sku_Index )  PO ON VL.Sku_Index = PO.Sku_Index LEFT JOIN "
            stmt &= " ( "
            stmt &= "  SELECT sum(Qty) as SO_Qty,Sku_Index   "
            stmt &= "     FROM tb_SalesOrder inner Join tb_SalesOrderItem ON"
            stmt &= "  tb_SalesOrder.SalesOrder_Index = tb_SalesOrderItem.SalesOrder_Index"
            stmt &= "  WHERE tb_SalesOrder.Status = 2 "
            stmt &= "  GROUP BY tb_SalesOrderItem.Sku_Index  )  SO  ON VL.Sku_Index = SO.Sku_Index   "

            stmt &= " WHERE (1=1) " & pSQL
            ' Only balance lines with stock left are listed.
            stmt &= " AND (Qty_Bal > 0) "
            ' The joined quantities appear unaggregated in the SELECT, so they must also be in the
            ' GROUP BY.
            stmt &= " GROUP BY Sku_Id, Product_Name_en,Product_Name_th, Package_sku, PLot,PO_No, ItemStatus_Des,Item_Package ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,Reserve_Qty  ,PO.PO_Qty,str5,SO.SO_Qty  "
            stmt &= " ORDER BY Sku_Id, Plot, ItemStatus_Des ASC"

            cls.SQLComand(stmt)
            dt = cls.DataTable

            ' With auto generation off, the grid shows only its designed columns, bound by their
            ' DataPropertyName.
            grdProductList.AutoGenerateColumns = False
            grdProductList.DataSource = dt

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    'Search SQL 
    Public Function SetCondition_forSearch() As String
        ' Each check box or combo adds one AND clause, and a combo value of "-11" adds none. The
        ' warehouse and room clauses are always added.
        Try
            SetCondition_forSearch = ""
            If chkCustomer.Checked = True Then SetCondition_forSearch &= " AND (Customer_Index ='" & txtCustomerID.Tag & "') "
            If cboProductType.SelectedValue <> "-11" Then SetCondition_forSearch &= " AND (ProductType_Index ='" & cboProductType.SelectedValue & "') "
            If cboItemStatus.SelectedValue <> "-11" Then SetCondition_forSearch &= " AND (ItemStatus_Index ='" & cboItemStatus.SelectedValue & "') "
            SetCondition_forSearch &= " AND (Warehouse_Index ='" & _WareHouse_Index & "') "
            SetCondition_forSearch &= " AND (Room_Index ='" & _Room_Index & "') "

            If chkMfgDate.Checked = True Then
                ' Both dates are written as yyyy/MM/dd, and BETWEEN includes both ends of the
                ' range.
                SetCondition_forSearch &= " AND (Mfg_Date between '" & dtpFromDate_M.Value.ToString("yyyy/MM/dd") & "' AND '" & dtpToDate_M.Value.ToString("yyyy/MM/dd") & "')"
            End If

            If chkExpDate.Checked = True Then
                SetCondition_forSearch &= " AND (Exp_Date between '" & dtpFromDate_Ex.Value.ToString("yyyy/MM/dd") & "' AND '" & dtpToDate_Ex.Value.ToString("yyyy/MM/dd") & "')"
            End If
            ' The SKU keeps its quotes by doubling them. The Other and Reference texts have quotes
            ' replaced with spaces and are matched as prefixes.
            If chkSku.Checked = True Then SetCondition_forSearch &= " AND (Sku_Id ='" & txtSKUID.Text.Replace("'", "''") & "') "
            If chkOther1.Checked = True Then
                ' The column name comes from the combo value. Example: value Ref_No1 and text "AB"
                ' give " And Ref_No1 like 'AB%' ".
                If cboOther1.SelectedValue <> "-11" Then SetCondition_forSearch &= " And " & cboOther1.SelectedValue.ToString & " like '" & txtOther1.Text.Trim.Replace("'", " ") & "%' "
            End If
            If chkReference.Checked = True Then
                If cboReference.SelectedValue <> "-11" Then SetCondition_forSearch &= " And " & cboReference.SelectedValue.ToString & " like '" & txtReference.Text.Trim.Replace("'", " ") & "%' "
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' When a default customer row exists, the customer filter is ticked. Customer_Index goes into
    ''' Tag, which SetCondition_forSearch reads, and Customer_Id goes into Text for display.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim _config_CustomSetting As New config_CustomSetting
        Dim _DataTable As New DataTable
        Try

            _config_CustomSetting.GetDEFAULT_CUSTOMER_INDEX()
            _DataTable = _config_CustomSetting.DataTable
            If _DataTable.Rows.Count > 0 Then
                chkCustomer.Checked = True
                txtCustomerID.Tag = _DataTable.Rows(0).Item("Customer_Index").ToString
                txtCustomerID.Text = _DataTable.Rows(0).Item("Customer_Id").ToString
            End If

        Catch ex As Exception
            ' Errors are shown in a message box instead of being thrown to the caller.
            Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            _DataTable = Nothing
            _config_CustomSetting = Nothing
        End Try
    End Sub

    Private Sub lsvReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvReport.Click
        Try
            Dim cls_Object
            cls_Object = New Object
            ' The Tag of the selected item picks the report form. With no item selected,
            ' SelectedItems(0) throws, and the error is shown by the Catch.
            Select Case lsvReport.SelectedItems(0).Tag
                Case "frmPurchaseOrderSummay"
                    cls_Object = New frmPurchaseOrderSummay_VR
                    cls_Object.ShowDialog()
                Case "frmSaleOrderSummay"
                    cls_Object = New frmSaleOrderSummay_VR
                    cls_Object.ShowDialog()
                Case "frmOrderSummary"
                    cls_Object = New frmOrderSummary_VR
                    cls_Object.ShowDialog()
                Case "frmWithdrawSummary"
                    cls_Object = New frmWithdrawSummary_VR
                    cls_Object.ShowDialog()
                Case "frmInOutDailyBalance"
                    cls_Object = New frmInOutDailyBalance_VR
                    cls_Object.ShowDialog()
                Case "frmSpaceUtilization"
                    cls_Object = New frmSpaceUtilization_VR
                    cls_Object.ShowDialog()
                Case "frmStockAgingAnalysis"
                    cls_Object = New frmStockAgingAnalysis_VR
                    cls_Object.ShowDialog()
            End Select
            ' Each report form is disposed after its modal dialog closes. An unmatched tag leaves
            ' a plain Object, so nothing is shown or disposed.
            If TypeOf cls_Object Is IDisposable Then CType(cls_Object, IDisposable).Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub lblSeach_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblSeach.Click
        Try
            ' Each click flips the search panel between shown and hidden.
            pnlSeach.Visible = Not pnlSeach.Visible
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    Public Enum Layout_Type
        Lock = 1
        Door = 2
        Floor = 3
        SideWork = 4
        Room = 5
        Image = 6
    End Enum
End Class
