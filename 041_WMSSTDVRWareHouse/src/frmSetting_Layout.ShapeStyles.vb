' Applies the style settings chosen on this form to every control that _PickBox currently holds as
' selected. Each handler walks _PickBox.SelectedControls and passes each one through GetControl,
' which hands back the inner shape of a ucBox or ucCircle wrapper or else the control itself. The
' handler then checks the runtime type name of what came back and writes one property through late
' binding. The AddListTo routines fill the combo boxes, and the order of their items matters
' because the selected index is written straight into numeric style properties.
Imports WMS_STD_Master
Imports WMS_STD_Master_DataLayer
Imports WMS_STD_Formula
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

#Region "Declare Type"
#End Region

    ''' <summary>
    ''' Opens the shared colour dialog and, on OK, records the colour in the text box as its signed
    ''' ARGB integer, so opaque red is stored as -65536. It also paints the text box with that
    ''' colour.
    ''' </summary>
    Private Sub btnStartColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartColor.Click
        If cdColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtStartColor.Text = cdColor.Color.ToArgb
            txtStartColor.BackColor = cdColor.Color

            ' prctrControl has no type, so it is an Object and every property write below is
            ' resolved at run time by member name.
            Dim prType As String
            Dim prctrControl
            For J As Integer = 0 To _PickBox.SelectedControls.Count - 1
                prctrControl = GetControl(_PickBox.SelectedControls(J))
                prType = prctrControl.GetType.ToString

                ' Box and circle shapes get the colour as FillColor. Anything else GetControl
                ' returns, such as a Label, gets it as BackColor instead.
                If prType = _strType_Box OrElse prType = _strType_Circle Then
                    prctrControl.FillColor = cdColor.Color
                Else
                    prctrControl.BackColor = cdColor.Color
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets only the second gradient colour. Controls that are not a box or circle shape are left
    ''' alone here.
    ''' </summary>
    Private Sub btnEndColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndColor.Click
        If cdColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtEndColor.Text = cdColor.Color.ToArgb
            txtEndColor.BackColor = cdColor.Color

            Dim prType As String
            Dim prctrControl
            For J As Integer = 0 To _PickBox.SelectedControls.Count - 1
                prctrControl = GetControl(_PickBox.SelectedControls(J))
                prType = prctrControl.GetType.ToString

                If prType = _strType_Box OrElse prType = _strType_Circle Then
                    prctrControl.FillGradientColor = cdColor.Color
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen border colour as ARGB text and then applies it to each selected box or
    ''' circle shape.
    ''' </summary>
    Private Sub btnBorderColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorderColor.Click
        If cdColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtBorderColor.Text = cdColor.Color.ToArgb
            txtBorderColor.BackColor = cdColor.Color
            Dim prType As String
            Dim prctrControl
            For J As Integer = 0 To _PickBox.SelectedControls.Count - 1
                prctrControl = GetControl(_PickBox.SelectedControls(J))
                prType = prctrControl.GetType.ToString

                If prType = _strType_Box OrElse prType = _strType_Circle Then
                    ' Reads the colour back from the text box rather than from the dialog. The
                    ' CInt/FromArgb round trip gives the same colour, so -65536 becomes opaque red
                    ' again.
                    prctrControl.BorderColor = Color.FromArgb(CInt(txtBorderColor.Text))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Applies the chosen colour to SelectionColor, but only on box and circle shapes.
    ''' </summary>
    Private Sub btnSelectionColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectionColor.Click
        If cdColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSelectionColor.Text = cdColor.Color.ToArgb
            txtSelectionColor.BackColor = cdColor.Color

            Dim prType As String
            Dim prctrControl
            For J As Integer = 0 To _PickBox.SelectedControls.Count - 1
                prctrControl = GetControl(_PickBox.SelectedControls(J))
                prType = prctrControl.GetType.ToString

                If prType = _strType_Box OrElse prType = _strType_Circle Then
                    prctrControl.SelectionColor = cdColor.Color
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns Object, because it has no As clause. The type test uses the full runtime type name
    ''' string, so a class derived from ucBox or ucCircle falls through to the last branch and is
    ''' returned unwrapped.
    ''' </summary>
    Private Function GetControl(ByVal poControl As System.Windows.Forms.Control)
        'Neu la ucBox thi lay Rectangle
        If poControl.GetType.ToString = "WMS_STD_VRWareHouse.ucBox" Then
            ' Removes the Click handler before adding it. Removing a handler that is not attached
            ' does nothing, so Control_Click stays subscribed exactly once however often
            ' GetControl is called for the same control.
            RemoveHandler DirectCast(poControl, ucBox).Click, AddressOf Control_Click
            AddHandler DirectCast(poControl, ucBox).Click, AddressOf Control_Click
            poControl.ContextMenuStrip = cmenuControl
            ' The caller gets the Box inside the wrapper, not the wrapper itself, so later type
            ' checks and property writes act on that inner object.
            Return DirectCast(poControl, ucBox).Box
        ElseIf poControl.GetType.ToString = "WMS_STD_VRWareHouse.ucCircle" Then
            RemoveHandler DirectCast(poControl, ucCircle).Click, AddressOf Control_Click
            AddHandler DirectCast(poControl, ucCircle).Click, AddressOf Control_Click
            poControl.ContextMenuStrip = cmenuControl
            ' The Circle case mirrors the Box case: it rewires Click to Control_Click, attaches
            ' cmenuControl and returns the inner Circle.
            Return DirectCast(poControl, ucCircle).Circle
        ElseIf poControl.GetType.ToString = "System.Windows.Forms.Label" Then
            Return DirectCast(poControl, System.Windows.Forms.Label)
        Else
            Return poControl
        End If
    End Function

    ''' <summary>
    ''' For each selected box or circle, loads the chosen picture, shows it stretched as the shape's
    ''' background and saves a JPEG copy. The copy's name is built from the wrapper's Tag, so Tag
    ''' "A01" gives _DEFAULT_IMAGE_PATH_LAYOUT &amp; "A01.jpg".
    ''' </summary>
    Private Sub btnImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImage.Click
        Try
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtImage.Text = OpenFileDialog.FileName
                Dim prType As String
                Dim lbObject
                Dim lbControl
                Dim lstrFileName As String
                Dim larrImage As System.Drawing.Image
                Dim lstrImage As System.Drawing.Image
                Dim lsgFileNameNew As String
                ' Any exception ends the whole loop at that control and is shown with its full
                ' text. Controls handled before it keep their new image and saved file.
                For I = 0 To _PickBox.SelectedControls.Count - 1
                    lbObject = GetControl(_PickBox.SelectedControls(I))
                    ' The wrapper is kept beside the inner shape because the Tag that names the
                    ' file is read from the wrapper.
                    lbControl = _PickBox.SelectedControls(I)
                    prType = lbObject.GetType.ToString

                    If prType = _strType_Box Then
                        ' The Tag is joined to the folder and extension as a string, so an empty
                        ' Tag yields a file named only ".jpg".
                        lstrFileName = _DEFAULT_IMAGE_PATH_LAYOUT & DirectCast(lbControl, ucBox).Tag & ".jpg"
                        larrImage = System.Drawing.Image.FromFile(OpenFileDialog.FileName)
                        ' Deletes any existing file of that name before saving, so each wrapper
                        ' Tag keeps only its latest image.
                        If System.IO.File.Exists(lstrFileName) Then
                            System.IO.File.Delete(lstrFileName)
                        End If
                        larrImage.Save(lstrFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                        lbObject.BackgroundImageLayout = ImageLayout.Stretch
                        lbObject.BackgroundImage = larrImage
                    ElseIf prType = _strType_Circle Then
                        ' For circles the picture is loaded into BackgroundImage first and then
                        ' read back for saving, whereas boxes hold it in a local variable. The end
                        ' state of the shape is the same.
                        lbObject.BackgroundImage = System.Drawing.Image.FromFile(OpenFileDialog.FileName)

                        lsgFileNameNew = _DEFAULT_IMAGE_PATH_LAYOUT & DirectCast(lbControl, ucCircle).Tag & ".jpg"
                        lstrImage = lbObject.BackgroundImage
                        If System.IO.File.Exists(lsgFileNameNew) Then
                            System.IO.File.Delete(lsgFileNameNew)
                        End If
                        lstrImage.Save(lsgFileNameNew, System.Drawing.Imaging.ImageFormat.Jpeg)
                        lbObject.BackgroundImageLayout = ImageLayout.Stretch
                        lbObject.BackgroundImage = lstrImage
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records the chosen colour as ARGB text. It then sets BackColor, rebuilt from that text, on
    ''' box and circle shapes only.
    ''' </summary>
    Private Sub btnBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackColor.Click
        If cdColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtBackColor.Text = cdColor.Color.ToArgb
            txtBackColor.BackColor = cdColor.Color
            Dim prType As String
            Dim prctrControl
            For J As Integer = 0 To _PickBox.SelectedControls.Count - 1
                prctrControl = GetControl(_PickBox.SelectedControls(J))
                prType = prctrControl.GetType.ToString

                If prType = _strType_Box OrElse prType = _strType_Circle Then
                    prctrControl.BackColor = Color.FromArgb(CInt(txtBackColor.Text))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The items follow the order of System.Windows.Forms.ImageLayout (None 0 through Zoom 4), so
    ''' the selected index can be written directly as that layout.
    ''' </summary>
    Private Sub AddListToBackgroundImageLayout()
        cbobackImageLayout.Items.Add("None")
        cbobackImageLayout.Items.Add("Tile")
        cbobackImageLayout.Items.Add("Center")
        cbobackImageLayout.Items.Add("Stretch")
        cbobackImageLayout.Items.Add("Zoom")
        ' Setting SelectedIndex here raises SelectedIndexChanged, which runs the matching handler
        ' against whatever is selected at that moment.
        cbobackImageLayout.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Index 0 is "Transparent" and index 1 is "Opaque". The handler writes the index itself to
    ''' BackStyle.
    ''' </summary>
    Private Sub AddListToBackStyle()
        cboBackStyle.Items.Add("Transparent")
        cboBackStyle.Items.Add("Opaque")
        cboBackStyle.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The items follow the order of System.Drawing.Drawing2D.DashStyle (Solid 0 through Custom 5).
    ''' The handler passes the index as the numeric border style.
    ''' </summary>
    Private Sub AddListToBorderStyle()
        cboBorderStyle.Items.Add("Solid")
        cboBorderStyle.Items.Add("Dash")
        cboBorderStyle.Items.Add("Dot")
        cboBorderStyle.Items.Add("DashDot")
        cboBorderStyle.Items.Add("DashDotDot")
        cboBorderStyle.Items.Add("Custom")
        cboBorderStyle.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The gradient names are listed in the order whose indexes, 0 to 5,
    ''' cboGradientStyle_SelectedIndexChanged sends to FillGradientStyle.
    ''' </summary>
    Private Sub AddListToGradientStyle()
        cboGradientStyle.Items.Add("None")
        cboGradientStyle.Items.Add("Horizontal")
        cboGradientStyle.Items.Add("Vertical")
        cboGradientStyle.Items.Add("ForwardDiagonal")
        cboGradientStyle.Items.Add("BackwardDiagonal")
        cboGradientStyle.Items.Add("Central")
        cboGradientStyle.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' There are 55 entries, indexes 0 to 54. The first 53 are passed through as their index.
    ''' "Solid" (53) and "Transparent" (54) are remapped by cbofillStyle_SelectedIndexChanged, so
    ''' their position at the end of the list must not change.
    ''' </summary>
    Private Sub AddListToFillStyle()
        cbofillStyle.Items.Add("Horizontal")
        cbofillStyle.Items.Add("Vertical")
        cbofillStyle.Items.Add("ForwardDiagonal")
        cbofillStyle.Items.Add("BackwardDiagonal")
        cbofillStyle.Items.Add("Cross")
        cbofillStyle.Items.Add("DiagonalCross")
        cbofillStyle.Items.Add("Percent05")
        cbofillStyle.Items.Add("Percent10")
        cbofillStyle.Items.Add("Percent20")
        cbofillStyle.Items.Add("Percent25")
        cbofillStyle.Items.Add("Percent30")
        cbofillStyle.Items.Add("Percent40")
        cbofillStyle.Items.Add("Percent50")
        cbofillStyle.Items.Add("Percent60")
        cbofillStyle.Items.Add("Percent70")
        cbofillStyle.Items.Add("Percent75")
        cbofillStyle.Items.Add("Percent80")
        cbofillStyle.Items.Add("Percent90")
        cbofillStyle.Items.Add("LightDownwardDiagonal")
        cbofillStyle.Items.Add("LightUpwardDiagonal")
        cbofillStyle.Items.Add("DarkDownwardDiagonal")
        cbofillStyle.Items.Add("DarkUpwardDiagonal")
        cbofillStyle.Items.Add("WideDownwardDiagonal")
        cbofillStyle.Items.Add("WideUpwardDiagonal")
        cbofillStyle.Items.Add("LightVertical")
        cbofillStyle.Items.Add("LightHorizontal")
        cbofillStyle.Items.Add("NarrowVertical")
        cbofillStyle.Items.Add("NarrowHorizontal")
        cbofillStyle.Items.Add("DarkVertical")
        cbofillStyle.Items.Add("DarkHorizontal")
        cbofillStyle.Items.Add("DashedDownwardDiagonal")
        cbofillStyle.Items.Add("DashedUpwardDiagonal")
        cbofillStyle.Items.Add("DashedHorizontal")
        cbofillStyle.Items.Add("DashedVertical")
        cbofillStyle.Items.Add("SmallConfetti")
        cbofillStyle.Items.Add("LargeConfetti")
        cbofillStyle.Items.Add("ZigZag")
        cbofillStyle.Items.Add("Wave")
        cbofillStyle.Items.Add("DiagonalBrick")
        cbofillStyle.Items.Add("HorizontalBrick")
        cbofillStyle.Items.Add("Weave")
        cbofillStyle.Items.Add("Plaid")
        cbofillStyle.Items.Add("Divot")
        cbofillStyle.Items.Add("DottedGrid")
        cbofillStyle.Items.Add("DottedDiamond")
        cbofillStyle.Items.Add("Shingle")
        cbofillStyle.Items.Add("Trellis")
        cbofillStyle.Items.Add("Sphere")
        cbofillStyle.Items.Add("SmallGrid")
        cbofillStyle.Items.Add("SmallCheckerBoard")
        cbofillStyle.Items.Add("LargeCheckerBoard")
        cbofillStyle.Items.Add("OutlineShapedDiamond")
        cbofillStyle.Items.Add("SolidDiamond")
        cbofillStyle.Items.Add("Solid")
        cbofillStyle.Items.Add("Transparent")
        cbofillStyle.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Index 0 is "False" and index 1 is "True", with "False" selected at start.
    ''' </summary>
    Private Sub AddListToEnable()
        cboBox.Items.Add("False")
        cboBox.Items.Add("True")
        cboBox.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Writes the selected index into BackgroundImageLayout, so choosing "Stretch" (index 3) sets
    ''' ImageLayout.Stretch on every selected box or circle.
    ''' </summary>
    Private Sub cbobackImageLayout_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobackImageLayout.SelectedIndexChanged
        For I = 0 To _PickBox.SelectedControls.Count - 1
            Dim prctrControl = GetControl(_PickBox.SelectedControls(I))
            Dim prType = prctrControl.GetType.ToString

            If prType = _strType_Box OrElse prType = _strType_Circle Then
                prctrControl.BackgroundImageLayout = cbobackImageLayout.SelectedIndex
            End If
        Next
    End Sub

    ''' <summary>
    ''' The index is converted to the BackStyle property's type at run time: 0 for Transparent, 1
    ''' for Opaque.
    ''' </summary>
    Private Sub cboBackStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBackStyle.SelectedIndexChanged
        For I = 0 To _PickBox.SelectedControls.Count - 1
            Dim prctrControl = GetControl(_PickBox.SelectedControls(I))
            Dim prType = prctrControl.GetType.ToString
            If prType = _strType_Box OrElse prType = _strType_Circle Then
                prctrControl.BackStyle = cboBackStyle.SelectedIndex
            End If
        Next
    End Sub

    ''' <summary>
    ''' Choosing "DashDot" (index 3) writes 3 into BorderStyle on each selected box or circle.
    ''' </summary>
    Private Sub cboBorderStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBorderStyle.SelectedIndexChanged
        For I = 0 To _PickBox.SelectedControls.Count - 1
            Dim prctrControl = GetControl(_PickBox.SelectedControls(I))
            Dim prType = prctrControl.GetType.ToString

            If prType = _strType_Box OrElse prType = _strType_Circle Then
                prctrControl.BorderStyle = cboBorderStyle.SelectedIndex
            End If
        Next
    End Sub

    ''' <summary>
    ''' Acts only when Enter is pressed. The text is converted to the BorderWidth type at run time,
    ''' so it has to parse as a number.
    ''' </summary>
    Private Sub txtBorderWidth_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBorderWidth.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim prctrControl
                Dim prType As String
                For I = 0 To _PickBox.SelectedControls.Count - 1
                    prctrControl = GetControl(_PickBox.SelectedControls(I))
                    prType = prctrControl.GetType.ToString

                    If prType = _strType_Box OrElse prType = _strType_Circle Then
                        ' Non-numeric or empty text throws here. The empty Catch ignores the
                        ' error, but shapes earlier in the loop have already taken the new width.
                        prctrControl.BorderWidth = txtBorderWidth.Text
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works like the border width handler, but writes the text to CornerRadius after Enter is
    ''' pressed.
    ''' </summary>
    Private Sub txtConnerRadius_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConnerRadius.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim prctrControl
                Dim prType As String
                For I = 0 To _PickBox.SelectedControls.Count - 1
                    prctrControl = GetControl(_PickBox.SelectedControls(I))
                    prType = prctrControl.GetType.ToString

                    If prType = _strType_Box OrElse prType = _strType_Circle Then
                        ' A conversion failure stops the loop without any message, leaving the
                        ' earlier selected shapes updated and the later ones unchanged.
                        prctrControl.CornerRadius = txtConnerRadius.Text
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The selected index, from 0 for "None" to 5 for "Central", becomes FillGradientStyle on each
    ''' selected box or circle.
    ''' </summary>
    Private Sub cboGradientStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGradientStyle.SelectedIndexChanged
        For I = 0 To _PickBox.SelectedControls.Count - 1
            Dim prctrControl = GetControl(_PickBox.SelectedControls(I))
            Dim prType = prctrControl.GetType.ToString

            If prType = _strType_Box OrElse prType = _strType_Circle Then
                prctrControl.FillGradientStyle = cboGradientStyle.SelectedIndex
            End If
        Next
    End Sub

    ''' <summary>
    ''' Maps the list position to a fill value. Index 4 ("Cross") is sent as 4, index 53 ("Solid")
    ''' as -1 and index 54 ("Transparent") as -2.
    ''' </summary>
    Private Sub cbofillStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbofillStyle.SelectedIndexChanged
        Dim lngFill = cbofillStyle.SelectedIndex
        If lngFill = 53 Then
            lngFill = -1
        ElseIf lngFill = 54 Then
            lngFill = -2
        End If
        For I = 0 To _PickBox.SelectedControls.Count - 1
            Dim prctrControl = GetControl(_PickBox.SelectedControls(I))
            Dim prType = prctrControl.GetType.ToString

            If prType = _strType_Box OrElse prType = _strType_Circle Then
                prctrControl.FillStyle = lngFill
                ' Also copies the wrapper's Left into txtLocationX. With several shapes selected,
                ' the text box ends up showing the last matching one.
                txtLocationX.Text = _PickBox.SelectedControls(I).Left
            End If
        Next
    End Sub
End Class
