Imports System.Data.SqlClient

''' <summary>
''' Checks a user's password again before a guarded withdrawal step (PopupEnterPassword of the
''' withdrawal screens). Passwords are compared as the MD5 hex text the form makes of them.
''' </summary>
Public Class clsLogin
    Inherits DBType_SQLServer

    ''' <summary>True when an active user (status_id other than -1) has this name and password.</summary>
    Public Function CheckUser(ByVal UserName As String, ByVal Password As String) As Boolean
        Try
            SetSQLString = " SELECT count(*) FROM se_User " & _
                           " WHERE userName = @userName AND userPasswd = @userPasswd AND status_id <> -1 "
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@userName", SqlDbType.NVarChar, 50).Value = UserName
                .Add("@userPasswd", SqlDbType.NVarChar, 100).Value = Password
            End With
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            Return CInt(GetScalarOutput) > 0
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
End Class
