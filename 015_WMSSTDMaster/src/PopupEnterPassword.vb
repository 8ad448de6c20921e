' Asks for a user name and password and checks whether that user's group may perform a protected
' action. The password is trimmed, MD5-hashed to a hex string and passed with the trimmed user
' name to se_User.CheckUserGroupType. The result is left in passwordistrue for the caller to read
' after the form closes. Groups "0" and "4" pass straight through on load without a prompt, and
' Enter and Escape reuse the submit and close paths.
Imports System.Security.Cryptography
Imports System.Text
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Public Class PopupEnterPassword

    ''' <summary>
    ''' Holds the encoded input bytes first, then the digest, between the steps of setPassWD_To_MD5.
    ''' </summary>
    Dim EncStringBytes() As Byte
    Dim Encoder As New UTF8Encoding
    Dim MD5Hasher As New MD5CryptoServiceProvider
    Public Property Isadmin() As Boolean
        Get
            Return _isAdmin
        End Get
        Set(ByVal WV_Value As Boolean)
            _isAdmin = WV_Value
        End Set

    End Property
    Public Property passwordistrue() As Boolean
        Get
            Return _PasswordIsTrue
        End Get
        Set(ByVal value As Boolean)
            _PasswordIsTrue = value
        End Set
    End Property

    ''' <summary>
    ''' Starts True, and no code shown here changes it.
    ''' </summary>
    Private _isAdmin As Boolean = True
    ''' <summary>
    ''' Stays False unless a check passes, so closing with Exit or Escape reports failure to the
    ''' caller.
    ''' </summary>
    Private _PasswordIsTrue As Boolean = False

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassword.Click
        Try

            Dim se_User_DataLayer As New se_User(se_User.enuOperation_Type.Password)
            Dim blnPasswordValid As Boolean = False
            Dim audit As New Sy_Audit_Log
            With se_User_DataLayer
                Dim wpassword As String = ""
                ' The data layer compares this digest text, so its casing and lack of separators
                ' must match how stored passwords were hashed.
                wpassword = setPassWD_To_MD5(txtPassword.Text.Trim())

                blnPasswordValid = .CheckUserGroupType(txtUserName.Text.Trim.ToString, wpassword)
            End With

            If blnPasswordValid = True Then
                passwordistrue = True
                Me.Close()
            Else
                passwordistrue = False

                W_Language.W_MSG_Error("ไม่สามารถทำงานนี้ได้เนื่องจากกลุ่มผู้ใช้นี้ไม่อนุญาติทำงาน")
                ' Only the password is cleared, so the user name is kept for a retry.
                txtPassword.Text = ""
                txtPassword.Focus()

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Function setPassWD_To_MD5(ByVal EncString As String) As String
        Try

            Dim WN_Randon As New Random
            Dim WV_Randon As String = ""

            EncStringBytes = Encoder.GetBytes(EncString & WV_Randon)

            ' Hash to a byte array
            EncStringBytes = MD5Hasher.ComputeHash(EncStringBytes)

            ' Convert to a string
            setPassWD_To_MD5 = BitConverter.ToString(EncStringBytes)
            ' For example, bytes 0x0A,0xFF become "0A-FF" and then "0AFF". A full MD5 digest gives
            ' 32 uppercase hex characters.
            setPassWD_To_MD5 = setPassWD_To_MD5.Replace("-", Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub txtPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Reuses the button handler, which catches its own errors. Anything escaping to
                ' this Try is dropped silently.
                btnPassword_Click(sender, e)
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PopupEnterPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim grouptype As String = W_Module.WV_GroupType
            Select Case W_Module.WV_GroupType
                ' These groups skip the prompt, and the form closes during Load with
                ' passwordistrue set.
                Case "0", "4"
                    passwordistrue = True
                    Me.Close()
                    Exit Sub
            End Select

            Dim lang As New W_Language(W_Module.enmLanguage.Thai)
            ' Relabels the form's controls before focus moves to the user name box.
            lang.SwitchLanguage(Me, W_Language.enmTextLabel.ENGLISH)
            txtUserName.Focus()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub PopupEnterPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
