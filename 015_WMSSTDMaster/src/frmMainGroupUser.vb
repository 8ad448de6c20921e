''' <summary>
''' A Windows Forms screen that lists user groups in grdUserGroup and lets the user search, add,
''' edit and delete them. A search builds a fresh se_Group in AllData mode, gives it the combo's
''' selected index and the text of txtSearchKey, and binds the grid to its DataTable. Add and edit
''' open frmUserGroup modally with SaveType 0 or 1; edit also passes the current row's cGroup_index.
''' Delete hands that index to a Delete-mode se_Group. After each action the search runs again so
''' the grid shows the change, and handlers show any error through W_Language.W_MSG_Error.
''' </summary>
Public Class frmMainGroupUser
    Public SaveType As Integer = 0
    Private _User_Group_Index As String = ""

#Region "Property"
    Public Property User_Group_Index() As String
        Get
            Return Me._User_Group_Index
        End Get
        Set(ByVal Value As String)
            Me._User_Group_Index = Value
        End Set
    End Property
#End Region


    Private Sub frmMainGroupUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Call Language
            Dim LG As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            LG.SwitchLanguage(Me, -10)
            LG.SW_Language_Column(Me, Me.grdUserGroup, -10)

            'Set Data_Grid
            grdUserGroup.AutoGenerateColumns = False
            ' Selecting the first item before the initial search means Search_INDEX is a real
            ' position rather than -1 when the grid is first filled.
            cboSearchUserGroup.SelectedIndex = 0
            getSearchUserGroup()

            ' Copies the form caption, which SwitchLanguage may just have translated, onto the
            ' grid.
            Me.grdUserGroup.Text = Me.Text

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "Search"
    Public Sub getSearchUser()

    End Sub
    Public Sub getSearchUserGroup()
        Dim _SE_Group As New WMS_STD_Master_Datalayer.se_Group(WMS_STD_Master_Datalayer.se_Group.enuOperation_Type.AllData)
        Try
            ' The combo's position, not its text, chooses which field the key is matched against,
            ' so the item order must match what se_Group expects.
            _SE_Group.Search_INDEX = Me.cboSearchUserGroup.SelectedIndex
            _SE_Group.SearchData_Click(Me.txtSearchKey.Text, "")
            Me.grdUserGroup.DataSource = _SE_Group.DataTable

        Catch ex As Exception
            ' Failures go back to the calling handler, which shows the message.
            Throw ex
        Finally
            _SE_Group = Nothing
        End Try
    End Sub
   
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' No search runs when nothing is selected in the combo.
            If Me.cboSearchUserGroup.SelectedIndex <> -1 Then
                getSearchUserGroup()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim _Group_Index As String = ""
            ' An empty grid has no current row to read, so message 76 is shown instead.
            If grdUserGroup.Rows.Count = 0 Then
                W_Language.W_MSG_Error_ByIndex(76)
            ElseIf W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim _SE_Group As New WMS_STD_Master_Datalayer.se_Group(WMS_STD_Master_Datalayer.se_Group.enuOperation_Type.Delete)
                _Group_Index = grdUserGroup.Rows(grdUserGroup.CurrentRow.Index).Cells("cGroup_index").Value.ToString()
                _SE_Group.DeleteGroup_Master(_Group_Index)
                getSearchUserGroup()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#Region "Save_Update"
   
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            'SaveData Change New
            Dim _frmUserGroup As New frmUserGroup
            _frmUserGroup.SaveType = 0
            _frmUserGroup.ShowDialog()

            'Set DataGrid 
            getSearchUserGroup()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


   
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            'UpdateData Change Edit
            If grdUserGroup.RowCount > 0 Then
                Dim _frmUserGroup As New frmUserGroup
                ' SaveType 1 makes frmUserGroup edit the group named by Group_Index, while btnSave
                ' passes 0 and no index for a new group.
                _frmUserGroup.SaveType = 1
                _frmUserGroup.Group_Index = grdUserGroup.CurrentRow.Cells("cGroup_index").Value.ToString
                _frmUserGroup.ShowDialog()
            End If
            ' The grid refreshes even when the grid was empty and no dialog opened.
            getSearchUserGroup()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        Try
            ' Enter runs the same search as btnSearch, but without the check for a selected combo
            ' item.
            If e.KeyCode = Keys.Enter Then
                getSearchUserGroup()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdUserGroup_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdUserGroup.CellDoubleClick
        ' Double-clicking any cell reuses the edit path for the current row.
        Me.btnUpdate_Click(sender, e)
    End Sub

End Class
