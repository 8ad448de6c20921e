''' <summary>
''' Header of the receive order that packing-to-order makes from finished packings (table tb_Order).
''' </summary>
Public Class ml_Packing_Receive_Order
    Implements IDisposable

    ''' <summary>
    ''' Every string property starts as an empty string rather than Nothing, so callers can read or
    ''' concatenate any of them without a null check.
    ''' </summary>
    Public Property Order_Index As String = ""
    Public Property Order_No As String = ""
    ''' <summary>
    ''' Order_Date defaults to the local date and time when the object is constructed.
    ''' </summary>
    Public Property Order_Date As Date = Now
    Public Property Order_Time As String = ""
    Public Property Lot_No As String = ""
    Public Property Customer_Index As String = ""
    Public Property DocumentType_Index As String = ""
    Public Property Ref_No1 As String = ""
    Public Property Ref_No2 As String = ""
    Public Property Ref_No3 As String = ""
    Public Property Ref_No4 As String = ""
    Public Property Ref_No5 As String = ""
    Public Property Comment As String = ""
    Public Property Str8 As String = ""

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
