' A pop-up form that lists packages from the data layer, filtered by a description prefix, and
' returns either one chosen package or, in multi-select mode, a table of ticked rows. The caller
' sets MultiSelect, _DesName and isItem_Package before showing the form, and Load applies them and
' runs the first search. GetPackage builds a condition string and passes it, with isItem_Package,
' to ml_Datalayer_Popup.GetPopup_Search, then binds the result to the grid. After the form closes,
' the caller reads Package_Index and Description, or dtReturnData.
#Region "Option"
Option Explicit On
Option Strict On
Option Infer Off
#End Region

Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master
Imports BelvaLia_Datalayer

Public Class frmPackage_PopUp

#Region "Property"
    ''' <summary>
    ''' When False, Load hides both tick-box controls and a double-click or btn_select returns one
    ''' row; when True, btn_select returns every ticked row in dtReturnData.
    ''' </summary>
    Private _MultiSelect As Boolean = False
    Private _dtReturnData As DataTable = New DataTable
    ''' <summary>
    ''' When non-empty, GetPackage appends a Description &lt;&gt; clause for this value with its
    ''' quotes doubled, so that package is left out of the list.
    ''' </summary>
    Public _DesName As String = ""
    ''' <summary>
    ''' Passed unchanged as the second argument of GetPopup_Search on every search.
    ''' </summary>
    Private _isItem_Package As Integer = 0

    Public Property MultiSelect() As Boolean
        Get
            Return _MultiSelect
        End Get
        Set(ByVal value As Boolean)
            _MultiSelect = value
        End Set
    End Property

    Public Property dtReturnData() As DataTable
        Get
            Return _dtReturnData
        End Get
        Set(ByVal value As DataTable)
            _dtReturnData = value
        End Set
    End Property

    Public Property isItem_Package() As Integer
        Get
            Return _isItem_Package
        End Get
        Set(ByVal value As Integer)
            _isItem_Package = value
        End Set
    End Property

    ''' <summary>
    ''' Set only by a single-select choice; it stays Nothing if the form closes without a selection
    ''' or in multi-select mode.
    ''' </summary>
    Private _Package_Index As String
    Public ReadOnly Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
    End Property

    Private _Description As String
    Public ReadOnly Property Description() As String
        Get
            Return _Description
        End Get
    End Property

#End Region

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click


    End Sub

    Private Sub frmPackage_PopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oLang As W_Language
        Try
            oLang = New W_Language(enmLanguage.Thai)
            oLang.SwitchLanguage(Me, -10)
            oLang.SW_Language_Column(Me, grdPopupList, -10)

            grdPopupList.AutoGenerateColumns = False
            If _MultiSelect = False Then
                chkSelect.Visible = False
                chkSelectAll.Visible = False
            End If
            ' Starting at index 0 makes GetPackage take its first Case branch on the first search.
            cboCondition.SelectedIndex = 0
            GetPackage()
            txtCondition.Focus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Example: text O'Neil with index 0 gives " AND  Description Like 'O''Neil%' ", a prefix
    ''' match. With _DesName "Box" it also appends " AND Description &lt;&gt; 'Box' ". Blank text
    ''' leaves only the exclusion clause, or an empty string.
    ''' </summary>
    Private Sub GetPackage()
        Dim Condition As String = ""
        Dim l_Datalyaer_popup As ml_Datalayer_Popup = New ml_Datalayer_Popup
        Dim dt As DataTable = New DataTable
        Try
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0
                        Condition = " AND  Description Like '" & txtCondition.Text.Replace("'", "''").Trim & "%' "
                    Case 1       'Description
                        Condition = " AND Description Like '" & txtCondition.Text.Replace("'", "''").Trim & "%'"
                End Select
            End If
            If _DesName <> "" Then
                Condition = Condition & " AND Description <> '" & _DesName.Replace("'", "''") & "' "
            End If
            l_Datalyaer_popup.GetPopup_Search(Condition, _isItem_Package)
            dt = l_Datalyaer_popup.DataTable
            grdPopupList.DataSource = dt
        Catch ex As Exception
            ' Rethrown so that each caller (Load, btnSearch_Click) shows the message through
            ' W_MSG_Error.
            Throw ex
        Finally
            l_Datalyaer_popup = Nothing
            dt = Nothing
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
            Dim l_drSelect As DataRow
            If MultiSelect = True Then
                ' AcceptChanges ends pending row edits so that the latest tick values are seen by
                ' the Select filter below.
                CType(grdPopupList.DataSource, DataTable).AcceptChanges()
                _dtReturnData = New DataTable
                ' Clone copies only the columns, so the returned table starts empty and then
                ' receives each ticked row's values through ItemArray.
                _dtReturnData = CType(grdPopupList.DataSource, DataTable).Clone
                Dim dr As DataRow() = CType(grdPopupList.DataSource, DataTable).Select("chkSelect=1")
                For Each l_drSelect In dr
                    _dtReturnData.Rows.Add(l_drSelect.ItemArray)
                Next
                Close()
            Else
                ' The guard skips reading cells when the search returned no rows, leaving both
                ' results unchanged.
                If grdPopupList.Rows.Count > 0 Then
                    _Description = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Description").Value)
                    _Package_Index = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Package_Id").Value)
                End If
            End If
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPopupList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            ' In multi-select mode, rows are chosen only through ticks and btn_select, so a
            ' double-click does nothing.
            If _MultiSelect = True Then
                Exit Sub
            End If
            If grdPopupList.Rows.Count > 0 Then
                _Description = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Description").Value)
                _Package_Index = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Package_Id").Value)
            End If
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCondition.KeyDown
        ' Enter runs the same search as the button, including its error message.
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            ' Every row of the bound table takes the select-all state, so unticking the box also
            ' clears all individual ticks.
            For Each Dr As DataRow In CType(grdPopupList.DataSource, DataTable).Rows
                Dr("chkSelect") = chkSelectAll.Checked
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class
