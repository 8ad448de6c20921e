' Lists pallet types in a grid and opens frmPalletType to add or edit them, or deletes them
' through ms_PalletType. On load, the form switches the UI language, selects the first search
' field and fills the grid from a SELECT_ALL query. Adding, editing, deleting, the search button
' and Enter in the search box all end in getSearchPalletType, which rebuilds the grid from a query
' shaped by the search key and the chosen field. SaveType 0 opens the editor for a new record, and
' SaveType 1 opens it for the selected row's index.
Option Explicit On
Imports GarteMex
Imports BELLENEX_Formula
Public Class frmMainPalletType
    Public SaveType As Int32 = 0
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
        ' ShowDialog blocks until the editor closes, so the refresh that follows sees anything it
        ' stored.
        Dim fs As New frmPalletType
        fs.SaveType = 0
        fs.ShowDialog()
        getSearchPalletType()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' With no rows there is no current row to read an index from, so the method shows a
        ' message and stops.
        If grdPalletType.Rows.Count = 0 Then
            W_Language.W_MSG_Information_ByIndex(77)
            Exit Sub
        End If
        Dim fs As New frmPalletType
        fs.SaveType = 1
        ' The editor gets the selected row's Col_Index value as the record to load.
        fs.PalletType_Index = grdPalletType.Rows(grdPalletType.CurrentRow.Index).Cells("Col_Index").Value.ToString
        fs.ShowDialog()
        getSearchPalletType()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim pal_Type_index As String = ""
            If grdPalletType.Rows.Count = 0 Then
                W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            ' The delete runs only on a Yes answer. Any exception from reading the row or from
            ' Delete_Master is shown as a message, not raised.
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim ps As New ms_PalletType(ms_PalletType.enuOperation_Type.DELETE)
                pal_Type_index = grdPalletType.Rows(grdPalletType.CurrentRow.Index).Cells("Col_Index").Value.ToString
                ps.Delete_Master(pal_Type_index)
                getSearchPalletType()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmMainPalletType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim l_Word_Lang As New W_Language(W_Language.enmLanguage.ENGLAND)
            l_Word_Lang.SwitchLanguage(Me)
            l_Word_Lang.SW_Language_Column(Me, grdPalletType)


            grdPalletType.AutoGenerateColumns = False
            ' Index 0 is the exact PalletType_Id match, so searches default to it.
            Me.cboSearchPalletType.SelectedIndex = 0

            ' Any exception from ShowgrdPalletType is rethrown and reported by the Catch below.
            ShowgrdPalletType()
            grdPalletType.Text = Me.Text
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Sub ShowgrdPalletType()
        Dim ps As New ms_PalletType(ms_PalletType.enuOperation_Type.SELECT_ALL)
        Try
            ps.SearchData_Click(String.Empty, String.Empty)
            grdPalletType.DataSource = ps.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            ps = Nothing
        End Try
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getSearchPalletType()
    End Sub
    Sub getSearchPalletType()
        Dim StrSQL As String = ""
        Dim StrSQLCon As String = ""

        ' The base filter always drops the row with index '0' and rows with status_id -1.
        StrSQL &= "  SELECT  * FROM ms_PalletType where  PalletType_Index not in ('0') and status_id  not in (-1) "

        ' A blank key adds no condition, so the grid shows every row that passes the base filter.
        If txtSearchKey.Text.Trim <> "" Then
            Select Case cboSearchPalletType.SelectedIndex
                ' Single quotes are doubled so the key stays inside its literal. Pallet_Name is a
                ' prefix match, so "AB" becomes like 'AB%'.
                Case 0 : StrSQLCon &= " and PalletType_Id ='" & txtSearchKey.Text.Replace("'", "''").Trim & "' "
                Case 1 : StrSQLCon &= " and Pallet_Name like '" & txtSearchKey.Text.Replace("'", "''").Trim & "%' "
                ' Val reads only a leading number, so "12abc" gives 12 and "x" gives 0. Invariant
                ' culture always writes 1.5 as "1.5".
                Case 2 : StrSQLCon &= " and Stock_Qty  = " & Val(txtSearchKey.Text.Trim).ToString(System.Globalization.CultureInfo.InvariantCulture)
                Case 3 : StrSQLCon &= " and Pallet_Remain = " & Val(txtSearchKey.Text.Trim).ToString(System.Globalization.CultureInfo.InvariantCulture)
                Case 4 : StrSQLCon &= " and Wight_Standard = " & Val(txtSearchKey.Text.Trim).ToString(System.Globalization.CultureInfo.InvariantCulture)
                Case 5 : StrSQLCon &= " and DamageQty  = " & Val(txtSearchKey.Text.Trim).ToString(System.Globalization.CultureInfo.InvariantCulture)

            End Select
        End If

        ' Each condition starts with " and", so it can follow the base WHERE directly.
        StrSQL &= StrSQLCon


        Dim SQLAccess As New BELLENEX_Formula.SQLCommands
        SQLAccess.SQLComand(StrSQL)
        grdPalletType.DataSource = SQLAccess.DataTable

    End Sub
    Private Sub grdPalletType_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPalletType.CellDoubleClick
        ' Double-clicking reuses the edit path, including its empty-grid check.
        btnUpdate_Click(sender, e)
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        If e.KeyCode = Keys.Enter Then
            getSearchPalletType()
        End If
    End Sub
End Class
