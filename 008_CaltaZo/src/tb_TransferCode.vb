''' <summary>
''' Class			: tb_TransferCode
''' Header of a SKU-code transfer document (table tb_TransferCode); TransferCodeTransaction saves it.
''' </summary>
Public Class tb_TransferCode
    Public Property Comment As String = ""
    Public Property Customer_Index As String = ""
    ''' <summary>
    ''' Starts as "", like every text field here, so an unset document type is empty rather than
    ''' Nothing.
    ''' </summary>
    Public Property DocumentType_Index As String = ""
    Public Property Ref_No1 As String = ""
    Public Property Ref_No2 As String = ""
    Public Property Times As String = ""
    ''' <summary>
    ''' Defaults to the time the object is created, not when it is saved.
    ''' </summary>
    Public Property TransferCode_Date As Date = Now
    Public Property TransferCode_Index As String = ""
    Public Property TransferCode_No As String = ""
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
