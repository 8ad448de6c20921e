''' <summary>
''' Header of a withdrawal job (table tb_JobWithdraw): the values JobWithdrawTransaction writes
''' when it saves the job of a withdrawal.
''' </summary>
Public Class tb_JobWithdraw
    Public Property JobWithdraw_No As String = ""
    Public Property JobWithdraw_Date As Date = Now
    Public Property Comment As String = ""
    Public Property Ref_No1 As String = ""
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
    Public Property Flo1 As Double
    Public Property Flo2 As Double
    Public Property Flo3 As Double
    Public Property Flo4 As Double
    Public Property Flo5 As Double
End Class
