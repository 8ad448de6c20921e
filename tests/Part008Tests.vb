Imports CaltaZo

''' <summary>
''' Part 008: the assets (serial / asset numbers) kept on a location balance, as frmAssetLocation
''' opens them: one more asset is made from the balance row, and an asset's numbers are saved.
''' </summary>
<Collection("Database")>
Public Class Part008Tests

    Private Shared Function NewIndex() As String
        Return "A" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    Private Shared Function NewBalance() As String
        Dim index = NewIndex()
        Dim db As New DBType_SQLServer
        With db.SQLServerCommand.Parameters
            .Clear()
            .Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = index
        End With
        db.SetSQLString = "INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Tag_No, Sku_Index, PLot, ItemStatus_Index, Qty_Bal, Weight_Bal, Volume_Bal, Package_Index) " &
                          "VALUES (@LocationBalance_Index, '0010000000005', 'TAG-1', '0010000000007', 'P1', '0010000000003', 12, 24, 0.5, '0010000000002')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Return index
    End Function

    Private Shared Function NewAsset(balance As String, serial As String) As String
        Dim asset As New tb_AssetLocationBalance With {.LocationBalance_Index = balance, .Serial_No = serial, .Asset_No = "AS-" & serial,
                                                       .Str1 = "", .Str2 = "", .Str3 = "", .Str4 = "", .Str5 = "", .Description = "chair"}
        Return asset.Insert_AssetManagement()
    End Function

    <Fact>
    Public Sub Insert_AssetManagement_MakesOneAssetFromTheBalanceRow()
        Dim balance = NewBalance()
        Dim serial = NewIndex()

        Dim index = NewAsset(balance, serial)

        Assert.NotEqual("", index)
        Dim where = " FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & index & "'"
        Assert.Equal(serial, Scalar("SELECT Serial_No" & where))
        Assert.Equal(balance, Scalar("SELECT LocationBalance_Index" & where))
        Assert.Equal("0010000000005|TAG-1|0010000000007|P1", Scalar("SELECT Location_Index + '|' + Tag_No + '|' + Sku_Index + '|' + PLot" & where))
        Assert.Equal("1|1", Scalar("SELECT CAST(Status AS varchar(5)) + '|' + CAST(Qty_Bal AS varchar(5))" & where))
    End Sub

    <Fact>
    Public Sub Insert_AssetManagement_ForABalanceThatIsNotThere_AddsNoAsset()
        Dim missing = NewIndex()

        NewAsset(missing, NewIndex())

        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_AssetLocationBalance WHERE LocationBalance_Index = '" & missing & "'"))
    End Sub

    <Fact>
    Public Sub Update_AssetManagement_SavesTheNumbersOfThatAssetOnly()
        Dim balance = NewBalance()
        Dim first = NewAsset(balance, NewIndex())
        Dim otherSerial = NewIndex()
        Dim other = NewAsset(balance, otherSerial)
        Dim newSerial = NewIndex()

        Dim asset As New tb_AssetLocationBalance With {.AssetLocationBalance_Index = first, .Serial_No = newSerial, .Asset_No = "AS-NEW",
                                                       .Str1 = "", .Str2 = "", .Str3 = "", .Str4 = "", .Str5 = "", .Description = "desk"}
        asset.Update_AssetManagement()

        Assert.Equal(newSerial & "|AS-NEW|desk", Scalar("SELECT Serial_No + '|' + Asset_No + '|' + Description FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & first & "'"))
        Assert.Equal(otherSerial, Scalar("SELECT Serial_No FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & other & "'"))
    End Sub

    <Fact>
    Public Sub StockCard_OpensAndTotalsTheCustomersMovementsBySku()
        Dim customer = NewIndex()
        For Each row In {"'" & NewIndex() & "', 1, 10, 0", "'" & NewIndex() & "', 2, 0, 3"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = "INSERT INTO tb_Transaction (Transaction_Index, Process_Id, Qty_In, Qty_Out, Transaction_Id, Sku_Index, Tag_No, Customer_Index, Transation_Date) " &
                              "VALUES (" & row & ", 'RC1', '0010000000007', 'TAG-1', '" & customer & "', '2024-05-02')"
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim totals As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmStockCard_V2
                    frm.Show()
                    frm.Controls.Find("txtCustomerID", True)(0).Tag = customer
                    Dim dt = CType(GetType(frmStockCard_V2).GetMethod("Set_strSQL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing), DataTable)
                    totals = dt.Rows.Count & "|" & frm.Controls.Find("txtSum_In", True)(0).Text & "|" & frm.Controls.Find("txtSum_Out", True)(0).Text
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("2|10|3", totals)
    End Sub

    <Fact>
    Public Sub StockOnHand_OpensAndListsTheCustomersBalanceByCondition()
        Dim customer = NewIndex()
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, PLot, Qty_Bal) VALUES ('" & customer & "', '0010000000007', '" & customer & "', 'P1', 12)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmCheckStock_By_Condition_bak
                    frm.Show()
                    CType(frm.Controls.Find("chkCustomer", True)(0), CheckBox).Checked = True
                    frm.Controls.Find("txtCustomerID", True)(0).Tag = customer
                    Dim dt = frm.Query(frm.SetCondition_forSearch())
                    found = dt.Rows.Count & "|" & dt.Rows(0)("Qty_Bal").ToString
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("1|12", found)
    End Sub

    <Fact>
    Public Sub StockAge_FindsThePalletsReceivedWithinTheAgeRange_WithTheirDaysToExpiry()
        Dim customer = NewIndex()
        For Each statement In {"INSERT INTO tb_Order (Order_Index, Order_No, Order_Date) VALUES ('" & customer & "', 'RC1', '" & Today.AddDays(-10).ToString("yyyy-MM-dd") & "')",
                               "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, Order_Index, Qty_Bal, Mfg_Date, Exp_Date) VALUES ('" & customer & "', '0010000000007', '" & customer & "', '" & customer & "', 5, '" &
                               Today.AddDays(-40).ToString("yyyy-MM-dd") & "', '" & Today.AddDays(30).ToString("yyyy-MM-dd") & "')"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmCheckStock_By_Age
                    frm.Show()
                    frm.Controls.Find("txtCustomer_Id", True)(0).Tag = customer
                    For Each range In {"5-15", "20-30"}
                        frm.Controls.Find("txtFromAge", True)(0).Text = range.Split("-"c)(0)
                        frm.Controls.Find("txtToAge", True)(0).Text = range.Split("-"c)(1)
                        Dim db As New DBType_SQLServer
                        db.SetSQLString = frm.Set_strSQL()
                        db.EXEC_DataAdapter()
                        found &= String.Join(",", db.GetDataTable.AsEnumerable.Select(Function(r) r("AgeCountFromReceive").ToString & "/" & r("AgeRemain").ToString)) & ";"
                    Next
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("10/30;;", found)
    End Sub
    <Fact>
    Public Sub StockOnHand_ListsAReceiptsBalanceUnderItsOrdersCustomer_AndSumsIt()
        Dim customer = NewIndex()
        For Each statement In {"INSERT INTO tb_Order (Order_Index, Order_No, Customer_Index) VALUES ('" & customer & "', 'RC2', '" & customer & "')",
                               "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, PLot, Qty_Bal, Volume_Bal) VALUES ('" & customer & "', '0010000000007', '" & customer & "', 'P1', 7, 0)"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmCheckStock_By_Condition_bak
                    frm.Show()
                    CType(frm.Controls.Find("chkCustomer", True)(0), CheckBox).Checked = True
                    frm.Controls.Find("txtCustomerID", True)(0).Tag = customer
                    frm.Load_Grd(frm.SetCondition_forSearch())
                    frm.Get_SumData()
                    found = frm.Controls.Find("txtSumQty", True)(0).Text & "|" & frm.Controls.Find("txtPackage", True)(0).Text
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("7|0.00", found)
    End Sub
End Class
