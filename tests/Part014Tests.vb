Imports WMS_STD_INB_Receive
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master_Datalayer

''' <summary>
''' Part 014 (goods-receipt screen frmDeposit_WMS): a received line gets its stock tags from the
''' screen's grid row, one tag a line or one tag a unit as the tag setting says.
''' </summary>
<Collection("Database")>
Public Class Part014Tests

    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>Runs the action on its own STA thread: the screen shows its errors in a message box, where a stop
    ''' can't hold the tests.</summary>
    Private Shared Sub OnScreen(action As Action)
        Dim failure As Exception = Nothing
        Dim screen As New Threading.Thread(
            Sub()
                Try
                    action()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Saves a one-line receive order (part 004), opens it on the screen and tags the line in the given mode.</summary>
    Private Shared Function TagLine(mode As frmDeposit_WMS.enmGenTag_Type, qty As Double) As String
        Dim order As New tb_Order With {.Order_No = "RC" & Guid.NewGuid().ToString("N").Substring(0, 8), .Order_Date = New Date(2024, 5, 2),
                                        .Order_Time = "10:30", .Customer_Index = "0010000000001", .DocumentType_Index = "0010000000001"}
        Dim items As New List(Of tb_OrderItem) From {New tb_OrderItem With {.Sku_Index = "SKU0", .ItemStatus_Index = "0010000000001",
            .Package_Index = "0010000000001", .Qty = qty, .Ratio = 1, .Total_Qty = qty, .Weight = 6, .Volume = 3, .Seq = 1}}
        Dim trans As New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, order, items, New List(Of tb_PalletType_History))
        trans.SaveData()
        Dim search As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        search.getOrderItem(order.Order_Index)
        Dim line = search.DataTable.Rows(0)("OrderItem_Index").ToString

        OnScreen(Sub()
                     Using frm As New frmDeposit_WMS(frmDeposit_WMS.enuOperation_Type.UPDATE, order.Order_Index)
                         frm.DEFAULT_AUTO_TAG = mode
                         Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
                         Dim row = grd.Rows(grd.Rows.Add())
                         row.Cells("col_OrderItem_Index").Value = line
                         row.Cells("col_SKU_Index").Value = "SKU0"
                         row.Cells("col_Qty").Value = qty
                         row.Cells("col_Weight").Value = 6.0
                         row.Cells("col_Volume").Value = 3.0
                         frm.SaveTag(row.Index)
                     End Using
                 End Sub)
        Return line
    End Function

    <Fact>
    Public Sub SaveTag_PerUnit_MakesOneTagAUnit_SharingTheLinesWeight()
        Dim line = TagLine(frmDeposit_WMS.enmGenTag_Type.Gen_Auto_TAG_by_Qty, 3)
        Dim where = " FROM tb_Tag WHERE OrderItem_Index = '" & line & "'"

        Assert.Equal("3", Scalar("SELECT COUNT(*)" & where))
        Assert.Equal("3", Scalar("SELECT COUNT(DISTINCT TAG_No)" & where))
        Assert.Equal("3", Scalar("SELECT SUM(Qty_per_TAG)" & where))
        Assert.Equal("2", Scalar("SELECT MAX(Weight_per_TAG)" & where))
        Assert.Equal("1", Scalar("SELECT COUNT(*)" & where & " AND Ref_No3 = '3/3'"))
    End Sub

    <Fact>
    Public Sub SaveTag_WholeLine_MakesOneTagForTheLine()
        Dim line = TagLine(frmDeposit_WMS.enmGenTag_Type.Gen_Auto_TAG, 3)
        Dim where = " FROM tb_Tag WHERE OrderItem_Index = '" & line & "'"

        Assert.Equal("1", Scalar("SELECT COUNT(*)" & where))
        Assert.Equal("3", Scalar("SELECT Qty_per_TAG" & where))
        Assert.Equal("1/1", Scalar("SELECT Ref_No3" & where))
    End Sub

    <Fact>
    Public Sub CaptionsAndPlaces_AreThoseOfTheSameNamedControlsOnPart004sReceiveForm()
        OnScreen(Sub()
                     Using frm As New frmDeposit_WMS(frmDeposit_WMS.enuOperation_Type.ADDNEW), model As New WMS_ZENVERO_Receive.frmDeposit_WMS(WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.ADDNEW)
                         Assert.Equal(model.Text, frm.Text)
                         For Each name As String In {"lblOrder_No", "txtOrder_No", "btnSave", "tbpOrderItem", "grbPrintReport", "lblSupplier_Index"}
                             Dim mine = frm.Controls.Find(name, True)(0), theirs = model.Controls.Find(name, True)(0)
                             Assert.Equal(theirs.Text, mine.Text)
                             Assert.Equal(theirs.Bounds, mine.Bounds)
                             Assert.Equal(theirs.Parent.Name, mine.Parent.Name)
                         Next
                         Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
                         Assert.Equal(CType(model.Controls.Find("grdOrderItem", True)(0), DataGridView).Columns("col_Qty").HeaderText, grd.Columns("col_Qty").HeaderText)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub TypedNumbers_AreReformattedOnce()
        OnScreen(Sub()
                     Using frm As New frmDeposit_WMS(frmDeposit_WMS.enuOperation_Type.ADDNEW)
                         Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
                         Dim row = grd.Rows(grd.Rows.Add())
                         row.Cells("col_Weight").Value = "3.2"
                         row.Cells("Col_Tax1").Value = "x"
                         Assert.Equal("3.2000", row.Cells("col_Weight").Value)
                         Assert.Equal("0.00", row.Cells("Col_Tax1").Value)
                     End Using
                 End Sub)
    End Sub

End Class
