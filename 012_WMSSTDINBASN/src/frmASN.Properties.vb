' Exposes the form's customer, supplier, carrier, department, location and advance ship notice
' values as public read-write properties, so other code can set or read them on a form instance.
' Each property reads or writes one private field of the same form, with no checks, conversion or
' side effects. Setting one property never changes another, and values such as Nothing or an empty
' string are kept exactly as given.
Imports WMS_STD_Master
Imports WMS_STD_Master.BLCustomer
Imports WMS_STD_INB_ASN.BLAsn
Imports WMS_STD_INB_Report
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_INB_Receive
Imports WMS_STD_INB_Report.BLReport
Partial Public Class frmASN
    Inherits System.Windows.Forms.Form

    Public Property Department_Index As String
        Get
            Return _Department_Index
        End Get
        Set(value As String)
            _Department_Index = value
        End Set
    End Property
    Public Property Carrier_Index As String
        Get
            Return _Carrier_Index
        End Get
        Set(value As String)
            _Carrier_Index = value
        End Set
    End Property
    ''' <summary>
    ''' The property name has no "_Index" suffix, but it reads and writes the shipping location
    ''' index field, so callers should pass an index string here, not a location name.
    ''' </summary>
    Public Property Customer_Shipping_Location As String
        Get
            Return _Customer_Shipping_Location_Index
        End Get
        Set(value As String)
            _Customer_Shipping_Location_Index = value
        End Set
    End Property
    Public Property Customer_EDI As String
        Get
            Return _Customer_EDI
        End Get
        Set(value As String)
            _Customer_EDI = value
        End Set
    End Property
    Public Property Supplier_Index As String
        Get
            Return _Supplier_Index
        End Get
        Set(value As String)
            _Supplier_Index = value
        End Set
    End Property
    Public Property Customer_Shipping_Index As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property
    ''' <summary>
    ''' As with Customer_Shipping_Location, this property stores an index in the receive location
    ''' index field, even though its name is shorter.
    ''' </summary>
    Public Property Customer_Receive_Location As String
        Get
            Return _Customer_Receive_Location_Index
        End Get
        Set(value As String)
            _Customer_Receive_Location_Index = value
        End Set
    End Property
    Public Property Customer_Index As String
        Get
            Return _Customer_Index
        End Get
        Set(value As String)
            _Customer_Index = value
        End Set
    End Property
    Public Property status As String
        Get
            Return _status
        End Get
        Set(value As String)
            _status = value
        End Set
    End Property
    ''' <summary>
    ''' The index and the number are kept in separate fields, and setting one does not look up or
    ''' fill in the other.
    ''' </summary>
    Public Property AdvanceShipNotice_Index As String
        Get
            Return _AdvanceShipNotice_Index
        End Get
        Set(value As String)
            _AdvanceShipNotice_Index = value
        End Set
    End Property
    Public Property AdvanceShipNotice_No As String
        Get
            Return _AdvanceShipNotice_No
        End Get
        Set(value As String)
            _AdvanceShipNotice_No = value
        End Set
    End Property
    ''' <summary>
    ''' This Boolean flag is separate from the String status property above, and neither one updates
    ''' the other.
    ''' </summary>
    Public Property AdvanceShipNoticeStatus As Boolean
        Get
            Return _AdvanceShipNoticeStatus
        End Get
        Set(value As Boolean)
            _AdvanceShipNoticeStatus = value
        End Set
    End Property
End Class
