' Handles the layout editor's panel pnlLayout: loading its background settings, copying selected
' shapes, filling a grid with copies of one shape, deleting, clearing, and aligning. Copy, matrix,
' delete and align all work on _PickBox.SelectedControls. New copies get Control_Click and
' cmenuControl, and are registered with _PickBox through WireControl. Box and circle copies get a
' Tag from ms_Location.InsertCopyLocation_Layout for the current _Layout_Index. Delete later
' passes that Tag to Delete_Location_Layout. CalPoint supplies the grid positions used by the
' matrix command.
#Region "Imports"
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
#End Region
Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

#Region "Properties"

#End Region

    ''' <summary>
    ''' Reads three settings in turn through the same config_CustomSetting. Each GetConfig_Value
    ''' call is followed by reading obj.DataTable, so the result must be taken before the next call.
    ''' Only the first row's Config_Value is used.
    ''' </summary>
    Public Sub SetImage_Path()
        Dim obj As New config_CustomSetting
        Dim data As New DataTable
        Try
            obj.GetConfig_Value("DEFAULT_IMAGE_PATH_LAYOUT", "")
            data = obj.DataTable
            If data.Rows.Count > 0 Then
                _DEFAULT_IMAGE_PATH_LAYOUT = data.Rows(0)("Config_Value").ToString
            Else
                ' If no setting row exists, the image path falls back to the application's startup
                ' folder.
                _DEFAULT_IMAGE_PATH_LAYOUT = Application.StartupPath
            End If

            obj.GetConfig_Value("DEFAULT_LAYOUT_BG_IMAGE", "")
            data = obj.DataTable
            If data.Rows.Count > 0 Then
                _DEFAULT_LAYOUT_BG_IMAGE = data.Rows(0)("Config_Value").ToString
            Else
                ' The background-image setting also falls back to the startup folder, not to a
                ' file.
                _DEFAULT_LAYOUT_BG_IMAGE = Application.StartupPath
            End If

            obj.GetConfig_Value("DEFAULT_LAYOUT_BG_COLOR", "")
            data = obj.DataTable
            If data.Rows.Count > 0 Then
                ' The stored value is treated as an ARGB integer. For example, -1 yields opaque
                ' white through Color.FromArgb.
                _DEFAULT_LAYOUT_BG_COLOR = data.Rows(0)("Config_Value")
                Me.pnlLayout.BackColor = System.Drawing.Color.FromArgb(data.Rows(0)("Config_Value"))
            Else
                ' This keeps the panel and the field consistent. White's ARGB value is -1, the
                ' same value a stored setting of -1 would give.
                Me.pnlLayout.BackColor = System.Drawing.Color.White
                Me._DEFAULT_LAYOUT_BG_COLOR = Color.White.ToArgb
            End If


        Catch ex As Exception
            ' Failures are rethrown, so the caller must handle them.
            Throw ex
        Finally
            ' Only the local references are released here.
            data = Nothing
            obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns range + (IndexOfBox - 1) * Sizeobj. When IndexOfBox is 0 or less, range comes back
    ''' unchanged. For example, Sizeobj 50, IndexOfBox 3 and range 100 give 100 + 50 + 50 = 200.
    ''' </summary>
    Private Function CalPoint(ByVal Sizeobj As Integer, ByVal NumberOfBox As Integer, ByVal IndexOfBox As Integer _
                              , ByVal range As Integer)
        Dim size As Integer
        Try
            size = Sizeobj
            ' The first pass adds nothing, so index 1 stays at the original coordinate and copies
            ' sit edge to edge after it.
            For I As Integer = 1 To IndexOfBox
                If I = 1 Then
                Else
                    range = range + size
                End If
            Next
            Return range
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds copies of every selected box, circle or TextBox; other control types are skipped. The
    ''' copies are gathered in clonelist first because the second loop clears and re-selects through
    ''' _PickBox, which changes SelectedControls.
    ''' </summary>
    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Try
            Dim clonelist As New ArrayList

            For I As Integer = 0 To _PickBox.SelectedControls.Count - 1
                Dim so As System.Windows.Forms.Control = _PickBox.SelectedControls(I)
                Dim type As String = so.GetType.ToString

                ' Matching is on the exact full type name, so only these three type names are
                ' copied.
                If type = "WMS_STD_VRWareHouse.ucBox" Then
                    Dim cloneBox As New ucBox
                    Dim objbox As ucBox = _PickBox.SelectedControls(I)
                    cloneBox.Size = objbox.Size
                    ' The copy is offset by 5 pixels each way. An original at (40,60) gives a copy
                    ' at (45,65).
                    cloneBox.Location = New Point(objbox.Location.X + 5, objbox.Location.Y + 5)
                    cloneBox.ObjectBoxName = objbox.ObjectBoxName
                    cloneBox.ObjectBoxType = objbox.ObjectBoxType
                    cloneBox.ControlBoxType = objbox.ControlBoxType
                    objbox = Nothing

                    ' Styling lives on the inner RectangleShape Box, so it is copied property by
                    ' property after the name and type values.
                    Dim cloneObjShape As Microsoft.VisualBasic.PowerPacks.RectangleShape = _
                        CType(_PickBox.SelectedControls(I), ucBox).Box

                    cloneBox.Box.BackStyle = cloneObjShape.BackStyle
                    cloneBox.Box.FillColor = cloneObjShape.FillColor
                    cloneBox.Box.FillGradientColor = cloneObjShape.FillGradientColor
                    cloneBox.Box.FillGradientStyle = cloneObjShape.FillGradientStyle
                    cloneBox.Box.FillStyle = cloneObjShape.FillStyle
                    cloneBox.Box.SelectionColor = cloneObjShape.SelectionColor
                    cloneBox.Box.BorderColor = cloneObjShape.BorderColor
                    cloneBox.Box.CornerRadius = cloneObjShape.CornerRadius
                    cloneBox.Box.BackColor = cloneObjShape.BackColor
                    cloneBox.Box.BackgroundImage = cloneObjShape.BackgroundImage
                    cloneBox.Box.BackgroundImageLayout = cloneObjShape.BackgroundImageLayout
                    cloneBox.Box.BorderStyle = cloneObjShape.BorderStyle
                    cloneObjShape = Nothing

                    AddHandler cloneBox.Click, AddressOf Me.Control_Click
                    cloneBox.ContextMenuStrip = Me.cmenuControl
                    cloneBox.BringToFront()
                    clonelist.Add(cloneBox)

                ElseIf type = "WMS_STD_VRWareHouse.ucCircle" Then

                    ' Same steps as for a box, using the inner OvalShape Circle. There is no
                    ' CornerRadius to carry over.
                    Dim cloneCir As New ucCircle
                    Dim objbox As ucCircle = _PickBox.SelectedControls(I)
                    cloneCir.Size = objbox.Size
                    cloneCir.Location = New Point(objbox.Location.X + 5, objbox.Location.Y + 5)
                    cloneCir.ObjectCircleName = objbox.ObjectCircleName
                    cloneCir.ObjectCircleType = objbox.ObjectCircleType
                    cloneCir.ControlCircleType = objbox.ControlCircleType
                    objbox = Nothing

                    Dim cloneObjShape As Microsoft.VisualBasic.PowerPacks.OvalShape = _
                        CType(_PickBox.SelectedControls(I), ucCircle).Circle

                    cloneCir.Circle.BackStyle = cloneObjShape.BackStyle
                    cloneCir.Circle.FillColor = cloneObjShape.FillColor
                    cloneCir.Circle.FillGradientColor = cloneObjShape.FillGradientColor
                    cloneCir.Circle.FillGradientStyle = cloneObjShape.FillGradientStyle
                    cloneCir.Circle.FillStyle = cloneObjShape.FillStyle
                    cloneCir.Circle.SelectionColor = cloneObjShape.SelectionColor
                    cloneCir.Circle.BorderColor = cloneObjShape.BorderColor

                    cloneCir.Circle.BackColor = cloneObjShape.BackColor
                    cloneCir.Circle.BackgroundImage = cloneObjShape.BackgroundImage
                    cloneCir.Circle.BackgroundImageLayout = cloneObjShape.BackgroundImageLayout
                    cloneCir.Circle.BorderStyle = cloneObjShape.BorderStyle
                    cloneObjShape = Nothing

                    AddHandler cloneCir.Click, AddressOf Me.Control_Click
                    cloneCir.ContextMenuStrip = Me.cmenuControl
                    cloneCir.BringToFront()

                    clonelist.Add(cloneCir)
                ElseIf type = "System.Windows.Forms.TextBox" Then
                    ' A TextBox copy carries over its text, size, font, colours and border style.
                    Dim cloneText As New TextBox
                    cloneText.Text = _PickBox.SelectedControls(I).Text
                    cloneText.Size = _PickBox.SelectedControls(I).Size
                    cloneText.Location = New Point(_PickBox.SelectedControls(I).Location.X + 5, _PickBox.SelectedControls(I).Location.Y + 5)

                    Dim CopyObjShape = CType(_PickBox.SelectedControls(I), TextBox)
                    cloneText.Font = CopyObjShape.Font
                    cloneText.BackColor = CopyObjShape.BackColor
                    cloneText.BorderStyle = CopyObjShape.BorderStyle
                    cloneText.ForeColor = CopyObjShape.ForeColor

                    AddHandler cloneText.Click, AddressOf Me.Control_Click
                    cloneText.ContextMenuStrip = Me.cmenuControl
                    cloneText.BringToFront()
                    clonelist.Add(cloneText)
                End If

            Next

            ' The selection is cleared so that the new copies can be selected in place of the
            ' originals.
            _PickBox.ClearSelection()
            Dim k As Integer = 0
            For Each Ctrl As Control In clonelist

                Dim clssc As New ms_Location
                ' k numbers the copies 0, 1, 2 in clonelist order. The returned key is kept in Tag
                ' for later deletion.
                Ctrl.Tag = clssc.InsertCopyLocation_Layout(Me._Layout_Index, k)
                k = k + 1

                pnlLayout.Controls.Add(Ctrl)
                Ctrl.BringToFront()

                _PickBox.WireControl(Ctrl)
                ' Each copy is passed to SelectControl with the menu's event args after it is
                ' added to the panel.
                _PickBox.SelectControl(Ctrl, e)
            Next
        Catch ex As Exception
            ' Errors are shown to the user with the full exception text and are not rethrown.
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a column count and row count, then fills that grid using the first selected control
    ''' as the template at cell (1,1). i counts cells in order. Cell 1 is skipped because the
    ''' original already sits there.
    ''' </summary>
    Private Sub mnuMatrix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMatrix.Click
        Dim i As Integer
        Try
            Dim frm As New frmCreateMatrix
            Dim cloneBox As ucBox = Nothing
            Dim cloneCir As ucCircle = Nothing

            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.Cancel Then
                frm.Dispose()
                Exit Sub
            End If

            ' The dialog text is converted to Integer implicitly. Non-numeric input throws and
            ' ends in the message at the catch below.
            Dim tx As Integer = frm.txtX.Text
            Dim ty As Integer = frm.txtY.Text
            frm.Dispose()
            i = 1
            ' x runs across columns and y down rows. With tx=2 and ty=3 there are 6 cells, and i
            ' runs from 1 to 6, giving 5 copies.
            For x As Integer = 1 To tx
                For y As Integer = 1 To ty
                    If Not i = 1 Then

                        ' Only SelectedControls(0) is used, so at least one control must be
                        ' selected. Any other selected controls are ignored.
                        Dim type As String = _PickBox.SelectedControls(0).GetType.ToString
                        If type = "WMS_STD_VRWareHouse.ucBox" Then
                            cloneBox = New ucBox
                            cloneBox.Size = _PickBox.SelectedControls(0).Size
                            ' X = origin X + (x-1) * width and Y = origin Y + (y-1) * height. With
                            ' size 40x30 at (10,20), cell x=2, y=3 lands at (50,80).
                            cloneBox.Location = New Point(CalPoint(cloneBox.Size.Width, tx, x, _PickBox.SelectedControls(0).Location.X) _
                                                          , CalPoint(cloneBox.Size.Height, ty, y, _PickBox.SelectedControls(0).Location.Y))
                            ' Unlike the copy command, shapes are reached here as the first entry
                            ' of each control's ShapeContainer1.Shapes.
                            Dim cloneObjShape As Microsoft.VisualBasic.PowerPacks.RectangleShape = CType(cloneBox.ShapeContainer1.Shapes(0), Microsoft.VisualBasic.PowerPacks.RectangleShape)

                            Dim objbox As ucBox = CType(_PickBox.SelectedControls(0), ucBox)
                            cloneBox.ObjectBoxName = objbox.ObjectBoxName
                            cloneBox.ObjectBoxType = objbox.ObjectBoxType
                            cloneBox.ControlBoxType = objbox.ControlBoxType


                            Dim CopyObjShape As Microsoft.VisualBasic.PowerPacks.RectangleShape = CType(objbox.ShapeContainer1.Shapes(0), Microsoft.VisualBasic.PowerPacks.RectangleShape)
                            cloneObjShape.BackStyle = CopyObjShape.BackStyle
                            cloneObjShape.FillColor = CopyObjShape.FillColor
                            cloneObjShape.FillGradientColor = CopyObjShape.FillGradientColor
                            cloneObjShape.FillGradientStyle = CopyObjShape.FillGradientStyle
                            cloneObjShape.FillStyle = CopyObjShape.FillStyle
                            cloneObjShape.SelectionColor = CopyObjShape.SelectionColor
                            cloneObjShape.BorderColor = CopyObjShape.BorderColor
                            cloneObjShape.CornerRadius = CopyObjShape.CornerRadius
                            cloneObjShape.BackColor = CopyObjShape.BackColor
                            cloneObjShape.BackgroundImage = CopyObjShape.BackgroundImage
                            cloneObjShape.BackgroundImageLayout = CopyObjShape.BackgroundImageLayout
                            cloneObjShape.BorderStyle = CopyObjShape.BorderStyle

                            pnlLayout.Controls.Add(cloneBox)
                            _PickBox.WireControl(cloneBox)
                            Dim clssc As New ms_Location
                            ' The sequence number passed is i-1, so the grid copies are numbered 1
                            ' to tx*ty-1.
                            cloneBox.Tag = clssc.InsertCopyLocation_Layout(Me._Layout_Index, i - 1)
                            AddHandler cloneBox.Click, AddressOf Me.Control_Click
                            cloneBox.ContextMenuStrip = Me.cmenuControl
                            cloneBox.BringToFront()

                        ElseIf type = "WMS_STD_VRWareHouse.ucCircle" Then

                            cloneCir = New ucCircle
                            cloneCir.Size() = _PickBox.SelectedControls(0).Size
                            cloneCir.Location = New Point(CalPoint(cloneCir.Size.Width, tx, x, _PickBox.SelectedControls(0).Location.X) _
                                                          , CalPoint(cloneCir.Size.Height, ty, y, _PickBox.SelectedControls(0).Location.Y))
                            Dim cloneObjShape As Microsoft.VisualBasic.PowerPacks.OvalShape = CType(cloneCir.ShapeContainer1.Shapes(0), Microsoft.VisualBasic.PowerPacks.OvalShape)

                            Dim objbox As ucCircle = CType(_PickBox.SelectedControls(0), ucCircle)
                            cloneCir.ObjectCircleName = objbox.ObjectCircleName
                            cloneCir.ObjectCircleType = objbox.ObjectCircleType
                            cloneCir.ControlCircleType = objbox.ControlCircleType

                            Dim CopyObjShape As Microsoft.VisualBasic.PowerPacks.OvalShape = CType(objbox.ShapeContainer1.Shapes(0), Microsoft.VisualBasic.PowerPacks.OvalShape)
                            ' For circles, the copy is added to the panel and wired before its
                            ' styling is applied. BorderWidth is copied here as well.
                            pnlLayout.Controls.Add(cloneCir)
                            _PickBox.WireControl(cloneCir)
                            cloneObjShape.BackColor = CopyObjShape.BackColor
                            cloneObjShape.BackgroundImage = CopyObjShape.BackgroundImage
                            cloneObjShape.BackgroundImageLayout = CopyObjShape.BackgroundImageLayout

                            cloneObjShape.BackStyle = CopyObjShape.BackStyle
                            cloneObjShape.BorderColor = CopyObjShape.BorderColor
                            cloneObjShape.BorderStyle = CopyObjShape.BorderStyle
                            cloneObjShape.BorderWidth = CopyObjShape.BorderWidth
                            cloneObjShape.FillColor = CopyObjShape.FillColor
                            cloneObjShape.FillGradientColor = CopyObjShape.FillGradientColor
                            cloneObjShape.FillGradientStyle = CopyObjShape.FillGradientStyle

                            cloneObjShape.FillStyle = CopyObjShape.FillStyle
                            cloneObjShape.SelectionColor = CopyObjShape.SelectionColor

                            cloneObjShape.BorderColor = CopyObjShape.BorderColor

                            Dim clssc As New ms_Location
                            cloneCir.Tag = clssc.InsertCopyLocation_Layout(Me._Layout_Index, i - 1)
                            AddHandler cloneCir.Click, AddressOf Me.Control_Click
                            cloneCir.ContextMenuStrip = Me.cmenuControl
                            cloneCir.BringToFront()
                        ElseIf type = "System.Windows.Forms.TextBox" Then
                            ' TextBox copies get no Tag, so no location record is inserted for
                            ' them. The delete handler skips them for the same reason.
                            Dim cloneText As New TextBox
                            cloneText.Text = _PickBox.SelectedControls(0).Text
                            cloneText.Size = _PickBox.SelectedControls(0).Size
                            cloneText.Location = New Point(CalPoint(cloneText.Size.Width, tx, x, _PickBox.SelectedControls(0).Location.X) _
                                                          , CalPoint(cloneText.Size.Height, ty, y, _PickBox.SelectedControls(0).Location.Y))
                            Dim CopyObjShape = CType(_PickBox.SelectedControls(0), TextBox)
                            cloneText.Font = CopyObjShape.Font
                            cloneText.BackColor = CopyObjShape.BackColor
                            cloneText.BorderStyle = CopyObjShape.BorderStyle
                            cloneText.ForeColor = CopyObjShape.ForeColor

                            pnlLayout.Controls.Add(cloneText)
                            _PickBox.WireControl(cloneText)
                            AddHandler cloneText.Click, AddressOf Me.Control_Click
                            cloneText.ContextMenuStrip = Me.cmenuControl
                            cloneText.BringToFront()
                        End If

                    End If
                    ' i advances for every cell, including the skipped first one, so the numbering
                    ' matches grid order.
                    i = i + 1
                Next
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the panel's child collection is emptied. No ms_Location delete runs here, and
    ''' _PickBox's selection is not cleared.
    ''' </summary>
    Private Sub mnuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClear.Click
        Me.pnlLayout.Controls.Clear()
    End Sub

    ''' <summary>
    ''' Wired to mnuDelete. Removes and disposes each selected control and deletes its stored
    ''' location when it has a Tag.
    ''' </summary>
    Private Sub mnuCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Try
            ' With nothing selected, the handler does nothing.
            If Not Me._PickBox.SelectedControls.Count > 0 Then Exit Sub
            ' The parent is taken from the first selected control, and every selected control is
            ' removed from that one parent.
            Dim pctr As Control = Me._PickBox.SelectedControls(0).Parent
            For Each ctr As Control In _PickBox.SelectedControls
                pctr.Controls.Remove(ctr)
                ' Each record deleted is the one keyed by the removed control's Tag.
                If Not ctr.Tag Is Nothing Then
                    ' A separate ms_Location in DELETE mode is created for each tagged control.
                    Dim _del As New ms_Location(ms_Location.enuOperation_Type.DELETE)
                    _del.Delete_Location_Layout(ctr.Tag)
                End If
                ' Each control is disposed after removal and after its record has been deleted.
                ctr.Dispose()
            Next

            ' Clearing the selection stops _PickBox from holding the disposed controls.
            Me._PickBox.ClearSelection()
        Catch ex As Exception
            ' Only the exception message is shown here, unlike the copy and matrix handlers.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the chosen colour as txtColor's back colour. Cancelling the dialog leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub mnuColor_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.cdColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtColor.BackColor = Me.cdColor.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as above, but the chosen colour is shown on txtFontColor.
    ''' </summary>
    Private Sub mnuFontColor_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.cdColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtFontColor.BackColor = Me.cdColor.Color
        End If
    End Sub

    ''' <summary>
    ''' Every selected control takes the Left of the first selected one, which therefore stays where
    ''' it is.
    ''' </summary>
    Private Sub mnuAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignLeft.Click
        For Each ctr As Control In Me._PickBox.SelectedControls
            ctr.Left = Me._PickBox.SelectedControls(0).Left
        Next
    End Sub

    ''' <summary>
    ''' Right edges are lined up with the first selected control using X = X0 + W0 - width, and Y is
    ''' kept. If the first control is at X 100 with width 80, a control of width 50 moves to X 130,
    ''' so both right edges are at 180.
    ''' </summary>
    Private Sub mnuAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlignRight.Click
        For I As Integer = 0 To _PickBox.SelectedControls.Count - 1
            Dim ctr As Control = _PickBox.SelectedControls(I)
            If I = 0 Then
            Else
                ctr.Location = New Point(_PickBox.SelectedControls(0).Location.X + _PickBox.SelectedControls(0).Width - ctr.Width, ctr.Location.Y)
            End If

        Next
    End Sub

End Class
