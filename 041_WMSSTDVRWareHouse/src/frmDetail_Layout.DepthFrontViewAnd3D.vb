' Builds the warehouse rack drawings on the form's left panel from location data queried through
' ms_Location. The 2D routine clears old labels and shapes and fills the depth selector tscbo. It
' then lays out each depth's bins as horizontal lines, one per level, stacked upward and split
' into groups by thin blue separator bars, with labels from GENLable. The 3D routine fills the
' same selector and places every bin of every depth using offsets read from TextBox1 to TextBox5,
' giving an oblique layered view. Both routines do nothing unless WhLayoutIndex is non-empty, and
' both attach Mybin_MouseEnter and Mybin_MouseClick to each bin they create.
Imports WMS_STD_Master_Datalayer

Partial Public Class frmDetail_Layout
    Inherits System.Windows.Forms.Form

    Private Sub GetMatrix2DDepthToBeRackBinByLockV2()
        ' Removes and disposes every Label left in Panel1 by an earlier drawing. The For bound is
        ' evaluated only once, so after each removal _db is refreshed and the i <= _db guard skips
        ' indexes past the shrunken end. The i - 1 step revisits the slot that the next control
        ' has shifted into.
        Dim _db As Integer = Me.SplitContainer1.Panel1.Controls.Count - 1
        For i As Integer = 0 To _db
            If i <= _db Then
                If TypeOf (Me.SplitContainer1.Panel1.Controls.Item(i)) Is Label Then
                    Dim oldLabel As Control = Me.SplitContainer1.Panel1.Controls.Item(i)
                    Me.SplitContainer1.Panel1.Controls.RemoveAt(i)
                    oldLabel.Dispose()
                    _db = Me.SplitContainer1.Panel1.Controls.Count - 1
                    i = i - 1

                End If
            End If

        Next
        ' Clears bins and separator bars from earlier drawings; labels were removed above because
        ' they live in Panel1's Controls, not in the ShapeContainer.
        Me.ShapeContainer.Shapes.Clear()
        If WhLayoutIndex <> "" Then
            Dim db1 As New ms_Location(ms_Location.enuOperation_Type.enuSelect)
            ' Only the first row of this result is read. MaxLevel decides which level gets the
            ' top-style separators below, and maxRow is overwritten for each depth later on.
            db1.Select3dMaxToBeRackByLock(_WhLock, _WhRoomIndex, _WareHouseIndex)
            Dim dt As DataTable = db1.GetDataTable
            maxRow = dt.Rows(0)("MaxRow")
            Dim dblv, dbd As Integer
            dblv = dt.Rows(0)("MaxLevel")
            dbd = dt.Rows(0)("maxDepth")
            db1.SelectDepthToBeRackByLock(_WhLock, _WhRoomIndex, _WareHouseIndex)
            Dim dtd As DataTable = db1.GetDataTable
            ' Binding the depth list and selecting index 0 makes the first depth the
            ' SelectedValue. Every shape below is compared against that value to decide whether it
            ' is visible.
            Me.tscbo.ComboBox.DataSource = Nothing
            Me.tscbo.ComboBox.DisplayMember = "Depth"
            Me.tscbo.ComboBox.ValueMember = "Depth"
            Me.tscbo.ComboBox.DataSource = dtd
            Me.tscbo.ComboBox.SelectedIndex = 0

            ' The starting x is 30 px when Panel2 is shown or when the query's MaxRow exceeds 12,
            ' and otherwise a third of the panel width. The starting y is two thirds down the
            ' panel, and the lines for higher levels go upward from there.
            Dim bW As Integer = 10
            If Not Me.SplitContainer1.Panel2Collapsed Then
                bW = 30
            Else
                If maxRow > 12 Then
                    bW = 30
                Else
                    bW = Me.SplitContainer1.Panel1.Width / 3
                End If
            End If
            Dim bh As Integer = Me.SplitContainer1.Panel1.Height * (2 / 3)
            Dim bw1 As Integer = bW
            Dim bh1 As Integer = bh
            Dim sortAsc As Boolean
            sortAsc = True
            ' Each depth starts from the same origin, so its shapes overlap those of other depths
            ' and only the selected depth's shapes are visible. Labels are added for every depth
            ' regardless.
            For Each dr_2DaptD As DataRow In dtd.Rows
                bw1 = bW
                bh1 = bh
                ' The lock's sort direction is passed to the per-depth query, so the order of bins
                ' along each line follows it.
                sortAsc = db1.getSortAsc_Lock(_WhLock, _WhRoomIndex, _WareHouseIndex)
                db1.Select2DToBeRackByDepthV2(_WhLock, dr_2DaptD("Depth"), _WhRoomIndex, _WareHouseIndex, sortAsc)
                Dim dt2d As DataTable = db1.GetDataTable
                Dim iCnt As Integer = 1
                Dim ilvCnt As Integer = 0
                Dim istay As Integer = 1
                ' Summing Level over rows with Level = 1 counts the level-1 bins; for example, 6
                ' such rows sum to 6. That count becomes maxRow, the number of bins expected on
                ' every level line, which assumes rows arrive grouped by level with equal counts.
                Dim Ilast As Integer = dt2d.Compute("sum(Level)", "Level =1 ")
                maxRow = Ilast
                Dim out_leve As Integer = 1
                For Each dr2d As DataRow In dt2d.Rows
                    ' Split is the group size within a line. ilvCnt counts bins in the current
                    ' group and restarts at 1 when the level changes.
                    istay = dr2d("Split")
                    ilvCnt = ilvCnt + 1
                    If out_leve <> CInt(dr2d("Level")) Then
                        ilvCnt = 1
                    End If
                    out_leve = CInt(dr2d("Level"))
                    ' The first bin of a line gets a leading separator, using the top variant only
                    ' on the highest level when that level is not 1. The level number is labelled
                    ' 20 px to the left of the separator.
                    If iCnt = 1 Then
                        If CInt(dr2d("Level")) = dblv And CInt(dr2d("Level")) <> 1 Then
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue_top, dr_2DaptD("Depth"))
                            Bin2D.Location = New Point(bw1, bh1)
                            GENLable(bw1 - 20, bh1, dr2d("Level"), "top")
                            bw1 = bw1 + 4
                            If dr_2DaptD("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin2D})

                        Else
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue, dr_2DaptD("Depth"))
                            Bin2D.Location = New Point(bw1, bh1)
                            GENLable(bw1 - 20, bh1, dr2d("Level"), "top")
                            bw1 = bw1 + 4
                            If dr_2DaptD("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin2D})

                        End If
                    End If

                    ' Level-1 bins use the no-rack style and get their Row printed beneath them;
                    ' higher levels use the rack style and get no row label. Each bin advances x
                    ' by 30 px. The fill value is Current_Qty / Max_Qty * 100, so 25 of 50 gives
                    ' 50.
                    If CInt(dr2d("Level")) = 1 Then
                        Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_NoRack, dr2d("Action_Id"), dr2d("Location_Index"), dr2d("Row"), dr_2DaptD("Depth"), dr2d("Level"), (CDbl(dr2d("Current_Qty")) / CDbl(dr2d("Max_Qty"))) * 100)
                        Bin2D.Location = New Point(bw1, bh1)
                        Bin2D.Name = "name"
                        Bin2D.Row = dr2d("Row")
                        Bin2D.Level = dr2d("Level")
                        Bin2D.Depth = dr2d("Depth")
                        Bin2D.Current_Qty = dr2d("Current_Qty") / CDbl(dr2d("Max_Qty")) * 100
                        Bin2D.Location_Index = dr2d("Location_Index")
                        Bin2D.Location_Alias = dr2d("Location_Alias")
                        Bin2D.Action_Id = dr2d("Action_Id")
                        GENLable(bw1, bh1 + Bin2D.Height, Bin2D.Row, "")
                        bw1 = bw1 + 30
                        If dr_2DaptD("Depth") = tscbo.ComboBox.SelectedValue Then
                            Bin2D.Visible = True
                        Else
                            Bin2D.Visible = False
                        End If
                        Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin2D})
                        AddHandler Bin2D.MouseEnter, AddressOf Mybin_MouseEnter
                        AddHandler Bin2D.MouseClick, AddressOf Mybin_MouseClick
                    Else
                        Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_WithRack, dr2d("Action_Id"), dr2d("Location_Index"), dr2d("Row"), dr_2DaptD("Depth"), dr2d("Level"), (CDbl(dr2d("Current_Qty")) / CDbl(dr2d("Max_Qty"))) * 100)
                        Bin2D.Location = New Point(bw1, bh1)
                        Bin2D.Name = "name"
                        Bin2D.Row = dr2d("Row")
                        Bin2D.Level = dr2d("Level")
                        Bin2D.Depth = dr2d("Depth")
                        Bin2D.Current_Qty = dr2d("Current_Qty") / CDbl(dr2d("Max_Qty")) * 100
                        Bin2D.Location_Index = dr2d("Location_Index")
                        Bin2D.Location_Alias = dr2d("Location_Alias")
                        Bin2D.Action_Id = dr2d("Action_Id")
                        bw1 = bw1 + 30
                        If dr_2DaptD("Depth") = tscbo.ComboBox.SelectedValue Then
                            Bin2D.Visible = True
                        Else
                            Bin2D.Visible = False
                        End If
                        Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin2D})
                        AddHandler Bin2D.MouseEnter, AddressOf Mybin_MouseEnter
                        AddHandler Bin2D.MouseClick, AddressOf Mybin_MouseClick
                    End If

                    ' After Split bins a separator closes the group. With maxRow 6, Split 3 and bW
                    ' 30, the trace is: separator at 30, bins at 34, 64 and 94, separator at 124,
                    ' and bins at 128, 158 and 188. This separator is then placed at 218 without
                    ' advancing, because iCnt equals maxRow, and the end-of-line separator follows
                    ' at the same x.
                    If istay = ilvCnt Then
                        ilvCnt = 0
                        If CInt(dr2d("Level")) = dblv And CInt(dr2d("Level")) <> 1 Then
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue_top, dr_2DaptD("Depth"))
                            Bin2D.Location = New Point(bw1, bh1)
                            If iCnt <> maxRow Then
                                bw1 = bw1 + 4
                            End If
                            If dr_2DaptD("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin2D})
                        Else
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue, dr_2DaptD("Depth"))
                            Bin2D.Location = New Point(bw1, bh1)
                            If iCnt <> maxRow Then
                                bw1 = bw1 + 4
                            End If
                            If dr_2DaptD("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin2D})
                        End If
                    End If


                    ' Closes every line with a trailing separator, whatever the grouping.
                    If iCnt = maxRow Then
                        If CInt(dr2d("Level")) = dblv And CInt(dr2d("Level")) <> 1 Then
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue_top, dr_2DaptD("Depth"))
                            Bin2D.Location = New Point(bw1, bh1)
                            bw1 = bw1 + 4
                            If dr_2DaptD("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin2D})
                        Else
                            Bin2D = New ucBin2D(ucBin2D.RType.Type_2D_blue, dr_2DaptD("Depth"))
                            Bin2D.Location = New Point(bw1, bh1)
                            bw1 = bw1 + 4
                            If dr_2DaptD("Depth") = tscbo.ComboBox.SelectedValue Then
                                Bin2D.Visible = True
                            Else
                                Bin2D.Visible = False
                            End If
                            Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin2D})
                        End If
                    End If
                    ' On level 1's last bin, a blank label of row-label size is placed 30 px left
                    ' of the current x.
                    If maxRow = iCnt And CInt(dr2d("Level")) = 1 Then
                        GENLable(bw1 - 30, bh1 + Bin2D.Height, "Disable", "")
                    End If
                    ' After maxRow bins the line is complete: y moves up 48 px, matching the
                    ' height of the level labels, and x returns to the start.
                    If iCnt = maxRow Then
                        bh1 = bh1 - 48
                        bw1 = bW
                        iCnt = 1
                    Else
                        iCnt = iCnt + 1
                    End If
                Next


            Next
        End If

    End Sub
    ''' <summary>
    ''' Adds a bold label to Panel1 at the given point. Status "top" gives a 23 x 48 level label
    ''' matching the 48 px line spacing; any other status gives a 30 x 15 label matching the 30 px
    ''' bin step. The text "Disable" produces a blank label. The name joins the text and
    ''' coordinates, so labels with the same text at the same point share a name.
    ''' </summary>
    Private Sub GENLable(ByVal PointX As Integer, ByVal PointY As Integer, ByVal Lable As String, ByVal Status As String)
        Dim myLB As New Label
        myLB.AutoSize = False
        myLB.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(222, Byte))
        myLB.Location = New Point(PointX, PointY)
        myLB.Name = "BayLabel" & Lable & PointX & PointY
        myLB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        myLB.Text = Lable
        If Status = "top" Then
            myLB.Size = New System.Drawing.Size(23, 48)
        Else
            myLB.Size = New System.Drawing.Size(30, 15)
        End If
        If Lable = "Disable" Then
            myLB.Text = ""
        End If
        Me.SplitContainer1.Panel1.Controls.Add(myLB)
    End Sub
    ''' <summary>
    ''' Draws every bin of every depth in an oblique view with all shapes visible. Only the
    ''' ShapeContainer is cleared; Panel1's labels are left as they are.
    ''' </summary>
    Private Sub GetMatrix3DBinByLayoutIndex()
        If WhLayoutIndex = "" Then
            Exit Sub
        End If
        Dim dt As DataTable
        Dim db As ms_Location
        Me.ShapeContainer.Shapes.Clear()
        db = New ms_Location(ms_Location.enuOperation_Type.enuSelect)
        db.Select3dMaxByLayoutIndex(_WhLayoutIndex)
        dt = db.GetDataTable
        ' When both maxima are DBNull, nothing is drawn and the selector is not rebound.
        If Not (IsDBNull(dt.Rows(0)("MaxRow")) And IsDBNull(dt.Rows(0)("MaxLevel"))) Then
            Dim imaxRow, imaxLevel As Integer
            imaxRow = dt.Rows(0)("MaxRow")
            imaxLevel = dt.Rows(0)("MaxLevel")
            db.SelectDepthByLayoutIndex(_WhLayoutIndex)
            Dim dt2DbyD As DataTable = db.GetDataTable
            Me.tscbo.ComboBox.DataSource = Nothing
            Me.tscbo.ComboBox.DisplayMember = "Depth"
            Me.tscbo.ComboBox.ValueMember = "Depth"
            Me.tscbo.ComboBox.DataSource = dt2DbyD
            Me.tscbo.ComboBox.SelectedIndex = 0
            ' The origin for the first depth is a third of the way across and two thirds of the
            ' way down the panel.
            Dim bW As Integer = Me.SplitContainer1.Panel1.Width / 3
            Dim bh As Integer = Me.SplitContainer1.Panel1.Height * (2 / 3)

            For Each dr_2DbyD As DataRow In dt2DbyD.Rows
                db.Select2DByDepth(_WhLayoutIndex, dr_2DbyD("Depth"))
                Dim dt2D As DataTable = db.GetDataTable
                For Each dr2d As DataRow In dt2D.Rows
                    Bin = New ucBin(dr2d("Action_Id"), CStr((CDbl(dr2d("Current_Qty")) / CDbl(dr2d("Max_Qty"))) * 100))
                    ' The position is x = bW + TextBox1 × Row and y = bh − TextBox2 × Level −
                    ' TextBox3 × Row, so rows step right and slightly up while levels step up. For
                    ' example, with TextBox1 20, TextBox2 30, TextBox3 5 and origin (300, 400),
                    ' row 2 at level 3 lands at (340, 300). Non-numeric box text makes CInt throw.
                    Bin.Location = New Point(bW + CInt(TextBox1.Text) * Integer.Parse(dr2d("Row")), bh - (CInt(TextBox2.Text) * (Integer.Parse(dr2d("LEVEL")))) - (CInt(TextBox3.Text) * Integer.Parse(dr2d("Row"))))
                    Bin.Name = "name"
                    Bin.Row = dr2d("Row")
                    Bin.Level = dr2d("Level")
                    Bin.Depth = dr_2DbyD("Depth")
                    Bin.Current_Qty = (CDbl(dr2d("Current_Qty")) / CDbl(dr2d("Max_Qty"))) * 100
                    Bin.Location_Index = dr2d("Location_Index")
                    Bin.Location_Alias = dr2d("Location_Alias")
                    Bin.Action_Id = dr2d("Action_Id")
                    ' IsEmpty is only ever set to False here; bins with zero quantity keep ucBin's
                    ' own setting.
                    If CDbl(dr2d("Current_Qty")) > 0 Then
                        Bin.IsEmpty = False
                    End If
                    Me.ShapeContainer.Shapes.AddRange(New PowerPacks.Shape() {Me.Bin})
                    AddHandler Bin.MouseEnter, AddressOf Mybin_MouseEnter
                    AddHandler Bin.MouseClick, AddressOf Mybin_MouseClick
                Next
                ' Each following depth starts TextBox4 px further left and TextBox5 px higher, so
                ' deeper layers sit behind earlier ones. With values 10 and 8, the origin moves
                ' from (300, 400) to (290, 392).
                bW = bW - CInt(TextBox4.Text)
                bh = bh - CInt(TextBox5.Text)

            Next
        End If

    End Sub
End Class
