' Runs the layout designer's arrange and create commands for the drawing panel. The align and size
' handlers walk `_PickBox.SelectedControls` and treat its first control as the reference, copying
' its edge, size or row position onto the others. The toolbar handler builds a new box, circle or
' text box, places it at the panel centre, and hands it to `_PickBox` to wire and select. It then
' hooks and calls `Control_Click` so the property fields show the new object. `Control_Click` is
' the one place that copies a selected control's properties into the editor fields, and it records
' that control in `tmpObject` and `_Layout_Index`.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports System.Data.SqlClient
Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves every selected control so its top edge matches the first selected control. The first
    ''' one is also visited but is set to its own Top, so it stays put; with nothing selected the
    ''' loop does nothing.
    ''' </summary>
    Private Sub mnuAlignTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignTop.Click
        Dim ucCtrl As Control

        For Each ucCtrl In _PickBox.SelectedControls
            ucCtrl.Top = _PickBox.SelectedControls.Item(0).Top
        Next
    End Sub

    ''' <summary>
    ''' Lines up bottom edges with the first selected control, which is skipped and never moves.
    ''' Each other control gets Y = first.Y + first.Height - own Height, so with a first control at
    ''' Y 10 and 40 high (bottom 50), a 20-high control goes to Y 30.
    ''' </summary>
    Private Sub mnuAlignBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignBottom.Click
        Dim idx1 As Integer
        For idx1 = 0 To _PickBox.SelectedControls.Count - 1
            Dim ucCtrl As Control
            ucCtrl = _PickBox.SelectedControls.Item(idx1)
            If idx1 = 0 Then Continue For
            ucCtrl.Location = New Point(ucCtrl.Location.X, _PickBox.SelectedControls.Item(0).Location.Y + _PickBox.SelectedControls.Item(0).Height - ucCtrl.Height)
        Next
    End Sub

    ''' <summary>
    ''' Lays the selection out in a row in selection order, each control starting where the one
    ''' before it ends, all on the first control's Y.
    ''' </summary>
    Private Sub mnuAlignContiguous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignContiguous.Click
        Dim idx1 As Integer
        For idx1 = 0 To _PickBox.SelectedControls.Count - 1
            Dim ucCtrl As Control
            ucCtrl = _PickBox.SelectedControls.Item(idx1)
            If idx1 = 0 Then Continue For
            ' The previous control is read after it has already been moved, so positions chain: a
            ' first control at X 100 and 28 wide puts the second at X 128, and if that one is 5
            ' wide the third lands at X 133.
            ucCtrl.Location = New Point(_PickBox.SelectedControls.Item(idx1 - 1).Location.X + _PickBox.SelectedControls.Item(idx1 - 1).Width, _PickBox.SelectedControls.Item(0).Location.Y)
        Next
    End Sub

    ''' <summary>
    ''' Copies the first selected control's width to the rest; heights and positions stay as they
    ''' were.
    ''' </summary>
    Private Sub mnuSameWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSameWidth.Click
        Dim idx1 As Integer
        For idx1 = 0 To _PickBox.SelectedControls.Count - 1
            Dim ucCtrl As Control
            ucCtrl = _PickBox.SelectedControls.Item(idx1)
            If idx1 = 0 Then Continue For
            ucCtrl.Width = _PickBox.SelectedControls.Item(0).Width
        Next
    End Sub

    ''' <summary>
    ''' Same as the width command but for height, with the first selected control as the reference.
    ''' </summary>
    Private Sub mnuSameHeight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSameHeight.Click
        Dim idx1 As Integer
        For idx1 = 0 To _PickBox.SelectedControls.Count - 1
            Dim ucCtrl As Control
            ucCtrl = _PickBox.SelectedControls.Item(idx1)
            If idx1 = 0 Then Continue For
            ucCtrl.Height = _PickBox.SelectedControls.Item(0).Height
        Next
    End Sub

    ''' <summary>
    ''' Applies both the width and height of the first selected control to every other selected
    ''' control in one pass.
    ''' </summary>
    Private Sub mnuSameSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSameSize.Click
        Dim idx1 As Integer
        For idx1 = 0 To _PickBox.SelectedControls.Count - 1
            Dim ucCtrl As Control
            ucCtrl = _PickBox.SelectedControls.Item(idx1)
            If idx1 = 0 Then Continue For
            ucCtrl.Width = _PickBox.SelectedControls.Item(0).Width
            ucCtrl.Height = _PickBox.SelectedControls.Item(0).Height
        Next
    End Sub


    ''' <summary>
    ''' Shared handler for the eight shape toolbar buttons; the button's Name picks what to build,
    ''' so renaming a button changes which branch runs. Every branch leaves ucb assigned before the
    ''' common placement code below.
    ''' </summary>
    Private Sub tsbmenuBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbmenuBox.Click, _
        tsbmenucircle.Click, tsbmenuText.Click, tsbArea.Click, tsbmenuBox1.Click, tsbmenufence.Click, tsbmenuBox2.Click, tsbmenufenceV.Click
        Try
            Dim ucb As Control

            ' sender is typed as Object, so Name is read by late binding and must exist on the
            ' sender at run time.
            Select Case sender.Name
                Case "tsbmenuBox"
                    Dim BoxObj As New wms_std_vrwarehouse.ucBox

                    ucb = New ucBox
                    ' BoxObj is repointed at ucb here, so the settings below apply to the control
                    ' that actually gets added to the panel.
                    BoxObj = CType(ucb, ucBox)
                    ' The fill follows the colour shown in the txtColor swatch, which
                    ' Control_Click also overwrites whenever a text box is selected.
                    BoxObj.Box.FillColor = Me.txtColor.BackColor
                    BoxObj.ObjectBoxName = "ObjectName"
                    BoxObj.ObjectBoxType = "Allthing"
                    BoxObj.ControlBoxType = "RECTANGLE"
                    BoxObj.Layer = 0

                Case "tsbmenucircle"
                    Dim CircleObj As New wms_std_vrwarehouse.ucCircle

                    ucb = New ucCircle
                    CircleObj = CType(ucb, ucCircle)
                    CircleObj.Circle.FillColor = Me.txtColor.BackColor
                    CircleObj.ObjectCircleName = "ObjectName"
                    CircleObj.ObjectCircleType = "Allthing"
                    CircleObj.ControlCircleType = "CIRCLE"
                    CircleObj.Layer = 0

                ' The floor area takes no fill colour from txtColor, unlike the other shapes, and
                ' no size is set for it here.
                Case "tsbArea"
                    Dim BoxObj_Floor As New wms_std_vrwarehouse.ucBox

                    ucb = New ucBox
                    BoxObj_Floor = CType(ucb, ucBox)
                    BoxObj_Floor.ObjectBoxName = "Floor_load"
                    BoxObj_Floor.ObjectBoxType = "Floor_load"
                    BoxObj_Floor.ControlBoxType = "RECTANGLE"
                    BoxObj_Floor.Layer = 0

                ' Horizontal rack: 28 wide by 35 high with a resource image; the tsbmenuBox2
                ' branch builds the same shape turned, 35 by 28.
                Case "tsbmenuBox1"
                    Dim BoxObj_rack_horizontal As New wms_std_vrwarehouse.ucBox

                    ucb = New ucBox
                    BoxObj_rack_horizontal = CType(ucb, ucBox)
                    BoxObj_rack_horizontal.Box.FillColor = Me.txtColor.BackColor
                    BoxObj_rack_horizontal.ObjectBoxName = "Rack_horizontal"
                    BoxObj_rack_horizontal.ObjectBoxType = "Rack_horizontal"
                    BoxObj_rack_horizontal.ControlBoxType = "RECTANGLE"
                    BoxObj_rack_horizontal.Box.BackgroundImage = Global.WMS_STD_VRWareHouse.My.Resources.Resources.top_empty
                    BoxObj_rack_horizontal.AutoSize = False
                    BoxObj_rack_horizontal.Width = 28
                    BoxObj_rack_horizontal.Height = 35
                    BoxObj_rack_horizontal.Box.BorderStyle = Drawing2D.DashStyle.Custom
                    BoxObj_rack_horizontal.AutoSize = False
                    BoxObj_rack_horizontal.Layer = 0

                ' Horizontal brace is a thin 5 by 35 strip and the vertical one below is 35 by 5;
                ' unlike the rack branches, AutoSize is cleared only after the size is set.
                Case "tsbmenufence"
                    Dim BoxObj_Brace_horizontal As New wms_std_vrwarehouse.ucBox

                    ucb = New ucBox
                    BoxObj_Brace_horizontal = CType(ucb, ucBox)
                    BoxObj_Brace_horizontal.Box.FillColor = Me.txtColor.BackColor
                    BoxObj_Brace_horizontal.ObjectBoxName = "Brace_horizontal"
                    BoxObj_Brace_horizontal.ObjectBoxType = "Brace_horizontal"
                    BoxObj_Brace_horizontal.ControlBoxType = "RECTANGLE"
                    BoxObj_Brace_horizontal.Box.BackgroundImage = Global.WMS_STD_VRWareHouse.My.Resources.Resources.top_blue
                    BoxObj_Brace_horizontal.Width = 5
                    BoxObj_Brace_horizontal.Height = 35
                    BoxObj_Brace_horizontal.Box.BorderStyle = Drawing2D.DashStyle.Custom
                    BoxObj_Brace_horizontal.AutoSize = False
                    BoxObj_Brace_horizontal.Layer = 0

                Case "tsbmenufenceV"
                    Dim BoxObj_Brace_vertical As New wms_std_vrwarehouse.ucBox

                    ucb = New ucBox
                    BoxObj_Brace_vertical = CType(ucb, ucBox)
                    BoxObj_Brace_vertical.Box.FillColor = Me.txtColor.BackColor
                    BoxObj_Brace_vertical.ObjectBoxName = "Brace_vertical"
                    BoxObj_Brace_vertical.ObjectBoxType = "Brace_vertical"
                    BoxObj_Brace_vertical.ControlBoxType = "RECTANGLE"
                    BoxObj_Brace_vertical.Box.BackgroundImage = Global.WMS_STD_VRWareHouse.My.Resources.Resources.top_blue_v
                    BoxObj_Brace_vertical.Width = 35
                    BoxObj_Brace_vertical.Height = 5
                    BoxObj_Brace_vertical.Box.BorderStyle = Drawing2D.DashStyle.Custom
                    BoxObj_Brace_vertical.AutoSize = False
                    BoxObj_Brace_vertical.Layer = 0

                Case "tsbmenuBox2"
                    Dim BoxObj_rack_vertical As New wms_std_vrwarehouse.ucBox

                    ucb = New ucBox
                    BoxObj_rack_vertical = CType(ucb, ucBox)
                    BoxObj_rack_vertical.Box.FillColor = Me.txtColor.BackColor
                    BoxObj_rack_vertical.ObjectBoxName = "Rack_vertical"
                    BoxObj_rack_vertical.ObjectBoxType = "Rack_vertical"
                    BoxObj_rack_vertical.ControlBoxType = "RECTANGLE"
                    BoxObj_rack_vertical.Box.BackgroundImage = Global.WMS_STD_VRWareHouse.My.Resources.Resources.topv_empty
                    BoxObj_rack_vertical.AutoSize = False
                    BoxObj_rack_vertical.Width = 35
                    BoxObj_rack_vertical.Height = 28

                    BoxObj_rack_vertical.Box.BorderStyle = Drawing2D.DashStyle.Custom

                    BoxObj_rack_vertical.AutoSize = False

                    BoxObj_rack_vertical.Layer = 0


                ' Any other sender, in practice tsbmenuText, gets a plain multiline TextBox with
                ' placeholder text and the txtColor background.
                Case Else
                    ucb = New TextBox
                    Dim TextObj As System.Windows.Forms.TextBox

                    TextObj = CType(ucb, TextBox)
                    TextObj.Multiline = True
                    TextObj.BackColor = Me.txtColor.BackColor
                    TextObj.Text = "NEW STRING "
            End Select

            ' The new control's top-left corner, not its centre, goes to the panel's centre. The /
            ' division yields a Double that is narrowed to Integer for Point, so an 800 by 600
            ' panel puts it at (400, 300).
            ucb.Location = New System.Drawing.Point((Me.pnlLayout.Size.Width / 2), (Me.pnlLayout.Size.Height / 2))
            ' Every new control shares cmenuControl as its right-click menu.
            ucb.ContextMenuStrip = Me.cmenuControl
            Me.pnlLayout.Controls.Add(ucb)

            ' _PickBox is given the control first to wire and then to select; the toolbar button's
            ' own e is passed on to SelectControl unchanged.
            _PickBox.WireControl(ucb)

            _PickBox.SelectControl(ucb, e)
            ' Later clicks on the control run Control_Click to refresh the property fields.
            AddHandler ucb.Click, AddressOf Control_Click
            ' The newest control goes on top of the panel's z-order while its Layer stays at the 0
            ' set above. The direct Control_Click call that follows builds a MouseEventArgs
            ' because Control_Click casts e to that type for boxes, and a bare EventArgs would
            ' throw there. That call only fills the fields if the pick box now holds exactly one
            ' control.
            ucb.BringToFront()
            'Screen UI
            Control_Click(ucb, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))

        Catch ex As Exception
            ' Any failure while building or wiring the shape shows the full exception text with
            ' stack trace and stops. A control already added before the failure stays on the
            ' panel.
            Call W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Raises each selected control to the top of the z-order and bumps its Layer by one per click,
    ''' with no upper bound. Layer changes only when the control's Name is exactly "ucBox" or
    ''' "ucCircle"; a text box, or a shape with another Name, moves in z-order only.
    ''' </summary>
    Private Sub mnuBringToFront_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBringToFront.Click
        Dim ucCtrl As Control
        For Each ucCtrl In _PickBox.SelectedControls
            ucCtrl.BringToFront()
            Select Case ucCtrl.Name
                Case "ucBox"
                    Dim ucBoxTemp As ucBox
                    ucBoxTemp = CType(ucCtrl, ucBox)
                    ucBoxTemp.Layer = ucBoxTemp.Layer + 1
                Case "ucCircle"
                    Dim ucCircleTemp As ucCircle
                    ucCircleTemp = CType(ucCtrl, ucCircle)
                    ucCircleTemp.Layer = ucCircleTemp.Layer + 1
                Case Else
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Mirror of the bring-to-front command: sends each selected control to the back and lowers its
    ''' Layer by one per click, and nothing stops Layer going below 0.
    ''' </summary>
    Private Sub mnuSendToBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSendToBack.Click
        Dim ucCtrl As Control
        For Each ucCtrl In _PickBox.SelectedControls
            ucCtrl.SendToBack()
            Select Case ucCtrl.Name
                Case "ucBox"
                    Dim ucBoxTemp As ucBox
                    ucBoxTemp = CType(ucCtrl, ucBox)
                    ucBoxTemp.Layer = ucBoxTemp.Layer - 1
                Case "ucCircle"
                    Dim ucCircleTemp As ucCircle
                    ucCircleTemp = CType(ucCtrl, ucCircle)
                    ucCircleTemp.Layer = ucCircleTemp.Layer - 1
                Case Else
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Fills the property editor from the clicked control and records it in tmpObject, but only
    ''' when the pick box holds exactly one selected control; with none or several the fields are
    ''' left alone. The branch is chosen by the full run-time type name, so a subclass of ucBox or
    ''' ucCircle matches neither branch.
    ''' </summary>
    Private Sub Control_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If _PickBox.SelectedControls.Count = 1 Then

                tmpObject = sender
                Dim PType As String = sender.GetType.ToString
                Select Case PType
                    Case "WMS_STD_VRWareHouse.ucBox"

                        ' The Tag holds the layout index. seachLocation_Layout is called with its
                        ' text, or with an empty string when the control has no Tag, so the lookup
                        ' runs on every single selection.
                        If sender.Tag IsNot Nothing Then
                            _Layout_Index = sender.Tag.ToString
                            Call seachLocation_Layout(_Layout_Index)
                        Else
                            _Layout_Index = ""
                            Call seachLocation_Layout(_Layout_Index)
                        End If
                        Me.txtLayoutindex.Text = CType(sender, ucBox).Tag
                        Me.txtName.Text = CType(sender, ucBox).ObjectBoxName.ToString

                        ' The colour text boxes show ToArgb as a signed integer, so opaque white
                        ' reads -1. Each swatch is rebuilt from R, G and B only, which drops alpha
                        ' and shows every colour as opaque.
                        Me.txtBackColor.Text = CType(sender, ucBox).Box.BackColor.ToArgb()
                        Me.txtBackColor.BackColor = Color.FromArgb(CType(sender, ucBox).Box.BackColor.R, CType(sender, ucBox).Box.BackColor.G, CType(sender, ucBox).Box.BackColor.B)
                        ' Only the text before the first null character of the layout name is
                        ' used; the circle branch uses the whole name.
                        Me.cbobackImageLayout.SelectedItem = CType(sender, ucBox).Box.BackgroundImageLayout.ToString.Split(Chr(0))(0)
                        Me.cboBackStyle.SelectedItem = CType(sender, ucBox).Box.BackStyle

                        Me.txtBorderColor.Text = CType(sender, ucBox).Box.BorderColor.ToArgb()
                        Me.txtBorderColor.BackColor = Color.FromArgb(CType(sender, ucBox).Box.BorderColor.R, CType(sender, ucBox).Box.BorderColor.G, CType(sender, ucBox).Box.BorderColor.B)

                        Me.cboBorderStyle.SelectedItem = CType(sender, ucBox).Box.BorderStyle.ToString

                        Me.txtBorderWidth.Text = CType(sender, ucBox).Box.BorderWidth.ToString

                        ' Corner radius is shown only for boxes, so after a circle is selected
                        ' txtConnerRadius still holds whatever the last selected box put there.
                        Me.txtConnerRadius.Text = CType(sender, ucBox).Box.CornerRadius.ToString

                        Me.txtStartColor.Text = CType(sender, ucBox).Box.FillColor.ToArgb()
                        Me.txtStartColor.BackColor = Color.FromArgb(CType(sender, ucBox).Box.FillColor.R, CType(sender, ucBox).Box.FillColor.G, CType(sender, ucBox).Box.FillColor.B)

                        Me.txtEndColor.Text = CType(sender, ucBox).Box.FillGradientColor.ToArgb()
                        Me.txtEndColor.BackColor = Color.FromArgb(CType(sender, ucBox).Box.FillGradientColor.R, CType(sender, ucBox).Box.FillGradientColor.G, CType(sender, ucBox).Box.FillGradientColor.B)

                        Me.cboGradientStyle.SelectedItem = CType(sender, ucBox).Box.FillGradientStyle.ToString
                        ' Only the first space-separated word of the fill style name is matched
                        ' against the combo box items.
                        Me.cbofillStyle.SelectedItem = CType(sender, ucBox).Box.FillStyle.ToString.Split(" ")(0)


                        Me.txtSelectionColor.Text = CType(sender, ucBox).Box.SelectionColor.ToArgb.ToString
                        Me.txtSelectionColor.BackColor = Color.FromArgb(CType(sender, ucBox).Box.SelectionColor.R, CType(sender, ucBox).Box.SelectionColor.G, CType(sender, ucBox).Box.SelectionColor.B)


                        Me.txtLocationX.Text = CType(sender, ucBox).Location.X.ToString

                        Me.txtLocationY.Text = CType(sender, ucBox).Location.Y.ToString

                        Me.txtWidth.Text = CType(sender, ucBox).Width.ToString
                        Me.txtHeight.Text = CType(sender, ucBox).Height.ToString

                        Me.txtLayer.Text = CType(sender, ucBox).Layer.ToString
                        Select Case CType(e, MouseEventArgs).Button
                            Case System.Windows.Forms.MouseButtons.Right
                        End Select
                    ' Same field mapping as for boxes, read from the Circle part; e is not cast in
                    ' this branch, so any EventArgs works for circles.
                    Case "WMS_STD_VRWareHouse.ucCircle"
                        If sender.tag IsNot Nothing Then
                            _Layout_Index = sender.tag.ToString
                            Call seachLocation_Layout(_Layout_Index)
                        Else
                            _Layout_Index = ""
                            Call seachLocation_Layout(_Layout_Index)
                        End If
                        Me.txtLayoutindex.Text = CType(sender, ucCircle).Tag
                        Me.txtName.Text = CType(sender, ucCircle).ObjectCircleName.ToString

                        Me.txtBackColor.Text = CType(sender, ucCircle).Circle.BackColor.ToArgb()
                        Me.txtBackColor.BackColor = Color.FromArgb(CType(sender, ucCircle).Circle.BackColor.R, CType(sender, ucCircle).Circle.BackColor.G, CType(sender, ucCircle).Circle.BackColor.B)
                        Me.cbobackImageLayout.SelectedItem = CType(sender, ucCircle).Circle.BackgroundImageLayout.ToString
                        Me.cboBackStyle.SelectedItem = CType(sender, ucCircle).Circle.BackStyle

                        Me.txtBorderColor.Text = CType(sender, ucCircle).Circle.BorderColor.ToArgb()
                        Me.txtBorderColor.BackColor = Color.FromArgb(CType(sender, ucCircle).Circle.BorderColor.R, CType(sender, ucCircle).Circle.BorderColor.G, CType(sender, ucCircle).Circle.BorderColor.B)

                        Me.cboBorderStyle.SelectedItem = CType(sender, ucCircle).Circle.BorderStyle.ToString

                        Me.txtBorderWidth.Text = CType(sender, ucCircle).Circle.BorderWidth.ToString

                        Me.txtStartColor.Text = CType(sender, ucCircle).Circle.FillColor.ToArgb()
                        Me.txtStartColor.BackColor = Color.FromArgb(CType(sender, ucCircle).Circle.FillColor.R, CType(sender, ucCircle).Circle.FillColor.G, CType(sender, ucCircle).Circle.FillColor.B)

                        Me.txtEndColor.Text = CType(sender, ucCircle).Circle.FillGradientColor.ToArgb()
                        Me.txtEndColor.BackColor = Color.FromArgb(CType(sender, ucCircle).Circle.FillGradientColor.R, CType(sender, ucCircle).Circle.FillGradientColor.G, CType(sender, ucCircle).Circle.FillGradientColor.B)

                        Me.cboGradientStyle.SelectedItem = CType(sender, ucCircle).Circle.FillGradientStyle.ToString
                        Me.cbofillStyle.SelectedItem = CType(sender, ucCircle).Circle.FillStyle.ToString.Split(" ")(0)


                        Me.txtSelectionColor.Text = CType(sender, ucCircle).Circle.SelectionColor.ToArgb.ToString
                        Me.txtSelectionColor.BackColor = Color.FromArgb(CType(sender, ucCircle).Circle.SelectionColor.R, CType(sender, ucCircle).Circle.SelectionColor.G, CType(sender, ucCircle).Circle.SelectionColor.B)


                        Me.txtLocationX.Text = CType(sender, ucCircle).Location.X.ToString

                        Me.txtLocationY.Text = CType(sender, ucCircle).Location.Y.ToString

                        Me.txtWidth.Text = CType(sender, ucCircle).Width.ToString
                        Me.txtHeight.Text = CType(sender, ucCircle).Height.ToString

                        Me.txtLayer.Text = CType(sender, ucCircle).Layer.ToString

                    ' For a text box only the shared colour swatches and the font dialog are
                    ' updated, while the shape fields and _Layout_Index keep their previous
                    ' values. Since the new-shape handler reads txtColor, the next shape created
                    ' takes this text box's background colour.
                    Case "System.Windows.Forms.TextBox"
                        Me.txtColor.BackColor = Color.FromArgb(CType(sender, TextBox).BackColor.R, CType(sender, TextBox).BackColor.G, CType(sender, TextBox).BackColor.B)
                        Me.txtFontColor.BackColor = Color.FromArgb(CType(sender, TextBox).ForeColor.R, CType(sender, TextBox).ForeColor.G, CType(sender, TextBox).ForeColor.B)
                        Me.FontDialog.Font = CType(sender, TextBox).Font

                End Select
            End If
        Catch ex As Exception
            ' Errors here show only the exception message, unlike the creation handler, which
            ' shows the full exception text.
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
