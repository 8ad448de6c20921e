''' <summary>
''' A popup form that lists vehicles in a grid and lets the user search, add, edit, delete and
''' finally pick one vehicle. Picking a row, by the select button or a double-click, copies that
''' row's index, id, number and carrier index, plus the grid's table, into public properties, and
''' then closes the form so the caller can read them. Adding and editing open frmVehicle modally and
''' reload the grid afterwards. Searching turns the combo choice and key text into a WHERE clause
''' for ms_Vehicle.SearchData_Vehicle. FormClosing uses the _Selected flag to tell a real pick from
''' a cancel.
''' </summary>
Public Class frmVehicle_Popup
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Set to True only by SelectData, just before it closes the form; FormClosing reads it to
    ''' decide whether to keep the chosen values.
    ''' </summary>
    Private _Selected As Boolean = False

    Private _Vehicle_Index As String = ""
    Public Property Vehicle_Index() As String
        Get
            Return _Vehicle_Index
        End Get
        Set(ByVal Value As String)
            _Vehicle_Index = Value
        End Set
    End Property

    Private _Vehicle_No As String = ""
    Public Property Vehicle_No() As String
        Get
            Return _Vehicle_No
        End Get
        Set(ByVal Value As String)
            _Vehicle_No = Value
        End Set
    End Property

    Private _Vehicle_Id As String = ""
    Public Property Vehicle_Id() As String
        Get
            Return _Vehicle_Id
        End Get
        Set(ByVal Value As String)
            _Vehicle_Id = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the grid's whole bound table at the moment a row is highlighted or chosen, and Nothing
    ''' after the form closes without a choice.
    ''' </summary>
    Private _dataSource_Property As New DataTable
    Public Property dataSource_Property() As DataTable
        Get
            Return _dataSource_Property
        End Get
        Set(ByVal Value As DataTable)
            _dataSource_Property = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled only by SelectData, from the Col_Carrier_Index cell of the chosen row.
    ''' </summary>
    Private _Carrier_Index As String = ""
    Public Property Carrier_Index() As String
        Get
            Return _Carrier_Index
        End Get
        Set(ByVal Value As String)
            _Carrier_Index = Value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmVehicle_Popup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing without choosing a row, by the exit button or the window's close button, leaves
        ' cleared keys and a Nothing table, which tell the calling screen that no vehicle was chosen.
        If Not _Selected Then
            _Vehicle_Index = ""
            _Vehicle_Id = ""
            _Vehicle_No = ""
            _dataSource_Property = Nothing
        End If
        ' Reset after every close so that the flag starts False if the same form instance is shown
        ' again.
        _Selected = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' ShowDialog blocks until the editor closes, so the grid reload below picks up any row
            ' that was just added.
            Dim main As New frmVehicle
            main.SaveType = 0
            main.ShowDialog()

            Call ShowGridVehicle()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' An empty grid shows message 76 and stops before the confirmation is asked; otherwise
            ' the row is deleted only on Yes, and the grid is reloaded either way.
            If grdVehicle.Rows.Count = 0 Then
                Call W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            ElseIf W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim data As New WMS_STD_Master_Datalayer.ms_Vehicle(WMS_STD_Master_Datalayer.ms_Vehicle.enuOperation_Type.Delete)
                ' The key comes from the current row's Col_Index cell and also stays in
                ' _Vehicle_Index.
                _Vehicle_Index = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_Index").Value.ToString()
                data.Delete_Master(_Vehicle_Index)
            End If
            Call ShowGridVehicle()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If grdVehicle.Rows.Count <> 0 Then
            Dim main As New frmVehicle
            ' SaveType 1, together with the current row's key, tells the editor which existing
            ' vehicle to edit.
            main.SaveType = 1
            main.Vehicle_Index = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            main.ShowDialog()

            Call ShowGridVehicle()
        Else
            Call W_Language.W_MSG_Information_ByIndex(77)
        End If
    End Sub

    Private Sub frmMainVehicle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim InterLang As New W_Language
            InterLang.SwitchLanguage(Me, -10)

            'แปลภาษากริด
            InterLang.SW_Language_Column(Me, grdVehicle, -10)

            'แปลภาษากริด
            InterLang.SW_Language_Column(Me, grdVehicle, -10)

            ' The grid columns are defined ahead of time and bound by name, so automatic
            ' generation is turned off before the first bind; otherwise every table column would
            ' be added as an extra grid column.
            grdVehicle.AutoGenerateColumns = False

            Call ShowGridVehicle()

            ' The default search field is index 0, the exact Vehicle_Id match.
            Me.cboSearchVehicle.SelectedIndex = 0

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub ShowGridVehicle()
        Dim data As New WMS_STD_Master_Datalayer.ms_Vehicle(WMS_STD_Master_Datalayer.ms_Vehicle.enuOperation_Type.Load)
        Try
            ' Passes an empty condition instead of the WHERE clause that grdvehiSer builds; any
            ' error is rethrown for the calling handler to display.
            data.SearchData_Vehicle("")
            grdVehicle.DataSource = data.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            data = Nothing
        End Try
    End Sub

    Private Sub grdVehicle_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdVehicle.SelectionChanged
        Try
            ' With no rows CurrentRow has nothing to point at, so the handler returns before
            ' reading any cells.
            If grdVehicle.RowCount = 0 Then Exit Sub

            _Vehicle_Index = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            _Vehicle_Id = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_Id").Value.ToString()
            _Vehicle_No = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_No").Value.ToString()
            ' Only tracks the highlighted row; FormClosing still clears these values unless
            ' SelectData marked the row as chosen.
            _dataSource_Property = CType(grdVehicle.DataSource, DataTable)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call grdvehiSer()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region " Search Data "
    Private Sub grdvehiSer()
        Try
            Dim tmp As String = ""
            ' Starting with "1=1" lets each filter begin with " and" whether or not a filter
            ' follows; a blank key leaves only this clause.
            Dim str As String = " WHERE 1=1 "
            If Me.txtSearchKey.Text.Trim() <> "" Then
                ' Single quotes are doubled so the key stays inside the SQL string literal, e.g.
                ' O'Neil becomes O''Neil.
                Dim key As String = Me.txtSearchKey.Text.Trim().Replace("'", "''")
                'cboSearchVehicle
                Select Case Me.cboSearchVehicle.SelectedIndex
                    Case 0
                        str &= " and Vehicle_Id = '" & key & "'  "
                    Case 1
                        str &= " and Vehicle_No like '" & key & "%'  "
                    Case 2
                        str &= " and Description like '%" & key & "%'  "
                    Case 3
                        str &= " and Carrier_desc like '%" & key & "%'  "
                End Select
            End If

            Dim data As New WMS_STD_Master_Datalayer.ms_Vehicle(WMS_STD_Master_Datalayer.ms_Vehicle.enuOperation_Type.Load)

            data.SearchData_Vehicle(str)
            grdVehicle.DataSource = data.DataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            Call SelectData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdVehicle_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdVehicle.CellDoubleClick
        Try
            Call SelectData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Used by both the select button and a cell double-click, and does nothing when the grid is
    ''' empty.
    ''' </summary>
    Private Sub SelectData()
        Try
            If grdVehicle.RowCount = 0 Then Exit Sub

            _Vehicle_Index = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            _Vehicle_Id = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_Id").Value.ToString()
            _Vehicle_No = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_No").Value.ToString()
            _Carrier_Index = grdVehicle.Rows(grdVehicle.CurrentRow.Index).Cells("Col_Carrier_Index").Value.ToString()
            _dataSource_Property = CType(grdVehicle.DataSource, DataTable)

            ' Must be set before Close, because FormClosing runs inside Close and would clear the
            ' values just copied if the flag were still False.
            _Selected = True
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
