' Works out transport charges for the fuel price in force today. GetDataForCal reads today's fuel
' price from the price calendar, finds the price band that contains it and loads the per-unit
' rates for that band and the chosen charge group. CalTransportFuelPriceService then runs either
' the per-CBM or the per-trip charge query, filtered by that price, the date window and an extra
' SQL fragment. Callers set pTransportChargeGroup_Id, CheckDateDocType, Start_Date, End_Date and
' StrAnd before calling, because the queries read these fields. Each charge result gets a
' RateFuelPrice column stamped with _Fuelprice, so GetDataForCal has to run first for that column
' to carry today's price.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Public Class ms_CalculateTransportFuelPrice
    Inherits DBType_SQLServer
#Region "Variable"
    Private _PostCode_Left As String = ""
    Private _dt_CusShipping As New DataTable
    ''' <summary>
    ''' Today's fuel price, set only by GetDataForCal from the first matching calendar row. It keeps
    ''' its previous value (0 on a new object) when no calendar row covers today. It is the value
    ''' written into every RateFuelPrice column.
    ''' </summary>
    Private _Fuelprice As Double
    ''' <summary>
    ''' Key of the fuel price band whose Price_Start to Price_End range contains _Fuelprice. It
    ''' stays unchanged when no band matches; while it is still unset, the rate query in
    ''' GetDataForCal compares against an empty string.
    ''' </summary>
    Private _TransportFuelPriceGap_Index As String
    Private _service_Change As Double
    Private _Province_Id As String = ""
    ''' <summary>
    ''' Rate rows (RatePerUnit, Province_Index) for the current band and charge group, filled by the
    ''' last query of GetDataForCal.
    ''' </summary>
    Private _DtRatePerUnit As New DataTable
    Private _ScarlarOutput As String
    Private _dataTable As New DataTable
    Private _pTransportChargeGroup_Id As String
    ''' <summary>
    ''' Chooses which date column the queries filter on. A value of 1 means SalesOrder_Date in every
    ''' query; for other values, each method picks its own actuality or delivery date column.
    ''' </summary>
    Private _chkDateDocType As Integer
    Private _startDate, _endDate As Date
    ''' <summary>
    ''' Raw SQL fragment that the charge queries insert after their WHERE conditions, so it has to
    ''' begin with AND or OR, or be empty.
    ''' </summary>
    Private _StrAnd As String
#End Region
#Region "PROPURTIES"

    Public Property ScarlarOutput() As String
        Get
            Return _ScarlarOutput
        End Get
        Set(ByVal value As String)
            _ScarlarOutput = value
        End Set
    End Property
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Public Property pTransportChargeGroup_Id() As String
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
    Public Property StrAnd() As String
        Get
            Return _StrAnd
        End Get
        Set(ByVal value As String)
            _StrAnd = value
        End Set
    End Property
#End Region
#Region "Fucsion"

    ''' <summary>
    ''' Dispatches on the charge group: "1" charges by volume (CBM) and "2" charges by trip. Both
    ''' branches first refresh _Fuelprice through GetDataForCal and pass it as the band price, and
    ''' the returned table comes from GetDataTable after the charge query has run. For any other
    ''' group id neither branch runs and _dataTable is returned as it stood, which is Nothing after
    ''' an earlier GetData or GetDataForCal call.
    ''' </summary>
    Function CalTransportFuelPriceService() As DataTable
        Try
            Dim dt_Data As New DataTable
            Select Case _pTransportChargeGroup_Id
                Case "1"
                    GetDataForCal()
                    dt_Data = GetDataTrasportCharge_By_CBM(_Fuelprice, _StrAnd)
                    _dataTable = GetDataTable()
                Case "2"
                    GetDataForCal()
                    dt_Data = GetDataTrasportCharge_By_Trip(_Fuelprice, _StrAnd)
                    _dataTable = GetDataTable()
            End Select
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Get data for Transport Fuel Price
    ''' </summary>
    Public Function GetData(ByVal pFuel_Price As Double) As DataTable
        ' Joins each trip row to the fuel price item with the same job type and service province
        ' whose price band contains pFuel_Price, and computes Result_Cal from it. Because of the
        ' left join and ISNULL, a trip with no matching item gets Result_Cal 0 in the select list.
        Try
            Dim strSQL As String = ""

            strSQL = ""
            strSQL &= "  SELECT SOTrip.*,LEFT(SOTrip.Postcode,2) as Sub_Postcode,FuelPriceItem.*,"
            strSQL &= " ISNULL((CASE TransportChargeGroup_Id "
            strSQL &= " WHEN 1"
            strSQL &= " THEN"
            ' Group 1 charges by volume: above Minimum_Drop the charge is Volume times
            ' RatePerUnit, otherwise it is the flat RatePerUnit. For example, with RatePerUnit 100
            ' and Minimum_Drop 3, volume 5 gives 500 and volume 2 gives 100. Group 2 charges
            ' RatePerUnit once per trip.
            strSQL &= " (CASE WHEN (SOTrip.Volume) > (FuelPriceItem.Minimum_Drop)"
            strSQL &= " THEN  (Volume * FuelPriceItem.RatePerUnit)"
            strSQL &= " ELSE FuelPriceItem.RatePerUnit END )"
            strSQL &= " WHEN 2 THEN FuelPriceItem.RatePerUnit  END ),0) AS Result_Cal"
            strSQL &= " FROM VIEW_RPT_TransportSOTrip_2 SOTrip left join VIEW_TransportFuelPriceItem FuelPriceItem"
            strSQL &= " ON SOTrip.TransportJobType_Index = FuelPriceItem.TransportJobType_Index"
            strSQL &= " AND SOTrip.Province_Index_Service = FuelPriceItem.Province_Index"
            ' The band test is inclusive at both ends, as BETWEEN is, and the price is written
            ' straight into the SQL text.
            strSQL &= " AND " & pFuel_Price & " between FuelPriceItem.Price_Start and FuelPriceItem.Price_End"
            ' The window runs from midnight of the start day up to, but not including, midnight
            ' after the end day, so the whole end day is covered whatever the time on End_Date.
            ' With a CheckDateDocType other than 1 or 2, no WHERE is written and the AND condition
            ' below becomes part of the ON clause.
            If _chkDateDocType = 1 Then
                strSQL &= "  WHERE  SOTrip.SalesOrder_Date >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND SOTrip.SalesOrder_Date < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
            ElseIf _chkDateDocType = 2 Then
                strSQL &= "  WHERE  SOTrip.To_Customer_Actuality_Date >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND SOTrip.To_Customer_Actuality_Date < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
            End If
            ' Repeats the charge expression without ISNULL, so both rows whose charge is 0 and
            ' rows with no matching price item (a NULL charge) are left out.
            strSQL &= "  AND (CASE TransportChargeGroup_Id " & _
            "  WHEN 1 " & _
            "THEN " & _
            "(CASE WHEN (SOTrip.Volume) > (FuelPriceItem.Minimum_Drop) " & _
            "THEN  (Volume * FuelPriceItem.RatePerUnit) " & _
            "ELSE FuelPriceItem.RatePerUnit END ) " & _
            " WHEN 2 " & _
            "THEN FuelPriceItem.RatePerUnit  " & _
            "END ) <> 0"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            If _dataTable.Rows.Count > 0 Then
                ' Columns.Add() creates a column of the default String type, which is named
                ' afterwards. The value stamped is the _Fuelprice field, not pFuel_Price, so the
                ' column shows the price passed in only when it equals what GetDataForCal stored.
                _dataTable.Columns.Add.ColumnName = "RateFuelPrice"
                For Each drData As DataRow In _dataTable.Rows
                    drData.Item("RateFuelPrice") = _Fuelprice
                Next
            End If
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' The Return value is taken before this block runs, so the caller still receives the
            ' table, while the DataTable property reads Nothing afterwards.
            disconnectDB()
            _dataTable = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists every sales order with its shipping customer's postcode and the first two characters
    ''' of it. The left join keeps orders that have no shipping customer, with NULL in those
    ''' columns. The result is kept in _dt_CusShipping as well as returned.
    ''' </summary>
    Public Function GetPostcode_CUSSHIP_FromSO() As DataTable
        Try
            Dim strSQL As String = ""
            strSQL = ""
            strSQL &= "  SELECT SALE_H.Customer_Shipping_Index ,CUS_SHIP.Company_Name,CUS_SHIP.Postcode,left(CUS_SHIP.Postcode,2) as Sub_Postcode"
            strSQL &= " from tb_SalesOrder SALE_H left join ms_Customer_Shipping CUS_SHIP"
            strSQL &= " on SALE_H.Customer_Shipping_Index = CUS_SHIP.Customer_Shipping_Index"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dt_CusShipping = GetDataTable()
            Return _dt_CusShipping
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Per-CBM charges: takes the rows of the CBM view whose price band contains pintPriceRate and
    ''' sums Total_Volume and Total_Charge for each distinct combination of the grouped columns.
    ''' </summary>
    Public Function GetDataTrasportCharge_By_CBM(ByVal pintPriceRate As Double, ByVal pstrAnd As String) As DataTable

        Try
            Dim strSQL As String = ""
            Dim strGROUPBY As String = ""
            Dim pdtData As New DataTable
            Dim strAnd As String = ""
            strSQL = ""
            strSQL &= "  SELECT TransportJobType_Desc, SalesOrder_No, TransportManifest_No, Company_Name, Province_Desc,  "
            strSQL &= " SalesOrder_Date,"
            strSQL &= " VehicleType_Desc, RatePerUnit, SUM(Total_Volume) AS Total_Volume ,SUM( Total_Charge) AS Total_Charge, Time_DeliveryToDestination, Time_DocReturnedToSource"
            strSQL &= " FROM VIEW_TransportCharge_ByFuelRate_CBM_Top CBM_Top"
            strSQL &= " WHERE Price_Start <= " & pintPriceRate & " And Price_End >= " & pintPriceRate
            If _chkDateDocType = 1 Then
                strSQL &= " AND  CBM_Top.SalesOrder_Date >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND CBM_Top.SalesOrder_Date < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
            Else
                strSQL &= "  AND CBM_Top.Time_DeliveryToDestination >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND CBM_Top.Time_DeliveryToDestination < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"

            End If
            strGROUPBY &= " GROUP BY TransportJobType_Desc, SalesOrder_No, TransportManifest_No, Company_Name, Province_Desc,SalesOrder_Date,VehicleType_Desc, RatePerUnit, Time_DeliveryToDestination, Time_DocReturnedToSource"
            ' pstrAnd is placed between the WHERE conditions and GROUP BY, which is why it has to
            ' start with AND or be empty.
            strAnd = strSQL & " " & pstrAnd & " " & strGROUPBY
            SetSQLString = strAnd
            connectDB()
            EXEC_DataAdapter()
            pdtData = GetDataTable()
            If pdtData.Rows.Count > 0 Then
                pdtData.Columns.Add.ColumnName = "RateFuelPrice"
                For Each drData As DataRow In pdtData.Rows
                    drData.Item("RateFuelPrice") = _Fuelprice
                Next
            End If


            Return pdtData
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Per-trip charges from the trip view, with the same column names as the CBM result.
    ''' Total_Volume is the constant '-' and Total_Charge is grouped on rather than summed, so one
    ''' row remains per distinct charge.
    ''' </summary>
    Public Function GetDataTrasportCharge_By_Trip(ByVal pintPriceRate As Double, ByVal pstrAnd As String) As DataTable
        Try
            Dim strSQL As String = ""
            Dim strGROUPBY As String = ""
            Dim pdtData As New DataTable
            Dim strAnd As String = ""
            strSQL = ""
            ' SalesOrder_No is shown with Count_SO in brackets, so SO1 with a count of 3 becomes
            ' "SO1 (3)". GROUP BY repeats the whole expression because SQL Server cannot group by
            ' a select alias.
            strSQL &= "  SELECT TransportJobType_Desc, SalesOrder_No + ' (' + Convert(varchar,Count_SO) + ')' As SalesOrder_No,  "
            strSQL &= " TransportManifest_No, Company_Name, Province_Desc, SalesOrder_Date,"
            strSQL &= " VehicleType_Desc, RatePerUnit, '-' AS Total_Volume, Total_Charge, Time_DeliveryToDestination, "
            strSQL &= " Time_DocReturnedToSource"
            strSQL &= " FROM VIEW_TransportCharge_ByFuelRate_Trip_Top  Trip_Top"
            strSQL &= " WHERE Price_Start <= " & pintPriceRate & " And Price_End >= " & pintPriceRate
            If _chkDateDocType = 1 Then
                strSQL &= " AND  Trip_Top.SalesOrder_Date >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND Trip_Top.SalesOrder_Date < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
            Else
                strSQL &= "  AND Trip_Top.Time_DeliveryToDestination >= '" & _startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND Trip_Top.Time_DeliveryToDestination < '" & _endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
            End If
            strGROUPBY &= " GROUP BY TransportJobType_Desc, SalesOrder_No + ' (' + Convert(varchar,Count_SO) + ')', TransportManifest_No, Company_Name, Province_Desc,SalesOrder_Date,VehicleType_Desc, RatePerUnit, Total_Charge, Time_DeliveryToDestination, Time_DocReturnedToSource"
            strAnd = strSQL & " " & pstrAnd & " " & strGROUPBY
            SetSQLString = strAnd
            connectDB()
            EXEC_DataAdapter()
            pdtData = GetDataTable()
            If pdtData.Rows.Count > 0 Then
                pdtData.Columns.Add.ColumnName = "RateFuelPrice"
                For Each drData As DataRow In pdtData.Rows
                    drData.Item("RateFuelPrice") = _Fuelprice
                Next
            End If
            Return pdtData
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Loads the calculation inputs in three dependent queries: today's fuel price from the
    ''' calendar, then the band containing that price, then the rates for that band and the current
    ''' charge group. Each step reads the field set by the one before, so the order is fixed, and
    ''' pTransportChargeGroup_Id must be set before the call.
    ''' </summary>
    Public Sub GetDataForCal()
        Try
            Dim strSQL As String = ""
            strSQL = ""
            strSQL &= "  select  PriceCalendar.Fuel_Price "
            strSQL &= " from svms_TransportFuelPriceCalendar PriceCalendar "
            strSQL &= " where getdate()  between PriceCalendar.Start_Date and PriceCalendar.End_Date"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            If _dataTable.Rows.Count > 0 Then
                ' Only the first row is used when several calendar entries cover today.
                _Fuelprice = _dataTable.Rows(0).Item("Fuel_Price")
            End If
            'Get TransportFuelPriceGap_Index
            strSQL = ""
            strSQL &= "  select  FuelPriceGap.TransportFuelPriceGap_Index"
            strSQL &= " from svms_TransportFuelPriceGap FuelPriceGap"
            ' If the calendar query found nothing, this looks up the band for the previous or zero
            ' price held in _Fuelprice.
            strSQL &= " where " & _Fuelprice & " between FuelPriceGap.Price_Start and FuelPriceGap.Price_End"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            If _dataTable.Rows.Count > 0 Then
                _TransportFuelPriceGap_Index = _dataTable.Rows(0).Item("TransportFuelPriceGap_Index")
            End If
            'Get Rate Per Unit
            strSQL = ""
            strSQL &= "  select  FuelPriceItem.RatePerUnit,FuelPriceItem.Province_Index"
            strSQL &= " from  svar_TransportChargePerFuelPriceItem FuelPriceItem left join svar_TransportChargeFuel ChargeFuel "
            strSQL &= " ON FuelPriceItem.TransportChargeFuel_Index = ChargeFuel.TransportChargeFuel_Index"
            ' Replace doubles single quotes so the key stays inside the SQL literal, and & ""
            ' turns an unset key into an empty string.
            strSQL &= " where FuelPriceItem.TransportFuelPriceGap_Index = '" & Replace(_TransportFuelPriceGap_Index & "", "'", "''") & "'"
            strSQL &= " and ChargeFuel.TransportChargeGroup_Id = '" & Replace(_pTransportChargeGroup_Id & "", "'", "''") & "'"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _DtRatePerUnit = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            ' Leaves the DataTable property as Nothing; the results of this method live in
            ' _Fuelprice, _TransportFuelPriceGap_Index and _DtRatePerUnit.
            _dataTable = Nothing
        End Try
    End Sub
#End Region


End Class
