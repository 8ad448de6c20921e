' Builds three pie charts on the warehouse dashboard and fills its product grid. Graph_ProductType
' and Graph_Customer each run a top-four query and a query for the rest. They merge the two
' tables, turn each row into a share of the summed percentages, and hand it to a createLabel
' helper. That helper adds a one-point series and a percent label bound to it. The three MouseUp
' handlers work the same way: a legend click hides or shows a slice with its label, and a slice
' click pulls it out or back. Load_Grd binds a filtered stock-balance query to grdProductList.
Imports WMS_STD_Master
Imports WMS_STD_VRWareHouse.Visual_Warehouse
Imports WMS_STD_Master_Datalayer
Imports C1.Win.C1Chart
Imports WMS_STD_Formula
Partial Public Class frmVRWH_DashBoard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one pie slice to c1Chart_Status as a new series holding a single point whose Y value is
    ''' SliceValue. It also adds a label attached to that point. Index is treated as one-based: the
    ''' label is tied to series Index - 1, so the first call must pass 1 for the label to land on
    ''' the first slice.
    ''' </summary>
    Private Sub createLabel_Status(ByVal SliceValue As Integer, ByVal ColorValue As Color, ByVal dat As ChartData, ByVal Percent As String, ByVal Index As Integer, ByVal Name As String)
        Try
            ' Each slice is its own series. Series order therefore matches call order, and the
            ' legend shows one entry per slice.
            Dim Ser As Global.C1.Win.C1Chart.ChartDataSeries = dat.SeriesList.AddNewSeries
            Ser.PointData.Length = 1
            Ser.PointData(0) = New PointF(1, SliceValue)
            Ser.LineStyle.Color = ColorValue
            Ser.Label = Name
            ' Labels are appended in the same order as series. The MouseUp handler relies on this,
            ' because it looks up the label by the series index.
            Dim L As Label = c1Chart_Status.ChartLabels.LabelsCollection.AddNewLabel
            L.AttachMethod = AttachMethodEnum.DataIndex
            L.Name = Name
            Dim ADD As AttachMethodData = L.AttachMethodData
            ' The label follows point 0 of the chosen series in group 0. The slice is redrawn or
            ' offset, and the label moves with it.
            ADD.GroupIndex = 0 : ADD.PointIndex = 0 : ADD.SeriesIndex = Index - 1
            ' Percent must be a string that CDbl can parse. For example, "33.333" becomes "33.33%"
            ' and "50" becomes "50%".
            L.Text = Format(CDbl(Percent), "#,##0.##") & "%"

            ' The label sits east of its slice, joined to it by a connector line, 10 pixels away.
            L.Compass = LabelCompassEnum.East
            L.Connected = True
            L.Offset = 10
            L.Visible = True
        Catch ex As Exception
            ' Errors go back to the caller.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Left-clicks on the status chart are handled in one of two ways. A click on a legend entry
    ''' toggles that series and its label between shown and hidden. A click on a slice toggles that
    ''' slice's offset.
    ''' </summary>
    Private Sub c1Chart1_Status_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1Chart_Status.MouseUp
        Try
            Dim _sender As C1Chart = CType(sender, C1Chart)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The indexes start at -1 so that an unmatched lookup leaves them at -1. They are
                ' then rejected by the >= 0 checks below.
                Dim pointIndex As Integer = -1, seriesIndex As Integer = -1, groupIndex As Integer = -1, legendIndex As Integer = -1
                Dim chartGroup As ChartGroup = _sender.ChartGroups(0)
                Dim ser As ChartDataSeries = Nothing
                Dim region As ChartRegionEnum = _sender.ChartRegionFromCoord(e.X, e.Y)
                If region = ChartRegionEnum.Legend Then
                    If _sender.Legend.SeriesFromCoord(e.X, e.Y, legendIndex, seriesIndex) Then
                        ser = chartGroup.ChartData.SeriesList(seriesIndex)
                        ' The label is fetched by series index, which is only correct while labels
                        ' and series were added in the same order.
                        Dim L As Label = c1Chart_Status.ChartLabels.LabelsCollection(seriesIndex)
                        If ser.Display = SeriesDisplayEnum.Showing Then
                            ser.Display = SeriesDisplayEnum.Hidden
                            L.Visible = False
                        Else
                            ser.Display = SeriesDisplayEnum.Showing
                            L.Visible = True
                        End If
                    End If
                    ' Legend clicks end here whether or not an entry was hit, so they never reach
                    ' the slice-offset logic.
                    Return
                End If
                ' The call maps the click to a series, point and group. The result is used only
                ' when it lands on a real point in group 0.
                If chartGroup.CoordToDataIndex(e.X, e.Y, CoordinateFocusEnum.YCoord, seriesIndex, pointIndex, groupIndex) Then
                    If groupIndex = 0 AndAlso seriesIndex >= 0 AndAlso pointIndex >= 0 Then
                        ser = chartGroup.ChartData.SeriesList(seriesIndex)
                        Dim offs As Integer = ser.Offset
                        ' Toggles between 0 and 40. A slice at rest is pulled out by 40, and any
                        ' nonzero offset is reset to 0, so a second click puts it back.
                        If offs = 0 Then
                            offs = 40
                        Else
                            offs = 0
                        End If
                        ser.Offset = offs
                    End If
                End If
            End If

        Catch ex As Exception
            ' Handler errors are reported through W_MSG_Error instead of propagating, so a failed
            ' click does not end the event loop.
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sizes and styles C1Chart_ProductType, then rebuilds its pie from product-type data for the
    ''' selected warehouse and room. The top four product types come from one query and the rest
    ''' from a second query. Each row's Percent_All_ProductType becomes a slice sized by its share
    ''' of the total.
    ''' </summary>
    Private Sub Graph_ProductType()
        Try
            ' The chart stretches from its current left edge to the right edge of
            ' pnlGraph_ProductType and takes the panel's full height. The anchors then keep it
            ' filling the panel on resize.
            C1Chart_ProductType.Width = Me.pnlGraph_ProductType.Width - C1Chart_ProductType.Left
            C1Chart_ProductType.Height = Me.pnlGraph_ProductType.Height
            C1Chart_ProductType.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
            C1Chart_ProductType.Style.Border.BorderStyle = BorderStyleEnum.None
            'header  
            Dim hdr As Title = C1Chart_ProductType.Header
            hdr.Text = "สัดส่วนประเภทสินค้า"

            hdr.Style.Font = New Font("Tahoma", 8, FontStyle.Bold)
            hdr.Style.BackColor = Color.White
            hdr.Style.Border.BorderStyle = BorderStyleEnum.None

            hdr.Style.Border.Thickness = 0
            'footer
            Dim ftr As Title = C1Chart_ProductType.Footer
            ftr.Text = ""
            ftr.Style.Font = New Font("Tahoma", 8, FontStyle.Regular)

            ' Places the footer at a fixed X of 10, with a Y of -1 handed to the chart.
            ftr.LocationDefault = New Point(10, -1) 'footer
            'legend 
            Dim leg As Legend = C1Chart_ProductType.Legend
            ' The legend sits above the pie. A click on one of its entries is what the MouseUp
            ' handler uses to hide or show slices.
            leg.Compass = CompassEnum.North

            leg.Style.Border.BorderStyle = BorderStyleEnum.None
            leg.Style.Border.Color = Color.CadetBlue
            leg.Style.Border.Thickness = 0

            leg.Style.Font = New Font("Tahoma", 8)
            leg.Style.HorizontalAlignment = AlignHorzEnum.Far
            leg.Text = ""
            leg.Visible = True
            'chartarea
            Dim chartArea As Area = C1Chart_ProductType.ChartArea
            chartArea.Style.Border.BorderStyle = BorderStyleEnum.None
            chartArea.Style.Border.Thickness = 0
            ' Labels
            C1Chart_ProductType.ChartLabels.DefaultLabelStyle.BackColor = SystemColors.Info
            C1Chart_ProductType.ChartLabels.DefaultLabelStyle.Border.BorderStyle = BorderStyleEnum.Solid

            Dim chartGroup As ChartGroup = C1Chart_ProductType.ChartGroups(0)
            chartGroup.ChartType = Chart2DTypeEnum.Pie
            ' Pie.Start sets the angle where the first slice begins, so the slices always start
            ' from the same rotation.
            chartGroup.Pie.OtherOffset = 0
            chartGroup.Pie.Start = Integer.Parse(55)
            Dim dat As ChartData = chartGroup.ChartData
            ' Old series are removed so that a rebuild does not stack new slices onto the previous
            ' ones.
            dat.SeriesList.Clear()
            Dim All_percent As Double = 0
            Dim i As Integer = 0
            Dim ColorR As Integer = 50
            Dim ColorG As Integer = 100
            Dim ColorB As Integer = 200
            Dim dt As New DataTable
            Dim obj_Top4 As New Visual_Warehouse
            Dim Not_cause As String

            ' ProductType_Top4 must run first. The string it returns is passed on to the "NoTop4"
            ' query, which uses it to select the remaining types.
            Not_cause = obj_Top4.ProductType_Top4(cboWareHouse.SelectedValue, cboRoom.SelectedValue)
            obj_Top4.SearchLocation_Summary_ProductType_Top4(cboWareHouse.SelectedValue, cboRoom.SelectedValue)
            ' GetDataTable reads the result of the search just run on obj_Top4, so the search has
            ' to come before it.
            dt = obj_Top4.GetDataTable()

            Dim obj As New Visual_Warehouse
            Dim dtNoTop4 As New DataTable
            obj.SearchLocation_Summary_ProductType_NoTop4(cboWareHouse.SelectedValue, cboRoom.SelectedValue, Not_cause)
            dtNoTop4 = obj.GetDataTable()
            ' Merge appends the remaining rows to the top-four rows. Both tables need the
            ' ProductType_Des and Percent_All_ProductType columns for the loop below.
            dt.Merge(dtNoTop4)

            ' With no rows, the sub returns after the series list has been cleared, so the pie is
            ' left without slices.
            If dt.Rows.Count = 0 Then
                Exit Sub
            End If
            ' The total of all percentages is the divisor that rescales the slices to sum to about
            ' 100.
            All_percent = dt.Compute("SUM(Percent_All_ProductType)", "1=1")
            For Each dr As DataRow In dt.Rows
                Dim Type_Customer As String = dr("ProductType_Des").ToString()
                Dim Qty As Double = 0
                ' Each row's share is rescaled against the total and rounded to two decimals. For
                ' example, rows of 10, 30 and 40 give a total of 80 and slices of 12.5, 37.5 and
                ' 50.
                Dim per As Double = Format(CDbl(dr("Percent_All_ProductType").ToString() / All_percent * 100), "#,##0.##")

                ' Int(255 * Rnd() + 1) yields a value from 1 to 255. For example, Rnd() = 0.5
                ' gives Int(128.5) = 128. Colors are therefore drawn anew on each rebuild.
                ColorR = Int(((255 - 1) + 1) * Rnd() + 1)
                ColorG = Int(((255 - 1) + 1) * Rnd() + 1)
                ColorB = Int(((255 - 1) + 1) * Rnd() + 1)

                ' The percent is passed as both the slice value and the label text. i is
                ' zero-based here, matching how createLabel_ProductType indexes series.
                createLabel_ProductType(per, Color.FromArgb(ColorR, ColorG, ColorB), dat, per, i, Type_Customer)
                i += 1
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adds one slice to C1Chart_ProductType with a label bound to it. The slice height is taken
    ''' from Percent, converted to Single, not from SliceValue. Index is zero-based and names the
    ''' series this new label attaches to.
    ''' </summary>
    Private Sub createLabel_ProductType(ByVal SliceValue As Integer, ByVal ColorValue As Color, ByVal dat As ChartData, ByVal Percent As String, ByVal Index As Integer, ByVal Name As String)
        Try
            Dim Ser As Global.C1.Win.C1Chart.ChartDataSeries = dat.SeriesList.AddNewSeries
            Ser.PointData.Length = 1
            Ser.PointData(0) = New PointF(1, CSng(CDbl(Percent)))
            Ser.LineStyle.Color = ColorValue
            Ser.Label = Name.ToString()
            ' The type name is kept in Tag as well as in the legend label, so code holding the
            ' series can read the name back.
            Ser.Tag = Name
            Dim L As Label = C1Chart_ProductType.ChartLabels.LabelsCollection.AddNewLabel
            L.AttachMethod = AttachMethodEnum.DataIndex
            L.Name = Name
            Dim ADD As AttachMethodData = L.AttachMethodData
            ' The label attaches to series Index, so callers must pass indexes in step with the
            ' order series are added: 0 for the first slice.
            ADD.GroupIndex = 0 : ADD.PointIndex = 0 : ADD.SeriesIndex = Index
            L.Text = Format(CDbl(Percent), "#,##0.##") & "%"

            L.Compass = LabelCompassEnum.East
            L.Connected = True
            L.Offset = 10
            L.Visible = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same click behaviour as the status chart, applied to C1Chart_ProductType. A legend click
    ''' toggles a slice and its label, and a plot click pulls a slice out by 40 or back to 0.
    ''' </summary>
    Private Sub c1Chart1_ProductType_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1Chart_ProductType.MouseUp
        Try
            Dim _sender As C1Chart = CType(sender, C1Chart)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim pointIndex As Integer = -1, seriesIndex As Integer = -1, groupIndex As Integer = -1, legendIndex As Integer = -1
                Dim chartGroup As ChartGroup = _sender.ChartGroups(0)
                Dim ser As ChartDataSeries = Nothing
                Dim region As ChartRegionEnum = _sender.ChartRegionFromCoord(e.X, e.Y)
                If region = ChartRegionEnum.Legend Then
                    If _sender.Legend.SeriesFromCoord(e.X, e.Y, legendIndex, seriesIndex) Then
                        ser = chartGroup.ChartData.SeriesList(seriesIndex)
                        ser = chartGroup.ChartData.SeriesList(seriesIndex)
                        ' The label is taken at the same index as the series. This only pairs them
                        ' correctly while both collections are filled in the same order.
                        Dim L As Label = C1Chart_ProductType.ChartLabels.LabelsCollection(seriesIndex)
                        If ser.Display = SeriesDisplayEnum.Showing Then
                            ser.Display = SeriesDisplayEnum.Hidden
                            L.Visible = False
                        Else
                            ser.Display = SeriesDisplayEnum.Showing
                            L.Visible = True
                        End If
                    End If
                    Return
                End If

                ' YCoord focus makes the match use the vertical coordinate. Only hits in group 0
                ' with non-negative indexes are acted on.
                If chartGroup.CoordToDataIndex(e.X, e.Y, CoordinateFocusEnum.YCoord, seriesIndex, pointIndex, groupIndex) Then
                    If groupIndex = 0 AndAlso seriesIndex >= 0 AndAlso pointIndex >= 0 Then
                        ser = chartGroup.ChartData.SeriesList(seriesIndex)
                        Dim offs As Integer = ser.Offset
                        If offs = 0 Then
                            offs = 40
                        Else
                            offs = 0
                        End If
                        ser.Offset = offs
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors are shown through W_MSG_Error and not rethrown, unlike the chart-building
            ' methods.
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the customer-share pie into C1Chart_LocationType, sized to pnlGraph_Customer, from a
    ''' top-four customer query plus a query for the remaining customers. Slices come from
    ''' Percent_All_Customer rescaled to the column's total, and are named by Customer_Name.
    ''' </summary>
    Private Sub Graph_Customer()
        Try
            ' The chart fills pnlGraph_Customer from its current left edge to the panel's right
            ' edge and over the full height.
            C1Chart_LocationType.Width = Me.pnlGraph_Customer.Width - C1Chart_LocationType.Left
            C1Chart_LocationType.Height = Me.pnlGraph_Customer.Height
            C1Chart_LocationType.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
            C1Chart_LocationType.Style.Border.BorderStyle = BorderStyleEnum.None
            'header
            Dim hdr As Title = C1Chart_LocationType.Header
            hdr.Text = "สัดส่วนลูกค้า"

            hdr.Style.Font = New Font("Tahoma", 8, FontStyle.Bold)
            hdr.Style.BackColor = Color.White
            hdr.Style.Border.BorderStyle = BorderStyleEnum.None

            hdr.Style.Border.Thickness = 0
            'legend
            Dim leg As Legend = C1Chart_LocationType.Legend
            leg.Compass = CompassEnum.North

            leg.Style.Border.BorderStyle = BorderStyleEnum.None
            leg.Style.Border.Color = Color.CadetBlue
            leg.Style.Border.Thickness = 0

            leg.Style.Font = New Font("Tahoma", 8)
            leg.Style.HorizontalAlignment = AlignHorzEnum.Far
            leg.Text = ""
            leg.Visible = True
            'chartarea
            Dim chartArea As Area = C1Chart_LocationType.ChartArea
            chartArea.Style.Border.BorderStyle = BorderStyleEnum.None
            chartArea.Style.Border.Thickness = 0
            ' Labels
            C1Chart_LocationType.ChartLabels.DefaultLabelStyle.BackColor = SystemColors.Info
            C1Chart_LocationType.ChartLabels.DefaultLabelStyle.Border.BorderStyle = BorderStyleEnum.Solid

            Dim chartGroup As ChartGroup = C1Chart_LocationType.ChartGroups(0)
            chartGroup.ChartType = Chart2DTypeEnum.Pie
            chartGroup.Pie.OtherOffset = 0
            chartGroup.Pie.Start = Integer.Parse(55)
            Dim dat As ChartData = chartGroup.ChartData
            ' Clearing here keeps repeated calls from appending a second set of slices.
            dat.SeriesList.Clear()
            Dim All_percent As Double = 0
            Dim i As Integer = 0
            Dim ColorR As Integer = 50
            Dim ColorG As Integer = 100
            Dim ColorB As Integer = 200
            'Customer(AVL)---------------
            Dim dt As New DataTable
            ' The two ms_Location instances are built with the SearchByCustomeer operation type,
            ' and each holds the result of its own search.
            Dim obj_Top4 As New ms_Location(ms_Location.enuOperation_Type.SearchByCustomeer)
            Dim Not_cause As String


            ' The string returned by the top-four search is what the second search receives, so
            ' this call has to come first.
            Not_cause = obj_Top4.Search_SpacUse_ByCustomer_Top4(cboWareHouse.SelectedValue, cboRoom.SelectedValue)
            dt = obj_Top4.GetDataTable()

            Dim obj As New ms_Location(ms_Location.enuOperation_Type.SearchByCustomeer)
            Dim dtNoTop4 As New DataTable
            obj.Search_SpacUse_ByCustomer_NotTop4(cboWareHouse.SelectedValue, cboRoom.SelectedValue, Not_cause)
            dtNoTop4 = obj.GetDataTable()
            ' The remaining customers are appended after the top four. Both tables must share
            ' Customer_Name and Percent_All_Customer.
            dt.Merge(dtNoTop4)

            ' Returning on no rows also avoids the Compute over an empty table below.
            If dt.Rows.Count = 0 Then
                Exit Sub
            End If
            ' The sum of every row's percentage. For example, 20, 20 and 60 sum to 100, so the
            ' slices keep their values.
            All_percent = dt.Compute("SUM(Percent_All_Customer)", "1=1")
            For Each dr As DataRow In dt.Rows
                Dim Type_Customer As String = dr("Customer_Name").ToString()
                Dim Qty As Double = 0
                ' The row value divided by the total, times 100, is rounded to at most two
                ' decimals. For example, 1 out of a total of 3 gives 33.33.
                Dim per As Double = Format(CDbl(dr("Percent_All_Customer").ToString() / All_percent * 100), "#,##0.##")

                ' Each component is drawn from 1 to 255, so every call gives the slices new
                ' colors.
                ColorR = Int(((255 - 1) + 1) * Rnd() + 1)
                ColorG = Int(((255 - 1) + 1) * Rnd() + 1)
                ColorB = Int(((255 - 1) + 1) * Rnd() + 1)

                ' Slice value and label text both come from per, and i counts from 0 to line up
                ' with the series index.
                createLabel_LocationType(per, Color.FromArgb(ColorR, ColorG, ColorB), dat, per, i, Type_Customer)
                i += 1
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds one customer slice to C1Chart_LocationType with its value from Percent. It also adds a
    ''' label tied to zero-based series Index, pointing east with a connector.
    ''' </summary>
    Private Sub createLabel_LocationType(ByVal SliceValue As Integer, ByVal ColorValue As Color, ByVal dat As ChartData, ByVal Percent As String, ByVal Index As Integer, ByVal Name As String)
        Try
            Dim Ser As Global.C1.Win.C1Chart.ChartDataSeries = dat.SeriesList.AddNewSeries
            Ser.PointData.Length = 1
            Ser.PointData(0) = New PointF(1, CSng(CDbl(Percent)))
            Ser.LineStyle.Color = ColorValue
            Ser.Label = Name.ToString()
            Ser.Tag = Name
            Dim L As Label = C1Chart_LocationType.ChartLabels.LabelsCollection.AddNewLabel
            L.AttachMethod = AttachMethodEnum.DataIndex
            L.Name = Name
            Dim ADD As AttachMethodData = L.AttachMethodData
            ' The label is pinned to point 0 of series Index in group 0, so it moves with that
            ' slice when it is offset.
            ADD.GroupIndex = 0 : ADD.PointIndex = 0 : ADD.SeriesIndex = Index
            L.Text = Format(CDbl(Percent), "#,##0.##") & "%"

            L.Compass = LabelCompassEnum.East
            L.Connected = True
            L.Offset = 10
            L.Visible = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Handles left-clicks on C1Chart_LocationType. A legend click shows or hides a slice and its
    ''' paired label, and a plot click pulls a slice out by 40 or returns it to 0.
    ''' </summary>
    Private Sub c1Chart1_LocationType_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1Chart_LocationType.MouseUp
        Try
            Dim _sender As C1Chart = CType(sender, C1Chart)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim pointIndex As Integer = -1, seriesIndex As Integer = -1, groupIndex As Integer = -1, legendIndex As Integer = -1
                Dim chartGroup As ChartGroup = _sender.ChartGroups(0)
                Dim ser As ChartDataSeries = Nothing
                Dim region As ChartRegionEnum = _sender.ChartRegionFromCoord(e.X, e.Y)
                If region = ChartRegionEnum.Legend Then
                    If _sender.Legend.SeriesFromCoord(e.X, e.Y, legendIndex, seriesIndex) Then
                        ser = chartGroup.ChartData.SeriesList(seriesIndex)
                        ser = chartGroup.ChartData.SeriesList(seriesIndex)
                        ' The label at seriesIndex is assumed to belong to the series at
                        ' seriesIndex, as createLabel_LocationType adds them in lockstep.
                        Dim L As Label = C1Chart_LocationType.ChartLabels.LabelsCollection(seriesIndex)
                        If ser.Display = SeriesDisplayEnum.Showing Then
                            ser.Display = SeriesDisplayEnum.Hidden
                            L.Visible = False
                        Else
                            ser.Display = SeriesDisplayEnum.Showing
                            L.Visible = True
                        End If
                    End If
                    Return
                End If

                ' A click that does not map to a data point leaves all offsets as they are.
                If chartGroup.CoordToDataIndex(e.X, e.Y, CoordinateFocusEnum.YCoord, seriesIndex, pointIndex, groupIndex) Then
                    If groupIndex = 0 AndAlso seriesIndex >= 0 AndAlso pointIndex >= 0 Then
                        ser = chartGroup.ChartData.SeriesList(seriesIndex)
                        Dim offs As Integer = ser.Offset
                        If offs = 0 Then
                            offs = 40
                        Else
                            offs = 0
                        End If
                        ser.Offset = offs
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors from the handler are reported to the user, not rethrown.
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads grdProductList with stock balances from VIEW_LocationBalance, summed per SKU, lot,
    ''' item status, package and location. Each row is combined with reserved, open purchase-order
    ''' and sales-order quantities for the same SKU. pSQL is appended directly after "WHERE (1=1)",
    ''' so it must be empty or begin with AND.
    ''' </summary>
    Sub Load_Grd(ByVal pSQL As String)
        Try
            Dim obj As New WMS_STD_Formula.SQLCommands

            Dim dt As New DataTable
            Dim strSQL As String = ""
            ' Qty_Bal, Qty_Item_Bal, Weight_Bal, Volume_Bal and OrderItem_Price_Bal are summed.
            ' The other selected columns are grouped on below.
            strSQL = " SELECT Sku_Id,Product_Name_Th, Product_Name_en, Sum(Qty_Bal) As Qty_Bal, Package_sku, Sum(Qty_Item_Bal) As Qty_Item_Bal, Item_Package,Sum(Weight_Bal) As Weight_Bal,Sum(Volume_Bal) As Volume_Bal,Sum(OrderItem_Price_Bal) As OrderItem_Price_Bal, PLot, ItemStatus_Des,Location_Alias"
            ' The CASE turns a SKU with no matching reserve rows into 0, instead of leaving NULL
            ' from the LEFT JOIN.
            strSQL += " , Reserve_Qty = "
            strSQL += "         CASE WHEN Reserve.Reserve_Qty IS NULL  THEN 0 "
            strSQL += "         ELSE Reserve.Reserve_Qty "
            strSQL += "         End"
            strSQL += ",  PO_Qty = "
            strSQL += "         CASE WHEN PO.PO_Qty IS NULL  THEN 0 "
            strSQL += "         ELSE PO.PO_Qty"
            strSQL += "         End"

            strSQL += ",  SO_Qty = "
            strSQL += "         CASE WHEN SO.SO_Qty IS NULL  THEN 0 "
            strSQL += "         ELSE SO.SO_Qty"
            strSQL += "         End"
            strSQL += " FROM VIEW_LocationBalance  VL LEFT JOIN "
            strSQL += "( "
            ' The reserved quantity per SKU is the sum of Qty over reserve locations whose reserve
            ' header has Status 2.
            strSQL += "   SELECT sum(Qty) As Reserve_Qty ,Sku_Index "
            strSQL += "   FROM tb_Reserve  INNER JOIN tb_ReserveLocation  ON"
            strSQL += "      tb_Reserve.Reserve_Index = tb_ReserveLocation.Reserve_Index"
            strSQL += "  Where  tb_Reserve.Status = 2 "
            strSQL += "   GROUP BY tb_ReserveLocation.Sku_Index ) Reserve ON VL.Sku_Index = Reserve.Sku_Index  LEFT JOIN "
            strSQL += " ( "
            ' The outstanding purchase quantity per SKU is ordered minus received, for purchase
            ' orders with Status 2. For example, 100 ordered with 40 received adds 60.
            strSQL += "   SELECT sum(Qty - Received_Qty) As PO_Qty ,Sku_Index "
            strSQL += "   FROM tb_PurchaseOrder INNER JOIN tb_PurchaseOrderItem ON"
            strSQL += "       tb_PurchaseOrder.PurchaseOrder_Index = tb_PurchaseOrderItem.PurchaseOrder_Index"
            strSQL += "  Where tb_PurchaseOrder.Status = 2  "
            strSQL += "   GROUP BY tb_PurchaseOrderItem.Sku_Index )  PO ON VL.Sku_Index = PO.Sku_Index LEFT JOIN "
            strSQL += " ( "
            ' The sales-order quantity per SKU is the total Qty of sales orders with Status 2.
            ' Each subquery is grouped by Sku_Index, so it joins at most one row per SKU.
            strSQL += "  SELECT sum(Qty) as SO_Qty,Sku_Index   "
            strSQL += "     FROM tb_SalesOrder inner Join tb_SalesOrderItem ON"
            strSQL += "  tb_SalesOrder.SalesOrder_Index = tb_SalesOrderItem.SalesOrder_Index"
            strSQL += "  WHERE tb_SalesOrder.Status = 2 "
            strSQL += "  GROUP BY tb_SalesOrderItem.Sku_Index  )  SO  ON VL.Sku_Index = SO.Sku_Index   "
            ' The 1=1 lets pSQL add its conditions with a leading AND without a special case for
            ' an empty filter.
            strSQL += " WHERE (1=1) " & pSQL
            ' This filter applies to each view row before summing, so rows with zero or negative
            ' balance are left out of the sums.
            strSQL += " AND (Qty_Bal > 0) "
            strSQL += " GROUP BY Sku_Id, Product_Name_en,Product_Name_th, Package_sku, PLot,ItemStatus_Des,Item_Package,Location_Alias "
            ' The joined quantities must be listed in GROUP BY because they are selected without
            ' an aggregate.
            strSQL += " ,Reserve_Qty  ,PO.PO_Qty,SO.SO_Qty  "
            ' Sorting by SKU, then lot, then status keeps each product's rows together in the
            ' grid.
            strSQL += " ORDER BY Sku_Id, Plot, ItemStatus_Des ASC"

            ' SQLComand runs the query, and its result is then read from the DataTable property.
            obj.SQLComand(strSQL)

            dt = obj.DataTable

            ' With AutoGenerateColumns off, only the columns already defined on grdProductList are
            ' shown, bound to the result columns.
            grdProductList.AutoGenerateColumns = False
            grdProductList.DataSource = dt
        Catch ex As Exception
            ' Errors go back to the caller of Load_Grd.
            Throw ex
        End Try

    End Sub

End Class
