' Turns layout rows into on-screen warehouse objects and handles the dashboard's clicks, filters
' and searches. CreateCircle, CreateText and CreateDoor each take one DataRow and build an oval
' shape or a label from its columns, and the oval's Tag holds its Layout_Index. The mouse handlers
' read that Tag back. A double-click queries ms_Layout for the object's type and opens
' frmDetail_Layout in rack or floor mode. A single click stores the layout, warehouse and room
' indices in form fields that the context menu and other code read later. Room selection and the
' Search button rebuild the grid from SetCondition_forSearch.
Option Explicit On
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing
Imports C1.Win.C1Chart
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmVRWH_DashBoard
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one OvalShape from a layout row and adds it to ShapeContainer1. The shared Circle
    ''' field holds the shape, so it always refers to the last oval created. The string coordinates
    ''' and sizes are converted implicitly to Integer. The stored colour columns are ARGB integers
    ''' that Color.FromArgb unpacks.
    ''' </summary>
    Private Sub CreateCircle(ByVal getData As DataRow)
        Try
            Circle = New OvalShape
            Circle.Location = New Point(getData("LocationX").ToString, getData("LocationY").ToString)
            Circle.Name = getData("ObjectName")
            Circle.Tag = getData("Layout_Index")
            Circle.Size = New Size(getData("SizeWidth").ToString, getData("SizeHeight"))
            Circle.BackColor = Color.FromArgb((getData("BackColor")))
            Circle.BackgroundImageLayout = getData("BackGroundImageLayout")
            Circle.BackStyle = getData("BackStyle")
            Circle.BorderColor = Color.DimGray
            Circle.BorderStyle = getData("BorderStyle")
            Circle.BorderWidth = getData("BorderWidth")
            Circle.FillColor = Color.FromArgb(getData("FillColor"))
            Circle.FillGradientColor = Color.FromArgb(getData("FillGradientColor"))
            Circle.FillGradientStyle = getData("FillGradientStyle")
            Circle.FillStyle = getData("FillStyle")

            Circle.SelectionColor = Color.FromArgb(getData("SelectionColor"))
            ' The background image is looked up by layout index, so index 12 maps to
            ' _DEFAULT_IMAGE_PATH_LAYOUT & "12.jpg". If that file is missing, the oval keeps only
            ' its fill colours.
            If File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg") Then
                Circle.BackgroundImage = Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg")
            End If


            ' The shape must be in the container before it is drawn and before it can receive
            ' mouse events.
            ShapeContainer1.Shapes.AddRange(New Shape() {Circle})
            Count = Count + Count
            ' Both handlers find the clicked object through Tag, so Tag must be set to
            ' Layout_Index before the user can click.
            AddHandler Circle.DoubleClick, AddressOf Me.OnDoubleClickControl
            AddHandler Circle.MouseClick, AddressOf Me.OnClickControl
        Catch ex As Exception
            ' Errors go back to the caller, which decides how to report a bad row.
            Throw ex
        End Try


    End Sub

    ''' <summary>
    ''' Builds a text label from a layout row. Its font is rebuilt from the stored name, size, style
    ''' flags, unit, GDI charset and vertical-font columns.
    ''' </summary>
    Private Sub CreateText(ByVal podrData As DataRow)



        Dim plb_Object As System.Windows.Forms.Label
        Dim pint_FontStyle As Integer
        Dim pobj_Font As Font
        Try
            plb_Object = New System.Windows.Forms.Label()
            ' The label joins pnlWareHouse, so its Location is relative to that panel.
            pnlWareHouse.Controls.Add(plb_Object)
            With plb_Object
                .Location = New Point(podrData("LocationX").ToString, podrData("LocationY").ToString)
                .Size = New Size(podrData("SizeWidth").ToString, podrData("SizeHeight"))
                ' The style is built by adding FontStyle flag values: Bold 1, Italic 2, Underline
                ' 4, Strikeout 8. A row with only FontBold and FontUnderLine true gives 1 + 4 = 5,
                ' which is Bold Or Underline.
                pint_FontStyle = 0
                ' Each flag column must hold text that Boolean.Parse accepts ("True" or "False"),
                ' otherwise the exception goes back to the caller.
                If Boolean.Parse(podrData("FontBold").ToString) Then : pint_FontStyle += 1 : End If
                If Boolean.Parse(podrData("FonrItalic").ToString) Then : pint_FontStyle += 2 : End If
                If Boolean.Parse(podrData("FontStrikeOut").ToString) Then : pint_FontStyle += 8 : End If
                If Boolean.Parse(podrData("FontUnderLine").ToString) Then : pint_FontStyle += 4 : End If
                ' FontUnit and FontGdiCharSet are parsed as numbers and passed to the Font
                ' constructor, which converts them to its GraphicsUnit and Byte parameters.
                pobj_Font = New Font(podrData("FontName").ToString, Double.Parse(podrData("FontSize").ToString), pint_FontStyle, Integer.Parse(podrData("FontUnit").ToString), Byte.Parse(podrData("FontGdiCharSet").ToString), Boolean.Parse(podrData("FontGdiVerticalFont").ToString))
                .Font = pobj_Font
                .Text = podrData("Text").ToString
                ' For labels, the FillColor column sets the text colour, not the background.
                .ForeColor = Color.FromArgb(podrData("FillColor").ToString)
                .BorderStyle = podrData("BorderStyle").ToString
                .BackColor = Color.FromArgb(podrData("BackColor").ToString)
                .BorderStyle = BorderStyle.None
                ' BringToFront keeps the label above shapes and controls already on the panel.
                .BringToFront()
            End With
            plb_Object = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Builds a door as a fixed light-yellow bordered label with centred text. It reads the columns
    ''' X, y, Width, Height and description, which are not the Location/Size columns the other
    ''' builders use.
    ''' </summary>
    Private Sub CreateDoor(ByVal podrData As DataRow)
        Dim plb_Object As System.Windows.Forms.Label
        Try
            plb_Object = New System.Windows.Forms.Label
            pnlWareHouse.Controls.Add(plb_Object)
            With plb_Object
                .Location = New Point(podrData("X").ToString, podrData("y").ToString)
                .Size = New Size(podrData("Width").ToString, podrData("Height"))
                .BorderStyle = BorderStyle.FixedSingle
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.LightYellow
                .Text = podrData("description").ToString
            End With
            plb_Object = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the detail dialog for the double-clicked object. PictureBox and RectangleShape senders
    ''' take the same path: the object is looked up by room, warehouse and Tag, and its ObjectType
    ''' picks the dialog mode. Any other type gets no dialog.
    ''' </summary>
    Private Sub OnDoubleClickControl(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pshp_RectangeControl As Microsoft.VisualBasic.PowerPacks.RectangleShape
        Dim pshp_OvalControl As Microsoft.VisualBasic.PowerPacks.OvalShape
        Dim ppic_ShapeControl As PictureBox
        Dim pfrm_Detail As frmDetail_Layout
        Dim pdat_DepthLock As DataTable
        Dim pobj_Layout As ms_Layout
        Dim pdat_Data As DataTable
        Dim ldtb_Data As DataTable
        Try
            ' One dialog instance is created up front and shared by every branch.
            pfrm_Detail = New frmDetail_Layout
            If TypeOf sender Is PictureBox Then
                '--- Handle Object Event
                ppic_ShapeControl = sender
                pobj_Layout = New ms_Layout
                pdat_Data = New DataTable
                ' The lookup is keyed by the current room and warehouse selections plus the layout
                ' index in Tag. Changing the combo boxes before a double-click changes which row
                ' is found.
                pobj_Layout.SelectSomeObjectInLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue, ppic_ShapeControl.Tag)

                pdat_Data = pobj_Layout.GetDataTable

                ' An object with no layout row does nothing.
                If pdat_Data.Rows.Count > 0 Then

                    ' Both rack orientations open the same rack-mode dialog.
                    If pdat_Data.Rows(0)("ObjectType") = "Rack_horizontal" Or pdat_Data.Rows(0)("ObjectType") = "Rack_vertical" Then
                        ' Each Select call is followed by GetDataTable to pick up its rows, so the
                        ' depth/lock query is read right after it runs.
                        pobj_Layout.SelectDepthLock(ppic_ShapeControl.Tag)
                        pdat_DepthLock = New DataTable
                        pdat_DepthLock = pobj_Layout.GetDataTable
                        ' Racks open only when a depth/lock row exists. Otherwise the double-click
                        ' does nothing.
                        If pdat_DepthLock.Rows.Count > 0 Then
                            pfrm_Detail.AppMode = frmDetail_Layout.Mode.Rack
                            ' The dialog receives the first row's Depth and Lock values together
                            ' with the layout, warehouse and room indices.
                            pfrm_Detail.WhDepth = pdat_DepthLock.Rows(0)("Depth")
                            pfrm_Detail.WhLock = pdat_DepthLock.Rows(0)("Lock")
                            pfrm_Detail.WhLayoutIndex = ppic_ShapeControl.Tag
                            pfrm_Detail.WareHouseIndex = cboWareHouse.SelectedValue
                            pfrm_Detail.WhRoomIndex = cboRoom.SelectedValue
                            pfrm_Detail.ShowDialog()
                            pfrm_Detail.Dispose()
                        End If
                    ElseIf pdat_Data.Rows(0)("ObjectType") = "Floor_load" Then
                        pfrm_Detail.WhLayoutIndex = ppic_ShapeControl.Tag
                        pfrm_Detail.AppMode = frmDetail_Layout.Mode.Floor
                        pfrm_Detail.WareHouseIndex = cboWareHouse.SelectedValue
                        pfrm_Detail.WhRoomIndex = cboRoom.SelectedValue
                        pfrm_Detail.ShowDialog()
                        pfrm_Detail.Dispose()
                    End If

                End If

            ElseIf TypeOf sender Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then

                '--- Handle Object Event
                pshp_RectangeControl = sender
                pobj_Layout = New ms_Layout
                ldtb_Data = New DataTable
                pobj_Layout.SelectSomeObjectInLayout(Me.cboRoom.SelectedValue, Me.cboWareHouse.SelectedValue, pshp_RectangeControl.Tag)
                ldtb_Data = pobj_Layout.GetDataTable
                If ldtb_Data.Rows.Count > 0 Then

                    ' Same rack and floor-load dispatch as the PictureBox branch, using the
                    ' rectangle's Tag.
                    If ldtb_Data.Rows(0)("ObjectType") = "Rack_horizontal" Or ldtb_Data.Rows(0)("ObjectType") = "Rack_vertical" Then
                        pobj_Layout.SelectDepthLock(pshp_RectangeControl.Tag)
                        pdat_DepthLock = New DataTable
                        pdat_DepthLock = pobj_Layout.GetDataTable
                        If pdat_DepthLock.Rows.Count > 0 Then
                            pfrm_Detail.AppMode = frmDetail_Layout.Mode.Rack
                            pfrm_Detail.WhDepth = pdat_DepthLock.Rows(0)("Depth")
                            pfrm_Detail.WhLock = pdat_DepthLock.Rows(0)("Lock")
                            pfrm_Detail.WhLayoutIndex = pshp_RectangeControl.Tag
                            pfrm_Detail.WareHouseIndex = Me.cboWareHouse.SelectedValue
                            pfrm_Detail.WhRoomIndex = Me.cboRoom.SelectedValue
                            pfrm_Detail.ShowDialog()
                            pfrm_Detail.Dispose()
                        End If
                    ElseIf ldtb_Data.Rows(0)("ObjectType") = "Floor_load" Then
                        pfrm_Detail.WhLayoutIndex = pshp_RectangeControl.Tag
                        pfrm_Detail.AppMode = frmDetail_Layout.Mode.Floor
                        pfrm_Detail.WareHouseIndex = Me.cboWareHouse.SelectedValue
                        pfrm_Detail.WhRoomIndex = Me.cboRoom.SelectedValue
                        pfrm_Detail.ShowDialog()
                        pfrm_Detail.Dispose()
                    End If

                End If
            Else
                ' Ovals skip the database lookup and set no AppMode, so the dialog opens in
                ' whatever mode it defaults to.
                If TypeOf sender Is OvalShape Then
                    '--- Handle Object Event
                    pshp_OvalControl = sender
                    pfrm_Detail.WhLayoutIndex = pshp_OvalControl.Tag
                    pfrm_Detail.WareHouseIndex = Me.cboWareHouse.SelectedValue
                    pfrm_Detail.WhRoomIndex = Me.cboRoom.SelectedValue
                    pfrm_Detail.ShowDialog()
                    pfrm_Detail.Dispose()
                End If

            End If

        Catch ex As Exception
            ' Errors are shown to the user instead of propagating out of the event.
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Records which object was clicked. A right click also opens the location context menu. A left
    ''' click also stores the current warehouse and room so later actions use the same selection.
    ''' </summary>
    Private Sub OnClickControl(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim pshp_RectangeControl As Microsoft.VisualBasic.PowerPacks.RectangleShape
        Dim pshp_OvalControl As Microsoft.VisualBasic.PowerPacks.OvalShape
        Dim ppic_ShapeControl As PictureBox
        Try
            Dim point As Point

            '---- Right Button ----
            If e.Button = Windows.Forms.MouseButtons.Right Then

                If TypeOf sender Is PictureBox Then
                    '--- Handle Object Event
                    ppic_ShapeControl = sender
                    ' _Layout_Index and objects stay set after this handler returns, so the
                    ' context menu items act on this object.
                    _Layout_Index = ppic_ShapeControl.Tag
                    objects = ppic_ShapeControl
                    ' The menu opens at the mouse position, moved up 25 pixels.
                    ctmConfigLocation.Show(Me, MousePosition.X, MousePosition.Y - 25)


                ElseIf TypeOf sender Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then

                    '--- Handle Object Event
                    pshp_RectangeControl = sender
                    _Layout_Index = pshp_RectangeControl.Tag
                    objects = pshp_RectangeControl
                    ctmConfigLocation.Show(Me, MousePosition.X, MousePosition.Y - 25)
                ElseIf TypeOf sender Is OvalShape Then
                    '--- Handle Object Event
                    pshp_OvalControl = sender
                    _Layout_Index = pshp_OvalControl.Tag
                    objects = pshp_OvalControl
                    ctmConfigLocation.Show(Me, MousePosition.X, MousePosition.Y - 25)
                End If

            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                If TypeOf sender Is PictureBox Then
                    '--- Handle Object Event
                    ppic_ShapeControl = sender
                    _Layout_Index = ppic_ShapeControl.Tag
                    ' The warehouse and room are captured at click time, matching the combo boxes
                    ' at that moment.
                    _WareHouse_Index = Me.cboWareHouse.SelectedValue
                    _Room_Index = Me.cboRoom.SelectedValue

                End If
                If TypeOf sender Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then
                    '--- Handle Object Event
                    pshp_RectangeControl = sender
                    _Layout_Index = pshp_RectangeControl.Tag
                    _WareHouse_Index = Me.cboWareHouse.SelectedValue
                    _Room_Index = Me.cboRoom.SelectedValue
                End If
                If TypeOf sender Is Microsoft.VisualBasic.PowerPacks.OvalShape Then
                    '--- Handle Object Event
                    pshp_OvalControl = sender
                    _Layout_Index = pshp_OvalControl.Tag
                    _WareHouse_Index = Me.cboWareHouse.SelectedValue
                    _Room_Index = Me.cboRoom.SelectedValue

                End If
                If _Layout_Index Is Nothing Then Return
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A new warehouse means a different set of rooms, so the room list is reloaded.
    ''' </summary>
    Private Sub cboWareHouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWareHouse.SelectedIndexChanged
        Try
            Call LoadRoom()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on SelectionChangeCommitted, which fires only for user selections, not for programmatic
    ''' changes such as LoadRoom filling the list. It stores the new indices, then redraws the three
    ''' graphs, the summary and the layout for the chosen room.
    ''' </summary>
    Private Sub cboRoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboRoom.SelectionChangeCommitted
        Try
            _WareHouse_Index = Me.cboWareHouse.SelectedValue
            _Room_Index = Me.cboRoom.SelectedValue
            Graph_LocationStatus()
            Graph_ProductType()
            Graph_Customer()
            LoadLocationSummary()
            PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
            Dim lobj_check As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            Dim ldtb_Data As New DataTable
            Dim lstr_Command As String


            ' After the layout is redrawn, the grid is reloaded with the current filter
            ' conditions. An empty condition string shows a message box instead.
            lstr_Command = SetCondition_forSearch()
            If lstr_Command <> "" Then
                Load_Grd(lstr_Command)
            Else
                MsgBox("ไม่มีรายการค้นหา")
                Exit Sub
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The popup is held as Object, so Sku_ID and Sku_Index are read by late binding after the
    ''' dialog closes. The SKU code goes in Text and its index in Tag.
    ''' </summary>
    Private Sub btnSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku.Click

        Try
            Dim pfrm_Sku As Object = New frmProduct_Popup_VR
            pfrm_Sku.ShowDialog()
            pfrm_Sku.Close()
            txtSKUID.Text = pfrm_Sku.Sku_ID
            txtSKUID.Tag = pfrm_Sku.Sku_Index
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Picks a customer from a popup. Tag gets the customer index and Text gets the display name.
    ''' An empty index or an empty name clears both.
    ''' </summary>
    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Dim pfrm As frmCustmer_Popup_VR = Nothing
        Dim pstr_SupCode As String
        Try
            pfrm = New frmCustmer_Popup_VR
            pfrm.ShowDialog()
            pstr_SupCode = ""
            pstr_SupCode = pfrm.Customer_Index
            If pstr_SupCode <> "" Then
                txtCustomerID.Tag = pstr_SupCode
                txtCustomerID.Text = pfrm.strCustomer_Name_Id

            Else
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
            End If
            ' Also covers a selected index whose name is empty, so Tag never keeps an index
            ' without visible text.
            If txtCustomerID.Text = "" Then
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
            End If
            pfrm.Close()
            pfrm.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the filters by unchecking both boxes. It then calls the handlers directly, because
    ''' setting Checked to a value it already has raises no CheckedChanged event, and the dependent
    ''' controls would not be reset.
    ''' </summary>
    Private Sub SetChkBox(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chkCustomer.Checked = False
        chkSku.Checked = False
        chkCustomer_CheckedChanged(sender, e)
        chkStatus_CheckedChanged(sender, e)
        chkSku_CheckedChanged(sender, e)

    End Sub
    ''' <summary>
    ''' Enables the customer text box and picker only while the box is checked. Unchecking clears
    ''' the text.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked Then
            txtCustomerID.Enabled = True
            btnCustomer.Enabled = True
        Else
            txtCustomerID.Enabled = False
            txtCustomerID.Text = ""
            btnCustomer.Enabled = False
        End If
    End Sub
    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Enables the SKU text box and picker only while the box is checked. Unchecking clears the
    ''' text.
    ''' </summary>
    Private Sub chkSku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSku.CheckedChanged
        If chkSku.Checked Then
            txtSKUID.Enabled = True
            btnSku.Enabled = True
        Else
            txtSKUID.Enabled = False
            txtSKUID.Text = ""
            btnSku.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the filter condition from the current inputs and uses the same string for both the
    ''' grid and the layout search. An empty condition shows a message box and changes nothing.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim lobj_check As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            Dim ldtb_Data As New DataTable
            Dim lstr_Command As String

            lstr_Command = SetCondition_forSearch()
            If lstr_Command <> "" Then
                Load_Grd(lstr_Command)
                SearchLayOut(lstr_Command)
            Else
                MsgBox("ไม่มีรายการค้นหา")
                Exit Sub
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub
End Class
