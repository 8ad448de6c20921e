''' <summary>
''' The row fields of one delivery place, as its insert (007 ms_AutoCustomer_Shipping_Location.Insert_Master)
''' fills them before it writes the row.
''' </summary>
Partial Public Class ms_Customer_Shipping_Location
    ''' <summary>
    ''' Each property starts as an empty string, so one never set holds "" and not Nothing. Str3,
    ''' Str4 and Str5 share their names with the columns SaveData fills with the country index and
    ''' the city and province texts.
    ''' </summary>
    Public Property Customer_Shipping_Location_Id As String = ""
    Public Property Customer_Shipping_Index As String = ""
    Public Property Shipping_Location_Name As String = ""
    Public Property Address As String = ""
    Public Property District_Index As String = ""
    Public Property Province_Index As String = ""
    Public Property Postcode As String = ""
    Public Property Tel As String = ""
    Public Property Fax As String = ""
    Public Property Mobile As String = ""
    Public Property Email As String = ""
    Public Property Remark As String = ""
    Public Property Contact_Person1 As String = ""
    Public Property Contact_Person2 As String = ""
    Public Property Contact_Person3 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
    Public Property Route_Index As String = ""
End Class
