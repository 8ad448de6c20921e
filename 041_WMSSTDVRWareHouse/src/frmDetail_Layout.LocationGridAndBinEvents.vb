' Draws a warehouse lock's bins as positioned shapes, binds the location grid and its lookup
' lists, and handles mouse and selection events on both. Bins are built from ms_Location queries
' and placed using offsets read from TextBox1 to TextBox5. Each bin gets MouseEnter and MouseClick
' handlers that fill the position boxes and load the bin's items into dgwDetailItem; clicking a
' row there then fills the SKU fields and picture. The tscbo and tscboSelection combos filter the
' drawn bins and choose which location query getLocation runs. Status3D and AppMode decide between
' ucBin and ucBin2D shapes and between layout and lock queries, and btnSave_Click writes every row
' of the grid's DataTable back through ms_Location.UpdateSingle.
Imports System.IO
Imports System.Drawing.Image
Imports WMS_STD_Master
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Partial Public Class frmDetail_Layout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the 3D rack for the current lock as one ucBin per location, layered by depth.
    ''' Nothing happens while WhLayoutIndex is empty. Drawing is skipped only when MaxRow and
    ''' MaxLevel are both null, and the query must return at least one row because Rows(0) is read
    ''' without a check.
    ''' </summary>
    Private Sub GetMatrix3DBinToBeRackByLock()


        If (Me.WhLayoutIndex <> "") Then
            ' Shapes are cleared first so a redraw never stacks new bins on the previous ones.
            Me.ShapeContainer.Shapes.Clear()
            Dim obj_Location As New ms_Location(ms_Location.enuOperation_Type.Null_Type)
            obj_Location.Select3dMaxToBeRackByLock(Me._WhLock, Me._WhRoomIndex, Me._WareHouseIndex)
            Dim dt_all As DataTable = obj_Location.GetDataTable
            If ((IsDBNull(dt_all.Rows(0)("MaxRow"))) And (IsDBNull(dt_all.Rows(0)("MaxLevel")))) = False Then

                Dim MaxRow As Integer = dt_all.Rows(0)("MaxRow")
                Dim MaxLevel As Integer = dt_all.Rows(0)("MaxLevel")
                obj_Location.SelectDepthToBeRackByLock(Me._WhLock, Me._WhRoomIndex, Me._WareHouseIndex)

                Dim dtDepth As DataTable = obj_Location.GetDataTable
                ' The old list is detached before the members are set. The depth table then feeds
                ' both this combo and the outer loop below, and SelectedIndex 0 throws if the
                ' table has no rows.
                tscbo.ComboBox.DataSource = Nothing
                Me.tscbo.ComboBox.DisplayMember = "Depth"
                Me.tscbo.ComboBox.ValueMember = "Depth"
                Me.tscbo.ComboBox.DataSource = dtDepth
                Me.tscbo.ComboBox.SelectedIndex = 0

                ' Starting anchor for the first depth is one third across and two thirds down
                ' Panel1, with the / result rounded to Integer. Example: a 900 x 600 panel gives
                ' iW 300 and iH 400.
                Dim iW As Integer = SplitContainer1.Panel1.Width / 3
                Dim iH As Integer = SplitContainer1.Panel1.Height * (2 / 3)

                For Each rowDepth As DataRow In dtDepth.Rows


                    ' Each depth fetches its own two-dimensional slice of row and level locations
                    ' for the lock.
                    obj_Location.Select2DToBeRackByDepth(Me._WhLock, rowDepth("Depth"), Me._WhRoomIndex, Me._WareHouseIndex)
                    Dim dt As DataTable = obj_Location.GetDataTable

                    For Each row As DataRow In dt.Rows

                        ' Fill percentage is Current_Qty / Max_Qty * 100 in Double, so 30 of 120
                        ' gives 25. A Max_Qty of 0 yields Infinity or NaN rather than an
                        ' exception.
                        Me.Bin = New ucBin(row("Action_Id"), CDbl(row("Current_Qty")) / CDbl(row("Max_Qty")) * 100)

                        ' Row moves the bin right by TextBox1 and up by TextBox3, giving a slant,
                        ' while Level moves it up by TextBox2. With iW 300, iH 400, offsets 20, 15
                        ' and 5, Row 2 and Level 3: x = 300 + 40 = 340 and y = 400 - 45 - 10 =
                        ' 345. Non-numeric text in those boxes makes CInt throw.
                        Me.Bin.Location = New Point(iW + (CInt(Me.TextBox1.Text) * Integer.Parse(row.Item("Row"))), iH - (CInt(Me.TextBox2.Text) * Integer.Parse(row.Item("LEVEL"))) - (CInt(Me.TextBox3.Text) * Integer.Parse(row.Item("Row"))))
                        Me.Bin.Name = "name"
                        Me.Bin.Row = row("Row")
                        Me.Bin.Level = row("Level")
                        Me.Bin.Depth = rowDepth("Depth")
                        Me.Bin.Current_Qty = CDbl(row("Current_Qty")) / CDbl(row("Max_Qty")) * 100
                        Me.Bin.Location_Index = row("Location_Index")
                        Me.Bin.Location_Alias = row("Location_Alias")

                        Me.Bin.Action_Id = row("Action_Id")
                        ' IsEmpty is only ever set to False, so a zero-quantity bin keeps whatever value ucBin starts with.
                        If (CDbl(row("Current_Qty")) > 0) Then

                            Me.Bin.IsEmpty = False
                        End If
                        Me.ShapeContainer.Shapes.AddRange(New Shape() {Me.Bin})

                        ' Handlers are attached per bin and read the bin through sender, so Me.Bin
                        ' only ever needs to hold the bin currently being built; after the loop it
                        ' is the last one drawn.
                        AddHandler Me.Bin.MouseEnter, AddressOf Mybin_MouseEnter
                        AddHandler Me.Bin.MouseClick, AddressOf Mybin_MouseClick


                    Next
                    ' After each depth the anchor shifts left by TextBox4 and up by TextBox5, so
                    ' deeper layers sit behind and above the front one.
                    iW = iW - CInt(Me.TextBox4.Text)
                    iH = iH - CInt(Me.TextBox5.Text)
                Next

            End If


        End If

    End Sub

    ''' <summary>
    ''' Binds grdLocationType to the locations selected by the current mode and combos, after
    ''' loading the lookup lists for its zone, location type and status combo columns. Errors are
    ''' rethrown to the caller.
    ''' </summary>
    Private Sub getLocation()
        Dim obj_Location As New ms_Location(ms_Location.enuOperation_Type.Select_Type)
        Dim obj_LocationType As New ms_LocationType
        Dim obj_Zone As New ms_Zone
        Dim dt As DataTable = New DataTable
        Dim dt_LocationType As DataTable = New DataTable
        Dim dt_Zone As DataTable = New DataTable
        Dim dt1 As New DataTable


        Try
            obj_LocationType.GetAllAsDataTable()
            obj_Zone.GetAllAsDataTable()
            ' Query choice: Normal or Floor mode lists the whole layout. Otherwise, a disabled
            ' tscbo means the whole lock, tscboSelection index 1 filters by the selected depth,
            ' and any other index filters by the selected row.
            If (Me.AppMode = Mode.Normal) Or (Me.AppMode = Mode.Floor) Then
                obj_Location.SelectLocationLayoutIndex(Me.WareHouseIndex, Me.WhRoomIndex, Me.WhLayoutIndex)
            ElseIf Me.tscbo.Enabled = False Then
                obj_Location.SelectLocationLock(Me.WareHouseIndex, Me.WhRoomIndex, Me._WhLock)
            ElseIf Me.tscboSelection.SelectedIndex = 1 Then
                obj_Location.SelectLocationLockByDepth(Me.WareHouseIndex, Me.WhRoomIndex, Me._WhLock, Me.tscbo.ComboBox.SelectedValue)
            Else
                obj_Location.SelectLocationLockByRow(Me.WareHouseIndex, Me.WhRoomIndex, Me._WhLock, Me.tscbo.ComboBox.SelectedValue)
            End If
            dt_LocationType = obj_LocationType.DataTable
            dt_Zone = obj_Zone.DataTable
            dt = obj_Location.DataTable

            ' The combo columns receive their lists before the grid gets its rows, so each cell's
            ' stored index can be matched to a display text.
            With Me.col_Zone
                .DisplayMember = "Description"
                .ValueMember = "Zone_index"
                .DataSource = dt_Zone
            End With

            With Me.col_LocationType
                .DisplayMember = "Description"
                .ValueMember = "LocationType_index"
                .DataSource = dt_LocationType
            End With
            ' An empty filter returns every status for the action column.
            obj_Location.SelectLocationType("")
            dt1 = obj_Location.GetDataTable
            With Me.col_Action_Id
                .DisplayMember = "Status_Th"
                .ValueMember = "Action_Id"
                .DataSource = dt1

            End With
            Me.grdLocationType.DataSource = dt
        Catch ex As Exception
            Throw ex

        End Try

    End Sub
    ''' <summary>
    ''' Reloads only the grid rows, always by layout index regardless of mode or combos, and leaves
    ''' the combo columns' lists untouched.
    ''' </summary>
    Public Sub getLocation_refresh()
        Dim obj_Location As New ms_Location(ms_Location.enuOperation_Type.Select_Type)

        Dim dt As DataTable = New DataTable

        Try


            obj_Location.SelectLocationLayoutIndex(Me.WareHouseIndex, Me.WhRoomIndex, Me.WhLayoutIndex)

            dt = obj_Location.DataTable


            Me.grdLocationType.DataSource = dt

        Catch ex As Exception
            Throw ex

        End Try

    End Sub
    ''' <summary>
    ''' Fills cboLocationType with every location type. The Finally block only drops the local
    ''' references; the combo keeps the table.
    ''' </summary>
    Private Sub getLocationToComboBox()
        Dim obj_LocationType As New ms_LocationType
        Dim dt As New DataTable

        Try
            obj_LocationType.GetAllAsDataTable()

            dt = obj_LocationType.DataTable

            Me.cboLocationType.DataSource = dt
            Me.cboLocationType.DisplayMember = "Description"
            Me.cboLocationType.ValueMember = "LocationType_Index"

        Catch ex As Exception
            Throw ex

        Finally
            dt = Nothing
            obj_LocationType = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Fills cboZone with every zone, clearing its Items before binding the table. As in the other
    ''' combo loaders, errors are rethrown.
    ''' </summary>
    Private Sub getZoneToComboBox()
        Dim obj_Zone As New ms_Zone
        Dim dt As New DataTable

        Try
            Me.cboZone.Items.Clear()
            obj_Zone.GetAllAsDataTable()

            dt = obj_Zone.DataTable

            Me.cboZone.DataSource = dt
            Me.cboZone.DisplayMember = "Description"
            Me.cboZone.ValueMember = "Zone_Index"

        Catch ex As Exception
            Throw ex

        Finally
            dt = Nothing
            obj_Zone = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Fills cboStatus with every status, showing Status_Th and keeping Action_Id as the value.
    ''' </summary>
    Private Sub getStatusToComboBox()
        Dim obj_Location As New ms_Location(ms_Location.enuOperation_Type.Select_Type)
        Dim dt As New DataTable

        Try

            obj_Location.SelectLocationType("")
            dt = obj_Location.DataTable
            Me.cboStatus.DataSource = dt
            Me.cboStatus.DisplayMember = "Status_Th"
            Me.cboStatus.ValueMember = "Action_Id"

        Catch ex As Exception
            Throw ex

        Finally
            dt = Nothing
            obj_Location = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' For every grid row holding stock (col_Current_Qty above zero), narrows that row's action
    ''' cell to the statuses with Action_Id 1 or 3 and reselects the value from the row's status
    ''' cell. Rows without stock keep the column's full list. Failures are shown as an error
    ''' message, not rethrown.
    ''' </summary>
    Private Sub UpActionToComBox()

        Dim i As Integer = 0
        Try
            Dim obj_Location As New ms_Location(ms_Location.enuOperation_Type.Select_Type)
            Dim dt_reasive As New DataTable
            Dim dt As New DataTable
            ' The argument is a filter text for the status query; an empty one returns all
            ' statuses.
            obj_Location.SelectLocationType(" where Action_Id in(1,3) ")
            dt_reasive = obj_Location.GetDataTable
            obj_Location.SelectLocationType("")
            dt = obj_Location.GetDataTable

            For i = 0 To grdLocationType.Rows.Count - 1
                If grdLocationType.Rows(i).Cells("col_Current_Qty").Value > 0 Then
                    Dim combo As DataGridViewComboBoxCell
                    combo = CType(Me.grdLocationType.Rows(i).Cells("col_Action_Id"), DataGridViewComboBoxCell)
                    With combo
                        .DisplayMember = "Status_Th"
                        .ValueMember = "Action_Id"
                        .DataSource = dt_reasive
                    End With

                    combo.Value = Me.grdLocationType.Rows(i).Cells("status").Value
                End If

            Next

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Writes back every row of the grid's DataTable, changed or not, with one UpdateSingle call
    ''' per row. A blank optional cell leaves the matching property unset on the fresh ms_Location.
    ''' An exception stops the loop after earlier rows are already saved and shows only the error;
    ''' the success message appears only after all rows pass.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        Dim obj_Location As New ms_Location(ms_Location.enuOperation_Type.Update_Type)

        Try

            For Each R As DataRow In CType(Me.grdLocationType.DataSource, DataTable).Rows

                ' A new object per row keeps one row's values from carrying over into the next
                ' row's update when an optional cell is blank.
                obj_Location = New ms_Location(ms_Location.enuOperation_Type.Update_Type)
                With obj_Location
                    .Location_Index = R("Location_Index").ToString
                    .Location_Alias = R("Location_Alias").ToString
                    .Lock = R("Lock").ToString

                    If R("Max_Pallet").ToString <> "" Then
                        .Max_Pallet = R("Max_Pallet").ToString
                    End If

                    If R("Max_Qty").ToString <> "" Then
                        .Max_Qty = R("Max_Qty").ToString
                    End If

                    If R("Max_Weight").ToString <> "" Then
                        .Max_Weight = R("Max_Weight").ToString
                    End If

                    If R("Max_Volume").ToString <> "" Then
                        .Max_Volume = R("Max_Volume").ToString
                    End If

                    If R("LocationType_Index").ToString <> "" Then
                        .LocationType_Index = R("LocationType_Index").ToString
                    End If

                    If R("Zone_Index").ToString <> "" Then
                        .Zone_Index = R("Zone_Index").ToString
                    End If

                    If R("Action_Id").ToString <> "" Then
                        ' Action_Id is the only field converted to Integer here; the others are
                        ' assigned as text.
                        .Action_Id = CInt(R("Action_Id").ToString)
                    End If

                    If R("score").ToString <> "" Then
                        .score = R("score").ToString
                    End If

                    .UpdateSingle()

                End With

            Next
            W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception

            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' On text that is not numeric this throws with a message, so the caller shows it once and
    ''' no row is changed. Conversion follows the current culture.
    ''' </summary>
    Private Function isDoubel(ByVal pStr As String) As Double
        Try
            isDoubel = Convert.ToDouble(pStr)
        Catch ex As Exception

            Throw New Exception("ข้อความต้องเป็นตัวเลขเท่านั้น")
        End Try

    End Function

    ''' <summary>
    ''' Applies the tscbo choice to the drawn bins. In 3D, tscboSelection index 0 shows only bins on
    ''' the selected row and index 1 only bins at the selected depth, then the grid is reloaded. In
    ''' 2D, while tscbo is enabled, only ucBin2D shapes at the selected depth stay visible and the
    ''' grid is not reloaded.
    ''' </summary>
    Private Sub tscbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscbo.SelectedIndexChanged
        If Me.Status3D Then

            If Me.tscboSelection.SelectedIndex = 0 Then

                For Each aBin As ucBin In Me.ShapeContainer.Shapes
                    If TypeOf (aBin) Is ucBin Then
                        If aBin.Row = Me.tscbo.ComboBox.SelectedValue Then

                            aBin.Visible = True

                        Else
                            aBin.Visible = False
                        End If
                    End If
                Next

            ElseIf Me.tscboSelection.SelectedIndex = 1 Then
                For Each aBin As ucBin In Me.ShapeContainer.Shapes
                    If TypeOf (aBin) Is ucBin Then
                        If aBin.Depth = Me.tscbo.ComboBox.SelectedValue Then

                            aBin.Visible = True
                        Else
                            aBin.Visible = False
                        End If
                    End If
                Next
            End If
            ' getLocation reads the same combos, so the grid follows the visible slice.
            getLocation()
        Else

            If Me.tscbo.Enabled Then

                For Each aBin2D As ucBin2D In Me.ShapeContainer.Shapes
                    If TypeOf (aBin2D) Is ucBin2D Then
                        If aBin2D.Depth = Me.tscbo.ComboBox.SelectedValue.ToString Then
                            aBin2D.Visible = True
                        Else
                            aBin2D.Visible = False
                        End If
                    End If
                Next
            End If


        End If
    End Sub
    ''' <summary>
    ''' Shows the hovered bin's row, depth, level and alias in the position boxes. In 3D both
    ''' selection indexes fill them the same way, and any other index changes nothing. In 2D only
    ''' ucBin2D senders are read. Errors are rethrown.
    ''' </summary>
    Private Sub Mybin_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Me.Status3D Then
                If Me.tscboSelection.SelectedIndex = 0 Then
                    If TypeOf (sender) Is ucBin Then
                        Dim aBin As ucBin = DirectCast(sender, ucBin)
                        txtBay.Text = aBin.Row
                        txtdepth.Text = aBin.Depth
                        txtlevel.Text = aBin.Level
                        txtLocation_alias.Text = aBin.Location_Alias

                    End If

                ElseIf Me.tscboSelection.SelectedIndex = 1 Then
                    If TypeOf (sender) Is ucBin Then
                        Dim aBin As ucBin = DirectCast(sender, ucBin)
                        txtBay.Text = aBin.Row
                        txtdepth.Text = aBin.Depth
                        txtlevel.Text = aBin.Level
                        txtLocation_alias.Text = aBin.Location_Alias

                    End If
                End If
            Else
                If TypeOf (sender) Is ucBin2D Then
                    Dim aBin As ucBin2D = DirectCast(sender, ucBin2D)
                    txtBay.Text = aBin.Row
                    txtdepth.Text = aBin.Depth
                    txtlevel.Text = aBin.Level
                    txtLocation_alias.Text = aBin.Location_Alias
                End If

            End If

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Loads the items stored at the clicked bin into dgwDetailItem, clears SKU fields left from an
    ''' earlier item and expands Panel2 to show them. The sender must be a ucBin in 3D or a ucBin2D
    ''' otherwise; any other sender is ignored.
    ''' </summary>
    Private Sub Mybin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If Me.Status3D Then
            If TypeOf (sender) Is ucBin Then
                Dim aBin As ucBin = DirectCast(sender, ucBin)
                Try
                    Dim obj As New Visual_Warehouse
                    Dim dt As DataTable

                    obj.SearchItemFromLocationIndex(aBin.Location_Index)
                    dt = obj.GetDataTable()
                    Me.dgwDetailItem.DataSource = dt
                    Me.txtSkuId.Text = ""
                    Me.txtproductName.Text = ""
                    Me.txtLotBath.Text = ""
                    Me.SplitContainer1.Panel2Collapsed = False

                Catch ex As Exception
                    Throw ex
                End Try
            End If
        Else
            If TypeOf (sender) Is ucBin2D Then
                Dim aBin As ucBin2D = DirectCast(sender, ucBin2D)
                Try
                    Dim obj As New Visual_Warehouse
                    Dim dt As DataTable

                    obj.SearchItemFromLocationIndex(aBin.Location_Index)
                    dt = obj.GetDataTable()
                    Me.dgwDetailItem.DataSource = dt
                    Me.txtSkuId.Text = ""
                    Me.txtproductName.Text = ""
                    Me.txtLotBath.Text = ""
                    Me.SplitContainer1.Panel2Collapsed = False

                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Switching between row and depth views clears every shape and the position boxes, then
    ''' redraws through Bin_Load. The Nothing check skips this while the shape container does not
    ''' exist yet.
    ''' </summary>
    Private Sub tscboSelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscboSelection.SelectedIndexChanged


        If Not Me.ShapeContainer Is Nothing Then
            Me.ShapeContainer.Shapes.Clear()
            Me.txtdepth.Text = ""
            Me.txtlevel.Text = ""
            Me.txtBay.Text = ""
            Me.Bin_Load()

        End If


    End Sub

    ''' <summary>
    ''' Fills the SKU, product, lot, consignee and declaration boxes from the clicked item and shows
    ''' its picture. Any error is shown in a message box instead of being thrown.
    ''' </summary>
    Private Sub dgwDetailItem_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgwDetailItem.CellMouseClick, dgwDetailItem.RowHeaderMouseClick

        Try

            Dim dt As DataTable = Me.dgwDetailItem.DataSource
            ' An empty result leaves the boxes as they are.
            If dt.Rows.Count > 0 Then


                ' The DataTable row is taken from the grid's current bound item, so it matches
                ' even when the grid is sorted.
                Dim row As DataRow = DirectCast(Me.dgwDetailItem.CurrentRow.DataBoundItem, DataRowView).Row
                Dim ImagePath As String = row("Image_path").ToString
                Me.txtSkuId.Text = ""
                Me.txtproductName.Text = ""
                Me.txtLotBath.Text = ""
                Me.txtSkuId.Text = row("Sku_Id").ToString
                Me.txtproductName.Text = row("Product_Name_th").ToString
                Me.txtLotBath.Text = row("PLot").ToString
                Me.txtConsigneeName_th.Text = row("ConsigneeName_th").ToString
                Me.txtDecleration.Text = row("Declaration_No").ToString

                If row("Image_path").ToString <> "" Then

                    ' The stored path is appended to _DEFAULT_ImagePath by plain concatenation, so
                    ' any needed separator must already be part of one of them. A missing file
                    ' leaves the previous picture shown.
                    If File.Exists(Me._DEFAULT_ImagePath & row("Image_path").ToString) Then
                        ' The old image is disposed only after the new one is assigned, so the
                        ' picture box never holds a disposed image.
                        Dim oldImage As System.Drawing.Image = PicSku.BackgroundImage
                        PicSku.BackgroundImage = FromFile(Me._DEFAULT_ImagePath & row("Image_path").ToString)
                        If oldImage IsNot Nothing Then oldImage.Dispose()
                        PicSku.BackgroundImageLayout = ImageLayout.Stretch
                    End If
                Else
                    ' An empty path clears the picture without disposing the previous image.
                    PicSku.BackgroundImage = Nothing

                End If
            End If

        Catch ex As Exception

            MsgBox(" ไม่พบ " & ex.ToString)
        End Try


    End Sub


    ''' <summary>
    ''' Opens the current picture in frmImage as a modal dialog; nothing happens when there is no
    ''' picture.
    ''' </summary>
    Private Sub PicSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicSku.Click
        If Me.PicSku.BackgroundImage IsNot Nothing Then
            Dim frmeditImage As frmImage = New frmImage()
            frmeditImage.ImageSku = Me.PicSku.BackgroundImage
            frmeditImage.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Switches to the overall 3D view and disables both combos. Resets the position, SKU and
    ''' picture fields, then redraws the whole rack by layout index in Normal mode or by lock
    ''' otherwise. Finally lists every item of that layout or lock in dgwDetailItem.
    ''' </summary>
    Private Sub tsbtnOverall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Status3D = True
        Me.PageSelection = "3D"
        Me.txtSkuId.Text = ""
        Me.txtproductName.Text = ""
        Me.txtLotBath.Text = ""
        Me.tscbo.Enabled = False

        Me.tscboSelection.Enabled = False
        Me.tscboSelection.Enabled = False
        Me.Bin_SetSelect2D()
        Me.ShapeContainer.Shapes.Clear()
        Me.txtdepth.Text = ""
        Me.txtlevel.Text = ""
        Me.txtBay.Text = ""
        Me.txtLocation_alias.Text = ""
        Me.PicSku.BackgroundImage = Nothing
        Me.ShapeContainer.Shapes.Clear()
        If Me.AppMode = Mode.Normal Then
            GetMatrix3DBinByLayoutIndex()
        Else
            Me.GetMatrix3DBinToBeRackByLock()
        End If

        ' The detail grid is emptied first; if the search below throws, it stays empty.
        Me.dgwDetailItem.DataSource = Nothing
        Dim obj As New Visual_Warehouse
        Dim dt As DataTable

        If Me.AppMode = Mode.Normal Then
            obj.SearchItemFromLayoutIndex(Me._WhLayoutIndex)
        Else
            obj.SearchItemFromLock(Me._WhLock)
        End If

        dt = obj.GetDataTable()
        Me.dgwDetailItem.DataSource = dt

    End Sub

    ''' <summary>
    ''' Returns True unless a layout index is set and its max query reports a MaxRow or MaxLevel. As
    ''' in the 3D drawing, the layout counts as empty only when both are null, and Rows(0) is read
    ''' without a check.
    ''' </summary>
    Public Function IsEmptyLocation() As Boolean
        IsEmptyLocation = True
        If Me.WhLayoutIndex <> "" Then

            Dim obj_Location As New ms_Location(ms_Location.enuOperation_Type.Null_Type)
            obj_Location.Select3dMaxByLayoutIndex(Me._WhLayoutIndex)
            Dim dt_all As DataTable = obj_Location.GetDataTable
            If ((IsDBNull(dt_all.Rows(0)("MaxRow"))) And (IsDBNull(dt_all.Rows(0)("MaxLevel")))) = False Then


                IsEmptyLocation = False


            End If
        End If

    End Function


End Class
