' Shows the current truck manifests as a panel of truck tiles and lets the user pick one vehicle
' by double-clicking its tile. On load and on each search, LoadgrdManifest_Summary fetches summary
' rows from the transport manifest data layer and fills the form-level weight and volume totals.
' It then rebuilds the panel with one ucTruck per row, hiding weight or volume displays according
' to field configuration. The vehicle popup stores the chosen vehicle index in txtSearch.Tag, and
' the search button passes that Tag to the loader. A double-click writes the tile's index into
' Vehicle_Index and closes the form, so a caller reads Vehicle_Index after the form has closed.
Imports WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifest
Imports WMS_STD_OUTB_Transport_Datalayer

Imports WMS_STD_OUTB_SO_Datalayer.tb_SaleOrderContainer

Public Class frmMainTransport
#Region "Private Declare"
    ''' <summary>
    ''' Written by Control_DoubleClick when a tile is chosen; loading never reads it, because the
    ''' load filter comes from txtSearch.Tag.
    ''' </summary>
    Private _Vehicle_Index As String
    Private _Driver_Index As String
#End Region

#Region "Public Property"
    Public Property Vehicle_Index() As String
        Get
            Return _Vehicle_Index
        End Get
        Set(ByVal value As String)
            _Vehicle_Index = value
        End Set
    End Property

    Public Property Driver_Index() As String
        Get
            Return _Driver_Index
        End Get
        Set(ByVal value As String)
            _Driver_Index = value
        End Set
    End Property

#End Region


    Private Sub frmMainTransport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The Tag, not the Text, carries the vehicle index given to the loader; both start
            ' empty so the first load has no chosen vehicle.
            Me.txtSearch.Text = ""
            Me.txtSearch.Tag = ""
            '*** Truck Manifest
            Call LoadgrdManifest_Summary(Me.txtSearch.Tag)

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub LoadgrdManifest_Summary(ByVal pVehicle_Index As String)
        Try
            '*** Truck Manifest
            Dim clsSumTruckManifest As tb_TransportManifest
            Dim dtp_SumTruckManifest As DataTable

            clsSumTruckManifest = New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.tructManifest)
            dtp_SumTruckManifest = New DataTable
            ' The second argument is always an empty string here; the rows come back through the
            ' DataTable property, not a return value.
            clsSumTruckManifest.getTructManifest_Summary(pVehicle_Index, "")
            dtp_SumTruckManifest = clsSumTruckManifest.DataTable

            ' Disposing a control removes it from its parent's collection, so the loop counts down
            ' to keep the remaining indexes valid.
            For _c As Integer = Me.pnlMainTruckManifest.Controls.Count - 1 To 0 Step -1
                Me.pnlMainTruckManifest.Controls(_c).Dispose()
            Next
            Me.pnlMainTruckManifest.Controls.Clear()
            ' With no rows, the total boxes keep whatever values the previous load left in them.
            If dtp_SumTruckManifest.Rows.Count > 0 Then
                ' The filter sums only non-negative values, so null or negative rows add nothing
                ' to the totals.
                Me.txtWeight_Sum.Text = Format(CDbl(dtp_SumTruckManifest.Compute("SUM(Weight_Vehicle)", "Weight_Vehicle >= 0")), "#,##0.0000")
                Me.txtWeight_Use.Text = Format(CDbl(dtp_SumTruckManifest.Compute("SUM(Weight_OnTruck)", "Weight_OnTruck >= 0")), "#,##0.0000")
                ' The percentage is computed from the formatted text, e.g. use 2,500.0000 over
                ' capacity 10,000.0000 gives 25.00.
                Me.txtWeight_Percent.Text = Format(CDbl((CDbl(Me.txtWeight_Use.Text) / CDbl(Me.txtWeight_Sum.Text)) * 100), "#,##0.00")

                Me.txtVolume_Sum.Text = Format(CDbl(dtp_SumTruckManifest.Compute("SUM(Volume_Vehicle)", "Volume_Vehicle >= 0")), "#,##0.0000")
                Me.txtVolume_Use.Text = Format(CDbl(dtp_SumTruckManifest.Compute("SUM(Volume_OnTruck)", "Volume_OnTruck >= 0")), "#,##0.0000")
                Me.txtVolume_Percent.Text = Format(CDbl((CDbl(Me.txtVolume_Use.Text) / CDbl(Me.txtVolume_Sum.Text)) * 100), "#,##0.00")

            End If
            ' Tiles step 200 pixels right, and a new row starts 210 pixels down whenever _I
            ' reaches 6. Because _I starts at 1 but restarts at 0, the first row holds tiles 1 to
            ' 5, and the second row starts at tile 6 and holds seven tiles.
            Dim _I As Integer = 1
            Dim _YP As Double = 5
            Dim _XP As Double = 5
            Dim _strField_Name As String
            For Each dtrTruckManifest As DataRow In dtp_SumTruckManifest.Rows
                If _I = 6 Then
                    _YP = _YP + 210
                    _XP = 5
                    _I = 0
                Else
                    _I = _I + 1
                End If
                Dim _ucTruck As New ucTruck
                Dim clsFCom As New WMS_STD_Formula.config_CustomSetting
                Dim clsBind As New tb_TransportManifest
                Dim dtpBind As New DataTable

                ' The field configuration is read again for every truck row. USE_VOLUME_TRANSPORT
                ' hides the volume displays and USE_WEIGHT_TRANSPORT hides the weight displays,
                ' both on the tile and on the form. Nothing sets the form controls visible again,
                ' so they stay hidden on later reloads.
                dtpBind = clsBind.getFieldConfig
                If dtpBind.Rows.Count > 0 Then

                    Dim row As Integer = 0
                    For Each dtrBind As DataRow In dtpBind.Rows
                        _strField_Name = Trim(dtrBind("Field_Name")).ToString
                        If _strField_Name = "USE_VOLUME_TRANSPORT" Then
                            _ucTruck.lblPercent_Volume.Visible = False
                            _ucTruck.RectangleShape_Percent_Volume.Visible = False
                            _ucTruck.lblVolume_Total.Visible = False
                            _ucTruck.lblVolume_Remain.Visible = False
                            Me.lblVolume_Percent.Visible = False
                            Me.lblVolume_Sum.Visible = False
                            Me.lblVolume_Use.Visible = False

                            Me.txtVolume_Percent.Visible = False
                            Me.txtVolume_Sum.Visible = False
                            Me.txtVolume_Use.Visible = False

                        ElseIf _strField_Name = "USE_WEIGHT_TRANSPORT" Then
                            _ucTruck.lblPercent_Weight.Visible = False
                            _ucTruck.RectangleShape_Percent_Weight.Visible = False
                            _ucTruck.lblWeight_Total.Visible = False
                            _ucTruck.lblWeight_Remain.Visible = False
                            Me.lblWeight_Percent.Visible = False
                            Me.lblWeight_Sum.Visible = False
                            Me.lblWeight_Use.Visible = False

                            Me.txtWeight_Percent.Visible = False
                            Me.txtWeight_Sum.Visible = False
                            Me.txtWeight_Use.Visible = False
                        End If
                        row = row + 1
                    Next
                End If

                Me.pnlMainTruckManifest.Controls.Add(_ucTruck)
                _ucTruck.Location = New Point(_XP, _YP)
                _ucTruck.Truct_Index = dtrTruckManifest.Item("Vehicle_Index").ToString
                _ucTruck.Truck_No = dtrTruckManifest.Item("Vehicle_No").ToString
                _ucTruck.Tuck_Type = dtrTruckManifest.Item("VehicleType").ToString
                _ucTruck.Driver_Name = dtrTruckManifest.Item("Driver_Name").ToString
                _ucTruck.Qty_Bill = dtrTruckManifest.Item("Bill_OnTruck").ToString
                _ucTruck.Weight_Total = Format(CDbl((dtrTruckManifest.Item("Weight_OnTruck").ToString)), "#,##0.0000")
                _ucTruck.Volume_Total = Format(CDbl((dtrTruckManifest.Item("Volume_OnTruck").ToString)), "#,##0.0000")
                ' Remaining capacity is vehicle capacity minus the load on the truck, e.g. 1000 -
                ' 250 gives 750.0000.
                _ucTruck.Weight_Remain = Format(CDbl((dtrTruckManifest.Item("Weight_Vehicle").ToString) - CDbl((dtrTruckManifest.Item("Weight_OnTruck").ToString))), "#,##0.0000")
                _ucTruck.Volume_Remain = Format(CDbl((dtrTruckManifest.Item("Volume_Vehicle").ToString) - CDbl((dtrTruckManifest.Item("Volume_OnTruck").ToString))), "#,##0.0000")
                _ucTruck.Percent_Weight = Format(CDbl(dtrTruckManifest.Item("Weight_Percent").ToString), "#,##0.00")
                _ucTruck.Percent_Volume = Format(CDbl(dtrTruckManifest.Item("Volume_Percent").ToString), "#,##0.00")
                _ucTruck.BringToFront()

                Dim _fpw, _fpv As Double

                ' 113 pixels is the full bar width for 100 percent, e.g. 40 percent gives 45.2,
                ' which becomes 45 when converted to an integer size.
                _fpw = Val(dtrTruckManifest.Item("Weight_Percent").ToString) / 100 * 113
                _fpv = Val(dtrTruckManifest.Item("Volume_Percent").ToString) / 100 * 113

                ' A tile turns yellow once at least one bill is on the truck.
                If Val(dtrTruckManifest.Item("Bill_OnTruck").ToString) > 0 Then
                    _ucTruck.BackColor = Color.Yellow
                End If

                ' Negative values and values of 100 or more both draw the full 113-pixel bar, so
                ' an overloaded truck shows the same bar as a full one.
                If Val(dtrTruckManifest.Item("Weight_Percent").ToString) >= 0 And Val(dtrTruckManifest.Item("Weight_Percent").ToString) < 100 Then
                    _ucTruck.RectangleShape_Percent_Weight.Size = New System.Drawing.Size(_fpw, 20)
                Else
                    _ucTruck.RectangleShape_Percent_Weight.Size = New System.Drawing.Size(113, 20)
                End If

                If Val(dtrTruckManifest.Item("Volume_Percent").ToString) >= 0 And Val(dtrTruckManifest.Item("Volume_Percent").ToString) < 100 Then
                    _ucTruck.RectangleShape_Percent_Volume.Size = New System.Drawing.Size(_fpv, 20)
                Else
                    _ucTruck.RectangleShape_Percent_Volume.Size = New System.Drawing.Size(113, 20)
                End If
                _XP = _XP + 200

                ' Only double-clicks on the area shape select a truck; the handler finds the
                ' owning tile from the shape itself.
                AddHandler _ucTruck.RectangleShape_Area.DoubleClick, New System.EventHandler(AddressOf Control_DoubleClick)
            Next

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)

        Finally

        End Try
    End Sub

    Private Sub Control_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The shape sits inside a container within the tile, so two Parent steps reach the
            ' ucTruck; the late-bound cast fails if that nesting changes.
            _Vehicle_Index = CType(sender.Parent.Parent, ucTruck).Truct_Index
            Me.Close()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnPopup_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopup_Search.Click
        Try
            Dim frmPopupVehicle As New WMS_STD_Master.frmVehicle_Popup
            frmPopupVehicle.ShowDialog()
            ' Choosing a vehicle only sets the search box; the panel reloads only when Search is
            ' pressed. Closing the popup without a choice clears the filter.
            If frmPopupVehicle.Vehicle_Index <> "" Then
                Me.txtSearch.Text = frmPopupVehicle.Vehicle_No
                Me.txtSearch.Tag = frmPopupVehicle.Vehicle_Index
            Else
                Me.txtSearch.Text = ""
                Me.txtSearch.Tag = ""
            End If
            frmPopupVehicle.Dispose()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' The Tag is an Object and is converted to the String parameter; after a cleared popup
            ' it holds an empty string.
            Call LoadgrdManifest_Summary(Me.txtSearch.Tag)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' Closing here leaves Vehicle_Index as it was, so a caller cannot tell a cancel from a
            ' selection unless it checks for a change.
            Me.Close()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
