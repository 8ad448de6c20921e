' Drives the warehouse dashboard's two pie charts and the right-click commands that change a
' location's state. Each context-menu handler takes the location index in _Layout_Index and may
' first refuse it through ChkBlock_Location. It then writes the new state with Update_Action_Id on
' a transaction connection and refreshes the view with LoadLocationSummary and
' Graph_LocationStatus. Both chart builders clear the pie's series, query summaries for the
' warehouse and room chosen in cboWareHouse and cboRoom, and add one single-point series plus one
' attached label per slice through a createLabel helper. The MouseUp handlers rely on series and
' labels being added in the same order, so one index reaches both.
#Region " Imports "

Imports WMS_SM_Formula.W_Language
Imports WMS_SM_Formula.W_Report
Imports WMS_SM_Formula.W_GDPhone
Imports WMS_SM_Formula.W_C1DropDownColumn

Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports C1.Win.C1Chart
#End Region

Partial Public Class frmVRWH_DashBoard_Print
    Inherits System.Windows.Forms.Form

#Region " ตัวแปร "

#End Region

#Region " Right Click - Yellow Layout"

    ''' <summary>
    ''' Closes the selected location for the active state by passing False with enuActive to
    ''' Update_Action_Id. The block check runs first on a basic connection. If ChkBlock_Location
    ''' reports the location blocked, message 300055 is shown and nothing is written. Any failure,
    ''' including one rethrown by Graph_LocationStatus, ends in W_MSG_Error.
    ''' </summary>
    Private Sub tsmitsmiActive_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmitsmiActive_Close.Click
        Dim _ms_Location As WMS_STD_Master_Datalayer.ms_Location

        ' The Nothing test sits outside Try and the empty test inside; either way no database call
        ' is made without an index.
        If _Layout_Index Is Nothing Then Exit Sub

        Try
            If _Layout_Index = "" Then Exit Sub

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.BasicConnection)
            If _ms_Location.ChkBlock_Location(_Layout_Index) Then
                Call W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            ' A fresh object on a transaction connection does the write; the basic-connection
            ' instance serves only the check.
            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.TransactionConnection)
            _ms_Location.Update_Action_Id(False, _Layout_Index, "", WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.enuActive)

            ' Both refreshes run only after the write returns, so the summary and the pie show the
            ' new state.
            Call LoadLocationSummary()
            Call Graph_LocationStatus()

        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same guarded steps as the active close handler, but passes True to Update_Action_Id; the two
    ''' items differ only in that flag.
    ''' </summary>
    Private Sub tsmitsmiActive_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmitsmiActive_Open.Click
        Dim _ms_Location As WMS_STD_Master_Datalayer.ms_Location

        If _Layout_Index Is Nothing Then Exit Sub

        Try
            If _Layout_Index = "" Then Exit Sub

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.BasicConnection)
            If _ms_Location.ChkBlock_Location(_Layout_Index) Then
                Call W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.TransactionConnection)
            _ms_Location.Update_Action_Id(True, _Layout_Index, "", WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.enuActive)

            Call LoadLocationSummary()
            Call Graph_LocationStatus()

        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region " Right Click - Pink Layout"

    ''' <summary>
    ''' Withdraw close goes straight to the write with False and enuWithDraw. Unlike the active and
    ''' reserve handlers, it makes no ChkBlock_Location call first.
    ''' </summary>
    Private Sub tsmiBlockWithDraw_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBlockWithDraw_Close.Click
        Dim _ms_Location As WMS_STD_Master_Datalayer.ms_Location

        If _Layout_Index Is Nothing Then Exit Sub

        Try
            If _Layout_Index = "" Then Exit Sub

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.TransactionConnection)
            _ms_Location.Update_Action_Id(False, _Layout_Index, "", WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.enuWithDraw)

            Call LoadLocationSummary()
            Call Graph_LocationStatus()

        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Withdraw open passes True with enuWithDraw, again without the block check.
    ''' </summary>
    Private Sub tsmiBlockWithDraw_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBlockWithDraw_Open.Click
        Dim _ms_Location As WMS_STD_Master_Datalayer.ms_Location

        If _Layout_Index Is Nothing Then Exit Sub

        Try
            If _Layout_Index = "" Then Exit Sub

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.TransactionConnection)
            _ms_Location.Update_Action_Id(True, _Layout_Index, "", WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.enuWithDraw)

            Call LoadLocationSummary()
            Call Graph_LocationStatus()

        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region " Right Click - Cyan Layout"

    ''' <summary>
    ''' Reserve close runs the same guarded sequence as the active handlers, with enuReserve and
    ''' False.
    ''' </summary>
    Private Sub tsmiReserv_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReserv_Close.Click
        Dim _ms_Location As WMS_STD_Master_Datalayer.ms_Location

        If _Layout_Index Is Nothing Then Exit Sub

        Try
            If _Layout_Index = "" Then Exit Sub

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.BasicConnection)
            If _ms_Location.ChkBlock_Location(_Layout_Index) Then
                Call W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.TransactionConnection)
            _ms_Location.Update_Action_Id(False, _Layout_Index, "", WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.enuReserve)

            Call LoadLocationSummary()
            Call Graph_LocationStatus()

        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reserve open runs the guarded sequence with enuReserve and True.
    ''' </summary>
    Private Sub tsmiReserv_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReserv_Open.Click
        Dim _ms_Location As WMS_STD_Master_Datalayer.ms_Location

        If _Layout_Index Is Nothing Then Exit Sub

        Try
            If _Layout_Index = "" Then Exit Sub

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.BasicConnection)
            If _ms_Location.ChkBlock_Location(_Layout_Index) Then
                Call W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            _ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.TransactionConnection)
            _ms_Location.Update_Action_Id(True, _Layout_Index, "", WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.enuReserve)

            Call LoadLocationSummary()
            Call Graph_LocationStatus()

        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region " Graphic Location Status "

    ''' <summary>
    ''' Rebuilds the usage pie from SearchLocation_Summary for the selected warehouse and room.
    ''' Every row adds five slices, each a count's share of Num_Location. Example: Num_Location 200,
    ''' Num_Use 50, isBlock 10, Num_Empty 130, isReserv 6 and isNonActive 4 give 25, 5, 65, 3 and 2
    ''' percent. Errors are rethrown to the caller.
    ''' </summary>
    Private Sub Graph_LocationStatus()

        Try
            ' Recentres the form on each redraw, including the refreshes after a context-menu
            ' command.
            Me.CenterToParent()
            ' Sizes the chart to fill the panel right of its own left offset, then anchors it so
            ' it follows panel resizes.
            c1Chart_Status.Width = pnlGraph_Status.Width - c1Chart_Status.Left
            c1Chart_Status.Height = pnlGraph_Status.Height
            c1Chart_Status.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

            c1Chart_Status.Style.Border.BorderStyle = BorderStyleEnum.None

            With c1Chart_Status.Header
                .Text = "เปรียบเทียบการใช้งาน"
                .Style.Font = New Font("Tahoma", 8, FontStyle.Bold)
                .Style.Border.BorderStyle = BorderStyleEnum.None
                .Style.Border.Thickness = 0
            End With

            With c1Chart_Status.Legend
                .Compass = CompassEnum.North
                .Style.Border.BorderStyle = BorderStyleEnum.None
                .Style.Border.Color = Color.White
                .Style.Border.Thickness = 0
                .Style.Font = New Font("Tahoma", 8)
                .Style.HorizontalAlignment = AlignHorzEnum.Center
                .Text = ""
                .Visible = True
            End With

            With c1Chart_Status.ChartArea
                .Style.Border.BorderStyle = BorderStyleEnum.None
                .Style.Border.Thickness = 0
            End With

            c1Chart_Status.ChartLabels.DefaultLabelStyle.BackColor = SystemColors.Info
            c1Chart_Status.ChartLabels.DefaultLabelStyle.Border.BorderStyle = BorderStyleEnum.Solid

            Dim dat As ChartData
            With c1Chart_Status.ChartGroups(0)
                .ChartType = Chart2DTypeEnum.Pie
                .Pie.OtherOffset = 0
                ' Pie.Start sets where the first slice begins; slice order follows the order of
                ' the createLabel_Status calls below.
                .Pie.Start = 55
                dat = .ChartData
                ' Old series and labels are cleared on every redraw, so a refresh after a
                ' context-menu command replaces the slices rather than adding to them.
                dat.SeriesList.Clear()
                c1Chart_Status.ChartLabels.LabelsCollection.Clear()
            End With

            ' Read-only query on a basic connection; its result rows are then read through
            ' GetDataTable.
            Dim dtb_Location As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.BasicConnection)
            Call dtb_Location.SearchLocation_Summary(CStr(cboWareHouse.SelectedValue), CStr(cboRoom.SelectedValue))

            Dim _Num_Use As Double
            Dim _isBlock As Double
            Dim _Num_Empty As Double
            Dim _isReserv As Double
            Dim _isNonActive As Double
            Dim _Num_Location As Double

            Dim _Percent As Double

            For Each dtr As DataRow In dtb_Location.GetDataTable.Rows
                ' Format with "#,##0" rounds to a whole number and CDbl reads it back, so counts
                ' are whole before any percent is taken.
                _Num_Location = CDbl(Format(CDbl(dtr("Num_Location").ToString), "#,##0"))
                _Num_Use = CDbl(Format(CDbl(dtr("Num_Use").ToString), "#,##0"))
                ' A row with a Num_Location of zero has no shares to draw, so it is skipped and
                ' the chart is left empty.
                If _Num_Location = 0 Then Continue For
                _Percent = (_Num_Use / _Num_Location) * 100
                ' The Double percent goes in twice. As the Integer SliceValue it is rounded to a
                ' whole number; as the String Percent it keeps its decimals. With 1 of 3 used, the
                ' slice is 33 while the label reads 33.33%.
                Call createLabel_Status(_Percent, Color.Red, dat, _Percent, 1, "Used")

                _isBlock = CDbl(Format(CDbl(dtr("isBlock").ToString), "#,##0"))
                _Percent = (_isBlock / _Num_Location) * 100
                ' Index is 1-based here and createLabel_Status subtracts one, so with one row Used
                ' through Shutdown attach to series 0 to 4.
                Call createLabel_Status(_Percent, Color.Tan, dat, _Percent, 2, "Blocked")

                _Num_Empty = CDbl(Format(CDbl(dtr("Num_Empty").ToString), "#,##0"))
                _Percent = (_Num_Empty / _Num_Location) * 100
                Call createLabel_Status(_Percent, Color.LightGreen, dat, _Percent, 3, "Free")

                _isReserv = CDbl(Format(CDbl(dtr("isReserv").ToString), "#,##0"))
                _Percent = (_isReserv / _Num_Location) * 100
                Call createLabel_Status(_Percent, Color.MediumTurquoise, dat, _Percent, 4, "Reserved")

                _isNonActive = CDbl(Format(CDbl(dtr("isNonActive").ToString), "#,##0"))

                _Percent = (_isNonActive / _Num_Location) * 100
                Call createLabel_Status(_Percent, Color.Blue, dat, _Percent, 5, "Shutdown")


            Next

        Catch ex As Exception
            ' Rethrowing hands the error to the calling handler, which reports it with
            ' W_MSG_Error.
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Appends one series holding a single point whose Y is SliceValue, so each call adds exactly
    ''' one pie slice. It then adds one label attached by data index to series Index - 1, point 0.
    ''' Series and labels are appended in step, so the nth label belongs to the nth series, which
    ''' the MouseUp handler depends on.
    ''' </summary>
    Private Sub createLabel_Status(ByVal SliceValue As Integer, ByVal ColorValue As Color, ByVal dat As ChartData, ByVal Percent As String, ByVal Index As Integer, ByVal Name As String)
        Try

            Dim dts As ChartDataSeries = dat.SeriesList.AddNewSeries
            dts.PointData.Length = 1
            ' X is fixed at 1; in a pie only the Y value sizes the slice.
            dts.PointData(0) = New PointF(1, SliceValue)
            dts.LineStyle.Color = ColorValue
            dts.Label = Name

            '========================================================

            Dim lbl As Label
            lbl = c1Chart_Status.ChartLabels.LabelsCollection.AddNewLabel()
            lbl.AttachMethod = AttachMethodEnum.DataIndex
            lbl.Name = Name

            Dim amd As AttachMethodData
            amd = lbl.AttachMethodData
            amd.GroupIndex = 0
            amd.PointIndex = 0
            amd.SeriesIndex = Index - 1

            ' Percent arrives as a String and is parsed back to Double, so the text keeps up to
            ' two decimals even though the slice was rounded.
            lbl.Text = Format(CDbl(Percent), "#,##0.##") & "%"

            lbl.Compass = LabelCompassEnum.East
            lbl.Connected = True
            ' The label sits east of its slice, joined to it by a connecting line, ten units out.
            lbl.Offset = 10

            lbl.Visible = True

        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Handles left clicks only. A click in the legend shows or hides the matching series and its
    ''' label together. A click on a slice pulls it out or pushes it back.
    ''' </summary>
    Private Sub c1Chart1_Status_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1Chart_Status.MouseUp
        Dim chart As C1Chart
        Dim nPointInd As Integer
        Dim nSeriesInd As Integer
        Dim cg As ChartGroup
        Dim cds As ChartDataSeries
        Dim nLegendSeriesIndex As Integer
        Dim nLegendDataIndex As Integer
        Dim lbl As Label
        Dim lOffset As Integer
        Dim eRegion As ChartRegionEnum

        Try
            chart = CType(sender, C1Chart)
            If e.Button.Equals(MouseButtons.Left) Then
                nLegendSeriesIndex = -1
                nLegendDataIndex = -1
                nSeriesInd = -1
                nPointInd = -1
                cg = chart.ChartGroups(0)
                cds = Nothing
                ' The out-index variables start at -1, so a lookup that sets nothing leaves them
                ' negative.
                eRegion = chart.ChartRegionFromCoord(e.X, e.Y)

                If eRegion.Equals(ChartRegionEnum.Legend) Then
                    ' If click occured in legend, toggle display of associated series

                    If chart.Legend.SeriesFromCoord(e.X, e.Y, nLegendSeriesIndex, nLegendDataIndex) Then
                        ' The index from the legend lookup is used for both the series list and
                        ' the label collection, relying on createLabel_Status keeping the two
                        ' aligned.
                        cds = cg.ChartData.SeriesList(nLegendDataIndex)
                        lbl = c1Chart_Status.ChartLabels.LabelsCollection(nLegendDataIndex)

                        If cds.Display.Equals(SeriesDisplayEnum.Show) Then
                            cds.Display = SeriesDisplayEnum.Hide
                            lbl.Visible = False
                        Else
                            cds.Display = SeriesDisplayEnum.Show
                            lbl.Visible = True
                        End If

                    End If

                    ' Returning here keeps a legend click from also being treated as a slice
                    ' click.
                    Exit Sub
                End If

                ' The first index returned is used as the series position. The slice is toggled
                ' only when the third value is zero and the other two are non-negative.
                If cg.CoordToDataIndex(e.X, e.Y, CoordinateFocusEnum.XandYCoord, nLegendDataIndex, nSeriesInd, nPointInd) Then
                    If nPointInd = 0 AndAlso nLegendDataIndex >= 0 AndAlso nSeriesInd >= 0 Then
                        cds = cg.ChartData.SeriesList(nLegendDataIndex)

                        ' Toggle pulling out slice.
                        lOffset = cds.Offset

                        If lOffset = 0 Then
                            ' Offset alternates between 0 and 40, so repeated clicks move the
                            ' slice out and back in.
                            lOffset = 40
                        Else
                            lOffset = 0
                        End If

                        cds.Offset = lOffset
                    End If
                End If

            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

#End Region

#Region " Graphic Product Type "

    ''' <summary>
    ''' Builds the product-type pie from two queries. The Top4 search returns a string that is
    ''' passed on to the NoTop4 search, and the NoTop4 rows are merged into the Top4 table. Each
    ''' row's Percent_All_ProductType is rescaled against the sum over all rows; for example, raw
    ''' 30, 10 and 10 sum to 50 and become 60, 20 and 20. No rows means the chart is left with no
    ''' series.
    ''' </summary>
    Private Sub Graph_ProductType()
        Dim dtb_Location_NoTop4 As WMS_STD_Master_Datalayer.ms_Location

        Dim SelectQuery As String

        Dim dblValue As Double

        Dim dtb_Top4 As DataTable
        Dim dtb_NoTop4 As DataTable

        Dim Text_ProductType As String
        Dim Percent_All_ProductType As Double

        Dim N_Random As Integer
        Dim N_Random2 As Integer
        Dim N_Random3 As Integer

        Dim SeriesIndex As Integer

        Dim dat As ChartData

        Try
            C1Chart_ProductType.Width = pnlGraph_ProductType.Width - C1Chart_ProductType.Left
            C1Chart_ProductType.Height = pnlGraph_ProductType.Height
            C1Chart_ProductType.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

            C1Chart_ProductType.Style.Border.BorderStyle = BorderStyleEnum.None

            With C1Chart_ProductType.Header
                .Text = "สัดส่วนประเภทสินค้า"
                .Style.Font = New Font("Tahoma", 8, FontStyle.Bold)
                .Style.BackColor = Color.White
                .Style.Border.BorderStyle = BorderStyleEnum.None
                .Style.Border.Thickness = 0
            End With

            With C1Chart_ProductType.Footer
                .Text = ""
                .Style.Font = New Font("Tahoma", 8, FontStyle.Regular)
                .LocationDefault = New Point(10, -1)
            End With

            With C1Chart_ProductType.Legend
                .Compass = CompassEnum.North
                .Style.Border.BorderStyle = BorderStyleEnum.None
                .Style.Border.Color = Color.CadetBlue
                .Style.Border.Thickness = 0
                .Style.Font = New Font("Tahoma", 8)
                .Style.HorizontalAlignment = AlignHorzEnum.Center
                .Text = ""
                .Visible = True
            End With

            With C1Chart_ProductType.ChartArea
                .Style.Border.BorderStyle = BorderStyleEnum.None
                .Style.Border.Thickness = 0
            End With

            C1Chart_ProductType.ChartLabels.DefaultLabelStyle.BackColor = SystemColors.Info
            C1Chart_ProductType.ChartLabels.DefaultLabelStyle.Border.BorderStyle = BorderStyleEnum.Solid


            With C1Chart_ProductType.ChartGroups(0)
                .ChartType = Chart2DTypeEnum.Pie
                .Pie.OtherOffset = 0
                .Pie.Start = 55
                dat = .ChartData
                dat.SeriesList.Clear()
            End With

            Percent_All_ProductType = 0
            SeriesIndex = 0

            ' These starting values are overwritten for each row before they are used.
            N_Random = 50
            N_Random2 = 100
            N_Random3 = 200

            dtb_Top4 = New DataTable
            Dim dtb_Location_Top4 As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.BasicConnection)
            ' SelectQuery holds the string returned by the Top4 search, which becomes the third
            ' argument of the NoTop4 search.
            SelectQuery = dtb_Location_Top4.SearchLocation_Summary_ProductType_Top4(CStr(cboWareHouse.SelectedValue), CStr(cboRoom.SelectedValue))
            dtb_Top4 = dtb_Location_Top4.GetDataTable

            dtb_Location_NoTop4 = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.BasicConnection)
            dtb_NoTop4 = New DataTable
            dtb_Location_NoTop4.SearchLocation_Summary_ProductType_NoTop4(CStr(cboWareHouse.SelectedValue), CStr(cboRoom.SelectedValue), SelectQuery)
            dtb_NoTop4 = dtb_Location_NoTop4.GetDataTable

            ' Merge brings the NoTop4 rows into dtb_Top4, which then feeds both the sum and the
            ' loop.
            dtb_Top4.Merge(dtb_NoTop4)

            If dtb_Top4.Rows.Count = 0 Then
                Exit Sub
            Else
                ' The "1=1" filter matches every row, so the sum covers the merged Top4 and NoTop4
                ' rows together.
                Percent_All_ProductType = CDbl(dtb_Top4.Compute("SUM(Percent_All_ProductType)", "1=1"))

                For Each dtr As DataRow In dtb_Top4.Rows
                    Text_ProductType = dtr("ProductType_Des").ToString

                    ' Format keeps two decimals for the label and the slice.
                    dblValue = Format(CDbl((CDbl(dtr("Percent_All_ProductType").ToString) / Percent_All_ProductType) * 100), "#,##0.##")

                    ' Each component is Int(255 * Rnd() + 1), a value from 1 to 255, so each slice
                    ' gets a random colour that changes on every redraw.
                    N_Random = Int((255 * Rnd()) + 1)
                    N_Random2 = Int((255 * Rnd()) + 1)
                    N_Random3 = Int((255 * Rnd()) + 1)

                    ' SeriesIndex counts from 0, matching the position of the series this call
                    ' appends; unlike the status helper, createLabel_ProductType uses it without
                    ' subtracting one.
                    Call createLabel_ProductType(dblValue, Color.FromArgb(N_Random, N_Random2, N_Random3), dat, dblValue, SeriesIndex, Text_ProductType)

                    SeriesIndex += 1

                Next

            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Appends one single-point series and one attached label, like createLabel_Status. It sizes
    ''' the slice from Percent converted to Single, so the slice keeps two decimals rather than the
    ''' rounded SliceValue. Index is the 0-based series position, and Tag also stores the
    ''' product-type name.
    ''' </summary>
    Private Sub createLabel_ProductType(ByVal SliceValue As Integer, ByVal ColorValue As Color, ByVal dat As ChartData, ByVal Percent As String, ByVal Index As Integer, ByVal Name As String)
        Try

            Dim dts As ChartDataSeries = dat.SeriesList.AddNewSeries
            dts.PointData.Length = 1
            dts.PointData(0) = New PointF(1, CSng(CDbl(Percent)))
            dts.LineStyle.Color = ColorValue
            dts.Label = Name.ToString
            dts.Tag = Name

            '========================================================

            Dim lbl As Label
            lbl = C1Chart_ProductType.ChartLabels.LabelsCollection.AddNewLabel()
            lbl.AttachMethod = AttachMethodEnum.DataIndex
            lbl.Name = Name

            Dim amd As AttachMethodData
            amd = lbl.AttachMethodData
            amd.GroupIndex = 0
            amd.PointIndex = 0
            amd.SeriesIndex = Index

            lbl.Text = Format(CDbl(Percent), "#,##0.##") & "%"

            lbl.Compass = LabelCompassEnum.East
            lbl.Connected = True
            lbl.Offset = 10

            lbl.Visible = True

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same click handling as the status chart. Legend clicks toggle a series together
    ''' with the label at the same position, and slice clicks toggle a 40-unit pull-out. It relies
    ''' on createLabel_ProductType adding one label per series in the same order.
    ''' </summary>
    Private Sub c1Chart1_ProductType_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1Chart_ProductType.MouseUp
        Dim chart As C1Chart
        Dim nPointInd As Integer
        Dim nSeriesInd As Integer
        Dim cg As ChartGroup
        Dim cds As ChartDataSeries
        Dim nLegendSeriesIndex As Integer
        Dim nLegendDataIndex As Integer
        Dim lbl As Label
        Dim lOffset As Integer
        Dim eRegion As ChartRegionEnum

        Try
            chart = CType(sender, C1Chart)
            If e.Button.Equals(MouseButtons.Left) Then
                nLegendSeriesIndex = -1
                nLegendDataIndex = -1
                nSeriesInd = -1
                nPointInd = -1
                cg = chart.ChartGroups(0)
                cds = Nothing
                eRegion = chart.ChartRegionFromCoord(e.X, e.Y)

                If eRegion.Equals(ChartRegionEnum.Legend) Then
                    ' If click occured in legend, toggle display of associated series

                    If chart.Legend.SeriesFromCoord(e.X, e.Y, nLegendSeriesIndex, nLegendDataIndex) Then
                        cds = cg.ChartData.SeriesList(nLegendDataIndex)
                        cds = cg.ChartData.SeriesList(nLegendDataIndex)
                        lbl = C1Chart_ProductType.ChartLabels.LabelsCollection(nLegendDataIndex)

                        If cds.Display.Equals(SeriesDisplayEnum.Show) Then
                            cds.Display = SeriesDisplayEnum.Hide
                            lbl.Visible = False
                        Else
                            cds.Display = SeriesDisplayEnum.Show
                            lbl.Visible = True
                        End If

                    End If

                    Exit Sub
                End If

                If cg.CoordToDataIndex(e.X, e.Y, CoordinateFocusEnum.XandYCoord, nLegendDataIndex, nSeriesInd, nPointInd) Then
                    If nPointInd = 0 AndAlso nLegendDataIndex >= 0 AndAlso nSeriesInd >= 0 Then
                        cds = cg.ChartData.SeriesList(nLegendDataIndex)

                        ' Toggle pulling out slice.
                        lOffset = cds.Offset

                        If lOffset = 0 Then
                            lOffset = 40
                        Else
                            lOffset = 0
                        End If

                        cds.Offset = lOffset
                    End If
                End If

            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

#End Region


End Class
