' Lets the user edit the layout of a warehouse room, drawn as shapes and text controls on
' pnlLayout, and store it. Enter in the position and size boxes moves or resizes the first control
' selected in _PickBox, and the colour buttons recolour the selected text controls. Adding bins
' opens frmCreateMatrix_Location with the chosen warehouse, room and a layout index, then reloads
' grdBin with the locations of that index. Saving turns each panel control into an ms_Layout
' record, deletes the room's stored layout and writes the new list.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master_DataLayer
Imports System.Drawing.Drawing2D, System.Drawing, System.IO, System.Xml, System.String, System.Security.Cryptography
Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

    '=========================================================================================
    '== Các biến trong form 
    '=========================================================================================
#Region "Private variable"
#End Region
#Region "setup layout"
    ''' <summary>
    ''' On Enter, the typed text is assigned late-bound to Left of the first selected control. Any
    ''' exception, such as no selection or non-numeric text, is swallowed and the control stays
    ''' where it was.
    ''' </summary>
    Private Sub txtLocationX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLocationX.KeyDown
        Dim oObject
        Try
            If e.KeyCode = Keys.Enter Then
                oObject = _PickBox.SelectedControls(0)
                oObject.Left = txtLocationX.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same as the X handler, but sets Top of the first selected control.
    ''' </summary>
    Private Sub txtLocationY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLocationY.KeyDown
        Dim oObject
        Try
            If e.KeyCode = Keys.Enter Then
                oObject = _PickBox.SelectedControls(0)
                oObject.Top = txtLocationY.Text
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same pattern, setting Width of the first selected control from the typed text.
    ''' </summary>
    Private Sub txtWidth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWidth.KeyDown
        Dim oObject
        Try
            If e.KeyCode = Keys.Enter Then
                oObject = _PickBox.SelectedControls(0)
                oObject.Width = txtWidth.Text
            End If
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Same pattern, setting Height of the first selected control from the typed text.
    ''' </summary>
    Private Sub txtHeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHeight.KeyDown
        Dim oObject
        Try
            If e.KeyCode = Keys.Enter Then
                oObject = _PickBox.SelectedControls(0)
                oObject.Height = txtHeight.Text
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Cancelling the dialog changes nothing. On OK the swatch shows the colour, and each selected
    ''' control is recoloured only if GetControl gives a TextBox.
    ''' </summary>
    Private Sub btnFontColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontColor.Click
        Dim MyObject

        Dim bState As Boolean
        Dim strName As String
        Dim i As Integer

        bState = cdColor.ShowDialog() = Windows.Forms.DialogResult.OK
        If bState Then
            txtFontColor.BackColor = cdColor.Color
            For i = 0 To _PickBox.SelectedControls.Count - 1
                MyObject = GetControl(_PickBox.SelectedControls(i))
                strName = MyObject.GetType.ToString
                ' Runtime type names are compared, so only an exact TextBox matches and shapes
                ' keep their colours.
                If strName = GetType(TextBox).ToString Then
                    MyObject.ForeColor = cdColor.Color
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Same as the font colour button, but sets BackColor of the selected text controls.
    ''' </summary>
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        Dim MyObject
        Dim bState As Boolean
        Dim strName As String
        Dim i As Integer

        bState = cdColor.ShowDialog() = Windows.Forms.DialogResult.OK
        If bState Then
            txtColor.BackColor = cdColor.Color
            For i = 0 To _PickBox.SelectedControls.Count - 1
                MyObject = GetControl(_PickBox.SelectedControls(i))
                strName = MyObject.GetType.ToString
                If strName = GetType(TextBox).ToString Then
                    MyObject.BackColor = cdColor.Color
                End If
            Next

        End If
    End Sub
#End Region
    ''' <summary>
    ''' An empty grid means a new layout, so a fresh index is taken from the "Layout_Index" counter.
    ''' Otherwise the index already held in _Layout_Index must be reused, and if it is blank the
    ''' user gets message 300051 and nothing opens.
    ''' </summary>
    Private Sub tsBtnAdd_Bin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBtnAdd_Bin.Click
        Try
            Dim f As New frmCreateMatrix_Location

            ' SelectedValue.ToString throws when no warehouse or room is chosen. The Catch below
            ' shows that as an error message.
            f.WareHouse_Index = cboWareHouse.SelectedValue.ToString
            f.Room_Index = cboRoom.SelectedValue.ToString
            If grdBin.RowCount = 0 Then
                Dim oPrimary_AutoNumber As New Sy_AutoNumber
                f.Layout_Index = oPrimary_AutoNumber.getSys_Value("Layout_Index")
                oPrimary_AutoNumber = Nothing
            Else
                If _Layout_Index = "" Then
                    W_Language.W_MSG_Information_ByIndex("300051")
                    Exit Sub
                Else
                    f.Layout_Index = _Layout_Index
                End If
            End If
            f.ShowDialog()
            ' The index is read back after the dialog closes, so any value the dialog set becomes
            ' the current layout index.
            _Layout_Index = f.Layout_Index
            ' In GetProInsert a control's Tag becomes its Layout_Index, so tmpObject is saved
            ' under this index.
            tmpObject.tag = _Layout_Index
            seachLocation_Layout(_Layout_Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub SaveLocation_Layout()

        Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Loads the locations of the given layout index and binds the resulting table to grdBin.
    ''' Errors go back to the caller, which shows them.
    ''' </summary>
    Private Sub seachLocation_Layout(ByVal pLayout_Index As String)
        Try
            Dim oLocation As New ms_Location(ms_Location.enuOperation_Type.Search)
            oLocation.SearchLocation_Layout(pLayout_Index)
            grdBin.DataSource = oLocation.GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A new warehouse reloads its room list. Any error is shown as a message, not raised.
    ''' </summary>
    Private Sub cboWareHouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWareHouse.SelectedIndexChanged
        Try
            LoadRoom()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A new room redraws the panel. Note that PaintLayout takes the room first and the warehouse
    ''' second.
    ''' </summary>
    Private Sub cboRoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoom.SelectedIndexChanged
        Try
            PaintLayout(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    '=========================================================================================
    '== Khai báo các sự kiện của nút lệnh
    '=========================================================================================
#Region "Private sub"
    ''' <summary>
    ''' Only the panel's direct child controls are saved. Errors from the save are shown here.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Try
            GetProInsert(pnlLayout.Controls)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Builds one ms_Layout record for each panel control not tagged "Around". It then deletes the
    ''' stored layout of the selected room and warehouse and saves the list, so the saved rows
    ''' replace the room's layout.
    ''' </summary>
    Private Sub GetProInsert(ByVal Allcontrols As Windows.Forms.Control.ControlCollection)
        Try
            ' i and j start at 0 and can only decrease, so they end as the most negative X and Y,
            ' or 0. Controls at positive positions are not shifted.
            Dim i As Integer = 0
            Dim j As Integer = 0
            For Each o As Windows.Forms.Control In Allcontrols
                If o.Location.X < i Then i = o.Location.X
                If o.Location.Y < j Then j = o.Location.Y
            Next
            ' Only X gets an extra margin. Example: controls at X -30 and 50 give i = -130, so
            ' they are saved at 100 and 180. With Y -20 the smallest, j = -20, so that control is
            ' saved at Y 0.
            If i < 0 Then i = i - 100
            Dim MyObjects_Layout As New List(Of ms_Layout)
            Dim oReturn As New ms_Layout(ms_Layout.enuOperation_Type.ADDNEW, MyObjects_Layout)
            For Each o As Windows.Forms.Control In Allcontrols
                Dim MyControl = GetControl(o)
                Dim strTag = ""
                If Not o.Tag Is Nothing Then
                    strTag = o.Tag.ToString
                End If
                ' Controls tagged "Around" are skipped and never stored.
                If strTag = "Around" Then
                Else
                    Dim obj_Layout As New ms_Layout
                    ' Layer defaults to 0, and only boxes and circles overwrite it.
                    obj_Layout.Layer = 0
                    Dim strType As String = MyControl.GetType.ToString
                    ' The kind of control is chosen by comparing type names with the form's
                    ' type-name fields. Boxes also keep Split and CornerRadius. Controls of any
                    ' other type get only the common fields filled after this If.
                    If strType = _strType_Box Then

                        obj_Layout.BackStyle = MyControl.BackStyle
                        obj_Layout.FillColor = MyControl.FillColor.ToArgb
                        obj_Layout.FillGradientColor = MyControl.FillGradientColor.ToArgb
                        obj_Layout.FillGradientStyle = MyControl.FillGradientStyle
                        obj_Layout.FillStyle = MyControl.FillStyle
                        obj_Layout.SelectionColor = MyControl.SelectionColor.ToArgb
                        obj_Layout.BorderColor = MyControl.BorderColor.ToArgb
                        obj_Layout.BorderWidth = MyControl.BorderWidth
                        obj_Layout.ControlType = CType(o, ucBox).ControlBoxType
                        obj_Layout.ObjectName = CType(o, ucBox).ObjectBoxName
                        obj_Layout.ObjectType = CType(o, ucBox).ObjectBoxType
                        obj_Layout.Split = CType(o, ucBox).Split
                        obj_Layout.CornerRadius = MyControl.CornerRadius.ToString
                        obj_Layout.Layer = CType(o, ucBox).Layer
                    ElseIf strType = _strType_Circle Then
                        obj_Layout.BackStyle = MyControl.BackStyle
                        obj_Layout.FillColor = MyControl.FillColor.ToArgb
                        obj_Layout.FillGradientColor = MyControl.FillGradientColor.ToArgb
                        obj_Layout.FillGradientStyle = MyControl.FillGradientStyle
                        obj_Layout.FillStyle = MyControl.FillStyle
                        obj_Layout.SelectionColor = MyControl.SelectionColor.ToArgb
                        obj_Layout.BorderColor = MyControl.BorderColor.ToArgb
                        obj_Layout.BorderWidth = MyControl.BorderWidth
                        obj_Layout.ControlType = CType(o, ucCircle).ControlCircleType
                        obj_Layout.ObjectName = CType(o, ucCircle).ObjectCircleName
                        obj_Layout.ObjectType = CType(o, ucCircle).ObjectCircleType
                        obj_Layout.Layer = CType(o, ucCircle).Layer
                    ElseIf strType = _strType_Text Then
                        ' For text, ForeColor is stored in FillColor and the font is broken into
                        ' separate fields so it can be rebuilt. ControlType is always "TEXT".
                        obj_Layout.FillColor = CType(MyControl, TextBox).ForeColor.ToArgb
                        obj_Layout.FontName = CType(MyControl, TextBox).Font.Name
                        obj_Layout.FontSize = CType(MyControl, TextBox).Font.Size
                        obj_Layout.FontUnit = CType(MyControl, TextBox).Font.Unit
                        obj_Layout.FontBold = CType(MyControl, TextBox).Font.Bold
                        obj_Layout.FontGdiCharSet = CType(MyControl, TextBox).Font.GdiCharSet
                        obj_Layout.FontGdiVerticalFont = CType(MyControl, TextBox).Font.GdiVerticalFont
                        obj_Layout.FontItalic = CType(MyControl, TextBox).Font.Italic
                        obj_Layout.FontStrikeOut = CType(MyControl, TextBox).Font.Strikeout
                        obj_Layout.FontUnderLine = CType(MyControl, TextBox).Font.Underline
                        obj_Layout.Text = MyControl.Text
                        obj_Layout.ControlType = "TEXT"
                    End If
                    obj_Layout.BackColor = MyControl.BackColor.ToArgb
                    ' The Tag also names the background image. For example, a Tag of "L01" gives
                    ' "L01.jpg", and no Tag gives an empty name.
                    If strTag = "" Then
                        obj_Layout.BackGroundImage = ""
                    Else
                        obj_Layout.BackGroundImage = strTag & ".jpg"

                    End If

                    obj_Layout.BackGroundImageLayout = MyControl.BackgroundImageLayout
                    obj_Layout.BorderStyle = MyControl.BorderStyle
                    ' Saved positions are shifted by the offsets found above, so a control left of
                    ' or above the panel origin is stored at a non-negative position.
                    obj_Layout.LocationX = o.Location.X - i
                    obj_Layout.LocationY = o.Location.Y - j
                    obj_Layout.SizeHeight = o.Height
                    obj_Layout.SizeWidth = o.Width
                    ' Every record is stamped with the warehouse and room currently selected,
                    ' which throws if either is empty.
                    obj_Layout.Warehouse_Index = cboWareHouse.SelectedValue.ToString
                    obj_Layout.Room_Index = cboRoom.SelectedValue.ToString
                    ' An untagged control takes a new number from the counter, one per control. A
                    ' tagged control reuses its Tag as the index.
                    If o.Tag Is Nothing Then
                        Dim oPrimary_AutoNumber As New Sy_AutoNumber
                        obj_Layout.Layout_Index = oPrimary_AutoNumber.getSys_Value("Layout_Index")
                    Else
                        obj_Layout.Layout_Index = o.Tag.ToString
                    End If
                    MyObjects_Layout.Add(obj_Layout)
                End If
            Next
            ' Rebuilt from the filled list, so the instance created before the loop is not the one
            ' saved.
            oReturn = New ms_Layout(ms_Layout.enuOperation_Type.ADDNEW, MyObjects_Layout)
            ' The delete runs before SaveData, so the room's old rows are gone before the new ones
            ' are written.
            oReturn.DELETE_LAYOUT(cboRoom.SelectedValue, cboWareHouse.SelectedValue)
            ' A non-empty SaveData result shows message 1, and an empty one shows message 2.
            If oReturn.SaveData <> "" Then
                W_Language.W_MSG_Information_ByIndex(1)
            Else
                W_Language.W_MSG_Information_ByIndex(2)
            End If
        Catch ex As Exception
            ' Rethrown so that mnuSave_Click shows the error message.
            Throw ex
        End Try
    End Sub
#End Region
End Class
