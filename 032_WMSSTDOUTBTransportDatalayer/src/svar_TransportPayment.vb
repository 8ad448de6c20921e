Imports System.Data.SqlClient

''' <summary>
''' Transport payment rates owed to a carrier for a customer (svar_TransportPayment), the payment
''' side of svar_TransportCharge. svar_TransportPaymentTransaction writes them.
''' </summary>
Public Class svar_TransportPayment
    Inherits WMS_STD_Formula.DBType_SQLServer

    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _TransportPayment_Index As String = ""
    Public Property TransportPayment_Index() As String
        Get
            Return _TransportPayment_Index
        End Get
        Set(ByVal Value As String)
            _TransportPayment_Index = Value
        End Set
    End Property

    Private _Customer_Index As String = ""
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Private _Carrier_Index As String = ""
    Public Property Carrier_Index() As String
        Get
            Return _Carrier_Index
        End Get
        Set(ByVal Value As String)
            _Carrier_Index = Value
        End Set
    End Property

    Private _TransportRegion_Index As String = ""
    Public Property TransportRegion_Index() As String
        Get
            Return _TransportRegion_Index
        End Get
        Set(ByVal Value As String)
            _TransportRegion_Index = Value
        End Set
    End Property

    Private _TransportJobType_Index As String = ""
    Public Property TransportJobType_Index() As String
        Get
            Return _TransportJobType_Index
        End Get
        Set(ByVal Value As String)
            _TransportJobType_Index = Value
        End Set
    End Property

    Private _Currency_Index As String = ""
    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal Value As String)
            _Currency_Index = Value
        End Set
    End Property

    Private _TransportPaymentGroup_Id As Integer
    Public Property TransportPaymentGroup_Id() As Integer
        Get
            Return _TransportPaymentGroup_Id
        End Get
        Set(ByVal Value As Integer)
            _TransportPaymentGroup_Id = Value
        End Set
    End Property

    Private _RateTransportPerTrip As Double
    Public Property RateTransportPerTrip() As Double
        Get
            Return _RateTransportPerTrip
        End Get
        Set(ByVal Value As Double)
            _RateTransportPerTrip = Value
        End Set
    End Property

    Private _Minimum_Drop As Double
    Public Property Minimum_Drop() As Double
        Get
            Return _Minimum_Drop
        End Get
        Set(ByVal Value As Double)
            _Minimum_Drop = Value
        End Set
    End Property

    Private _Minimum_Rate As Double
    Public Property Minimum_Rate() As Double
        Get
            Return _Minimum_Rate
        End Get
        Set(ByVal Value As Double)
            _Minimum_Rate = Value
        End Set
    End Property

    Private _Description As String = ""
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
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
    ''' <summary>
    ''' Loads the payment rates not marked -1; an empty index loads them all.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal pstrTransportPayment_Index As String)
        Dim strSql As String = " "
        Try
            strSql = " SELECT     *"
            strSql &= "  FROM svar_TransportPayment "
            strSql &= "   WHERE    status_id <> -1 "
            If pstrTransportPayment_Index <> "" Then
                strSql &= "   AND    TransportPayment_Index = @TransportPayment_Index "
            End If
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransportPayment_Index", SqlDbType.VarChar, 13).Value = pstrTransportPayment_Index
            Me.SetSQLString = strSql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch exp As Exception
            Throw exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' One row per carrier. Status is "1" when the carrier has at least one payment rate for the
    ''' customer and "0" when it has none.
    ''' </summary>
    Public Sub getTransportPaymentShowCarrier(ByVal pstrCustomer_Index As String)
        Dim strSql As String = " "
        Try
            strSql = " SELECT  c.Carrier_Index, c.Carrier_Id, c.Description AS Carrier_Name, c.Description, "
            strSql &= "        CASE WHEN COUNT(p.TransportPayment_Index) > 0 THEN '1' ELSE '0' END AS Status, "
            strSql &= "        MAX(p.TransportPayment_Index) AS TransportPayment_Index "
            strSql &= " FROM ms_Carrier c "
            strSql &= "   LEFT JOIN svar_TransportPayment p ON p.Carrier_Index = c.Carrier_Index "
            strSql &= "        AND p.Customer_Index = @Customer_Index AND p.status_id <> -1 "
            strSql &= " WHERE c.status_id <> -1 "
            strSql &= " GROUP BY c.Carrier_Index, c.Carrier_Id, c.Description "
            strSql &= " ORDER BY c.Carrier_Id "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = pstrCustomer_Index
            Me.SetSQLString = strSql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch exp As Exception
            Throw exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' One row per transport job type and region for the customer and carrier, with the payment
    ''' rate set for it. Status is "1" where a rate exists and "0" where none is set yet.
    ''' </summary>
    Public Sub GetTransportPayment(ByVal pstrCustomer_Index As String, ByVal pstrCarrier_Index As String)
        Dim strSql As String = " "
        Try
            strSql = " SELECT  cu.Customer_Name, j.Description AS TransportJobType_desc, r.Description AS TransportRegion_desc, "
            strSql &= "        ISNULL(cur.Description, '') AS Currency_desc, ISNULL(p.Description, '') AS Description, "
            strSql &= "        j.TransportJobType_Index, r.TransportRegion_Index, @Customer_Index AS Customer_Index, "
            strSql &= "        @Carrier_Index AS Carrier_Index, ISNULL(p.TransportPayment_Index, '') AS TransportPayment_Index, "
            strSql &= "        CASE WHEN p.TransportPayment_Index IS NULL THEN '0' ELSE '1' END AS Status "
            strSql &= " FROM ms_TransportJobType j "
            strSql &= "   CROSS JOIN ms_TransportRegion r "
            strSql &= "   LEFT JOIN ms_Customer cu ON cu.Customer_Index = @Customer_Index "
            strSql &= "   LEFT JOIN svar_TransportPayment p ON p.TransportJobType_Index = j.TransportJobType_Index "
            strSql &= "        AND p.TransportRegion_Index = r.TransportRegion_Index AND p.Customer_Index = @Customer_Index "
            strSql &= "        AND p.Carrier_Index = @Carrier_Index AND p.status_id <> -1 "
            strSql &= "   LEFT JOIN svms_Currency cur ON cur.Currency_Index = p.Currency_Index "
            strSql &= " WHERE j.status_id <> -1 AND r.status_id <> -1 "
            strSql &= " ORDER BY j.TransportJobType_Id, r.TransportRegion_Id "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = pstrCustomer_Index
            SQLServerCommand.Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = pstrCarrier_Index
            Me.SetSQLString = strSql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch exp As Exception
            Throw exp
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
