' Fills a drop-down with the document types of one process and copies the current selection into
' the ms_DocumentType object exposed by DocumentType_Object. A caller runs LoadStatus with a
' process id. Binding the result makes the combo box raise SelectedValueChanged, and that handler
' rebuilds the object from the selected row's index and description. A check box enables or
' disables the drop-down.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_ZENVERO_Receive
Public Class ucDocumentType

#Region "Object"
    Private _DocumentType_Object As ms_DocumentType = New ms_DocumentType(ms_DocumentType.enuOperation_Type.DocumentType)
#End Region

#Region "Property"

    Public Property DocumentType_Object() As ms_DocumentType
        Get
            Return _DocumentType_Object
        End Get
        Set(ByVal Value As ms_DocumentType)
            _DocumentType_Object = Value
        End Set
    End Property

#End Region

#Region "Public Sub"

#Region "LoadStatus"

    Public Sub LoadStatus(ByVal Process_Id As Object)
        Dim objSQL As New SQLCommands
        Dim dt As New DataTable
        Dim strSQL As String = ""

        strSQL = "SELECT DocumentType_Index, Description "
        strSQL += "FROM  ms_DocumentType "
        ' Appending "" turns a Nothing id into an empty string, and doubling single quotes keeps
        ' the value inside the literal, so A'B becomes A''B; rows with Status_id -1 are excluded.
        strSQL += "WHERE (Process_Id = '" & Replace(Process_Id & "", "'", "''") & "') AND (Status_id <> -1) "
        strSQL += "ORDER BY DocumentType_Index ASC"
        Try
            ' The binding is removed before clearing because WinForms refuses to change Items
            ' while a DataSource is set.
            cbDocumentType.DataSource = Nothing
            cbDocumentType.Items.Clear()
            objSQL.SQLComand(strSQL)
            dt = objSQL.DataTable
            If dt.Rows.Count > 0 Then
                ' DataSource is assigned before the member names, so SelectedValueChanged can fire
                ' while ValueMember is still empty; the handler skips that case and builds the
                ' object once ValueMember is set.
                cbDocumentType.DataSource = dt
                cbDocumentType.DisplayMember = "Description"
                cbDocumentType.ValueMember = "DocumentType_Index"
            Else
                ' When no rows come back, the list is left empty and unbound.
                cbDocumentType.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Only the local references are dropped; the bound table stays alive through the combo
            ' box's DataSource.
            dt = Nothing
            objSQL = Nothing
        End Try
    End Sub

#End Region

#End Region

#Region "Object Method"

    Private Sub cbDocumentType_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDocumentType.SelectedValueChanged
        Try
            Dim dt As New DataTable
            dt = cbDocumentType.DataSource
            If Not dt Is Nothing Then
                If cbDocumentType.ValueMember <> "" Then
                    _DocumentType_Object = New ms_DocumentType(ms_DocumentType.enuOperation_Type.DocumentType)
                    _DocumentType_Object.DocumentType_Index = cbDocumentType.SelectedValue
                    _DocumentType_Object.Description = cbDocumentType.Text
                End If
            Else
                ' Reached after LoadStatus unbinds the list, so the object goes back to an empty
                ' one.
                _DocumentType_Object = New ms_DocumentType(ms_DocumentType.enuOperation_Type.DocumentType)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Load"

    Private Sub ucDocumentType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
#End Region

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked Then
            chkDocumentType.Enabled = True
            cbDocumentType.Enabled = True
        Else
            chkDocumentType.Checked = False
            cbDocumentType.Enabled = False
        End If
    End Sub
End Class
