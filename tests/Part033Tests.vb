Imports WMS_STD_OUTB_WithDraw_Datalayer

''' <summary>
''' Part 033 (withdrawal screens): the truck that takes a withdrawal out, the withdrawal print-out and
''' the tag-out list that sums a withdrawal per product.
''' </summary>
<Collection("Database")>
Public Class Part033Tests

    Private Shared Function NewIndex() As String
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>A withdrawal of one product picked as 3 + 4 from two balances, and a cancelled line of 5.</summary>
    Private Shared Function Withdrawal(ByRef sku As String) As String
        Dim wth = NewIndex()
        Dim customer = NewIndex()
        sku = NewIndex()
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, Address) VALUES ('" & customer & "', 'C-" & customer & "', 'Siam Trading', '1 Rama IV')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1) VALUES ('" & sku & "', 'SKU-" & sku & "', 'Drill')")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, Status) " &
             "VALUES ('" & wth & "', 'WN" & wth & "', '2024-03-01', '" & customer & "', 1)")
        For Each line In {New With {.Qty = 3, .Status = 1}, New With {.Qty = 4, .Status = 1}, New With {.Qty = 5, .Status = -1}}
            Dim item = NewIndex()
            Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Package_Index, PLot, Qty, Total_Qty, Weight, Volume, Status) " &
                 "VALUES ('" & item & "', '" & wth & "', '" & sku & "', '0010000000002', 'P1', " & line.Qty & ", " & line.Qty & ", " & line.Qty * 2 & ", 0, " & line.Status & ")")
            Exec("INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, WithdrawItem_Index, Sku_Index, Qty, Total_Qty, Weight, Volume, Status) " &
                 "VALUES ('" & NewIndex() & "', '" & wth & "', '" & item & "', '" & sku & "', " & line.Qty & ", " & line.Qty & ", " & line.Qty * 2 & ", 0, " & line.Status & ")")
        Next
        Return wth
    End Function

    <Fact>
    Public Sub TruckOut_IsSavedForTheWithdrawal_AndEditedUnderItsIndex()
        Dim wth = NewIndex()
        Dim truck As New tb_WithDrawTruckOut With {.WithDrawTruckOut_Index = NewIndex(), .WithDraw_Index = wth, .Driver_Name = "Somsak",
                                                  .Vehicle_No = "70-1234", .Time_InGate = "08:00", .Loading_Date = New Date(2024, 3, 1), .Round = "1"}
        Dim index = New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.ADDNEW, truck).SaveData()
        Assert.Equal(truck.WithDrawTruckOut_Index, index)

        truck.Driver_Name = "Somchai"
        Call New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.UPDATE, truck).SaveData()

        Dim reader As New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.NULL)
        reader.getWithDrawTruckOutItem(index)
        Assert.Equal("Somchai", reader.GetDataTable.Rows(0)("Driver_Name").ToString)
        reader.getWithDrawTruckOutDetail(wth)
        Assert.Equal(1, reader.GetDataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub PrintOut_HasTheCustomerAndTheLiveLinesOnly()
        Dim sku = ""
        Dim wth = Withdrawal(sku)

        Dim ds = New WMS_STD_OUTB_WithDraw.Loading_Report_Withdraw().Report_JobWithdraw(wth)

        Assert.Equal("Siam Trading", ds.Tables("Header").Rows(0)("Customer_Name").ToString)
        Assert.Equal(2, ds.Tables("ItemDetail").Rows.Count)
        Assert.Equal("Drill", ds.Tables("ItemDetail").Rows(0)("Sku_Description").ToString)
    End Sub

    <Fact>
    Public Sub TagOutList_SumsTheLiveLinesPerProduct()
        Dim sku = ""
        Dim wth = Withdrawal(sku)

        Dim list As New tb_WithdrawItemLocation
        list.selectGroupBy_Sku(wth)

        Assert.Equal(1, list.GetDataTable.Rows.Count)
        Assert.Equal(7.0, CDbl(list.GetDataTable.Rows(0)("Total_Qty")))
        Assert.Equal(14.0, CDbl(list.GetDataTable.Rows(0)("Weight")))
    End Sub

    <Fact>
    Public Sub Screens_OpenWithTheirImages()
        For Each frm As Form In New Form() {New WMS_STD_OUTB_WithDraw.frmWithDraw_Barcode(WMS_STD_OUTB_WithDraw.frmWithDraw_Barcode.WithDraw_Mode.PICKING),
                                           New WMS_STD_OUTB_WithDraw.frmWithDraw_BarcodeConfirm,
                                           New WMS_STD_OUTB_WithDraw.frmWithDrawItemGroup_Sku,
                                           New WMS_STD_OUTB_WithDraw.frmWithdrawTruckOut(WMS_STD_OUTB_WithDraw.frmWithdrawTruckOut.enuOperation_Type.ADDNEW),
                                           New WMS_STD_OUTB_WithDraw.frmWithdraw_ItemView(""),
                                           New WMS_STD_OUTB_WithDraw.frmWithdrawAssetItem,
                                           New WMS_STD_OUTB_WithDraw.PopupEnterPassword}
            Using frm
                Assert.NotEmpty(frm.Controls)
            End Using
        Next
    End Sub
End Class
