''' <summary>
''' One line of a packing-to-order receive order (table tb_OrderItem).
''' </summary>
Public Class ml_Packing_Receive_OrderItem
    Implements IDisposable

    ''' <summary>
    ''' String properties start as empty strings; numeric, Boolean and Date properties start at
    ''' their type defaults of zero, False and Date.MinValue.
    ''' </summary>
    Public Property OrderItem_Index As String = ""
    Public Property Order_Index As String = ""
    Public Property Sku_Index As String = ""
    Public Property Lot_No As String = ""
    Public Property Plot As String = ""
    Public Property ItemStatus_Index As String = ""
    Public Property Package_Index As String = ""
    Public Property Ratio As Double
    Public Property Qty As Double
    Public Property Total_Qty As Double
    Public Property Plan_Qty As Double
    Public Property Weight As Double
    Public Property Volume As Double
    Public Property PalletType_Index As String = ""
    Public Property Pallet_Qty As Integer
    Public Property Serial_No As String = ""
    ''' <summary>
    ''' Mfg_Date and Exp_date are plain, non-nullable Date values, so an unset date reads as
    ''' 1/1/0001 rather than Nothing; the IsMfg_Date and IsExp_Date flags are held separately.
    ''' </summary>
    Public Property IsMfg_Date As Boolean
    Public Property Mfg_Date As Date
    Public Property IsExp_Date As Boolean
    Public Property Exp_date As Date
    Public Property ItemDefinition_Index As String = ""
    Public Property PO_No As String = ""
    Public Property Invoice_No As String = ""
    Public Property Comment As String = ""
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str5 As String = ""
    Public Property Str7 As String = ""
    Public Property Str10 As String = ""
    Public Property Flo1 As Double

    ''' <summary>
    ''' Dispose does nothing; implementing IDisposable only lets a caller place an item inside a
    ''' Using block.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
