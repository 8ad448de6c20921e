' The form's load path fills the style drop-down lists, makes the design-time controls on the
' layout panel pickable, loads the warehouse list, applies the background image and sizes the
' screen fields to the larger of the layout and scroll panels. It then applies that size through
' the set-screen handler. Room, floor and door rows become yellow labels on the layout panel.
' Locker rows become rectangle shapes on ShapeContainer1, and text rows become black captions.
' Both of these raise the shared Count. LoadRoom fills the room list for the chosen warehouse and
' repaints the layout for it.
Imports WMS_STD_Master

Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

    Public WithEvents tsbmenuBox1AtV As System.Windows.Forms.ToolStripButton
    Public WithEvents btnbackcolorbg As System.Windows.Forms.Button
    Public WithEvents txtLayoutindex As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents txtLayer As System.Windows.Forms.TextBox

    Private Sub frmSetting_Layout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.AddListToBackgroundImageLayout()
            Me.AddListToBackStyle()
            Me.AddListToBorderStyle()
            Me.AddListToGradientStyle()
            Me.AddListToFillStyle()
            Me.AddListToEnable()
            grdBin.AutoGenerateColumns = False

            ' Only controls already on the panel at this point are wired to the pick box. Labels
            ' added later by the Create helpers are not wired here.
            For Each _Ctrnew As Control In Me.pnlLayout.Controls
                _PickBox.WireControl(_Ctrnew)
            Next
            Call SetImage_Path()
            Call LoadWarehouse()

            Call SetBackground_Image()
            ' Each dimension takes the larger of the two panels. For example, a layout 600 high in
            ' a scroll panel 800 high gives 800, so the screen at least fills the visible area.
            If Me.pnlLayout.Size.Height < Me.pnlScroll.Size.Height Then
                Me.txtScreenHeight.Text = Me.pnlScroll.Size.Height
            Else
                Me.txtScreenHeight.Text = Me.pnlLayout.Size.Height
            End If

            If Me.pnlLayout.Size.Width < Me.pnlScroll.Size.Width Then
                Me.txtScreenWidth.Text = Me.pnlScroll.Size.Width
            Else
                Me.txtScreenWidth.Text = Me.pnlLayout.Size.Width
            End If
            ' AutoSize is turned off before the set-screen handler runs so that the panel keeps
            ' the size set from these fields instead of fitting itself to its child controls.
            Me.pnlLayout.AutoSize = False
            ' This reuses the button's handler to apply the width and height just written into the
            ' text boxes.
            Call Me.btnSetScreen_Click(sender, New System.EventArgs)
        Catch ex As Exception
            ' The helpers below rethrow their errors, so any failure during loading ends up here
            ' and is shown as a message.
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Coordinates and size come in as strings or objects and are converted implicitly to integers.
    ''' A non-numeric or null cell throws, and the label has already been added to the panel by
    ''' then.
    ''' </summary>
    Private Sub CreateRoom(ByVal podrData As DataRow)
        Dim _Label As Windows.Forms.Label
        Try
            _Label = New Windows.Forms.Label
            Me.pnlLayout.Controls.Add(_Label)
            With _Label
                .Location = New Drawing.Point(podrData("X").ToString, podrData("y").ToString)
                .Size = New Drawing.Size(podrData("Width").ToString, podrData("Height"))
                .BorderStyle = BorderStyle.FixedSingle
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.LightYellow
                .Text = podrData("description").ToString
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' This builds the same yellow bordered label from the same columns as CreateRoom.
    ''' </summary>
    Private Sub CreateFloor(ByVal podrData As DataRow)
        Dim _Label As Windows.Forms.Label
        Try
            _Label = New Windows.Forms.Label
            Me.pnlLayout.Controls.Add(_Label)
            With _Label
                .Location = New Drawing.Point(podrData("X").ToString, podrData("y").ToString)
                .Size = New Drawing.Size(podrData("Width").ToString, podrData("Height"))
                .BorderStyle = BorderStyle.FixedSingle
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.LightYellow
                .Text = podrData("description").ToString
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' This builds the same yellow bordered label from the same columns as CreateRoom and
    ''' CreateFloor.
    ''' </summary>
    Private Sub CreateDoor(ByVal podrData As DataRow)
        Dim _Label As Windows.Forms.Label
        Try
            _Label = New Windows.Forms.Label
            Me.pnlLayout.Controls.Add(_Label)
            With _Label
                .Location = New Drawing.Point(podrData("X").ToString, podrData("y").ToString)
                .Size = New Drawing.Size(podrData("Width").ToString, podrData("Height"))
                .BorderStyle = BorderStyle.FixedSingle
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.LightYellow
                .Text = podrData("description").ToString
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Colours are stored as ARGB integers, and style columns are converted implicitly to the
    ''' shape's enum properties. The Box field is overwritten on each call, so it refers only to the
    ''' last locker built.
    ''' </summary>
    Private Sub CreateLocker(ByVal getData As DataRow)
        Try
            Me.Box = New PowerPacks.RectangleShape
            With Me.Box
                .Location = New Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
                ' Each shape is named after its Layout_Index so it can be told apart from the
                ' other lockers in the container.
                .Name = getData("Layout_Index")
                .Size = New Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
            End With
            Me.Box.BackColor = Color.FromArgb(getData("BackColor"))
            Me.Box.BackgroundImageLayout = getData("BackGroundImageLayout")
            Me.Box.BackStyle = getData("BackStyle")
            Me.Box.BorderColor = Color.DimGray
            Me.Box.BorderStyle = getData("BorderStyle")
            Me.Box.BorderWidth = getData("BorderWidth")
            Me.Box.CornerRadius = getData("CornerRadius")
            Me.Box.FillColor = Color.FromArgb(getData("FillColor"))
            Me.Box.FillGradientColor = Color.FromArgb(getData("FillGradientColor"))
            Me.Box.FillGradientStyle = getData("FillGradientStyle")
            Me.Box.FillStyle = getData("FillStyle")
            Me.Box.SelectionColor = Color.FromArgb(getData("SelectionColor"))
            ' The shape is drawn only once it joins ShapeContainer1's collection. Count then
            ' records one more generated object.
            Me.ShapeContainer1.Shapes.AddRange(New PowerPacks.Shape() {Me.Box})
            Me.Count = Me.Count + 1
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The label sizes itself to its text. The Label field ends up holding only the most recent
    ''' caption.
    ''' </summary>
    Private Sub GenLabel(ByVal getData As DataRow)
        Try
            Me.Label = New Windows.Forms.Label
            Me.Label.AutoSize = True
            Me.Label.BackColor = Color.Black
            Me.Label.ForeColor = Color.White
            With Me.Label
                .Location = New Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
                .Name = getData("ObjectName")
                .Text = getData("Text")
            End With
            Me.pnlLayout.Controls.Add(Me.Label)
            ' BringToFront keeps the caption above controls already on the panel, such as the room
            ' labels.
            Me.Label.BringToFront()
            Me.Count = Me.Count + 1
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LoadWarehouse()
        Try
            Dim _obj As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.Visual_Basic)
            Dim _dt As System.Data.DataTable

            _obj.SearchData_Click("", "")


            _dt = New DataTable
            _dt = _obj.GetDataTable
            ' Warehouse_Index is the value member, so cboWareHouse.SelectedValue gives the index
            ' that LoadRoom passes to the room lookup.
            Me.cboWareHouse.ValueMember = "Warehouse_Index"
            Me.cboWareHouse.DisplayMember = "Description"
            Me.cboWareHouse.DataSource = _dt

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub LoadRoom()
        Try
            Dim _obj As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.Visual_Basic)
            Dim _dt As System.Data.DataTable
            ' This depends on LoadWarehouse having bound the warehouse list first, because the
            ' selected warehouse drives the room query.
            _obj.SelectByWareHouse(Me.cboWareHouse.SelectedValue)
            _dt = New DataTable
            _dt = _obj.GetDataTable
            Me.cboRoom.ValueMember = "Room_Index"
            Me.cboRoom.DisplayMember = "Description"
            Me.cboRoom.DataSource = _dt
            ' The layout is painted for whichever room binding selected first. If the warehouse
            ' has no rooms, SelectedValue is Nothing.
            PaintLayout(Me.cboRoom.SelectedValue, Me.cboWareHouse.SelectedValue)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
