' A Windows Forms list screen for item definitions. On load it applies language settings to the
' form and grid, then fills the grid through the data layer's search. Add and Update open
' frmItemDefinition as a modal dialog, with SaveType 0 for a new record or SaveType 1 plus the
' selected row's index for editing, and reload the grid once it closes. Delete asks for
' confirmation, removes the selected row by index through the data layer, then reloads. Searching
' builds a SQL query filtered by the search box and the chosen search field.
Imports WMS_STD_Formula

Public Class frmMainItemDefinition
    Public SaveType As Integer = 0

    Private _ItemDefinition_Index As String = ""

    Public Property ItemDefinition_Index() As String
        Get
            Return Me._ItemDefinition_Index
        End Get
        Set(ByVal value As String)
            Me._ItemDefinition_Index = value
        End Set
    End Property

    Private Sub frmMainItemDefinitionT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim W_Lang As New W_Language(0)
            W_Lang.SwitchLanguage(Me, -10)
            W_Lang.SW_Language_Column(Me, Me.grdItemDefinition, -10)
            W_Lang.SW_Language_Column(Me, Me.grdItemDefinition, -10)

            ' Columns come from the designer; turning off auto-generation stops the extra columns
            ' of the SELECT * result from being added to the grid.
            Me.grdItemDefinition.AutoGenerateColumns = False
            ' Index 0 makes the default search an exact match on ItemDefinition_ID.
            Me.cboSearchWeight.SelectedIndex = 0
            ' The first load goes through the data layer's Search operation rather than
            ' getSearchItemDefinition, so the search box plays no part here.
            Call Me.ShowgrdItemDefinition()
            Me.grdItemDefinition.Text = Me.Text
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    '^^^^^^^^^^แสดงข้อมูล^^^^^^^^^^''
    Public Sub ShowgrdItemDefinition()
        Dim objItemDefinition As WMS_STD_Master_Datalayer.ms_ItemDefinition
        objItemDefinition = New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.Search)
        Try
            objItemDefinition.SearchData_Click()
            grdItemDefinition.DataSource = objItemDefinition.DataTable
        Catch ex As Exception
            ' Rethrown to the caller; when called from Load, the error is shown as a message
            ' there.
            Throw ex
        Finally
            objItemDefinition = Nothing
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim frmDetail As New frmItemDefinition
        frmDetail.SaveType = 0
        frmDetail.ShowDialog()

        ' The grid reloads after the dialog closes whether or not anything was saved, and the
        ' current search text still applies.
        Call getSearchItemDefinition()

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' CurrentRow supplies the key, so an empty grid gets an information message instead of
        ' opening the detail form.
        If grdItemDefinition.Rows.Count <> 0 Then
            Dim frmDetail As New frmItemDefinition
            frmDetail.SaveType = 1
            frmDetail.ItemDefinition_Index = Me.grdItemDefinition.Rows(Me.grdItemDefinition.CurrentRow.Index).Cells("Col_ItemDefinition_Index").Value.ToString

            frmDetail.ShowDialog()

            Call getSearchItemDefinition()

        Else
            W_Language.W_MSG_Information_ByIndex(CStr(77))
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' With no rows there is no current row to read the key from, so the handler returns
            ' without asking for confirmation.
            If grdItemDefinition.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim _n_ItemDefinition As String = ""
            If W_Language.W_MSG_Confirm_ByIndex(CStr(5)) = Windows.Forms.DialogResult.Yes Then
                Dim objItemDefinition As New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.Delete)
                ' The key comes from the same Col_ItemDefinition_Index cell that the update path
                ' passes to the detail form.
                _n_ItemDefinition = Me.grdItemDefinition.Rows(Me.grdItemDefinition.CurrentRow.Index).Cells("Col_ItemDefinition_Index").Value.ToString
                objItemDefinition.Delete_Master(_n_ItemDefinition)
                Call getSearchItemDefinition()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call getSearchItemDefinition()
    End Sub

    Public Sub getSearchItemDefinition()

        Dim _s_SQL As String = ""
        Dim _s_SQLWhere As String = ""

        _s_SQL = "SELECT     *, dbo.ms_Process.Process_Name AS Process_Name "
        _s_SQL &= " FROM         dbo.ms_ItemDefinition LEFT OUTER JOIN "
        _s_SQL &= " dbo.ms_Process ON dbo.ms_ItemDefinition.Process_id = dbo.ms_Process.Process_Id "
        ' The LEFT OUTER JOIN keeps items that have no matching process, with Process_Name left
        ' null. Rows whose index is '0' or whose status_id is -1 are filtered out.
        _s_SQL &= " WHERE     (dbo.ms_ItemDefinition.ItemDefinition_Index NOT IN ('0')) AND (dbo.ms_ItemDefinition.status_id NOT IN (- 1))"

        ' A blank key adds no filter. Otherwise, for example, key "ab" with index 1 appends " and
        ' ItemDefinition_Name like 'ab%' ", which is a prefix match. Index 0 is an exact ID match.
        ' Single quotes are doubled, so O'Neil becomes O''Neil inside the literal.
        If Me.txtSearchKey.Text.Trim <> "" Then
            Select Case Me.cboSearchWeight.SelectedIndex
                Case 0
                    _s_SQLWhere &= " and ItemDefinition_ID ='" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "' "
                Case 1
                    _s_SQLWhere &= " and ItemDefinition_Name like '" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "%' "
                Case 2
                    _s_SQLWhere &= " and ItemDefinition_Name_th like '" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "%' "
                Case 3
                    _s_SQLWhere &= " and ms_Process.Process_name like '" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "%' "
            End Select
        End If
        _s_SQL &= _s_SQLWhere

        Dim objSQLCommand As New SQLCommands
        objSQLCommand.SQLComand(_s_SQL)
        ' This replaces the grid's data source with the query result.
        grdItemDefinition.DataSource = objSQLCommand.DataTable
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call getSearchItemDefinition()
        End If
    End Sub

    Private Sub grdItemDefinition_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItemDefinition.CellDoubleClick
        ' Double-clicking a cell behaves exactly like the Update button for the current row.
        Call btnUpdate_Click(sender, e)
    End Sub
End Class
