Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_OUTB_Transport_Datalayer

''' <summary>
''' Part 032: a transport order drawn from a planning order books its quantities against the plan's lines and sets
''' the plan's status: 5 when everything is withdrawn, 6 while some is left.
''' </summary>
<Collection("Database")>
Public Class Part032Tests

    ''' <summary>Saves a planning order with one line of planQty and gives its index and that line's index.</summary>
    Private Shared Function SavePlan(planQty As Double, ByRef planItem As String) As String
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem
        Part030Tests.FillLine(line, temp, planQty)
        Dim order As New tb_SalesOrder With {.SalesOrder_Index = temp, .SalesOrder_No = Part030Tests.NewIndex()}
        Dim index = New SOTransaction(SOTransaction.enuOperation_Type.ADDNEW, order, New List(Of tb_SalesOrderItem) From {line}).SaveData()
        planItem = line.SalesOrderItem_Index
        Return index
    End Function

    Private Shared Function SaveTransportOrder(plan As String, planItem As String, qty As Double) As String
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem_TO With {.DocumentProcess = planItem}
        Part030Tests.FillLine(line, temp, qty)
        Dim order As New tb_SalesOrder_TO With {.SalesOrder_Index = temp, .SalesOrder_No = Part030Tests.NewIndex(), .DocumentPlanTO = plan}
        Return New TOTransaction(TOTransaction.enuOperation_Type.ADDNEW, order, New List(Of tb_SalesOrderItem_TO) From {line}).SaveData()
    End Function

    <Fact>
    Public Sub SaveData_AddNew_BooksThePlanLine_AndClosesAFullyWithdrawnPlan()
        Dim planItem As String = ""
        Dim plan = SavePlan(10, planItem)
        Dim index = SaveTransportOrder(plan, planItem, 10)

        Assert.NotEqual("", index)
        Assert.Equal("1", Part030Tests.Scalar("SELECT Status FROM tb_SalesOrder WHERE SalesOrder_Index = '" & index & "'"))
        Assert.Equal("10", Part030Tests.Scalar("SELECT Total_Qty_Withdraw FROM tb_SalesOrderItem WHERE SalesOrderItem_Index = '" & planItem & "'"))
        Assert.Equal("5", Part030Tests.Scalar("SELECT Status FROM tb_SalesOrder WHERE SalesOrder_Index = '" & plan & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_AddNew_LeavesAPartlyWithdrawnPlanOpen()
        Dim planItem As String = ""
        Dim plan = SavePlan(10, planItem)
        SaveTransportOrder(plan, planItem, 7)

        Assert.Equal("7", Part030Tests.Scalar("SELECT Total_Qty_Withdraw FROM tb_SalesOrderItem WHERE SalesOrderItem_Index = '" & planItem & "'"))
        Assert.Equal("6", Part030Tests.Scalar("SELECT Status FROM tb_SalesOrder WHERE SalesOrder_Index = '" & plan & "'"))
    End Sub

    ''' <summary>The audit row of a new transport order keeps both its references, Str1 and Str2.</summary>
    <Fact>
    Public Sub SaveData_AddNew_LogsBothReferencesOfTheOrder()
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem_TO
        Part030Tests.FillLine(line, temp, 3)
        Dim order As New tb_SalesOrder_TO With {.SalesOrder_Index = temp, .SalesOrder_No = Part030Tests.NewIndex(), .Str1 = "REF-A", .Str2 = "REF-B"}
        Dim index = New TOTransaction(TOTransaction.enuOperation_Type.ADDNEW, order, New List(Of tb_SalesOrderItem_TO) From {line}).SaveData()

        Assert.Equal("REF-A|REF-B", Part030Tests.Scalar("SELECT Ref_No1 + '|' + Ref_No2 FROM Sy_Audit_Log WHERE Document_Index = '" & index & "' AND Log_Type_ID = 1001"))
    End Sub

    ''' <summary>The service-rate list of a customer (frmMainServiceRateTransport): one row per job type and region,
    ''' "1" with its header where a rate is set, "0" where none is or it was cancelled.</summary>
    <Fact>
    Public Sub TransportCharge_ListsEachJobTypeAndRegion_WithTheCustomersRate()
        Dim t = "T32C" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO ms_TransportJobType (TransportJobType_Index, TransportJobType_Id, Description, status_id) VALUES ('" & t & "J', 'J', 'Delivery', 0);" &
            "INSERT INTO ms_TransportRegion (TransportRegion_Index, TransportRegion_Id, Description, status_id) VALUES ('" & t & "N', 'N', 'North', 0), ('" & t & "S', 'S', 'South', 0);" &
            "INSERT INTO svar_TransportCharge (TransportCharge_Index, Customer_Index, TransportJobType_Index, TransportRegion_Index, Description, status_id) VALUES " &
            "('" & t & "1', '" & t & "', '" & t & "J', '" & t & "S', 'Rate south', 1), ('" & t & "0', '" & t & "', '" & t & "J', '" & t & "N', 'Cancelled', -1)"
        db.EXEC_Command()
        Dim charge As New svar_TransportCharge
        charge.GetTransportCharge(t)
        Dim rows = charge.GetDataTable.Select("TransportJobType_Index = '" & t & "J'", "TransportRegion_Index")
        Assert.Equal(2, rows.Length)
        Assert.Equal({"North", "", "0"}, {CStr(rows(0)("TransportRegion_desc")), CStr(rows(0)("TransportCharge_Index")), CStr(rows(0)("Status"))})
        Assert.Equal({"South", t & "1", "1", "Rate south"}, {CStr(rows(1)("TransportRegion_desc")), CStr(rows(1)("TransportCharge_Index")), CStr(rows(1)("Status")), CStr(rows(1)("Description"))})
    End Sub

    ''' <summary>The fuel-rate list of a customer and job type: one row per vehicle type, set up (1) where its header is.</summary>
    <Fact>
    Public Sub TransportChargeFuel_ListsEachVehicleType_WithTheCustomersFuelRate()
        Dim t = "T32F" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO ms_VehicleType (VehicleType_Index, VehicleType_ID, Description, status_id) VALUES ('" & t & "4', '" & t & "4', '4 wheels', 0), ('" & t & "6', '" & t & "6', '6 wheels', 0);" &
            "INSERT INTO svar_TransportChargeFuel (TransportChargeFuel_Index, Customer_Index, TransportJobType_Index, VehicleType_Index, TransportChargeGroup_Id, Minimum_Drop, status_id) VALUES " &
            "('" & t & "F', '" & t & "', 'JT', '" & t & "6', '2', 3, 1)"
        db.EXEC_Command()
        Dim fuel As New svar_TransportChargeFuel
        fuel.GetTransportChargeFuel(t, "JT")
        Dim rows = fuel.GetDataTable.Select("VehicleType_Index LIKE '" & t & "*'", "VehicleType_Index")
        Assert.Equal(2, rows.Length)
        Assert.Equal({"", "0"}, {rows(0)("TransportChargeFuel_Index").ToString, rows(0)("Trans_Header_Status_Id").ToString})
        Assert.Equal({t & "F", "1", "3"}, {rows(1)("TransportChargeFuel_Index").ToString, rows(1)("Trans_Header_Status_Id").ToString, rows(1)("Minimum_Drop").ToString})
    End Sub

    ''' <summary>Cancelling a fuel-rate entry and its rates reports success, as the list's cancel button reads it, and a
    ''' year without fuel prices has no last end date.</summary>
    <Fact>
    Public Sub FuelRate_CancelReportsSuccess_AndAYearWithoutPricesHasNoEndDate()
        Dim t = Part030Tests.NewIndex()
        Part030Tests.Scalar("INSERT INTO svar_TransportChargeFuel (TransportChargeFuel_Index, Customer_Index, status_id) VALUES ('" & t & "', '" & t & "', 1)")
        Dim fuel As New svar_TransportChargeFuel
        Assert.True(fuel.UpdateStatusTransportChargeFuel_Cancle(t))
        Assert.True(fuel.UpdateStatusTransportChargeFuelItem_Cancle(t))
        Assert.Equal("-1", Part030Tests.Scalar("SELECT status_id FROM svar_TransportChargeFuel WHERE TransportChargeFuel_Index = '" & t & "'"))
        Assert.Equal("", New ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Search).Select_End_Date(2099))
    End Sub
    ''' <summary>Updating a fuel-rate entry whose creation date was never read in stores the change and keeps that date.</summary>
    <Fact>
    Public Sub FuelRate_UpdatedWithoutItsCreationDate_IsStored_AndKeepsThatDate()
        Dim t = Part030Tests.NewIndex()
        Part030Tests.Scalar("INSERT INTO svar_TransportChargeFuel (TransportChargeFuel_Index, Customer_Index, add_date, status_id) VALUES ('" & t & "', '" & t & "', '2024-03-05', 0)")
        Dim fuel As New svar_TransportChargeFuel With {.TransportChargeFuel_Index = t, .Customer_Index = t, .Description = "Changed", .status_id = 1}
        fuel.Update()
        Assert.Equal({"Changed", "2024-03-05"}, {Part030Tests.Scalar("SELECT Description FROM svar_TransportChargeFuel WHERE TransportChargeFuel_Index = '" & t & "'"),
                     CDate(Part030Tests.Scalar("SELECT add_date FROM svar_TransportChargeFuel WHERE TransportChargeFuel_Index = '" & t & "'")).ToString("yyyy-MM-dd")})
    End Sub
    ''' <summary>The by-trip charge list takes the fuel-price band that holds the price, fraction and all.</summary>
    <Fact>
    Public Sub TransportChargeByTrip_MatchesTheBandOfAFractionalFuelPrice()
        Dim no = Part030Tests.NewIndex()
        Part030Tests.Scalar("INSERT INTO VIEW_TransportCharge_ByFuelRate_Trip_Top (SalesOrder_No, Count_SO, SalesOrder_Date, Price_Start, Price_End, Total_Charge) VALUES ('" & no & "', '1', '2031-07-19', 30.1, 30.9, 500)")
        Dim calc As New ms_CalculateTransportFuelPrice With {.CheckDateDocType = 1, .Start_Date = New Date(2031, 7, 19), .End_Date = New Date(2031, 7, 19)}
        Dim rows = calc.GetDataTrasportCharge_By_Trip(30.5, " AND SalesOrder_No = '" & no & "'")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(500.0, CDbl(rows.Rows(0)("Total_Charge")))
    End Sub
End Class
