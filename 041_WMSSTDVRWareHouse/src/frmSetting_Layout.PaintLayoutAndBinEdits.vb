' Rebuilds the warehouse layout panel from stored layout rows and handles the toolbar actions that
' edit or delete bins, restyle text labels, replace the room background picture and rename
' selected shapes. PaintLayout clears pnlLayout, loads the room picture, then creates one control
' per layout row, registers it with _PickBox and styles it according to the runtime type of the
' object GetControl returns for it. The bin handlers act on grdBin's current row and then reload
' the grid through seachLocation_Layout. The font and rename handlers work on every control
' currently held in _PickBox.SelectedControls.
Imports WMS_STD_Master
Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

    '---------Variable-----

    Private Sub PaintLayout(ByVal room_Index As String, ByVal warehouse_Index As String)

        Dim msLayout As ms_Layout
        ' device is typed Object, so the shape, text box and ucBox properties below are reached
        ' through late binding, and the string-to-number and string-to-enum assignments are
        ' converted implicitly at run time.
        Dim device As Object
        Dim dt As DataTable
        Dim Text As String
        Try
            ' ----------- Xóa tất cả các control đang có-----
            pnlLayout.Controls.Clear()
            ' The shown picture is released, so its file is not held open by a dropped image.
            If pnlLayout.BackgroundImage IsNot Nothing Then pnlLayout.BackgroundImage.Dispose()
            pnlLayout.BackgroundImage = Nothing
            '-------- Gắn thêm image backgound -----------

            If IO.File.Exists(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem.Item("Description") & cboRoom.SelectedItem.Item("Description") & ".jpg") Then
                ' The room picture path joins _DEFAULT_LAYOUT_BG_IMAGE with the selected warehouse
                ' and room descriptions, so descriptions "WH1" and "R2" give the prefix followed
                ' by "WH1R2.jpg". It comes from the combo selections, not from the index
                ' parameters, and btnBgImagepath_Click writes to the same path.
                pnlLayout.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem.Item("Description") & cboRoom.SelectedItem.Item("Description") & ".jpg")
            End If

            msLayout = New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            ' The search fills msLayout's table with the room's layout rows. Each row becomes
            ' exactly one control on the panel.
            msLayout.SelectAllObjectInLayout(room_Index, warehouse_Index)

            dt = New DataTable
            dt = msLayout.GetDataTable
            Text = ""
            For Each row As DataRow In dt.Rows

                ' ControlType is upper-cased before the comparison. RECTANGLE creates a ucBox,
                ' CIRCLE creates a ucCircle, and every other value, including an empty one,
                ' creates a TextBox.
                Select Case row("ControlType").ToString.ToUpper
                    Case "RECTANGLE"
                        device = New ucBox
                        ' Only these four ObjectType values set a resource picture and copy Split.
                        ' For any other type the box keeps its default picture and Split, and a
                        ' DBNull Split is skipped.
                        Select Case row("ObjectType")
                            Case "Rack_horizontal"
                                CType(device, ucBox).Box.BackgroundImage = My.Resources.top_empty
                                If Not IsDBNull(row("Split")) Then
                                    CType(device, ucBox).Split = row("Split")
                                End If
                            Case "Brace_horizontal"
                                CType(device, ucBox).Box.BackgroundImage = My.Resources.top_blue
                                If Not IsDBNull(row("Split")) Then
                                    CType(device, ucBox).Split = row("Split")
                                End If
                            Case "Rack_vertical"
                                CType(device, ucBox).Box.BackgroundImage = My.Resources.topv_empty
                                If Not IsDBNull(row("Split")) Then
                                    CType(device, ucBox).Split = row("Split")
                                End If
                            Case "Brace_vertical"
                                CType(device, ucBox).Box.BackgroundImage = My.Resources.top_blue_v
                                If Not IsDBNull(row("Split")) Then
                                    CType(device, ucBox).Split = row("Split")
                                End If
                        End Select

                    Case "CIRCLE"
                        device = New ucCircle

                    Case Else
                        device = New TextBox
                End Select

                With device
                    ' Position, size and tag are set before the control is added. Tag keeps the
                    ' row's Layout_Index as text, which identifies the stored row for the control.
                    .Location = New Point(row("LocationX").ToString, row("LocationY").ToString)
                    .Size = New Size(row("SizeWidth").ToString, row("SizeHeight").ToString)
                    .Tag = row("Layout_Index").ToString

                End With
                pnlLayout.Controls.Add(device)
                ' Once registered here, the control can appear in _PickBox.SelectedControls, which
                ' the font and rename handlers read.
                _PickBox.WireControl(device)
                '--------------Temp-----
                Dim device_temp As Control = device
                ' device_temp keeps the created ucBox or ucCircle, while device is replaced by
                ' whatever GetControl returns. The type name of that returned object chooses the
                ' styling branch, and the Object... properties are written back on device_temp.
                device = GetControl(device)
                '--------------End Temp-----

                Text = device.GetType.ToString

                If Text = "Microsoft.VisualBasic.PowerPacks.RectangleShape" Then
                    With device
                        ' Colours are stored as signed ARGB integers in text. For example,
                        ' "-16777216" passed to Color.FromArgb gives opaque black.
                        .BackStyle = row("BackStyle").ToString
                        .FillColor = Drawing.Color.FromArgb(row("FillColor").ToString)
                        .FillGradientColor = Drawing.Color.FromArgb(row("FillGradientColor").ToString)
                        .FillGradientStyle = row("FillGradientStyle").ToString
                        .FillStyle = row("FillStyle").ToString

                        .SelectionColor = Drawing.Color.FromArgb(row("SelectionColor").ToString)
                        .BorderColor = Drawing.Color.FromArgb(row("BorderColor").ToString)
                        .BorderWidth = row("BorderWidth").ToString

                    End With
                    '------ Temp-------
                    CType(device_temp, ucBox).ObjectBoxName = row("ObjectName").ToString
                    CType(device_temp, ucBox).ObjectBoxType = row("ObjectType").ToString
                    CType(device_temp, ucBox).ControlBoxType = row("ControlType").ToString
                    CType(device_temp, ucBox).Layer = row("Layer").ToString

                    ' The layout value is assigned from the raw column, without ToString, and
                    ' converted to the enum by late binding.
                    device.BackgroundImageLayout = row("BackGroundImageLayout")

                    ' Each shape may have its own picture, named after its Layout_Index. For
                    ' example, index 15 gives _DEFAULT_IMAGE_PATH_LAYOUT followed by "15.jpg".
                    ' Image.FromFile keeps that file locked while the image is in use.
                    If IO.File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & row("Layout_Index") & ".jpg") Then
                        device.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & row("Layout_Index") & ".jpg")
                    End If

                    ' Each styled shape is raised above the controls added before it, so later
                    ' rows draw on top.
                    device.BringToFront()

                ElseIf Text = "Microsoft.VisualBasic.PowerPacks.OvalShape" Then
                    ' The oval branch applies the same columns as the rectangle branch but writes
                    ' the ucCircle properties.
                    With device
                        .BackStyle = row("BackStyle").ToString
                        .FillColor = Drawing.Color.FromArgb(row("FillColor").ToString)
                        .FillGradientColor = Drawing.Color.FromArgb(row("FillGradientColor").ToString)
                        .FillGradientStyle = row("FillGradientStyle").ToString
                        .FillStyle = row("FillStyle").ToString

                        .SelectionColor = Drawing.Color.FromArgb(row("SelectionColor").ToString)
                        .BorderColor = Drawing.Color.FromArgb(row("BorderColor").ToString)
                        .BorderWidth = row("BorderWidth").ToString

                    End With
                    '------ Temp-------
                    CType(device_temp, ucCircle).ObjectCircleName = row("ObjectName").ToString
                    CType(device_temp, ucCircle).ObjectCircleType = row("ObjectType").ToString
                    CType(device_temp, ucCircle).ControlCircleType = row("ControlType").ToString
                    CType(device_temp, ucCircle).Layer = row("Layer").ToString

                    device.BackgroundImageLayout = row("BackGroundImageLayout")

                    If IO.File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & row("Layout_Index") & ".jpg") Then
                        device.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & row("Layout_Index") & ".jpg")
                    End If

                    device.BringToFront()

                ElseIf Text = "System.Windows.Forms.TextBox" Then
                    ' The flags add up with the System.Drawing.FontStyle values Bold 1, Italic 2,
                    ' Underline 4 and Strikeout 8. For example, bold with underline gives 5. A
                    ' null column turns into an empty string, which Boolean.Parse rejects, so the
                    ' exception goes to the Catch below.
                    Dim FontStyle As Integer = 0
                    If Boolean.Parse(row("FontBold").ToString) = True Then ' Bold Style
                        FontStyle += 1
                    End If

                    If Boolean.Parse(row("FonrItalic").ToString) = True Then ' Italic Style
                        FontStyle += 2
                    End If

                    If Boolean.Parse(row("FontStrikeOut").ToString) = True Then ' Strikeout Style
                        FontStyle += 8
                    End If

                    If Boolean.Parse(row("FontUnderLine").ToString) = True Then ' Underline Style
                        FontStyle += 4
                    End If

                    ' The font is rebuilt from the stored name, size, style, unit (an integer cast
                    ' to GraphicsUnit), GDI character set byte and vertical flag. The Double size
                    ' is narrowed to Single implicitly.
                    Dim Style_Font As Font = New Font(row("FontName").ToString, Double.Parse(row("FontSize").ToString), FontStyle, CType(Integer.Parse(row("FontUnit").ToString), GraphicsUnit), Byte.Parse(row("FontGdiCharSet").ToString), Boolean.Parse(row("FontGdiVerticalFont").ToString))
                    device.Font = Style_Font
                    device.Text = row("Text").ToString()
                    device.ForeColor = Drawing.Color.FromArgb(row("FillColor").ToString()) ' vì fill color là màu của ForeColor
                    device.Multiline = True
                    ' Within this method, only text boxes get the Control_Click handler.
                    AddHandler CType(device, TextBox).Click, AddressOf Control_Click
                    device.BringToFront()
                End If

                ' Border style and back colour are applied after the branches, whatever kind of
                ' object device holds, so every row must supply these two columns.
                device.BorderStyle = row("BorderStyle").ToString
                device.BackColor = Drawing.Color.FromArgb(row("BackColor").ToString)

            Next
        Catch ex As Exception
            ' The full exception text is shown first, and then the exception is raised again so
            ' the caller also stops.
            MsgBox(ex.ToString)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Warehouse and room values are copied into the dialog before the empty-grid check. With no
    ''' rows, the dialog is created but never shown.
    ''' </summary>
    Private Sub tsBtnEdit_Bin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBtnEdit_Bin.Click
        Try
            Dim frmCreateMatrix As New frmCreateMatrix_Location
            frmCreateMatrix.WareHouse_Index = cboWareHouse.SelectedValue.ToString
            frmCreateMatrix.WareHouse_Name = cboWareHouse.Text
            frmCreateMatrix.Room_Index = cboRoom.SelectedValue.ToString
            frmCreateMatrix.Room_Name = cboRoom.Text

            If grdBin.RowCount = 0 Then
                Exit Sub
            End If
            frmCreateMatrix.Layout_Index = grdBin.CurrentRow.Cells("col_Layout_Index").Value.ToString
            frmCreateMatrix.Location_Index = grdBin.CurrentRow.Cells("col_Location_Index").Value.ToString
            ' A non-numeric Split cell, such as an empty or null one, falls back to a split of 1.
            If IsNumeric(grdBin.CurrentRow.Cells("col_Split").Value) Then
                frmCreateMatrix.Split = CInt(grdBin.CurrentRow.Cells("col_Split").Value.ToString)
            Else
                frmCreateMatrix.Split = 1
            End If

            frmCreateMatrix.SaveType = 1
            frmCreateMatrix.ShowDialog()
            ' After the modal dialog closes, its Layout_Index replaces the form's stored one, and
            ' the bin grid is reloaded for that layout.
            _Layout_Index = frmCreateMatrix.Layout_Index
            seachLocation_Layout(_Layout_Index)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The delete needs a bin row and a "No"-free answer to the confirmation. The location is
    ''' deleted by the current row's Location_Index, and either result message is followed by a grid
    ''' reload for the stored _Layout_Index.
    ''' </summary>
    Private Sub tsBtnDelete_Bin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBtnDelete_Bin.Click
        Try
            If grdBin.RowCount = 0 Then
                Exit Sub
            End If
            If W_Language.W_MSG_Confirm_ByIndex("100004") = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim msLocation As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.DELETE)
            If msLocation.Delete(grdBin.CurrentRow.Cells("col_Location_Index").Value.ToString) Then
                W_Language.W_MSG_Information_ByIndex("400001")
            Else
                W_Language.W_MSG_Information_ByIndex("2")
            End If
            seachLocation_Layout(_Layout_Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub FontStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontStyle.Click

        ' The first selected control is only used to preset the dialog. If nothing is selected,
        ' the dialog opens with its previous font.
        If _PickBox.SelectedControls.Count > 0 Then
            ' The dialog starts from the first selected control's font when that is a text label.
            Dim device As Object = GetControl(_PickBox.SelectedControls.Item(0))
            If TypeOf device Is TextBox Then FontDialog.Font = CType(device, TextBox).Font
        End If

        If (FontDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim device As Object
            Dim Text As String
            For i As Int32 = 0 To _PickBox.SelectedControls.Count - 1
                device = GetControl(_PickBox.SelectedControls.Item(i))
                Text = device.GetType.ToString
                ' Only objects whose runtime type is TextBox receive the chosen font. Shapes in
                ' the selection are left unchanged.
                If Text = GetType(TextBox).ToString Then
                    device.Font = FontDialog.Font
                End If
            Next
        End If

    End Sub

    Private Sub btnBgImagepath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBgImagepath.Click
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The shown picture may be the room's saved one, which stays locked until released.
                If pnlLayout.BackgroundImage IsNot Nothing Then pnlLayout.BackgroundImage.Dispose()
                pnlLayout.BackgroundImage = Nothing
                Dim bitmap As Image = Image.FromFile(OpenFileDialog.FileName)
                If IO.File.Exists(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem.Item("Description") & cboRoom.SelectedItem.Item("Description") & ".jpg") Then
                    IO.File.Delete(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem.Item("Description") & cboRoom.SelectedItem.Item("Description") & ".jpg")
                    MsgBox("OK Delete")
                End If
                ' The new image is saved under the same warehouse-and-room path that PaintLayout
                ' loads, and it is then shown directly. Any failure is reported in a message box
                ' and is not raised further.
                bitmap.Save(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem.Item("Description") & cboRoom.SelectedItem.Item("Description") & ".jpg")
                pnlLayout.BackgroundImage = bitmap
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The DEFAULT_IMAGE_PATH_SKU setting is queried into config.DataTable. Both the table and the
    ''' config object are held only in locals and are cleared in Finally.
    ''' </summary>
    Public Sub SetBackground_Image()
        Dim config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            config.GetConfig_Value("DEFAULT_IMAGE_PATH_SKU", "")
            dt = config.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            config = Nothing
        End Try
    End Sub

    '------- Global variable -------------------
    '-------------------------------------------
    Private Sub txtName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then ' nhấn phím enter thì đổi tên cho node
                Dim device As Object
                Dim Text As String
                ' On Enter, every selected control is renamed. The type name of the object from
                ' GetControl picks the property, but the name is written on the selected control
                ' itself. Types matching neither _strType_Box nor _strType_Circle are skipped.
                For i As Int32 = 0 To _PickBox.SelectedControls.Count - 1
                    device = _PickBox.SelectedControls.Item(i)
                    Text = GetControl(_PickBox.SelectedControls.Item(i)).GetType.ToString

                    Select Case Text
                        Case _strType_Box
                            device.ObjectBoxName = txtName.Text
                        Case _strType_Circle
                            device.ObjectCircleName = txtName.Text
                    End Select
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
