' Holds process-wide shared state that other classes read: the connection string, the signed-in
' user's fields, the local host name and IP, and the report path. It also holds shared W_Language
' and W_Function instances, plus enums of status and type codes. Initializers fill the shared
' fields the first time the class is touched; the user and connection fields start empty or at
' defaults until callers set them.
Imports System.Net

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
    ''' Both are computed once at type initialization; a DNS failure leaves an empty string rather
    ''' than throwing.
    ''' </summary>
    Public Shared WV_Host_Name As String = GetHostname()
    Public Shared WV_Host_Ip As String = GetHostIPAddress()
    Public Shared WV_Str1 As String = ""
    Public Shared WV_Str2 As String = ""

#End Region

#Region "Language"
    ''' <summary>
    ''' The single language setting read by W_Language's shared and walking methods and by
    ''' W_SetValidate. Changing its Current_Language switches every later lookup.
    ''' </summary>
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
    ''' <summary>
    ''' Takes the first address DNS returns for this host. IPAddress.Address works only for IPv4, so
    ''' if that entry is IPv6 the read throws and the function returns an empty string.
    ''' </summary>
    Public Shared Function GetHostIPAddress() As String
        Try
            Dim hostEntry As System.Net.IPHostEntry
            hostEntry = Dns.GetHostByName(Dns.GetHostName)
            Dim myIPAddr As New IPAddress(hostEntry.AddressList(0).Address)
            Dim myIP As String = myIPAddr.ToString

            Return myIP
        Catch ex As Exception
            Return ""
        End Try
    End Function

#End Region

    Public Shared WV_Function As New W_Function(W_Function.enmChkException.Chk)

#Region " Enums "
    ''' <summary>
    ''' The W_Language languages under the names the callers use: Thai is 0 and English 1.
    ''' </summary>
    Public Enum enmLanguage
        Thai = 0
        TH = 0
        Thailand = 0
        LA_TH = 0
        enLanguage_TH = 0
        Default_Language = 0
        FORM_SYSTEM = 0
        W_LG_Customer_Shipping_Location = 0
        English = 1
        ENG = 1
        EN = 1
    End Enum

    ''' <summary>
    ''' Screen numbers handed to W_Language as Process_Id; -10 is its default, the screen's own
    ''' texts with no process of their own.
    ''' </summary>
    Public Enum enmScreen_Name
        Reserve_View = 17
    End Enum
    Public Enum enuFormNumber
        frmReportCalFuelPrice = -10
    End Enum
    Public Enum enmSystem_Menu
        frmMainCurrency = -10
    End Enum
    Public Enum enmControlLabe
        Form = -10
    End Enum
    Public Enum enuLanguageIndex
        frmProductionOrder = -10
    End Enum
    Public Enum W_FORM_ENM
        Form_TMM_BorrowReturn = -10
    End Enum
    Public Enum enmModule_Index
        W_MD_INV_Invoice = -10
    End Enum
    Public Enum enmPacking
        Withdraw_Return_Process = -10
    End Enum

    Public Enum enuWorkingStatus
        Cancel = -1
        Open = 0
        Awaiting = 1
        Confirm = 2
    End Enum
    ''' <summary>
    ''' Numbers run on from enuWorkingStatus, 3 to 6, so the two sets share no value.
    ''' </summary>
    Public Enum enuProductionOrderStatus
        Pending = 3
        IsComplete = 4
        Start = 5
        Close = 6
    End Enum
    Public Enum enmStatus_Index
        W_MD_STATUS_NEW = 1
        W_MD_STATUS_CHECK = 2
        W_MD_STATUS_APPROVE = 3
        W_MD_STATUS_PRINT = 4
    End Enum
    Public Enum enmDocStatus
        Create = 1
        Modify = 2
        Reserved = 3
        PartialShipped = 4
        FullShipped = 5
        Posted = 6
        Closed = 7
    End Enum
    Public Enum enmAction_Type_Index
        W_MD_KEY_NEW = 0
        W_MD_KEY_EDIT = 1
    End Enum
    ''' <summary>
    ''' Document bound: I inbound, O outbound. Its one caller (frmTOItem's load) hands I on as the
    ''' index of the item grid's first row.
    ''' </summary>
    Public Enum enmBoundType
        I = 0
        O = 1
    End Enum
#End Region
End Class
