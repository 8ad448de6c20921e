''' <summary>
''' Lists the distinct Lock values from the location master in a combo box. When its check box is
''' ticked, it builds from-row and to-row keys from the chosen lock and the two row text boxes.
''' GetLock fills the combo. The keys are recomputed only when the box becomes checked, so later
''' edits leave them unchanged until it is toggled again.
''' </summary>
Public Class ucLock

    Private _obj_FromRow As String
    Private _obj_ToRow As String

    Public Property obj_FromRow() As String
        Get
            Return _obj_FromRow
        End Get
        Set(ByVal value As String)
            _obj_FromRow = value
        End Set
    End Property

    Public Property obj_ToRow() As String
        Get
            Return _obj_ToRow
        End Get
        Set(ByVal value As String)
            _obj_ToRow = value
        End Set
    End Property

    Sub GetLock()
        Dim objMS_Location As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Searching)
        Dim objDT As New DataTable
        Dim strCriteria As String = String.Empty
        Try
            ' The criteria carry only an ORDER BY clause, so the distinct Lock of every location
            ' is returned.
            strCriteria += " Order by Lock ASC"
            objMS_Location.SearchData_Click("distinct Lock ", strCriteria)
            objDT = objMS_Location.DataTable

            If objDT.Rows.Count > 0 Then
                cbLock.DataSource = objDT
                cbLock.DisplayMember = "Lock"
                cbLock.ValueMember = "Lock"
            Else
                cbLock.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objDT = Nothing
            objMS_Location = Nothing
        End Try
    End Sub

    Private Sub chkLock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLock.CheckedChanged
        If chkLock.Checked = True Then
            ' For lock A and from row " 3 " this stores "A-3"; with nothing selected the lock part
            ' is empty, giving "-3".
            _obj_FromRow = cbLock.SelectedValue & "-" & txtFromRow.Text.Trim
            _obj_ToRow = cbLock.SelectedValue & "-" & txtToRow.Text.Trim
        End If
    End Sub

    Private Sub ucLock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
