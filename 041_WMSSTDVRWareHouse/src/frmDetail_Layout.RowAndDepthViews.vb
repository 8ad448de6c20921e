' Draws a warehouse storage layout as a grid of clickable bin shapes inside the left panel of a
' split container, showing either one row or one depth at a time. Bin_Load picks one of four
' builders from the selection combo index and the form's AppMode. Each builder clears the panel's
' labels and shapes, queries location data through one ms_Location reader, fills the tscbo combo
' with the available rows or depths, and creates a ucBin for each location. Spacing comes from the
' numbers typed in TextBox1 to TextBox4, and every bin is wired to the shared Mybin_MouseEnter and
' Mybin_MouseClick handlers. SettingTab_Load separately fills the settings tab's combos and
' location grid.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmDetail_Layout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares the settings tab. The combo fillers run first and getLocation runs last. Any
    ''' exception is shown to the user through W_Language.W_MSG_Error instead of reaching the
    ''' caller.
    ''' </summary>
    Public Sub SettingTab_Load()

        Try
            ' With column generation off, the grid shows only the columns defined on it, not one
            ' for each column of its data source.
            grdLocationType.AutoGenerateColumns = False

            Call Me.UpActionToComBox()
            Call Me.getZoneToComboBox()
            Call Me.getLocationToComboBox()
            Call Me.getStatusToComboBox()

            Call Me.getLocation()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Index 1 of tscboSelection gives the depth view and index 0 gives the row view. Normal mode
    ''' queries by layout index; any other mode queries by lock, room and warehouse. Any other
    ''' selection index leaves the panel untouched, and exceptions are not caught here.
    ''' </summary>
    Public Sub Bin_Load()

        If tscboSelection.SelectedIndex = 1 Then
            If Me.AppMode = Mode.Normal Then

                GetMatrix2DDepthBinByLayoutIndex()
            Else

                GetMatrix2DDepthToBeRackBinByLock()

            End If
        ElseIf tscboSelection.SelectedIndex = 0 Then
            If Me.AppMode = Mode.Normal Then
                GetMatrix2DRowBinByLayoutIndex()
            Else
                GetMatrix2DRowToBeRackBinByLock()
            End If

        End If


    End Sub
   
    ''' <summary>
    ''' Builds the row view for the current layout index: one bin per location, grouped by row, with
    ''' only the combo's first row shown at first.
    ''' </summary>
    Private Sub GetMatrix2DRowBinByLayoutIndex()
        Dim Row As DataRow
        Dim RowTmp As DataRow
        Dim MaxDepth As Integer
        Dim MaxLevel As Integer
        Dim dtbRowTmp As DataTable
        Dim dtbRow As DataTable
        Dim dtbDepth As DataTable
        Dim ms_Location As ms_Location

        Dim binLeft As Integer
        Dim binTop As Integer

        ' Removes every Label from the panel. A For loop's upper bound is evaluated only once, so
        ' the inner check against the updated intMaxIndex keeps the loop from indexing past the
        ' shrunken collection. Stepping i back makes the control that slid into the removed slot
        ' be examined next.
        Dim intMaxIndex As Integer = SplitContainer1.Panel1.Controls.Count - 1
        Dim i As Integer

        For i = 0 To intMaxIndex
            If Not i > intMaxIndex Then
                If TypeOf SplitContainer1.Panel1.Controls.Item(i) Is Label Then
                    SplitContainer1.Panel1.Controls.RemoveAt(i)
                    intMaxIndex = SplitContainer1.Panel1.Controls.Count - 1
                    i = i - 1
                End If
            End If
        Next

        ' Clearing the shapes drops the bins of any earlier build before new ones are added.
        ShapeContainer.Shapes.Clear()

        ' When WhLayoutIndex is empty, the panel stays cleared and nothing is queried.
        If Me.WhLayoutIndex <> "" Then

            ShapeContainer.Shapes.Clear()

            ms_Location = New ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Read)
            ms_Location.Select3dMaxByLayoutIndex(_WhLayoutIndex)
            dtbDepth = ms_Location.GetDataTable

            ' The first result row is read without a count check, so an empty table throws here.
            ' Or does not short-circuit, so both columns are read; a null in either one closes the
            ' form and skips the build.
            If IsDBNull(dtbDepth.Rows(0).Item("MaxDepth")) Or IsDBNull(dtbDepth.Rows(0).Item("MaxLevel")) Then
                Me.Close()
                Exit Sub
            End If

            MaxDepth = dtbDepth.Rows(0).Item("MaxDepth")
            MaxLevel = dtbDepth.Rows(0).Item("MaxLevel")


            ' Each query is followed at once by GetDataTable, and the loop below runs a new query
            ' on the same object for each row.
            ms_Location.SelectRowByLayoutIndex(_WhLayoutIndex)
            dtbRow = ms_Location.GetDataTable


            ' The data source is cleared before the member names change, so the names are not
            ' applied to the previous table, which may lack a Row column; the depth views bind a
            ' Depth column instead.
            Me.tscbo.ComboBox.DataSource = Nothing
            Me.tscbo.ComboBox.DisplayMember = "Row"
            Me.tscbo.ComboBox.ValueMember = "Row"

            Me.tscbo.ComboBox.DataSource = dtbRow
            ' Selecting index 0 makes the first row the visible one. An empty row table makes this
            ' assignment throw.
            Me.tscbo.ComboBox.SelectedIndex = 0

            ' The origin sits a third of the way across plus 57 pixels, and two thirds of the way
            ' down. Assigning to an Integer rounds the Double, so a 600 by 450 panel gives binLeft
            ' 257 and binTop 300.
            binLeft = SplitContainer1.Panel1.Width / 3 + 57
            binTop = SplitContainer1.Panel1.Height * (2 / 3)


            For Each Row In dtbRow.Rows
                ' One query per row returns that row's locations, each with its Level and Depth.
                ms_Location.Select2DByRow(_WhLayoutIndex, Row.Item("Row"))
                dtbRowTmp = ms_Location.GetDataTable
                For Each RowTmp In dtbRowTmp.Rows

                    ' The fill percentage is Current_Qty divided by Max_Qty, times 100; for
                    ' example, 30 of 120 gives 25.
                    Bin = New ucBin(RowTmp.Item("Action_Id"), CDbl((RowTmp.Item("Current_Qty") / CDbl(RowTmp.Item("Max_Qty"))) * 100))

                    ' Each depth step moves a bin left by TextBox4 and up by TextBox3, and each
                    ' level moves it up by TextBox2. With the origin above and values 20, 30 and
                    ' 10, depth 2 at level 3 lands at x 257 - 40 = 217 and y 300 - 90 - 20 = 190.
                    ' The text boxes must hold integers, or CInt throws.
                    Bin.Location = New Point(binLeft - (CInt(Me.TextBox4.Text) * int32.Parse(RowTmp.Item("Depth"))), binTop - (CInt(Me.TextBox2.Text) * int32.Parse(RowTmp.Item("LEVEL"))) - (CInt(Me.TextBox3.Text) * int32.Parse(RowTmp.Item("Depth"))))
                    Bin.Name = "name"

                    Bin.Row = Row.Item("Row")
                    Bin.Level = RowTmp.Item("Level")
                    Bin.Depth = RowTmp.Item("Depth")
                    Bin.Current_Qty = CDbl((RowTmp.Item("Current_Qty") / CDbl(RowTmp.Item("Max_Qty"))) * 100)
                    Bin.Location_Index = RowTmp.Item("Location_Index")
                    Bin.Location_Alias = RowTmp.Item("Location_Alias")
                    Bin.Action_Id = RowTmp.Item("Action_Id")

                    ' IsEmpty is only ever set to False here, never back to True. CDbl
                    ' accepts fractional quantities, so any positive amount marks the bin.
                    If CDbl(RowTmp.Item("Current_Qty")) > 0 Then
                        Bin.IsEmpty = False
                    End If

                    ' Bins for every row are created now, but only those of the selected row are
                    ' shown, so every row's bins already exist on the panel.
                    If Row.Item("Row") = Me.tscbo.ComboBox.SelectedValue Then
                        Bin.Visible = True
                    Else
                        Bin.Visible = False
                    End If

                    ' Adding the bin to ShapeContainer puts it on the panel; the Bin field keeps
                    ' only the last bin built.
                    ShapeContainer.Shapes.AddRange(New Shape() {Bin})

                    ' Every bin is wired to the same two handlers.
                    AddHandler Bin.MouseEnter, AddressOf Mybin_MouseEnter
                    AddHandler Bin.MouseClick, AddressOf Mybin_MouseClick
                Next

            Next
        End If
    End Sub

    ''' <summary>
    ''' Works like the layout-index row view, but the maximums, the row list and each row's
    ''' locations come from lock, room and warehouse index queries. It is still gated on
    ''' WhLayoutIndex being non-empty.
    ''' </summary>
    Private Sub GetMatrix2DRowToBeRackBinByLock()
        Dim Row As DataRow
        Dim RowTmp As DataRow
        Dim MaxDepth As Integer
        Dim MaxLevel As Integer
        Dim dtbRowTmp As DataTable
        Dim dtbRow As DataTable
        Dim dtbDepth As DataTable
        Dim ms_Location As ms_Location

        Dim binLeft As Integer
        Dim binTop As Integer

        Dim intMaxIndex As Integer = SplitContainer1.Panel1.Controls.Count - 1
        Dim i As Integer

        For i = 0 To intMaxIndex
            If Not i > intMaxIndex Then
                If TypeOf SplitContainer1.Panel1.Controls.Item(i) Is Label Then
                    SplitContainer1.Panel1.Controls.RemoveAt(i)
                    intMaxIndex = SplitContainer1.Panel1.Controls.Count - 1
                    i = i - 1
                End If
            End If
        Next

        ShapeContainer.Shapes.Clear()

        If Me.WhLayoutIndex <> "" Then

            ShapeContainer.Shapes.Clear()

            ms_Location = New ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Read)
            ms_Location.Select3dMaxToBeRackByLock(_WhLock, _WhRoomIndex, _WareHouseIndex)
            dtbDepth = ms_Location.GetDataTable

            If IsDBNull(dtbDepth.Rows(0).Item("MaxDepth")) Or IsDBNull(dtbDepth.Rows(0).Item("MaxLevel")) Then
                Me.Close()
                Exit Sub
            End If

            MaxDepth = dtbDepth.Rows(0).Item("MaxDepth")
            MaxLevel = dtbDepth.Rows(0).Item("MaxLevel")


            ms_Location.SelectRowToBeRackByLock(_WhLock, _WhRoomIndex, _WareHouseIndex)
            dtbRow = ms_Location.GetDataTable

            Me.tscbo.ComboBox.DataSource = Nothing
            Me.tscbo.ComboBox.DisplayMember = "Row"
            Me.tscbo.ComboBox.ValueMember = "Row"

            Me.tscbo.ComboBox.DataSource = dtbRow
            Me.tscbo.ComboBox.SelectedIndex = 0

            binLeft = SplitContainer1.Panel1.Width / 3 + 57
            binTop = SplitContainer1.Panel1.Height * (2 / 3)


            For Each Row In dtbRow.Rows
                ms_Location.Select2DToBeRackByRow(_WhLock, Row.Item("Row"), _WhRoomIndex, _WareHouseIndex)
                dtbRowTmp = ms_Location.GetDataTable
                For Each RowTmp In dtbRowTmp.Rows

                    Bin = New ucBin(RowTmp.Item("Action_Id"), ((CDbl(RowTmp.Item("Current_Qty")) / CDbl(RowTmp.Item("Max_Qty"))) * 100))

                    Bin.Location = New Point(binLeft - (CInt(Me.TextBox4.Text) * int32.Parse(RowTmp.Item("Depth"))), binTop - (CInt(Me.TextBox2.Text) * int32.Parse(RowTmp.Item("LEVEL"))) - (CInt(Me.TextBox3.Text) * int32.Parse(RowTmp.Item("Depth"))))
                    Bin.Name = "name"

                    Bin.Row = Row.Item("Row")
                    Bin.Level = RowTmp.Item("Level")
                    Bin.Depth = RowTmp.Item("Depth")
                    Bin.Current_Qty = (CDbl(RowTmp.Item("Current_Qty")) / CDbl(RowTmp.Item("Max_Qty"))) * 100
                    Bin.Location_Index = RowTmp.Item("Location_Index")
                    Bin.Location_Alias = RowTmp.Item("Location_Alias")
                    Bin.Action_Id = RowTmp.Item("Action_Id")

                    If CDbl(RowTmp.Item("Current_Qty")) > 0 Then
                        Bin.IsEmpty = False
                    End If

                    If Row.Item("Row") = Me.tscbo.ComboBox.SelectedValue Then
                        Bin.Visible = True
                    Else
                        Bin.Visible = False
                    End If

                    ShapeContainer.Shapes.AddRange(New Shape() {Bin})

                    AddHandler Bin.MouseEnter, AddressOf Mybin_MouseEnter
                    AddHandler Bin.MouseClick, AddressOf Mybin_MouseClick
                Next

            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the depth view. The combo lists depths, each depth's locations are queried, and the
    ''' grid runs across by row instead of by depth.
    ''' </summary>
    Private Sub GetMatrix2DDepthBinByLayoutIndex()

        Dim Row As DataRow
        Dim RowTmp As DataRow
        Dim MaxDepth As Integer
        Dim MaxLevel As Integer
        Dim dtbRowTmp As DataTable
        Dim dtbRow As DataTable
        Dim dtbDepth As DataTable
        Dim ms_Location As ms_Location

        Dim binLeft As Integer
        Dim binTop As Integer


        Dim intMaxIndex As Integer = SplitContainer1.Panel1.Controls.Count - 1
        Dim i As Integer
        For i = 0 To intMaxIndex
            If Not i > intMaxIndex Then
                If TypeOf SplitContainer1.Panel1.Controls.Item(i) Is Label Then
                    SplitContainer1.Panel1.Controls.RemoveAt(i)
                    intMaxIndex = SplitContainer1.Panel1.Controls.Count - 1
                    i = i - 1
                End If
            End If
        Next

        ShapeContainer.Shapes.Clear()

        If Me.WhLayoutIndex <> "" Then

            ShapeContainer.Shapes.Clear()

            ms_Location = New ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Read)
            ms_Location.Select3dMaxByLayoutIndex(_WhLayoutIndex)
            dtbRow = ms_Location.GetDataTable
            ' A null maximum from the layout query closes the form before anything is drawn.
            If IsDBNull(dtbRow.Rows(0).Item("MaxDepth")) Or IsDBNull(dtbRow.Rows(0).Item("MaxLevel")) Then
                Me.Close()
                Exit Sub
            End If

            MaxLevel = dtbRow.Rows(0).Item("MaxLevel")
            MaxDepth = dtbRow.Rows(0).Item("MaxDepth")


            ms_Location.SelectDepthByLayoutIndex(_WhLayoutIndex)
            dtbDepth = ms_Location.GetDataTable

            Me.tscbo.ComboBox.DataSource = Nothing
            Me.tscbo.ComboBox.DisplayMember = "Depth"
            Me.tscbo.ComboBox.ValueMember = "Depth"

            Me.tscbo.ComboBox.DataSource = dtbDepth
            Me.tscbo.ComboBox.SelectedIndex = 0

            ' Unlike the row view, the origin has no 57-pixel shift; bins extend to the right of
            ' it as Row grows.
            binLeft = SplitContainer1.Panel1.Width / 3
            binTop = SplitContainer1.Panel1.Height * (2 / 3)

            For Each Row In dtbDepth.Rows
                ' One query per depth value returns the locations at that depth, each with its Row
                ' and Level.
                ms_Location.Select2DByDepth(_WhLayoutIndex, Row.Item("Depth"))

                dtbRowTmp = ms_Location.GetDataTable
                For Each RowTmp In dtbRowTmp.Rows

                    Bin = New ucBin(RowTmp.Item("Action_Id"), ((CDbl(RowTmp.Item("Current_Qty")) / CDbl(RowTmp.Item("Max_Qty"))) * 100))

                    ' Each row step moves a bin right by TextBox1 and up by TextBox3, and each
                    ' level moves it up by TextBox2. With origin 200,300 and values 25, 30 and 10,
                    ' row 4 at level 1 lands at x 300 and y 300 - 30 - 40 = 230.
                    Bin.Location = New Point(binLeft + (CInt(Me.TextBox1.Text) * int32.Parse(RowTmp.Item("Row"))), binTop - (CInt(Me.TextBox2.Text) * int32.Parse(RowTmp.Item("LEVEL"))) - (CInt(Me.TextBox3.Text) * int32.Parse(RowTmp.Item("Row"))))
                    Bin.Name = "name"

                    Bin.Row = RowTmp.Item("Row")
                    Bin.Level = RowTmp.Item("Level")
                    ' Depth comes from the outer depth record, while Row and Level come from the
                    ' location record.
                    Bin.Depth = Row.Item("Depth")
                    Bin.Current_Qty = (CDbl(RowTmp.Item("Current_Qty")) / CDbl(RowTmp.Item("Max_Qty"))) * 100
                    Bin.Location_Index = RowTmp.Item("Location_Index")
                    Bin.Location_Alias = RowTmp.Item("Location_Alias")
                    Bin.Action_Id = RowTmp.Item("Action_Id")
                    If CDbl(RowTmp.Item("Current_Qty")) > 0 Then
                        Bin.IsEmpty = False
                    End If
                    ' Only bins at the combo's first depth start visible; bins at the other depths
                    ' are built hidden.
                    If Row.Item("Depth") = Me.tscbo.ComboBox.SelectedValue Then
                        Bin.Visible = True
                    Else
                        Bin.Visible = False
                    End If

                    ShapeContainer.Shapes.AddRange(New Shape() {Bin})

                    AddHandler Bin.MouseEnter, AddressOf Mybin_MouseEnter
                    AddHandler Bin.MouseClick, AddressOf Mybin_MouseClick
                Next
            Next

        End If
    End Sub
    ''' <summary>
    ''' Builds the lock-based depth view like the layout-index version, but from lock, room and
    ''' warehouse queries. It runs inside a Try that hands any failure back to the caller.
    ''' </summary>
    Private Sub GetMatrix2DDepthToBeRackBinByLock()
        Try
            Dim Depth As DataRow
            Dim RowTmp As DataRow
            Dim dtbRowTmp As DataTable
            Dim dtbDepth As DataTable
            Dim MaxRow As Integer
            Dim MaxLevel As Integer
            Dim dtbRow As DataTable
            Dim ms_Location As ms_Location
            Dim binLeft As Integer
            Dim binTop As Integer
            Dim intMaxIndex As Integer = SplitContainer1.Panel1.Controls.Count - 1
            Dim i As Integer
            For i = 0 To intMaxIndex
                If Not i > intMaxIndex Then
                    If TypeOf SplitContainer1.Panel1.Controls.Item(i) Is Label Then
                        SplitContainer1.Panel1.Controls.RemoveAt(i)
                        intMaxIndex = SplitContainer1.Panel1.Controls.Count - 1
                        i = i - 1
                    End If
                End If
            Next

            ShapeContainer.Shapes.Clear()

            If Me.WhLayoutIndex <> "" Then

                ShapeContainer.Shapes.Clear()

                ms_Location = New ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Read)
                ms_Location.Select3dMaxToBeRackByLock(_WhLock, _WhRoomIndex, _WareHouseIndex)
                dtbRow = ms_Location.GetDataTable

                ' Unlike the other builders, this one tests MaxRow together with MaxLevel. A null
                ' in either closes the form, and an empty result table throws on Rows(0).
                If IsDBNull(dtbRow.Rows(0).Item("MaxRow")) Or IsDBNull(dtbRow.Rows(0).Item("MaxLevel")) Then
                    Me.Close()
                    Exit Sub
                End If

                MaxRow = dtbRow.Rows(0).Item("MaxRow")
                MaxLevel = dtbRow.Rows(0).Item("MaxLevel")

                ' The depth list for the combo is filtered by the same lock, room and warehouse
                ' indexes as the maximum query.
                ms_Location.SelectDepthToBeRackByLock(_WhLock, _WhRoomIndex, _WareHouseIndex)
                dtbDepth = ms_Location.GetDataTable

                Me.tscbo.ComboBox.DataSource = Nothing
                Me.tscbo.ComboBox.DisplayMember = "Depth"
                Me.tscbo.ComboBox.ValueMember = "Depth"

                Me.tscbo.ComboBox.DataSource = dtbDepth
                Me.tscbo.ComboBox.SelectedIndex = 0

                binLeft = SplitContainer1.Panel1.Width / 3
                binTop = SplitContainer1.Panel1.Height * (2 / 3)

                For Each Depth In dtbDepth.Rows
                    ' One query per depth value, filtered by the same lock, room and warehouse
                    ' indexes.
                    ms_Location.Select2DToBeRackByDepth(_WhLock, Depth.Item("Depth"), _WhRoomIndex, _WareHouseIndex)

                    dtbRowTmp = ms_Location.GetDataTable
                    For Each RowTmp In dtbRowTmp.Rows

                        Bin = New ucBin(RowTmp.Item("Action_Id"), ((CDbl(RowTmp.Item("Current_Qty")) / CDbl(RowTmp.Item("Max_Qty"))) * 100))

                        Bin.Location = New Point(binLeft + (CInt(Me.TextBox1.Text) * int32.Parse(RowTmp.Item("Row"))), binTop - (CInt(Me.TextBox2.Text) * int32.Parse(RowTmp.Item("LEVEL"))) - (CInt(Me.TextBox3.Text) * int32.Parse(RowTmp.Item("Row"))))
                        Bin.Name = "name"

                        Bin.Row = RowTmp.Item("Row")
                        Bin.Level = RowTmp.Item("Level")
                        Bin.Depth = Depth.Item("Depth")
                        Bin.Current_Qty = (CDbl(RowTmp.Item("Current_Qty")) / CDbl(RowTmp.Item("Max_Qty"))) * 100
                        Bin.Location_Index = RowTmp.Item("Location_Index")
                        Bin.Location_Alias = RowTmp.Item("Location_Alias")
                        Bin.Action_Id = RowTmp.Item("Action_Id")
                        If CDbl(RowTmp.Item("Current_Qty")) > 0 Then
                            Bin.IsEmpty = False
                        End If
                        If Depth.Item("Depth") = Me.tscbo.ComboBox.SelectedValue Then
                            Bin.Visible = True
                        Else
                            Bin.Visible = False
                        End If

                        ShapeContainer.Shapes.AddRange(New Shape() {Bin})

                        AddHandler Bin.MouseEnter, AddressOf Mybin_MouseEnter
                        AddHandler Bin.MouseClick, AddressOf Mybin_MouseClick
                    Next
                Next

            End If
        Catch ex As Exception
            ' Throw ex passes the exception on to the caller of Bin_Load, with its stack trace
            ' restarted at this line.
            Throw ex
        End Try
    End Sub

End Class
