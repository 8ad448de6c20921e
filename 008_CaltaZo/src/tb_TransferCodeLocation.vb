''' <summary>
''' Class			: tb_TransferCodeLocation
''' One line of a SKU-code transfer (table tb_TransferCodeLocation): stock changed from one SKU to another.
''' </summary>
Public Class tb_TransferCodeLocation
    Public Property AssetLocationBalance_Index As String = ""
    Public Property Asset_No As String = ""
    ''' <summary>
    ''' ExpDate and MfgDate both default to the moment the object is created, so an unset expiry
    ''' looks like today rather than missing.
    ''' </summary>
    Public Property ExpDate As Date = Now
    ''' <summary>
    ''' The From_ and To_ pairs give the stock balance row and the location on each side of the
    ''' change.
    ''' </summary>
    Public Property From_LocationBalance_Index As String = ""
    Public Property From_Location_Index As String = ""
    Public Property Item_Package_Index As String = ""
    ''' <summary>
    ''' Item_Qty and Total_Qty are separate values; nothing in the class derives one from the other.
    ''' </summary>
    Public Property Item_Qty As Double = 0
    Public Property Lot_No As String = ""
    Public Property MfgDate As Date = Now
    Public Property New_ItemStatus_Index As String = ""
    ''' <summary>
    ''' The Old_ and New_ pairs hold the SKU and item status before and after the change; each
    ''' starts as "", so an unset side is empty.
    ''' </summary>
    Public Property New_Sku_Index As String = ""
    Public Property Old_ItemStatus_Index As String = ""
    Public Property Old_Sku_Index As String = ""
    Public Property OrderItem_Index As String = ""
    Public Property Order_Index As String = ""
    Public Property Package_Index As String = ""
    Public Property PallNo As String = ""
    Public Property PalletType_Index As String = ""
    Public Property Pallet_Qty As Integer = 0
    Public Property Plot As String = ""
    Public Property Price As Double = 0
    Public Property Serial_No As String = ""
    Public Property Status As Integer = 0
    Public Property Tag_No As String = ""
    Public Property To_LocationBalance_Index As String = ""
    Public Property To_Location_Index As String = ""
    Public Property Total_Qty As Double = 0
    Public Property TransferCodeLocation_Index As String = ""
    Public Property Volume As Double = 0
    Public Property Weight As Double = 0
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
