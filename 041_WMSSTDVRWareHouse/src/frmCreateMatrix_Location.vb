''' <summary>
''' Creates a grid of storage locations for one layout, or edits one existing location, depending on
''' the SaveType the caller sets before showing the form. The caller also supplies the warehouse,
''' room, layout and location indexes through the properties. Load fills the zone and location type
''' lists and, in edit mode, copies the chosen location into the boxes. Clicking select parses the
''' boxes into the private fields, then either builds one insert record per level, row and depth, or
''' sends one update together with a new split value. The string the data layer returns replaces
''' Layout_Index and decides whether the form closes.
''' </summary>
Public Class frmCreateMatrix_Location
#Region "Global"
    ''' <summary>
    ''' Grid size and shared limits parsed from the text boxes by btn_select_Click; SaveLocation
    ''' reads these fields rather than the boxes.
    ''' </summary>
    Private _Level As Integer
    Private _Depth As Integer
    Private _Row As Integer
    Private _Lock As String
    Private _Max_Qty As Integer
    Private _Max_Weight As Integer
    Private _Max_Volume As Integer

    ''' <summary>
    ''' 0 builds new locations and 1 edits the one named by Location_Index. With any other value
    ''' neither branch saves, and the outcome depends on the Layout_Index the caller set.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _Layout_Index As String
    Private _Location_Index As String
    Private _WareHouse_Index As String
    Private _WareHouse_Name As String
    Private _Room_Name As String
    Private _Room_Index As String
    ''' <summary>
    ''' Defaults to 2 and is copied into txtSplit at load. Create mode sends this property value to
    ''' the layout record, while edit mode sends the txtSplit text.
    ''' </summary>
    Private _Split As Integer = 2
#End Region

#Region "Propertys"
    Property Layout_Index() As String
        Get
            Return _Layout_Index
        End Get
        Set(ByVal Value As String)
            _Layout_Index = Value
        End Set
    End Property

    Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As String)
            _Location_Index = value
        End Set
    End Property

    Property WareHouse_Index() As String
        Get
            Return _WareHouse_Index
        End Get
        Set(ByVal value As String)
            _WareHouse_Index = value
        End Set
    End Property
    Property WareHouse_Name() As String
        Get
            Return _WareHouse_Name
        End Get
        Set(ByVal value As String)
            _WareHouse_Name = value
        End Set
    End Property
    Property Room_Name() As String
        Get
            Return _Room_Name
        End Get
        Set(ByVal value As String)
            _Room_Name = value
        End Set
    End Property
    Property Room_Index() As String
        Get
            Return _Room_Index
        End Get
        Set(ByVal value As String)
            _Room_Index = value
        End Set
    End Property


    Property Split() As Integer
        Get
            Return _Split
        End Get
        Set(ByVal value As Integer)
            _Split = value
        End Set
    End Property

#End Region

#Region "Number Only"
    ''' <summary>
    ''' e.Handled takes whatever CurrencyOnly returns, so True discards the keystroke; the depth,
    ''' level and three max boxes use the same pattern.
    ''' </summary>
    Private Sub txtX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRow.KeyPress
        Try
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(Me.txtRow, e.KeyChar, True)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDepth.KeyPress
        Try
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(Me.txtDepth, e.KeyChar, True)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        Try
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(Me.txtLevel, e.KeyChar, True)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Command"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' Every box is parsed with CInt before the zero check. An empty or non-numeric entry
            ' in any of them, including the max boxes, throws and is reported by the Catch instead
            ' of saving.
            _Level = CInt(Me.txtLevel.Text)
            _Depth = CInt(Me.txtDepth.Text)
            _Row = CInt(Me.txtRow.Text)
            _Lock = txtLock.Text
            _Max_Qty = CInt(txtMax_Qty.Text)
            _Max_Volume = CInt(txtMax_Volume.Text)
            _Max_Weight = CInt(txtMax_Weight.Text)
            ' A zero level, depth or row would make SaveLocation's loops run no times, so it is
            ' refused here; negative values pass this check.
            If _Level = 0 Or _Depth = 0 Or _Row = 0 Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex("300050")
                Exit Sub
            End If


            Select Case SaveType
                Case 0
                    _Layout_Index = SaveLocation()
                Case 1
                    ' Blank or "0" is refused because UpdateLocation passes this text through CInt
                    ' as the new split.
                    If Me.txtSplit.Text.Trim = "" Or Me.txtSplit.Text.Trim = "0" Then
                        WMS_STD_Master.W_Language.W_MSG_Information("Plase Insert Split More Than : 0 ")
                        Exit Sub
                    End If
                    _Layout_Index = UpdateLocation()
            End Select

            ' The returned string has replaced _Layout_Index. A non-empty result shows message 1
            ' and closes; an empty one shows message 2 and leaves the form open.
            If _Layout_Index <> "" Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(1)
                Me.Close()
            Else
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(2)
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Update Location"
    ''' <summary>
    ''' Builds one update record from the boxes and combo boxes, writes the split for the layout,
    ''' then submits the one-item list and returns the data layer's Update result.
    ''' </summary>
    Private Function UpdateLocation() As String
        Dim ls_Location As WMS_STD_Master_Datalayer.ms_Location
        Dim Master_Location As WMS_STD_Master_Datalayer.ms_Location
        Dim co_Location As List(Of WMS_STD_Master_Datalayer.ms_Location)
        Try
            Master_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Update)
            co_Location = New List(Of WMS_STD_Master_Datalayer.ms_Location)
            Master_Location.Layout_Index = _Layout_Index
            Master_Location.Location_Index = Location_Index
            ' SelectedValue is Nothing when the list is empty or nothing is chosen, and ToString
            ' then throws; the exception reaches btn_select's Catch.
            Master_Location.LocationType_Index = cboLocationType.SelectedValue.ToString
            Master_Location.Zone_Index = cboZone.SelectedValue.ToString
            Master_Location.Layout_Index = _Layout_Index
            Master_Location.Warehouse_Index = _WareHouse_Index
            Master_Location.Room = _Room_Index
            Master_Location.Location_Alias = txtLocation.Text
            Master_Location.Level = CInt(txtLevel.Text)
            Master_Location.Row = txtRow.Text
            Master_Location.Depth = CInt(txtDepth.Text)
            Master_Location.Lock = txtLock.Text
            ' Val returns 0 for text it cannot read, though btn_select has already required these
            ' boxes to pass CInt.
            Master_Location.Max_Qty = Val(txtMax_Qty.Text)
            Master_Location.Max_Volume = Val(txtMax_Volume.Text)
            Master_Location.Max_Weight = Val(txtMax_Weight.Text)
            co_Location.Add(Master_Location)

            ' This call runs before, and separately from, the list Update below.
            Master_Location.UpdateSplit(_Layout_Index, CInt(txtSplit.Text))

            ls_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Update, co_Location)
            Return ls_Location.Update
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Save Location"
    ''' <summary>
    ''' Creates Level × Row × Depth insert records, with level outermost and depth innermost. For
    ''' example, 2 levels, 3 rows and 4 depths give 24 records, the first being level 1, row 1,
    ''' depth 1.
    ''' </summary>
    Private Function SaveLocation() As String
        Dim Location_running As Integer = 1
        Dim Depth_running As Integer = 1
        Dim Row_running As Integer = 0

        Try

            Dim co_Location As List(Of WMS_STD_Master_Datalayer.ms_Location)
            Dim m_Location As WMS_STD_Master_Datalayer.ms_Location
            Dim d_Location As WMS_STD_Master_Datalayer.ms_Location

            co_Location = New List(Of WMS_STD_Master_Datalayer.ms_Location)
            For Level As Integer = 1 To _Level
                For Location_running = 1 To _Row
                    For Depth_running = 1 To _Depth
                        d_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Insert)
                        d_Location.LocationType_Index = Me.cboLocationType.SelectedValue.ToString
                        d_Location.Zone_Index = Me.cboZone.SelectedValue.ToString

                        d_Location.Layout_Index = _Layout_Index
                        d_Location.Warehouse_Index = _WareHouse_Index
                        d_Location.Room = _Room_Index

                        d_Location.Level = Level
                        d_Location.Row = CStr(Location_running)
                        d_Location.Depth = Depth_running
                        d_Location.Lock = _Lock
                        ' The alias joins lock, row, depth and level, each padded to at least two
                        ' digits. Lock A, row 3, depth 1 and level 12 give A-03-01-12, while a row
                        ' of 123 stays 123.
                        d_Location.Location_Alias = _Lock & "-" & Location_running.ToString("0#") & "-" & Depth_running.ToString("0#") & "-" & Level.ToString("0#")

                        d_Location.Max_Qty = _Max_Qty
                        d_Location.Max_Volume = _Max_Volume
                        d_Location.Max_Weight = _Max_Weight

                        Row_running = Row_running + 1

                        co_Location.Add(d_Location)
                    Next
                Next
            Next
            m_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Insert, co_Location)

            ' Before the locations are inserted, a layout record is saved. It is built with the
            ' DELETE operation type and carries this layout's index and Split, and an exception
            ' from it stops the insert.
            Dim s_Layout As New ms_Layout(ms_Layout.enuOperation_Type.DELETE) With {.Layout_Index = _Layout_Index, .Split = Split}
            s_Layout.SaveData()
            ' The whole list goes in one Insert call, and its returned string becomes the caller's
            ' result.
            Return m_Location.Insert

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "Number Only"
    Private Sub txtMax_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMax_Qty.KeyPress
        Try
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(Me.txtMax_Qty, e.KeyChar, True)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtMax_Weight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMax_Weight.KeyPress
        Try
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(Me.txtMax_Weight, e.KeyChar, True)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtMax_Volume_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMax_Volume.KeyPress
        Try
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(Me.txtMax_Volume, e.KeyChar, True)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Both combo boxes must be bound before edit mode sets their SelectedValue, so the fill calls
    ''' come first.
    ''' </summary>
    Private Sub frmCreateMatrix_Lock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataRow
        Dim ms_Location As WMS_STD_Master_Datalayer.ms_Location
        Try
            Me.txtWareHouse.Text = _WareHouse_Name
            Me.txtRoom.Text = _Room_Name
            txtSplit.Text = CStr(_Split)

            setZoneToComboBox()
            setLocationTypeToComboBox()
            Select Case SaveType
                Case 1
                    ms_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Search_Edit)
                    ' Quotes in the index are doubled before it is placed in the filter text.
                    ms_Location.SearchData_Edit("", " AND Location_Index = '" & Replace(_Location_Index, "'", "''") & "'")
                    ' With several matching rows, the last row's values remain. With none, the
                    ' boxes stay empty and the edit-only controls stay hidden, so btn_select then
                    ' fails when it parses them.
                    For Each dt In ms_Location.GetDataTable.Rows
                        txtLevel.Text = dt("Level").ToString
                        txtDepth.Text = dt("Depth").ToString
                        txtRow.Text = dt("Row").ToString
                        txtLock.Text = dt("Lock").ToString
                        txtMax_Qty.Text = dt("Max_Qty").ToString
                        txtMax_Volume.Text = dt("Max_Volume").ToString
                        txtMax_Weight.Text = dt("Max_Weight").ToString
                        cboLocationType.SelectedValue = dt("LocationType_Index").ToString
                        cboZone.SelectedValue = dt("Zone_Index").ToString
                        txtLocation.Text = dt("Location_Alias").ToString


                        txtSplit.Visible = True
                        lblSplit.Visible = True
                        lblLocation.Visible = True
                        txtLocation.Visible = True
                        ' Level, depth and lock are fixed in edit mode; row, limits, zone, type,
                        ' alias and split remain editable.
                        txtLevel.ReadOnly = True
                        txtDepth.ReadOnly = True
                        txtLock.ReadOnly = True
                    Next
            End Select

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub
#Region "Combobox"
    ''' <summary>
    ''' Binds all zones, showing Description and keeping Zone_Index as the value that UpdateLocation
    ''' and SaveLocation read; errors are rethrown to Load's Catch.
    ''' </summary>
    Private Sub setZoneToComboBox()
        Dim m_Zone As New WMS_STD_Master_Datalayer.ms_Zone
        Dim dt As New DataTable
        Try
            cboZone.Items.Clear()
            m_Zone.GetAllAsDataTable()
            dt = m_Zone.DataTable
            Me.cboZone.DataSource = dt
            Me.cboZone.DisplayMember = "Description"
            Me.cboZone.ValueMember = "Zone_Index"
        Catch ex As Exception
            Throw ex
        Finally
            ' Only the local references are dropped; the combo box still holds the table as its
            ' DataSource.
            dt = Nothing
            m_Zone = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same binding as the zone list, with LocationType_Index as the value read by both save paths.
    ''' </summary>
    Private Sub setLocationTypeToComboBox()
        Dim m_LocationType As New WMS_STD_Master_Datalayer.ms_LocationType
        Dim dt As New DataTable
        Try
            m_LocationType.GetAllAsDataTable()
            dt = m_LocationType.DataTable
            Me.cboLocationType.DataSource = dt
            Me.cboLocationType.DisplayMember = "Description"
            Me.cboLocationType.ValueMember = "LocationType_Index"
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            m_LocationType = Nothing
        End Try
    End Sub


#End Region
End Class
