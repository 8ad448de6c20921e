' Builds and runs the fuel-price transport charge report query. Callers set the charge group, fuel
' price, date range, date-type switch and an optional extra condition through the properties, and
' then call GenReport_FuelPrice_PrintOut, which reads those fields. The method picks one of two
' reporting views by charge group. It keeps rows whose fuel-price band contains the given price
' and whose chosen date falls in the range, and returns them in a new DataSet. The connection
' opens before the Try and is closed in Finally whether or not the fill succeeds.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module

Public Class Report_FuelPrice
    Inherits DBType_SQLServer

    Private _ScarlarOutput As String
    Private _dataTable As New DataTable
    Private _pTransportChargeGroup_Id As String
    ''' <summary>
    ''' A value of 1 filters on SalesOrder_Date; any other value filters on
    ''' Time_DeliveryToDestination.
    ''' </summary>
    Private _chkDateDocType As Integer
    Private _startDate As Date
    Private _endDate As Date
    Private _FuelPrice As Double
    ''' <summary>
    ''' Raw SQL placed between the WHERE conditions and the GROUP BY, so it must be empty or begin
    ''' with AND.
    ''' </summary>
    Private _StrAnd As String

    Public Property ScarlarOutput() As String
        Get
            Return _ScarlarOutput
        End Get
        Set(ByVal Value As String)
            _ScarlarOutput = Value
        End Set
    End Property

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public Property pTransportChargeGroup_Id As String
        Get
            Return _pTransportChargeGroup_Id
        End Get
        Set(ByVal value As String)
            _pTransportChargeGroup_Id = value
        End Set
    End Property

    Public Property CheckDateDocType() As Integer
        Get
            Return _chkDateDocType
        End Get
        Set(ByVal value As Integer)
            _chkDateDocType = value
        End Set
    End Property

    Public Property Start_Date() As Date
        Get
            Return _startDate
        End Get
        Set(ByVal value As Date)
            _startDate = value
        End Set
    End Property

    Public Property End_Date() As Date
        Get
            Return _endDate
        End Get
        Set(ByVal value As Date)
            _endDate = value
        End Set
    End Property

    Public Property FuelPrice() As Double
        Get
            Return _FuelPrice
        End Get
        Set(ByVal value As Double)
            _FuelPrice = value
        End Set
    End Property

    Public Property StrAnd() As String
        Get
            Return _StrAnd
        End Get
        Set(ByVal value As String)
            _StrAnd = value
        End Set
    End Property

    ''' <summary>
    ''' Only charge groups 1 and 2 build query text. Group 1 totals volume and charge per row group.
    ''' Group 2 shows a count of sales orders beside the order number and a dash for volume.
    ''' </summary>
    Public Function GenReport_FuelPrice_PrintOut() As DataSet
        Dim strSQLSelect As String = ""
        Dim strSQLGroupBy As String = ""
        Dim StrCommand As String = ""
        connectDB()
        Try
            Select Case _pTransportChargeGroup_Id
                Case 1
                    ' A row matches when its band includes the price at both ends: with FuelPrice
                    ' 30.5, a band of 30 to 31 is kept and a band of 31 to 32 is not.
                    strSQLSelect = "  SELECT TransportJobType_Desc, SalesOrder_No, TransportManifest_No, Company_Name, Province_Desc,  " _
                                & " SalesOrder_Date," _
                                & " VehicleType_Desc, RatePerUnit, SUM(Total_Volume) AS Total_Volume ,SUM( Total_Charge) AS Total_Charge, Time_DeliveryToDestination, Time_DocReturnedToSource" _
                                & " FROM VIEW_TransportCharge_ByFuelRate_CBM_Top CBM_Top" _
                                & " WHERE Price_Start <= " & _FuelPrice & " And Price_End >= " & _FuelPrice
                    ' The end bound is midnight after End_Date and is exclusive, so the whole last
                    ' day counts: a range from the 1st to the 5th becomes >= the 1st 00:00 and <
                    ' the 6th 00:00.
                    If _chkDateDocType = 1 Then
                        strSQLSelect &= " AND  CBM_Top.SalesOrder_Date >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND CBM_Top.SalesOrder_Date < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
                    Else
                        strSQLSelect &= "  AND CBM_Top.Time_DeliveryToDestination >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND CBM_Top.Time_DeliveryToDestination < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
                    End If

                    ' Every column in the select that is not summed must appear here, or SQL
                    ' Server rejects the query.
                    strSQLGroupBy = " GROUP BY TransportJobType_Desc, SalesOrder_No, TransportManifest_No, Company_Name, Province_Desc,SalesOrder_Date,VehicleType_Desc, RatePerUnit, Time_DeliveryToDestination, Time_DocReturnedToSource"
                Case 2
                    strSQLSelect = "  SELECT TransportJobType_Desc, SalesOrder_No + ' (' + Convert(varchar,Count_SO) + ')' As SalesOrder_No,  " _
                                & " TransportManifest_No, Company_Name, Province_Desc, SalesOrder_Date," _
                                & " VehicleType_Desc, RatePerUnit, '-' AS Total_Volume, Total_Charge, Time_DeliveryToDestination, " _
                                & " Time_DocReturnedToSource" _
                                & " FROM VIEW_TransportCharge_ByFuelRate_Trip_Top  Trip_Top" _
                                & " WHERE Price_Start <= " & _FuelPrice & " And Price_End >= " & _FuelPrice
                    If _chkDateDocType = 1 Then
                        strSQLSelect &= " AND  Trip_Top.SalesOrder_Date >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND Trip_Top.SalesOrder_Date < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
                    Else
                        strSQLSelect &= "  AND Trip_Top.Time_DeliveryToDestination >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND Trip_Top.Time_DeliveryToDestination < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
                    End If
                    ' Total_Charge is grouped rather than summed here. The order-number expression
                    ' is repeated in full because SQL Server cannot group by a select alias.
                    strSQLGroupBy &= " GROUP BY TransportJobType_Desc, SalesOrder_No + ' (' + Convert(varchar,Count_SO) + ')', TransportManifest_No, Company_Name, Province_Desc,SalesOrder_Date,VehicleType_Desc, RatePerUnit, Total_Charge, Time_DeliveryToDestination, Time_DocReturnedToSource"
            End Select

            ' The extra condition comes after the view filters and before GROUP BY, and it is
            ' inserted as text without checks.
            StrCommand = strSQLSelect & " " & _StrAnd & " " & strSQLGroupBy
            With SQLServerCommand
                .Connection = Connection
                .CommandText = StrCommand
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            ' Each call builds a fresh DataSet whose single table is named TRANSPORT_FUELPRICE.
            DS = New DataSet("dsTransportFuelPrice")
            DataAdapter.Fill(DS, "TRANSPORT_FUELPRICE")
            Return DS
        Catch ex As Exception
            Throw (ex)
        Finally
            strSQLSelect = ""
            disconnectDB()
        End Try
    End Function

End Class
