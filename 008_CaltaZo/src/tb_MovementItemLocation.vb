''' <summary>
''' Class			: tb_MovementItemLocation
''' One line of a stock movement (table tb_MovementItemLocation): what moves from one location to another.
''' </summary>
Public Class tb_MovementItemLocation
    ''' <summary>
    ''' From_Location_Index and To_Location_Index are the two ends of the move; both start as "", so
    ''' a line built without them names no location.
    ''' </summary>
    Public Property From_Location_Index As String = ""
    Public Property ItemStatus_Index As String = ""
    Public Property Lot_No As String = ""
    Public Property MovementItemLocation_Index As String = ""
    Public Property Movement_Index As String = ""
    Public Property Order_Index As String = ""
    Public Property PalletType_Index As String = ""
    ''' <summary>
    ''' Whole pallets as Integer, while Total_Qty, Volume and Weight are Double and may hold
    ''' fractions.
    ''' </summary>
    Public Property Pallet_Qty As Integer = 0
    Public Property Plot As String = ""
    Public Property Serial_No As String = ""
    Public Property Sku_Index As String = ""
    Public Property Tag_No As String = ""
    Public Property To_Location_Index As String = ""
    Public Property Total_Qty As Double = 0
    Public Property Volume As Double = 0
    Public Property Weight As Double = 0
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
