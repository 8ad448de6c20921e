' Lets the user browse, search, maintain and pick a driver. The grid is filled with every driver,
' or only with the drivers of the manifest in TransportManifest_Index when isDriverManifest is
' True. Add and edit open frmDriver as a modal dialog, delete goes through ms_Driver, and each of
' these reloads the grid afterwards. Picking a row by button or double-click stores its index, id,
' name and the bound table in the public properties and closes the form, so the caller reads them
' after it returns. Callers must set isDriverManifest and TransportManifest_Index before showing
' the form, because Load fills the grid at once.
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master_Datalayer
Public Class frmDriver_Popup
    Public SaveType As Integer = 0
    ''' <summary>
    ''' When True, ShowGridDriver and the search load only the drivers for _TransportManifest_Index
    ''' instead of all drivers.
    ''' </summary>
    Public isDriverManifest As Boolean = False
    Private _Driver_Index As String
    Private _TransportManifest_Index As String
    Private _Driver_Id As String
    Private _Driver_Name As String
    Private _dataSource_Property As New DataTable

#Region "  Property ... "
    Public Property Driver_Index() As String
        Get
            Return _Driver_Index
        End Get
        Set(ByVal Value As String)
            _Driver_Index = Value
        End Set
    End Property
    Public Property TransportManifest_Index() As String
        Get
            Return _TransportManifest_Index
        End Get
        Set(ByVal Value As String)
            _TransportManifest_Index = Value
        End Set
    End Property
    Public Property Driver_Id() As String
        Get
            Return _Driver_Id
        End Get
        Set(ByVal Value As String)
            _Driver_Id = Value
        End Set
    End Property
    Public Property Driver_Name() As String
        Get
            Return _Driver_Name
        End Get
        Set(ByVal Value As String)
            _Driver_Name = Value
        End Set
    End Property

    Public Property dataSource_Property() As DataTable
        Get
            Return _dataSource_Property
        End Get
        Set(ByVal Value As DataTable)
            _dataSource_Property = Value
        End Set
    End Property
#End Region
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Clears what SelectionChanged may already have stored, so a caller sees empty strings and
        ' a Nothing table after Exit.
        _Driver_Index = ""
        _Driver_Id = ""
        _Driver_Name = ""
        _dataSource_Property = Nothing
        Me.Close()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' SaveType 0 with no Driver_Index differs from the update path. The grid is reloaded only
        ' after the modal dialog closes, so a saved driver then appears.
        Dim oFrmDriver As New frmDriver
        oFrmDriver.SaveType = 0
        oFrmDriver.ShowDialog()
        ShowGridDriver()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim oTD_Driver As ms_Driver
        Try
            ' With no rows there is no current row to delete, so message 76 is shown instead.
            If grdDriver.Rows.Count = 0 Then
                W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                oTD_Driver = New ms_Driver(ms_Driver.enuOperation_Type.Delete)
                _Driver_Index = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("Col_Index").Value.ToString()
                oTD_Driver.Driver_Index = _Driver_Index
                oTD_Driver.Delete()
            End If
            ' The reload runs whether or not the user confirmed the delete.
            ShowGridDriver()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If Not grdDriver.Rows.Count = 0 Then
            Dim oFrmDriver As New frmDriver
            oFrmDriver.SaveType = 1
            ' SaveType 1 together with the current row's Col_Index tells frmDriver which driver to
            ' open.
            oFrmDriver.Driver_Index = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            oFrmDriver.ShowDialog()
            ShowGridDriver()
        Else
            W_Language.W_MSG_Information_ByIndex(77)
        End If
    End Sub

    Private Sub frmMainDriver_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim oSwitchLanguage As New W_Language(enmLanguage.Th)
        ' Captions and grid column headers are switched before the grid is filled.
        oSwitchLanguage.SwitchLanguage(Me, -10)
        oSwitchLanguage.SW_Language_Column(Me, grdDriver, -10)
        ' Only the designer's columns are shown; Col_Index, Col_Id and col_Driver are read by name
        ' elsewhere, so they must remain defined on the grid.
        Me.grdDriver.AutoGenerateColumns = False
        ShowGridDriver()
        ' Index 0 selects the exact Driver_Id search in grdvehiSer.
        cboSearch.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Builds an ms_Driver, fills its DataTable from the source chosen by isDriverManifest and
    ''' binds it to the grid. Errors are rethrown to the caller rather than shown here.
    ''' </summary>
    Public Sub ShowGridDriver()
        Dim oTD_Driver As ms_Driver
        oTD_Driver = New ms_Driver(ms_Driver.enuOperation_Type.GetAllAsDataTable)
        Try
            If Me.isDriverManifest = False Then
                oTD_Driver.GetAllAsDataTable()
            Else
                oTD_Driver.getDriverManifest_ByIndex(_TransportManifest_Index)
            End If

            Me.grdDriver.DataSource = oTD_Driver.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            oTD_Driver = Nothing
        End Try

    End Sub

    Private Sub grdDriver_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDriver.SelectionChanged
        Try
            ' SelectionChanged also fires while the grid is rebinding, including to an empty
            ' table or before a current row is set, so skip when there is no current row.
            If Me.grdDriver.RowCount = 0 OrElse Me.grdDriver.CurrentRow Is Nothing Then Exit Sub
            ' The stored values follow the highlighted row, so they are set even if the form is
            ' closed by some way other than Select or Exit.
            _Driver_Index = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            _Driver_Id = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("Col_Id").Value.ToString()
            _Driver_Name = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("col_Driver").Value.ToString()

            _dataSource_Property = grdDriver.DataSource()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call grdvehiSer()
    End Sub

    ''' <summary>
    ''' Reloads the same source as ShowGridDriver and filters it locally through the table's
    ''' DefaultView instead of querying by key. An empty search box leaves the filter empty, so
    ''' every row is shown.
    ''' </summary>
    Private Sub grdvehiSer()
        Dim Where1 As String = ""
        Dim Where2 As String = ""
        If txtSearchKey.Text.Trim <> "" Then
            Select Case cboSearch.SelectedIndex
                Case 0
                    ' Quotes are doubled for the filter expression, so input ab'c becomes
                    ' Driver_Id = 'ab''c'.
                    Where2 = "Driver_Id = '" & txtSearchKey.Text.Trim.Replace("'", "''") & "'"
                ' Case 1 is a prefix match: input 10% becomes Driver_Name like '10[%]%', so only
                ' the appended % acts as a wildcard.
                Case 1
                    ' [, ], * and % are bracketed so the row filter takes them as typed.
                    Where2 = "Driver_Name like '" & System.Text.RegularExpressions.Regex.Replace(txtSearchKey.Text.Trim.Replace("'", "''"), "[\[\]*%]", "[$0]") & "%'"
            End Select
        End If
        Dim oTD As New ms_Driver(ms_Driver.enuOperation_Type.GetAllAsDataTable)
        If Me.isDriverManifest = False Then
            oTD.GetAllAsDataTable()
        Else
            oTD.getDriverManifest_ByIndex(_TransportManifest_Index)
        End If

        ' The grid shows the table's default view, so this filter decides which rows appear.
        oTD.DataTable.DefaultView.RowFilter = Where2
        grdDriver.DataSource = oTD.DataTable
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' With an empty grid nothing is stored and the form stays open.
            If Me.grdDriver.RowCount = 0 Then Exit Sub
            _Driver_Index = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            _Driver_Id = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("Col_Id").Value.ToString()
            _Driver_Name = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("col_Driver").Value.ToString()


            ' The full bound table is returned, including any rows hidden by the search filter.
            _dataSource_Property = grdDriver.DataSource()
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub grdDriver_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDriver.CellDoubleClick
        Try
            ' Does the same as btn_select_Click, reading the grid's current row rather than
            ' e.RowIndex.
            If Me.grdDriver.RowCount = 0 Then Exit Sub
            _Driver_Index = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            _Driver_Id = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("Col_Id").Value.ToString()
            _Driver_Name = grdDriver.Rows(grdDriver.CurrentRow.Index).Cells("col_Driver").Value.ToString()


            _dataSource_Property = grdDriver.DataSource()
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
