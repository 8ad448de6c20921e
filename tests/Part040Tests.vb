' Covers the transfer-code screens and their data layer. frmConfigTransferCode saves edited
' captions and grid settings, and TransferCodeTransaction saves a transfer document, which BalTran
' then confirms into stock. frmTransferCode, closed with unsaved lines, gives their reservations
' back. Rows are inserted with raw SQL, keys carry a fresh GUID fragment, and each result is read
' back from the tables or from the summary view.
Imports WMS_STD_CONFIGURATION

''' <summary>Part 040: the transfer-code settings dialog saves the captions and grid columns frmTransferCode shows.</summary>
<Collection("Database")>
Public Class Part040Tests

    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Loads a query through the data adapter into a DataTable. The tests edit such tables in
    ''' memory and pass them to the code under test, or use them to read results back.
    ''' </summary>
    Private Shared Function Load(sql As String) As DataTable
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_DataAdapter()
        Return db.GetDataTable
    End Function

    <Fact>
    Public Sub SaveConfig_WritesTheEditedCaptionAndColumn_AndLeavesTheOthers()
        ' A fresh column name scopes every query to this test's rows. The second row takes the
        ' same name plus _kept, so one LIKE pattern finds both.
        Dim column = "col_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Exec("INSERT INTO config_DataGridColumn (Form_Name, DataGrid_Name, Column_Name, Column_Text_Th, Column_Text_Eng, IsUse, Seq) VALUES ('frmTransferCode', 'grdTransferCodeLocation', '" & column & "', 'a', 'A', 1, 0)")
        Exec("INSERT INTO config_DataGridColumn (Form_Name, DataGrid_Name, Column_Name, Column_Text_Th, Column_Text_Eng, IsUse, Seq) VALUES ('frmTransferCode', 'grdTransferCodeLocation', '" & column & "_kept', 'b', 'B', 1, 1)")
        ' The caption row is filed under field_name frmTransferCode and keyed by control_txt, here
        ' the same fresh name.
        Exec("INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name) VALUES ('" & column & "', 'th', 'en', 'frmTransferCode')")

        Dim captions = Load("SELECT * FROM config_txtField WHERE field_name = 'frmTransferCode' AND control_txt = '" & column & "'")
        Dim columns = Load("SELECT * FROM config_DataGridColumn WHERE Form_Name = 'frmTransferCode' AND Column_Name LIKE '" & column & "%' ORDER BY Seq")
        ' Edits are made only to the loaded DataTables. SaveConfig must write them back, changing
        ' the first column row and leaving the second with its original B and IsUse true.
        captions.Rows(0)("control_name_eng") = "Quantity"
        columns.Rows(0)("Column_Text_Eng") = "Qty moved"
        columns.Rows(0)("IsUse") = False
        Using dialog As New frmConfigTransferCode
            ' The dialog is created but never shown, and SaveConfig receives the edited tables as
            ' arguments.
            dialog.SaveConfig(captions, columns)
        End Using

        Assert.Equal("Quantity", Load("SELECT control_name_eng FROM config_txtField WHERE control_txt = '" & column & "'").Rows(0)(0))
        Dim saved = Load("SELECT Column_Text_Eng, IsUse FROM config_DataGridColumn WHERE Column_Name LIKE '" & column & "%' ORDER BY Seq")
        Assert.Equal("Qty moved", saved.Rows(0)("Column_Text_Eng"))
        Assert.False(CBool(saved.Rows(0)("IsUse")))
        Assert.Equal("B", saved.Rows(1)("Column_Text_Eng"))
        Assert.True(CBool(saved.Rows(1)("IsUse")))
    End Sub
    <Fact>
    Public Sub TransferConfirm_MovesAWholeBalanceToItsNewCodeAndLocation_AndTheReportListsIt()
        ' An 8-character GUID fragment keys every row, with a letter prefix per table: O order, PK
        ' package, A and B SKUs, F and T locations, L balance, C customer.
        Dim k = Guid.NewGuid().ToString("N").Substring(0, 8)
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Status) VALUES ('O" & k & "', 'RC" & k & "', '2026-01-05', 2)")
        Exec("INSERT INTO ms_Package (Package_Index, Package_Id, Description, status_id) VALUES ('PK" & k & "', 'EA', 'Each', 0)")
        For Each sku In {"A" & k, "B" & k}
            Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('" & sku & "', 'ID" & sku & "', 'Item', 0)")
            ' Each SKU has a ratio row for the package with Ratio 1.
            Exec("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('R" & sku & "', '" & sku & "', 'PK" & k & "', 1, 0)")
        Next
        For Each place In {"F" & k, "T" & k}
            Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, status_id, Current_Qty, Current_Weight, Current_Volume) VALUES ('" & place & "', '" & place & "', 0, 5, 0, 0)")
        Next
        ' The balance has Qty_Bal 5 and ReserveQty 5, so the line below moves the whole balance.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Customer_Index, Package_Index, Tag_No, ItemStatus_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, " &
             " Qty_Item_Bal, OrderItem_Price_Bal, ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price, Ratio) " &
             " VALUES ('L" & k & "', 'F" & k & "', 'A" & k & "', 'C" & k & "', 'PK" & k & "', 'TG" & k & "', 'S1', 5, 5, 10, 0, 5, 0, 5, 10, 0, 5, 0, 1)")
        ' As frmTransferCode saves a picked (reserved) balance with a new code and location typed.
        Dim line As New CaltaZo.tb_TransferCodeLocation With {.TransferCodeLocation_Index = "X" & k, .From_LocationBalance_Index = "L" & k, .To_LocationBalance_Index = "L" & k,
            .Order_Index = "O" & k, .Old_Sku_Index = "A" & k, .New_Sku_Index = "B" & k, .From_Location_Index = "F" & k, .To_Location_Index = "T" & k, .Tag_No = "TG" & k, .Package_Index = "PK" & k,
            .Old_ItemStatus_Index = "S1", .New_ItemStatus_Index = "S1", .Total_Qty = 5, .Weight = 10, .Item_Qty = 5, .Status = 1}
        Dim trans As New CaltaZo.TransferCodeTransaction
        ' SaveTransferCode returns the new document's index, and BalTran(index) confirms that
        ' document and posts the stock move.
        Dim index = trans.SaveTransferCode(New CaltaZo.tb_TransferCode With {.Customer_Index = "C" & k, .DocumentType_Index = "0019000000015"}, {line})
        trans.BalTran(index)

        Dim balance = Load("SELECT Sku_Index, Location_Index, Qty_Bal, ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = 'L" & k & "'").Rows(0)
        ' A whole move changes the same balance row in place: new SKU B, new location T, Qty_Bal
        ' still 5 and the reservation cleared to 0.
        Assert.Equal({"B" & k, "T" & k, "5", "0"}, {balance(0).ToString, balance(1).ToString, balance(2).ToString, balance(3).ToString})
        ' The confirmed document appears once in the summary view, with Status 2.
        Assert.Equal(1, Load("SELECT * FROM VIEW_RPT_TransferCodeSummary WHERE TransferCode_Index = '" & index & "' AND Status = 2").Rows.Count)
    End Sub

    <Fact>
    Public Sub TransferConfirm_OfPartOfABalance_GivesTheNewBalanceRowTheNewTag()
        Dim k = Guid.NewGuid().ToString("N").Substring(0, 8)
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Status) VALUES ('O" & k & "', 'RC" & k & "', '2026-01-05', 2)")
        Exec("INSERT INTO ms_Package (Package_Index, Package_Id, Description, status_id) VALUES ('PK" & k & "', 'EA', 'Each', 0)")
        For Each sku In {"A" & k, "B" & k}
            Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('" & sku & "', 'ID" & sku & "', 'Item', 0)")
            Exec("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('R" & sku & "', '" & sku & "', 'PK" & k & "', 1, 0)")
        Next
        For Each place In {"F" & k, "T" & k}
            Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, status_id, Current_Qty, Current_Weight, Current_Volume) VALUES ('" & place & "', '" & place & "', 0, 5, 0, 0)")
        Next
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Customer_Index, Package_Index, Tag_No, ItemStatus_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, " &
             " Qty_Item_Bal, OrderItem_Price_Bal, ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price, Ratio) " &
             " VALUES ('L" & k & "', 'F" & k & "', 'A" & k & "', 'C" & k & "', 'PK" & k & "', 'TG" & k & "', 'S1', 5, 5, 10, 0, 5, 0, 2, 4, 0, 2, 0, 1)")
        ' As frmTransferCode saves two of the five picked with a new code and location typed.
        Dim line As New CaltaZo.tb_TransferCodeLocation With {.TransferCodeLocation_Index = "X" & k, .From_LocationBalance_Index = "L" & k, .To_LocationBalance_Index = "L" & k,
            .Order_Index = "O" & k, .Old_Sku_Index = "A" & k, .New_Sku_Index = "B" & k, .From_Location_Index = "F" & k, .To_Location_Index = "T" & k, .Tag_No = "TG" & k, .Package_Index = "PK" & k,
            .Old_ItemStatus_Index = "S1", .New_ItemStatus_Index = "S1", .Total_Qty = 2, .Weight = 4, .Item_Qty = 2, .Status = 1}
        Dim trans As New CaltaZo.TransferCodeTransaction
        Dim index = trans.SaveTransferCode(New CaltaZo.tb_TransferCode With {.Customer_Index = "C" & k, .DocumentType_Index = "0019000000015"}, {line})
        trans.BalTran(index)

        ' A partial move creates a new balance row at location T. It is found by location, because
        ' the test does not know its index.
        Dim moved = Load("SELECT Tag_No, Sku_Index, Qty_Bal FROM tb_LocationBalance WHERE Location_Index = 'T" & k & "'").Rows(0)
        ' The incoming transaction row for this customer carries the tag given to the split-off
        ' balance.
        Dim logged = Load("SELECT Tag_No FROM tb_Transaction WHERE Process_Id = 15 AND Customer_Index = 'C" & k & "' AND Qty_In > 0").Rows(0)(0).ToString
        Assert.NotEqual("TG" & k, logged)
        Assert.Equal({logged, "B" & k, "2"}, {moved(0).ToString, moved(1).ToString, moved(2).ToString})
        ' The source row keeps the remainder: 5 - 2 = 3.
        Assert.Equal("3", Load("SELECT Qty_Bal FROM tb_LocationBalance WHERE LocationBalance_Index = 'L" & k & "'").Rows(0)(0).ToString)
    End Sub

    ''' <summary>
    ''' The screen opens as a child window of the main menu; closing it with picked lines never saved gives each picked
    ''' balance its reservation back.
    ''' </summary>
    <Fact>
    Public Sub TransferCodeForm_ClosedAsAChildWindow_ReleasesItsUnsavedLinesReservations()
        Dim k = Guid.NewGuid().ToString("N").Substring(0, 8)
        Exec("INSERT INTO ms_Package (Package_Index, Package_Id, Description, status_id) VALUES ('PK" & k & "', 'EA', 'Each', 0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('A" & k & "', 'ID" & k & "', 'Item', 0)")
        Exec("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('R" & k & "', 'A" & k & "', 'PK" & k & "', 1, 0)")
        ' Two balances of 5 (weight 10, price 50), each fully reserved, as the Add button would
        ' leave them.
        For Each balance In {"L1" & k, "L2" & k}
            Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Package_Index, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, ReserveQty, ReserveWeight, " &
                 " ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price, Ratio) VALUES ('" & balance & "', 'A" & k & "', 'PK" & k & "', 5, 10, 0, 5, 50, 5, 10, 0, 5, 50, 1)")
        Next
        ' A bare MDI container form is the parent, so frmTransferCode is opened and closed as a
        ' child window.
        Using menu As New Form With {.IsMdiContainer = True}
            menu.Show()
            Dim frm As New WMS_STD_TMM_TransferCode.frmTransferCode With {.MdiParent = menu}
            frm.Show()
            ' The grid is a private field read by reflection, and rows are added to it directly.
            Dim grid = CType(frm.GetType().GetField("grdTransferCodeLocation", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), DataGridView)
            For Each balance In {"L1" & k, "L2" & k}
                ' As the stock picked through Add stands on the screen.
                Dim row = grid.Rows(grid.Rows.Add())
                ' The row has no saved line index, only the balance it was picked from and the
                ' amounts reserved for it.
                row.Cells("col_TransferCodeLocation_Index").Value = ""
                row.Cells("Col_LocationBalance_Index").Value = balance
                row.Cells("Col_Old_SKU_Index").Value = "A" & k
                row.Cells("col_Package_Index").Value = "PK" & k
                row.Cells("Col_Move_Total_Qty").Value = 5.0
                row.Cells("Col_Weight").Value = 10.0
                row.Cells("Col_Volume").Value = 0.0
                row.Cells("col_ItemQty").Value = 5.0
                row.Cells("col_Price").Value = 50.0
            Next
            ' Closing the child must produce no message, and afterwards each balance's ReserveQty,
            ' ReserveWeight and ReserveQty_Item must be back at 0.
            Assert.Empty(Part015MasterDataTests.ClosingMessages(menu, Sub() frm.Close()))
        End Using
        ' Each balance row is flattened to "qty|weight|items", so both rows compare in one
        ' assertion.
        Assert.Equal({"0|0|0", "0|0|0"}, Load("SELECT ReserveQty, ReserveWeight, ReserveQty_Item FROM tb_LocationBalance WHERE Sku_Index = 'A" & k & "' ORDER BY LocationBalance_Index").
                     Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray)
    End Sub
End Class
