' Shows the floor layout of a chosen warehouse room and lets the user pick a storage spot from it,
' leaving the choice in public properties for the caller to read after the form closes. On load
' the form fills the customer default, the warehouse list and the product types; choosing a room
' calls PaintLayout, which builds rack pictures, shapes and text labels from the room's layout
' rows through CreateRectangle, CreateCircle and CreateText. A left click on a layout object goes
' to OnClickControl, which fills the Wh* properties and then calls LoadLocation. For a rack in
' Rack mode, LoadLocation has GetMatrix2DDepthToBeRackBinByLockV2 draw a 2D grid of ucBin2D bins
' for each depth. Clicking a bin stores its location, and double-clicking it or clicking a
' floor-load box closes the form. The search button recolours the rack pictures by status and by
' the filter condition built in SetCondition_forSearch.
Imports WMS_STD_Master

Public Class frmVRWH_PutAway
#Region "Controls and Variables"
    Private _PickBox As New PickBox
    ''' <summary>
    ''' Replaced with a new container on every PaintLayout and parented to pnlWareHouse. It holds
    ''' the floor-load boxes, braces, circles and the action-letter labels of the current room, so
    ''' lookups by name only see objects from the latest paint.
    ''' </summary>
    Dim ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' Shared scratch field that CreateRectangle overwrites for each layout row. It is only
    ''' meaningful until that call adds it to ShapeContainer1, because the next row assigns a new
    ''' shape.
    ''' </summary>
    Dim Box As Microsoft.VisualBasic.PowerPacks.RectangleShape
    ''' <summary>
    ''' Shared scratch field that CreateCircle overwrites for each circle row before adding it to
    ''' ShapeContainer1.
    ''' </summary>
    Dim Circle As Microsoft.VisualBasic.PowerPacks.OvalShape

    Dim Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Reset to zero by PaintLayout before the layout rows are drawn.
    ''' </summary>
    Private Count As Integer = 0
    Dim BufferCollection As New Dictionary(Of String, Integer)
    Dim Sku_Image_path As String = ""

    ''' <summary>
    ''' Filled by SetImage_Path from the configuration. It is used as a bare prefix joined straight
    ''' to Layout_Index and ".jpg", so a configured folder must end in a directory separator for the
    ''' file to be found inside it.
    ''' </summary>
    Dim _DEFAULT_IMAGE_PATH_LAYOUT As String = ""
    ''' <summary>
    ''' Prefix for the room background file. PaintLayout joins it with the warehouse and room
    ''' descriptions and ".jpg".
    ''' </summary>
    Dim _DEFAULT_LAYOUT_BG_IMAGE As String = ""
    ''' <summary>
    ''' Holds the panel colour as the text of an ARGB integer, as written by SetImage_Path.
    ''' </summary>
    Dim _DEFAULT_LAYOUT_BG_COLOR As String = ""
    Dim _Layout_Index As String = ""
    Dim _WareHouse_Index As String = ""
    Dim _Room_Index As String = ""
    ''' <summary>
    ''' Backing fields of the public Wh* properties. GetMatrix2DDepthToBeRackBinByLockV2 reads
    ''' _WhLock, _WhRoomIndex and _WareHouseIndex directly, so these must be set by a rack click
    ''' before the grid is built.
    ''' </summary>
    Dim _WareHouseIndex As String = ""
    Dim _WareHouseName As String = ""
    Dim _WhRoomIndex As String = ""
    Dim _WhRoomName As String = ""
    Dim _WhLock As String = ""
    Dim _WhDepth As String = ""
    Dim _WhLayoutIndex As String = ""
    Private _DEFAULT_ImagePath As String = ""
    Dim _UcBinWight As Integer = 51
    Dim _UcBinheight As Integer = 70
    ''' <summary>
    ''' Starts as Normal. OnClickControl sets Rack after a rack lookup finds depth and lock, and
    ''' LoadLocation and tstxt2D_Click only draw the bin grid in Rack mode.
    ''' </summary>
    Dim _AppMode As Mode = Mode.Normal
    Dim _Location_Alias As String = ""
    Dim _Location_Index As String = ""
    ''' <summary>
    ''' Created once in the Load handler on pnlLocation and reused for every bin grid. LoadLocation,
    ''' the grid builder and the selection handlers all assume it already exists.
    ''' </summary>
    Dim ShapeContainer As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' LoadLocation and tstxt2D_Click set this to False. While it is False, the hover and
    ''' depth-filter handlers treat the shapes as ucBin2D rather than ucBin.
    ''' </summary>
    Dim Status3D As Boolean = False
    Dim PageSelection As String = ""
    Private Bin As ucBin
    ''' <summary>
    ''' Scratch reference reused for every bin and separator post made in
    ''' GetMatrix2DDepthToBeRackBinByLockV2. Each one is added to ShapeContainer before the next
    ''' assignment.
    ''' </summary>
    Private Bin2D As ucBin2D

#End Region
#Region "Properties"
    ''' <summary>
    ''' Besides these two members, OnClickControl also stores the plain value 2 after a floor-load
    ''' click. LoadLocation then skips the grid because the mode is not Rack.
    ''' </summary>
    Public Enum Mode
        Normal = 0
        Rack = 1
    End Enum

    ''' <summary>
    ''' Read back by LoadLocation and tstxt2D_Click to decide whether a rack grid is drawn.
    ''' </summary>
    Public Property AppMode() As Mode
        Get
            Return _AppMode
        End Get
        Set(ByVal Value As Mode)
            _AppMode = Value
        End Set
    End Property
    ''' <summary>
    ''' Set from the warehouse combo when a layout object is clicked. LoadLocation passes it to the
    ''' warehouse-name lookup for txtStore.
    ''' </summary>
    Public Property WareHouseIndex() As String
        Get
            Return _WareHouseIndex
        End Get
        Set(ByVal Value As String)
            _WareHouseIndex = Value
        End Set
    End Property
    Public Property WareHouseName() As String
        Get
            Return _WareHouseName
        End Get
        Set(ByVal Value As String)
            _WareHouseName = Value
        End Set
    End Property
    ''' <summary>
    ''' Set from the room combo on a layout click. LoadLocation uses it to show the room name, and
    ''' the grid queries read its backing field.
    ''' </summary>
    Public Property WhRoomIndex() As String
        Get
            Return _WhRoomIndex
        End Get
        Set(ByVal Value As String)
            _WhRoomIndex = Value
        End Set
    End Property

    Public Property WhRoomName() As String
        Get
            Return _WhRoomName
        End Get
        Set(ByVal Value As String)
            _WhRoomName = Value
        End Set
    End Property
    ''' <summary>
    ''' Lock of the clicked rack, taken from the first row of SelectDepthLock. It is shown in
    ''' txtRack and selects which rack's bins the grid queries load.
    ''' </summary>
    Public Property WhLock() As String
        Get
            Return _WhLock
        End Get
        Set(ByVal Value As String)
            _WhLock = Value
        End Set
    End Property
    ''' <summary>
    ''' Depth from the rack lookup, held as text. LoadLocation converts it with CInt and subtracts
    ''' one to pick the depth combo index, so depth 3 selects index 2.
    ''' </summary>
    Public Property WhDepth() As String
        Get
            Return _WhDepth
        End Get
        Set(ByVal Value As String)
            _WhDepth = Value
        End Set
    End Property
    ''' <summary>
    ''' Tag of the clicked layout object. It must be non-empty for
    ''' GetMatrix2DDepthToBeRackBinByLockV2 to draw anything.
    ''' </summary>
    Public Property WhLayoutIndex() As String
        Get
            Return _WhLayoutIndex
        End Get
        Set(ByVal Value As String)
            _WhLayoutIndex = Value
        End Set
    End Property
    Public Enum Layout_Type
        Lock = 1
        Door = 2
        Floor = 3
        SideWork = 4
        Room = 5
        Image = 6
    End Enum

    ''' <summary>
    ''' Result read by the caller. A bin click or double-click sets it from txtLocation_alias, and a
    ''' floor-load click sets it from the location linked to that floor layout.
    ''' </summary>
    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal Value As String)
            _Location_Alias = Value
        End Set
    End Property
    ''' <summary>
    ''' Result read by the caller together with Location_Alias. It keeps its previous value when a
    ''' floor-load lookup returns no row.
    ''' </summary>
    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal Value As String)
            _Location_Index = Value
        End Set
    End Property
#End Region
#Region "Form Event"
    ''' <summary>
    ''' Order matters here. Binding the warehouse list can raise the warehouse change event, which
    ''' loads rooms and then paints the first room. ShapeContainer for the bin grid is only created
    ''' at the end, so nothing before it may build bins.
    ''' </summary>
    Private Sub frmVR_WareHouse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetDEFAULT_CUSTOMER_INDEX()
            Call LoadWarehouse()
            Call SetProductType()
            ShapeContainer = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
            ' Parenting the container to pnlLocation is what makes the bin shapes appear inside
            ' that panel.
            ShapeContainer.Parent = Me.pnlLocation

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When the configuration returns a default customer, this checks chkCustomer, which enables
    ''' the customer controls through its CheckedChanged handler. It also stores the customer index
    ''' in the Tag and the customer id in the Text. With no row, the customer filter stays as
    ''' designed.
    ''' </summary>
    Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim sys_Config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            sys_Config.GetDEFAULT_CUSTOMER_INDEX()
            dt = sys_Config.DataTable
            ' Only the first returned row is used, even if more rows come back.
            If dt.Rows.Count > 0 Then
                chkCustomer.Checked = True
                txtCustomerID.Tag = dt.Rows(0).Item("Customer_Index").ToString
                txtCustomerID.Text = dt.Rows(0).Item("Customer_Id").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            sys_Config = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ValueMember and DisplayMember are set before DataSource so that SelectedValue already
    ''' returns Warehouse_Index when the binding raises the change event that loads rooms.
    ''' </summary>
    Private Sub LoadWarehouse()
        Try
            Dim WareHouse As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.LOAD)
            WareHouse.SearchData_Click("", "")
            Dim dtb_2 As New DataTable
            dtb_2 = WareHouse.GetDataTable
            cboWareHouse.ValueMember = "Warehouse_Index"
            cboWareHouse.DisplayMember = "Description"
            cboWareHouse.DataSource = dtb_2
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Loads the rooms of the warehouse currently selected and binds them the same way as the
    ''' warehouse list. Selecting index 0 raises the room change event, which paints that room's
    ''' layout.
    ''' </summary>
    Private Sub LoadRoom()
        Try
            Dim W_Room As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.LOAD)
            W_Room.SelectByWareHouse(cboWareHouse.SelectedValue)
            Dim dtb_ As New DataTable
            dtb_ = W_Room.GetDataTable

            cboRoom.ValueMember = "Room_Index"
            cboRoom.DisplayMember = "Description"
            cboRoom.DataSource = dtb_

            ' An empty room list leaves no selection, so no layout is painted for that warehouse.
            If dtb_.Rows.Count > 0 Then
                cboRoom.SelectedIndex = 0
            End If
            ' The null checks guard the text copies for the case where a combo has no selected
            ' item.
            If cboWareHouse.SelectedValue IsNot Nothing Then
                _WareHouse_Index = cboWareHouse.SelectedValue.ToString
            End If
            If cboRoom.SelectedValue IsNot Nothing Then
                _Room_Index = cboRoom.SelectedValue.ToString
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Fills the product type combo used by the product-type filter in SetCondition_forSearch, and
    ''' preselects the first entry when rows exist.
    ''' </summary>
    Private Sub SetProductType()
        Try
            Dim ProductType As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.LOAD)
            ProductType.SearchData("", "")
            Dim dt_ProductType As New DataTable
            dt_ProductType = ProductType.GetDataTable

            cboProductType.ValueMember = "Room_Index"
            cboProductType.DisplayMember = "Description"
            cboProductType.DataSource = dt_ProductType
            If dt_ProductType.Rows.Count > 0 Then
                cboProductType.SelectedIndex = 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Every warehouse change reloads the room list, which in turn repaints through the room change
    ''' event.
    ''' </summary>
    Private Sub cboWareHouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWareHouse.SelectedIndexChanged
        Try
            LoadRoom()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Repaints the whole warehouse panel for the newly selected room. PaintLayout takes the room
    ''' first and the warehouse second.
    ''' </summary>
    Private Sub cboRoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoom.SelectedIndexChanged
        Try

            _WareHouse_Index = cboWareHouse.SelectedValue
            _Room_Index = cboRoom.SelectedValue
            PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the customer index from txtCustomerID.Tag to the product popup. It reads the chosen
    ''' product id and index after the dialog closes, so the popup's properties must stay readable
    ''' once it is closed.
    ''' </summary>
    Private Sub btnSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku.Click
        Try

            Dim frm_Sku As New frmProduct_Popup_VR(frmProduct_Popup_VR.enuOperation_Type.ADDNEW, txtCustomerID.Tag)

            frm_Sku.ShowDialog()
            frm_Sku.Close()
            txtSKUID.Text = frm_Sku.Sku_ID
            txtSKUID.Tag = frm_Sku.Sku_Index


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' An empty index from the customer popup clears both the Tag and the Text. The second check
    ''' also clears both when the popup returned an index with an empty display name, so the Tag is
    ''' never left without visible text.
    ''' </summary>
    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Try
            Dim frm_Customer As New frmCustmer_Popup_VR
            frm_Customer.ShowDialog()
            Dim Customer_Index As String = ""
            Customer_Index = frm_Customer.Customer_Index
            If Customer_Index <> "" Then
                txtCustomerID.Tag = Customer_Index
                txtCustomerID.Text = frm_Customer.strCustomer_Name_Id
            Else
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
            End If
            If txtCustomerID.Text = "" Then
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
            End If
            frm_Customer.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecks both filters and calls their handlers directly, so the controls are disabled and
    ''' the text cleared even when a box was already unchecked and no change event would fire.
    ''' </summary>
    Private Sub SetChkBox(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chkCustomer.Checked = False
        chkSku.Checked = False
        chkCustomer_CheckedChanged(sender, e)
        chkStatus_CheckedChanged(sender, e)
        chkSku_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Unchecking clears the customer text but keeps the Tag. SetCondition_forSearch only reads the
    ''' Tag while the box is checked and the text is non-empty.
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
    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same pattern as the customer box: unchecking disables and empties the product field, and the
    ''' product index stays in txtSKUID.Tag.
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

    Private Sub chkProductType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProductType.CheckedChanged
        If chkProductType.Checked = True Then
            cboProductType.Enabled = True
        Else
            cboProductType.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Shared click handler for floor-load boxes, circles and rack pictures. A right click opens
    ''' the location context menu. A left click reads the clicked object's layout row by its Tag,
    ''' records the warehouse, room, lock and depth in the properties, and then redraws the location
    ''' panel through LoadLocation.
    ''' </summary>
    Private Sub OnClickControl(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try


            If e.Button = Windows.Forms.MouseButtons.Right Then
                ctmConfigLocation.Show()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                If TypeOf sender Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then
                    Dim shp As Microsoft.VisualBasic.PowerPacks.RectangleShape = DirectCast(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
                    Dim l As ms_Layout = New ms_Layout()
                    Dim dt_ As New DataTable
                    ' The lookup is scoped to the current room and warehouse, and only the first
                    ' returned row decides the object's type.
                    l.SelectSomeObjectInLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue, shp.Tag)
                    dt_ = l.GetDataTable

                    If dt_.Rows.Count > 0 Then
                        If dt_.Rows(0).Item("ObjectType") = "Rack_horizontal" Or dt_.Rows(0).Item("ObjectType") = "Rack_vertical" Then
                            ' Depth and lock come from a separate query keyed by the layout index.
                            ' If it returns no row, the mode and properties keep their earlier
                            ' values.
                            l.SelectDepthLock(CType(shp.Tag, String))
                            Dim dt_Lock As New DataTable
                            dt_Lock = l.GetDataTable
                            If dt_Lock.Rows.Count > 0 Then
                                AppMode = Mode.Rack
                                WhDepth = dt_Lock.Rows(0).Item("Depth")
                                WhLock = dt_Lock.Rows(0).Item("Lock")
                                WhLayoutIndex = shp.Tag
                                WareHouseIndex = cboWareHouse.SelectedValue
                                WhRoomIndex = cboRoom.SelectedValue
                            End If
                        ElseIf dt_.Rows(0).Item("ObjectType") = "Floor_load" Then
                            WhLayoutIndex = shp.Tag
                            ' A floor-load object has no bins, so it gets a mode value that is not
                            ' Rack. After the location lookup the form closes with the floor
                            ' location as its result.
                            AppMode = 2
                            WareHouseIndex = cboWareHouse.SelectedValue
                            WhRoomIndex = cboRoom.SelectedValue
                            Dim W_location As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.LOAD)
                            ' Finds the single storage location mapped to this floor-load layout.
                            ' Only the first row's alias and index are used.
                            W_location.selectLocationAliasByFloorLayoutIndex(CType(shp.Tag, String))
                            Dim dt_location As DataTable
                            dt_location = W_location.GetDataTable
                            If dt_location.Rows.Count > 0 Then
                                Location_Alias = dt_location.Rows(0).Item("Location_Alias")
                                Location_Index = dt_location.Rows(0).Item("Location_Index")

                            End If
                            Me.Close()

                        End If

                    End If
                ElseIf TypeOf sender Is Microsoft.VisualBasic.PowerPacks.OvalShape Then
                    ' A circle click only records the layout, warehouse and room. The mode is left
                    ' as it was, so LoadLocation acts on whatever mode an earlier click set.
                    Dim Shp As Microsoft.VisualBasic.PowerPacks.OvalShape = DirectCast(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
                    WhLayoutIndex = Shp.Tag
                    WareHouseIndex = cboWareHouse.SelectedValue
                    WhRoomIndex = cboRoom.SelectedValue

                ElseIf TypeOf sender Is Windows.Forms.PictureBox Then
                    ' Rack objects are PictureBoxes, not shapes. This branch repeats the rectangle
                    ' logic, with the layout index read from the picture's Tag.
                    Dim pic As Windows.Forms.PictureBox = DirectCast(sender, System.Windows.Forms.PictureBox)

                    Dim l As ms_Layout = New ms_Layout()
                    Dim dt_ As New DataTable
                    l.SelectSomeObjectInLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue, pic.Tag)

                    dt_ = l.GetDataTable

                    If dt_.Rows.Count > 0 Then
                        If dt_.Rows(0).Item("ObjectType") = "Rack_horizontal" Or dt_.Rows(0).Item("ObjectType") = "Rack_vertical" Then

                            l.SelectDepthLock(CType(pic.Tag, String))
                            Dim dt_Lock As New DataTable
                            dt_Lock = l.GetDataTable
                            If dt_Lock.Rows.Count > 0 Then
                                AppMode = Mode.Rack
                                WhDepth = dt_Lock.Rows(0).Item("Depth")
                                WhLock = dt_Lock.Rows(0).Item("Lock")
                                WhLayoutIndex = CType(pic.Tag, String)
                                WareHouseIndex = cboWareHouse.SelectedValue
                                WhRoomIndex = cboRoom.SelectedValue
                            End If
                        ElseIf dt_.Rows(0).Item("ObjectType") = "Floor_load" Then
                            WhLayoutIndex = CType(pic.Tag, String)
                            AppMode = 2
                            WareHouseIndex = cboWareHouse.SelectedValue
                            WhRoomIndex = cboRoom.SelectedValue
                            Dim W_location As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.LOAD)
                            W_location.selectLocationAliasByFloorLayoutIndex(CType(pic.Tag, String))
                            Dim dt_location As DataTable
                            dt_location = W_location.GetDataTable
                            If dt_location.Rows.Count > 0 Then
                                Location_Alias = dt_location.Rows(0).Item("Location_Alias")
                                Location_Index = dt_location.Rows(0).Item("Location_Index")

                            End If
                            Me.Close()

                        End If

                    End If
                End If
                ' Runs after every left click, including the floor-load branches that have already
                ' asked the form to close.
                Call LoadLocation()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the bin panel for a new rack. It rebuilds the selection list, sizes ShapeContainer
    ''' to pnlLocation, clears the readout boxes, shows the warehouse, rack and room names, removes
    ''' old labels, then draws the grid and selects the rack's depth. Exceptions go back to
    ''' OnClickControl, which shows them.
    ''' </summary>
    Private Sub LoadLocation()
        Try
            Call Bin_SetSelect2D()


            Me.ShapeContainer.Location = New System.Drawing.Point(0, 0)
            Me.ShapeContainer.Margin = New System.Windows.Forms.Padding(0)
            Me.ShapeContainer.Name = "ShapeContainer"
            Me.ShapeContainer.Size = New System.Drawing.Size(Me.pnlLocation.Width, Me.pnlLocation.Height)
            Me.ShapeContainer.TabIndex = 0
            Me.ShapeContainer.TabStop = False
            Me.tscbo.Enabled = False
            Status3D = False
            PageSelection = "2D"
            txtSKUID.Text = ""
            tscbo.Enabled = True
            tscboSelection.Enabled = False
            ' Index 1 is valid because Bin_SetSelect2D has just added two items.
            tscboSelection.SelectedIndex = 1
            ShapeContainer.Shapes.Clear()
            txtdepth.Text = ""
            txtlevel.Text = ""
            txtBay.Text = ""
            txtLocation_alias.Text = ""
            Dim W_warehouse As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.LOAD)
            Dim W_Room As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.LOAD)
            txtStore.Text = W_warehouse.GetWarehouseNameByWareIndex(WareHouseIndex)
            txtRack.Text = _WhLock
            txtRoom.Text = W_Room.GetRoomNameByRoomIndex(WhRoomIndex)
            ShapeContainer.Shapes.Clear()
            ' The For bound is evaluated only once, so after each removal the bound is recomputed,
            ' and the inner check skips indexes past the end. Removing a control shifts the later
            ' ones down, so i is stepped back to look at the same index again. Example with Label,
            ' Panel, Label: index 0 is removed, the Panel moves to 0 and is kept, then the Label
            ' now at 1 is removed.
            Dim RemoveIndex As Integer = pnlLocation.Controls.Count - 1
            For i As Integer = 0 To RemoveIndex
                If Not i > RemoveIndex Then
                    If TypeOf (pnlLocation.Controls.Item(i)) Is Label Then
                        Dim oldLabel As Control = pnlLocation.Controls.Item(i)
                        Dim oldFont As System.Drawing.Font = oldLabel.Font
                        pnlLocation.Controls.RemoveAt(i)
                        oldLabel.Dispose()
                        ' Only a font that belongs to the label itself is disposed. A font that is
                        ' the panel's own object is left alone, because the panel still uses it.
                        If oldFont IsNot pnlLocation.Font Then oldFont.Dispose()
                        RemoveIndex = pnlLocation.Controls.Count - 1
                        i = i - 1
                    End If
                End If
            Next
            If AppMode = Mode.Rack Then
                GetMatrix2DDepthToBeRackBinByLockV2()
            End If
            ' Setting the index raises tscbo_SelectedIndexChanged, which shows only the bins of
            ' that depth. For example, WhDepth "2" selects the second depth entry.
            If tscbo.Items.Count > 0 Then
                tscbo.ComboBox.SelectedIndex = CInt(WhDepth) - 1
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Copies the hovered bin's bay, depth, level and alias into the readout boxes.
    ''' Mybin_MouseClick and Mybin_MouseDoubleClick take the alias from txtLocation_alias, so
    ''' hovering is what supplies the alias for a click.
    ''' </summary>
    Private Sub Mybin_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Status3D = True Then
                ' Both selection modes fill the boxes the same way. The mode only changes which
                ' bins tscbo shows.
                If tscboSelection.SelectedIndex = 0 Then
                    If TypeOf sender Is ucBin Then
                        Dim item As ucBin = DirectCast(sender, ucBin)
                        txtBay.Text = item.Row
                        txtdepth.Text = item.Depth
                        txtlevel.Text = item.Level
                        txtLocation_alias.Text = item.Location_Alias
                    End If
                ElseIf tscboSelection.SelectedIndex = 1 Then
                    If TypeOf sender Is ucBin Then
                        Dim item As ucBin = DirectCast(sender, ucBin)
                        txtBay.Text = item.Row
                        txtdepth.Text = item.Depth
                        txtlevel.Text = item.Level
                        txtLocation_alias.Text = item.Location_Alias
                    End If
                End If
            Else
                If TypeOf sender Is ucBin2D Then
                    Dim item As ucBin2D = DirectCast(sender, ucBin2D)
                    txtBay.Text = item.Row
                    txtdepth.Text = item.Depth
                    txtlevel.Text = item.Level
                    txtLocation_alias.Text = item.Location_Alias
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 is the bay entry and index 1 the depth entry, as the English words in the item texts
    ''' show. In 3D mode the tscbo handler filters by Row for index 0 and by Depth for index 1.
    ''' </summary>
    Public Sub Bin_SetSelect2D()
        tscboSelection.Items.Clear()
        tscboSelection.Items.Add(" แถว (Bay)")
        tscboSelection.Items.Add(" ลึก (Depth)")
        tscboSelection.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Leaves a single depth entry selected. No shown code calls this.
    ''' </summary>
    Public Sub Bin_Clear_Selection2D()
        tscboSelection.Items.Clear()
        tscboSelection.Items.Add("Depth")
        tscboSelection.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a SQL fragment in which each active filter starts with " AND ", so it can be appended
    ''' to an existing WHERE clause. Single quotes are doubled; for example, a customer index of
    ''' C'01 gives " AND (Customer_Index ='C''01') ". A checked filter with empty text adds an "is
    ''' not null" test instead. With no filter checked the result is empty, and btnSearch_Click
    ''' treats that as nothing to search.
    ''' </summary>
    Public Function SetCondition_forSearch() As String
        Try
            SetCondition_forSearch = ""

            If chkCustomer.Checked = True Then
                If txtCustomerID.Text <> "" Then
                    SetCondition_forSearch &= " AND (Customer_Index ='" & Convert.ToString(txtCustomerID.Tag).Replace("'", "''") & "') "
                Else
                    SetCondition_forSearch &= " AND (Customer_Index is not null) "
                End If
            End If
            If chkSku.Checked = True Then
                If txtSKUID.Text <> "" Then
                    SetCondition_forSearch &= " AND (Sku_Id ='" & txtSKUID.Text.Replace("'", "''") & "') "
                Else
                    SetCondition_forSearch &= " AND (Sku_Id is not null) "
                End If
            End If
            If chkProductType.Checked = True Then
                ' The product type value is written between quotes without doubling any quote it
                ' contains.
                SetCondition_forSearch &= " AND (ProductType_Index ='" & cboProductType.SelectedValue(0) & "') "
            End If
            Return SetCondition_forSearch

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Searches only when at least one filter produced a condition. Otherwise it shows a message
    ''' box and leaves the layout as it is.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim Search_Value As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            Dim DT As New DataTable

            Dim Condition As String = SetCondition_forSearch()
            If Condition <> "" Then
                SearchLayOut(Condition)
            Else
                MsgBox("ไม่มีรายการค้นหา")

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recolours the rack pictures already painted for the current room. For each rack row it finds
    ''' the PictureBox named after its Layout_Index and picks an image from getStatus_Layout.
    ''' Statuses 3, 2 and 0 show their blocked, reserved or shutdown image only while the matching
    ''' checkbox is ticked; otherwise the empty image is shown. Status 1 shows the found image when
    ''' the user condition matches that layout. Any other status value leaves the picture unchanged.
    ''' </summary>
    Private Sub SearchLayOut(ByVal strWare As String)
        Try
            Dim l As ms_Layout = New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            Dim _warehouse As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.LOAD)
            Dim pic As System.Windows.Forms.PictureBox
            Dim l_Status As Integer = 1
            'Search All Shelf
            l.SelectAllObjectInLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue, " AND ObjectType in ('Rack_vertical','Rack_horizontal')")
            ' Racks with no matching picture on the panel are skipped, so the search only affects
            ' what PaintLayout drew.
            For Each row As DataRow In l.GetDataTable.Rows
                Dim l_index As String = row("Layout_Index").ToString
                If pnlWareHouse.Controls.Find(row("Layout_Index"), True).Length > 0 Then

                    ' Find searches child controls recursively by Name. The first match is cast to
                    ' PictureBox, which relies on CreateRectangle naming rack pictures after their
                    ' Layout_Index.
                    pic = CType(pnlWareHouse.Controls.Find(row("Layout_Index"), True)(0), System.Windows.Forms.PictureBox)

                    Select Case row("ObjectType")
                        Case "Rack_horizontal"
                            pic = CType(pnlWareHouse.Controls.Find(row("Layout_Index"), True)(0), System.Windows.Forms.PictureBox)

                            l_Status = getStatus_Layout(row("Layout_Index").ToString)
                            Select Case l_Status
                                Case 3
                                    If chkBlock.Checked = True Then
                                        pic.BackgroundImage = My.Resources.Resources.top_blocked
                                    Else
                                        pic.BackgroundImage = My.Resources.Resources.top_empty
                                    End If
                                Case 2
                                    If chkReserv.Checked = True Then
                                        pic.BackgroundImage = My.Resources.Resources.top_resv
                                    Else
                                        pic.BackgroundImage = My.Resources.Resources.top_empty
                                    End If
                                Case 1
                                    ' The per-rack condition puts the layout filter in front of
                                    ' the user filter. For example, layout L1 with a product
                                    ' filter A gives " and Layout_Index ='L1' AND (Sku_Id ='A') ",
                                    ' and any returned row marks the rack as found.
                                    Dim Str_Cn As String = ""
                                    Str_Cn = " and Layout_Index ='" & row("Layout_Index") & "'"
                                    Str_Cn += strWare
                                    Dim l1 As ms_Layout = New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
                                    l1.SelechDataLayout_ByCondition(Str_Cn)
                                    Dim dt As New DataTable
                                    dt = l1.GetDataTable
                                    If dt.Rows.Count > 0 Then
                                        pic.BackgroundImage = My.Resources.Resources.top_found
                                    Else
                                        pic.BackgroundImage = My.Resources.Resources.top_empty
                                    End If
                                Case 0
                                    If chkShutDown.Checked = True Then
                                        pic.BackgroundImage = My.Resources.Resources.top_shutdown
                                    Else
                                        pic.BackgroundImage = My.Resources.Resources.top_empty
                                    End If
                            End Select
                        ' Vertical racks follow the same status rules as horizontal ones, with the
                        ' topv image set.
                        Case "Rack_vertical"
                            l_Status = getStatus_Layout(row("Layout_Index").ToString)
                            Select Case l_Status
                                Case 3
                                    If chkBlock.Checked = True Then
                                        pic.BackgroundImage = My.Resources.Resources.topv_blocked
                                    Else
                                        pic.BackgroundImage = My.Resources.Resources.topv_empty
                                    End If
                                Case 2
                                    If chkReserv.Checked = True Then
                                        pic.BackgroundImage = My.Resources.Resources.topv_resv
                                    Else
                                        pic.BackgroundImage = My.Resources.Resources.topv_empty
                                    End If
                                Case 1
                                    Dim Str_Cn As String = ""
                                    Str_Cn = " and Layout_Index ='" & row("Layout_Index") & "'"
                                    Str_Cn += strWare
                                    Dim l1 As ms_Layout = New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
                                    l1.SelechDataLayout_ByCondition(Str_Cn)
                                    Dim dt As New DataTable
                                    dt = l1.GetDataTable
                                    If dt.Rows.Count > 0 Then
                                        pic.BackgroundImage = My.Resources.Resources.topv_found
                                    Else
                                        pic.BackgroundImage = My.Resources.Resources.topv_empty
                                    End If
                                Case 0
                                    If chkShutDown.Checked = True Then
                                        pic.BackgroundImage = My.Resources.Resources.topv_shutdown
                                    Else
                                        pic.BackgroundImage = My.Resources.Resources.topv_empty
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
    ''' Rebuilds the warehouse panel from scratch. It disposes the old controls and background,
    ''' loads the room's background image if the file exists, reloads the image settings, then draws
    ''' one object per layout row. The new ShapeContainer1 is created before the rows are drawn,
    ''' because CreateRectangle and CreateCircle add their shapes to it.
    ''' </summary>
    Private Sub PaintLayout(ByVal room As String, ByVal Warehouse As String)
        Try
            ' The controls are copied into an array before Clear so they can be disposed
            ' afterwards. Disposing them while walking the live collection would change it during
            ' the loop.
            Dim oldControls(pnlWareHouse.Controls.Count - 1) As Control
            pnlWareHouse.Controls.CopyTo(oldControls, 0)
            pnlWareHouse.Controls.Clear()
            For Each oldControl As Control In oldControls
                oldControl.Dispose()
            Next
            Dim oldBackground As System.Drawing.Image = pnlWareHouse.BackgroundImage
            pnlWareHouse.BackgroundImage = Nothing
            If oldBackground IsNot Nothing Then oldBackground.Dispose()
            ' The file name is the prefix, the warehouse description, the room description and
            ' ".jpg" joined with no separators; for example, prefix bg\, warehouse WH1 and room R2
            ' give bg\WH1R2.jpg.
            If (System.IO.File.Exists(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem("Description") & cboRoom.SelectedItem("Description") & ".jpg")) Then

                ' The file image is copied into a new Bitmap and the original is disposed at once,
                ' so the panel keeps no open handle on the file.
                Using bgSource As System.Drawing.Image = System.Drawing.Image.FromFile(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem("Description") & cboRoom.SelectedItem("Description") & ".jpg")
                    pnlWareHouse.BackgroundImage = New System.Drawing.Bitmap(bgSource)
                End Using
            End If
            ' Refreshes the image prefix and panel colour from configuration before any shape
            ' reads _DEFAULT_IMAGE_PATH_LAYOUT.
            SetImage_Path()
            Dim l As ms_Layout = New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            l.SelectAllObjectInLayout(room, Warehouse)
            Dim dt_layout As New DataTable
            dt_layout = l.GetDataTable

            Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
            ShapeContainer1.Parent = pnlWareHouse
            Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
            Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
            Me.ShapeContainer1.Name = "ShapeContainer1"
            ' The container has a fixed size of 787 by 682 rather than following the panel size.
            Me.ShapeContainer1.Size = New System.Drawing.Size(787, 682)
            Me.ShapeContainer1.TabIndex = 0
            Me.ShapeContainer1.TabStop = False
            Count = 0
            For Each row As DataRow In dt_layout.Rows
                ' Rows whose ControlType is not RECTANGLE, CIRCLE or TEXT are not drawn.
                Select Case row("ControlType")
                    Case "RECTANGLE"
                        CreateRectangle(row)
                    Case "CIRCLE"
                        CreateCircle(row)
                    Case "TEXT"
                        CreateText(row)
                End Select
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Turns one layout row into a visible object. Horizontal and vertical racks become
    ''' PictureBoxes on pnlWareHouse with a status image. Every other object type becomes a
    ''' RectangleShape in ShapeContainer1. Floor-load boxes are coloured by occupancy and marked
    ''' with an action letter. Racks and floor-load boxes get the shared click handler.
    ''' </summary>
    Private Sub CreateRectangle(ByVal getData As DataRow)
        Try
            ' The ucBinTop_H instance is created for its RectangleShape1, which the Brace_vertical
            ' branch uses as the box.
            Dim ucBin_TOP_H As New ucBinTop_H
            Box = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
            Dim lbl As Label = ucBin_TOP_H.lblUseSpace
            lbl.Visible = False
            Dim Status As Integer = 1
            Dim _Datalayer As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.LOAD)

            Dim pic As New System.Windows.Forms.PictureBox
            Select Case getData("ObjectType")
                Case "Rack_horizontal"

                    ' Status 1 is split by usage. A full layout gets the used-full image and an
                    ' empty layout gets the empty image. Otherwise numLayout_Used gives a number
                    ' N, and the image is loaded from the Resources folder beside the executable
                    ' as top_used_N.png; for example, 40 loads top_used_40.png. A missing file
                    ' leaves the picture without an image.
                    Status = getStatus_Layout(getData("Layout_Index").ToString)
                    Select Case Status
                        Case 3
                            pic.BackgroundImage = My.Resources.Resources.top_blocked
                        Case 2
                            pic.BackgroundImage = My.Resources.Resources.top_resv
                        Case 1
                            If _Datalayer.isUSE_FULL(getData("Layout_Index").ToString) = True Then
                                pic.BackgroundImage = My.Resources.Resources.top_used_full
                            ElseIf _Datalayer.isUSE_EMPTY(getData("Layout_Index").ToString) = True Then

                                pic.BackgroundImage = My.Resources.Resources.top_empty
                            Else
                                If Status = 0 Then
                                    pic.BackgroundImage = My.Resources.Resources.top_empty
                                Else
                                    Status = _Datalayer.numLayout_Used(getData("Layout_Index").ToString)
                                    Dim Full As String = System.Windows.Forms.Application.StartupPath & "\Resources\" & "top_used_" & Status & ".png"
                                    If System.IO.File.Exists(Full) Then
                                        pic.BackgroundImage = System.Drawing.Image.FromFile(Full)
                                    End If
                                End If
                            End If

                        Case 0
                            pic.BackgroundImage = My.Resources.Resources.top_shutdown
                    End Select
                    ' The coordinates arrive as text and rely on VB's implicit conversion to
                    ' integers when the Point is built.
                    pic.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
                    pic.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
                    ' The picture is named after its Layout_Index so that SearchLayOut can find it
                    ' with Controls.Find.
                    pic.Name = getData("Layout_Index")
                Case "Brace_horizontal"
                    Box.BackgroundImage = My.Resources.Resources.top_blue
                    Box.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)


                Case "Rack_vertical"
                    Status = getStatus_Layout(getData("Layout_Index").ToString)
                    Select Case Status
                        Case 3
                            pic.BackgroundImage = My.Resources.Resources.topv_blocked
                        Case 2
                            pic.BackgroundImage = My.Resources.Resources.topv_resv
                        Case 1
                            If _Datalayer.isUSE_FULL(getData("Layout_Index").ToString) = True Then
                                pic.BackgroundImage = My.Resources.Resources.topv_used_full
                            ElseIf _Datalayer.isUSE_EMPTY(getData("Layout_Index").ToString) = True Then
                                pic.BackgroundImage = My.Resources.Resources.topv_empty
                            Else
                                ' The vertical branch also loads its usage images from the
                                ' top_used_N.png files, not from a separate vertical set.
                                Status = _Datalayer.numLayout_Used(getData("Layout_Index").ToString)
                                If Status = 0 Then
                                    pic.BackgroundImage = My.Resources.Resources.topv_empty
                                Else
                                    Dim Full As String = System.Windows.Forms.Application.StartupPath & "\Resources\" & "top_used_" & Status & ".png"
                                    If System.IO.File.Exists(Full) Then
                                        pic.BackgroundImage = System.Drawing.Image.FromFile(Full)
                                    End If
                                End If
                            End If

                        Case 0
                            pic.BackgroundImage = My.Resources.Resources.topv_shutdown
                    End Select

                    'Vertical
                    pic.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
                    pic.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
                    pic.Name = getData("Layout_Index")
                Case "Brace_vertical"
                    ' For vertical braces the box is swapped for the ucBinTop_H rectangle, so the
                    ' shape built at the top of this method is not used for this row.
                    Box = ucBin_TOP_H.RectangleShape1
                    Box.BackgroundImage = My.Resources.Resources.top_blue_v
                    Box.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)

                Case Else
                    Box.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
            End Select
            ' A floor-load box with a location is red when the dashboard check reports it full,
            ' white when Current_Qty is 0, and otherwise takes the layout's own BackColor. A box
            ' with no linked location is black. Only the first location row is used.
            If getData("ObjectType") = "Floor_load" Then
                Dim dt_Location As DataTable
                Dim W_location As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.LOAD)
                W_location.SelectCurQtyByFloorloadLayoutIndex(getData("Layout_Index").ToString)
                dt_Location = W_location.GetDataTable
                If dt_Location.Rows.Count > 0 Then
                    If W_location.isUSE_FULLLocation_DashBoard(dt_Location.Rows(0).Item("Location_Index").ToString, getData("Layout_Index").ToString) = True Then
                        Box.BackColor = Color.Red
                    ElseIf CInt(dt_Location.Rows(0).Item("Current_Qty")) = 0 Then
                        Box.BackColor = Color.White
                    Else
                        Box.BackColor = Color.FromArgb(getData("BackColor"))
                    End If


                    ' Action_Id 0, 2 and 3 produce the letters C, R and B in red at the box's
                    ' top-left corner. Action 1 hides any letter already placed at that position.
                    If dt_Location.Rows(0).Item("Action_Id").ToString <> "1" Then

                        Dim _Label As New Label

                        Dim _Value As String = ""

                        Select Case CInt(dt_Location.Rows(0).Item("Action_Id").ToString)
                            Case 0
                                _Value = "C"
                            Case 1
                                _Value = ""
                            Case 2
                                _Value = "R"
                            Case 3
                                _Value = "B"
                        End Select
                        _Label.Text = _Value
                        _Label.Location = New System.Drawing.Point(Box.Location.X + 2, Box.Location.Y + 2)
                        _Label.ForeColor = Color.Red
                        _Label.Size = New System.Drawing.Size(15, 15)
                        ' The label key is the X and Y of the box joined by a comma, for example X 120
                        ' and Y 45 give "120,45".
                        Dim _Name As String = Box.Location.X.ToString + "," + Box.Location.Y.ToString

                        ' An existing label at the same position is reused and updated, so two
                        ' floor-load boxes at identical coordinates share one letter label.
                        If ShapeContainer1.Controls(_Name) Is Nothing Then
                            _Label.Name = _Name

                            ShapeContainer1.Controls.Add(_Label)
                        Else

                            ShapeContainer1.Controls(_Name).Visible = True
                            ShapeContainer1.Controls(_Name).Text = _Value
                        End If

                    Else
                        Dim _Name As String = Box.Location.X.ToString + "," + Box.Location.Y.ToString
                        If ShapeContainer1.Controls(_Name) Is Nothing Then

                        Else
                            ShapeContainer1.Controls(_Name).Visible = False
                        End If
                    End If
                Else
                    Box.BackColor = Color.Black
                End If
            Else
                ' Racks take their colour on the picture; all other non-floor objects take it on
                ' the box.
                If getData("ObjectType") = "Rack_horizontal" Or getData("ObjectType") = "Rack_vertical" Then
                    pic.BackColor = Color.FromArgb(getData("BackColor"))
                Else
                    Box.BackColor = Color.FromArgb(getData("BackColor"))
                End If
            End If

            If getData("ObjectType") = "Rack_horizontal" Or getData("ObjectType") = "Rack_vertical" Then
                ' The Tag carries the Layout_Index that OnClickControl uses to look up the rack's
                ' layout row.
                pic.Tag = getData("Layout_Index")
                pic.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
                pic.BackgroundImageLayout = getData("BackGroundImageLayout")

            Else
                ' The remaining shape appearance is copied column by column from the layout row,
                ' with colours stored as ARGB integers.
                Box.Name = getData("ObjectName")
                Box.Tag = getData("Layout_Index")
                Box.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
                Box.BackgroundImageLayout = getData("BackGroundImageLayout")
                Box.BackStyle = getData("BackStyle")
                Box.BorderColor = Color.FromArgb(getData("BorderColor"))
                Box.BorderStyle = getData("BorderStyle")
                Box.BorderWidth = getData("BorderWidth")
                Box.CornerRadius = getData("CornerRadius")
                Box.FillColor = Color.FromArgb(getData("FillColor"))
                Box.FillGradientColor = Color.FromArgb(getData("FillGradientColor"))
                Box.FillGradientStyle = getData("FillGradientStyle")
                Box.FillStyle = getData("FillStyle")
                Box.SelectionColor = Color.FromArgb(getData("SelectionColor"))
            End If

            ' A per-object image named after the Layout_Index, if present, replaces any background
            ' image already set on the box.
            If System.IO.File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg") Then
                Box.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg")

            End If

            ' Racks are added as controls on pnlWareHouse; every other type is added as a shape in
            ' ShapeContainer1.
            Select Case getData("ObjectType")

                Case "Rack_horizontal"
                    pnlWareHouse.Controls.Add(pic)
                Case "Rack_vertical"
                    pnlWareHouse.Controls.Add(pic)
                Case Else
                    Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Box})
            End Select

            Count += Count
            ' Objects of type -1 and both brace types return here, so they get no click handler.
            If getData("ObjectType") = "-1" Then Exit Sub
            If getData("ObjectType") = "Brace_horizontal" Then Exit Sub
            If getData("ObjectType") = "Brace_vertical" Then Exit Sub

            If getData("ObjectType") = "Floor_load" Then
                AddHandler Box.MouseClick, AddressOf OnClickControl
            End If
            If getData("ObjectType") = "Rack_vertical" Or getData("ObjectType") = "Rack_horizontal" Then
                AddHandler pic.MouseClick, AddressOf OnClickControl
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Asks the location data layer about each status in the fixed order 3, 2, 1, 0 and returns the
    ''' first one with a non-zero count, so a layout that has both reserved and active locations
    ''' reports 2. If none of the checks returns a count, the result is the numLayout_Used count,
    ''' which can lie outside 0 to 3; the callers' Select Case blocks then apply no status image.
    ''' </summary>
    Private Function getStatus_Layout(ByVal Layout_Index As String) As Integer
        Try
            getStatus_Layout = 1
            Dim _Datalayer As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.LOAD)
            If _Datalayer.chkLayout_Status(Layout_Index, 3) <> 0 Then
                getStatus_Layout = 3
                Exit Function
            ElseIf _Datalayer.chkLayout_Status(Layout_Index, 2) <> 0 Then
                getStatus_Layout = 2
                Exit Function
            ElseIf _Datalayer.chkLayout_Status(Layout_Index, 1) <> 0 Then
                getStatus_Layout = 1
                Exit Function
            ElseIf _Datalayer.chkLayout_Status(Layout_Index, 0) <> 0 Then
                getStatus_Layout = 0
                Exit Function
            End If
            getStatus_Layout = _Datalayer.numLayout_Used(Layout_Index)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds an oval from the layout row with a fixed DimGray border. Every circle gets the shared
    ''' click handler, which only records the layout, warehouse and room.
    ''' </summary>
    Private Sub CreateCircle(ByVal getData As DataRow)
        Try
            Circle = New Microsoft.VisualBasic.PowerPacks.OvalShape()

            Circle.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
            Circle.Name = getData("ObjectName")
            Circle.Tag = getData("Layout_Index")
            Circle.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
            Circle.BackColor = Color.FromArgb(getData("BackColor"))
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

            ' Like the rectangles, a circle takes a per-layout image file when one exists under
            ' the configured prefix.
            If System.IO.File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg") Then
                Circle.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg")
            End If

            Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Circle})

            Count += Count

            AddHandler Circle.MouseClick, AddressOf OnClickControl
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds a label from a text layout row, including its font, colours and text, and puts it
    ''' directly on pnlWareHouse. Boolean.Parse, Double.Parse, Integer.Parse and Byte.Parse throw on
    ''' malformed column text, and the exception goes back to PaintLayout.
    ''' </summary>
    Private Sub CreateText(ByVal podrData As DataRow)
        Try
            Dim iStyle As Integer = 0
            Dim fontStyle As System.Drawing.Font
            Dim lblText As System.Windows.Forms.Label = New System.Windows.Forms.Label()
            'set property
            With lblText
                .Location = New System.Drawing.Point(podrData.Item("LocationX").ToString, podrData.Item("LocationY").ToString)
                .Size = New System.Drawing.Size(podrData.Item("SizeWidth").ToString, podrData.Item("SizeHeight"))
                ' These bits match System.Drawing.FontStyle: Bold 1, Italic 2, Underline 4,
                ' Strikeout 8. For example, bold with underline gives 5. Boolean.Parse needs the
                ' text "True" or "False".
                If Boolean.Parse(podrData.Item("FontBold").ToString) Then iStyle += 1
                If Boolean.Parse(podrData.Item("FonrItalic").ToString) Then iStyle += 2
                If Boolean.Parse(podrData.Item("FontStrikeOut").ToString) Then iStyle += 8
                If Boolean.Parse(podrData.Item("FontUnderLine").ToString) Then iStyle += 4

                ' FontSize is parsed as Double and narrowed to Single. FontUnit is cast to a
                ' GraphicsUnit value.
                fontStyle = New System.Drawing.Font(podrData.Item("FontName").ToString _
                  , CType(Double.Parse(podrData.Item("FontSize").ToString), Single) _
                  , iStyle _
                  , CType(Integer.Parse(podrData.Item("FontUnit").ToString), System.Drawing.GraphicsUnit) _
                  , Byte.Parse(podrData.Item("FontGdiCharSet").ToString) _
                  , Boolean.Parse(podrData.Item("FontGdiVerticalFont").ToString))
                .Font = fontStyle


                .Text = podrData.Item("Text").ToString
                ' The text colour comes from the FillColor column, given as the text of an ARGB
                ' integer.
                .ForeColor = Color.FromArgb(podrData.Item("FillColor").ToString)
                .BorderStyle = CType(podrData.Item("BorderStyle").ToString, System.Windows.Forms.BorderStyle)
                .BackColor = Color.FromArgb(podrData.Item("BackColor").ToString)
                .BorderStyle = BorderStyle.None

                pnlWareHouse.Controls.Add(lblText)
                ' BringToFront keeps the text above ShapeContainer1, which is also a child control
                ' of pnlWareHouse.
                .BringToFront()
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Clears the bin shapes and the bay, depth and level readouts before calling Bin_Load.
    ''' </summary>
    Private Sub tscboSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscboSelection.Click
        If ShapeContainer IsNot Nothing Then
            ShapeContainer.Shapes.Clear()
            txtdepth.Text = ""
            txtlevel.Text = ""
            txtBay.Text = ""

            Call Bin_Load()
        End If
    End Sub
    Public Sub Bin_Load()

    End Sub
#End Region
    ''' <summary>
    ''' Reads three settings in turn and reuses one DataTable reference for each lookup. With no
    ''' row, both image prefixes fall back to the application start-up folder and the panel colour
    ''' falls back to white. The colour setting must be an integer ARGB value; for example, -1 gives
    ''' opaque white, the same value Color.White.ToArgb returns.
    ''' </summary>
    Sub SetImage_Path()
        Dim sys_Config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            sys_Config.GetConfig_Value("DEFAULT_IMAGE_PATH_LAYOUT", "")
            dt = sys_Config.DataTable
            If dt.Rows.Count > 0 Then
                _DEFAULT_IMAGE_PATH_LAYOUT = dt.Rows(0).Item("Config_Value").ToString
            Else
                _DEFAULT_IMAGE_PATH_LAYOUT = Windows.Forms.Application.StartupPath
            End If

            sys_Config.GetConfig_Value("DEFAULT_LAYOUT_BG_IMAGE", "")
            dt = sys_Config.DataTable
            If dt.Rows.Count > 0 Then
                _DEFAULT_LAYOUT_BG_IMAGE = dt.Rows(0).Item("Config_Value").ToString
            Else
                _DEFAULT_LAYOUT_BG_IMAGE = Windows.Forms.Application.StartupPath

            End If
            sys_Config.GetConfig_Value("DEFAULT_LAYOUT_BG_COLOR", "")
            dt = sys_Config.DataTable
            If dt.Rows.Count > 0 Then

                _DEFAULT_LAYOUT_BG_COLOR = CType(dt.Rows(0).Item("Config_Value"), Integer)
                pnlWareHouse.BackColor = Color.FromArgb(dt.Rows(0).Item("Config_Value"))
            Else
                pnlWareHouse.BackColor = Color.White
                _DEFAULT_LAYOUT_BG_COLOR = Color.White.ToArgb
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            sys_Config = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Repeats the 2D reset that LoadLocation performs, then redraws the grid only in Rack mode.
    ''' </summary>
    Private Sub tstxt2D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Status3D = False
        PageSelection = "2D"
        txtSKUID.Text = ""
        tscbo.Enabled = True
        tscboSelection.Enabled = False
        tscboSelection.SelectedIndex = 1
        ShapeContainer.Shapes.Clear()
        txtdepth.Text = ""
        txtlevel.Text = ""
        txtBay.Text = ""
        txtLocation_alias.Text = ""
        If AppMode = Mode.Normal Then Exit Sub

        GetMatrix2DDepthToBeRackBinByLockV2()


    End Sub

    ''' <summary>
    ''' Draws the bins of the current rack as a 2D elevation with one layer per depth. Only depth 1
    ''' is visible at first, and the depth combo switches layers. Levels are stacked upward from
    ''' two-thirds of the panel height in 48-pixel steps. Each bin is 30 pixels wide, and 4-pixel
    ''' blue posts are placed at the start of a level, after every Split bins, and at the end of the
    ''' level. Level-1 bins also get bay labels underneath.
    ''' </summary>
    Private Sub GetMatrix2DDepthToBeRackBinByLockV2()
        ' Old labels are removed with the same index walk as in LoadLocation, decrementing i after
        ' each removal because the later controls shift down.
        Dim RemoveIndex_1 As Integer = SplitContainer1.Panel1.Controls.Count - 1
        For i As Integer = 0 To RemoveIndex_1
            If i <= RemoveIndex_1 Then
                If TypeOf (SplitContainer1.Panel1.Controls.Item(i)) Is Label Then
                    SplitContainer1.Panel1.Controls.RemoveAt(i)
                    RemoveIndex_1 = SplitContainer1.Panel1.Controls.Count - 1
                    i = i - 1
                End If
            End If
        Next
        ShapeContainer.Shapes.Clear()
        If WhLayoutIndex <> "" Then
            Dim W_Location As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.LOADDAHSBOARD)
            W_Location.Select3dMaxToBeRackByLock(_WhLock, _WhRoomIndex, _WareHouseIndex)
            Dim dtb_Max As DataTable
            dtb_Max = W_Location.GetDataTable

            ' Only the first row of the maximum query is read. MaxLevel decides which level gets
            ' the top-style posts.
            Dim Max_Row As Integer = dtb_Max.Rows(0).Item("MaxRow")
            Dim Max_Level As Integer = dtb_Max.Rows(0).Item("MaxLevel")
            Dim Max_Depth As Integer = dtb_Max.Rows(0).Item("maxDepth")

            W_Location.SelectDepthToBeRackByLock(_WhLock, _WhRoomIndex, _WareHouseIndex)
            Dim dtb_Depth As DataTable
            dtb_Depth = W_Location.GetDataTable

            tscbo.ComboBox.DataSource = Nothing
            tscbo.ComboBox.DisplayMember = "Depth"
            tscbo.ComboBox.ValueMember = "Depth"
            ' DataSource is cleared first and the members are set before rebinding, so the depth
            ' values show and SelectedValue returns the Depth column.
            tscbo.ComboBox.DataSource = dtb_Depth

            tscbo.ComboBox.SelectedIndex = 0
            Dim CountX As Integer = 10
            ' The starting X is 30 while the second split panel is shown or the rack has more than
            ' 12 bays. Otherwise it is a third of Panel1's width, so a short rack starts further
            ' in.
            If SplitContainer1.Panel2Collapsed = False Then
                CountX = 30
            Else
                If Max_Row > 12 Then
                    CountX = 30
                Else
                    CountX = SplitContainer1.Panel1.Width / 3
                End If
            End If

            Dim CountY As Integer = SplitContainer1.Panel1.Height * (2 / 3)

            Dim Count_down As Integer
            Dim oldTagx As Integer
            Dim oldTagy As Integer
            oldTagx = CountX
            oldTagy = CountY
            Dim sortAsc As Boolean = True
            For Each dr As DataRow In dtb_Depth.Rows
                CountX = oldTagx
                CountY = oldTagy
                ' The sort direction is fetched again for every depth and decides the bin order
                ' returned for that depth.
                sortAsc = W_Location.getSortAsc_Lock(_WhLock, _WhRoomIndex, _WareHouseIndex)
                W_Location.Select2DToBeRackByDepthV2(_WhLock, dr("Depth"), _WhRoomIndex, _WareHouseIndex, sortAsc)
                Dim dtb_Yaxis As DataTable
                dtb_Yaxis = W_Location.GetDataTable

                Dim Row As Integer = 1
                Count_down = 0
                Dim Halved As Integer = 1
                ' Each Level-1 row adds 1 to the sum, so this is the number of bins on level 1;
                ' for example, 8 such rows give 8. That count is used as the row length of every
                ' level.
                Max_Row = dtb_Yaxis.Compute("sum(Level)", "Level =1 ")

                Dim i As Integer = 1
                For Each item As DataRow In dtb_Yaxis.Rows
                    Halved = item("Split")
                    Count_down += 1
                    ' Count_down counts bins since the last post. It restarts at 1 when the level
                    ' changes, so a split never carries over from one level to the next.
                    If Not i = CInt(item("Level")) Then Count_down = 1
                    i = item("Level")

                    ' Row 1 starts a level: a leading post is drawn with the level number beside
                    ' it, 20 pixels to the left. The top level uses the top-style post unless the
                    ' rack has a single level.
                    If Row = 1 Then ' Level Top--------------------------------------------------
                        'Create label top
                        If CInt(item("Level")) = Max_Level And Not CInt(item("Level")) = 1 Then
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue_top, dr("Depth"))
                            Bin2D.Location = New System.Drawing.Point(CountX, CountY)
                            GENLable(CountX - 20, CountY, item("Level"), "top")
                            CountX += 4
                            If dr("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            ShapeContainer.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Bin2D})

                        Else
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue, dr("Depth"))
                            Bin2D.Location = New System.Drawing.Point(CountX, CountY)
                            GENLable(CountX - 20, CountY, item("Level"), "top")
                            CountX += 4
                            If dr("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            ShapeContainer.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Bin2D})

                        End If
                    End If
                    If CInt(item("Level")) = 1 Then
                        ' The last argument is the fill fraction Current_Qty divided by Max_Qty;
                        ' for example, 30 of 120 gives 0.25. The division is done in Double, so a
                        ' Max_Qty of 0 gives Infinity or NaN instead of an error.
                        Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_NoRack, item("Action_Id"), item("Location_Index"), item("Row"), dr("Depth"), item("Level"), CDbl(item("Current_Qty")) / CDbl(item("Max_Qty")))
                        Bin2D.Location = New System.Drawing.Point(CountX, CountY)
                        Bin2D.Name = "name"
                        Bin2D.Row = item("Row")
                        Bin2D.Level = item("Level")
                        Bin2D.Depth = item("Depth")
                        Bin2D.Current_Qty = CDbl(item("Current_Qty")) / CDbl(item("Max_Qty"))
                        Bin2D.Location_Index = item("Location_Index")
                        Bin2D.Location_Alias = item("Location_Alias")
                        Bin2D.Action_Id = item("Action_Id")
                        ' Bay numbers are written only below level-1 bins, just under each bin.
                        GENLable(CountX, CountY + Bin2D.Height, Bin2D.Row, "")
                        CountX += 30
                        ' Bins start visible only for depth 1, whereas posts follow the depth
                        ' selected in the combo. LoadLocation then reselects the rack's depth and
                        ' the filter handler sets the final visibility.
                        If dr("Depth") = "1" Then
                            Bin2D.Visible = True
                        Else
                            Bin2D.Visible = False
                        End If
                        ShapeContainer.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Bin2D})
                        AddHandler Bin2D.MouseEnter, AddressOf Mybin_MouseEnter
                        AddHandler Bin2D.MouseClick, AddressOf Mybin_MouseClick
                        AddHandler Bin2D.MouseDoubleClick, AddressOf Mybin_MouseDoubleClick
                    Else
                        Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_WithRack, item("Action_Id"), item("Location_Index"), item("Row"), dr("Depth"), item("Level"), CDbl(item("Current_Qty")) / CDbl(item("Max_Qty")))

                        Bin2D.Location = New System.Drawing.Point(CountX, CountY)
                        Bin2D.Name = "name"
                        Bin2D.Row = item("Row")
                        Bin2D.Level = item("Level")
                        Bin2D.Depth = item("Depth")
                        Bin2D.Current_Qty = CDbl(item("Current_Qty")) / CDbl(item("Max_Qty"))
                        Bin2D.Location_Index = item("Location_Index")
                        Bin2D.Location_Alias = item("Location_Alias")
                        Bin2D.Action_Id = item("Action_Id")
                        CountX += 30
                        If dr("Depth") = "1" Then
                            Bin2D.Visible = True
                        Else
                            Bin2D.Visible = False
                        End If
                        ShapeContainer.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Bin2D})
                        AddHandler Bin2D.MouseEnter, AddressOf Mybin_MouseEnter
                        AddHandler Bin2D.MouseClick, AddressOf Mybin_MouseClick
                        AddHandler Bin2D.MouseDoubleClick, AddressOf Mybin_MouseDoubleClick
                    End If
                    ' When Split bins have been placed, a post follows them. Example with start X
                    ' 30 and Split 2: the leading post at 30, bins at 34 and 64, then a post at 94
                    ' and the next bin at 98. No 4-pixel gap is added when this is the last bin of
                    ' the level.
                    If Halved = Count_down Then
                        Count_down = 0
                        If CInt(item("Level")) = Max_Level And Not CInt(item("Level")) = 1 Then
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue_top, dr("Depth"))
                            Bin2D.Location = New System.Drawing.Point(CountX, CountY)
                            If Not Row = Max_Row Then
                                CountX += 4
                            End If
                            If dr("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            ShapeContainer.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Bin2D})

                        Else
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue, dr("Depth"))
                            Bin2D.Location = New System.Drawing.Point(CountX, CountY)
                            If Not Row = Max_Row Then
                                CountX += 4
                            End If
                            If dr("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            ShapeContainer.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Bin2D})
                        End If
                    End If
                    ' The last bin of a level gets a closing post. Then X returns to the start and
                    ' Y moves up 48 pixels for the next level.
                    If Row = Max_Row Then
                        If (CInt(item("Level")) = Max_Level And Not CInt(item("Level")) = 1) Then
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue_top, dr("Depth"))
                            Bin2D.Location = New System.Drawing.Point(CountX, CountY)
                            CountX += 4
                            If dr("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            ShapeContainer.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Bin2D})

                        Else
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue, dr("Depth"))
                            Bin2D.Location = New System.Drawing.Point(CountX, CountY)
                            CountX += 4
                            If dr("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            ShapeContainer.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Bin2D})
                        End If

                    End If
                    ' A blank label is placed under the end of the level-1 row, positioned from
                    ' the last bin shape.
                    If Max_Row = Row And CInt(item("Level")) = 1 Then
                        GENLable(CountX - 30, CountY + Bin2D.Height, "Disable", "")
                    End If
                    If Row = Max_Row Then
                        CountY -= 48
                        CountX = oldTagx
                        Row = 1
                    Else
                        Row += 1
                    End If

                Next
            Next

        End If
    End Sub
    ''' <summary>
    ''' Adds a bold label to pnlLocation at the given point. Level labels ("top") are 23 by 48,
    ''' matching the 48-pixel level step, and bay labels are 30 by 15. The text "Disable" produces
    ''' an empty label, and the name joins the text and coordinates so labels at different spots
    ''' differ.
    ''' </summary>
    Private Sub GENLable(ByVal PointX As Integer, ByVal PointY As Integer, ByVal Lable As String, ByVal Status As String)
        Dim label_Ob2D As New Label
        label_Ob2D.AutoSize = False
        label_Ob2D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        label_Ob2D.Location = New System.Drawing.Point(PointX, PointY)
        label_Ob2D.Name = "BayLabel" & Lable & PointX & PointY

        label_Ob2D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        label_Ob2D.Text = Lable
        If Status = "top" Then
            label_Ob2D.Size = New System.Drawing.Size(23, 48)
        Else
            label_Ob2D.Size = New System.Drawing.Size(30, 15)
        End If
        If Lable = "Disable" Then
            label_Ob2D.Text = ""
        End If

        pnlLocation.Controls.Add(label_Ob2D)
    End Sub
    ''' <summary>
    ''' Records the clicked bin without closing the form. The alias comes from txtLocation_alias,
    ''' filled when the pointer entered a bin, and the index comes from the bin itself.
    ''' </summary>
    Private Sub Mybin_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If TypeOf sender Is ucBin2D Then ' เลื่อนตำแหน่งบิน
            Dim item As ucBin2D = DirectCast(sender, ucBin2D)

            Try
                Location_Alias = txtLocation_alias.Text
                Location_Index = item.Location_Index
            Catch ex As Exception
                Throw ex
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Records the bin as in a single click and then closes the form, so the caller receives
    ''' Location_Alias and Location_Index.
    ''' </summary>
    Private Sub Mybin_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf sender Is ucBin2D Then ' เลื่อนตำแหน่งบิน
            Dim item As ucBin2D = DirectCast(sender, ucBin2D)

            Try
                Location_Alias = txtLocation_alias.Text
                Location_Index = item.Location_Index
                Me.Close()
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Resets the filters and repaints the current room, so every rack returns to the images set by
    ''' CreateRectangle.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearSearch()
        _WareHouse_Index = cboWareHouse.SelectedValue
        _Room_Index = cboRoom.SelectedValue
        PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
    End Sub
    ''' <summary>
    ''' All three status boxes are turned back on, so a later search shows blocked, reserved and
    ''' shutdown racks again.
    ''' </summary>
    Private Sub ClearSearch()
        Try
            chkSku.Checked = False
            txtSKUID.Text = ""
            txtSKUID.Tag = ""
            chkCustomer.Checked = False
            txtCustomerID.Text = ""
            txtCustomerID.Tag = ""
            chkReserv.Checked = True
            chkBlock.Checked = True
            chkShutDown.Checked = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Shows only the bins that match the selected combo value. In 3D mode this is by bay or depth
    ''' depending on tscboSelection; in 2D mode it is by depth, compared as text. The For Each casts
    ''' every shape to the bin type, so the container must hold only bins of that type.
    ''' </summary>
    Private Sub tscbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscbo.SelectedIndexChanged
        If Status3D = True Then
            If tscboSelection.SelectedIndex = 0 Then
                For Each item As ucBin In ShapeContainer.Shapes
                    If TypeOf item Is ucBin Then
                        If item.Row = tscbo.ComboBox.SelectedValue Then
                            item.Visible = True
                        Else
                            item.Visible = False
                        End If
                    End If
                Next
            ElseIf tscboSelection.SelectedIndex = 1 Then
                For Each item As ucBin In ShapeContainer.Shapes
                    If TypeOf item Is ucBin Then
                        If item.Depth = tscbo.ComboBox.SelectedValue Then
                            item.Visible = True
                        Else
                            item.Visible = False
                        End If
                    End If
                Next
            End If
        Else
            ' The 2D filter only runs while the depth combo is enabled, which LoadLocation and
            ' tstxt2D_Click set before selecting a depth.
            If tscbo.Enabled = True Then
                For Each item As ucBin2D In ShapeContainer.Shapes
                    If TypeOf item Is ucBin2D Then
                        If item.Depth = tscbo.ComboBox.SelectedValue.ToString Then
                            item.Visible = True
                        Else
                            item.Visible = False
                        End If
                    End If
                Next
            End If
        End If
    End Sub
End Class
