Imports System.Net

''' <summary>
''' Process-wide shared state read by the helpers: connection string, signed-in user, host and
''' current language.
''' </summary>
Public Class W_Module

#Region " DataBase "
    Public Shared WV_ConnectionString As String
#End Region

#Region " User "
    Public Shared WV_User_Index As String = ""
    Public Shared WV_UserName As String = ""
    Public Shared WV_UserFullName As String = ""
    Public Shared WV_GroupUser_Index As String = ""
    Public Shared WV_Group_Index As String = ""
    Public Shared WV_GroupType As String = ""
    Public Shared WV_Branch_ID As Int32 = 1
    Public Shared WV_Department_Index As String = ""
    Public Shared WV_Department_ID As String = ""
    Public Shared WV_Department_Des As String = ""
#End Region

#Region " String "
    ''' <summary>
    ''' Evaluated once, when the class is first used. Each becomes an empty string if the lookup
    ''' fails.
    ''' </summary>
    Public Shared WV_Host_Name As String = GetHostname()
    Public Shared WV_Host_Ip As String = GetHostIPAddress()
    Public Shared WV_Str1 As String = ""
    Public Shared WV_Str2 As String = ""

#End Region

#Region "Language"
    Public Shared WV_Language As New W_Language(W_Language.enmLanguage.Thai)
#End Region

#Region " Report "
    Public Shared WV_Report_Path As String = ""
    Public Shared Function GetHostname() As String
        Try
            Return Dns.GetHostName
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Shared Function GetHostIPAddress() As String
        Try
            Dim hen As System.Net.IPHostEntry
            hen = Dns.GetHostByName(Dns.GetHostName)
            ' Only the first address is used. Address works only for IPv4, so an IPv6 first entry
            ' throws and the result is empty.
            Dim myIPAddr As New IPAddress(hen.AddressList(0).Address)
            Dim myIP As String = myIPAddr.ToString

            Return myIP
        Catch ex As Exception
            Return ""
        End Try
    End Function

#End Region

    Public Shared WV_Function As New W_Function(W_Function.enmChkException.Chk)
End Class
