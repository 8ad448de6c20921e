Imports WMS_STD_Master
Imports WMS_STD_Formula

Public Class frmServiceCharge_Main

    Public SaveType As Integer = 0

    Private _ServiceCharge_Index As String
    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Handles Form Load. It switches the form and the grid column captions to the language given
    ''' by the W_Language setup, then selects the first search mode and fills the grid with every
    ''' service charge. Any error is shown as a message box instead of being raised to the caller.
    ''' </summary>
    Private Sub frmMain_ServiceCharge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Dim cLanguage As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.enLanguage_TH)
            cLanguage.SwitchLanguage(Me, -10)
            cLanguage.SW_Language_Column(Me, grdDocumentType, -10)
            ' Turning off auto-generation keeps only the columns built in the designer. The
            ' Col_Index cell that the update, double-click and delete handlers read depends on
            ' that designer column being present.
            grdDocumentType.AutoGenerateColumns = False

            ' Index 0 is the ServiceCharge_Id search mode in getSearch. This makes it the default
            ' before the first search is run.
            cboSearchDocumentType.SelectedIndex = 0
            ShowService_Charge()

            grdDocumentType.Text = Me.Text

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid through a search-mode data object. It calls SearchData_Click with two empty
    ''' strings and binds the resulting DataTable. The save, update, double-click and delete
    ''' handlers call this afterwards so the grid shows their changes.
    ''' </summary>
    Public Sub ShowService_Charge()
        Dim oObj As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Data_Search)
        Try
            oObj.SearchData_Click("", "")
            grdDocumentType.DataSource = oObj.DataTable

        Catch ex As Exception
            Throw ex
        Finally
            oObj = Nothing
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getSearch()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Builds the query that fills the grid. The base query keeps only rows whose status_id is not
    ''' -1. A non-blank key adds one filter: mode 0 matches ServiceCharge_Id exactly, and mode 1
    ''' matches Description by prefix. For example, key O'Neil in mode 1 appends "and Description
    ''' like 'O''Neil%'".
    ''' </summary>
    Public Sub getSearch()

        Dim strSql1, strSql2 As String
        strSql1 = ""
        strSql2 = ""

        strSql1 = strSql1 & "select * from " & "svar_Service_Charge" & " where  status_id <> -1 "

        ' A blank or all-space key adds no filter, so every row with status_id other than -1 is
        ' listed. A SelectedIndex other than 0 or 1 also adds no filter.
        If txtSearchKey.Text.Trim <> "" Then
            Select Case cboSearchDocumentType.SelectedIndex
                Case 0
                    strSql2 = strSql2 & "  and ServiceCharge_Id = '" & txtSearchKey.Text.Trim.Replace("'", "''") & "' "
                Case 1
                    strSql2 = strSql2 & "  and Description like '" & txtSearchKey.Text.Trim.Replace("'", "''") & "%' "
            End Select
        End If
        strSql1 = strSql1 & strSql2
        Dim Data As New SQLCommands
        Data.SQLComand(strSql1)
        grdDocumentType.DataSource = Data.DataTable

    End Sub

    ''' <summary>
    ''' Opens the entry dialog modally with SaveType 0 and no index set. The grid is reloaded once
    ''' the dialog closes, whatever the dialog returned.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim frm As New frmServiceCharge
            frm.SaveType = 0

            frm.ShowDialog()
            ShowService_Charge()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Passes the current row's Col_Index value to the dialog together with SaveType 1. With an
    ''' empty grid it shows information message 77 instead. In both cases the grid is reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If Me.grdDocumentType.Rows.Count <> 0 Then
            Dim frm As New frmServiceCharge
            frm.SaveType = 1
            frm.ServiceCharge_Index = Me.grdDocumentType.Rows(Me.grdDocumentType.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            frm.ShowDialog()
        Else
            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(77)
        End If
        ShowService_Charge()
    End Sub
    ''' <summary>
    ''' Double-clicking a cell runs the same steps as the update button.
    ''' </summary>
    Private Sub grdDocumentType_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDocumentType.CellDoubleClick
        If Me.grdDocumentType.Rows.Count <> 0 Then
            Dim frm As New frmServiceCharge
            frm.SaveType = 1
            frm.ServiceCharge_Index = Me.grdDocumentType.Rows(Me.grdDocumentType.CurrentRow.Index).Cells("Col_Index").Value.ToString()
            frm.ShowDialog()
        Else
            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(77)
        End If
        ShowService_Charge()
    End Sub

    ''' <summary>
    ''' Deletion stops with error message 76 when the grid is empty. It then asks three data-layer
    ''' checks whether the current row's index is still in use by a service charge group, a handling
    ''' record or a storage charge record. Errors are reported as a message rather than raised.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim str As String
            str = ""
            If Me.grdDocumentType.Rows.Count = 0 Then
                WMS_STD_Master.W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            Dim oSet As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Data_Search)

            Dim ChechIN_ChamgeGroup As Boolean = oSet.isChckdelete_with_svar_ServiceChargeGroup(Me.grdDocumentType.Rows(Me.grdDocumentType.CurrentRow.Index).Cells("Col_Index").Value.ToString)
            Dim ChechIN_Handing As Boolean = oSet.isChckdelete_with_svar_Handling(Me.grdDocumentType.Rows(Me.grdDocumentType.CurrentRow.Index).Cells("Col_Index").Value.ToString)
            Dim ChechIN_StorageCharge As Boolean = oSet.isChckdelete_with_svar_StorageCharge(Me.grdDocumentType.Rows(Me.grdDocumentType.CurrentRow.Index).Cells("Col_Index").Value.ToString)

            ' The ElseIf order decides which message appears when several tables use the code. The
            ' first match ends the handler without deleting and without reloading the grid.
            If ChechIN_ChamgeGroup = True Then
                MsgBox("ไม่สามารถลบได้ มีการใช้งานรหัสนี้ใน ServiceChargeGroup")
                Exit Sub
            ElseIf ChechIN_Handing = True Then
                MsgBox("ไม่สามารถลบได้ มีการใช้งานรหัสนี้ใน Handling")
                Exit Sub
            ElseIf ChechIN_StorageCharge = True Then
                MsgBox("ไม่สามารถลบได้ มีการใช้งานรหัสนี้ใน StorageCharge")
                Exit Sub
            End If
            ' Delete runs on an update-mode object only when the user answers Yes. If the user
            ' declines, the code still reaches the reload below.
            If WMS_STD_Master.W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim Obj As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Data_Update)
                str = Me.grdDocumentType.Rows(Me.grdDocumentType.CurrentRow.Index).Cells("Col_Index").Value.ToString()
                Obj.ServiceCharge_Index = str
                Obj.Delete()
            End If

            ShowService_Charge()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub grdDocumentType_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDocumentType.CellContentClick

    End Sub
End Class
