' Lets the user pick a user as a report filter. The check box enables the combo box, and Set_User
' loads every row from se_User into it, showing userFullName and returning user_Index as the
' value.
Imports WMS_STD_Master_Datalayer
Public Class ucUser
    Public Sub Set_User()
        Dim _staff As se_User = New se_User(se_User.enuOperation_Type.Normal_Report)
        Dim _Data As New DataTable

        Try
            ' Items are cleared only when unbound, because a bound list refuses Items.Clear; a
            ' bound list is replaced below instead.
            If Me.cbUser.DataSource Is Nothing Then Me.cbUser.Items.Clear()

            _staff.SelectAll()
            _Data = _staff.DataTable
            If _Data.Rows.Count > 0 Then

                Me.cbUser.DataSource = _Data
                Me.cbUser.DisplayMember = "userFullName"
                Me.cbUser.ValueMember = "user_Index"

            Else

                Me.cbUser.Refresh()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            _Data = Nothing
            _staff = Nothing
        End Try
    End Sub

    Private Sub ucUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub chkUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUser.CheckedChanged
        If Me.chkUser.Checked Then
            Me.chkUser.Enabled = True
            Me.cbUser.Enabled = True
        Else
            ' Checked is already False in this branch, so setting it again changes nothing.
            Me.chkUser.Checked = False
            Me.cbUser.Enabled = False
        End If
    End Sub
End Class
