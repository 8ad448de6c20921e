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
End Class
