' Runs the withdrawal data layer: confirming a picked withdrawal, the barcode check list for a
' withdrawal, and the password check of clsLogin. Each test seeds its own rows under fresh
' 13-character indexes from NewIndex, so tests do not meet each other's rows. PickedWithdrawal
' builds the whole chain in one step: a SKU, a stock balance with a reservation, a withdrawal at
' status 1, its item and its picked location line. Withdraw_Confirm is then expected to take the
' stock out and close the withdrawal.
Imports WMS_STD_OUTB_WithDraw_Datalayer

''' <summary>
''' Part 002: a withdrawal is checked by barcode and confirmed, which takes its picked lines out of
''' stock; a guarded step asks for the user's password again.
''' </summary>
<Collection("Database")>
Public Class Part002Tests

    ''' <summary>
    ''' "W" plus the first 12 hex digits of a new GUID, giving a different key on every call.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "W" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>A withdrawal (status 1) of 4 picked from a balance of 10 that holds the 4 reserved, in a location (the balance's index) holding 10.</summary>
    Private Shared Function PickedWithdrawal(ByRef balance As String, ByRef sku As String) As String
        ' The location row reuses the balance's index, so one ByRef value lets callers query both
        ' tables.
        Dim wth = NewIndex()
        balance = NewIndex()
        sku = NewIndex()
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Barcode1) VALUES ('" & sku & "', 'SKU-" & sku & "', 'BC" & sku & "')")
        ' 10 on hand with 4 reserved. The reserved weight of 8 and volume of 0.4 match the picked
        ' line below.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, ReserveQty, ReserveWeight, ReserveVolume) " &
             "VALUES ('" & balance & "', '" & sku & "', 10, 10, 20, 1, 4, 8, 0.4)")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, DocumentType_Index, Status) " &
             "VALUES ('" & wth & "', 'WN" & wth & "', '2024-03-01', '0010000000001', '0010000000050', 1)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Qty, Total_Qty, Status) " &
             "VALUES ('" & NewIndex() & "', '" & wth & "', '" & sku & "', 4, 4, 1)")
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Current_Qty, Current_Weight, Current_Volume) VALUES ('" & balance & "', 'L" & balance & "', 10, 20, 1)")
        Exec("INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, Sku_Index, LocationBalance_Index, Location_Index, Qty, Total_Qty, Weight, Volume, Status) " &
             "VALUES ('" & NewIndex() & "', '" & wth & "', '" & sku & "', '" & balance & "', '" & balance & "', 4, 4, 8, 0.4, 1)")
        Return wth
    End Function

    <Fact>
    Public Sub Withdraw_Confirm_TakesThePickedLinesOutOfStockAndClosesTheWithdrawal()
        Dim balance = "", sku = ""
        Dim wth = PickedWithdrawal(balance, sku)

        ' Confirming takes the 4 out: the balance goes from 10 to 6 with no reserve left, and the
        ' location goes from 10 to 6 in quantity and from 20 to 12 in weight. The withdrawal moves
        ' from status 1 to 2, and a transaction logs 4 out under the withdrawal number.
        Assert.True(New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.chkBarCode_WithDraw).Withdraw_Confirm(wth))

        Assert.Equal("6", Scalar("SELECT Qty_Bal FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
        Assert.Equal("0", Scalar("SELECT ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
        Assert.Equal("6|12", Scalar("SELECT CAST(Current_Qty AS varchar(20)) + '|' + CAST(Current_Weight AS varchar(20)) FROM ms_Location WHERE Location_Index = '" & balance & "'"))
        Assert.Equal("2", Scalar("SELECT Status FROM tb_Withdraw WHERE Withdraw_Index = '" & wth & "'"))
        Assert.Equal("4", Scalar("SELECT SUM(Qty_Out) FROM tb_Transaction WHERE Transaction_Id = 'WN" & wth & "'"))
    End Sub

    <Fact>
    Public Sub Withdraw_Confirm_OfAConfirmedWithdrawal_IsRefusedAndLeavesStock()
        Dim balance = "", sku = ""
        Dim wth = PickedWithdrawal(balance, sku)
        Dim trans As New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.chkBarCode_WithDraw)
        Assert.True(trans.Withdraw_Confirm(wth))

        ' A second confirm of the same withdrawal, and a confirm of an unknown index, both return
        ' False. The balance stays at 6, so the stock is not taken out twice.
        Assert.False(trans.Withdraw_Confirm(wth))
        Assert.False(trans.Withdraw_Confirm(NewIndex()))
        Assert.Equal("6", Scalar("SELECT Qty_Bal FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'"))
    End Sub

    <Fact>
    Public Sub chkWithDraw_Barcode_ListsEachProductWithNothingCheckedYet()
        Dim balance = "", sku = ""
        Dim wth = PickedWithdrawal(balance, sku)
        Dim trans As New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.chkBarCode_WithDraw)

        ' The check list has one row per product, with its barcode, the 4 to withdraw and nothing
        ' checked yet.
        trans.chkWithDraw_Barcode(wth)

        Dim dt = trans.GetDataTable
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("BC" & sku, dt.Rows(0)("Barcode1").ToString)
        Assert.Equal(4.0, CDbl(dt.Rows(0)("Total_Qty")))
        Assert.Equal(0.0, CDbl(dt.Rows(0)("chkTotal_Qty")))
    End Sub

    <Fact>
    Public Sub CheckUser_AcceptsOnlyTheActiveUsersPassword()
        Dim name = NewIndex()
        Exec("INSERT INTO se_User (user_index, userName, userPasswd, status_id) VALUES ('" & NewIndex() & "', '" & name & "', 'A1B2', 0)")
        Dim login As New clsLogin

        Assert.True(login.CheckUser(name, "A1B2"))
        Assert.False(login.CheckUser(name, "WRONG"))
        ' Once the user is made inactive, the right password is refused as well.
        Exec("UPDATE se_User SET status_id = -1 WHERE userName = '" & name & "'")
        Assert.False(login.CheckUser(name, "A1B2"))
    End Sub
End Class
