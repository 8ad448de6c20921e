' Shows a warehouse floor plan. The user picks a warehouse and a room, and each layout row for
' that pair is drawn on pnlWareHouse as a PowerPacks rectangle or oval, or as a Label for text.
' Each shape carries its Layout_Index in Tag, which links it to the detail dialog opened on
' double-click, the item grid filled on hover, and the search that turns matching rectangles red.
' Image paths must be set before the combo boxes are bound, because binding raises their
' SelectedIndexChanged handlers, and those repaint the layout. The search check boxes enable their
' inputs and decide which filters getStringSearch turns into a condition string. BufferCollection
' holds the colours a search replaced so ClearSearch can put them back.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master

Public Class frmVR_WareHouse
    Dim _PickBox As New PickBox
    Private ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' Holds the most recently created or hovered rectangle; CreateRectangle and OnHoverControl
    ''' both overwrite it.
    ''' </summary>
    Dim Box As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Dim Circle As Microsoft.VisualBasic.PowerPacks.OvalShape
    Dim Label As Label
    Dim Count As Integer = 0

    ''' <summary>
    ''' Maps a shape's Layout_Index (as a string) to the ARGB BackColor it had before a search
    ''' painted it red. ClearSearch restores colours from it, and PaintLayout empties it because the
    ''' shapes it refers to are discarded.
    ''' </summary>
    Dim BufferCollection As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Prefix joined directly to each item's Image_Path in OnHoverControl; stays empty when the
    ''' config row is missing.
    ''' </summary>
    Dim Sku_Image_path As String = ""
    Enum Type
        [Lock] = 1
        Door = 2
        Floor = 3
        SideWork = 4
        Room = 5
        Image = 6
    End Enum
#Region "  Initial "
    Private _DEFAULT_IMAGE_PATH_LAYOUT As String = ""
    Private _DEFAULT_LAYOUT_BG_IMAGE As String = ""

    ''' <summary>
    ''' Order matters: both path loaders run before LoadWarehouse, since binding cboWareHouse can
    ''' already trigger LoadRoom and PaintLayout, which read the layout image paths.
    ''' </summary>
    Private Sub frmVR_WareHouse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSkuImagePath()
        SetImage_Path()
        LoadWarehouse()
        LoadRoom()
        LoadDashBoard()
        getItemStatus()
        getRefNo()
        ' Called last, after the combos are bound, so the search inputs start disabled and empty.
        SetChkBox(sender, e)
    End Sub
    Private Sub LoadWarehouse()
        Dim _ms_Warehouse As ms_Warehouse = New ms_Warehouse(ms_Warehouse.enuOperation_Type.SEARCH)
        Dim _db_ms_Warehouse As DataTable

        _ms_Warehouse.SearchData_Click("", "")
        _db_ms_Warehouse = New DataTable
        _db_ms_Warehouse = _ms_Warehouse.GetDataTable

        ' ValueMember is set before DataSource so SelectedValue yields Warehouse_Index rather than
        ' the bound row object when the index-changed event fires during binding.
        cboWareHouse.ValueMember = "Warehouse_Index"
        cboWareHouse.DisplayMember = "Description"
        cboWareHouse.DataSource = _db_ms_Warehouse
    End Sub
    Private Sub LoadDashBoard()
        Dim _Dasboard As New Dashboard
        _Dasboard.Select_All_Data()
        ' Each counter label turns red only when its count differs from the text it showed before
        ' this load or refresh.
        CompareNumber(lblBorrowResult, _Dasboard.All_Borrow)
        CompareNumber(lblBorrowReturnResult, _Dasboard.All_BorrowReturn)
        CompareNumber(lblOrderResult, _Dasboard.All_Order)
        CompareNumber(lblPackingResult, _Dasboard.All_Packing)
        CompareNumber(lblTransferCodeResult, _Dasboard.All_TransferCode)
        CompareNumber(lblTransferSatusResult, _Dasboard.All_TransferStatus)
        CompareNumber(lblWithdrawResult, _Dasboard.All_WithDraw)

    End Sub
    Private Sub LoadSkuImagePath()
        Dim _config_CustomSetting As New config_CustomSetting
        Dim _dt As New DataTable
        _config_CustomSetting.GetConfig_Value("DEFAULT_IMAGE_PATH_SKU", "")
        _dt = _config_CustomSetting.DataTable
        If _dt.Rows.Count > 0 Then
            Sku_Image_path = _dt.Rows(0).Item("Config_Value").ToString
        Else
            ' The form keeps loading; Sku_Image_path stays empty, so hover image paths are taken
            ' as given by Image_Path alone.
            MsgBox(" Can't find Config DEFAULT_IMAGE_PATH_SKU")
        End If
    End Sub
    Private Sub LoadRoom()
        Dim _ms_Room As ms_Room = New ms_Room(ms_Room.enuOperation_Type.SEARCH)
        Dim _db_ms_Room As DataTable

        ' Rooms are filtered by the currently selected warehouse; binding cboRoom below can itself
        ' raise cboRoom_SelectedIndexChanged and repaint before the explicit PaintLayout call, so
        ' the layout may be drawn twice, each pass tearing down the previous one.
        _ms_Room.SelectByWareHouse(cboWareHouse.SelectedValue)
        _db_ms_Room = New DataTable
        _db_ms_Room = _ms_Room.GetDataTable

        cboRoom.ValueMember = "Room_Index"
        cboRoom.DisplayMember = "Description"
        cboRoom.DataSource = _db_ms_Room
        Me.PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
    End Sub
    ''' <summary>
    ''' Set Common Path ของ Layout Images จาก Config_CustomSetting
    ''' </summary>
    ''' <remarks></remarks>
    Sub SetImage_Path()
        Dim _config_CustomSetting As New config_CustomSetting
        Dim _dt As New DataTable

        Try
            ' Set Common Image Path 
            _config_CustomSetting.GetConfig_Value("DEFAULT_IMAGE_PATH_LAYOUT", "")
            _dt = _config_CustomSetting.DataTable
            If _dt.Rows.Count > 0 Then
                _DEFAULT_IMAGE_PATH_LAYOUT = _dt.Rows(0).Item("Config_Value").ToString
            Else
                ' Fallback is the startup folder without a trailing separator, unlike the
                ' background image fallback below.
                _DEFAULT_IMAGE_PATH_LAYOUT = System.Windows.Forms.Application.StartupPath
            End If

            ' Set Default Background Layout Image
            _config_CustomSetting.GetConfig_Value("DEFAULT_LAYOUT_BG_IMAGE", "")
            _dt = _config_CustomSetting.DataTable
            If _dt.Rows.Count > 0 Then
                _DEFAULT_LAYOUT_BG_IMAGE = _dt.Rows(0).Item("Config_Value").ToString
            Else
                _DEFAULT_LAYOUT_BG_IMAGE = System.Windows.Forms.Application.StartupPath & System.IO.Path.DirectorySeparatorChar
            End If

        Catch ex As Exception
            Throw ex
        Finally
            _dt = Nothing
            _config_CustomSetting = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Resets the colour to black first, so a count that has not changed since the last refresh
    ''' loses its red highlight. Example: label "5" and Number "7" gives red "7"; a later refresh
    ''' that also returns "7" leaves "7" in black.
    ''' </summary>
    Private Sub CompareNumber(ByRef Control As Label, ByVal Number As String)
        Control.ForeColor = Color.Black
        If Control.Text <> Number Then
            Control.ForeColor = Color.Red
            Control.Text = Number
        End If
    End Sub
#End Region

#Region " Paint "
    ''' <summary>
    ''' Rebuilds the whole drawing surface for one room. It frees old images and controls, loads an
    ''' optional background picture, then creates one shape or label for each layout row. It can run
    ''' repeatedly, because every call starts from an empty panel.
    ''' </summary>
    Private Sub PaintLayout(ByVal room As String, ByVal Warehouse As String)
        If Me.ShapeContainer1 IsNot Nothing Then
            ' Image.FromFile keeps the file open until the image is disposed, so images loaded for
            ' old shapes are released before those shapes go away.
            For Each _oldShape As Microsoft.VisualBasic.PowerPacks.Shape In Me.ShapeContainer1.Shapes
                If TypeOf _oldShape Is Microsoft.VisualBasic.PowerPacks.SimpleShape AndAlso CType(_oldShape, Microsoft.VisualBasic.PowerPacks.SimpleShape).BackgroundImage IsNot Nothing Then
                    CType(_oldShape, Microsoft.VisualBasic.PowerPacks.SimpleShape).BackgroundImage.Dispose()
                End If
            Next
        End If
        ' Walks backwards because disposing a control removes it from Controls, which would shift
        ' the indices of a forward loop. The old ShapeContainer1 is a child of this panel and is
        ' disposed here as well.
        For i As Integer = Me.pnlWareHouse.Controls.Count - 1 To 0 Step -1
            Me.pnlWareHouse.Controls(i).Dispose()
        Next
        Me.pnlWareHouse.Controls.Clear()
        Dim _oldImage As Image = Me.pnlWareHouse.BackgroundImage
        Me.pnlWareHouse.BackgroundImage = Nothing
        If _oldImage IsNot Nothing Then _oldImage.Dispose()
        ' Any stored search colours belonged to the shapes just removed, so they are dropped.
        BufferCollection.Clear()

        ' Builds the file name from the background prefix plus the warehouse and room descriptions
        ' plus ".jpg", with nothing between the parts. Example: prefix "C:\bg\", warehouse "WH1",
        ' room "R2" gives "C:\bg\WH1R2.jpg". If the file is absent, the panel has no background.
        If cboWareHouse.SelectedItem IsNot Nothing AndAlso cboRoom.SelectedItem IsNot Nothing AndAlso System.IO.File.Exists(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem("Description") & cboRoom.SelectedItem("Description") & ".jpg") Then
            Me.pnlWareHouse.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem("Description") & cboRoom.SelectedItem("Description") & ".jpg")
        End If

        Dim _layout As ms_Layout = New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
        _layout.SelectAllObjectInLayout(room, Warehouse)
        Dim _dt As New DataTable
        _dt = _layout.GetDataTable

        ' Each repaint gets a fresh container parented to the panel; search and ClearSearch walk
        ' this container's Shapes, so they only see the shapes of the current room.
        ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer

        Me.ShapeContainer1.Parent = Me.pnlWareHouse
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(787, 682)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        Count = 0

        ' Rows whose ControlType is not RECTANGLE, CIRCLE or TEXT are skipped.
        For Each dr As DataRow In _dt.Rows
            Select Case dr("ControlType")
                Case "RECTANGLE"
                    CreateRectangle(dr)
                Case "CIRCLE"
                    CreateCircle(dr)
                Case "TEXT"
                    CreateText(dr)
            End Select
        Next
    End Sub
    Private Function Query(ByVal pstrSQL As String) As DataTable
        Dim mstrConn As String
        Dim objAD As SqlClient.SqlDataAdapter
        Dim objDT As DataTable

        mstrConn = "Data Source=(local);Initial Catalog=WMS_Master_ZENVERO_Clean;Integrated Security=True"
        objAD = New SqlClient.SqlDataAdapter(pstrSQL, mstrConn)
        objDT = New DataTable
        Return objDT
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
    End Sub
    ''' <summary>
    ''' Draws one layout row as a rectangle. Its look comes from the row's columns, with a built-in
    ''' picture chosen by ObjectType. Tag is set to Layout_Index, which later click, hover and
    ''' search code reads back.
    ''' </summary>
    Private Sub CreateRectangle(ByVal getData As DataRow)
        Box = New Microsoft.VisualBasic.PowerPacks.RectangleShape()

        ' TYPE1 to TYPE4 pick a built-in image; any other ObjectType leaves the shape without a
        ' resource image.
        Select Case getData.Item("ObjectType")
            Case "TYPE1"
                Box.BackgroundImage = My.Resources.top_empty
            Case "TYPE2"
                Box.BackgroundImage = My.Resources.top_blue
            Case "TYPE3"
                Box.BackgroundImage = My.Resources.topv_empty
            Case "TYPE4"
                Box.BackgroundImage = My.Resources.top_blue_v
        End Select

        ' Column values are passed as strings and objects and rely on Visual Basic's implicit
        ' conversion; a value that cannot convert throws and stops the rest of the repaint.
        Box.Location = New System.Drawing.Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)
        Box.Name = getData.Item("ObjectName")
        Box.Tag = getData.Item("Layout_Index")
        Box.Size = New System.Drawing.Size(getData.Item("SizeWidth").ToString, getData.Item("SizeHeight"))
        Box.BackColor = Color.FromArgb(getData.Item("BackColor"))
        Box.BackgroundImageLayout = getData.Item("BackGroundImageLayout")
        Box.BackStyle = getData.Item("BackStyle")
        Box.BorderColor = Color.DimGray
        Box.BorderStyle = getData.Item("BorderStyle")
        Box.BorderWidth = getData.Item("BorderWidth")
        Box.CornerRadius = getData.Item("CornerRadius")
        Box.FillColor = Color.FromArgb(getData.Item("FillColor"))
        Box.FillGradientColor = Color.FromArgb(getData.Item("FillGradientColor"))
        Box.FillGradientStyle = getData.Item("FillGradientStyle")
        Box.FillStyle = getData.Item("FillStyle")
        Box.SelectionColor = Color.FromArgb(getData.Item("SelectionColor"))

        ' A file named after the Layout_Index in the layout image folder takes precedence over the
        ' resource image chosen above.
        If System.IO.File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & getData.Item("Layout_Index") & ".jpg") Then
            Box.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & getData.Item("Layout_Index") & ".jpg")
        End If

        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Box})
        Count += Count
        ' Rows with ObjectType "-1" are drawn but get no mouse handlers, so they cannot be
        ' double-clicked or hovered for details.
        If getData.Item("ObjectType") <> "-1" Then
            AddHandler Box.DoubleClick, AddressOf OnClickControl
            AddHandler Box.MouseHover, AddressOf OnHoverControl
            AddHandler Box.MouseClick, AddressOf OnRightClickControl
        End If
    End Sub
    ''' <summary>
    ''' Builds a white-on-black label whose name and text are both the row's ObjectName, placed at
    ''' the row's coordinates on the panel.
    ''' </summary>
    Private Sub GenLabel(ByVal getData As DataRow)
        Label = New Label
        Label.AutoSize = True
        Label.BackColor = Color.Black
        Label.ForeColor = Color.White
        Label.Location = New System.Drawing.Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)
        Label.Name = getData.Item("ObjectName")
        Label.Text = getData.Item("ObjectName")
        Label.BringToFront()
        Me.pnlWareHouse.Controls.Add(Label)
        Count += 1
    End Sub
    ''' <summary>
    ''' Works like CreateRectangle but has no ObjectType image choice or corner radius. It always
    ''' attaches the mouse handlers, so every oval is interactive.
    ''' </summary>
    Private Sub CreateCircle(ByVal getData As DataRow)
        Circle = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Circle.Location = New System.Drawing.Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)
        Circle.Name = getData.Item("ObjectName")
        Circle.Tag = getData.Item("Layout_Index")
        Circle.Size = New System.Drawing.Size(getData.Item("SizeWidth").ToString, getData.Item("SizeHeight"))
        Circle.BackColor = Color.FromArgb(getData.Item("BackColor"))
        Circle.BackgroundImageLayout = getData.Item("BackGroundImageLayout")
        Circle.BackStyle = getData.Item("BackStyle")
        Circle.BorderColor = Color.DimGray
        Circle.BorderStyle = getData.Item("BorderStyle")
        Circle.BorderWidth = getData.Item("BorderWidth")
        Circle.FillColor = Color.FromArgb(getData.Item("FillColor"))
        Circle.FillGradientColor = Color.FromArgb(getData.Item("FillGradientColor"))
        Circle.FillGradientStyle = getData.Item("FillGradientStyle")
        Circle.FillStyle = getData.Item("FillStyle")
        Circle.SelectionColor = Color.FromArgb(getData.Item("SelectionColor"))

        If System.IO.File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & getData.Item("Layout_Index") & ".jpg") Then
            Circle.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & getData.Item("Layout_Index") & ".jpg")
        End If

        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Circle})
        Count += Count
        AddHandler Circle.DoubleClick, AddressOf OnClickControl
        AddHandler Circle.MouseHover, AddressOf OnHoverControl
        AddHandler Circle.MouseClick, AddressOf OnRightClickControl
    End Sub

    ''' <summary>
    ''' Draws a TEXT row as a Label on the panel. Font, colours and position all come from the row's
    ''' columns.
    ''' </summary>
    Private Sub CreateText(ByVal podrData As DataRow)
        Dim _lbl As New Label
        Dim _width As Integer

        Me.pnlWareHouse.Controls.Add(_lbl)
        With _lbl
            .Location = New System.Drawing.Point(podrData.Item("LocationX").ToString, podrData.Item("LocationY").ToString)
            .Size = New Size(podrData.Item("SizeWidth").ToString, podrData.Item("SizeHeight"))
            ' Builds a FontStyle bit mask from four flags: Bold=1, Italic=2, Underline=4,
            ' Strikeout=8. Example: bold and underlined gives 1 + 4 = 5.
            _width = 0
            If Boolean.Parse(podrData.Item("FontBold").ToString) Then
                _width += 1
            End If
            If Boolean.Parse(podrData.Item("FonrItalic").ToString) Then
                _width += 2
            End If
            If Boolean.Parse(podrData.Item("FontStrikeOut").ToString) Then
                _width += 8
            End If
            If Boolean.Parse(podrData.Item("FontUnderLine").ToString) Then
                _width += 4
            End If

            ' FontUnit is read as a GraphicsUnit number, and the parsed Double size is narrowed to
            ' the Single the Font constructor takes.
            .Font = New System.Drawing.Font(podrData.Item("FontName").ToString, Double.Parse(podrData.Item("FontSize").ToString), CType(_width, System.Drawing.FontStyle), Integer.Parse(podrData.Item("FontUnit").ToString), Byte.Parse(podrData.Item("FontGdiCharSet").ToString), Boolean.Parse(podrData.Item("FontGdiVerticalFont").ToString))
            .Text = podrData.Item("Text").ToString
            ' The row's FillColor is used as the text colour.
            .ForeColor = Color.FromArgb(CInt(podrData.Item("FillColor").ToString))
            .BorderStyle = CInt(podrData.Item("BorderStyle").ToString)
            .BackColor = Color.FromArgb(CInt(podrData.Item("BackColor").ToString))
            .BorderStyle = BorderStyle.None
        End With

    End Sub
    ''' <summary>
    ''' Draws a framed, centred, light-yellow label from a row that uses X, y, Width, Height and
    ''' description columns, not the layout columns the other creators read.
    ''' </summary>
    Private Sub CreateDoor(ByVal podrData As DataRow)
        Dim _lbl As New Label
        Me.pnlWareHouse.Controls.Add(_lbl)
        With _lbl
            .Location = New System.Drawing.Point(podrData.Item("X").ToString, podrData.Item("y").ToString)
            .Size = New Size(podrData.Item("Width").ToString, podrData.Item("Height"))
            .BorderStyle = BorderStyle.FixedSingle
            .TextAlign = ContentAlignment.MiddleCenter
            .BackColor = Color.LightYellow
            .Text = podrData.Item("description").ToString
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Opens the detail dialog for the double-clicked shape. Properties are set on the dialog
    ''' according to the shape type and the layout row's ObjectType, and the dialog is shown in
    ''' every case.
    ''' </summary>
    Private Sub OnClickControl(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim shape As Microsoft.VisualBasic.PowerPacks.RectangleShape
        Dim oShape As Microsoft.VisualBasic.PowerPacks.OvalShape
        Dim frmDetailLayout As New frmDetail_Layout
        Dim _layout_Process As ms_Layout
        If TypeOf sender Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then
            shape = CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
            _layout_Process = New ms_Layout
            Dim _View_Info_Layout As New DataTable
            ' Looks up the clicked object by room, warehouse and Tag. If no row comes back, the
            ' dialog still opens, with none of its properties set.
            _layout_Process.SelectSomeObjectInLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue, shape.Tag)
            _View_Info_Layout = _layout_Process.GetDataTable
            If _View_Info_Layout.Rows.Count > 0 Then
                ' TYPE1 and TYPE3 open in Rack mode with depth and lock values. If SelectDepthLock
                ' returns no row, the dialog opens without mode or indexes set.
                If _View_Info_Layout.Rows(0).Item("ObjectType") = "TYPE3" Or _View_Info_Layout.Rows(0).Item("ObjectType") = "TYPE1" Then
                    _layout_Process.SelectDepthLock(shape.Tag)
                    Dim _dt_Layout_Depth As New DataTable
                    _dt_Layout_Depth = _layout_Process.GetDataTable
                    If _dt_Layout_Depth.Rows.Count > 0 Then
                        frmDetailLayout.AppMode = frmDetail_Layout.Mode.Rack
                        frmDetailLayout.WhDepth = _dt_Layout_Depth.Rows(0).Item("Depth")
                        frmDetailLayout.WhLock = _dt_Layout_Depth.Rows(0).Item("Lock")
                        frmDetailLayout.WhLayoutIndex = shape.Tag
                        frmDetailLayout.WareHouseIndex = cboWareHouse.SelectedValue
                        frmDetailLayout.WhRoomIndex = cboRoom.SelectedValue
                    End If
                Else
                    frmDetailLayout.WhLayoutIndex = shape.Tag
                    MsgBox(shape.Tag)
                    frmDetailLayout.AppMode = frmDetail_Layout.Mode.Normal
                    frmDetailLayout.WareHouseIndex = cboWareHouse.SelectedValue
                    frmDetailLayout.WhRoomIndex = cboRoom.SelectedValue
                End If
            End If
        ElseIf TypeOf sender Is Microsoft.VisualBasic.PowerPacks.OvalShape Then
            ' Ovals pass only their index, warehouse and room; AppMode is left at the dialog's
            ' default.
            oShape = CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
            frmDetailLayout.WhLayoutIndex = oShape.Tag
            frmDetailLayout.WareHouseIndex = cboWareHouse.SelectedValue
            frmDetailLayout.WhRoomIndex = cboRoom.SelectedValue
        End If

        frmDetailLayout.ShowDialog()
    End Sub
    ''' <summary>
    ''' Fills dgvItemList with the items stored at the hovered shape's Layout_Index. Each row also
    ''' gets an Image_Data byte column loaded from the SKU image folder.
    ''' </summary>
    Private Sub OnHoverControl(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _dt As New DataTable
        Dim _warehouse As New Visual_Warehouse

        If TypeOf sender Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then
            Box = CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
            _warehouse.SearchItemFromLayoutIndex(Box.Tag)
            _dt = _warehouse.DataTable
            ' The column is added to the table just returned; rows with an empty Image_Path keep a
            ' null Image_Data.
            _dt.Columns.Add(New DataColumn("Image_Data", GetType(Byte())))
            For i As Integer = 0 To _dt.Rows.Count - 1
                If _dt.Rows(i).Item("Image_Path").ToString <> "" Then
                    _dt.Rows(i).Item("Image_Data") = W_Function.ConvertFileToByte(Sku_Image_path & _dt.Rows(i).Item("Image_Path"))
                    ' Accepting changes after each row keeps the filled image bytes from showing
                    ' as pending edits in the bound table.
                    _dt.AcceptChanges()
                End If
            Next
            dgvItemList.DataSource = _dt
        ElseIf TypeOf sender Is Microsoft.VisualBasic.PowerPacks.OvalShape Then
            Circle = CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
            _warehouse.SearchItemFromLayoutIndex(Circle.Tag)
            _dt = _warehouse.DataTable
            _dt.Columns.Add(New DataColumn("Image_Data", GetType(Byte())))
            For i As Integer = 0 To _dt.Rows.Count - 1
                If _dt.Rows(i).Item("Image_Path").ToString <> "" Then
                    _dt.Rows(i).Item("Image_Data") = W_Function.ConvertFileToByte(Sku_Image_path & _dt.Rows(i).Item("Image_Path"))
                    _dt.AcceptChanges()
                End If
            Next
            dgvItemList.DataSource = _dt
        End If


    End Sub

    Private Sub OnRightClickControl(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
        End If
    End Sub

    ''' <summary>
    ''' A new warehouse means a new room list, and LoadRoom repaints the layout for the first room.
    ''' </summary>
    Private Sub cboWareHouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWareHouse.SelectedIndexChanged
        LoadRoom()

    End Sub

    Private Sub cboRoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoom.SelectedIndexChanged
        Me.PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        LoadDashBoard()
    End Sub

    Private Sub btnSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku.Click
        Dim myFrmpopup As frmProduct_Popup_VR
        Try
            ' Passes the selected customer's index from txtCustomerID.Tag to the product popup.
            ' The chosen SKU is read back from the popup after it closes.
            myFrmpopup = New frmProduct_Popup_VR(frmProduct_Popup_VR.enuOperation_Type.ADDNEW, txtCustomerID.Tag)
            myFrmpopup.ShowDialog()
            myFrmpopup.Close()
            txtSKUID.Text = myFrmpopup.Sku_ID
            txtSKUID.Tag = myFrmpopup.Sku_Index

        Catch myException As Exception
            W_Language.W_MSG_Error(myException.Message)
        End Try
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Try
            Dim frmCusPopup As New frmCustmer_Popup_VR
            frmCusPopup.ShowDialog()
            Dim _value As String = ""

            ' An empty Customer_Index from the popup means no customer was chosen, so all customer
            ' fields are cleared.
            _value = frmCusPopup.Customer_Index
            If _value <> "" Then
                txtCustomerID.Tag = _value
                getCustomer()
            Else
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
                txtCustomerName.Text = ""
            End If

            ' Clears the index whenever the ID or name did not fill in, so the Tag never holds an
            ' index that is not shown on screen.
            If txtCustomerID.Text = "" Or txtCustomerName.Text = "" Then
                txtCustomerID.Tag = ""
            End If
            frmCusPopup.Close()
        Catch myException As Exception
            W_Language.W_MSG_Error(myException.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the customer by the index in txtCustomerID.Tag and shows its ID and name. When
    ''' nothing is found, the Tag and both text boxes are cleared.
    ''' </summary>
    Private Sub getCustomer()
        Dim _ms_Customer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim _dt As New DataTable
        Try
            _ms_Customer.getPopup_Customer("Customer_Index", txtCustomerID.Tag.ToString)
            _dt = _ms_Customer.DataTable
            If _dt.Rows.Count > 0 Then
                txtCustomerID.Tag = _dt.Rows(0).Item("Customer_Index").ToString
                txtCustomerID.Text = _dt.Rows(0).Item("Customer_Id").ToString
                txtCustomerName.Text = _dt.Rows(0).Item("Customer_Name").ToString
            Else
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
                txtCustomerName.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _ms_Customer = Nothing
            _dt = Nothing
        End Try

    End Sub
    Private Sub getItemStatus()
        Dim _ms_ItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim _dt As New DataTable
        Try
            _ms_ItemStatus.getItemStatus()
            _dt = _ms_ItemStatus.DataTable
            With cboItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Id"
                .DataSource = _dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _ms_ItemStatus = Nothing
            _dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboRefNo so that each entry's value is a Field_Name, which getStringSearch uses as the
    ''' column name in its condition.
    ''' </summary>
    Private Sub getRefNo()
        Dim _db As New config_CustomSearch
        Dim _dt As New DataTable
        Try
            _db.GetSomeAsDataTable("102")
            _dt = _db.GetDataTable
            With cboRefNo
                .DisplayMember = "Description_th"
                .ValueMember = "Field_Name"
                .DataSource = _dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _db = Nothing
            _dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Setting Checked to False raises no CheckedChanged when the box is already unchecked, so each
    ''' handler is called directly to disable and clear its inputs.
    ''' </summary>
    Private Sub SetChkBox(ByVal sender As Object, ByVal e As System.EventArgs)
        chkCustomer.Checked = False
        chkRefNo.Checked = False
        chkStatus.Checked = False
        chkSku.Checked = False
        chkCustomer_CheckedChanged(sender, e)
        chkStatus_CheckedChanged(sender, e)
        chkRefNo_CheckedChanged(sender, e)
        chkSku_CheckedChanged(sender, e)
    End Sub
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            txtCustomerID.Enabled = True
            txtCustomerName.Enabled = True
            btnCustomer.Enabled = True
        Else

            txtCustomerID.Enabled = False
            txtCustomerID.Text = ""
            txtCustomerName.Enabled = False
            txtCustomerName.Text = ""
            btnCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cboItemStatus.Enabled = True
        Else
            cboItemStatus.Enabled = False
        End If
    End Sub

    Private Sub chkRefNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRefNo.CheckedChanged
        If chkRefNo.Checked = True Then
            cboRefNo.Enabled = True
            txtRefNoValue.Enabled = True
        Else
            cboRefNo.Enabled = False
            txtRefNoValue.Enabled = False
            txtRefNoValue.Text = ""
        End If
    End Sub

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
    ''' Builds the condition text for the layout search. Each ticked filter adds "column ='value'
    ''' AND", and "(Layout_Index IS NOT NULL)" closes the trailing AND. Quotes in typed text are
    ''' doubled. Example: only SKU ticked with A'B gives " Sku_id ='A''B' AND(Layout_Index IS NOT
    ''' NULL)". With no filter applied it returns an empty string.
    ''' </summary>
    Private Function getStringSearch()
        Dim _strSearch As String = ""
        If chkSku.Checked = True And txtSKUID.Text <> "" Then
            _strSearch &= " Sku_id ='" & txtSKUID.Text.Replace("'", "''") & "' AND"
        End If
        If chkStatus.Checked = True Then
            _strSearch &= " itemStatus_Id ='" & cboItemStatus.SelectedValue & "' AND"
        End If
        ' Uses the typed customer ID text, not the Tag, so an ID entered by hand and confirmed
        ' with Enter also filters.
        If chkCustomer.Checked = True And txtCustomerID.Text <> "" Then
            _strSearch &= " Customer_Id ='" & txtCustomerID.Text.Replace("'", "''") & "' AND"
        End If
        If chkRefNo.Checked = True And cboRefNo.SelectedValue.ToString <> "" Then
            _strSearch &= " " & cboRefNo.SelectedValue.ToString & " ='" & txtRefNoValue.Text.Replace("'", "''") & "' AND"
        End If
        ' Any added filter is longer than four characters, so this is true exactly when at least
        ' one filter was added.
        If _strSearch.Length - 4 > 0 Then
            _strSearch &= "(Layout_Index IS NOT NULL)"
        End If
        Return _strSearch
    End Function
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' Restores and empties the colour buffer first, so the colours stored below are the
            ' real originals rather than the red of an earlier search.
            ClearSearch()
            Dim _layout As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            Dim _dt As New DataTable

            If getStringSearch() <> "" Then
                Dim _searchString As String = getStringSearch()
                _layout.SelectSomeObjectInLayout(getStringSearch())
                _dt = _layout.GetDataTable
                For Each r As DataRow In _dt.Rows
                    ' Only rectangles in the current room are compared with the result rows; ovals
                    ' and text are never highlighted.
                    For Each obj As Microsoft.VisualBasic.PowerPacks.Shape In ShapeContainer1.Shapes
                        If TypeOf obj Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then
                            If Convert.ToString(obj.Tag) = r.Item("Layout_Index").ToString Then
                                ' Dictionary.Add throws if the same Layout_Index is stored twice.
                                ' The Catch below then shows the message, and later rows are not
                                ' highlighted.
                                BufferCollection.Add(Convert.ToString(obj.Tag), CType(obj, Microsoft.VisualBasic.PowerPacks.RectangleShape).BackColor.ToArgb)
                                CType(obj, Microsoft.VisualBasic.PowerPacks.RectangleShape).BackColor = Color.Red
                            End If
                        End If
                    Next
                Next

            Else
                MsgBox("ไม่มีรายการค้นหา")
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Enter looks up the typed customer ID and shows the name of the last matching row. When
    ''' nothing matches, the name keeps its old text, and the Tag is not changed here.
    ''' </summary>
    Private Sub txtCustomerID_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCustomerID.KeyDown
        Try


            If e.KeyCode = Keys.Enter Then
                Dim _ms_Customer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
                Dim _dt As New DataTable

                _ms_Customer.SelectData_For_Show(txtCustomerID.Text)
                _dt = _ms_Customer.GetDataTable

                For Each dr As DataRow In _dt.Rows
                    txtCustomerName.Text = dr.Item("Customer_Name")
                Next
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearSearch()
    End Sub
    ''' <summary>
    ''' Gives each rectangle stored in BufferCollection its saved colour back, then empties the
    ''' buffer so the next search starts fresh.
    ''' </summary>
    Private Sub ClearSearch()
        For Each obj As Microsoft.VisualBasic.PowerPacks.Shape In ShapeContainer1.Shapes
            If TypeOf obj Is Microsoft.VisualBasic.PowerPacks.RectangleShape AndAlso BufferCollection.ContainsKey(Convert.ToString(obj.Tag)) Then
                CType(obj, Microsoft.VisualBasic.PowerPacks.RectangleShape).BackColor = Color.FromArgb(BufferCollection(Convert.ToString(obj.Tag)))
            End If
        Next
        BufferCollection.Clear()
    End Sub

    Private Sub RectangleShape1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
