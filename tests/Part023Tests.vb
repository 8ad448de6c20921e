Imports WMS_STD_RENLARIA_ProductionOrder

''' <summary>
''' Part 023 (production orders and pallet slips): entering the unit count on frmProductionOrder
''' works out the order's volume and weight; entering the pallet count on frmPallet_Slip_OneByOne
''' gives the last pallet number of the range and the slip's total quantity.
''' </summary>
<Collection("Database")>
Public Class Part023Tests

    ''' <summary>The forms show their errors in a message box: run them where a stop can't hold the tests.</summary>
    Private Shared Sub OnSta(work As Action)
        Dim failure As Exception = Nothing
        Dim running As New Threading.Thread(
            Sub()
                Try
                    work()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        running.SetApartmentState(Threading.ApartmentState.STA)
        running.Start()
        Assert.True(running.Join(60000), "the form stopped (an error message?)")
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Fills the slip's boxes and leaves the pallet-count box, as the user does.</summary>
    Private Shared Function LeavePalletCount(values As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Dim shown As New Dictionary(Of String, String)
        OnSta(Sub()
                  Using frm As New frmPallet_Slip_OneByOne(frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW)
                      For Each pair In values
                          frm.Controls.Find(pair.Key, True)(0).Text = pair.Value
                      Next
                      GetType(frmPallet_Slip_OneByOne).GetMethod("txtTotalPallet_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                          .Invoke(frm, {frm, EventArgs.Empty})
                      For Each name In {"txtPalletNoE", "txtTotalQty2"}
                          shown(name) = frm.Controls.Find(name, True)(0).Text
                      Next
                  End Using
              End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub ProductionOrder_UnitCount_WorksOutVolumeAndWeight()
        Dim volume = "", weight = ""
        OnSta(Sub()
                  Using frm As New frmProductionOrder
                      For Each pair In {({"txtValumeX", "10"}), ({"txtValumeY", "20"}), ({"txtValumeZ", "5"}), ({"txtWeight", "2.5"}), ({"txtNumproduct", "3"})}
                          frm.Controls.Find(pair(0), True)(0).Text = pair(1)
                      Next
                      volume = frm.Controls.Find("txtValume", True)(0).Text
                      weight = frm.Controls.Find("txtWeightTotal", True)(0).Text
                  End Using
              End Sub)

        Assert.Equal("3000.0000", volume)
        Assert.Equal(7.5, CDbl(weight))
    End Sub

    <Fact>
    Public Sub PalletCount_GivesTheRangesLastPallet_AndTheTotalQty()
        Dim shown = LeavePalletCount(New Dictionary(Of String, String) From {
            {"txtSKU_ID", "SKU1"}, {"txtPalletNoS", "5"}, {"txtQtyPerPallet", "1250"}, {"txtTotalPallet", "3"}})

        Assert.Equal("0007", shown("txtPalletNoE"))
        Assert.Equal("3,750", shown("txtTotalQty2"))
    End Sub

    <Fact>
    Public Sub PalletCount_WithoutASku_LeavesTheRangeAndTotalAsTheyWere()
        Dim shown = LeavePalletCount(New Dictionary(Of String, String) From {
            {"txtSKU_ID", " "}, {"txtPalletNoS", "5"}, {"txtQtyPerPallet", "40"}, {"txtPalletNoE", "0009"}, {"txtTotalQty2", "80"}, {"txtTotalPallet", "3"}})

        Assert.Equal("0009", shown("txtPalletNoE"))
        Assert.Equal("80", shown("txtTotalQty2"))
    End Sub

End Class
