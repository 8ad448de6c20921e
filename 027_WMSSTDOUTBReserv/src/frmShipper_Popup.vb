''' <summary>
''' The shipper popup of the reservation form: the supplier popup (015), whose choice frmReserve keeps as the
''' reservation's Supplier_Index.
''' </summary>
Public Class frmShipper_Popup
    Inherits WMS_STD_Master.frmSupplier_Popup

    Public ReadOnly Property Shipper_Index() As String
        Get
            Return Supplier_Index
        End Get
    End Property

    Public ReadOnly Property Shipper_ID() As String
        Get
            Return strSupplier_Id
        End Get
    End Property

    Public ReadOnly Property Shipper_Name() As String
        Get
            Return SupplierName
        End Get
    End Property

End Class
