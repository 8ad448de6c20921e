''' <summary>
''' Class			: tb_LocationReserveitem
''' One line of a location reservation (table tb_LocationReserveitem); tb_LocationReserveTransaction saves it.
''' </summary>
Public Class tb_LocationReserveitem
    Public Property LocationReserveitem_Index As String = ""
    Public Property LocationReserve_Index As String = ""
    Public Property Location_Index As String = ""
    Public Property Sku_Index As String = ""
    Public Property PLot As String = ""
    ''' <summary>
    ''' Reserve_Date and Putaway_Date both default to the creation time, so a line not yet put away
    ''' still shows a Putaway_Date unless it is set.
    ''' </summary>
    Public Property Reserve_Date As Date = Now
    Public Property Putaway_Date As Date = Now
    Public Property Status As Integer = 0
    ''' <summary>
    ''' The spare str1 to str10 and flo1 to flo5 are lower-case here, unlike the Str and Flo fields
    ''' of the other records, and start as "" and 0.
    ''' </summary>
    Public Property str1 As String = ""
    Public Property str2 As String = ""
    Public Property str3 As String = ""
    Public Property str4 As String = ""
    Public Property str5 As String = ""
    Public Property str6 As String = ""
    Public Property str7 As String = ""
    Public Property str8 As String = ""
    Public Property str9 As String = ""
    Public Property str10 As String = ""
    Public Property flo1 As Double = 0
    Public Property flo2 As Double = 0
    Public Property flo3 As Double = 0
    Public Property flo4 As Double = 0
    Public Property flo5 As Double = 0
End Class
