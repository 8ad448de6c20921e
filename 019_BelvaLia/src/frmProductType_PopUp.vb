' Shows a searchable list of product types and passes the user's choice back to the caller through
' its properties. On load it applies the language setup, hides the checkboxes unless MultiSelect
' is on, and runs a first search. The Search button and Enter in the condition box rerun
' GetPackage, which builds a WHERE fragment and binds the returned table to the grid. In single
' mode, selecting or double-clicking stores the current row's Column1 value in Description; in
' multi mode, the checked rows are copied into dtReturnData. The caller should set MultiSelect and
' _DesName before showing the form, because Load reads both.
Imports BelvaLia_Datalayer.ml_Datalayer_Popup
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_RENLARIA_Report.frmReportViewer


Public Class frmProductType_PopUp
    Dim _MultiSelect As Boolean = False
    Public Property MultiSelect() As Boolean
        Get
            Return _MultiSelect
        End Get
        Set(ByVal Value As Boolean)
            _MultiSelect = Value
        End Set
    End Property

    Dim _dtReturnData As New DataTable
    Public Property dtReturnData() As DataTable
        Get
            Return _dtReturnData
        End Get
        Set(ByVal value As DataTable)
            _dtReturnData = value
        End Set
    End Property
    ''' <summary>
    ''' When not empty, the row whose Description equals this value is left out of every search.
    ''' </summary>
    Public _DesName As String = ""
    Dim _isItem_Package As Integer = 0
    Public Property isItem_Package() As Integer
        Get
            Return _isItem_Package
        End Get
        Set(ByVal value As Integer)
            _isItem_Package = value
        End Set
    End Property

    Dim _Package_Index As String
    Public ReadOnly Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
    End Property

    Dim _Description As String
    Public ReadOnly Property Description() As String
        Get
            Return _Description
        End Get
    End Property

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

    End Sub

    Private Sub frmPackage_PopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim clsLang As New W_Language(W_Module.enmLanguage.ENGLISH)
            clsLang.SwitchLanguage(Me, -10)
            clsLang.SW_Language_Column(Me, grdPopupList, -10)


            grdPopupList.AutoGenerateColumns = False
            ' In single-select mode the checkboxes are hidden, because a choice is made by row,
            ' not by ticking.
            If _MultiSelect = False Then
                chkSelect.Visible = False
                chkSelectAll.Visible = False
            End If

            ' Index 0 searches by ProductType_Id and index 1 by Description.
            cboCondition.SelectedIndex = 0
            ' Search
            GetPackage()

            txtCondition.Focus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub GetPackage()
        Dim objML As New BelvaLia_Datalayer.ml_Datalayer_Popup
        Dim dt As New DataTable
        Dim strWhere As String = ""

        Try

            ' Blank text means no filter. For example, "AB" with index 0 gives " AND
            ' ProductType_Id Like 'AB%' ", and any single quote is doubled so it cannot close the
            ' literal early.
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0
                        strWhere = " AND  ProductType_Id Like '" & txtCondition.Text.Replace("'", "''").Trim & "%' "
                    Case 1
                        strWhere = " AND Description Like '" & txtCondition.Text.Replace("'", "''").Trim & "%'"
                End Select
            End If
            If _DesName <> "" Then
                strWhere = strWhere + " AND Description <> '" & _DesName.Replace("'", "''") & "' "
            End If

            objML.getProductType(strWhere)
            dt = objML.DataTable

            grdPopupList.DataSource = dt
        Catch ex As Exception
            ' The error is rethrown so that Load and the Search button can show it to the user.
            Throw ex
        Finally
            objML = Nothing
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

        Dim ary() As DataRow
        Dim r As DataRow
        Try
            If MultiSelect Then

                ' Pending row changes are committed before the checked rows are queried.
                CType(grdPopupList.DataSource, DataTable).AcceptChanges()
                _dtReturnData = New DataTable
                ' Clone copies only the columns, so the result starts empty. Each row whose
                ' chkSelect is 1 is then added by value, which means the bound table must have a
                ' chkSelect column.
                _dtReturnData = CType(grdPopupList.DataSource, DataTable).Clone()
                ary = CType(grdPopupList.DataSource, DataTable).Select("chkSelect=1")

                For Each r In ary
                    _dtReturnData.Rows.Add(r.ItemArray)
                Next

                Me.Close()

            Else

                ' With an empty grid no row is read, and Description keeps whatever value it had
                ' before.
                If grdPopupList.Rows.Count > 0 Then

                    _Description = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Column1").Value)

                End If

            End If
            ' The form closes in every path, including after no selection, so callers must handle
            ' an empty result.
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            ' In multi-select mode a double-click does nothing, so the selection comes only from
            ' the checkboxes.
            If _MultiSelect Then
                Exit Sub
            End If

            If grdPopupList.Rows.Count > 0 Then

                _Description = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Column1").Value)

            End If

            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCondition.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter runs the same search as the button, with the same error handling.
            btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try

            ' Every bound row's chkSelect is set to match the Select All box, so clearing that box
            ' also clears any rows ticked by hand.
            For Each MyRow As DataRow In CType(grdPopupList.DataSource, DataTable).Rows
                MyRow("chkSelect") = chkSelectAll.Checked
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
