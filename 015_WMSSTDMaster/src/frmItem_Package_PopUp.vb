' Lets a user pick, add, edit or delete the packages of one SKU in a popup grid. The caller sets
' Sku_Index, isItem_Package and optionally _DesName before showing the form, then reads
' Package_Index and Description after it closes. GetPackage is the single loader: it runs on load,
' on search, and after every add, edit or delete so the grid always reflects the data layer. Add
' and edit both hand the SKU to a modal frmPackage; delete removes the package and its SKU ratio
' directly.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Language

Public Class frmItem_Package_PopUp

    ''' <summary>
    ''' When not empty, the package with exactly this description is left out of the list.
    ''' </summary>
    Public _DesName As String = ""
    ''' <summary>
    ''' Passed unchanged to the data-layer search as its item-package flag.
    ''' </summary>
    Private _isItem_Package As Integer = 0

    Private _Sku_Index As String
    Private _Package_Index As String
    Private _Description As String

    Public Property isItem_Package() As Integer

        Get
            Return _isItem_Package
        End Get
        Set(ByVal value As Integer)
            _isItem_Package = value
        End Set
    End Property

    'Sku_Index
    Public Property Sku_Index() As String

        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property
    'Package_Index
    Public ReadOnly Property Package_Index() As String

        Get
            Return _Package_Index
        End Get

    End Property
    'Description
    Public ReadOnly Property Description() As String

        Get
            Return _Description
        End Get

    End Property

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' frmPackage is opened in item-package mode for the current SKU, and the list is
            ' reloaded only after that modal dialog closes.
            Dim _frm As New frmPackage
            _frm.isItem_Package = 1
            _frm.Sku_Index = _Sku_Index
            _frm.ShowDialog()
            GetPackage()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub


    Private Sub frmPackage_PopUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Labels and grid column headers are switched to the Thai captions with the -10
            ' argument before any data is bound.
            Dim _Language As New W_Language(W_Module.enmLanguage.Thai)
            _Language.SwitchLanguage(Me, -10)
            _Language.SW_Language_Column(Me, Me.grdPopupList, -10)

            'cboCondition
            Me.cboCondition.SelectedIndex = 0
            ' Turning off auto-generation keeps only the designer-defined columns, whose names the
            ' select, update and delete handlers read.
            grdPopupList.AutoGenerateColumns = False

            Call GetPackage()


        Catch ex As Exception
            W_MSG_Error(ex.Message)

        End Try

    End Sub


    'Loaddata
    Private Sub GetPackage()
        Dim _objPackage As New WMS_STD_Master_Datalayer.ms_Package(WMS_STD_Master_Datalayer.ms_Package.enuOperation_Type.PopUpSelect)
        Dim _dt As New DataTable
        Dim _Contition As String
        ' The filter is a string of " AND ..." clauses appended to the search query; an empty
        ' string means no extra filter.
        _Contition = ""

        Try

            'Check Condition
            '--------------------------------------------------------------
            If Trim(txtCondition.Text) <> "" Then
                Select Case Me.cboCondition.SelectedIndex
                    Case 0
                        ' Single quotes are doubled so the text stays inside the SQL literal, e.g.
                        ' Box 'A' becomes " AND  Description Like '%Box ''A''%' ".
                        _Contition = " AND  Description Like '%" & Replace(txtCondition.Text, "'", "''") & "%' "
                    Case 1
                        _Contition = " AND Description Like '%" & Replace(txtCondition.Text, "'", "''") & "%'"

                End Select
            End If

            If _DesName <> "" Then
                ' This clause is appended after any text filter, so both conditions apply
                ' together.
                _Contition &= " AND Description <> '" & Replace(_DesName, "'", "''") & "' "

            End If

            Call _objPackage.GetItemPackage_Search(_Sku_Index, _isItem_Package, _Contition)
            _dt = _objPackage.DataTable

            'Refresh DataGrid
            '---------------------------------------------

            grdPopupList.Refresh()
            ' Binding a new DataTable replaces the rows, so the current-row values read by other
            ' handlers refer to this latest load.
            grdPopupList.DataSource = _dt

        Catch ex As Exception
            Throw ex

        Finally
            _objPackage = Nothing
            _dt = Nothing

        End Try

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            GetPackage()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click

        Try
            'Check Row Count
            If grdPopupList.Rows.Count > 0 Then

                ' The key and description of the highlighted row are copied into the fields behind
                ' the read-only properties; with an empty grid they stay unset and the form still
                ' closes.
                Me._Package_Index = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells.Item("col_System_Index").Value)
                Me._Description = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells.Item("col_Description").Value)
            End If
            Me.Close()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub


    Private Sub grdPopupList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick

        Try

            'Check Row Count
            If grdPopupList.Rows.Count > 0 Then

                ' Double-clicking has the same effect as the Select button.
                Me._Package_Index = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells.Item("col_System_Index").Value)
                Me._Description = CStr(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells.Item("col_Description").Value)
            End If
            Me.Close()


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Try
            If grdPopupList.RowCount <= 0 Then Exit Sub

            Dim _frm As New frmPackage
            _frm.isItem_Package = 1
            ' SaveType 1 together with the row's System_Index opens frmPackage on the existing
            ' package.
            _frm.SaveType = 1
            _frm.Sku_Index = _Sku_Index
            _frm.Package_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Col_System_Index").Value.ToString
            _frm.ShowDialog()
            GetPackage()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Try

            ' With no rows there is nothing to delete, so the error is shown and the reload below
            ' is skipped.
            If grdPopupList.Rows.Count = 0 Then
                W_MSG_Error_ByIndex(DebtorMaster_Error.NoData_Delete)
                Exit Sub

            End If
            If W_MSG_Confirm_ByIndex(W_Message.M_Confirm_For_Delete) = Windows.Forms.DialogResult.Yes Then

                Dim _objPackage As New WMS_STD_Master_Datalayer.ms_Package(WMS_STD_Master_Datalayer.ms_Package.enuOperation_Type.Delete)
                Dim _Package_Index As String = ""
                ' The package is deleted by its System_Index, then the SKU ratio from the same row
                ' is deleted by col_SkuRatio_Index; both keys are read before the reload rebinds
                ' the grid.
                _Package_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Col_System_Index").Value.ToString()
                _objPackage.Delete_Master(_Package_Index)

                Dim _Package_Id As String = ""
                _Package_Id = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_SkuRatio_Index").Value.ToString()
                Dim _objSKURatio As New WMS_STD_Master_Datalayer.ms_SKURatio(WMS_STD_Master_Datalayer.ms_SKURatio.enuOperation_Type.Delete)
                _objSKURatio.Delete_Master(_Package_Id)

            End If

            ' The list is reloaded even when the user declines the confirmation.
            Call GetPackage()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

End Class
