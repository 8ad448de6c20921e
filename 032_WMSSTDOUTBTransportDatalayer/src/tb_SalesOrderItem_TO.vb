''' <summary>
''' Adds a DocumentProcess string to the inherited sales order item, stored exactly as set, without
''' validation.
''' </summary>
Public Class tb_SalesOrderItem_TO : Inherits WMS_STD_OUTB_SO_Datalayer.tb_SalesOrderItem

    Private _DocumentProcess As String

    Public Property DocumentProcess() As String
        Get
            Return _DocumentProcess
        End Get
        Set(ByVal value As String)
            _DocumentProcess = value
        End Set
    End Property
End Class
