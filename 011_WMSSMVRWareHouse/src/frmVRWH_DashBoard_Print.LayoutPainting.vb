' Draws one warehouse room's layout onto pnlWareHouse so it can be printed. PaintLayout clears the
' panel, loads a room background picture, reads the room's layout objects through ms_Layout and
' hands each row to a builder chosen by its ControlType. CreateRectangleNew uses getStatus_Layout
' and ms_Location occupancy queries to pick a rack picture. Racks are placed as ucBinTop_H user
' controls directly on the panel, while other rectangles and circles go into a fresh
' ShapeContainer1. The builders share the form fields Box, Circle, Label, ShapeContainer1 and
' Count, and PaintLayout must run first so that ShapeContainer1 and Count are reset.
Imports GarteMex

Partial Public Class frmVRWH_DashBoard_Print
    Inherits System.Windows.Forms.Form

#Region "SubForm Layout of Warehouse"
    ''' <summary>
    ''' The room and Warehouse arguments drive the object query, but the background file name comes
    ''' from the combo boxes' selected Description values, so the two must refer to the same room.
    ''' </summary>
    Private Sub PaintLayout(ByVal room As String, ByVal Warehouse As String)
        Try
            ' The controls are copied into an array before disposing them, because disposing a
            ' child also removes it from its parent's collection, and that would change the
            ' collection while it is being enumerated.
            Dim oldControls(pnlWareHouse.Controls.Count - 1) As System.Windows.Forms.Control
            pnlWareHouse.Controls.CopyTo(oldControls, 0)
            pnlWareHouse.Controls.Clear()
            For Each oldCtl As System.Windows.Forms.Control In oldControls
                oldCtl.Dispose()
            Next
            ' The old background is detached before it is disposed. An image from Image.FromFile
            ' keeps its file open until disposed, so this also releases the previous room picture.
            Dim oldBg As System.Drawing.Image = pnlWareHouse.BackgroundImage
            pnlWareHouse.BackgroundImage = Nothing
            If oldBg IsNot Nothing Then oldBg.Dispose()
            ' The file name is the prefix followed by the warehouse and room descriptions; for
            ' example "WH1" and "R2" give prefix & "WH1R2.jpg". If no such file exists, the panel
            ' has no background.
            If IO.File.Exists(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem("Description") & cboRoom.SelectedItem("Description") & ".jpg") Then
                pnlWareHouse.BackgroundImage = System.Drawing.Image.FromFile(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem("Description") & cboRoom.SelectedItem("Description") & ".jpg")
            End If

            ' In SEARCH mode, SelectAllObjectInLayout fills the object's table, and GetDataTable
            ' then returns it with one row per drawable object.
            Dim ms_ly As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            ms_ly.SelectAllObjectInLayout(room, Warehouse)

            Dim dt As New DataTable
            dt = ms_ly.GetDataTable
            '-------------------------------------------------------------
            ShapeContainer1 = New PowerPacks.ShapeContainer
            ShapeContainer1.Parent = Me.pnlWareHouse
            ShapeContainer1.Location = New System.Drawing.Point(0, 0)
            ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
            ShapeContainer1.Name = "ShapeContainer1"
            ShapeContainer1.Size = New System.Drawing.Size(787, 682)
            ShapeContainer1.TabIndex = 0
            ShapeContainer1.TabStop = False
            '-------------------------------------------------------------
            Count = 0
            For Each row As DataRow In dt.Rows
                ' Rows whose ControlType matches none of these cases are skipped without drawing
                ' anything.
                Select Case row("ControlType")
                    Case "RECTANGLE"
                        CreateRectangleNew(row)
                    Case "CIRCLE"
                        CreateCircle(row)
                    Case "TEXT"
                        CreateText(row)
                End Select
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Builds one rectangle row. Rack types are given a status picture and placed as a user
    ''' control, and every other type is styled as a plain shape in ShapeContainer1.
    ''' </summary>
    Private Sub CreateRectangleNew(ByVal getData As DataRow)
        Try
            ' A user control is created for every row, but it is added to the panel only for the
            ' two rack types.
            Dim ucBox As New ucBinTop_H
            Box = New PowerPacks.RectangleShape
            Dim _statusLayout As Integer
            ' This label shows how many positions are in use on a partly used rack. It starts
            ' hidden and is shown only in that case.
            Dim lblText = ucBox.lblUseSpace
            lblText.Visible = False
            Dim _statusLocation As Integer = 1

            Dim msLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            Select Case getData("ObjectType")
                Case "Rack_horizontal"
                    ' For racks, Box becomes the shape inside the user control, so all the styling
                    ' below applies to that inner shape.
                    Box = ucBox.RectangleShape1
                    Box.ContextMenuStrip = ctmConfigLocation
                    _statusLayout = getStatus_Layout(getData("Layout_Index").ToString)
                    Select Case _statusLayout
                        Case 3 '-- Blocked
                            Box.BackgroundImage = My.Resources.top_blocked
                        Case 2 '-- Reserved
                            Box.BackgroundImage = My.Resources.top_resv
                        Case 1 '-- Using 
                            ' Occupancy is tested in this order: full, then empty, then the count
                            ' of used positions. A count of 0 still shows the empty picture.
                            If msLocation.isUSE_FULL(getData("Layout_Index").ToString) Then
                                Box.BackgroundImage = My.Resources.top_used_full
                            ElseIf msLocation.isUSE_EMPTY(getData("Layout_Index").ToString) Then
                                Box.BackgroundImage = My.Resources.top_empty
                            Else
                                _statusLayout = msLocation.numLayout_Used(getData("Layout_Index").ToString)
                                If _statusLayout = 0 Then
                                    Box.BackgroundImage = My.Resources.top_empty
                                Else
                                    ' With a count of 4, the label shows "4" on the control's
                                    ' used_blank background instead of a picture on the shape.
                                    lblText.Text = _statusLayout
                                    lblText.Visible = True
                                    ucBox.BackgroundImage = My.Resources.top_used_blank
                                End If
                            End If

                        Case 0 '-- Empty
                            Box.BackgroundImage = My.Resources.top_shutdown
                    End Select

                    ' The coordinates are converted from the row's text values. The user control
                    ' is placed at these coordinates, while the inner shape's Location is not set
                    ' here.
                    ucBox.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
                    ucBox.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
                    ' The user control takes the Layout_Index as its name, while the inner shape
                    ' is named by ObjectName below.
                    ucBox.Name = getData("Layout_Index")

                Case "Brace_horizontal"
                    ' Braces get a fixed picture, with no status lookup and no context menu.
                    Box.BackgroundImage = My.Resources.top_blue
                    Box.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)

                Case "Rack_vertical"
                    Box = ucBox.RectangleShape1
                    Box.ContextMenuStrip = ctmConfigLocation
                    _statusLayout = getStatus_Layout(getData("Layout_Index").ToString)
                    Select Case _statusLayout
                        Case 3 '-- Blocked
                            Box.BackgroundImage = My.Resources.topv_blocked
                        Case 2 '-- Reserved
                            Box.BackgroundImage = My.Resources.topv_resv
                        Case 1 '-- Using
                            If msLocation.isUSE_FULL(getData("Layout_Index").ToString) Then
                                Box.BackgroundImage = My.Resources.topv_used_full
                            ElseIf msLocation.isUSE_EMPTY(getData("Layout_Index").ToString) Then
                                Box.BackgroundImage = My.Resources.topv_empty
                            Else
                                _statusLayout = msLocation.numLayout_Used(getData("Layout_Index").ToString)
                                If _statusLayout = 0 Then
                                    Box.BackgroundImage = My.Resources.topv_empty
                                Else
                                    lblText.Text = _statusLayout
                                    lblText.Visible = True
                                    ucBox.BackgroundImage = My.Resources.topv_used_blank
                                End If


                            End If
                        Case 0 '-- Empty
                            Box.BackgroundImage = My.Resources.topv_shutdown
                    End Select

                    ucBox.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
                    ucBox.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
                    ucBox.Name = getData("Layout_Index")

                Case "Brace_vertical"
                    Box.BackgroundImage = My.Resources.top_blue_v
                    Box.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
                Case Else
                    Box.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
            End Select

            ' Floor_load falls to Case Else above, so it gets only a location there. Its colour
            ' depends on stock: white when Current_Qty is 0, the row's colour when it is nonzero,
            ' and black when no row is found.
            If getData("ObjectType") = "Floor_load" Then
                Dim _dt As DataTable
                Dim objLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
                objLocation.SelectCurQtyByFloorloadLayoutIndex(getData("Layout_Index").ToString)
                _dt = objLocation.GetDataTable
                If _dt.Rows.Count > 0 Then
                    If CInt(_dt.Rows(0)("Current_Qty")) = 0 Then
                        Box.BackColor = System.Drawing.Color.White
                    Else
                        Box.BackColor = System.Drawing.Color.FromArgb(getData("BackColor"))
                    End If
                Else
                    Box.BackColor = System.Drawing.Color.Black
                End If


            Else
                ' BackColor and the other colour columns are stored as ARGB integers.
                Box.BackColor = System.Drawing.Color.FromArgb(getData("BackColor"))
            End If

            Box.Name = getData("ObjectName")
            Box.Tag = getData("Layout_Index")
            Box.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))

            ' The numeric columns are assigned to the shape's enum properties through implicit
            ' conversion.
            Box.BackgroundImageLayout = getData("BackGroundImageLayout")
            Box.BackStyle = getData("BackStyle")
            Box.BorderColor = System.Drawing.Color.FromArgb(getData("BorderColor"))
            Box.BorderStyle = getData("BorderStyle")
            Box.BorderWidth = getData("BorderWidth")
            Box.CornerRadius = getData("CornerRadius")

            Box.FillColor = System.Drawing.Color.FromArgb(getData("FillColor"))
            Box.FillGradientColor = System.Drawing.Color.FromArgb(getData("FillGradientColor"))
            Box.FillGradientStyle = getData("FillGradientStyle")
            Box.FillStyle = getData("FillStyle")
            Box.SelectionColor = System.Drawing.Color.FromArgb(getData("SelectionColor"))


            ' A per-object picture named after the Layout_Index replaces any status picture set
            ' above. The copy into a new Bitmap inside Using lets the file be released straight
            ' away.
            If IO.File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg") Then
                Using fileImg As System.Drawing.Image = System.Drawing.Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg")
                    Box.BackgroundImage = New System.Drawing.Bitmap(fileImg)
                End Using
            End If
            ' The rack's shape stays inside its user control, and only non-rack shapes are added
            ' to the shared container.
            Select Case getData("ObjectType")
                Case "Rack_horizontal", "Rack_vertical"
                    Me.pnlWareHouse.Controls.Add(ucBox)
                Case Else
                    ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Box})
            End Select


            Count += 1

            ' Only the two rack types and Floor_load get click handlers. Objects typed "-1" and
            ' braces do not respond to clicks.
            If getData("ObjectType") = "-1" Then
            ElseIf getData("ObjectType") = "Brace_horizontal" Then
            ElseIf getData("ObjectType") = "Brace_vertical" Then
            ElseIf getData("ObjectType") = "Rack_horizontal" _
                   Or getData("ObjectType") = "Rack_vertical" _
                   Or getData("ObjectType") = "Floor_load" Then
                    AddHandler Box.DoubleClick, AddressOf OnDoubleClickControl
                    AddHandler Box.MouseClick, AddressOf OnClickControl
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Checks the statuses in priority order 3 (Blocked), 2 (Reserved), 1 (Using), 0 (Empty) and
    ''' returns the first one whose check is nonzero. For example, if both 3 and 1 are set, it
    ''' returns 3. If none is set, it returns the used-position count, which callers then match
    ''' against 0 to 3; a count such as 5 matches no case, so no status picture is set.
    ''' </summary>
    Private Function getStatus_Layout(ByVal Layout_Index As String) As Integer
        Try
            Dim _statusLocation As Integer = 1
            Dim _ms_LO As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
            '----------------------------------------------------------------------------------------------------------------------------------------------'
            '-----------------------------------------Check Condition for status layout  BLOCK , RESERVED ,EMPTY, USE--------------------------------------' 
            '----------------------------------------------------------------------------------------------------------------------------------------------'
            If _ms_LO.chkLayout_Status(Layout_Index, 3) <> 0 Then
                _statusLocation = 3
                Return _statusLocation
            ElseIf _ms_LO.chkLayout_Status(Layout_Index, 2) <> 0 Then
                _statusLocation = 2
                Return _statusLocation
            ElseIf _ms_LO.chkLayout_Status(Layout_Index, 1) <> 0 Then
                _statusLocation = 1
                Return _statusLocation
            ElseIf _ms_LO.chkLayout_Status(Layout_Index, 0) <> 0 Then
                _statusLocation = 0
                Return _statusLocation
            Else
                _statusLocation = _ms_LO.numLayout_Used(Layout_Index)
                Return _statusLocation
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Creates a white-on-black label with the ObjectName at the row's coordinates and adds it
    ''' straight to the panel rather than to ShapeContainer1.
    ''' </summary>
    Private Sub GenLabel(ByVal getData As DataRow)
        Try
            Label = New System.Windows.Forms.Label()
            Label.AutoSize = True
            Label.BackColor = System.Drawing.Color.Black
            Label.ForeColor = System.Drawing.Color.White
            Label.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
            Label.Name = getData("ObjectName")
            Label.Text = getData("ObjectName")
            Label.BringToFront()
            Me.pnlWareHouse.Controls.Add(Label)
            Count = Count + 1
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds an oval from the row in the same way as the plain rectangles. The border colour is
    ''' always DimGray and ignores the row's BorderColor.
    ''' </summary>
    Private Sub CreateCircle(ByVal getData As DataRow)
        Try
            Circle = New PowerPacks.OvalShape
            Circle.Location = New System.Drawing.Point(getData("LocationX").ToString, getData("LocationY").ToString)
            Circle.Name = getData("ObjectName")
            Circle.Tag = getData("Layout_Index")
            Circle.Size = New System.Drawing.Size(getData("SizeWidth").ToString, getData("SizeHeight"))
            Circle.BackColor = System.Drawing.Color.FromArgb(getData("BackColor"))
            Circle.BackgroundImageLayout = getData("BackGroundImageLayout")
            Circle.BackStyle = getData("BackStyle")
            Circle.BorderColor = System.Drawing.Color.DimGray
            Circle.BorderStyle = getData("BorderStyle")
            Circle.BorderWidth = getData("BorderWidth")
            Circle.FillColor = System.Drawing.Color.FromArgb(getData("FillColor"))
            Circle.FillGradientColor = System.Drawing.Color.FromArgb(getData("FillGradientColor"))
            Circle.FillGradientStyle = getData("FillGradientStyle")
            Circle.FillStyle = getData("FillStyle")
            Circle.SelectionColor = System.Drawing.Color.FromArgb(getData("SelectionColor"))
            ' As with rectangles, a picture named after the Layout_Index is copied into a Bitmap
            ' so the file is not held open.
            If IO.File.Exists(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg") Then
                Using fileImg As System.Drawing.Image = System.Drawing.Image.FromFile(_DEFAULT_IMAGE_PATH_LAYOUT & getData("Layout_Index") & ".jpg")
                    Circle.BackgroundImage = New System.Drawing.Bitmap(fileImg)
                End Using
            End If

            ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Circle})
            Count += 1
            ' Every circle gets the click handlers, whatever its ObjectType.
            AddHandler Circle.DoubleClick, AddressOf OnDoubleClickControl
            AddHandler Circle.MouseClick, AddressOf OnClickControl
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region
End Class
