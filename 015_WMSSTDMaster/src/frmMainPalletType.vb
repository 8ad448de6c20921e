' Lists pallet-type master records in a grid and lets the user add, edit, delete and filter them.
' Add and edit open a frmPalletType dialog with SaveType 0 or 1. Edit also passes the selected
' row's Col_Index value. Once the dialog closes, getSearchPalletType reloads the grid. Delete goes
' through ms_PalletType after a confirmation. On load, ShowgrdPalletType fills the grid
' unfiltered; later refreshes rebuild a SQL query from the search combo and text box, so the
' current filter is reapplied after each change.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula


Public Class frmMainPalletType 

    Public SaveType As Integer = 0
    Private _PalletType_Index As String = ""

    Public Property PalletType_Index() As String
        Get
            Return _PalletType_Index
        End Get
        Set(ByVal value As String)
            _PalletType_Index = value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With New frmPalletType
            .SaveType = 0
            .ShowDialog()
            getSearchPalletType()
        End With
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' An empty grid has no current row to read, so the count check guards the lookup below and
        ' shows message 77 instead.
        If grdPalletType.Rows.Count <> 0 Then
            With New frmPalletType
                .SaveType = 1
                ' The Col_Index cell of the current row holds the record key the editor dialog
                ' loads.
                .PalletType_Index = grdPalletType.Rows(grdPalletType.CurrentRow.Index).Cells("Col_Index").Value.ToString
                .ShowDialog()
            End With
            ' The refresh runs after the dialog closes whether or not anything was saved, and
            ' keeps the current search filter.
            getSearchPalletType()
        Else
            W_Language.W_MSG_Information_ByIndex(77)
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim _PalletType_Index As String
        Dim O_PalletType As ms_PalletType
        Try
            _PalletType_Index = ""
            ' This is the same empty-grid guard as edit, but it reports through an error message
            ' and leaves early.
            If grdPalletType.Rows.Count = 0 Then
                Call W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If

            ' Only a Yes answer deletes; any other answer leaves both the data and the grid
            ' unchanged.
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                O_PalletType = New ms_PalletType(ms_PalletType.enuOperation_Type.delete)
                _PalletType_Index = grdPalletType.Rows(grdPalletType.CurrentRow.Index).Cells("Col_Index").Value.ToString
                O_PalletType.Delete_Master(_PalletType_Index)
                getSearchPalletType()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

   
    Private Sub frmMainPalletType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With New W_Language(W_Module.enmLanguage.Thai)
                ' Form labels and grid column headings are switched to Thai before any data is
                ' bound.
                .SwitchLanguage(Me, -10)
                .SW_Language_Column(Me, Me.grdPalletType, -10)
            End With
            ' Columns come from the designer, so auto-generation is off and extra table columns
            ' are not added to the grid.
            Me.grdPalletType.AutoGenerateColumns = False
            ' Index 0 selects the Id search mode, which is the default case in
            ' getSearchPalletType.
            Me.cboSearchPalletType.SelectedIndex = 0
            ShowgrdPalletType()
            Me.grdPalletType.Text = Me.Text
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub ShowgrdPalletType()
        Dim Objec_PalletType As New ms_PalletType(ms_PalletType.enuOperation_Type.ShowFromDataView)
        Try
            ' Empty arguments load the unfiltered list.
            Objec_PalletType.SearchData_Click("", "")
            Me.grdPalletType.DataSource = Objec_PalletType.DataTable

        Catch ex As Exception
            ' The exception is rethrown to the Load handler, which shows its message.
            Throw ex
        Finally
            Objec_PalletType = Nothing
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getSearchPalletType()
    End Sub

    Public Sub getSearchPalletType()
        Dim sql As String
        Dim wh As String
        sql = ""
        wh = ""
        ' Rows with index '0' or status -1 are always excluded, and each filter is appended with
        ' AND.
        sql = sql & "  SELECT  * FROM ms_PalletType where  PalletType_Index not in ('0') and status_id  not in (-1) "
        ' Blank search text keeps only the base filters, so all remaining records are listed.
        If Me.txtSearchKey.Text.Trim <> "" Then
            Select Case Me.cboSearchPalletType.SelectedIndex
                Case 0 'Id
                    ' Quotes are doubled so text such as it's stays inside the literal; Id matches
                    ' exactly, while Name matches as a prefix.
                    wh = wh & " and PalletType_Id ='" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "' "
                Case 1 'Name
                    wh = wh & " and Pallet_Name like '" & Me.txtSearchKey.Text.Replace("'", "''").Trim & "%' "
                Case 2 'Stock_Qty
                    ' Val reads the leading number, so "12abc" gives 12 and non-numeric text gives
                    ' 0. Invariant culture makes the decimal separator a '.'.
                    wh = wh & " and Stock_Qty  = " & Val(Me.txtSearchKey.Text.Trim).ToString(Globalization.CultureInfo.InvariantCulture)
                Case 3 'Pallet_Remain
                    wh = wh & " and Pallet_Remain = " & Val(Me.txtSearchKey.Text.Trim).ToString(Globalization.CultureInfo.InvariantCulture)
                Case 4 'Wight_Standard
                    wh = wh & " and Wight_Standard = " & Val(Me.txtSearchKey.Text.Trim).ToString(Globalization.CultureInfo.InvariantCulture)
                Case 5 'DamageQty
                    wh = wh & " and DamageQty  = " & Val(Me.txtSearchKey.Text.Trim).ToString(Globalization.CultureInfo.InvariantCulture)
            End Select
        End If
        sql &= wh
        Dim O_SQL As New WMS_STD_Formula.SQLCommands
        O_SQL.SQLComand(sql)
        ' The grid is rebound to the new table each time, replacing earlier results.
        Me.grdPalletType.DataSource = O_SQL.DataTable
    End Sub

    Private Sub grdPalletType_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPalletType.CellDoubleClick
        ' Double-click reuses the edit path, including its empty-grid check.
        Me.btnUpdate_Click(sender, e)
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        ' Enter runs the same search as the Search button.
        If e.KeyCode = Keys.Enter Then
            Me.getSearchPalletType()
        End If
    End Sub
End Class
