' Reads transport payment rates into a DataTable: raw rate rows, a per-carrier summary for a
' customer, and a job-type-by-region grid for one customer and carrier. Each query method clears
' the inherited command's parameters, builds its SQL, connects, fills through the data adapter and
' disconnects in Finally. Each successful run replaces _dataTable, so callers read DataTable
' straight after the call they made, and only the latest result is kept.
Imports System.Data.SqlClient

''' <summary>
''' Transport payment rates owed to a carrier for a customer (svar_TransportPayment), the payment
''' side of svar_TransportCharge. svar_TransportPaymentTransaction writes them.
''' </summary>
Public Class svar_TransportPayment
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Holds the result of whichever query method ran last; a query that throws leaves the earlier
    ''' result in place.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public Property TransportPayment_Index As String = ""
    Public Property Customer_Index As String = ""
    Public Property Carrier_Index As String = ""
    Public Property TransportRegion_Index As String = ""
    Public Property TransportJobType_Index As String = ""
    Public Property Currency_Index As String = ""
    Public Property TransportPaymentGroup_Id As Integer
    Public Property RateTransportPerTrip As Double
    Public Property Minimum_Drop As Double
    Public Property Minimum_Rate As Double
    Public Property Description As String = ""
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
    Public Property Flo1 As Double
    Public Property Flo2 As Double
    Public Property Flo3 As Double
    Public Property Flo4 As Double
    Public Property Flo5 As Double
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
            ' Added even when the index filter was skipped; the SQL then has no reference to it.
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
            ' COUNT skips the NULL index the LEFT JOIN gives a carrier with no rate. A carrier
            ' with two rates for the customer counts 2 and gets '1'; one with none counts 0 and
            ' gets '0'.
            strSql &= "        CASE WHEN COUNT(p.TransportPayment_Index) > 0 THEN '1' ELSE '0' END AS Status, "
            ' When a carrier has several rates for the customer, MAX returns just one of their
            ' indexes; with none it is NULL.
            strSql &= "        MAX(p.TransportPayment_Index) AS TransportPayment_Index "
            strSql &= " FROM ms_Carrier c "
            strSql &= "   LEFT JOIN svar_TransportPayment p ON p.Carrier_Index = c.Carrier_Index "
            ' The customer and status conditions sit in the ON clause, not WHERE, so carriers
            ' without a matching rate stay in the result instead of being dropped by the join.
            strSql &= "        AND p.Customer_Index = @Customer_Index AND p.status_id <> -1 "
            strSql &= " WHERE c.status_id <> -1 "
            ' c.Description is selected twice, as Carrier_Name and as Description, and grouping by
            ' it makes both columns valid.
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
            ' The customer and carrier indexes are echoed from the parameters, so rows with no
            ' rate still carry them.
            strSql &= "        j.TransportJobType_Index, r.TransportRegion_Index, @Customer_Index AS Customer_Index, "
            ' ISNULL turns a missing rate into an empty index string rather than NULL.
            strSql &= "        @Carrier_Index AS Carrier_Index, ISNULL(p.TransportPayment_Index, '') AS TransportPayment_Index, "
            strSql &= "        CASE WHEN p.TransportPayment_Index IS NULL THEN '0' ELSE '1' END AS Status "
            strSql &= " FROM ms_TransportJobType j "
            ' Pairs every active job type with every active region. For example, 3 job types and 4
            ' regions give 12 rows when each pair has at most one rate, and a pair with several
            ' rates repeats.
            strSql &= "   CROSS JOIN ms_TransportRegion r "
            ' Joined on the parameter alone, so every row repeats the same customer name. An
            ' unknown customer gives a NULL name without removing rows.
            strSql &= "   LEFT JOIN ms_Customer cu ON cu.Customer_Index = @Customer_Index "
            strSql &= "   LEFT JOIN svar_TransportPayment p ON p.TransportJobType_Index = j.TransportJobType_Index "
            strSql &= "        AND p.TransportRegion_Index = r.TransportRegion_Index AND p.Customer_Index = @Customer_Index "
            strSql &= "        AND p.Carrier_Index = @Carrier_Index AND p.status_id <> -1 "
            ' Currency is reached through the payment row, so pairs without a rate get an empty
            ' currency description.
            strSql &= "   LEFT JOIN svms_Currency cur ON cur.Currency_Index = p.Currency_Index "
            ' Only job type and region status is filtered here; the payment status is checked in
            ' the join so unrated pairs survive.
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
            ' Runs in Finally, so the connection closes whether or not the query throws.
            disconnectDB()
        End Try
    End Sub

End Class
