' Generates a grid of bin boxes and brace separators on the layout panel, starting from the one
' box the user has selected. The two toolbar handlers collect warehouse, room, depth, row and
' split values through a dialog and settle which layout index to use. They then call one of four
' GEN routines once per depth level. Each routine walks the cells of one level: it creates a box
' per cell with CreateBox, places a brace with CreateLine or CreateLineV before the first cell,
' after every split-th cell and at the end, and registers each cell through the dialog's
' btn_select_Click_Specify. The routines share the running drawing position through ByRef
' Pointx/Pointy and read the direction flags _status_Gen_LToR and _status_Gen_UToD, which the
' handlers set first; the selected box stands for the first cell of the first level, so no box is
' created for it.
Imports WMS_STD_Master.W_Language
Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

#Region "Generate"

    ''' <summary>
    ''' Works only when exactly one box is selected; that box supplies the size, look and start
    ''' position of every generated box. Levels run left to right or right to left by the dialog's
    ''' choice, each later level stacked below or above the previous one.
    ''' </summary>
    Private Sub tsbmenuBox1At_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbmenuBox1At.Click
        Try
            If _PickBox.SelectedControls.Count = 1 Then
                Dim oControlCollection As New System.Collections.ArrayList
                Dim frm As New frmCreateMatrix_Location_AddSprit
                ' SelectedValue is read without a check; with no warehouse or room selected the
                ' call throws and the Catch at the end shows the error.
                frm.WareHouse_Index = cboWareHouse.SelectedValue.ToString
                frm.WareHouse_Name = cboWareHouse.Text
                frm.Room_Index = cboRoom.SelectedValue.ToString
                frm.Room_Name = cboRoom.Text
                Dim box As New ucBox
                ' After ShowDialog returns the dialog is only hidden, so its text boxes and radio
                ' buttons stay readable until Dispose; every exit path disposes it.
                frm.ShowDialog()

                If frm.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    frm.Dispose()
                    Exit Sub
                End If
                ' An empty bin grid means a new layout, so a fresh index comes from the
                ' auto-number source; otherwise the layout already loaded is reused, but only if
                ' its index is known and the user confirms.
                If grdBin.RowCount = 0 Then
                    Dim oAutoNo As New WMS_STD_Formula.Sy_AutoNumber()
                    frm.Layout_Index = oAutoNo.getSys_Value("Layout_Index")
                    oAutoNo = Nothing
                Else
                    If _Layout_Index = "" Then
                        W_MSG_Information_ByIndex("300051")
                        frm.Dispose()
                        Exit Sub
                    End If
                    If W_MSG_Confirm_ByIndex("100030") = Windows.Forms.DialogResult.No Then
                        frm.Dispose()
                        Exit Sub
                    End If
                    frm.Layout_Index = _Layout_Index
                End If

                frm.SaveType = 0
                ' The index and direction choices go into form fields before generating, because
                ' the GEN routines read _status_Gen_LToR and _status_Gen_UToD directly.
                _Layout_Index = frm.Layout_Index
                _status_Gen_LToR = frm.radLToR.Checked
                _status_Gen_UToD = frm.radUToD.Checked


                tmpObject.tag = _Layout_Index
                SeachLocation_Layout(_Layout_Index)



                ' The counts are read before the loop because the GEN routines overwrite
                ' frm.txtDepth and frm.txtRow for each cell. The Text values convert implicitly to
                ' Integer, so non-numeric text throws and is reported by the Catch.
                Dim Depth As Integer = frm.txtDepth.Text
                Dim Row As Integer = frm.txtRow.Text
                Dim split As Integer = frm.txtSplit.Text
                CType(_PickBox.SelectedControls(0), ucBox).Split = frm.txtSplit.Text
                ' Horizontal generation starts at the selected box's right edge, since that box
                ' already fills the first cell of level 1.
                Dim X As Integer = _PickBox.SelectedControls(0).Location.X + _PickBox.SelectedControls(0).Width
                Dim Y As Integer = _PickBox.SelectedControls(0).Location.Y


                Dim i As Integer = 1
                ' Each level a is passed as the routine's row argument and the dialog's row count
                ' as y, so y cells are laid per level; Pointx and Pointy come back moved to the
                ' start of the next level.
                For a As Integer = 1 To Depth
                    If _status_Gen_LToR = True Then
                        GENLeftToRight(a, Row, split, X, Y, frm, oControlCollection)
                    Else
                        GENRightToLeft(a, Row, split, X, Y, frm, oControlCollection)
                    End If
                Next
                frm.Dispose()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lays one level of y cells rightward from Pointx, with a 5-pixel brace before the first cell
    ''' and after every z-th cell. Example with the selected box at X=100, width 40, z=2, y=3, level
    ''' 1: Pointx starts at 140 and the opening brace goes at 95. Cell 1 is the selected box, cell 2
    ''' is created at 140 and followed by a brace at 180, and cell 3 is created at 185. Because 3
    ''' Mod 2 is 1, a closing brace goes at 225. A z of 0 makes Mod throw.
    ''' </summary>
    Private Sub GENLeftToRight(ByVal row As Integer, ByVal y As Integer, ByVal z As Integer, ByRef Pointx As Integer, ByRef Pointy As Integer, ByRef frm As frmCreateMatrix_Location_AddSprit, ByRef oControlCollection As System.Collections.ArrayList)

        For i As Integer = 1 To y
            '**ถ้้ว=1 และ ชั้น>=1
            If i = 1 And row >= 1 Then
                If row = 1 Then
                    ' On level 1 Pointx is the selected box's right edge, so subtracting its width
                    ' plus 5 puts the brace just left of that box; on later levels Pointx was
                    ' reset to the box's left edge.
                    CreateLine(Pointx - 5 - _PickBox.SelectedControls(0).Width, Pointy - 1)

                Else
                    CreateLine(Pointx - 5, Pointy - 1)
                End If
            End If
            ' True for every cell except cell 1 of level 1, which is the selected box itself.
            If Not (i = 1) Or Not (row = 1) Then
                '**ถ้าหาร z ลงตัว
                If i Mod z = 0 Then
                    Dim box As ucBox = CreateBox(Pointx, Pointy)
                    ' The new box's Tag holds a freshly generated index, and it replaces the
                    ' dialog's Layout_Index before btn_select_Click_Specify runs for this cell.
                    ' The dialog's depth field is set to the cell number i and its row field to
                    ' the level.
                    frm.Layout_Index = CType(box.Tag, String)
                    frm.txtDepth.Text = i
                    frm.txtRow.Text = row
                    frm.btn_select_Click_Specify(row, i)
                    oControlCollection.Add(box)

                    Pointx = Pointx + _PickBox.SelectedControls(0).Width
                    CreateLine(Pointx, Pointy - 1)


                    Pointx = Pointx + 5
                Else

                    Dim box As ucBox = CreateBox(Pointx, Pointy)
                    frm.Layout_Index = CType(box.Tag, String)
                    frm.txtDepth.Text = i
                    frm.txtRow.Text = row
                    frm.btn_select_Click_Specify(row, i)
                    oControlCollection.Add(box)

                    Pointx = Pointx + _PickBox.SelectedControls(0).Width
                End If

            Else

                ' The selected box is still registered as cell (1,1), with frm.Layout_Index still
                ' holding the layout index the handler chose. With z=1 every cell is its own
                ' group, so a brace follows it.
                frm.txtDepth.Text = i
                frm.txtRow.Text = row
                frm.btn_select_Click_Specify(row, i)
                If z = 1 Then
                    CreateLine(Pointx, Pointy - 1)
                    Pointx = Pointx + 5
                End If


            End If
            ' Count is a shared field raised once per cell, including the selected box's cell.
            Count = Count + 1
        Next
        ' Closes a trailing partial group; when y divides by z the last cell already got its
        ' brace.
        If Not (y Mod z = 0) Then
            CreateLine(Pointx, Pointy - 1)
        End If
        ' Returns to the selected box's left edge and steps one box height down or up, so the next
        ' level starts under or over it.
        Pointx = _PickBox.SelectedControls(0).Location.X
        If _status_Gen_UToD Then
            Pointy = Pointy + _PickBox.SelectedControls(0).Height
        Else
            Pointy = Pointy - _PickBox.SelectedControls(0).Height
        End If
    End Sub
    ''' <summary>
    ''' Vertical counterpart of GENLeftToRight: lays one level of y cells downward from Pointy, with
    ''' 5-pixel braces before the first cell, after every z-th cell and after a trailing partial
    ''' group. It then moves Pointx one box width right or left for the next level, by
    ''' _status_Gen_LToR.
    ''' </summary>
    Private Sub GENUpToDown(ByVal row As Integer, ByVal y As Integer, ByVal z As Integer, ByRef Pointx As Integer, ByRef Pointy As Integer, ByRef frm As frmCreateMatrix_Location_AddSprit, ByRef oControlCollection As System.Collections.ArrayList)

        For i As Integer = 1 To y
            '**ถ้้ว=1 และ ชั้น>=1
            If i = 1 And row >= 1 Then
                If row = 1 Then
                    ' On level 1 Pointy starts at the selected box's bottom edge, so the opening
                    ' brace is placed from the box's top instead, 5 pixels above it.
                    Me.CreateLineV(Pointx - 1, _PickBox.SelectedControls(0).Location.Y - 5)

                Else
                    CreateLineV(Pointx - 1, Pointy - 5)
                End If
            End If
            ' Skips box creation only for cell 1 of level 1, which the selected box fills.
            If Not (i = 1) Or Not (row = 1) Then
                '**ถ้าหาร z ลงตัว
                If i Mod z = 0 Then
                    Dim box As ucBox = CreateBox(Pointx, Pointy)
                    frm.Layout_Index = CType(box.Tag, String)
                    frm.txtDepth.Text = i
                    frm.txtRow.Text = row
                    frm.btn_select_Click_Specify(row, i)
                    oControlCollection.Add(box)

                    Pointy = Pointy + _PickBox.SelectedControls(0).Height
                    CreateLineV(Pointx - 1, Pointy)


                    Pointy = Pointy + 5
                Else
                    Dim box As ucBox = CreateBox(Pointx, Pointy)
                    frm.Layout_Index = CType(box.Tag, String)
                    frm.txtDepth.Text = i
                    frm.txtRow.Text = row
                    frm.btn_select_Click_Specify(row, i)
                    oControlCollection.Add(box)

                    Pointy = Pointy + _PickBox.SelectedControls(0).Height
                End If

            Else

                frm.txtDepth.Text = i
                frm.txtRow.Text = row
                frm.btn_select_Click_Specify(row, i)
                If z = 1 Then
                    CreateLineV(Pointx - 1, Pointy)
                    Pointy = Pointy + 5
                End If


            End If
            Count = Count + 1
        Next
        If Not (y Mod z = 0) Then
            CreateLineV(Pointx - 1, Pointy)
        End If
        ' Later levels start at the selected box's top, so their first cell lines up with it.
        Pointy = _PickBox.SelectedControls(0).Location.Y
        If _status_Gen_LToR Then
            Pointx = Pointx + _PickBox.SelectedControls(0).Width
        Else
            Pointx = Pointx - _PickBox.SelectedControls(0).Width
        End If
    End Sub
    ''' <summary>
    ''' Mirror of GENLeftToRight: Pointx moves left by a box width before each box is placed, so
    ''' cells grow leftward, and each brace sits 5 pixels left of the position reached. Example with
    ''' the selected box at X=100, width 40, z=2, y=3, level 1: the brace goes at 140 and cell 1 is
    ''' the selected box, leaving Pointx at 100. Cell 2 goes at 60 with a brace at 55, cell 3 at 15,
    ''' and the closing brace at 10.
    ''' </summary>
    Private Sub GENRightToLeft(ByVal row As Integer, ByVal y As Integer, ByVal z As Integer, ByRef Pointx As Integer, ByRef Pointy As Integer, ByRef frm As frmCreateMatrix_Location_AddSprit, ByRef oControlCollection As System.Collections.ArrayList)

        For i As Integer = 1 To y
            '**ถ้้ว=1 และ ชั้น>=1
            If i = 1 And row >= 1 Then
                If row = 1 Then
                    CreateLine(Pointx, Pointy - 1)

                Else
                    ' On later levels Pointx arrives at the selected box's left edge, so moving it
                    ' one width right lets the first cell's leftward step land back on that edge,
                    ' with the opening brace at the right edge.
                    CreateLine(Pointx + _PickBox.SelectedControls(0).Width, Pointy - 1)
                    Pointx = Pointx + _PickBox.SelectedControls(0).Width
                End If
            End If
            If Not (i = 1) Or Not (row = 1) Then
                '**ถ้าหาร z ลงตัว
                If i Mod z = 0 Then
                    Pointx = Pointx - _PickBox.SelectedControls(0).Width
                    Dim box As ucBox = CreateBox(Pointx, Pointy)
                    frm.Layout_Index = CType(box.Tag, String)
                    frm.txtDepth.Text = i
                    frm.txtRow.Text = row
                    frm.btn_select_Click_Specify(row, i)
                    oControlCollection.Add(box)

                    Pointx = Pointx - 5
                    CreateLine(Pointx, Pointy - 1)


                Else
                    Pointx = Pointx - _PickBox.SelectedControls(0).Width
                    Dim box As ucBox = CreateBox(Pointx, Pointy)
                    frm.Layout_Index = CType(box.Tag, String)
                    frm.txtDepth.Text = i
                    frm.txtRow.Text = row
                    frm.btn_select_Click_Specify(row, i)
                    oControlCollection.Add(box)
                End If

            Else

                ' Even without a new box the position steps past the selected box, so cell 2 lands
                ' to its left.
                Pointx = Pointx - _PickBox.SelectedControls(0).Width
                frm.txtDepth.Text = i
                frm.txtRow.Text = row
                frm.btn_select_Click_Specify(row, i)
                If z = 1 Then
                    Pointx = Pointx - 5
                    CreateLine(Pointx, Pointy - 1)
                End If


            End If
            Count = Count + 1
        Next
        If Not (y Mod z = 0) Then
            Pointx = Pointx - 5
            CreateLine(Pointx, Pointy - 1)

        End If
        ' Pointx goes back to the selected box's left edge; the next level's opening step adds the
        ' width again.
        Pointx = _PickBox.SelectedControls(0).Location.X
        If _status_Gen_UToD Then
            Pointy = Pointy + _PickBox.SelectedControls(0).Height
        Else
            Pointy = Pointy - _PickBox.SelectedControls(0).Height
        End If
    End Sub
    ''' <summary>
    ''' Mirror of GENUpToDown: cells grow upward from Pointy, which moves up a box height before
    ''' each box and 5 pixels before each brace. Afterwards Pointy returns to the selected box's
    ''' bottom edge and Pointx moves one width sideways.
    ''' </summary>
    Private Sub GENDownToUp(ByVal row As Integer, ByVal y As Integer, ByVal z As Integer, ByRef Pointx As Integer, ByRef Pointy As Integer, ByRef frm As frmCreateMatrix_Location_AddSprit, ByRef oControlCollection As System.Collections.ArrayList)

        For i As Integer = 1 To y
            '**ถ้้ว=1 และ ชั้น>=1
            If i = 1 And row >= 1 Then
                If row = 1 Then
                    ' Level 1 starts at the selected box's bottom edge; the opening brace goes
                    ' there, and Pointy moves to the box's top so cell 2 lands above it.
                    CreateLineV(Pointx - 1, _PickBox.SelectedControls(0).Location.Y + _PickBox.SelectedControls(0).Height)
                    Pointy = Pointy - _PickBox.SelectedControls(0).Height

                Else
                    CreateLineV(Pointx - 1, Pointy)
                End If
            End If
            If Not (i = 1) Or Not (row = 1) Then
                '**ถ้าหาร z ลงตัว
                If i Mod z = 0 Then
                    Pointy = Pointy - _PickBox.SelectedControls(0).Height

                    Dim box As ucBox = CreateBox(Pointx, Pointy)
                    frm.Layout_Index = CType(box.Tag, String)
                    frm.txtDepth.Text = i
                    frm.txtRow.Text = row
                    frm.btn_select_Click_Specify(row, i)
                    oControlCollection.Add(box)

                    Pointy = Pointy - 5
                    CreateLineV(Pointx - 1, Pointy)
                Else
                    Pointy = Pointy - _PickBox.SelectedControls(0).Height

                    Dim box As ucBox = CreateBox(Pointx, Pointy)
                    frm.Layout_Index = CType(box.Tag, String)
                    frm.txtDepth.Text = i
                    frm.txtRow.Text = row
                    frm.btn_select_Click_Specify(row, i)
                    oControlCollection.Add(box)
                End If

            Else

                frm.txtDepth.Text = i
                frm.txtRow.Text = row
                frm.btn_select_Click_Specify(row, i)
                If z = 1 Then
                    Pointy = Pointy - 5
                    CreateLineV(Pointx - 1, Pointy)
                End If


            End If
            Count = Count + 1
        Next
        If Not (y Mod z = 0) Then
            Pointy = Pointy - 5
            CreateLineV(Pointx - 1, Pointy)

        End If
        ' Later levels restart at the bottom edge, so their first cell's upward step puts it level
        ' with the selected box.
        Pointy = _PickBox.SelectedControls(0).Location.Y + _PickBox.SelectedControls(0).Height
        If _status_Gen_LToR Then
            Pointx = Pointx + _PickBox.SelectedControls(0).Width
        Else
            Pointx = Pointx - _PickBox.SelectedControls(0).Width
        End If
    End Sub

    ''' <summary>
    ''' Vertical form of tsbmenuBox1At_Click, with the same dialog, index and confirmation steps;
    ''' levels run down or up by the dialog's choice and are placed side by side, right or left.
    ''' </summary>
    Private Sub tsbmenuBox1AtV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbmenuBox1AtV.Click
        Try
            If _PickBox.SelectedControls.Count = 1 Then
                Dim oControlCollection As New System.Collections.ArrayList
                Dim frm As New frmCreateMatrix_Location_AddSprit
                frm.WareHouse_Index = cboWareHouse.SelectedValue.ToString
                frm.WareHouse_Name = cboWareHouse.Text
                frm.Room_Index = cboRoom.SelectedValue.ToString
                frm.Room_Name = cboRoom.Text

                Dim box As New ucBox
                frm.ShowDialog()

                If frm.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    frm.Dispose()
                    Exit Sub
                End If
                If grdBin.RowCount = 0 Then
                    Dim oAutoNo As New WMS_STD_Formula.Sy_AutoNumber()
                    frm.Layout_Index = oAutoNo.getSys_Value("Layout_Index")
                    oAutoNo = Nothing
                Else
                    If _Layout_Index = "" Then
                        W_MSG_Information_ByIndex("300051")
                        frm.Dispose()
                        Exit Sub
                    End If
                    If W_MSG_Confirm_ByIndex("100030") = Windows.Forms.DialogResult.No Then
                        frm.Dispose()
                        Exit Sub
                    End If
                    frm.Layout_Index = _Layout_Index
                End If

                frm.SaveType = 0
                _Layout_Index = frm.Layout_Index
                _status_Gen_LToR = frm.radLToR.Checked
                _status_Gen_UToD = frm.radUToD.Checked


                tmpObject.tag = _Layout_Index
                SeachLocation_Layout(_Layout_Index)



                Dim Depth As Integer = frm.txtDepth.Text
                Dim Row As Integer = frm.txtRow.Text
                Dim split As Integer = frm.txtSplit.Text
                CType(_PickBox.SelectedControls(0), ucBox).Split = frm.txtSplit.Text
                ' Vertical generation starts at the selected box's bottom edge, since that box
                ' already fills the first cell of level 1.
                Dim X As Integer = _PickBox.SelectedControls(0).Location.X
                Dim Y As Integer = _PickBox.SelectedControls(0).Location.Y + _PickBox.SelectedControls(0).Height


                Dim i As Integer = 1
                ' Same level loop as the horizontal handler, choosing GENUpToDown or GENDownToUp
                ' by _status_Gen_UToD.
                For a As Integer = 1 To Depth
                    If _status_Gen_UToD = True Then
                        GENUpToDown(a, Row, split, X, Y, frm, oControlCollection)
                    Else
                        GENDownToUp(a, Row, split, X, Y, frm, oControlCollection)
                    End If
                Next
                frm.Dispose()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Places a 5 by 35 pixel brace at (x, y) in the colour from txtColor, and wires it into the
    ''' panel, the selection handler and the click handler like any other layout control. Its height
    ''' is fixed and not taken from the selected box.
    ''' </summary>
    Sub CreateLine(ByVal x As Integer, ByVal y As Integer)
        Dim oLine As New ucBox
        Dim box As New ucBox
        box = New ucBox()
        ' After this assignment oLine and box are the same control, so settings made through oLine
        ' apply to the one added to the panel.
        oLine = box
        oLine.Box.FillColor = txtColor.BackColor
        oLine.ObjectBoxName = "Brace_horizontal"
        oLine.ObjectBoxType = "Brace_horizontal"
        oLine.ControlBoxType = "RECTANGLE"
        oLine.Box.BackgroundImage = My.Resources.top_blue

        oLine.Width = 5
        oLine.Height = 35

        oLine.Box.BorderStyle = Drawing2D.DashStyle.Custom

        box.Location = New Point(x, y)
        pnlLayout.Controls.Add(box)
        _PickBox.WireControl(box)
        AddHandler box.Click, AddressOf Control_Click
        box.BringToFront()
    End Sub
    ''' <summary>
    ''' Same as CreateLine with the dimensions swapped to 35 by 5 and the vertical brace name, type
    ''' and image, for the vertical generators.
    ''' </summary>
    Sub CreateLineV(ByVal x As Integer, ByVal y As Integer)
        Dim oLine As New ucBox
        Dim box As New ucBox
        box = New ucBox()
        oLine = box
        oLine.Box.FillColor = txtColor.BackColor
        oLine.ObjectBoxName = "Brace_vertical"
        oLine.ObjectBoxType = "Brace_vertical"
        oLine.ControlBoxType = "RECTANGLE"
        oLine.Box.BackgroundImage = My.Resources.top_blue_v
        oLine.Width = 35
        oLine.Height = 5
        oLine.Box.BorderStyle = Drawing2D.DashStyle.Custom
        box.Location = New Point(x, y)

        pnlLayout.Controls.Add(box)
        _PickBox.WireControl(box)
        AddHandler box.Click, AddressOf Control_Click
        box.BringToFront()
    End Sub
    ''' <summary>
    ''' Clones the selected box at (x, y) with the same size, name, type, control type and Split,
    ''' plus the fill, border and background settings of its first rectangle shape. Each clone gets
    ''' a new index from the auto-number source in its Tag, which the GEN routines pass to the
    ''' dialog, and the shared context menu.
    ''' </summary>
    Function CreateBox(ByVal x As Integer, ByVal y As Integer) As ucBox
        Dim box As New ucBox
        box.Size = _PickBox.SelectedControls(0).Size
        box.Location = New Point(x, y)
        Dim oRect As Microsoft.VisualBasic.PowerPacks.RectangleShape
        Dim tmpBox As ucBox
        ' Shapes(0) is taken as each box's rectangle; another shape type there would fail the
        ' implicit cast.
        oRect = box.ShapeContainer1.Shapes(0)
        tmpBox = _PickBox.SelectedControls(0)
        box.ObjectBoxName = tmpBox.ObjectBoxName
        box.ObjectBoxType = tmpBox.ObjectBoxType
        box.ControlBoxType = tmpBox.ControlBoxType
        box.Split = tmpBox.Split
        Dim tmpRect As Microsoft.VisualBasic.PowerPacks.RectangleShape
        tmpRect = tmpBox.ShapeContainer1.Shapes(0)
        oRect.BackStyle = tmpRect.BackStyle
        oRect.FillColor = tmpRect.FillColor
        oRect.FillGradientColor = tmpRect.FillGradientColor
        oRect.FillGradientStyle = tmpRect.FillGradientStyle
        oRect.FillStyle = tmpRect.FillStyle
        oRect.SelectionColor = tmpRect.SelectionColor
        oRect.BorderColor = tmpRect.BorderColor
        oRect.CornerRadius = tmpRect.CornerRadius
        oRect.BackColor = tmpRect.BackColor
        oRect.BackgroundImage = tmpRect.BackgroundImage
        oRect.BackgroundImageLayout = tmpRect.BackgroundImageLayout
        oRect.BorderStyle = tmpRect.BorderStyle
        pnlLayout.Controls.Add(box)
        _PickBox.WireControl(box)
        Dim gen As New WMS_STD_Formula.Sy_AutoNumber
        ' A new auto-number is drawn per box, so every generated cell gets its own index.
        box.Tag = gen.getSys_Value("Layout_Index")
        gen = Nothing
        AddHandler box.Click, AddressOf Control_Click
        box.ContextMenuStrip = cmenuControl
        box.BringToFront()
        Return box

    End Function
    ''' <summary>
    ''' Same clone as CreateBox, except that Split is not copied from the selected box.
    ''' </summary>
    Function CreateBoxV(ByVal x As Integer, ByVal y As Integer) As ucBox
        Dim box As New ucBox
        box.Size = _PickBox.SelectedControls(0).Size
        box.Location = New Point(x, y)
        Dim oRect As Microsoft.VisualBasic.PowerPacks.RectangleShape
        Dim tmpBox As ucBox
        oRect = box.ShapeContainer1.Shapes(0)
        tmpBox = _PickBox.SelectedControls(0)
        box.ObjectBoxName = tmpBox.ObjectBoxName
        box.ObjectBoxType = tmpBox.ObjectBoxType
        box.ControlBoxType = tmpBox.ControlBoxType
        Dim tmpRect As Microsoft.VisualBasic.PowerPacks.RectangleShape
        tmpRect = tmpBox.ShapeContainer1.Shapes(0)
        oRect.BackStyle = tmpRect.BackStyle
        oRect.FillColor = tmpRect.FillColor
        oRect.FillGradientColor = tmpRect.FillGradientColor
        oRect.FillGradientStyle = tmpRect.FillGradientStyle
        oRect.FillStyle = tmpRect.FillStyle
        oRect.SelectionColor = tmpRect.SelectionColor
        oRect.BorderColor = tmpRect.BorderColor
        oRect.CornerRadius = tmpRect.CornerRadius
        oRect.BackColor = tmpRect.BackColor
        oRect.BackgroundImage = tmpRect.BackgroundImage
        oRect.BackgroundImageLayout = tmpRect.BackgroundImageLayout
        oRect.BorderStyle = tmpRect.BorderStyle
        pnlLayout.Controls.Add(box)
        _PickBox.WireControl(box)
        Dim gen As New WMS_STD_Formula.Sy_AutoNumber
        box.Tag = gen.getSys_Value("Layout_Index")
        gen = Nothing
        AddHandler box.Click, AddressOf Control_Click
        box.ContextMenuStrip = cmenuControl
        box.BringToFront()
        Return box

    End Function
#End Region

End Class
