''' <summary>
''' A modal lookup dialog that lists packages in a grid and returns the chosen package's description
''' to the caller. On load it translates the form and grid headers, then fills the grid through
''' GetPackage. GetPackage builds an SQL filter from the search text and _DesName and passes it,
''' with isItem_Package, to the data layer's GetPopup_Search. Searching, pressing Enter, or closing
''' the add dialog reruns GetPackage. Select or a double-click stores the current row's description
''' in Description and closes the form, while Cancel closes without storing one.
''' </summary>
Public Class frmPackage_PopUp

    ''' <summary>
    ''' When non-empty, the package whose Description equals this value is left out of the list,
    ''' with single quotes doubled before it goes into the SQL text.
    ''' </summary>
    Public _DesName As String = ""
    ''' <summary>
    ''' Passed both to the data-layer search and to the add form, so the caller must set it before
    ''' ShowDialog, because Load already runs the first search.
    ''' </summary>
    Private _isItem_Package As Integer = 0

    '#### Popup Properties #####
    Private _Package_Index As String
    Private _Description As String
    '########################

    Public Property isItem_Package() As Integer
        Get
            Return _isItem_Package
        End Get
        Set(ByVal value As Integer)
            _isItem_Package = value
        End Set
    End Property

    Public ReadOnly Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
    End Property
    Public ReadOnly Property Description() As String
        Get
            Return _Description
        End Get
    End Property


    '====================================================================================================
    ' Add Package 
    '====================================================================================================
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim _frm As New frmPackage
            _frm.isItem_Package = _isItem_Package
            ' The add form is modal, so the reload below runs only after it closes and then picks
            ' up any package just added.
            _frm.ShowDialog()
            GetPackage()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmPackage_PopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim w_Language_Tmp As New W_Language
            w_Language_Tmp.SwitchLanguage(Me, -10)

            w_Language_Tmp.SW_Language_Column(Me, grdPopupList, -10)

            ' Starts on the first condition so the Select Case in GetPackage has a matching
            ' branch.
            cboCondition.SelectedIndex = 0
            GetPackage()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub GetPackage()
        Dim _SQL_Condition As String
        Dim _ms_Package As New WMS_STD_Master_Datalayer.ms_Package
        Dim _tmp_DataTable As New DataTable

        _SQL_Condition = ""
        Try
            ' Blank or whitespace-only text adds no filter, so the search returns every package
            ' for the current isItem_Package.
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case Is = 0
                        ' Quotes are doubled to keep the literal closed, so O'Neil becomes " AND
                        ' Description Like '%O''Neil%' ".
                        _SQL_Condition &= " AND  Description Like '%" & (txtCondition.Text).Replace("'", "''").Trim & "%' "
                    Case Is = 1
                        _SQL_Condition &= " AND Description Like '%" & (txtCondition.Text).Replace("'", "''").Trim & "%'"
                End Select
            End If

            If _DesName <> "" Then
                _SQL_Condition &= " AND Description <> '" & _DesName.Replace("'", "''") & "' "
            End If

            ' The call fills the data layer's DataTable property, which is read on the next line.
            _ms_Package.GetPopup_Search(_SQL_Condition, _isItem_Package)

            _tmp_DataTable = _ms_Package.DataTable

            ' The grid is emptied first so that repeated searches replace the rows instead of
            ' appending to them.
            grdPopupList.Rows.Clear()
            grdPopupList.Refresh()

            For i As Integer = 0 To _tmp_DataTable.Rows.Count - 1
                grdPopupList.Rows.Add()
                ' The id cell is filled from the Description column, so both cells show the same
                ' text.
                grdPopupList.Rows(i).Cells("col_Package_Id").Value = _tmp_DataTable.Rows(i)("Description").ToString
                grdPopupList.Rows(i).Cells("col_Description").Value = _tmp_DataTable.Rows(i)("Description").ToString
                grdPopupList.Rows(i).Cells("col_Dimension_Hi").Value = _tmp_DataTable.Rows(i)("Dimension_Hi").ToString
                grdPopupList.Rows(i).Cells("col_Dimension_Wd").Value = _tmp_DataTable.Rows(i)("Dimension_Wd").ToString
                grdPopupList.Rows(i).Cells("Col_Dimension_Len").Value = _tmp_DataTable.Rows(i)("Dimension_Len").ToString
            Next
        Catch ex As Exception
            ' The error is rethrown so each calling event handler can show it through W_MSG_Error.
            Throw ex
        Finally
            _ms_Package = Nothing
            _tmp_DataTable = Nothing
        End Try

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            GetPackage()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' The row check avoids reading CurrentRow on an empty grid, and in that case
            ' Description keeps its earlier value.
            If grdPopupList.Rows.Count > 0 Then
                _Description = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Description").Value
            End If
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            If grdPopupList.Rows.Count > 0 Then
                _Description = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Description").Value
            End If
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCondition.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter runs the same search as the Search button.
            btnSearch_Click(sender, e)
        End If
    End Sub
End Class
