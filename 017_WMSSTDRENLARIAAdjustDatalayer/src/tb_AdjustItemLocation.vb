''' <summary>
''' One counted line of a stock adjustment (table tb_AdjustItemLocation): the balance of a tag in
''' its location, the first to third counts and the adjustment found. The AdjustTransaction
''' classes write these lines with the adjustment header (tb_Adjust). The dates stay DBNull until
''' the count screen sets them.
''' </summary>
Public Class tb_AdjustItemLocation
    Implements IDisposable

    Public Property AdjustItemLocation_Index As String = ""
    Public Property Adjust_Index As String = ""
    Public Property LocationBalance_Index As String = ""
    Public Property Tag_No As String = ""
    Public Property Location_Index As String = ""
    Public Property Order_Index As String = ""
    Public Property Sku_Index As String = ""
    Public Property Lot_No As String = ""
    Public Property Plot As String = ""
    Public Property ItemStatus_Index As String = ""
    Public Property Serial_No As String = ""
    Public Property ItemComment As String = ""
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
    Public Property Qty_Bal As Double
    Public Property Weight_Bal As Double
    Public Property Volume_Bal As Double
    Public Property Qty_1st_Count As Double
    Public Property Qty_2nd_Count As Double
    Public Property Qty_3rd_Count As Double
    Public Property Weight_1st_Count As Double
    Public Property Weight_2nd_Count As Double
    Public Property Weight_3rd_Count As Double
    Public Property Volume_1st_Count As Double
    Public Property Volume_2nd_Count As Double
    Public Property Volume_3rd_Count As Double
    Public Property Adjust_Qty As Double
    Public Property Adjust_Weight As Double
    Public Property Adjust_Volume As Double
    Public Property Flo1 As Double
    Public Property Flo2 As Double
    Public Property Flo3 As Double
    Public Property Flo4 As Double
    Public Property Flo5 As Double
    Public Property Mfg_date As Object = DBNull.Value
    Public Property Exp_date As Object = DBNull.Value
    Public Property Seq As Integer
    ''' <summary>The count action the line had before this edit (0 for a new line).</summary>
    Public Property Old_Action_Id As Integer

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
