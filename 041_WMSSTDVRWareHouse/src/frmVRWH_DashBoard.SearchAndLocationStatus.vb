' Drives the search and location-status side of the warehouse dashboard form: it recolours rack
' pictures on the floor plan, resets the search filters, changes a selected location's active,
' block-withdraw and reserve flags, and draws a pie chart of location usage. Every flag handler
' needs a layout object selected in _Layout_Index. It then either opens frmVRWH_DashBoadConfig
' modally or writes the flag through ms_Location in UPDATE mode. After a change, handlers reload
' the summary with LoadLocationSummary and Graph_LocationStatus, and the menu handlers also redraw
' the selected object with UpdateObjectStatus. Helper routines rethrow errors, while click
' handlers catch them and show the message through W_Language.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer

Partial Public Class frmVRWH_DashBoard
    Inherits System.Windows.Forms.Form

#Region "Search"

    ''' <summary>
    ''' Repaints the background image of each rack picture box in the current room and warehouse
    ''' from its location status. strWare is appended verbatim to the status-1 query condition, so
    ''' it must be empty or start with its own connector such as " and".
    ''' </summary>
    Private Sub SearchLayOut(ByVal strWare As String)

        Try

            Dim objGanalyzeDB As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            Dim objGOLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
            Dim l_Layout_Index As String
            Dim PicBox As PictureBox
            Dim l_Status As Integer

            l_Status = 1

            ' Only the two rack object types are loaded, and the room and warehouse come from the
            ' combo boxes, not from strWare.
            objGanalyzeDB.SelectAllObjectInLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue, " AND ObjectType in ('Rack_vertical','Rack_horizontal')")

            For Each boRow As DataRow In objGanalyzeDB.GetDataTable.Rows

                l_Layout_Index = boRow.Item("Layout_Index").ToString


                ' Controls.Find searches pnlWareHouse recursively for a control whose Name equals
                ' the Layout_Index. A rack with no drawn control is skipped, and the first match
                ' is taken as a PictureBox.
                If pnlWareHouse.Controls.Find(boRow("Layout_Index"), True).Length > 0 Then


                    PicBox = pnlWareHouse.Controls.Find(boRow("Layout_Index"), True)(0)

                    ' Horizontal racks use the top_ images and vertical racks the topv_ images;
                    ' otherwise both branches follow the same status rules.
                    Select Case boRow.Item("ObjectType")

                        Case "Rack_horizontal"

                            PicBox = pnlWareHouse.Controls.Find(boRow("Layout_Index"), True)(0)

                            ' Status 3, 2 and 0 show the blocked, reserved or shutdown image only
                            ' while the matching check box is ticked, and the empty image
                            ' otherwise. Status -1, and any value not listed, leaves the current
                            ' image untouched.
                            l_Status = getStatus_Layout(boRow("Layout_Index").ToString)

                            Select Case l_Status

                                Case -1

                                Case 3

                                    If chkBlock.Checked = True Then
                                        PicBox.BackgroundImage = My.Resources.top_blocked
                                    Else
                                        PicBox.BackgroundImage = My.Resources.top_empty
                                    End If

                                Case 2
                                    If chkReserv.Checked = True Then

                                        PicBox.BackgroundImage = My.Resources.top_resv
                                    Else
                                        PicBox.BackgroundImage = My.Resources.top_empty
                                    End If

                                ' A status-1 rack is shown as found only if the search condition
                                ' matches it. A second layout query runs with this Layout_Index
                                ' plus strWare, and any returned row counts as a hit.
                                Case 1
                                    Dim strCon As String = ""

                                    ' Quotes are doubled so the value stays inside the SQL
                                    ' literal; for example, an index of A'1 becomes 'A''1'.
                                    strCon = " and Layout_Index ='" & Replace(boRow("Layout_Index").ToString, "'", "''") & "'"
                                    strCon = strCon & strWare

                                    Dim ObjTmpLayout As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)

                                    ObjTmpLayout.SelechDataLayout_ByCondition(strCon)
                                    Dim dt As New DataTable

                                    dt = ObjTmpLayout.GetDataTable
                                    If dt.Rows.Count > 0 Then


                                        PicBox.BackgroundImage = My.Resources.top_found
                                    Else

                                        PicBox.BackgroundImage = My.Resources.top_empty
                                    End If

                                Case 0
                                    If chkShutDown.Checked = True Then

                                        PicBox.BackgroundImage = My.Resources.top_shutdown
                                    Else
                                        PicBox.BackgroundImage = My.Resources.top_empty
                                    End If

                            End Select


                        Case "Rack_vertical"

                            ' Same mapping as the horizontal branch, using the vertical images.
                            l_Status = getStatus_Layout(boRow("Layout_Index").ToString)

                            Select Case l_Status

                                Case -1

                                Case 3

                                    If chkBlock.Checked = True Then
                                        PicBox.BackgroundImage = My.Resources.topv_blocked
                                    Else
                                        PicBox.BackgroundImage = My.Resources.topv_empty
                                    End If

                                Case 2
                                    If chkReserv.Checked = True Then

                                        PicBox.BackgroundImage = My.Resources.topv_resv
                                    Else
                                        PicBox.BackgroundImage = My.Resources.topv_empty
                                    End If

                                Case 1
                                    Dim strCon As String = ""

                                    ' As in the horizontal case, the condition is this rack's
                                    ' Layout_Index followed by strWare.
                                    strCon = " and Layout_Index ='" & Replace(boRow("Layout_Index").ToString, "'", "''") & "'"
                                    strCon = strCon & strWare

                                    Dim objLayout As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)

                                    objLayout.SelechDataLayout_ByCondition(strCon)
                                    Dim dt As New DataTable

                                    dt = objLayout.GetDataTable
                                    If dt.Rows.Count > 0 Then

                                        PicBox.BackgroundImage = My.Resources.topv_found
                                    Else
                                        PicBox.BackgroundImage = My.Resources.topv_empty
                                    End If

                                Case 0
                                    If chkShutDown.Checked = True Then

                                        PicBox.BackgroundImage = My.Resources.topv_shutdown
                                    Else
                                        PicBox.BackgroundImage = My.Resources.topv_empty
                                    End If
                            End Select
                    End Select

                End If


            Next

        Catch ex As Exception

            ' Errors go back to the caller, which decides how to report them.
            Throw ex
        End Try

    End Sub
#End Region

#Region "Button"
    ''' <summary>
    ''' Resets every filter, stores the combos' current warehouse and room in the form fields, then
    ''' redraws the floor plan for that selection.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Try

            ClearSearch()
            _WareHouse_Index = cboWareHouse.SelectedValue
            _Room_Index = cboRoom.SelectedValue
            ' PaintLayout is given the combo values directly. It runs after ClearSearch, so the
            ' filters are already at their defaults when the plan is redrawn.
            PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "Function"
    ''' <summary>
    ''' Returns the search panel to its defaults: criteria unticked and blank, both combos on their
    ''' first entry, and the three status overlays ticked.
    ''' </summary>
    Private Sub ClearSearch()
        Try
            chkSku.Checked = False
            txtSKUID.Text = ""
            ' Tag is cleared along with Text, so no value stored there by an earlier search stays
            ' behind a blank box.
            txtSKUID.Tag = ""
            chkCustomer.Checked = False
            txtCustomerID.Text = ""
            txtCustomerID.Tag = ""
            ' Setting SelectedIndex to 0 needs each combo to hold at least one item. On an empty
            ' list it throws, and the exception reaches the caller.
            cboItemStatus.SelectedIndex = 0
            cboProductType.SelectedIndex = 0
            chkMfgDate.Checked = False
            chkExpDate.Checked = False
            chkOther1.Checked = False
            txtOther1.Text = ""
            chkReference.Checked = False
            txtReference.Text = ""

            ' These three default to ticked, so after a clear SearchLayOut shows reserved, blocked
            ' and shutdown racks with their own images.
            chkReserv.Checked = True
            chkBlock.Checked = True
            chkShutDown.Checked = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Blocked,Reserv, Shutdown"
    ''' <summary>
    ''' Opens the config dialog in Block mode for the selected layout object and refreshes the
    ''' summary and chart after it closes. Unlike the Active and Reserve buttons, it does not
    ''' consult ChkBlock_Location first.
    ''' </summary>
    Private Sub btnBlock_WithDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlock_WithDraw.Click
        ' Nothing is tested outside the Try and the empty string inside it; either way, with no
        ' object selected the click does nothing.
        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try
            If _Layout_Index = "" Then

                Exit Sub
            End If

            Dim ObjfrmVRWH_DashBoadConfig As frmVRWH_DashBoadConfig
            ObjfrmVRWH_DashBoadConfig = New frmVRWH_DashBoadConfig(frmVRWH_DashBoadConfig.enuOperation_Type.Block)

            ObjfrmVRWH_DashBoadConfig.Layout_Index = _Layout_Index
            ' SelectedValue.ToString throws when a combo has no selection, and the Catch below
            ' turns that into an error message.
            ObjfrmVRWH_DashBoadConfig.WareHouse_Index = cboWareHouse.SelectedValue.ToString()
            ObjfrmVRWH_DashBoadConfig.WareHouse_Name = cboWareHouse.Text
            ObjfrmVRWH_DashBoadConfig.Room_Index = cboRoom.SelectedValue.ToString()
            ObjfrmVRWH_DashBoadConfig.RoomName_Name = cboRoom.Text
            ' ShowDialog blocks until the dialog closes, so Dispose and the refresh run only
            ' afterwards, whatever the user did in it.
            ObjfrmVRWH_DashBoadConfig.ShowDialog()
            ObjfrmVRWH_DashBoadConfig.Dispose()


            LoadLocationSummary()

            Graph_LocationStatus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the config dialog in Active mode, but only when ChkBlock_Location returns False for
    ''' the selected object. Otherwise message 300055 is shown and nothing opens.
    ''' </summary>
    Private Sub btnBlock_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlock_Location.Click

        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try
            If _Layout_Index = "" Then

                Exit Sub
            End If
            Dim ObjLoc As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            If ObjLoc.ChkBlock_Location(_Layout_Index) = True Then
                W_Language.W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            Dim ObjfrmVRWH_DashBoadConfig As frmVRWH_DashBoadConfig
            ObjfrmVRWH_DashBoadConfig = New frmVRWH_DashBoadConfig(frmVRWH_DashBoadConfig.enuOperation_Type.Active)

            ObjfrmVRWH_DashBoadConfig.Layout_Index = _Layout_Index
            ObjfrmVRWH_DashBoadConfig.WareHouse_Index = cboWareHouse.SelectedValue.ToString()
            ObjfrmVRWH_DashBoadConfig.WareHouse_Name = cboWareHouse.Text
            ObjfrmVRWH_DashBoadConfig.Room_Index = cboRoom.SelectedValue.ToString()
            ObjfrmVRWH_DashBoadConfig.RoomName_Name = cboRoom.Text
            ObjfrmVRWH_DashBoadConfig.ShowDialog()
            ObjfrmVRWH_DashBoadConfig.Dispose()

            LoadLocationSummary()

            Graph_LocationStatus()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as btnBlock_Location_Click, with the dialog opened in Reserv mode.
    ''' </summary>
    Private Sub btnReserv_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReserv_Location.Click

        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try
            If _Layout_Index = "" Then

                Exit Sub
            End If
            Dim ObjLoc As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            If ObjLoc.ChkBlock_Location(_Layout_Index) = True Then
                W_Language.W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            Dim ObjfrmVRWH_DashBoadConfig As frmVRWH_DashBoadConfig
            ObjfrmVRWH_DashBoadConfig = New frmVRWH_DashBoadConfig(frmVRWH_DashBoadConfig.enuOperation_Type.Reserv)

            ObjfrmVRWH_DashBoadConfig.Layout_Index = _Layout_Index
            ObjfrmVRWH_DashBoadConfig.WareHouse_Index = cboWareHouse.SelectedValue.ToString()
            ObjfrmVRWH_DashBoadConfig.WareHouse_Name = cboWareHouse.Text
            ObjfrmVRWH_DashBoadConfig.Room_Index = cboRoom.SelectedValue.ToString()
            ObjfrmVRWH_DashBoadConfig.RoomName_Name = cboRoom.Text
            ObjfrmVRWH_DashBoadConfig.ShowDialog()
            ObjfrmVRWH_DashBoadConfig.Dispose()

            LoadLocationSummary()

            Graph_LocationStatus()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try

            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the Active flag with False for the selected object, after the same ChkBlock_Location
    ''' guard used by the dialog buttons.
    ''' </summary>
    Private Sub tsmitsmiActive_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmitsmiActive_Close.Click
        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try
            If _Layout_Index = "" Then

                Exit Sub
            End If

            Dim objOper As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            If objOper.ChkBlock_Location(_Layout_Index) = True Then
                W_Language.W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If
            ' The SEARCH instance is used only for the check, and a new UPDATE instance performs
            ' the write.
            objOper = New ms_Location(ms_Location.enuOperation_Type.UPDATE)

            objOper.Update_Action_Id(False, _Layout_Index, "", ms_Location.enuOperation_Active.Active)
            ' The order is summary first, then chart, then the selected object's drawing rebuilt
            ' from a fresh layout query.
            LoadLocationSummary()

            Graph_LocationStatus()

            UpdateObjectStatus(cboRoom.SelectedValue, cboWareHouse.SelectedValue)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as tsmitsmiActive_Close_Click, but passes True to Update_Action_Id.
    ''' </summary>
    Private Sub tsmitsmiActive_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmitsmiActive_Open.Click
        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try
            If _Layout_Index = "" Then

                Exit Sub
            End If
            Dim objOper As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            If objOper.ChkBlock_Location(_Layout_Index) = True Then
                W_Language.W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            objOper = New ms_Location(ms_Location.enuOperation_Type.UPDATE)

            objOper.Update_Action_Id(True, _Layout_Index, "", ms_Location.enuOperation_Active.Active)
            LoadLocationSummary()

            Graph_LocationStatus()

            UpdateObjectStatus(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the Block_WD flag with False. Unlike the Active and Reserv items, no
    ''' ChkBlock_Location check comes before the write.
    ''' </summary>
    Private Sub tsmiBlockWithDraw_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBlockWithDraw_Close.Click
        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try

            If _Layout_Index = "" Then

                Exit Sub
            End If

            Dim objOper As New ms_Location(ms_Location.enuOperation_Type.UPDATE)

            objOper.Update_Action_Id(False, _Layout_Index, "", ms_Location.enuOperation_Active.Block_WD)
            LoadLocationSummary()

            Graph_LocationStatus()

            UpdateObjectStatus(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Block_WD counterpart passing True, also without the ChkBlock_Location check.
    ''' </summary>
    Private Sub tsmiBlockWithDraw_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBlockWithDraw_Open.Click
        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try
            If _Layout_Index = "" Then

                Exit Sub
            End If

            Dim objOper As New ms_Location(ms_Location.enuOperation_Type.UPDATE)

            objOper.Update_Action_Id(True, _Layout_Index, "", ms_Location.enuOperation_Active.Block_WD)
            LoadLocationSummary()

            Graph_LocationStatus()

            UpdateObjectStatus(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the Reserv flag with False, guarded by ChkBlock_Location like the Active items.
    ''' </summary>
    Private Sub tsmiReserv_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReserv_Close.Click
        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try
            If _Layout_Index = "" Then

                Exit Sub
            End If
            Dim objOper As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            If objOper.ChkBlock_Location(_Layout_Index) = True Then
                W_Language.W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            objOper = New ms_Location(ms_Location.enuOperation_Type.UPDATE)

            objOper.Update_Action_Id(False, _Layout_Index, "", ms_Location.enuOperation_Active.Reserv)
            LoadLocationSummary()

            Graph_LocationStatus()

            UpdateObjectStatus(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the Reserv flag with True, with the same guard and refresh sequence.
    ''' </summary>
    Private Sub tsmiReserv_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReserv_Open.Click
        If _Layout_Index Is Nothing Then

            Exit Sub

        End If
        Try

            If _Layout_Index = "" Then

                Exit Sub
            End If
            Dim objOper As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            If objOper.ChkBlock_Location(_Layout_Index) = True Then
                W_Language.W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If
            objOper = New ms_Location(ms_Location.enuOperation_Type.UPDATE)

            objOper.Update_Action_Id(True, _Layout_Index, "", ms_Location.enuOperation_Active.Reserv)
            LoadLocationSummary()

            Graph_LocationStatus()

            UpdateObjectStatus(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Object Status"
    ''' <summary>
    ''' Redraws only the objects that SelectSomeObjectInLayout returns for the room, the warehouse
    ''' and the currently selected _Layout_Index, choosing the drawing routine by ControlType.
    ''' </summary>
    Private Sub UpdateObjectStatus(ByVal pRoom As String, ByVal pWarehouse As String)
        Try

            Dim objGanalyzeDB As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)

            objGanalyzeDB.SelectSomeObjectInLayout(pRoom, pWarehouse, _Layout_Index)
            Dim dt As New DataTable
            dt = objGanalyzeDB.GetDataTable
            For Each dr As DataRow In dt.Rows


                ' ControlType values other than RECTANGLE, CIRCLE and TEXT are ignored, so such
                ' objects keep their old drawing.
                Select Case dr.Item("ControlType")

                    Case "RECTANGLE"

                        CreateRectangleNew(dr)
                    Case "CIRCLE"
                        CreateCircle(dr)
                    Case "TEXT"
                        CreateText(dr)

                End Select

            Next

        Catch ex As Exception

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the usage pie chart from SearchLocation_Summary for the selected warehouse and
    ''' room. Each summary row gives five percentages of its location count, passed to
    ''' createLabel_Status as series 1 to 5: Used, Blocked, Free, Reserved and Shutdown.
    ''' </summary>
    Private Sub Graph_LocationStatus()
        Try
            ' CenterToParent runs on every refresh, so each status change also re-centres the
            ' form.
            CenterToParent()

            ' The chart fills the panel to the right of its own left offset; with a 600-pixel
            ' panel and a Left of 20, it becomes 580 wide.
            c1Chart_Status.Width = pnlGraph_Status.Width - c1Chart_Status.Left
            c1Chart_Status.Height = pnlGraph_Status.Height
            ' With all four anchors set, the chart keeps stretching with the panel after this
            ' sizing.
            c1Chart_Status.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
            c1Chart_Status.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None

            With c1Chart_Status.Header
                .Text = ("เปรียบเทียบการใช้งาน")

                .Style.Font = New Font("Tahoma", 8, FontStyle.Bold)
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
                .Style.Border.Thickness = 0

            End With

            With c1Chart_Status.Legend
                .Compass = C1.Win.C1Chart.CompassEnum.East
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
                .Style.Border.Color = Color.White
                .Style.Border.Thickness = 0
                .Style.Font = New Font("Tahoma", 8)
                .Style.HorizontalAlignment = C1.Win.C1Chart.AlignHorzEnum.Far
                .Text = ""
                .Visible = True
            End With

            With c1Chart_Status.ChartArea

                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
                .Style.Border.Thickness = 0

            End With
            c1Chart_Status.ChartLabels.DefaultLabelStyle.BackColor = SystemColors.Info
            c1Chart_Status.ChartLabels.DefaultLabelStyle.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Raised_Inner
            Dim myChartGroup As C1.Win.C1Chart.ChartGroup = Me.c1Chart_Status.ChartGroups(0)
            myChartGroup.ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Pie
            myChartGroup.Pie.OtherOffset = 0
            ' Start sets the angle where the first slice begins, and Integer.Parse("55") is simply
            ' 55.
            myChartGroup.Pie.Start = Integer.Parse("55")

            Dim myData As C1.Win.C1Chart.ChartData = myChartGroup.ChartData

            ' Clearing first stops repeated refreshes from stacking old slices and labels on new ones.
            myData.SeriesList.Clear()
            c1Chart_Status.ChartLabels.LabelsCollection.Clear()


            Dim objLoc As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
            Dim dr As DataRow
            ' Count is reused for all five shares, and each call receives the value computed just
            ' before it.
            Dim Count As Double
            ' The warehouse comes first and the room second here, the reverse of the argument
            ' order used by SelectAllObjectInLayout and SelectSomeObjectInLayout.
            objLoc.SearchLocation_Summary(cboWareHouse.SelectedValue, cboRoom.SelectedValue)

            For Each dr In objLoc.GetDataTable.Rows
                Dim Total As Double = 0
                Dim n_Block As Double = 0
                Dim n_Use As Double = 0
                Dim n_Empty As Double = 0
                Dim n_Reserv As Double = 0
                Dim n_shutdown As Double = 0


                ' Format rounds to a whole number with group separators, and the string is
                ' converted back to Double. Under a culture whose group separator is a comma,
                ' 1234.6 becomes 1235 before the division.
                Total = Format(CDbl(dr("Num_Location").ToString), "#,##0")
                n_Use = Format(CDbl(dr("Num_Use").ToString), "#,##0")

                ' Each percentage divides by Num_Location of the same row. For example, Num_Use 45
                ' of 200 locations gives 22.5. A row with a Total of 0 has no shares to draw, so it
                ' is skipped and the chart is left empty.
                If Total = 0 Then Continue For
                Count = (n_Use / Total) * 100
                ' The arguments are the share, its colour, the chart data, the share again, the
                ' series number and the legend text. The same five series numbers are used for
                ' every row.
                createLabel_Status(Count, Color.Red, myData, Count, 1, "Used")

                n_Block = Format(CDbl(dr("isBlock").ToString), "#,##0")
                ' For example, an isBlock of 10 out of 200 locations gives 5.
                Count = (n_Block / Total) * 100
                createLabel_Status(Count, Color.Tan, myData, Count, 2, "Blocked")

                n_Empty = Format(CDbl(dr("Num_Empty").ToString), "#,##0")
                Count = (n_Empty / Total) * 100
                ' Each share is computed independently, so the five add up to 100 only when their
                ' counts sum to Num_Location.
                createLabel_Status(Count, Color.LightGreen, myData, Count, 3, "Free")


                n_Reserv = Format(CDbl(dr("isReserv").ToString), "#,##0")
                Count = (n_Reserv / Total) * 100
                createLabel_Status(Count, Color.MediumTurquoise, myData, Count, 4, "Reserved")

                n_shutdown = Format(CDbl(dr("isNonActive").ToString), "#,##0")
                Count = (n_shutdown / Total) * 100
                createLabel_Status(Count, Color.Blue, myData, Count, 5, "Shutdown")

            Next

        Catch ex As Exception
            ' Errors are rethrown, and the click handlers in this file that request the refresh
            ' catch them and show the message.
            Throw ex
        End Try

    End Sub


#End Region


End Class
