' Extends the inherited sales order type with a DocumentPlanTO text value and its own DataTable
' and ScalarOutput holders; no database access is defined here.
Option Strict On
Imports WMS_STD_OUTB_SO_Datalayer

Public Class tb_SalesOrder_TO
    Inherits tb_SalesOrder
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _scalarOutput As String = ""
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get

    End Property

    ''' <summary>
    ''' Unlike the ScalarOutput field, this has no initializer, so it reads Nothing until it is
    ''' assigned.
    ''' </summary>
    Private _DocumentPlanTO As String
    Public Property DocumentPlanTO() As String
        Get
            Return _DocumentPlanTO
        End Get
        Set(ByVal Value As String)
            _DocumentPlanTO = Value
        End Set
    End Property

End Class
