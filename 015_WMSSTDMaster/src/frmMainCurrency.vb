''' <summary>
''' Lists currencies in a grid and sends add, edit and delete requests for the selected row,
''' reloading the grid after each one. On load the form applies language settings, picks the first
''' search field and fills the grid through ShowgrdCurrency, which runs a Search operation on the
''' svms_Currency data layer with empty criteria. Adding and editing open frmCurrency as a modal
''' dialog with SaveType 0 or 1; editing also passes the current row's Col_Index value. Deleting
''' asks for confirmation and passes that same value to the data layer. Searching skips the data
''' layer and runs SQL built from the chosen field and the key text.
''' </summary>
Public Class frmMainCurrency
    Public SaveType As Integer = 0
    Private _Currency_Index As String = ""
    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal value As String)
            _Currency_Index = value
        End Set
    End Property
    Private Sub frmMainCurrency_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim W_Lang As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            W_Lang.SwitchLanguage(Me, WMS_STD_Formula.W_Module.enmSystem_Menu.frmMainCurrency)
            W_Lang.SW_Language_Column(Me, grdCurrency, WMS_STD_Formula.W_Module.enmSystem_Menu.frmMainCurrency)
            ' With auto-generation off, only the grid's predefined columns show data, so the
            ' Col_Index column that update and delete read must be one of them.
            grdCurrency.AutoGenerateColumns = False
            ' Index 0 is the code field, which matches exactly in getSearchCurrency, so code
            ' search is the default. If the combo box is empty this throws, and the load handler
            ' reports the error.
            cboSearchCurrency.SelectedIndex = 0
            Call ShowgrdCurrency()
            grdCurrency.Text = Me.Text.ToString

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim frmDetail As New frmCurrency
            frmDetail.SaveType = 0
            frmDetail.ShowDialog()
            Call ShowgrdCurrency()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Errors are rethrown rather than shown here, so each calling handler displays them through
    ''' its own catch.
    ''' </summary>
    Public Sub ShowgrdCurrency()
        Dim clsdataCurrency As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.Search)
        Try
            clsdataCurrency.SearchData_Click("", "")
            grdCurrency.DataSource = clsdataCurrency.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            clsdataCurrency = Nothing
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' The row count check guards the CurrentRow lookup below.
            If grdCurrency.Rows.Count <> 0 Then
                Dim frmDetail As New frmCurrency
                frmDetail.SaveType = 1
                ' The row's Col_Index value is turned into a string and identifies the record that
                ' frmCurrency edits.
                frmDetail.Currency_Index = grdCurrency.Rows(grdCurrency.CurrentRow.Index).Cells("Col_Index").Value.ToString()
                frmDetail.ShowDialog()
            Else
                W_Language.W_MSG_Information_ByIndex(77)
            End If
            ' The reload runs in both branches and shows the unfiltered list, so any search filter
            ' on the grid is cleared.
            Call ShowgrdCurrency()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If grdCurrency.Rows.Count = 0 Then
                W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If

            Dim Currency_Index As String = ""
            ' The record is deleted only on a Yes answer; any other answer skips to the reload.
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim ClsCurrency As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.Delete)
                Currency_Index = grdCurrency.Rows(grdCurrency.CurrentRow.Index).Cells("Col_Index").Value.ToString()
                ClsCurrency.Delete_Master(Currency_Index)
            End If
            Call ShowgrdCurrency()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call getSearchCurrency()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub getSearchCurrency()
        Try
            Dim sSql, sSql2 As String
            sSql = "" : sSql2 = ""

            ' The base query drops the record whose Currency_Index is '0' and any row with
            ' status_id -1. Each filter below starts with "and" so it can be appended directly.
            sSql &= "  SELECT  * FROm svms_Currency where  Currency_Index not in ('0') and status_id  not in (-1) "
            If txtSearchKey.Text.Trim() <> "" Then
                Select Case cboSearchCurrency.SelectedIndex
                    Case 0 'รหัส
                        ' Single quotes are doubled before being placed in the literal, so a key
                        ' of O'B becomes 'O''B'.
                        sSql2 &= " and Currency_Id = '" & txtSearchKey.Text.Trim().Replace("'", "''") & "' "
                    Case 1 'สกุลเงิน
                        ' Trailing % makes this a prefix match: the key US matches descriptions
                        ' that begin with US.
                        sSql2 &= " and Description like '" & txtSearchKey.Text.Trim().Replace("'", "''") & "%' "
                    Case 2 'อัตราแลกเปลี่ยน
                        ' The exchange rate is matched as text, so the key 1.2 matches rates that
                        ' begin with 1.2.
                        sSql2 &= " and exRate like '" & txtSearchKey.Text.Trim().Replace("'", "''") & "%' "
                End Select
            End If
            sSql &= sSql2

            ' SQLCommands runs the query text and exposes the result as DataTable, which becomes
            ' the grid's new source.
            Dim sdtsearchSection As New WMS_STD_Formula.SQLCommands
            sdtsearchSection.SQLComand(sSql)
            grdCurrency.DataSource = sdtsearchSection.DataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        Try
            ' Enter runs the same search as the Search button.
            If e.KeyCode = Keys.Enter Then
                Call getSearchCurrency()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdCurrency_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCurrency.DoubleClick
        Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdCurrency_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCurrency.CellDoubleClick
        ' A double-click on a cell reuses the update handler, which opens the edit dialog for the
        ' grid's current row.
        Call btnUpdate_Click(sender, e)
    End Sub
End Class
