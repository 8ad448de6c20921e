' Dialog that creates storage location records for one room layout as a grid of levels, rows and
' depths, or edits one existing location. The caller sets the warehouse, room, layout and location
' indexes and SaveType before showing it. Load fills the zone and location type combos and, when
' SaveType is 1, prefills the fields from the stored location. Saving reads the text boxes into
' the private fields, rejects zero counts, then builds a list of ms_Location objects that is
' inserted or updated in one call; before an insert, an ms_Layout object with the DELETE operation
' type is saved. The returned index string decides whether success or failure is reported.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula

Public Class frmCreateMatrix_Location_AddSprit
    ''' <summary>
    ''' Grid counts read from the text boxes at save time; SaveLocation makes one record per level,
    ''' row and depth combination.
    ''' </summary>
    Private _Level As Integer
    Private _Depth As Integer
    Private _Row As Integer
    Private _Lock As String
    Private _Max_Qty As Integer
    Private _Max_Weight As Integer
    Private _Max_Volume As Integer
    ''' <summary>
    ''' 0 builds new locations through SaveLocation or SaveLocation_Specify; 1 edits the location in
    ''' Location_Index, and Load prefills and locks the grid fields in that mode.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _Layout_Index As String
    Private _Location_Index As String
    Private _WareHouse_Index As String
    Private _WareHouse_Name As String
    Private _Room_Name As String
    Private _Room_Index As String
    ''' <summary>
    ''' Defaults to 1; the Specify path overwrites it from txtSplit before saving.
    ''' </summary>
    Private _Split As Integer = 1
    Public Property Layout_Index() As String
        Get
            Return _Layout_Index
        End Get
        Set(ByVal value As String)
            _Layout_Index = value
        End Set
    End Property
    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As String)
            _Location_Index = value
        End Set
    End Property
    Public Property WareHouse_Index() As String
        Get
            Return _WareHouse_Index
        End Get
        Set(ByVal value As String)
            _WareHouse_Index = value
        End Set
    End Property
    Public Property WareHouse_Name() As String
        Get
            Return _WareHouse_Name
        End Get
        Set(ByVal value As String)
            _WareHouse_Name = value
        End Set
    End Property
    Public Property Room_Name() As String
        Get
            Return _Room_Name
        End Get
        Set(ByVal value As String)
            _Room_Name = value
        End Set
    End Property
    Public Property Room_Index() As String
        Get
            Return _Room_Index
        End Get
        Set(ByVal value As String)
            _Room_Index = value
        End Set
    End Property
    Public Property Split() As Integer
        Get
            Return _Split
        End Get
        Set(ByVal value As Integer)
            _Split = value
        End Set
    End Property


    ''' <summary>
    ''' Setting e.Handled to True makes WinForms drop the keystroke, so CurrencyOnly's result
    ''' decides whether the character reaches txtRow.
    ''' </summary>
    Private Sub txtX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRow.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtRow, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDepth.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtDepth, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtLevel, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes with DialogResult OK so the code that opened the dialog can tell a confirm from the
    ''' exit button.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds locations with Row and Depth fixed at 1, so SaveType 0 produces one record per level
    ''' only.
    ''' </summary>
    Public Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' CType on empty or non-numeric text throws, which the Catch below turns into an error
            ' message instead of a save.
            _Level = CType(txtLevel.Text, Integer)
            _Depth = 1
            _Row = 1
            _Lock = txtLock.Text
            _Max_Qty = CType(txtMax_Qty.Text, Integer)
            _Max_Volume = CType(txtMax_Volume.Text, Integer)
            _Max_Weight = CType(txtMax_Weight.Text, Integer)
            _Split = Split

            ' Or evaluates every operand, and any zero count stops the save before anything is
            ' written.
            If _Level = 0 Or _Depth = 0 Or _Row = 0 Then
                W_Language.W_MSG_Information_ByIndex("300050")
                Return
            End If
            ' Any SaveType other than 0 or 1 leaves _Layout_Index as it was, so the check below
            ' then tests the caller-supplied index.
            Select Case SaveType
                Case 0
                    _Layout_Index = SaveLocation()
                Case 1
                    _Layout_Index = UpdateLocation()
            End Select
            ' An empty string from Insert or Update counts as failure; the dialog stays open so
            ' the user can correct the input.
            If _Layout_Index <> "" Then
                W_Language.W_MSG_Information_ByIndex(CType(1, String))
                Me.Close()
            Else
                W_Language.W_MSG_Information_ByIndex(CType(2, String))
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the row and depth as strings from the caller and builds one column of locations for
    ''' that single position, with a level count and split value from the form.
    ''' </summary>
    Public Sub btn_select_Click_Specify(ByVal Row As String, ByVal Depth As String)
        Try
            _Level = CType(txtLevel.Text, Integer)
            _Depth = CType(Depth, Integer)
            _Row = CType(Row, Integer)
            _Lock = txtLock.Text
            _Max_Qty = CType(txtMax_Qty.Text, Integer)
            _Max_Volume = CType(txtMax_Volume.Text, Integer)
            _Max_Weight = CType(txtMax_Weight.Text, Integer)
            ' Unlike the other path, Split comes from txtSplit, and unparsable text throws into
            ' the Catch.
            _Split = CType(txtSplit.Text, Integer)
            If _Level = 0 Or _Depth = 0 Or _Row = 0 Then
                W_Language.W_MSG_Information_ByIndex("300050")
                Return
            End If
            Select Case SaveType
                Case 0
                    _Layout_Index = SaveLocation_Specify(_Row, _Depth)
                Case 1
            End Select
            ' Success closes the dialog without the success message the other path shows.
            If _Layout_Index <> "" Then
                Me.Close()
            Else
                W_Language.W_MSG_Information_ByIndex(CType(2, String))
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one ms_Location with the UPDATE operation type from the current form values and sends
    ''' it as a one-item list.
    ''' </summary>
    Private Function UpdateLocation() As String
        Try
            Dim msLocation As New ms_Location(ms_Location.enuOperation_Type.UPDATE)
            Dim msSList As New List(Of ms_Location)
            Dim LayoutObj As ms_Location
            msLocation.Layout_Index = _Layout_Index
            msLocation.Location_Index = Location_Index
            ' SelectedValue is Nothing when a combo has no selection, so ToString throws and the
            ' error reaches the caller's Catch.
            msLocation.LocationType_Index = cboLocationType.SelectedValue.ToString
            msLocation.Zone_Index = cboZone.SelectedValue.ToString
            msLocation.Layout_Index = _Layout_Index
            msLocation.Warehouse_Index = _WareHouse_Index
            msLocation.Room = _Room_Index
            msLocation.Level = CType(txtLevel.Text, Integer)
            msLocation.Row = txtRow.Text
            msLocation.Depth = CType(txtDepth.Text, Integer)
            msLocation.Lock = txtLock.Text
            ' Val parses the leading numeric part of the text and yields 0 for empty text, so
            ' these limits never throw, unlike the CType calls above.
            msLocation.Max_Qty = Val(txtMax_Qty.Text)
            msLocation.Max_Volume = Val(txtMax_Volume.Text)
            msLocation.Max_Weight = Val(txtMax_Weight.Text)
            msSList.Add(msLocation)
            LayoutObj = New ms_Location(ms_Location.enuOperation_Type.UPDATE, msSList)
            Return LayoutObj.Update()
        Catch ex As Exception
            ' Rethrown so the calling click handler shows the message.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Produces _Level records, one per level, all sharing the given row and depth position.
    ''' </summary>
    Private Function SaveLocation_Specify(ByVal Row As Integer, ByVal Depth As Integer) As String
        Try

            Dim x As Integer = Row
            Dim y As Integer = Depth
            Dim cnt As Integer = 0


            Dim msSList As New List(Of ms_Location)
            Dim SubLayoutObj As ms_Location
            Dim LayoutObj As ms_Location

            ' With _Level 3 the loop makes levels 1, 2 and 3, and cnt ends at 3.
            For i As Integer = 1 To _Level

                SubLayoutObj = New ms_Location(ms_Location.enuOperation_Type.INSERT)
                SubLayoutObj.LocationType_Index = cboLocationType.SelectedValue.ToString
                SubLayoutObj.Zone_Index = cboZone.SelectedValue.ToString
                SubLayoutObj.Layout_Index = _Layout_Index
                SubLayoutObj.Warehouse_Index = _WareHouse_Index
                SubLayoutObj.Room = _Room_Index
                SubLayoutObj.Level = i
                ' Row receives _Depth and Depth receives _Row, while the alias uses x from Row and
                ' y from Depth.
                SubLayoutObj.Row = _Depth
                SubLayoutObj.Depth = _Row
                SubLayoutObj.Lock = _Lock
                ' The format "0#" pads to at least two digits: lock A, x 3, y 12, i 2 gives
                ' A-03-12-02, and 100 stays 100.
                SubLayoutObj.Location_Alias = _Lock & "-" & x.ToString("0#") & "-" & y.ToString("0#") & "-" & i.ToString("0#")
                SubLayoutObj.Max_Qty = _Max_Qty
                SubLayoutObj.Max_Volume = _Max_Volume
                SubLayoutObj.Max_Weight = _Max_Weight
                cnt += 1
                msSList.Add(SubLayoutObj)
            Next

            LayoutObj = New ms_Location(ms_Location.enuOperation_Type.INSERT, msSList)


            ' The layout object is saved before the location insert, so it runs even if the insert
            ' later returns empty or throws.
            Dim Layout As New ms_Layout(ms_Layout.enuOperation_Type.DELETE)
            ' Parsed again from txtSplit rather than using _Split.
            Layout.Split = CType(txtSplit.Text, Integer)
            Layout.Layout_Index = _Layout_Index
            Layout.SaveData()
            Return LayoutObj.Insert()

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds the full grid in level, then row, then depth order; for example Level 3, Row 2, Depth
    ''' 4 gives 3 × 2 × 4 = 24 records, starting with level 1, row 1, depths 1 to 4.
    ''' </summary>
    Private Function SaveLocation() As String
        Try
            Dim x As Integer = 1
            Dim y As Integer = 1
            Dim cnt As Integer = 0

            Dim msSList As New List(Of ms_Location)
            Dim SubLayoutObj As ms_Location
            Dim LayoutObj As ms_Location

            ' A negative count passes the zero check but gives an empty loop, so the list can be
            ' sent with no records.
            For i As Integer = 1 To _Level
                For x = 1 To _Row
                    For y = 1 To _Depth
                        SubLayoutObj = New ms_Location(ms_Location.enuOperation_Type.INSERT)
                        SubLayoutObj.LocationType_Index = cboLocationType.SelectedValue.ToString
                        SubLayoutObj.Zone_Index = cboZone.SelectedValue.ToString
                        SubLayoutObj.Layout_Index = _Layout_Index
                        SubLayoutObj.Warehouse_Index = _WareHouse_Index
                        SubLayoutObj.Room = _Room_Index
                        SubLayoutObj.Level = i
                        SubLayoutObj.Row = x
                        SubLayoutObj.Depth = y
                        SubLayoutObj.Lock = _Lock
                        ' Aliases follow lock-row-depth-level, each number padded to two digits,
                        ' so every grid cell gets a distinct alias under the same lock.
                        SubLayoutObj.Location_Alias = _Lock & "-" & x.ToString("0#") & "-" & y.ToString("0#") & "-" & i.ToString("0#")
                        SubLayoutObj.Max_Qty = _Max_Qty
                        SubLayoutObj.Max_Volume = _Max_Volume
                        SubLayoutObj.Max_Weight = _Max_Weight
                        cnt += 1
                        msSList.Add(SubLayoutObj)
                    Next
                Next
            Next

            LayoutObj = New ms_Location(ms_Location.enuOperation_Type.INSERT, msSList)


            ' Unlike the Specify path, no Split value is set on this layout object.
            Dim Layout As New ms_Layout(ms_Layout.enuOperation_Type.DELETE)
            Layout.Layout_Index = _Layout_Index
            Layout.SaveData()
            Return LayoutObj.Insert()

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same key filter as the grid fields, applied to the capacity limits.
    ''' </summary>
    Private Sub txtMax_Qty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMax_Qty.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtMax_Qty, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtMax_Weight_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMax_Weight.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtMax_Weight, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtMax_Volume_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMax_Volume.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtMax_Volume, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The combos must be bound before the edit branch assigns their SelectedValue, or the
    ''' prefilled zone and type would not select an item.
    ''' </summary>
    Private Sub frmCreateMatrix_Lock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            txtWareHouse.Text = _WareHouse_Name
            txtRoom.Text = _Room_Name
            setZoneToComboBox()
            setLocationTypeToComboBox()
            Select Case SaveType
                Case 1
                    Dim _objLocation As New ms_Location(ms_Location.enuOperation_Type.SELECT)
                    ' Single quotes in the index are doubled so the value stays inside the SQL
                    ' string literal.
                    _objLocation.SearchData_Edit("", " AND Location_Index = '" & Replace(_Location_Index, "'", "''") & "'")
                    ' If several rows match, each overwrites the fields and the last one wins; no
                    ' match leaves the fields empty and editable.
                    For Each rowLayout As DataRow In CType(_objLocation, DBType_SQLServer).GetDataTable.Rows
                        txtLevel.Text = rowLayout("Level").ToString
                        txtDepth.Text = rowLayout("Depth").ToString
                        txtRow.Text = rowLayout("Row").ToString
                        txtLock.Text = rowLayout("Lock").ToString
                        txtMax_Qty.Text = rowLayout("Max_Qty").ToString
                        txtMax_Volume.Text = rowLayout("Max_Volume").ToString
                        txtMax_Weight.Text = rowLayout("Max_Weight").ToString
                        cboLocationType.SelectedValue = CType(rowLayout("LocationType_Index").ToString, String)
                        cboZone.SelectedValue = CType(rowLayout("Zone_Index").ToString, String)
                        ' Grid position is locked in edit mode because UpdateLocation writes these
                        ' fields back unchanged from the text boxes.
                        txtLevel.ReadOnly = True
                        txtDepth.ReadOnly = True
                        txtRow.ReadOnly = True
                    Next
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Binds zones with Description shown and Zone_Index as the value that the save methods read
    ''' through SelectedValue.
    ''' </summary>
    Private Sub setZoneToComboBox()
        Dim Zone As New ms_Zone
        Dim tabZone As New DataTable
        Try
            cboZone.Items.Clear()
            Zone.GetAllAsDataTable()
            tabZone = Zone.DataTable
            cboZone.DataSource = tabZone
            cboZone.DisplayMember = "Description"
            cboZone.ValueMember = "Zone_Index"
        Catch ex As Exception
            Throw ex
        Finally
            ' Clears only the local references; the table stays alive through the combo's
            ' DataSource.
            tabZone = Nothing
            Zone = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same binding pattern as the zone combo, with LocationType_Index as the value member.
    ''' </summary>
    Private Sub setLocationTypeToComboBox()
        Dim LocationType As New ms_LocationType
        Dim LocationTypeTabe As New DataTable
        Try
            LocationType.GetAllAsDataTable()
            LocationTypeTabe = LocationType.DataTable
            cboLocationType.DataSource = LocationTypeTabe
            cboLocationType.DisplayMember = "Description"
            cboLocationType.ValueMember = "LocationType_Index"
        Catch ex As Exception
            Throw ex
        Finally
            LocationTypeTabe = Nothing
            LocationType = Nothing
        End Try
    End Sub
End Class
