Imports System.Data.SqlClient

''' <summary>
''' Per-drop charge rate rows under a transport charge (svar_TransportChargePerDropItem), the charge
''' side of svar_TransportPaymentPerDropItem. svar_TransportChargeTransaction writes them.
''' </summary>
Public Class svar_TransportChargePerDropItem
    Inherits WMS_STD_Formula.DBType_SQLServer

    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _TransportChargePerDropItem_Index As String = ""
    Public Property TransportChargePerDropItem_Index() As String
        Get
            Return _TransportChargePerDropItem_Index
        End Get
        Set(ByVal Value As String)
            _TransportChargePerDropItem_Index = Value
        End Set
    End Property

    Private _TransportCharge_Index As String = ""
    Public Property TransportCharge_Index() As String
        Get
            Return _TransportCharge_Index
        End Get
        Set(ByVal Value As String)
            _TransportCharge_Index = Value
        End Set
    End Property

    Private _QtyDropStart As Double
    Public Property QtyDropStart() As Double
        Get
            Return _QtyDropStart
        End Get
        Set(ByVal Value As Double)
            _QtyDropStart = Value
        End Set
    End Property

    Private _QtyDropEnd As Double
    Public Property QtyDropEnd() As Double
        Get
            Return _QtyDropEnd
        End Get
        Set(ByVal Value As Double)
            _QtyDropEnd = Value
        End Set
    End Property

    Private _QtyDropMax As Double
    Public Property QtyDropMax() As Double
        Get
            Return _QtyDropMax
        End Get
        Set(ByVal Value As Double)
            _QtyDropMax = Value
        End Set
    End Property

    Private _RateTransportPerDrop As Double
    Public Property RateTransportPerDrop() As Double
        Get
            Return _RateTransportPerDrop
        End Get
        Set(ByVal Value As Double)
            _RateTransportPerDrop = Value
        End Set
    End Property

    Private _isOverflow As Boolean
    Public Property isOverflow() As Boolean
        Get
            Return _isOverflow
        End Get
        Set(ByVal Value As Boolean)
            _isOverflow = Value
        End Set
    End Property

    Private _OverflowPerDrop As Double
    Public Property OverflowPerDrop() As Double
        Get
            Return _OverflowPerDrop
        End Get
        Set(ByVal Value As Double)
            _OverflowPerDrop = Value
        End Set
    End Property

    Private _OverflowPerDropUnit As Integer
    Public Property OverflowPerDropUnit() As Integer
        Get
            Return _OverflowPerDropUnit
        End Get
        Set(ByVal Value As Integer)
            _OverflowPerDropUnit = Value
        End Set
    End Property

    Private _OverflowRate As Double
    Public Property OverflowRate() As Double
        Get
            Return _OverflowRate
        End Get
        Set(ByVal Value As Double)
            _OverflowRate = Value
        End Set
    End Property

    Private _Str1 As String = ""
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Private _Str2 As String = ""
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Private _Str3 As String = ""
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    Private _Str4 As String = ""
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property

    Private _Str5 As String = ""
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property

    Private _Flo1 As Double
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property

    Private _Flo2 As Double
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property

    Private _Flo3 As Double
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property

    Private _Flo4 As Double
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property

    Private _Flo5 As Double
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property

    Private _add_by As String = ""
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Lists the tiers not marked -1; an empty charge index lists the tiers of every charge.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal pstrTransportCharge_Index As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     * "
            strSQL &= " FROM svar_TransportChargePerDropItem "
            strSQL &= " WHERE    status_id <> -1 "
            If pstrTransportCharge_Index <> "" Then
                strSQL &= "   AND    TransportCharge_Index = @TransportCharge_Index "
            End If
            strSQL &= " ORDER BY QtyDropStart "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = pstrTransportCharge_Index
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

End Class
