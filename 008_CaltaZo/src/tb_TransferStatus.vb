''' <summary>
''' Class			: tb_TransferStatus
''' Header of an item-status transfer document (table tb_TransferStatus); TransferStatusTransaction saves it.
''' </summary>
Public Class tb_TransferStatus
    Public Property Comment As String = ""
    Public Property Customer_Index As String = ""
    Public Property DocumentType_Index As String = ""
    ''' <summary>
    ''' Both references start as "", like every text field here, rather than Nothing.
    ''' </summary>
    Public Property Ref_No1 As String = ""
    Public Property Ref_No2 As String = ""
    Public Property Times As String = ""
    ''' <summary>
    ''' Defaults to the time the object is created, not when it is saved.
    ''' </summary>
    Public Property TransferStatus_Date As Date = Now
    Public Property TransferStatus_Index As String = ""
    Public Property TransferStatus_No As String = ""
    ''' <summary>
    ''' The spare Flo and Str fields start as 0 and "", never Nothing.
    ''' </summary>
    Public Property Flo1 As Double = 0
    Public Property Flo2 As Double = 0
    Public Property Flo3 As Double = 0
    Public Property Flo4 As Double = 0
    Public Property Flo5 As Double = 0
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
End Class
