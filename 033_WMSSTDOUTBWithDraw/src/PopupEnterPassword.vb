''' <summary>
''' Popup form that asks the logged-in user to re-enter their password and records whether it
''' matched. On load it closes with an error when Isadmin is set and the user's group index matches
''' neither Group nor the default group string. The button, or Enter in the box, hashes the trimmed
''' text to MD5 hex and checks it with clsLogin.CheckUser against the current user name. The caller
''' reads passwordistrue after the form closes, and only a successful check sets it True.
''' </summary>
Public Class PopupEnterPassword
    'Password hashing with MD5
    Dim EncStringBytes As Byte()
    Dim Encoder As New System.Text.UTF8Encoding
    Dim MD5Hasher As New Security.Cryptography.MD5CryptoServiceProvider
    ''' <summary>
    ''' Load accepts a user whose group index equals this value or the same fixed default string.
    ''' </summary>
    Private _Group As String = "0010000000000"
    Public Property Group() As String
        Get
            Group = _Group
        End Get
        Set(ByVal value As String)
            _Group = value
        End Set
    End Property
    Private _isAdmin As Boolean = True
    Public Property Isadmin() As Boolean
        Get
            Isadmin = _isAdmin
        End Get
        Set(ByVal value As Boolean)
            _isAdmin = value
        End Set
    End Property
    Private _PasswordIsTrue As Boolean = False
    Public Property passwordistrue() As Boolean
        Get
            passwordistrue = _PasswordIsTrue
        End Get
        Set(ByVal value As Boolean)
            _PasswordIsTrue = value

        End Set
    End Property
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassword.Click
        Try
            Dim U_Login As New WMS_STD_OUTB_WithDraw_Datalayer.clsLogin
            Dim W_bReturn As Boolean = False
            Dim W_Audit As New WMS_STD_Formula.Sy_Audit_Log
            Dim Enc As String = ""
            ' CheckUser receives the hash string, never the typed text.
            Enc = setPassWD_To_MD5(txtPassword.Text.Trim)
            With U_Login
                W_bReturn = .CheckUser(WMS_STD_Formula.W_Module.WV_UserName, Enc)
            End With
            If W_bReturn Then
                passwordistrue() = True
                Me.Close()
            Else
                passwordistrue() = False
                WMS_STD_Master.W_Language.W_MSG_Error_ByIndex("500018")
                txtPassword.Text = ""
                txtPassword.Focus()
                Return
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Encodes the text as UTF-8, hashes it to a 16-byte digest, and turns it into "AB-CD-..."
    ''' form. Removing the dashes leaves 32 uppercase hex characters.
    ''' </summary>
    Private Function setPassWD_To_MD5(ByVal EncString As String) As String
        Try
            Dim ran As New Random
            Dim salt As String = ""
            EncStringBytes = Encoder.GetBytes(EncString & salt)
            EncStringBytes = MD5Hasher.ComputeHash(EncStringBytes)
            setPassWD_To_MD5 = BitConverter.ToString(EncStringBytes)
            setPassWD_To_MD5 = setPassWD_To_MD5.Replace("-", Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub txtPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter reuses the button handler, which catches its own errors.
                btnPassword_Click(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PopupEnterPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' For example, with Isadmin True and a group index differing from both values, message
            ' 500017 shows and the form closes with passwordistrue False. With Isadmin False, no
            ' group check is done.
            If WMS_STD_Formula.W_Module.WV_GroupUser_Index <> _Group _
         And WMS_STD_Formula.W_Module.WV_GroupUser_Index <> "0010000000000" _
         And Isadmin Then
                WMS_STD_Master.W_Language.W_MSG_Error_ByIndex("500017")
                Me.Close()
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
