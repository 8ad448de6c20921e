Imports System.Configuration
Imports System.Text
Imports System.Security.Cryptography
Imports WMS_STD_Master_Datalayer

''' <summary>
''' The program's start: the user signs in with a name and password, checked against se_User;
''' W_Module then holds the signed-in user and frmMain opens. The program ends when frmMain
''' closes, unless it closes by its log-off button, which brings the sign-in back.
''' </summary>
Public Class frmLogin1

    Dim Encoder As New UTF8Encoding
    Dim MD5Hasher As New MD5CryptoServiceProvider

    Private Sub frmLogin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            W_Module.WV_ConnectionString = ConfigurationManager.AppSettings("ConnectionString")
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            If CheckLogin(txtUserName.Text.Trim, txtPassword.Text.Trim) = False Then
                W_MSG_Error("ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง")
                txtPassword.Text = ""
                txtPassword.Focus()
                Exit Sub
            End If

            Dim frm As New frmMain
            AddHandler frm.FormClosed, AddressOf frmMain_FormClosed
            Me.Hide()
            frm.Show()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If CType(sender, frmMain).IsLogOff Then
            txtPassword.Text = ""
            Me.Show()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' True when an active user has this name and password; W_Module then holds that user and
    ''' the user's group. A wrong name or password leaves W_Module as it was.
    ''' </summary>
    Public Function CheckLogin(ByVal pstrUserName As String, ByVal pstrPassword As String) As Boolean
        Dim objUser As New se_User(se_User.enuOperation_Type.Password)
        If objUser.CheckLogin(pstrUserName, setPassWD_To_MD5(pstrPassword)) = False Then Return False

        With objUser.DataTable.Rows(0)
            W_Module.WV_User_Index = .Item("user_index").ToString
            W_Module.WV_UserName = .Item("userName").ToString
            W_Module.WV_UserFullName = .Item("userFullName").ToString
            W_Module.WV_GroupUser_Index = .Item("group_index").ToString
            W_Module.WV_Group_Index = .Item("group_index").ToString
            W_Module.WV_GroupType = .Item("group_type").ToString
            W_Module.WV_Department_Index = .Item("Department_Index").ToString
        End With
        Return True
    End Function

    Private Function setPassWD_To_MD5(ByVal EncString As String) As String
        Dim EncStringBytes() As Byte = MD5Hasher.ComputeHash(Encoder.GetBytes(EncString))
        Return BitConverter.ToString(EncStringBytes).Replace("-", Nothing)
    End Function

End Class
