' Bulk-edits the location rows in grdLocationType and switches the warehouse detail view between
' 2D, 3D-split and matrix redraws. The settings button copies each ticked value (location type,
' max quantity, volume, weight, status, zone) into every grid row. The view handlers clear the
' drawing surface and the selection text boxes, then redraw by a method chosen by AppMode. They
' record the current view in PageSelection and Status3D, and tsbtndetail_Click reads PageSelection
' back to redraw after it toggles the side panel. The floor mouse handler loads the stock of the
' hovered floor load into dgwDetailItem.
Imports WMS_STD_Master

Partial Public Class frmDetail_Layout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' AppMode is only ever compared with Normal here, so Rack and Floor take the same path: the
    ''' rack-by-lock matrix in the test button, and a 2D drawing instead of an early exit.
    ''' </summary>
    Public Enum Mode
        Normal = 0
        Rack = 1
        Floor = 2
    End Enum
    ''' <summary>
    ''' Each ticked section has its own Try, so an error in one section shows a message and the
    ''' later sections still run. Rows already written before the error keep their new value.
    ''' </summary>
    Private Sub btnOkSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkSetting.Click

        If chbLocationType.Checked = True Then
            Dim index As Integer
            index = 0
            Try
                For index = 0 To grdLocationType.Rows.Count - 1
                    ' If no location type is selected, SelectedValue is Nothing and ToString
                    ' raises on the first row, so no row changes and the Catch shows the message.
                    grdLocationType.Rows(index).Cells("col_LocationType").Value = cboLocationType.SelectedValue.ToString()
                Next
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End If
        If chbMax_Qty.Checked = True Then
            Dim index As Integer
            index = 0
            Try
                ' An empty box leaves the column untouched. The text is converted once, before the
                ' loop, so every row receives the same number.
                If txtMax_Qty.Text <> "" Then
                    Dim maxQty As Double = isDoubel(txtMax_Qty.Text)
                    For index = 0 To grdLocationType.Rows.Count - 1
                        grdLocationType.Rows(index).Cells("col_MaxQty").Value = maxQty
                    Next
                End If
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End If

        If chbMax_Volume.Checked = True Then
            Dim index As Integer
            index = 0
            Try
                If txtMax_Volume.Text <> "" Then
                    Dim maxVolume As Double = isDoubel(txtMax_Volume.Text)
                    For index = 0 To grdLocationType.Rows.Count - 1
                        grdLocationType.Rows(index).Cells("col_MaxVolume").Value = maxVolume
                    Next
                End If
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End If

        If chbMax_Weight.Checked = True Then
            Dim index As Integer
            index = 0
            Try
                If txtMax_Weight.Text <> "" Then
                    Dim maxWeight As Double = isDoubel(txtMax_Weight.Text)
                    For index = 0 To grdLocationType.Rows.Count - 1
                        grdLocationType.Rows(index).Cells("col_MaxWeight").Value = maxWeight
                    Next
                End If
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End If

        If chbStatus.Checked = True Then
            Dim index As Integer
            index = 0
            ' Here the Try sits inside the loop, so a failing row gives its own message and the
            ' remaining rows are still processed.
            For index = 0 To grdLocationType.Rows.Count - 1
                Try
                    ' Rows holding stock accept any status. Empty rows accept only status 1 or 3.
                    ' For example, choosing status 2 for a row with Current_Qty 0 leaves its
                    ' Action_Id as it was.
                    If (grdLocationType.Rows(index).Cells("col_Current_Qty").Value > 0) Then
                        grdLocationType.Rows(index).Cells("col_Action_Id").Value = cboStatus.SelectedValue.ToString()
                    Else
                        If (cboStatus.SelectedValue = 1 Or cboStatus.SelectedValue = 3) Then
                            grdLocationType.Rows(index).Cells("col_Action_Id").Value = cboStatus.SelectedValue.ToString()
                        End If

                    End If
                Catch ex As Exception
                    W_Language.W_MSG_Error(ex.Message)
                End Try

            Next
        End If

        If chbZone.Checked = True Then
            Dim index As Integer
            index = 0
            Try
                For index = 0 To grdLocationType.Rows.Count - 1
                    grdLocationType.Rows(index).Cells("col_Zone").Value = cboZone.SelectedValue.ToString()
                Next
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Header clicks arrive with RowIndex -1 and are ignored, so only data rows refresh the action
    ''' combo box.
    ''' </summary>
    Private Sub grdLocationType_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLocationType.CellClick
        Try
            If (e.RowIndex > -1) Then
                UpActionToComBox()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Handles btnTest. It first clears the shapes and the fields of the previous selection, so the
    ''' redraw starts from an empty surface.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        ShapeContainer.Shapes.Clear()
        txtdepth.Text = ""
        txtlevel.Text = ""
        txtBay.Text = ""
        txtLocation_alias.Text = ""
        PicSku.BackgroundImage = Nothing
        If AppMode = Mode.Normal Then
            GetMatrix3DBinByLayoutIndex()
        Else
            GetMatrix3DBinToBeRackByLock()
        End If

        ' The grid is unbound before the new DataTable is assigned, so the old rows are dropped
        ' even if the search returns a new table with different columns.
        dgwDetailItem.DataSource = Nothing
        Dim dt As DataTable
        Dim vr As New Visual_Warehouse
        vr.SearchItemFromLayoutIndex(_WhLayoutIndex)
        dt = vr.GetDataTable

        dgwDetailItem.DataSource = dt
    End Sub
    ''' <summary>
    ''' After the panel toggles, the handler for the current view runs again. The 2D view is redrawn
    ''' only when maxRow is 12 or less, and any other PageSelection value just toggles the panel.
    ''' </summary>
    Private Sub tsbtndetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtndetail.Click
        SplitContainer1.Panel2Collapsed = Not SplitContainer1.Panel2Collapsed
        If PageSelection = "3D" Then
            tsbtnOverall_Click(sender, e)
        ElseIf PageSelection = "3DS" Then
            tstxt3DSplit_Click(sender, e)
        ElseIf PageSelection = "2D" Then
            If maxRow <= 12 Then
                tstxt2D_Click(sender, e)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Sets PageSelection to "3DS" so that tsbtndetail_Click can repeat this view. Both combo boxes
    ''' are enabled before Bin_Load draws the bins.
    ''' </summary>
    Private Sub tstxt3DSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Status3D = True
        PageSelection = "3DS"

        txtSkuId.Text = ""
        txtproductName.Text = ""
        txtLotBath.Text = ""

        tscbo.Enabled = True
        tscboSelection.Enabled = True

        ShapeContainer.Shapes.Clear()

        txtdepth.Text = ""
        txtlevel.Text = ""
        txtBay.Text = ""

        Bin_Load()

    End Sub
    ''' <summary>
    ''' tscboSelection is locked at index 1 in 2D, which needs at least two items in that combo box;
    ''' otherwise setting SelectedIndex raises an exception.
    ''' </summary>
    Private Sub tstxt2D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Status3D = False
        PageSelection = "2D"

        txtSkuId.Text = ""
        txtproductName.Text = ""
        txtLotBath.Text = ""

        tscbo.Enabled = True
        tscboSelection.Enabled = False
        tscboSelection.SelectedIndex = 1
        ShapeContainer.Shapes.Clear()

        txtdepth.Text = ""
        txtlevel.Text = ""
        txtBay.Text = ""
        txtLocation_alias.Text = ""
        PicSku.BackgroundImage = Nothing
        ' In Normal mode the view is cleared but nothing is drawn.
        If AppMode = Mode.Normal Then
            Exit Sub
        End If

        ' The item-count check below keeps the depth from being selected when no depths are
        ' listed.
        GetMatrix2DDepthToBeRackBinByLockV2()
        If tscbo.Items.Count > 0 Then
            ' The rack's depth is selected by its value, so depths that do not start at 1
            ' still select the opened rack's own depth.
            tscbo.ComboBox.SelectedValue = CInt(WhDepth)

        End If


    End Sub
    ''' <summary>
    ''' The sender is either a ucFloorLoad or a RectangleShape drawn inside one, whose Parent.Parent
    ''' is the ucFloorLoad. Both branches search by that load's location, SKU and lot.
    ''' </summary>
    Private Sub floor_MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim dt As DataTable
        Dim vr As New Visual_Warehouse
        If TypeOf sender Is ucFloorLoad Then
            vr.SearchItemFromLocationIndex(CType(sender, ucFloorLoad).Location_Index, CType(sender, ucFloorLoad).SKU, CType(sender, ucFloorLoad).Lot)
            dt = vr.GetDataTable
            dgwDetailItem.DataSource = dt
        Else
            Dim Parent As Control = CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape).Parent.Parent
            vr.SearchItemFromLocationIndex(CType(Parent, ucFloorLoad).Location_Index, CType(Parent, ucFloorLoad).SKU, CType(Parent, ucFloorLoad).Lot)
            dt = vr.GetDataTable
            dgwDetailItem.DataSource = dt
        End If
    End Sub


    Private Sub dgwDetailItem_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgwDetailItem.CellClick
        Try
            If (e.RowIndex > -1) Then

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
