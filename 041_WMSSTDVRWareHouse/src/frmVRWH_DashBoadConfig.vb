''' <summary>
''' Lists warehouse locations for one layout and lets the user tick which of them carry the Active,
''' Reserv or Block flag chosen at construction. The caller sets WareHouse_Index, Room_Index and
''' Layout_Index through the properties before the form loads. On load the lock combo is filled,
''' then the level combo from the selected lock, then the grid from a filter built by setSqlSeach.
''' Save walks the grid's bound table and sends each row's chkSelect value to Update_Action_Id with
''' the same mode. Helper methods rethrow errors, and the event handlers show them with W_MSG_Error.
''' </summary>
Public Class frmVRWH_DashBoadConfig
    ''' <summary>
    ''' The operation type stays in objStatus for the form's lifetime and decides which
    ''' enuOperation_Active value is used for both searching and saving.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Warehouse key, used by the lock and level lookups and by the narrowed search filter.
    ''' </summary>
    Private _WareHouse_Index As String
    Public Property WareHouse_Index() As String
        Get
            Return _WareHouse_Index
        End Get
        Set(ByVal value As String)
            _WareHouse_Index = value
        End Set
    End Property

    Private _WareHouse_Name As String
    Public Property WareHouse_Name() As String
        Get
            Return _WareHouse_Name
        End Get
        Set(ByVal value As String)
            _WareHouse_Name = value
        End Set
    End Property

    Private _RoomName_Name As String
    Public Property RoomName_Name() As String
        Get
            Return _RoomName_Name
        End Get
        Set(ByVal value As String)
            _RoomName_Name = value
        End Set
    End Property

    ''' <summary>
    ''' Layout key that is always part of the search filter; Save writes nothing while it is empty,
    ''' and in VB an unset Nothing string also compares equal to "".
    ''' </summary>
    Private _Layout_Index As String
    Public Property Layout_Index() As String
        Get
            Return _Layout_Index
        End Get
        Set(ByVal value As String)
            _Layout_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Room key; while it is empty (or Nothing), the lock and level combos are never loaded.
    ''' </summary>
    Private _Room_Index As String
    Public Property Room_Index() As String
        Get
            Return _Room_Index
        End Get
        Set(ByVal value As String)
            _Room_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Each value is mapped one to one onto ms_Location.enuOperation_Active when searching and
    ''' saving.
    ''' </summary>
    Public Enum enuOperation_Type
        Active = 0
        Reserv = 1
        Block = 2
    End Enum

    Private objStatus As enuOperation_Type

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmVRWH_DashBoadConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only the designer's columns are shown, but the bound table still holds
            ' Location_Index, which Save reads.
            grdLocation.AutoGenerateColumns = False
            ' The combos are filled before the grid because setSqlSeach reads cboLock and cboLevel
            ' SelectedValue when no filter checkbox is ticked.
            Call LoadCombox()
            Call getgrdLocation()
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnShowData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowData.Click
        Try
            Call getgrdLocation()
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub LoadCombox()
        Try
            Call getLock()
            Call getLevel()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub getLock()
        Try
            ' Without a room there is nothing to look up, so cboLock keeps its current items.
            If _Room_Index = "" Then
                Return
            End If
            Dim obja As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Read)
            obja.Search_Lock(_WareHouse_Index, _Room_Index)

            Me.cboLock.DataSource = obja.GetDataTable
            Me.cboLock.DisplayMember = "Lock"
            Me.cboLock.ValueMember = "Lock"
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub getLevel()
        Try
            If _Room_Index = "" Then
                Return
            End If

            ' Levels are listed per lock, so with no lock selected the level combo is left
            ' unchanged.
            If cboLock.SelectedValue Is Nothing Then
                Return
            End If
            Dim obja As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Read)

            obja.Search_Level(_WareHouse_Index, _Room_Index, cboLock.SelectedValue.ToString)

            Me.cboLevel.DataSource = obja.GetDataTable
            Me.cboLevel.DisplayMember = "Level"
            Me.cboLevel.ValueMember = "Level"
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub getgrdLocation()
        Try
            Dim obja As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Read)

            ' The same filter string is passed for every mode; only the enuOperation_Active value
            ' differs.
            Select Case objStatus
                Case enuOperation_Type.Active
                    obja.Search_DataAllLocation_ByConfig(setSqlSeach, WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.Active)
                Case enuOperation_Type.Block
                    obja.Search_DataAllLocation_ByConfig(setSqlSeach, WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.Block)
                Case enuOperation_Type.Reserv
                    obja.Search_DataAllLocation_ByConfig(setSqlSeach, WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.Reserv)
            End Select

            Me.grdLocation.DataSource = obja.GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Function setSqlSeach() As String
        Try
            Dim sql As String
            ' Builds a chain of " AND ..." clauses with single quotes doubled. For example, layout
            ' L1, warehouse W1, room R1, lock A and level 2 with both checkboxes off give " AND
            ' Layout_Index = 'L1' AND Warehouse_Index = 'W1' AND Room = 'R1' AND Lock = 'A' AND
            ' Level = '2'".
            sql = " AND Layout_Index = '" & Replace(_Layout_Index, "'", "''") & "'"
            ' chkAll limits the search to the layout alone and takes precedence over chkLocation.
            If chkAll.Checked = True Then
                Return sql
            End If

            ' This branch needs a selected value in both combos, because a Nothing SelectedValue
            ' would fail on ToString and the error would reach the calling handler.
            If chkLocation.Checked = False Then
                sql &= " AND Warehouse_Index = '" & Replace(_WareHouse_Index, "'", "''") & "'"
                sql &= " AND Room = '" & Replace(_Room_Index, "'", "''") & "'"
                sql &= " AND Lock = '" & Replace(Me.cboLock.SelectedValue.ToString, "'", "''") & "'"
                sql &= " AND Level = '" & Replace(Me.cboLevel.SelectedValue.ToString, "'", "''") & "'"
            End If
            If chkLocation.Checked = True Then
                ' Prefix match: alias text "A1" becomes like 'A1%'.
                sql &= " AND Location_Alias like '" & Replace(Me.txtLocation_Alias.Text, "'", "''") & "%'"
            End If
            Return sql
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reloads locks and then levels, but only when a room is set and a level is already selected.
    ''' </summary>
    Private Sub cboRoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If _Room_Index = "" Then
                Return
            End If
            If cboLevel.SelectedValue Is Nothing Then
                Return
            End If
            Call getLock()
            Call getLevel()
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboLock_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLock.SelectedIndexChanged
        Try
            If cboLock.SelectedValue Is Nothing Then
                Return
            End If
            Call getLevel()
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLevel.SelectedIndexChanged
        Try
            If cboLevel.SelectedValue Is Nothing Then
                Return
            End If
            ' A level change refreshes the grid immediately, without btnShowData.
            getgrdLocation()
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' With an empty grid, nothing is saved and no message is shown.
            If grdLocation.RowCount = 0 Then
                Return
            End If
            Dim Dattable As System.Data.DataTable
            Dattable = New DataTable
            ' The grid's DataSource is the DataTable set in getgrdLocation, so ticks made in the
            ' grid are read from its chkSelect column.
            Dattable = grdLocation.DataSource
            Dim obja As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Add)

            Dim LocationBool As Boolean
            Dim LocationIndex As String
            LocationBool = False
            LocationIndex = ""

            For Each item As System.Data.DataRow In Dattable.Rows
                ' An empty layout ends Save before the first update, and no message is shown.
                If _Layout_Index = "" Then
                    Return
                End If
                LocationIndex = item("Location_Index").ToString
                ' CBool accepts "True" or "False". An empty cell cannot be converted, so the loop
                ' stops there: rows already sent stay updated and the error is shown.
                LocationBool = CBool(item("chkSelect").ToString)
                Select Case objStatus
                    Case enuOperation_Type.Active
                        ' Every row is sent with its true or false tick, not only the ticked rows.
                        obja.Update_Action_Id(LocationBool, _Layout_Index, LocationIndex, WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.Active)
                    Case enuOperation_Type.Block
                        obja.Update_Action_Id(LocationBool, _Layout_Index, LocationIndex, WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.Block)
                    Case enuOperation_Type.Reserv
                        obja.Update_Action_Id(LocationBool, _Layout_Index, LocationIndex, WMS_STD_Master_Datalayer.ms_Location.enuOperation_Active.Reserv)
                End Select

            Next
            ' A single success message is shown after all rows are written.
            Call WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(1)
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        Try
            ' When chkAll is on, setSqlSeach ignores the narrowing inputs, so they are disabled to
            ' match.
            cboLock.Enabled = Not chkAll.Checked
            cboLevel.Enabled = Not chkAll.Checked
            txtRoom.Enabled = Not chkAll.Checked
            txtLocation_Alias.Enabled = Not chkAll.Checked
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocation.CheckedChanged
        Try
            ' Alias search and lock/level search are alternatives, so only the inputs for the
            ' active one are enabled.
            txtLocation_Alias.Enabled = chkLocation.Checked
            cboLock.Enabled = Not chkLocation.Checked
            cboLevel.Enabled = Not chkLocation.Checked
            txtRoom.Enabled = Not chkLocation.Checked
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            Dim i As Integer
            ' Copies the header checkbox state into the chkSelect cell of every grid row, which
            ' Save later reads.
            For i = 0 To grdLocation.RowCount - 1
                grdLocation.Rows(i).Cells("chkSelect").Value = chkSelectAll.Checked
            Next
        Catch ex As Exception
            Call WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
