''' <summary>
''' Class			: tb_Movement
''' Header of a stock movement document (table tb_Movement); MovementTransaction saves it.
''' </summary>
Public Class tb_Movement
    Public Property Comment As String = ""
    Public Property Customer_Index As String = ""
    ''' <summary>
    ''' Defaults to the moment the object is created, not when it is saved, so set it whenever the
    ''' document date matters.
    ''' </summary>
    Public Property Movement_Date As Date = Now
    Public Property Movement_Index As String = ""
    Public Property Movement_No As String = ""
    Public Property Ref_No1 As String = ""
    Public Property Times As String = ""
    ''' <summary>
    ''' The spare Flo1 to Flo5 and Str1 to Str5 start as 0 and "", never Nothing.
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
