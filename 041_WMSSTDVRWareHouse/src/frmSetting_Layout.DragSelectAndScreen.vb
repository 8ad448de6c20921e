' Lets the user rubber-band select controls on the layout panel, and changes the panel's color and
' size and the stacking and sort order of selected controls. A left-button drag confines the
' cursor to pnlLayout, tracks the screen corners in screenPtA and screenPtB, and redraws an
' inverted frame from RC; MouseUp converts RC to panel coordinates and hands each enclosed control
' to _PickBox. The Drag flag, shared by the three mouse handlers, makes MouseMove and MouseUp act
' only after a MouseDown. The layer and sort handlers work on whatever _PickBox.SelectedControls
' holds at the time.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

#Region "PickBox"


    Private Sub pnlLayout_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlLayout.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim pnlDrag As Panel = CType(sender, Panel)
            ' Confining the cursor to the panel's screen area keeps the drag rectangle inside
            ' pnlLayout until MouseUp releases it.
            Cursor.Clip = pnlDrag.RectangleToScreen(pnlDrag.ClientRectangle)
            screenPtA = Cursor.Position
            screenPtB = screenPtA
            ' Starts as a zero-size rectangle at the press point, drawn once so the first
            ' MouseMove can erase it by redrawing it.
            RC = NormalizedRC(screenPtA, screenPtB)
            ControlPaint.DrawReversibleFrame(RC, Color.Black, FrameStyle.Dashed)
            Drag = True
        End If
    End Sub

    Private Sub pnlLayout_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlLayout.MouseMove
        If Drag Then
            ' DrawReversibleFrame inverts screen pixels, so drawing the old RC again erases it
            ' before the new one is drawn.
            ControlPaint.DrawReversibleFrame(RC, Color.Black, FrameStyle.Dashed)
            screenPtB = Cursor.Position
            RC = NormalizedRC(screenPtA, screenPtB)
            ControlPaint.DrawReversibleFrame(RC, Color.Black, FrameStyle.Dashed)
        End If
    End Sub

    Private Sub pnlLayout_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlLayout.MouseUp
        If Drag Then
            Dim screenRc As Rectangle

            ' screenRc is never assigned, so this passes an empty rectangle, which WinForms takes
            ' as no clipping, lifting the MouseDown confinement.
            Cursor.Clip = screenRc
            Dim pnlDrop As Panel = CType(sender, Panel)
            ' RC holds screen coordinates until here; the hit test below compares it with Location
            ' values, which are relative to the panel.
            RC = pnlDrop.RectangleToClient(RC)
            pnlDrop.Refresh()
            Dim uc As Control
            For Each uc In Me.pnlLayout.Controls
                If uc.Tag IsNot Nothing Then
                    If uc.Tag = "Around" Then
                        Continue For
                    End If
                End If
                ' Only a control's top-left corner is tested: X may equal an edge, but Y must lie
                ' strictly inside. With RC (10,20,100,50), a control at (10,40) is picked and one
                ' at (50,20) is not.
                If RC.X <= uc.Location.X And uc.Location.X <= (RC.X + RC.Width) And RC.Y < uc.Location.Y And uc.Location.Y < (RC.Y + RC.Height) Then
                    _PickBox.SelectControlMouseSelect(uc, e)
                End If
            Next
        End If
        ' Cleared whether or not a drag began, so stray MouseMove or MouseUp events do nothing.
        Drag = False
    End Sub

    Function NormalizedRC(ptA As Point, ptB As Point) As Rectangle
        '' This insures that rectangles are not specified with
        '' negative sizes.

        Dim retVal As New Rectangle(Math.Min(ptA.X, ptB.X),
                                    Math.Min(ptA.Y, ptB.Y),
                                    Math.Abs(ptA.X - ptB.X),
                                    Math.Abs(ptA.Y - ptB.Y))
        ' Example: ptA (50,80) and ptB (20,30) give X 20, Y 30, width 30 and height 50, whichever
        ' direction the user dragged.
        Return retVal
    End Function

#End Region

    Private Sub btnbackcolorbg_Click(sender As System.Object, e As System.EventArgs) Handles btnbackcolorbg.Click
        If cdColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            pnlLayout.BackColor = cdColor.Color
            Dim _Config_CustomSetting As New config_CustomSetting
            ' Stored as an ARGB integer so the color can be rebuilt with its alpha.
            _Config_CustomSetting.SetConfig_Value("DEFAULT_LAYOUT_BG_COLOR", cdColor.Color.ToArgb)
        End If
    End Sub

    Private Sub btnSetScreen_Click(sender As System.Object, e As System.EventArgs) Handles btnSetScreen.Click

        If Not IsNumeric(txtScreenHeight.Text) Then
            W_Language.W_MSG_Information("ป้อน Height เป็นตัวเลขได้เท่านั้น")
            Exit Sub
        End If
        If Not IsNumeric(txtScreenWidth.Text) Then
            W_Language.W_MSG_Information("ป้อน Width เป็นตัวเลขได้เท่านั้น")
            Exit Sub
        End If

        ' Values below the minimum are written back into the box, so the user sees the size
        ' actually applied; for example, a width of 500 becomes 655.
        If CInt(txtScreenHeight.Text) < 545 Then
            txtScreenHeight.Text = 545
        End If
        If CInt(txtScreenWidth.Text) < 655 Then
            txtScreenWidth.Text = 655
        End If

        ' CInt rounds fractional input that IsNumeric accepts, so 600.6 gives 601.
        pnlLayout.Size = New Point(CInt(txtScreenWidth.Text), CInt(txtScreenHeight.Text))

    End Sub


    Private Sub txtScreenWidth_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtScreenWidth.KeyDown, txtScreenHeight.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in either size box applies both values through the same checks.
            btnSetScreen_Click(sender, New EventArgs)
        End If
    End Sub

    Private Sub txtLayer_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtLayer.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not IsNumeric(txtLayer.Text) Then
                    W_Language.W_MSG_Information("กรุณาป้อน Layer เป็นตัวเลขเท่านั้น")
                    Exit Sub
                End If

                ' With nothing selected this throws, and the Catch shows the error message.
                Dim _ControlForm As Object = _PickBox.SelectedControls(0)

                ' Only the first selected control changes. A value higher than its current Layer
                ' brings it to the front; an equal or lower value sends it back. For example, with
                ' Layer 2, entering 5 brings it to the front and entering 2 sends it back.
                If CInt(txtLayer.Text) > _ControlForm.Layer Then
                    _ControlForm.BringToFront()
                Else
                    _ControlForm.SendToBack()
                End If

                ' The text is stored after the comparison, so the old Layer decides the direction.
                _ControlForm.Layer = txtLayer.Text

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub ASCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ASCToolStripMenuItem.Click
        Try
            Dim _ms_Location As New ms_Location(ms_Location.enuOperation_Type.Update)
            ' A failing Update_Sort jumps to the Catch, leaving earlier controls already updated
            ' and skipping the success message.
            For Each uc As Control In _PickBox.SelectedControls
                uc.BringToFront()
                ' Sorting is only saved for controls named exactly ucBox or ucCircle whose Tag is
                ' set; a Nothing or empty Tag is skipped, but the control is still brought to the
                ' front.
                Select Case uc.Name
                    Case "ucBox"
                        Select Case uc.Tag
                            Case Nothing
                            Case ""
                            Case Else
                                ' Passing True here, and False in the DESC handler, is the only
                                ' difference between the two menus.
                                _ms_Location.Update_Sort(uc.Tag, True)
                        End Select
                    Case "ucCircle"
                        Select Case uc.Tag
                            Case Nothing
                            Case ""
                            Case Else
                                _ms_Location.Update_Sort(uc.Tag, True)
                        End Select
                    Case Else
                End Select
            Next
            W_Language.W_MSG_Information_ByIndex(1)

        Catch ex As Exception
            W_Language.W_MSG_Confirm(ex.Message)
        End Try

    End Sub

    Private Sub DESCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DESCToolStripMenuItem.Click
        Try
            Dim _ms_Location As New ms_Location(ms_Location.enuOperation_Type.Update)
            ' Same flow as the ASC handler, but passes False to Update_Sort.
            For Each uc As Control In _PickBox.SelectedControls
                uc.BringToFront()
                Select Case uc.Name
                    Case "ucBox"
                        Select Case uc.Tag
                            Case Nothing
                            Case ""
                            Case Else
                                _ms_Location.Update_Sort(uc.Tag, False)
                        End Select
                    Case "ucCircle"
                        Select Case uc.Tag
                            Case Nothing
                            Case ""
                            Case Else
                                _ms_Location.Update_Sort(uc.Tag, False)
                        End Select
                    Case Else
                End Select
            Next
            W_Language.W_MSG_Information_ByIndex(1)

        Catch ex As Exception
            W_Language.W_MSG_Confirm(ex.Message)
        End Try
    End Sub

End Class
