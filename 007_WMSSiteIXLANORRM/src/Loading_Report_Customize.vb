' Runs the SQL Server queries behind the transport printouts, using the connection, command,
' adapter and DataSet inherited from DBType_SQLServer. Each method connects, fills a DataSet or
' table from a view, and disconnects in a Finally block, so the shared command and the DS field
' are overwritten on every call. The manifest queries take the index as a parameter. The driver
' lookup builds its SQL text itself and leaves its rows in DataTable.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class Loading_Report_Customize
    Inherits DBType_SQLServer
    Private _ScarlarOutput As String
    Public Property ScarlarOutput() As String
        Get
            Return _ScarlarOutput
        End Get
        Set(ByVal Value As String)
            _ScarlarOutput = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled by getTransportManifest_Driver; until that method runs it is an empty table.
    ''' </summary>
    Private _dataTable As New Data.DataTable
    Public ReadOnly Property DataTable() As System.Data.DataTable
        Get
            Return _dataTable
        End Get
    End Property

#Region "Report Fuel Price"

    ''' <summary>
    ''' pTransportChargeGroup_Id 1 lists charges per sales order from the CBM view with summed
    ''' volume and charge, and 2 lists them per trip with the order count appended to the order
    ''' number. Any other value leaves both parts empty, so only StrAnd is executed.
    ''' </summary>
    Public Function GenReport_FuelPrice_PrintOut(ByVal pTransportChargeGroup_Id As Integer, ByVal FuelPrice As Double, ByVal chkDateDocType As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal StrAnd As String) As DataSet

        Dim iSQLString As String = ""
        Dim iOrderBYString As String = ""
        Dim iSQLTotal As String = ""

        connectDB()
        Try
            Select Case pTransportChargeGroup_Id
                Case 1 'For SO
                    iSQLString = "  SELECT TransportJobType_Desc, SalesOrder_No, TransportManifest_No, Company_Name, Province_Desc,  "
                    iSQLString = iSQLString & " SalesOrder_Date,"
                    iSQLString = iSQLString & " VehicleType_Desc, RatePerUnit, SUM(Total_Volume) AS Total_Volume ,SUM( Total_Charge) AS Total_Charge, Time_DeliveryToDestination, Time_DocReturnedToSource"
                    iSQLString = iSQLString & " FROM VIEW_TransportCharge_ByFuelRate_CBM_Top CBM_Top"
                    ' Selects the fuel-rate band that contains FuelPrice, with both ends
                    ' inclusive.
                    iSQLString = iSQLString & " WHERE Price_Start <= " & FuelPrice & " And Price_End >= " & FuelPrice
                    If chkDateDocType = 1 Then
                        ' The end bound is midnight of the day after endDate and is exclusive, so
                        ' times on endDate itself are included; an endDate of the 5th gives < the
                        ' 6th at 00:00:00.
                        iSQLString = iSQLString & " AND  CBM_Top.SalesOrder_Date >= '" & startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND CBM_Top.SalesOrder_Date < '" & endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
                    Else
                        iSQLString = iSQLString & "  AND CBM_Top.Time_DeliveryToDestination >= '" & startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND CBM_Top.Time_DeliveryToDestination < '" & endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
                    End If

                    iOrderBYString = " GROUP BY TransportJobType_Desc, SalesOrder_No, TransportManifest_No, Company_Name, Province_Desc,SalesOrder_Date,VehicleType_Desc, RatePerUnit, Time_DeliveryToDestination, Time_DocReturnedToSource"

                Case 2 ' For Trip 
                    iSQLString = "  SELECT TransportJobType_Desc, SalesOrder_No + ' (' + Convert(varchar,Count_SO) + ')' As SalesOrder_No,  "
                    iSQLString = iSQLString & " TransportManifest_No, Company_Name, Province_Desc, SalesOrder_Date,"
                    ' Per-trip rows have no volume, so a dash is returned in its place.
                    iSQLString = iSQLString & " VehicleType_Desc, RatePerUnit, '-' AS Total_Volume, Total_Charge, Time_DeliveryToDestination, "
                    iSQLString = iSQLString & " Time_DocReturnedToSource"
                    iSQLString = iSQLString & " FROM VIEW_TransportCharge_ByFuelRate_Trip_Top  Trip_Top"
                    iSQLString = iSQLString & " WHERE Price_Start <= " & FuelPrice & " And Price_End >= " & FuelPrice
                    If chkDateDocType = 1 Then
                        iSQLString = iSQLString & " AND  Trip_Top.SalesOrder_Date >= '" & startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND Trip_Top.SalesOrder_Date < '" & endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
                    Else
                        iSQLString = iSQLString & "  AND Trip_Top.Time_DeliveryToDestination >= '" & startDate.ToString("yyyy-MM-dd 00:00:00") & "' AND Trip_Top.Time_DeliveryToDestination < '" & endDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") & "'"
                    End If

                    iOrderBYString = iOrderBYString & " GROUP BY TransportJobType_Desc, SalesOrder_No + ' (' + Convert(varchar,Count_SO) + ')', TransportManifest_No, Company_Name, Province_Desc,SalesOrder_Date,VehicleType_Desc, RatePerUnit, Total_Charge, Time_DeliveryToDestination, Time_DocReturnedToSource"
            End Select

            ' StrAnd is inserted between WHERE and GROUP BY, so it must be empty or begin with
            ' AND.
            iSQLTotal = iSQLString & " " & StrAnd & " " & iOrderBYString

            With SQLServerCommand
                .Connection = Connection
                .CommandText = iSQLTotal
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsTransportFuelPrice")
            ' The table name matches the TRANSPORT_FUELPRICE case in Loading_Report.
            DataAdapter.Fill(DS, "TRANSPORT_FUELPRICE")

            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            iSQLString = ""
            disconnectDB()
        End Try

    End Function

#End Region

    Public Function Report_TransportManifest_PRINTOUT(ByVal TransportManifest_Index As String) As DataSet
        Dim strSql As String = ""
        connectDB()
        Try
            Try

                strSql = ""
                strSql = strSql & " SELECT * "

                strSql = strSql & " FROM    VIEW_LP_RPT_TRANSPORTMANIFEST "
                strSql = strSql & " WHERE     TransportManifest_Index = @TransportManifest_Index"


                With SQLServerCommand
                    .Connection = Connection
                    .CommandText = strSql
                    ' The inherited command is reused across calls, so earlier parameters are
                    ' cleared before this one is added; a Nothing index is sent as an empty
                    ' string.
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@TransportManifest_Index", If(TransportManifest_Index, ""))
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DS = New DataSet("dsTransportManifest")
                DataAdapter.Fill(DS, "VIEW_LP_RPT_TRANSPORTMANIFEST")

            Catch ex As Exception
                Throw ex

            End Try
        Finally
            disconnectDB()
        End Try
        ' Returns the inherited DS field, which the next query on this object replaces.
        Return DS
    End Function

    Public Function GetTransportManifest_PrintOut(ByVal pstrTransportManifest_index As String) As DataSet
        Dim strSql As String = ""

        connectDB()
        Try
            strSql = strSql & "  SELECT *  "
            ' Follows the same pattern as Report_TransportManifest_PRINTOUT, but reads a different
            ' view and uses different DataSet and table names.
            strSql = strSql & "  FROM VIEW_SHARP_CDC_RPT_TRANSPORTMANIFEST "
            strSql = strSql & "  WHERE 1=1 and "
            strSql = strSql & "  TransportManifest_index = @TransportManifest_index"
            With SQLServerCommand
                .Connection = Connection
                .CommandText = strSql
                .Parameters.Clear()
                .Parameters.AddWithValue("@TransportManifest_index", If(pstrTransportManifest_index, ""))
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsTransportManifest_Sharp_CDC")
            DataAdapter.Fill(DS, "VIEW_SHARP_CDC_RPT_TRANSPORTMANIFEST")
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function
    Public Sub getTransportManifest_Driver(ByVal TransportManifest_Index As String, ByVal isSubDriver As Integer)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT    x_TransportManifest_Driver.TransportManifest_Index, ms_Driver.Driver_Index, ms_Driver.Driver_name"
            strSQL = strSQL & " FROM        x_TransportManifest_Driver INNER JOIN"
            strSQL = strSQL & "          ms_Driver ON x_TransportManifest_Driver.Driver_Index = ms_Driver.Driver_Index"
            ' Single quotes are doubled so the index stays inside its string literal.
            strSQL = strSQL & "  WHERE    x_TransportManifest_Driver.TransportManifest_Index = '" & Replace(TransportManifest_Index, "'", "''") & "' "
            ' isSubDriver is written as a quoted literal, so 1 becomes '1' in the comparison.
            strSQL = strSQL & "  AND    x_TransportManifest_Driver.isSubDriver = '" & isSubDriver & "' "
            ' Rows with status -1 are excluded, and seq ordering fixes which driver comes first;
            ' LoadReport relies on this when it takes rows 0 and 1.
            strSQL = strSQL & "  AND    x_TransportManifest_Driver.Status_Id <> -1"
            strSQL = strSQL & " ORDER By x_TransportManifest_Driver.seq "

            ' The base class runs the query from SetSQLString, so the text is set and the
            ' connection opened before EXEC_DataAdapter.
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            ' Copies the base class result into the field behind DataTable; LoadReport reads
            ' GetDataTable directly instead.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
End Class
