' Checks SOTransaction for sales orders: ADDNEW saves an order and its lines under a temporary key
' and re-keys them, other operations save nothing, and Confirm_SO moves an order and its lines to
' the confirmed state. NewIndex, Scalar and FillLine are Friend Shared so Part031Tests can reuse
' them to seed orders. The tests read the tables, the audit log and VIEW_SOView straight from the
' database after each call.
Imports WMS_STD_OUTB_SO_Datalayer

''' <summary>Part 030: a sales order is saved with its lines under a temporary key, then re-keyed in the same transaction.</summary>
<Collection("Database")>
Public Class Part030Tests

    ''' <summary>
    ''' "S" plus 12 GUID hex digits; Friend so other test classes in the assembly can make keys the
    ''' same way.
    ''' </summary>
    Friend Shared Function NewIndex() As String
        Return "S" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Also used by Part031Tests to run UPDATE, INSERT and DELETE statements whose result is
    ''' ignored.
    ''' </summary>
    Friend Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>A line of order tempIndex, as the order screen fills it.</summary>
    Friend Shared Sub FillLine(item As tb_SalesOrderItem, tempIndex As String, qty As Double)
        With item
            .SalesOrderItem_Index = NewIndex()
            .SalesOrder_Index = tempIndex
            .Item_Seq = 1
            .Sku_Index = "0010000000007"
            .Package_Index = "0010000000002"
            .Ratio = 1
            .Qty = qty
            .Total_Qty = qty
        End With
    End Sub

    <Fact>
    Public Sub SaveData_AddNew_RekeysOrderAndLines_AndKeepsTheErpLocation()
        Dim temp = NewIndex()
        Dim no = NewIndex()
        Dim order As New tb_SalesOrder With {.SalesOrder_Index = temp, .SalesOrder_No = no, .Customer_Index = "0010000000001"}
        Dim line As New tb_SalesOrderItem
        FillLine(line, temp, 12)
        ' The ERP location should survive the save unchanged on the re-keyed line.
        line.ERP_location = "WH-A"
        Dim index = New SOTransaction(SOTransaction.enuOperation_Type.ADDNEW, order, New List(Of tb_SalesOrderItem) From {line}).SaveData()

        Assert.NotEqual("", index)
        Assert.NotEqual(temp, index)
        Assert.Equal(index, Scalar("SELECT SalesOrder_Index FROM tb_SalesOrder WHERE SalesOrder_No = '" & no & "'"))
        ' A new order is saved with Status 1, and its lines likewise, as the next query's filter
        ' shows.
        Assert.Equal("1", Scalar("SELECT Status FROM tb_SalesOrder WHERE SalesOrder_Index = '" & index & "'"))
        Assert.Equal("WH-A", Scalar("SELECT ERP_Location FROM tb_SalesOrderItem WHERE SalesOrder_Index = '" & index & "' AND Status = 1"))
        ' Exactly one audit-log row is expected for the saved document.
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM Sy_Audit_Log WHERE Document_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_OtherOperation_SavesNothing()
        Dim no = NewIndex()
        Dim order As New tb_SalesOrder With {.SalesOrder_Index = NewIndex(), .SalesOrder_No = no}
        ' SEARCH is not a save operation: SaveData returns an empty string and no order row is
        ' written.
        Assert.Equal("", New SOTransaction(SOTransaction.enuOperation_Type.SEARCH, order, New List(Of tb_SalesOrderItem)).SaveData())
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_SalesOrder WHERE SalesOrder_No = '" & no & "'"))
    End Sub

    <Fact>
    Public Sub ConfirmSO_ConfirmsTheOrderAndEveryLine_AndTheListShowsStatusAndQuantity()
        Dim temp = NewIndex()
        Dim order As New tb_SalesOrder With {.SalesOrder_Index = temp, .SalesOrder_No = NewIndex(), .Customer_Index = "0010000000001", .Process_Id = 10}
        Dim first As New tb_SalesOrderItem, second As New tb_SalesOrderItem
        FillLine(first, temp, 3)
        FillLine(second, temp, 4)
        ' The second line gets sequence 2 so the two lines differ in more than their keys.
        second.Item_Seq = 2
        Dim index = New SOTransaction(SOTransaction.enuOperation_Type.ADDNEW, order, New List(Of tb_SalesOrderItem) From {first, second}).SaveData()

        ' Confirm_SO only needs the saved index, so the transaction is built from the operation
        ' type alone.
        Assert.True(New SOTransaction(SOTransaction.enuOperation_Type.UPDATE).Confirm_SO(index))
        Assert.Equal("2", Scalar("SELECT Status FROM tb_SalesOrder WHERE SalesOrder_Index = '" & index & "'"))
        ' No line may be left in any status other than 2.
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_SalesOrderItem WHERE SalesOrder_Index = '" & index & "' AND status <> 2"))
        Assert.Equal("Confirmed", Scalar("SELECT Description FROM VIEW_SOView WHERE SalesOrder_Index = '" & index & "'"))
        ' The list view's QTY is the sum over the lines, 3 + 4 = 7, and Description reads
        ' "Confirmed" for status 2.
        Assert.Equal("7", Scalar("SELECT QTY FROM VIEW_SOView WHERE SalesOrder_Index = '" & index & "'"))
    End Sub
End Class
