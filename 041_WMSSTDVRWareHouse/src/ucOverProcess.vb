' Shows, for the date picked in dtpDaily, pending and complete counts for each warehouse activity,
' both as text boxes and as rows in dtActivity for the activity chart. Loading the control and
' changing the date both run LoadDashBoard and then Graph_Activity. Each of these queries
' Dashboard on its own, with the same date in "yyyy/MM/dd" form, and each does nothing while the
' connection string is Nothing. Clicking a legend entry changes that series' style, and
' initialSeriesStuff keeps one slot of saved original styles per series index.
Imports WMS_STD_Master
Public Class ucOverProcess

	''' <summary>
	''' Gives callers the date picked in dtpDaily, time part included, exactly as the picker holds
	''' it.
	''' </summary>
	Public ReadOnly Property DailyDate() As DateTime
		Get
			Return dtpDaily.Value
		End Get
	End Property
	Private Sub ucOverProcess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			' The chart starts flat, so it matches rad2d until the user picks 3D.
			c1Chart_Activity.ChartGroups(0).Use3D = False
			LoadDashBoard()
			Graph_Activity()
		Catch ex As Exception
			W_Language.W_MSG_Error(ex.Message)
		End Try
	End Sub
	Private Sub LoadDashBoard()
		Try
			If WMS_STD_Formula.W_Module.WV_ConnectionString Is Nothing Then
				Exit Sub
			End If
			Dim Dash As New Dashboard
			Dim dt As New DataTable
			' The picker date goes to the query as "yyyy/MM/dd" text, so its time part is dropped.
			Dash.getData_DashBoard_Pending_Complete(dtpDaily.Value.ToString("yyyy/MM/dd"))
			dt = Dash.GetDataTable
			' Each row overwrites every text box, so if several rows come back the last one wins,
			' and if none come back the boxes keep their earlier values. Most boxes show
			' "pending/complete", but Receipt, SO invoice and Other show the pending count alone.
			For Each row As DataRow In dt.Rows
				txtAsn.Text = row("ASN_Pending").ToString & "/" & row("ASN_Complete").ToString
				txtPo.Text = row("PO_Pending").ToString & "/" & row("PO_Complete").ToString
				txtReceipt.Text = row("Order_Pending").ToString
				txtPutAway.Text = row("PutAway_Pending").ToString & "/" & row("PutAway_Complete").ToString
				txtTransfer.Text = row("Transfer_Pending").ToString & "/" & row("Transfer_Complete").ToString
				txtShipping.Text = row("Shipping_Pending").ToString & "/" & row("Shipping_Complete").ToString
				txtPicking.Text = row("Picking_Pending").ToString & "/" & row("Picking_Complete").ToString
				txtReturn.Text = row("Return_Pending").ToString & "/" & row("Return_Complete").ToString
				txtSo_Invoice.Text = row("So_Pending").ToString
				txtStock.Text = row("Adjust_Pending").ToString & "/" & row("Adjust_Complete").ToString
				txtBorrow.Text = row("Borrow_Pending").ToString & "/" & row("Borrow_Complete").ToString
				txtOther.Text = row("Other_Pending").ToString
			Next
		Catch ex As Exception
			' Rethrows so the Load or ValueChanged handler that called this shows the message.
			Throw ex
		End Try
	End Sub
	''' <summary>
	''' Resets the label to black, then turns it red and writes the new text only when the text
	''' differs. For example, a label showing "5" given "7" turns red and shows 7, while one given
	''' "5" stays black.
	''' </summary>
	Private Sub CompareNumber(ByRef Control As Label, ByVal Number As String)
		Try
			Control.ForeColor = Color.Black
			If Control.Text <> Number Then
				Control.ForeColor = Color.Red
				Control.Text = Number
			End If
		Catch ex As Exception
			Throw ex
		End Try
	End Sub

	Private Sub dtpDaily_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDaily.ValueChanged
		' Both refreshes run again so the text boxes and the chart stay on the same date.
		Try
			LoadDashBoard()
			Graph_Activity()
		Catch ex As Exception
			W_Language.W_MSG_Error(ex.Message)
		End Try
	End Sub
	Private Sub Graph_Activity()
		Try
			If WMS_STD_Formula.W_Module.WV_ConnectionString Is Nothing Then
				Exit Sub
			End If
			' The header is set on every refresh, before the activity rows are rebuilt.
			c1Chart_Activity.Header.Text = " Daily Warehouse Activities "

			LoadGraphActivty()
		Catch ex As Exception
			Throw ex
		End Try
	End Sub
	Private Sub LoadGraphActivty()
		Try
			Dim Dash As New Dashboard
			Dim dt As New DataTable
			' Clearing first keeps rows from earlier dates from piling up when the date changes
			' again.
			dtActivity.Rows.Clear()
			Dash.getData_DashBoard_Pending_Complete(dtpDaily.Value.ToString("yyyy/MM/dd"))

			dt = Dash.GetDataTable
			' For each "_Id" column found in the result, matched without regard to case, one
			' dtActivity row of id, pending and complete is added per data row, all trimmed. Row
			' order follows column order. For example, one data row with ASN_Id and PO_Id columns
			' gives two dtActivity rows, ASN first.
			For Each column As DataColumn In dt.Columns
				Select Case column.ColumnName.ToUpper
					Case "ASN_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("ASN_Id").ToString.Trim, row("ASN_Pending").ToString.Trim, row("ASN_Complete").ToString.Trim)
						Next
					Case "Po_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("PO_Id").ToString.Trim, row("PO_Pending").ToString.Trim, row("PO_Complete").ToString.Trim)
						Next
					Case "Order_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Order_Id").ToString.Trim, row("Order_Pending").ToString.Trim, row("Order_Complete").ToString.Trim)
						Next
					Case "PutAway_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Putaway_Id").ToString.Trim, row("Putaway_Pending").ToString.Trim, row("Putaway_Complete").ToString.Trim)
						Next
					Case "SO_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("SO_Id").ToString.Trim, row("SO_Pending").ToString.Trim, row("SO_Complete").ToString.Trim)
						Next
					Case "Picking_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Picking_Id").ToString.Trim, row("Picking_Pending").ToString.Trim, row("Picking_Complete").ToString.Trim)
						Next
					Case "Shipping_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Shipping_Id").ToString.Trim, row("Shipping_Pending").ToString.Trim, row("Shipping_Complete").ToString.Trim)
						Next
					Case "Transfer_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Transfer_Id").ToString.Trim, row("Transfer_Pending").ToString.Trim, row("Transfer_Complete").ToString.Trim)
						Next
					Case "Adjust_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Adjust_Id").ToString.Trim, row("Adjust_Pending").ToString.Trim, row("Adjust_Complete").ToString.Trim)
						Next
					Case "Borrow_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Borrow_Id").ToString.Trim, row("Borrow_Pending").ToString.Trim, row("Borrow_Complete").ToString.Trim)
						Next
					Case "Return_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Return_Id").ToString.Trim, row("Return_Pending").ToString.Trim, row("Return_Complete").ToString.Trim)
						Next
					Case "Other_Id".ToUpper
						For Each row As DataRow In dt.Rows
							dtActivity.Rows.Add(row("Other_Id").ToString.Trim, row("Other_Pending").ToString.Trim, row("Other_Complete").ToString.Trim)
						Next
				End Select
			Next
		Catch ex As Exception
			Throw ex
		End Try
	End Sub

#Region "--Toggle series--"

	''' <summary>
	''' The four SeriesStuff slots are made on the first left click, so slots exist for series
	''' indexes 0 to 3.
	''' </summary>
	Private Sub CycleSeries(ByVal s As Integer)
		If Me.initialSeriesStuff Is Nothing Then
			Me.initialSeriesStuff = SeriesStuff.Create(4)
		End If
		Dim ser As C1.Win.C1Chart.ChartDataSeries
		' Only the first chart group is cycled.
		ser = c1Chart_Activity.ChartGroups(0).ChartData(s)
		Me.initialSeriesStuff(s).NextStuff(ser)
	End Sub
	''' <summary>
	''' Does nothing before any cycle has run. After that, it puts back the styles that were saved
	''' for that series before its first cycle.
	''' </summary>
	Private Sub ResetSeries(ByVal s As Integer)
		If Me.initialSeriesStuff Is Nothing Then
			Return
		End If
		Dim ser As C1.Win.C1Chart.ChartDataSeries
		ser = c1Chart_Activity.ChartGroups(0).ChartData(s)
		Me.initialSeriesStuff(s).GetStuff(ser)
	End Sub
	''' <summary>
	''' A middle click flips the series between shown and hidden and leaves its styles alone.
	''' </summary>
	Private Sub ToggleSeriesDisplay(ByVal s As Integer)
		Dim ser As C1.Win.C1Chart.ChartDataSeries
		ser = c1Chart_Activity.ChartGroups(0).ChartData(s)
		If ser.Display.Equals(C1.Win.C1Chart.SeriesDisplayEnum.Show) Then
			ser.Display = C1.Win.C1Chart.SeriesDisplayEnum.Hide
		Else
			ser.Display = C1.Win.C1Chart.SeriesDisplayEnum.Show
		End If
	End Sub

	Private Sub c1Chart_Activity_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1Chart_Activity.MouseUp
		Dim c As C1.Win.C1Chart.C1Chart
		c = CType(sender, C1.Win.C1Chart.C1Chart)
		Dim seriesIndex As Integer = 0
		Dim groupIndex As Integer = -1

		' Reacts only to clicks that land on the legend.
		Dim region As C1.Win.C1Chart.ChartRegionEnum = c.ChartRegionFromCoord(e.X, e.Y)

		If region.Equals(C1.Win.C1Chart.ChartRegionEnum.Legend) Then
			Dim legend As C1.Win.C1Chart.Legend = c.Legend
			' SeriesFromCoord fills seriesIndex and groupIndex through ByRef. The value in
			' groupIndex is what picks the ChartData series in the helpers below.
			If legend.SeriesFromCoord(e.X, e.Y, seriesIndex, groupIndex) Then
				If groupIndex >= 0 Then
					If e.Button.Equals(System.Windows.Forms.MouseButtons.Left) Then
						' cycle through array of styles   
						CycleSeries(groupIndex)
					ElseIf e.Button.Equals(System.Windows.Forms.MouseButtons.Right) Then
						' reset to auto-cycle series style.   
						ResetSeries(groupIndex)
					ElseIf e.Button.Equals(System.Windows.Forms.MouseButtons.Middle) Then
						ToggleSeriesDisplay(groupIndex)
					End If
				End If
			End If
		End If
	End Sub
#End Region


#Region "Toggle 3D"
	Private Sub rad3d_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad3d.CheckedChanged
		Try
			' Switches chart group 0 to 3D drawing.
			c1Chart_Activity.ChartGroups(0).Use3D = True
		Catch ex As Exception
			W_Language.W_MSG_Error(ex.Message)
		End Try

	End Sub

	Private Sub rad2d_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad2d.CheckedChanged
		Try
			' Switches chart group 0 back to flat drawing.
			c1Chart_Activity.ChartGroups(0).Use3D = False
		Catch ex As Exception
			W_Language.W_MSG_Error(ex.Message)
		End Try
	End Sub
#End Region


#Region "Used in CycleSeries subroutine"
	''' <summary>
	''' Holds Nothing until the first left click on the legend. After that it is indexed by the same
	''' series number as ChartData.
	''' </summary>
	Private initialSeriesStuff As SeriesStuff() = Nothing
	Private Class SeriesStuff
		''' <summary>
		''' Set once the original styles are captured, so later cycled styles never overwrite them.
		''' </summary>
		Dim wasSet As Boolean = False
		Dim lineColor As Color = Color.Empty
		Dim symbolColor As Color = Color.Empty
		Dim symbolShape As C1.Win.C1Chart.SymbolShapeEnum = 0

		Public Shared Function Create(ByVal len As Integer) As SeriesStuff()
			Dim c As SeriesStuff() = DirectCast(Array.CreateInstance(GetType(SeriesStuff), len), SeriesStuff())
			Dim i As Integer = 0
			For i = 0 To len - 1
				c(i) = New SeriesStuff
			Next
			Return c
		End Function

		Public Sub SetStuff(ByVal ser As C1.Win.C1Chart.ChartDataSeries)
			' Saves the series' current line colour, symbol colour and shape only on the first
			' call.
			If Not wasSet Then
				lineColor = ser.LineStyle.Color
				symbolColor = ser.SymbolStyle.Color
				symbolShape = ser.SymbolStyle.Shape
				wasSet = True
			End If
		End Sub
		Public Sub GetStuff(ByVal ser As C1.Win.C1Chart.ChartDataSeries)
			' Before anything is saved, this leaves the series unchanged.
			If wasSet Then
				ser.LineStyle.Color = lineColor
				ser.SymbolStyle.Color = symbolColor
				ser.SymbolStyle.Shape = symbolShape
			End If
		End Sub

		Private Function NextColor(ByVal c As Color) As Color
			' Seeding Random with the colour's ARGB value makes the same colour always lead to the
			' same next colour.
			Dim h As Integer = c.ToArgb
			Dim rnd As Random = New Random(h)
			h = rnd.Next(Int32.MaxValue)
			' The value is made negative and divided by 256, rounded back to Integer. Its top byte
			' then becomes FF, so the colour is opaque. For example, -1000000 / 256 = -3906.25
			' becomes -3906, which is &HFFFFF0BE, alpha 255.
			If h > 0 Then
				h = -h
			End If
			h /= 256
			c = Color.FromArgb(h)
			Return c
		End Function

		Private Function NextShape(ByVal ss As C1.Win.C1Chart.SymbolShapeEnum) As C1.Win.C1Chart.SymbolShapeEnum
			' Steps to the next enum value and wraps to 0 when that value is not defined. For
			' example, the last shape + 1 gives 0.
			Dim n As Integer = ss + 1
			If Not [Enum].IsDefined(GetType(C1.Win.C1Chart.SymbolShapeEnum), n) Then
				n = 0
			End If
			Return CType(n, C1.Win.C1Chart.SymbolShapeEnum)
		End Function

		Public Sub NextStuff(ByVal ser As C1.Win.C1Chart.ChartDataSeries)
			' Saves the originals before the first change, so ResetSeries can restore them later.
			If Not wasSet Then
				SetStuff(ser)
			End If
			ser.LineStyle.Color = NextColor(ser.LineStyle.Color)
			ser.SymbolStyle.Color = NextColor(ser.SymbolStyle.Color)
			ser.SymbolStyle.Shape = NextShape(ser.SymbolStyle.Shape)
		End Sub
	End Class
#End Region

End Class
