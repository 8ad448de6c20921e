' Builds text labels and door markers from layout rows, and handles the warehouse dashboard's
' clicks, combo changes, search and status-change buttons. PaintLayout draws the room and wires
' shape clicks to OnClickControl and OnDoubleClickControl. A left click stores _Layout_Index,
' _WareHouse_Index and _Room_Index, and the block, reserve and withdraw buttons then act on that
' stored index. btnSearch_Click builds a condition string and passes it to both the grid load and
' SearchLayOut, which recolours rack controls already on the panel. A room change or Clear
' repaints the panel from the database, undoing any search colouring.
Imports Microsoft.VisualBasic.PowerPacks
Imports GarteMex
Imports WMS_SM_Formula

Partial Public Class frmVRWH_DashBoard_Print
    Inherits System.Windows.Forms.Form

#Region "Create Layout From Database"
    ''' <summary>
    ''' Turns one layout row into a label on pnlWareHouse. Errors go up to PaintLayout, which
    ''' rethrows them, so one bad row stops the rest of the room from being drawn.
    ''' </summary>
    Private Sub CreateText(ByVal podrData As DataRow)
        Try

            Dim label_Text As New Windows.Forms.Label
            ' The label joins the panel before it is styled, which is also the panel the
            ' ShapeContainer was attached to earlier in PaintLayout.
            pnlWareHouse.Controls.Add(label_Text)

            With label_Text
                ' Position and size come from row text converted to Integer. A non-numeric or
                ' empty value throws.
                .Location = New System.Drawing.Point(CType(podrData("LocationX").ToString, Integer), CType(podrData("LocationY").ToString, Integer))
                .Size = New System.Drawing.Size(CType(podrData("SizeWidth").ToString, Integer), CType(podrData("SizeHeight"), Integer))
                ' Style flags are summed as FontStyle bit values. For example, bold and underline
                ' give 1 + 4 = 5, which is Bold Or Underline.
                Dim intFontStlye As Integer = 0


                Dim strTemp As String
                ' Boolean.Parse only accepts "True" or "False", in any case. An empty or null
                ' column gives "" and throws.
                strTemp = podrData("FontBold").ToString
                If Boolean.Parse(strTemp) = True Then
                    intFontStlye += 1 'fontstyle.bold
                End If

                strTemp = podrData("FonrItalic").ToString
                If Boolean.Parse(strTemp) Then
                    intFontStlye += 2 'fontstyle.italic
                End If

                strTemp = podrData("FontStrikeOut").ToString
                If Boolean.Parse(strTemp) Then
                    intFontStlye += 8 'fontstyle.StrikeOut
                End If

                strTemp = podrData("FontUnderLine").ToString
                If Boolean.Parse(strTemp) Then
                    intFontStlye += 4 'fontstyle.UnderLine
                End If

                Dim m_Font As System.Drawing.Font
                ' Size is parsed as Double and narrowed to Single. Unit, GDI char set and vertical
                ' flag are all parsed from row text, so each column must hold a valid value for
                ' its type.
                m_Font = New System.Drawing.Font(podrData("FontName").ToString, _
                                               CType(Double.Parse(podrData("FontSize").ToString), Single), _
                                                CType(intFontStlye, System.Drawing.FontStyle), _
                                                 CType(Integer.Parse(podrData("FontUnit").ToString), System.Drawing.GraphicsUnit), _
                                                 Byte.Parse(podrData("FontGdiCharSet").ToString), _
                                                 Boolean.Parse(podrData("FontGdiVerticalFont").ToString()))

                .Font = m_Font
                .Text = podrData("Text").ToString
                ' The text colour comes from the FillColor column, as an ARGB integer held as
                ' text. For example, "-16777216" gives opaque black.
                .ForeColor = Drawing.Color.FromArgb(podrData("FillColor").ToString)
                .BorderStyle = CType(podrData("BorderStyle").ToString, Windows.Forms.BorderStyle)
                .BackColor = Drawing.Color.FromArgb(podrData("BackColor").ToString)

                ' This runs after the stored BorderStyle, so every text label ends up with no
                ' border.
                .BorderStyle = Windows.Forms.BorderStyle.None
                ' Brings the label to the front so it stays above the ShapeContainer, which draws
                ' the rectangles and circles.
                .BringToFront()

            End With
        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    ''' <summary>
    ''' Draws a door as a pale yellow bordered label with its description centred. Unlike
    ''' CreateText, it reads the X, y, Width, Height and description columns.
    ''' </summary>
    Private Sub CreateDoor(ByVal podrData As DataRow)
        Try
            Dim door As New Windows.Forms.Label
            pnlWareHouse.Controls.Add(door)
            With door

                .Location = New System.Drawing.Point(CType(podrData("X").ToString, Integer), CType(podrData("y").ToString, Integer))
                .Size = New System.Drawing.Size(CType(podrData("Width").ToString, Integer), CType(podrData("Height"), Integer))

                .BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.LightYellow
                .Text = podrData("description").ToString
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Opens the detail form for a double-clicked shape, using the shape's Tag as the layout index
    ''' together with the current room and warehouse.
    ''' </summary>
    Private Sub OnDoubleClickControl(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim frmRack As New frmDetail_Layout
            ' For a rectangle, the form's mode depends on the stored ObjectType, so the layout row
            ' is looked up first.
            If TypeOf sender Is RectangleShape Then

                Dim objRect As RectangleShape = CType(sender, RectangleShape)
                Dim msLayout As New ms_Layout
                Dim dtLayout As New DataTable
                msLayout.SelectSomeObjectInLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue, objRect.Tag)
                dtLayout = msLayout.GetDataTable
                If dtLayout.Rows.Count > 0 Then
                    ' A rack needs a depth-and-lock row. If none is found, no dialog opens.
                    If dtLayout.Rows(0)("ObjectType") = "Rack_horizontal" Or dtLayout.Rows(0)("ObjectType") = "Rack_vertical" Then
                        msLayout.SelectDepthLock(objRect.Tag)
                        Dim dtDepthLock As New DataTable
                        dtDepthLock = msLayout.GetDataTable
                        If dtDepthLock.Rows.Count > 0 Then
                            frmRack.AppMode = frmDetail_Layout.Mode.Rack
                            frmRack.WhDepth = dtDepthLock.Rows(0)("Depth")
                            frmRack.WhLock = dtDepthLock.Rows(0)("Lock")
                            frmRack.WhLayoutIndex = objRect.Tag

                            frmRack.WareHouseIndex = cboWareHouse.SelectedValue
                            frmRack.WhRoomIndex = cboRoom.SelectedValue
                            frmRack.ShowDialog()
                            frmRack.Dispose()
                        End If
                    ElseIf dtLayout.Rows(0)("ObjectType") = "Floor_load" Then
                        frmRack.WhLayoutIndex = objRect.Tag
                        frmRack.AppMode = frmDetail_Layout.Mode.Floor
                        frmRack.WareHouseIndex = cboWareHouse.SelectedValue
                        frmRack.WhRoomIndex = cboRoom.SelectedValue
                        frmRack.ShowDialog()
                        frmRack.Dispose()
                    End If
                End If
            ElseIf TypeOf sender Is OvalShape Then
                Dim objOval As OvalShape = CType(sender, OvalShape)
                frmRack.WhLayoutIndex = objOval.Tag
                frmRack.WareHouseIndex = cboWareHouse.SelectedValue
                frmRack.WhRoomIndex = cboRoom.SelectedValue
                frmRack.ShowDialog()


            End If
            frmRack.Dispose()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Right click shows the configuration menu and stops there. Left click records the clicked
    ''' shape's layout index and the current warehouse and room for the block, reserve and withdraw
    ''' buttons.
    ''' </summary>
    Private Sub OnClickControl(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                ctmConfigLocation.Show()
                Exit Sub
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' If the sender is neither shape type, the three fields keep their earlier values.
                If TypeOf sender Is RectangleShape Then
                    Dim objRect As RectangleShape = CType(sender, RectangleShape)
                    _Layout_Index = objRect.Tag
                    _WareHouse_Index = cboWareHouse.SelectedValue
                    _Room_Index = cboRoom.SelectedValue
                ElseIf TypeOf sender Is OvalShape Then
                    Dim objOval As OvalShape = CType(sender, OvalShape)
                    _Layout_Index = objOval.Tag
                    _WareHouse_Index = cboWareHouse.SelectedValue
                    _Room_Index = cboRoom.SelectedValue
                End If
                If _Layout_Index Is Nothing Then
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Only the room list is reloaded here. The layout is repainted when the room selection
    ''' changes.
    ''' </summary>
    Private Sub cboWareHouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWareHouse.SelectedIndexChanged
        Try

            LoadRoom()


        Catch ex As Exception

            W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' The shared indices are refreshed before the graphs and PaintLayout run. PaintLayout clears
    ''' and rebuilds the whole panel, so any search colouring is lost.
    ''' </summary>
    Private Sub cboRoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoom.SelectedIndexChanged
        Try
            _WareHouse_Index = cboWareHouse.SelectedValue
            _Room_Index = cboRoom.SelectedValue
            Graph_LocationStatus()
            Graph_ProductType()
            Graph_Customer()
            PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The customer index stored in txtCustomerID.Tag is passed to the product popup. The chosen
    ''' SKU ID and index are read after Close but before Dispose.
    ''' </summary>
    Private Sub btnSku_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSku.Click

        Try
            Dim frm As New frmProduct_Popup_VR(frmProduct_Popup_VR.enuOperation_Type.ADDNEW, txtCustomerID.Tag)
            frm.ShowDialog()
            frm.Close()
            txtSKUID.Text = frm.Sku_ID
            txtSKUID.Tag = frm.Sku_Index
            frm.Dispose()

        Catch ex As Exception

            W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' The customer Tag and Text are set together. An empty index clears both, and an empty name
    ''' also clears the Tag, so the Tag is never left set without a visible name.
    ''' </summary>
    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click

        Try
            Dim frm As New frmCustmer_Popup_VR
            Dim strCustomerIndex As String = ""
            frm.ShowDialog()
            strCustomerIndex = frm.Customer_Index
            If strCustomerIndex <> "" Then

                txtCustomerID.Tag = strCustomerIndex
                txtCustomerID.Text = frm.strCustomer_Name_Id

            Else
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
            End If

            If txtCustomerID.Text = "" Then
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
            End If

            frm.Close()
            frm.Dispose()

        Catch ex As Exception

            W_MSG_Error(ex.Message)

        End Try


    End Sub



    ''' <summary>
    ''' Both boxes are unchecked and then the handlers are called directly. The handlers only run on
    ''' their own when Checked actually changes, so this makes the linked fields disable even when a
    ''' box was already unchecked.
    ''' </summary>
    Private Sub SetChkBox(ByVal sender As Object, ByVal e As System.EventArgs)
        chkCustomer.Checked = False
        chkSku.Checked = False

        Call chkCustomer_CheckedChanged(sender, e)
        Call chkStatus_CheckedChanged(sender, e)
        Call chkSku_CheckedChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Checking enables the customer text box and its picker button. Unchecking disables both and
    ''' clears the text.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            txtCustomerID.Enabled = True
            btnCustomer.Enabled = True
        Else
            txtCustomerID.Enabled = False
            txtCustomerID.Text = ""
            btnCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Works the same way as the customer box, for the SKU fields.
    ''' </summary>
    Private Sub chkSku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSku.CheckedChanged
        If chkSku.Checked = True Then
            txtSKUID.Enabled = True
            btnSku.Enabled = True

        Else
            txtSKUID.Enabled = False
            txtSKUID.Text = ""
            btnSku.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The same condition string drives both the grid and the rack recolouring. An empty condition
    ''' shows a message instead, and nothing is searched.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim msLayout As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            Dim dtLayout As New DataTable
            Dim strCondition As String = SetCondition_forSearch()
            If strCondition <> "" Then
                Load_Grd(strCondition)
                SearchLayOut(strCondition)
            Else
                MsgBox("ไม่มีรายการค้นหา")
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Recolours every rack control already on the panel to show the search result. strWare is a
    ''' condition fragment that is appended to a per-rack query.
    ''' </summary>
    Private Sub SearchLayOut(ByVal strWare As String)
        Try
            Dim msLayout As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            Dim msLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            Dim intstatus As Int32 = 1
            Dim strLayoutIndex As String
            Dim objRect As ucBinTop_H
            ' Only rack rows are fetched. Their controls are found by name, because PaintLayout
            ' names each rack control after its Layout_Index.
            msLayout.SelectAllObjectInLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue, " AND ObjectType in ('Rack_vertical','Rack_horizontal')")
            Dim dtRectLayout As DataTable = msLayout.GetDataTable
            For Each drData As DataRow In dtRectLayout.Rows
                ' Find searches nested controls too. Racks with no control on the panel are
                ' skipped.
                If pnlWareHouse.Controls.Find(drData("Layout_Index"), True).Length > 0 Then
                    objRect = pnlWareHouse.Controls.Find(drData("Layout_Index"), True)(0)

                    Select Case drData("ObjectType")
                        Case "Rack_horizontal"
                            ' The status is re-read from the database for each rack, not taken
                            ' from what was painted.
                            intstatus = getStatus_Layout(drData("Layout_Index").ToString)
                            Select Case intstatus
                                Case EnuStatus_Rack.Blocked

                                    ' Each non-available status shows its own image only while its
                                    ' filter box is checked. Otherwise the rack shows as empty.
                                    ' Statuses that match no case keep their current image.
                                    If chkBlock.Checked = True Then
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.top_blocked
                                    Else
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.top_empty
                                    End If
                                Case EnuStatus_Rack.Reservation

                                    If chkReserv.Checked = True Then
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.top_resv
                                    Else
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.top_empty
                                    End If

                                ' For an available rack, the used-count label is hidden and the
                                ' rack counts as found only if the layout query matches both this
                                ' index and the search condition.
                                Case EnuStatus_Rack.Avaliable
                                    Dim lblRack As Windows.Forms.Label
                                    lblRack = objRect.lblUseSpace
                                    lblRack.Visible = False
                                    strLayoutIndex = ""
                                    ' For example, index L01 with a condition fragment C gives "
                                    ' and Layout_Index ='L01'" followed by C. This means C must
                                    ' itself start with a connector such as " and".
                                    strLayoutIndex = " and Layout_Index ='" & drData("Layout_Index") & "'"
                                    strLayoutIndex += strWare

                                    Dim msLayout_Strwhere As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
                                    msLayout_Strwhere.SelechDataLayout_ByCondition(strLayoutIndex)
                                    Dim dtLayout_Strwhere As New DataTable
                                    dtLayout_Strwhere = msLayout_Strwhere.GetDataTable
                                    If dtLayout_Strwhere.Rows.Count > 0 Then
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.top_found
                                    Else
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.top_empty
                                    End If


                                Case EnuStatus_Rack.InActive
                                    If chkShutDown.Checked = True Then
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.top_shutdown
                                    Else
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.top_empty
                                    End If
                            End Select
                        ' This branch repeats the horizontal rules, using the vertical images.
                        Case "Rack_vertical"
                            intstatus = getStatus_Layout(drData("Layout_Index").ToString)
                            Select Case intstatus
                                Case EnuStatus_Rack.Blocked

                                    If chkBlock.Checked = True Then
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.topv_blocked
                                    Else
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.topv_empty
                                    End If
                                Case EnuStatus_Rack.Reservation

                                    If chkReserv.Checked = True Then
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.topv_resv
                                    Else
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.topv_empty
                                    End If

                                Case EnuStatus_Rack.Avaliable
                                    Dim lblRack As Windows.Forms.Label
                                    lblRack = objRect.lblUseSpace
                                    lblRack.Visible = False
                                    strLayoutIndex = ""
                                    strLayoutIndex = " and Layout_Index ='" & drData("Layout_Index") & "'"
                                    strLayoutIndex += strWare

                                    Dim msLayout_Strwhere As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
                                    msLayout_Strwhere.SelechDataLayout_ByCondition(strLayoutIndex)
                                    Dim dtLayout_Strwhere As New DataTable
                                    dtLayout_Strwhere = msLayout_Strwhere.GetDataTable
                                    If dtLayout_Strwhere.Rows.Count > 0 Then
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.topv_found
                                    Else
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.topv_empty
                                    End If


                                Case EnuStatus_Rack.InActive
                                    If chkShutDown.Checked = True Then
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.topv_shutdown
                                    Else
                                        objRect.RectangleShape1.BackgroundImage = My.Resources.topv_empty
                                    End If
                            End Select
                    End Select

                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Resets the filters, then repaints from the database so every rack shows its normal status
    ''' image again.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            ClearSearch()
            _WareHouse_Index = cboWareHouse.SelectedValue
            _Room_Index = cboRoom.SelectedValue
            PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' SelectedIndex 0 needs both combo boxes to hold at least one item. The three status boxes are
    ''' turned back on, so the next search shows blocked, reserved and shut-down racks again.
    ''' </summary>
    Private Sub ClearSearch()
        Try

            chkSku.Checked = False
            txtSKUID.Text = ""
            txtSKUID.Tag = ""
            chkCustomer.Checked = False
            txtCustomerID.Text = ""
            txtCustomerID.Tag = ""
            ' Setting SelectedIndex to 0 throws if the combo box is empty.
            cboItemStatus.SelectedIndex = 0
            cboProductType.SelectedIndex = 0
            chkMfgDate.Checked = False
            chkExpDate.Checked = False
            chkOther1.Checked = False
            txtOther1.Text = ""
            chkReference.Checked = False
            txtReference.Text = ""
            chkReserv.Checked = True
            chkBlock.Checked = True
            chkShutDown.Checked = True

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing until a left click has stored a layout index. It then opens the config form in
    ''' Block mode for the current warehouse and room.
    ''' </summary>
    Private Sub btnBlock_WithDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If _Layout_Index Is Nothing Then
            Exit Sub
        End If
        Try

            If _Layout_Index = "" Then
                Exit Sub
            End If
            Dim frm As New frmVRWH_DashBoadConfig(frmVRWH_DashBoadConfig.enuOperation_Type.Block)
            frm.Layout_Index = Me._Layout_Index
            ' SelectedValue.ToString throws when no item is selected. The error is caught and
            ' shown as a message.
            frm.WareHouse_Index = cboWareHouse.SelectedValue.ToString
            frm.WareHouse_Name = cboWareHouse.Text
            frm.Room_Index = cboRoom.SelectedValue.ToString
            frm.RoomName_Name = cboRoom.Text
            frm.ShowDialog()
            frm.Dispose()
            ' After the dialog closes, the summary and status graph are reloaded so they show any
            ' change it made.
            LoadLocationSummary()
            Graph_LocationStatus()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the config form in Active mode, but only when ChkBlock_Location returns False for the
    ''' stored index. Otherwise message 300055 is shown and nothing opens.
    ''' </summary>
    Private Sub btnBlock_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _Layout_Index Is Nothing Then
            Exit Sub
        End If
        Try

            If _Layout_Index = "" Then
                Exit Sub
            End If
            Dim msLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            Dim blnChk As Boolean = msLocation.ChkBlock_Location(_Layout_Index)
            If blnChk = True Then
                W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If
            Dim frm As New frmVRWH_DashBoadConfig(frmVRWH_DashBoadConfig.enuOperation_Type.Active)

            frm.Layout_Index = _Layout_Index
            frm.WareHouse_Index = cboWareHouse.SelectedValue.ToString
            frm.WareHouse_Name = cboWareHouse.Text
            frm.Room_Index = cboRoom.SelectedValue.ToString
            frm.RoomName_Name = cboRoom.Text
            frm.ShowDialog()
            frm.Dispose()
            LoadLocationSummary()
            Graph_LocationStatus()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same stored-index and ChkBlock_Location guards as btnBlock_Location_Click, then
    ''' opens the config form in Reserv mode.
    ''' </summary>
    Private Sub btnReserv_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _Layout_Index Is Nothing Then
            Exit Sub
        End If
        Try

            If _Layout_Index = "" Then
                Exit Sub
            End If
            Dim msLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            Dim blnChk As Boolean = msLocation.ChkBlock_Location(_Layout_Index)
            If blnChk = True Then
                W_MSG_Information_ByIndex(300055)
                Exit Sub
            End If

            Dim frm As New frmVRWH_DashBoadConfig(frmVRWH_DashBoadConfig.enuOperation_Type.Reserv)
            frm.Layout_Index = Me._Layout_Index
            frm.WareHouse_Index = cboWareHouse.SelectedValue.ToString
            frm.WareHouse_Name = cboWareHouse.Text
            frm.Room_Index = cboRoom.SelectedValue.ToString
            frm.RoomName_Name = cboRoom.Text
            frm.ShowDialog()
            frm.Dispose()
            LoadLocationSummary()
            Graph_LocationStatus()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the dashboard form. Any error is shown as a message.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Close()


        Catch ex As Exception

            W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
