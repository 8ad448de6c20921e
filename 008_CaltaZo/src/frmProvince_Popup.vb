' Shows provinces in grdProvince as a picker, lets the user filter them by code or by name, and
' hands the chosen row back through the three properties. On load it applies Thai labels, sets the
' search type to its first entry and fills the grid through ms_Province. The select button and a
' cell double-click both copy the current row's index, ID and description into the properties and
' close the form, so a caller reads them after ShowDialog returns. Adding opens frmProvince as a
' dialog and reloads the grid when it closes.
Imports WMS_SM_Formula
Imports GarteMex
Public Class frmProvince_Popup
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Submit is the only code here that writes these fields, so a caller sees their earlier values
    ''' when the form closes with an empty grid.
    ''' </summary>
    Private _Province_Index As String = ""
    Private _Province_ID As String = ""
    Private _Province_Name As String = ""
#Region "Property"
    Public Property Province_Index() As String
        Get
            Return _Province_Index
        End Get
        Set(ByVal value As String)
            _Province_Index = value
        End Set
    End Property
    Public Property Province_ID() As String
        Get
            Return _Province_ID
        End Get
        Set(ByVal value As String)
            _Province_ID = value
        End Set
    End Property
    Public Property Province_Name() As String
        Get
            Return _Province_Name
        End Get
        Set(ByVal value As String)
            _Province_Name = value
        End Set
    End Property
#End Region
#Region "Load_Data"
    Private Sub frmMainProvince_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim objLanguage As New W_Language(W_Language.enmLanguage.Thai)
            objLanguage.SwitchLanguage(Me)
            objLanguage.SW_Language_Column(Me, grdProvince)
            grdProvince.AutoGenerateColumns = False
            ' Index 0 is the "by code" branch in getSearchProvince, so exact-code search is the
            ' default.
            cboSearchDocumentType.SelectedIndex = 0
            ShowgrdProvince()
            grdProvince.Text = Me.Text
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Public Sub ShowgrdProvince()
        Dim objProvince_Click As New ms_Province(ms_Province.enuOperation_Type.Select_Type)
        Try
            ' Two empty search arguments are passed, and the grid then binds to whatever DataTable
            ' the object holds afterwards.
            objProvince_Click.SearchData_Click("", "")
            grdProvince.DataSource = objProvince_Click.DataTable
        Catch ex As Exception
            ' The exception is rethrown to the caller, so during load it reaches the Load
            ' handler's catch, which shows its message.
            Throw ex

        Finally
            objProvince_Click = Nothing
        End Try
    End Sub
#End Region
#Region "Control Click"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim _frmProvince As New frmProvince
        _frmProvince.SaveType = 0 '0 = insert
        _frmProvince.ShowDialog()
        ' The grid is reloaded after the dialog closes, so a newly inserted province appears
        ' without a manual search.
        ShowgrdProvince()
    End Sub
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If grdProvince.Rows.Count <> 0 Then
            Dim _frmProvince As New frmProvince
            _frmProvince.SaveType = 1 '1 = update
            _frmProvince.Province_Index = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_Index").Value.ToString
            _frmProvince.ShowDialog()
        Else
            W_Language.W_MSG_Information_ByIndex(77)
        End If
        ShowgrdProvince()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim varProvince_Index As String = ""
            If grdProvince.Rows.Count = 0 Then
                W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            ' Only a Yes answer deletes the row, but the grid is reloaded in every case.
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim objProvince As New ms_Province(ms_Province.enuOperation_Type.Delete_Type)
                varProvince_Index = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_Index").Value.ToString
                objProvince.Delete_Master(varProvince_Index)
            End If
            ShowgrdProvince()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getSearchProvince()
    End Sub
    Public Sub getSearchProvince()
        Dim Sq As SQLCommands
        Dim varSQL As String = ""
        Dim varSearch As String = ""
        ' The base query always leaves out the row with Province_Index '0' and any row with
        ' status_id -1, before any filter is appended.
        varSQL += "  SELECT  * FROM      ms_Province where  Province_Index not in ('0') and status_id  not in (-1) "
        ' A blank key leaves only the base filter, and a combo index other than 0 or 1 appends
        ' nothing. Quotes are doubled, so O'Ko becomes O''Ko. For key 10, index 0 appends
        ' Province_Id ='10', while index 1 appends Province like '10%', a prefix match.
        If txtSearchKey.Text.Trim <> "" Then
            Select Case cboSearchDocumentType.SelectedIndex
                Case 0 ' "รหัส"
                    varSearch += " and Province_Id ='" & txtSearchKey.Text.Trim.Replace("'", "''") & "' "
                Case 1 ' "ชื่อ"
                    varSearch += " and Province like '" & txtSearchKey.Text.Trim.Replace("'", "''") & "%' "
            End Select
        End If
        varSQL = varSQL & varSearch
        Sq = New SQLCommands
        Sq.SQLComand(varSQL)
        ' Because AutoGenerateColumns was turned off at load, only the columns defined on the grid
        ' show data from this table.
        grdProvince.DataSource = Sq.DataTable
    End Sub
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            Submit()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub Submit()
        Try
            ' With an empty grid nothing is copied, yet the form still closes.
            If grdProvince.Rows.Count > 0 Then
                Province_Index = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_Index").Value.ToString
                Province_ID = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_ID").Value.ToString
                Province_Name = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_Description").Value.ToString
            End If
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub grdProvince_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProvince.CellDoubleClick
        Try
            Submit()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region


End Class
