' Lets the user pick a province from a grid and hands the choice back to the caller through the
' Province_Index, Province_ID and Province_Name properties, which are read after the form closes.
' On load the grid is filled through ms_Province, and a search button can re-query ms_Province
' with SQL built from the search box and combo. The Select button and double-clicking a cell both
' go through Submit, which copies the current row into the properties and closes the form. Add,
' edit and delete open frmProvince or call ms_Province, then reload the grid.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer

Public Class frmProvince_Popup

    Public SaveType As Int32 = 0
    ''' <summary>
    ''' Empty until Submit copies a row, so a caller that reads the properties after closing without
    ''' a selection gets "".
    ''' </summary>
    Private _Province_Index As String = ""
    Private _Province_ID As String = ""
    Private _Province_Name As String = ""



    Property Province_Index() As String
        Get
            Return _Province_Index
        End Get
        Set(ByVal value As String)
            _Province_Index = value
        End Set
    End Property
    Property Province_ID() As String
        Get
            Return _Province_ID
        End Get
        Set(ByVal value As String)
            _Province_ID = value
        End Set
    End Property
    Property Province_Name() As String
        Get
            Return _Province_Name
        End Get
        Set(ByVal value As String)
            _Province_Name = value
        End Set
    End Property

    Private Sub frmMainProvince_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim Language As New W_Language(W_Module.enmLanguage.TH)
            Language.SwitchLanguage(Me, -10)
            Language.SW_Language_Column(Me, Me.grdProvince, -10)

            grdProvince.AutoGenerateColumns = False
            ' Index 0 makes the default search an exact Province_Id match, the first case in
            ' getSearchProvince.
            cboSearchDocumentType.SelectedIndex = 0
            ShowgrdProvince()
            ' Runs after the columns are switched to manual generation, so the grid keeps its
            ' designer columns.
            grdProvince.Text = Me.Text

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    Public Sub ShowgrdProvince()
        Dim cls As New ms_Province(ms_Province.enuOperation_Type.Viewdata)
        Try
            ' Both filters are passed empty; the result is read from cls.DataTable straight after.
            cls.SearchData_Click("", "")
            grdProvince.DataSource = cls.DataTable

        Catch ex As Exception
            ' Rethrows to the caller; the Load handler catches it and shows the message.
            Throw ex
        Finally
            cls = Nothing
        End Try
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim frmMasterProvince As New frmProvince
        frmMasterProvince.SaveType = 0
        frmMasterProvince.ShowDialog()
        ' Reloads after the dialog closes so a province added in frmProvince shows in the grid.
        ShowgrdProvince()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If grdProvince.Rows.Count <> 0 Then
            Dim frmMasterProvince As New frmProvince
            frmMasterProvince.SaveType = 1
            ' The key comes from the hidden Col_Index cell of the current row, not the visible ID.
            frmMasterProvince.Province_Index = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_Index").Value.ToString
            frmMasterProvince.ShowDialog()
        Else
            W_Language.W_MSG_Information_ByIndex(77)
        End If
        ShowgrdProvince()


    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim lc_Province_Index As String = ""
            If grdProvince.Rows.Count = 0 Then
                W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            Else
                If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                    Dim lc_Ms_Province As New ms_Province(ms_Province.enuOperation_Type.Delete)
                    ' Reads the index after the Yes answer, so nothing is read or deleted if the
                    ' user declines.
                    lc_Province_Index = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_Index").Value.ToString
                    lc_Ms_Province.Delete_Master(lc_Province_Index)
                End If
            End If
            ' Also runs after a declined confirm, which just reloads the same rows.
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
        Dim StrSQL As String = ""
        Dim WhereSQl As String = ""

        ' Rows with Province_Index '0' or status_id -1 are always left out, even when no search
        ' key is given.
        StrSQL += "  SELECT  * " + _
                  "FROM      ms_Province where  Province_Index not in ('0') and status_id  not in (-1) "

        ' A blank or whitespace-only key adds no filter, so every row passing the base condition
        ' is shown.
        If txtSearchKey.Text.Trim <> "" Then
            Select Case cboSearchDocumentType.SelectedIndex
                Case 0
                    ' Single quotes are doubled so a key such as O'Hare stays inside the SQL
                    ' literal as 'O''Hare'.
                    WhereSQl += " and Province_Id ='" & txtSearchKey.Text.Trim.Replace("'", "''") & "' "
                Case 1
                    ' Prefix match on the Province column: key "Ban" becomes Province like 'Ban%'.
                    WhereSQl += " and Province like '" & txtSearchKey.Text.Trim.Replace("'", "''") & "%' "
            End Select
        End If
        StrSQL += WhereSQl
        Dim sqlcomm As New SQLCommands
        sqlcomm.SQLComand(StrSQL)
        Me.grdProvince.DataSource = sqlcomm.DataTable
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
            If grdProvince.Rows.Count > 0 Then
                Province_Index = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_Index").Value.ToString
                Province_ID = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_ID").Value.ToString
                Province_Name = grdProvince.Rows(grdProvince.CurrentRow.Index).Cells("Col_Description").Value.ToString
            End If
            ' Closes even when the grid is empty, in which case the properties keep their earlier
            ' values.
            Me.Close()
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

    Private Sub grdProvince_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProvince.CellDoubleClick
        Try
            Submit()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
