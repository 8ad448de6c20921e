' Draws one warehouse layout object from a layout DataRow and adds a label for a named layout
' object, both on the dashboard form. CreateRectangleNew sets the image and colours from the
' object type and live stock state, using getStatus_Layout and the ms_Location queries, then
' either adds the result to pnlWareHouse or ShapeContainer1 or copies its image onto an existing
' control. The form fields Box, objects and Count are shared state: a caller sets objects
' beforehand to refresh an existing control instead of adding a new one. Count goes up by one for
' each object drawn or label added.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports System.IO


Partial Public Class frmVRWH_DashBoard
    Inherits System.Windows.Forms.Form


#Region "Load layout and events"


    ''' <summary>
    ''' Builds a PictureBox for racks and a RectangleShape for the other object types, then styles
    ''' it from the row's columns. The row must supply LocationX/Y, SizeWidth/Height, BackColor and
    ''' BackGroundImageLayout, and non-rack rows also need the shape styling columns; a missing or
    ''' non-numeric value throws and goes to the caller.
    ''' </summary>
    Private Sub CreateRectangleNew(ByVal getData As DataRow)
        Try
            ' The user control is only a source of a ready-made shape for vertical braces; it is
            ' never added to the form here.
            Dim _ucBinTop_H As New ucBinTop_H

            ' Box is a form field, so the shape built here stays reachable after the call, and the
            ' Floor_load status labels are placed from its location.
            Box = New Microsoft.VisualBasic.PowerPacks.RectangleShape
            Dim lblUseSpace As System.Windows.Forms.Label = _ucBinTop_H.lblUseSpace
            lblUseSpace.Visible = False
            Dim _box As Microsoft.VisualBasic.PowerPacks.RectangleShape
            Dim _picLayout As PictureBox
            Dim _Label As System.Windows.Forms.Label
            Dim val As Integer = 1
            Dim msLocation As New ms_Location(ms_Location.enuOperation_Type.Execute)
            Dim picLayout As New PictureBox
            Dim Layout As String = getData.Item("Layout_Index").ToString
            Dim fullPath As String
            Dim nameControl As String
            Select Case Layout
                Case "0010000026060", "0010000026061"
                    nameControl = ""
            End Select


            ' Racks take an image that depends on their status. Braces take a fixed blue image.
            ' Other types get only a position at this point, and their look comes from the styling
            ' further down.
            Select Case getData.Item("ObjectType")
                Case "Rack_horizontal"
                    ' Status codes come from getStatus_Layout: 0 shutdown, 1 in use, 2 reserved, 3
                    ' blocked.
                    val = getStatus_Layout(getData.Item("Layout_Index").ToString)
                    Select Case val
                        Case 3
                            picLayout.BackgroundImage = My.Resources.top_blocked
                        Case 2
                            picLayout.BackgroundImage = My.Resources.top_resv
                        ' For an in-use rack, a full layout and an empty layout each have their
                        ' own image. Otherwise the used count chooses a numbered image file.
                        Case 1

                            If msLocation.isUSE_FULL(getData.Item("Layout_Index").ToString) Then
                                picLayout.BackgroundImage = My.Resources.top_used_full
                            ElseIf msLocation.isUSE_EMPTY(getData.Item("Layout_Index").ToString) Then
                                picLayout.BackgroundImage = My.Resources.top_empty
                            Else
                                ' val is reused here to hold the used count instead of the status
                                ' code. For example, a count of 4 loads Resources\top_used_4.png
                                ' under the startup folder. If that file is absent, the rack keeps
                                ' no background image.
                                val = msLocation.numLayout_Used(getData.Item("Layout_Index").ToString)
                                If val = 0 Then
                                    picLayout.BackgroundImage = My.Resources.top_empty
                                Else
                                    fullPath = Application.StartupPath & "\Resources\top_used_" & val & ".png"
                                    If File.Exists(fullPath) Then
                                        picLayout.BackgroundImage = Image.FromFile(fullPath)
                                    End If


                                End If
                            End If
                        Case 0
                            picLayout.BackgroundImage = My.Resources.top_shutdown
                    End Select

                    ' The string values are turned into Integer by implicit conversion, so
                    ' non-numeric columns throw at this point.
                    picLayout.Location = New Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)
                    picLayout.Size = New Size(getData.Item("SizeWidth").ToString, getData.Item("SizeHeight"))
                    picLayout.Name = getData.Item("Layout_Index")


                Case "Brace_horizontal"
                    Box.BackgroundImage = My.Resources.top_blue
                    Box.Location = New Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)
                ' Works the same as Rack_horizontal, but uses the vertical (topv) images for every
                ' state except the partly used one.
                Case "Rack_vertical"
                    val = getStatus_Layout(getData.Item("Layout_Index").ToString)
                    Select Case val
                        Case 3
                            picLayout.BackgroundImage = My.Resources.topv_blocked
                        Case 2
                            picLayout.BackgroundImage = My.Resources.topv_resv
                        Case 1

                            If msLocation.isUSE_FULL(getData.Item("Layout_Index").ToString) Then
                                picLayout.BackgroundImage = My.Resources.topv_used_full
                            ElseIf msLocation.isUSE_EMPTY(getData.Item("Layout_Index").ToString) Then
                                picLayout.BackgroundImage = My.Resources.topv_empty
                            Else
                                val = msLocation.numLayout_Used(getData.Item("Layout_Index").ToString)
                                If val = 0 Then
                                    picLayout.BackgroundImage = My.Resources.topv_empty
                                Else
                                    fullPath = Application.StartupPath & "\Resources\top_used_" & val & ".png"
                                    If File.Exists(fullPath) Then
                                        picLayout.BackgroundImage = Image.FromFile(fullPath)
                                    End If
                                End If
                            End If
                        Case 0
                            picLayout.BackgroundImage = My.Resources.topv_shutdown
                    End Select

                    picLayout.Location = New Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)
                    picLayout.Size = New Size(getData.Item("SizeWidth").ToString, getData.Item("SizeHeight"))
                    picLayout.Name = getData.Item("Layout_Index")


                ' Replaces the newly created Box with the user control's shape, so the vertical
                ' brace inherits that shape's existing settings before the row styling is applied.
                Case "Brace_vertical"
                    Box = _ucBinTop_H.RectangleShape1
                    Box.BackgroundImage = My.Resources.top_blue_v
                    Box.Location = New Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)
                ' Every other type, Floor_load included, is only placed here. Its colour and
                ' styling are set below.
                Case Else

                    Box.Location = New Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)

            End Select


            ' A floor load is coloured from its current stock. It is red when full, white when the
            ' quantity is 0, and the row's BackColor otherwise. It is black when the query returns
            ' no rows.
            If getData.Item("ObjectType") = "Floor_load" Then

                Dim objLocation As New ms_Location(ms_Location.enuOperation_Type.Execute)
                ' Only the first returned row is used, for Location_Index, Current_Qty and
                ' Action_Id.
                objLocation.SelectCurQtyByFloorloadLayoutIndex(getData.Item("Layout_Index").ToString)
                Dim dt As DataTable = objLocation.GetDataTable
                If dt.Rows.Count > 0 Then
                    If objLocation.isUSE_FULLLocation_DashBoard(dt.Rows(0).Item("Location_Index").ToString, getData.Item("Layout_Index").ToString) = True Then
                        Box.BackColor = Color.Red
                    ElseIf CInt(dt.Rows(0).Item("Current_Qty")) = 0 Then
                        Box.BackColor = Color.White
                    Else
                        Box.BackColor = Color.FromArgb(CInt(getData.Item("BackColor")))
                    End If
                    'Nếu floor load không ở trạng thái Ready thì hiển thị thêm những trạng thái khác.
                    If (dt.Rows(0).Item("Action_Id").ToString <> "1") Then
                        _Label = New System.Windows.Forms.Label
                        Dim strStatus As String = ""
                        ' Action_Id 0 shows "C", 2 shows "R" and 3 shows "B". Any other value
                        ' leaves the label text empty. Case 1 cannot be reached here, because
                        ' Action_Id "1" was already filtered out above.
                        Select Case CInt(dt.Rows(0).Item("Action_Id").ToString)
                            Case 0
                                strStatus = "C"
                            Case 1
                                strStatus = ""
                            Case 2
                                strStatus = "R"
                            Case 3
                                strStatus = "B"
                        End Select
                        _Label.Text = strStatus
                        _Label.Location = New Point(Box.Location.X + 2, Box.Location.Y + 2)
                        _Label.ForeColor = Color.Red
                        _Label.Size = New Size(15, 15)

                        ' One status label is kept per box position, keyed by X and Y joined by an
                        ' underscore. For example, (120, 45) gives "120_45". A later redraw reuses
                        ' that label instead of adding another.
                        Dim nameStatusBox As String = Box.Location.X.ToString + "_" + Box.Location.Y.ToString
                        If ShapeContainer1.Controls(nameStatusBox) Is Nothing Then
                            _Label.Name = nameStatusBox
                            ShapeContainer1.Controls.Add(_Label)
                        Else
                            ShapeContainer1.Controls(nameStatusBox).Visible = True
                            ShapeContainer1.Controls(nameStatusBox).Text = strStatus
                        End If
                    Else
                        ' When the floor load is back to Action_Id "1", the label at this position
                        ' is hidden, not removed, so the next status change can show it again.
                        Dim nameStatusBox As String = Box.Location.X.ToString + "_" + Box.Location.Y.ToString
                        If ShapeContainer1.Controls(nameStatusBox) Is Nothing Then
                        Else
                            ShapeContainer1.Controls(nameStatusBox).Visible = False
                        End If
                    End If

                Else
                    ' With no rows, the box is painted black, and no status label is added or
                    ' hidden.
                    Box.BackColor = Color.Black
                End If

            Else
                ' Racks are PictureBoxes, so the row's colour goes to picLayout, and Box is left
                ' alone.
                If getData.Item("ObjectType") = "Rack_horizontal" Or getData.Item("ObjectType") = "Rack_vertical" Then
                    picLayout.BackColor = Color.FromArgb(CInt(getData.Item("BackColor")))
                Else
                    Box.BackColor = Color.FromArgb(CInt(getData.Item("BackColor")))
                End If
            End If

            If getData.Item("ObjectType") = "Rack_horizontal" Or getData.Item("ObjectType") = "Rack_vertical" Then
                picLayout.Tag = getData.Item("Layout_Index")
                picLayout.Size = New Size(getData.Item("SizeWidth").ToString, getData.Item("SizeHeight"))
                picLayout.BackgroundImageLayout = CInt(getData.Item("BackGroundImageLayout"))
            Else


                ' Non-rack shapes take their name from ObjectName, while racks are named by
                ' Layout_Index. Both store Layout_Index in Tag, which the click handlers can read.
                Box.Name = getData.Item("ObjectName")
                Box.Tag = getData.Item("Layout_Index")
                Box.Size = New Size(getData.Item("SizeWidth").ToString, getData.Item("SizeHeight"))
                Box.BackgroundImageLayout = CInt(getData.Item("BackGroundImageLayout"))
                Box.BackStyle = CInt(getData.Item("BackStyle"))
                Box.BorderColor = Color.FromArgb(CInt(getData.Item("BorderColor")))
                Box.BorderStyle = CInt(getData.Item("BorderStyle"))
                Box.BorderWidth = CInt(getData.Item("BorderWidth"))
                Box.CornerRadius = CInt(getData.Item("CornerRadius"))
                Box.FillColor = Color.FromArgb(CInt(getData.Item("FillColor")))
                Box.FillGradientColor = Color.FromArgb(CInt(getData.Item("FillGradientColor")))
                Box.FillGradientStyle = CInt(getData.Item("FillGradientStyle"))
                Box.FillStyle = CInt(getData.Item("FillStyle"))
                Box.SelectionColor = Color.FromArgb(CInt(getData.Item("SelectionColor")))

            End If


            ' A JPG named after the Layout_Index in the layout image folder overrides Box's
            ' background, even when the row is a rack.
            If File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & getData.Item("Layout_Index") & ".jpg") Then
                Using fileImage As Image = Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & getData.Item("Layout_Index") & ".jpg")
                    ' Image.FromFile keeps its file open until disposed, so the image is copied
                    ' into a new Bitmap and the original is disposed by Using. This leaves the JPG
                    ' free to be replaced.
                    Box.BackgroundImage = New Bitmap(fileImage)
                End Using
            End If
            ' objects is Nothing on a first draw, so the new control is added to the form. When a
            ' caller has set objects to a control already on the form, only the background image
            ' is copied onto it, and the control built in this call is discarded.
            If objects Is Nothing Then
                Select Case getData.Item("ObjectType")
                    Case "Rack_horizontal"
                        Me.pnlWareHouse.Controls.Add(picLayout)
                    Case "Rack_vertical"
                        Me.pnlWareHouse.Controls.Add(picLayout)
                    Case Else
                        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Box})
                End Select
            Else
                ' The refresh works only if objects has the control type that matches the row: a
                ' PictureBox for racks and a RectangleShape for the others. If the type does not
                ' match, nothing is updated.
                Select Case getData.Item("ObjectType")
                    Case "Rack_horizontal"
                        If TypeOf (objects) Is PictureBox Then
                            _picLayout = CType(objects, PictureBox)
                            _picLayout.BackgroundImage = picLayout.BackgroundImage
                        End If
                    Case "Rack_vertical"
                        If TypeOf (objects) Is PictureBox Then
                            _picLayout = CType(objects, PictureBox)
                            _picLayout.BackgroundImage = picLayout.BackgroundImage
                        End If
                    Case Else
                        If TypeOf (objects) Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then
                            _box = CType(objects, Microsoft.VisualBasic.PowerPacks.RectangleShape)

                            ' Clearing the image first makes the shape take the newly assigned
                            ' one, even when the reference is the same.
                            _box.BackgroundImage = Nothing
                            _box.BackgroundImage = Box.BackgroundImage
                        End If
                End Select
                ' Resetting objects makes the next call add a new control unless the caller sets
                ' objects again.
                objects = Nothing
            End If

            ' Count goes up for every object processed, including braces and refreshes.
            Count = Count + 1

            ' Braces and rows of type "-1" stop here, so they never get click handlers.
            If getData.Item("ObjectType") = "-1" OrElse getData.Item("ObjectType") = "Brace_horizontal" OrElse getData.Item("ObjectType") = "Brace_vertical" Then
                Exit Sub
            End If


            ' Only floor loads and racks react to clicks. Both use the same shared handlers, which
            ' can tell objects apart by Tag.
            If getData.Item("ObjectType") = "Floor_load" Then
                AddHandler Box.DoubleClick, AddressOf OnDoubleClickControl
                AddHandler Box.MouseClick, AddressOf OnClickControl
            End If

            If getData.Item("ObjectType") = "Rack_vertical" Or getData.Item("ObjectType") = "Rack_horizontal" Then
                AddHandler picLayout.DoubleClick, AddressOf OnDoubleClickControl
                AddHandler picLayout.MouseClick, AddressOf OnClickControl
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first status found for the layout, checking 0, 3, 2 and 1 in that order.
    ''' Shutdown therefore beats blocked, blocked beats reserved, and reserved beats in use. For
    ''' example, a layout where chkLayout_Status reports both 3 and 2 returns 3.
    ''' </summary>
    Private Function getStatus_Layout(ByVal Layout_Index As String) As Integer
        Try
            ' val is only a local value. If none of the four checks is non-zero, the function name
            ' is never assigned, and the function returns the Integer default of 0, which the
            ' caller shows as shutdown.
            Dim val As Integer = 1
            Dim objLocation As New ms_Location(ms_Location.enuOperation_Type.Execute)
            If objLocation.chkLayout_Status(Layout_Index, 0) <> 0 Then
                val = 0
                getStatus_Layout = val
                Exit Function
            End If
            If objLocation.chkLayout_Status(Layout_Index, 3) <> 0 Then
                val = 3
                getStatus_Layout = val
                Exit Function
            End If

            If objLocation.chkLayout_Status(Layout_Index, 2) <> 0 Then
                val = 2
                getStatus_Layout = val
                Exit Function
            End If

            If objLocation.chkLayout_Status(Layout_Index, 1) <> 0 Then
                val = 1
                getStatus_Layout = val
                Exit Function
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Adds a black, auto-sized label with white text showing ObjectName at the row's position on
    ''' pnlWareHouse. The label is kept in the form field Label, so only the most recent one stays
    ''' referenced there.
    ''' </summary>
    Private Sub GenLabel(ByVal getData As DataRow)
        Try
            Label = New System.Windows.Forms.Label
            Label.AutoSize = True
            Label.BackColor = Color.Black
            Label.ForeColor = Color.White
            Label.Location = New Point(getData.Item("LocationX").ToString, getData.Item("LocationY").ToString)
            Label.Name = getData.Item("ObjectName")
            Label.Text = getData.Item("ObjectName")

            Label.BringToFront()
            Me.pnlWareHouse.Controls.Add(Label)
            ' Labels count toward the same Count as the drawn objects.
            Count += 1
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region


End Class
