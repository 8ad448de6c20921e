' Loads a warehouse layout detail form. It fills the detail tab's store, rack and room fields and
' the setting tab, then branches on AppMode. Outside floor mode it opens the 2D bin view; in floor
' mode it builds a scrolling list of floor cards, one per data row, and shows the items of the
' last row's location in the grid. Tab switches later reload either the location data or the
' detail fields. The public properties must be set before the form loads, because the loaders read
' them.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class frmDetail_Layout
    Inherits System.Windows.Forms.Form

#Region "Propery"
    ''' <summary>
    ''' Read only once, in the load handler, to choose between the 2D view and the floor-card view.
    ''' </summary>
    Public Property AppMode As Mode = Mode.Normal
    Public Property WareHouseIndex As String = ""
    Public Property WareHouseName As String = ""
    Public Property WhRoomIndex As String = ""
    Public Property WhRoomName As String = ""
    Public Property WhLock As String = ""
    Public Property WhDepth As String = ""
    ''' <summary>
    ''' Only used in floor mode, as the key passed to SelectDataGroupByIndexandLot.
    ''' </summary>
    Public Property WhLayoutIndex As String = ""
#End Region


    Private Sub frmDetail_Layout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid keeps only its designer-defined columns when a table is bound to it later.
        dgwDetailItem.AutoGenerateColumns = False
        SetImage_Path()
        DetailTab_Load()
        SettingTab_Load()
        If AppMode <> Mode.Floor Then
            Bin_SetSelect2D()
            ShapeContainer = ShapeContainer1
            ' This toggles the designer's collapse state rather than setting it, so the result is
            ' the opposite of whatever the designer set.
            SplitContainer1.Panel2Collapsed = Not SplitContainer1.Panel2Collapsed
            tstxt2D_Click(sender, e)
        Else
            tscboSelection.Visible = False
            tscbo.Visible = False
            tsMenu2D.Visible = False
            SplitContainer1.Panel2Collapsed = False

            Dim pnlFloors As New Panel
            pnlFloors.Size = New System.Drawing.Size(362, 449)
            pnlFloors.Dock = DockStyle.Top
            pnlFloors.BackColor = Color.WhiteSmoke
            pnlFloors.AutoScroll = True
            SplitContainer1.Panel1.Controls.Add(pnlFloors)

            Dim vis As New Visual_Warehouse
            vis.SelectDataGroupByIndexandLot(WhLayoutIndex)

            Dim dt As New DataTable
            dt = vis.GetDataTable
            Dim pre_loc As String
            Dim rw As DataRow
            Dim i As Integer = 1
            pre_loc = ""
            For Each rw In dt.Rows
                ' The constructor argument cycles 1, 2, 3, 4, 0 as rows advance; for example, the
                ' fifth row gets 0 and the sixth gets 1.
                Dim floor As New ucFloorLoad(i Mod 5)

                floor.Dock = DockStyle.Top
                ' Each field value is appended to the label's existing designer text, which serves
                ' as its caption.
                floor.lblSKUID.Text = floor.lblSKUID.Text + rw("Sku_Id")
                floor.lblSKU.Text = floor.lblSKU.Text + rw("Product_Name_th")
                floor.lblPTYPE.Text = floor.lblPTYPE.Text + rw("ProductType_Des")
                floor.lbLOT.Text = floor.lbLOT.Text + rw("PLot")
                floor.SKU = rw("Sku_Id").ToString
                floor.Lot = rw("PLot").ToString
                floor.Location_Index = rw("Location_Index").ToString
                pnlFloors.Controls.Add(floor)
                ' Clicks on the card and on its picture go to the same handler, so clicking either
                ' one selects the card.
                AddHandler floor.MouseClick, AddressOf floor_MouseEnter
                AddHandler floor.rtsPic.MouseClick, AddressOf floor_MouseEnter
                i += 1
                ' After the loop this holds the last row's Location_Index. With no rows it stays
                ' empty and the grid is left unbound.
                pre_loc = rw("Location_Index")
            Next
            If pre_loc <> "" Then
                Dim vi As New Visual_Warehouse
                vi.SearchItemFromLocationIndex(pre_loc)
                Dim dtt As DataTable = vi.GetDataTable
                dgwDetailItem.DataSource = dtt
            End If
        End If
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab 1 refreshes locations and tab 0 re-reads the detail names; any other tab does
        ' nothing here.
        If TabControl1.SelectedIndex = 1 Then
            Call getLocation()
        ElseIf TabControl1.SelectedIndex = 0 Then
            Call DetailTab_Load()
        End If
    End Sub
    Sub SetImage_Path()
        Dim oCF As New config_CustomSetting
        Dim dt As New DataTable
        Try
            ' Only the first matching row's Config_Value is used. With no row, the image path
            ' falls back to the application's startup folder.
            oCF.GetConfig_Value("DEFAULT_IMAGE_PATH_SKU", "")
            dt = oCF.DataTable()
            If dt.Rows.Count > 0 Then
                _DEFAULT_ImagePath = dt.Rows(0)("Config_Value").ToString
            Else
                _DEFAULT_ImagePath = Application.StartupPath
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            oCF = Nothing
        End Try
    End Sub

    Sub DetailTab_Load()
        Try
            Dim oPO As New ms_Warehouse(ms_Warehouse.enuOperation_Type.Multi_KeySearch)
            Dim oRM As New ms_Room(ms_Room.enuOperation_Type.Multi_KeySearch)
            ' Names are looked up by index on every call, so returning to tab 0 shows current
            ' data. The rack field shows WhLock as stored.
            txtStore.Text = oPO.GetWarehouseNameByWareIndex(WareHouseIndex)
            txtRack.Text = WhLock
            txtRoom.Text = oRM.GetRoomNameByRoomIndex(WhRoomIndex)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills the 2D selector with the Bay and Depth items and preselects Bay.
    ''' </summary>
    Sub Bin_SetSelect2D()
        tscboSelection.Items.Clear()
        tscboSelection.Items.Add(" แถว (Bay)")
        tscboSelection.Items.Add(" ลึก (Depth)")
        tscboSelection.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Leaves only a Depth item in the selector and selects it.
    ''' </summary>
    Sub Bin_Clear_Selection2D()
        tscboSelection.Items.Clear()
        tscboSelection.Items.Add("Depth")
        tscboSelection.SelectedIndex = 0
    End Sub
End Class
