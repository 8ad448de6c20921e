''' <summary>
''' Lets the user pick a process status from a combo box and exposes the choice as
''' ProcessStatus_Object. LoadStatus binds the process's nonzero statuses, in Seq order, to
''' cbStatus. Selection changes then rebuild the object, and unchecking chkStatus resets it to
''' Status 0.
''' </summary>
Public Class ucStatus
    Private _ProcessStatus_Object As New ms_ProcessStatus
    Public Property ProcessStatus_Object() As ms_ProcessStatus
        Get
            Return _ProcessStatus_Object
        End Get
        Set(ByVal value As ms_ProcessStatus)
            _ProcessStatus_Object = value
        End Set
    End Property

    Public Sub LoadStatus(ByVal Process_Id)
        Try
            Dim sSQL As New WMS_STD_Formula.SQLCommands
            Dim dtTemp As New DataTable
            Dim cTemp As String = ""

            cTemp = "SELECT Status, Description "
            cTemp &= "FROM  ms_ProcessStatus "
            ' Process_Id is untyped, so it is converted to a whole number before it goes into the
            ' SQL text. For example, "12x" becomes 12 and "abc" becomes 0.
            cTemp &= "WHERE (Process_Id = " & CLng(Val(CStr(Process_Id))) & ") AND (Status <> 0) "
            cTemp &= "ORDER BY Seq ASC"

            Try
                ' The data source is detached first because Items.Clear cannot run on a bound
                ' combo box.
                cbStatus.DataSource = Nothing
                cbStatus.Items.Clear()
                sSQL.SQLComand(cTemp)
                dtTemp = sSQL.DataTable
                If dtTemp.Rows.Count > 0 Then
                    cbStatus.DataSource = dtTemp
                    cbStatus.DisplayMember = "Description"
                    cbStatus.ValueMember = "Status"
                Else
                    cbStatus.Refresh()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                dtTemp = Nothing
                sSQL = Nothing
            End Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cbStatus_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbStatus.SelectedValueChanged
        Try
            Dim dt As New DataTable
            ' A DataTable source exists only after LoadStatus found rows. The ValueMember check
            ' waits until SelectedValue yields Status rather than a whole row.
            dt = cbStatus.DataSource
            If (dt IsNot Nothing) Then
                If cbStatus.ValueMember <> "" Then

                    _ProcessStatus_Object = New ms_ProcessStatus
                    _ProcessStatus_Object.Status = cbStatus.SelectedValue
                    _ProcessStatus_Object.Description = cbStatus.Text
                    
                End If
            Else
                _ProcessStatus_Object = New ms_ProcessStatus
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub chkStatus_CheckedChanged(sender As Object, e As EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked Then
            chkStatus.Enabled = True
            cbStatus.Enabled = True
        Else
            chkStatus.Checked = False
            cbStatus.Enabled = False
        End If
        ' Unchecking stores Status 0, the value the query excludes, as "no status". Checking
        ' selects the first entry, which fills the object if the index changes.
        If Not chkStatus.Checked Then
            _ProcessStatus_Object = New ms_ProcessStatus
            _ProcessStatus_Object.Status = 0
            _ProcessStatus_Object.Description = ""
        Else
            If cbStatus.Items.Count > 0 Then cbStatus.SelectedIndex = 0
        End If
    End Sub

    Private Sub ucStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        
    End Sub
End Class
