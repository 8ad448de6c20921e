Imports System.Windows.Forms
Imports WMS_SM_VR_WareHouse

''' <summary>Part 011: the warehouse dashboard (print) screen, opening on its warehouse stock.</summary>
<Collection("Database")>
Public Class Part011Tests

    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    <Fact>
    Public Sub Dashboard_BuildsFromItsResources_AndLoadsTheStockOfTheFirstWarehouse()
        ' What a site sets up before the dashboard opens (without it the opening stops at a message box): the SKU
        ' image folder, and the reference (102) and other (103) fields its search offers.
        Execute("INSERT INTO config_CustomSetting (Config_Key, Config_Value) SELECT 'DEFAULT_IMAGE_PATH_SKU', '' " &
                "WHERE NOT EXISTS (SELECT 1 FROM config_CustomSetting WHERE Config_Key = 'DEFAULT_IMAGE_PATH_SKU')")
        For Each field In {"102, 'Ref_No1'", "103, 'str5'"}
            Execute("INSERT INTO config_Reference (Process_Id, Field_Name, Description_th, Description_en, Seq) SELECT " & field & ", 'F', 'F', 1 " &
                    "WHERE NOT EXISTS (SELECT 1 FROM config_Reference WHERE Process_Id = " & field.Split(","c)(0) & ")")
        Next

        ' The first warehouse listed (Warehouse_Id order), its room, and two locations: one holding stock, one closed.
        Execute("INSERT INTO ms_Warehouse (Warehouse_Index, Warehouse_Id, Description, status_id) VALUES ('P011WH0000001', '!011', N'Dashboard', 0)")
        Execute("INSERT INTO ms_Room (Room_Index, Warehouse_Index, Room_Id, Description, Seq, status_id) VALUES ('P011RM0000001', 'P011WH0000001', 'R1', N'Room 1', 1, 0)")
        For Each location In {"'P011LC0000001', 'A1', 5, 1", "'P011LC0000002', 'A2', 0, 0"}
            Execute("INSERT INTO ms_Location (Location_Index, Location_Id, Current_Qty, Action_Id, Warehouse_Index, Room, status_id) VALUES (" & location & ", 'P011WH0000001', 'P011RM0000001', 0)")
        Next
        ' The stock on A1: one SKU of one product type and customer.
        Execute("INSERT INTO ms_Product (Product_Index, ProductType_Index, Product_Id, Product_Name_th, Product_Name_en) VALUES ('P011PD0000001', 'P011PT0000001', 'PD1', N'Product', N'Product')")
        Execute("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index, Customer_Index, status_id) VALUES ('P011SK0000001', 'P011-SKU', 'P011PD0000001', 'P011CU0000001', 0)")
        Execute("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Qty_Bal) VALUES ('P011LB0000001', 'P011LC0000001', 'P011SK0000001', 5)")

        Dim warehouses As Integer = -1, stock As DataTable = Nothing, failure As Exception = Nothing
        ' The opening shows its errors in a message box: run it where a stop can't hold the tests.
        Dim opening As New Threading.Thread(
            Sub()
                Try
                    Using frm As New frmVRWH_DashBoard_Print
                        GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                        warehouses = frm.cboWareHouse.Items.Count
                        stock = TryCast(frm.grdProductList.DataSource, DataTable)
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        opening.SetApartmentState(Threading.ApartmentState.STA)
        opening.Start()
        Assert.True(opening.Join(60000), "the dashboard stopped opening (an error message?)")
        Assert.Null(failure)

        Dim db As New DBType_SQLServer
        Assert.Equal(db.DBExeQuery_Scalar("SELECT COUNT(*) FROM ms_Warehouse WHERE status_id <> -1", DBType_SQLServer.eCommandType.Text), warehouses.ToString)
        ' The grid is the last step of the opening: it is bound only when every step before it succeeded.
        Assert.NotNull(stock)
        Assert.Equal({"P011-SKU 5"}, stock.Rows.Cast(Of DataRow).Select(Function(r) r("Sku_Id").ToString & " " & CDbl(r("Qty_Bal")).ToString).ToArray())
    End Sub

    <Fact>
    Public Sub StatusChart_RedrawnForAnotherRoom_ShowsOnlyThatRoomsPercentages()
        Execute("INSERT INTO config_CustomSetting (Config_Key, Config_Value) SELECT 'DEFAULT_IMAGE_PATH_SKU', '' " &
                "WHERE NOT EXISTS (SELECT 1 FROM config_CustomSetting WHERE Config_Key = 'DEFAULT_IMAGE_PATH_SKU')")
        For Each field In {"102, 'Ref_No1'", "103, 'str5'"}
            Execute("INSERT INTO config_Reference (Process_Id, Field_Name, Description_th, Description_en, Seq) SELECT " & field & ", 'F', 'F', 1 " &
                    "WHERE NOT EXISTS (SELECT 1 FROM config_Reference WHERE Process_Id = " & field.Split(","c)(0) & ")")
        Next
        ' A second warehouse with two rooms: the first has two locations, one in use and one empty and closed; the
        ' second has one reserved.
        Execute("INSERT INTO ms_Warehouse (Warehouse_Index, Warehouse_Id, Description, status_id) VALUES ('P011WH0000002', 'P011S', N'Status', 0)")
        For Each room In {"'P011RM0000002', 'R1', N'Room 1', 1", "'P011RM0000003', 'R2', N'Room 2', 2"}
            Execute("INSERT INTO ms_Room (Room_Index, Room_Id, Description, Seq, Warehouse_Index, status_id) VALUES (" & room & ", 'P011WH0000002', 0)")
        Next
        For Each location In {"'P011LC0000003', 'S1', 5, 1, 'P011RM0000002'", "'P011LC0000004', 'S2', 0, 0, 'P011RM0000002'", "'P011LC0000005', 'S3', 0, 2, 'P011RM0000003'"}
            Execute("INSERT INTO ms_Location (Location_Index, Location_Id, Current_Qty, Action_Id, Room, Warehouse_Index, status_id) VALUES (" & location & ", 'P011WH0000002', 0)")
        Next

        Dim labels As String() = Nothing, failure As Exception = Nothing
        Dim opening As New Threading.Thread(
            Sub()
                Try
                    Using frm As New frmVRWH_DashBoard_Print
                        GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                        ' Each room picked redraws the charts.
                        frm.cboWareHouse.SelectedValue = "P011WH0000002"
                        frm.cboRoom.SelectedValue = "P011RM0000003"
                        frm.cboRoom.SelectedValue = "P011RM0000002"
                        Dim chart = DirectCast(frm.Controls.Find("c1Chart_Status", True)(0), C1.Win.C1Chart.C1Chart)
                        labels = chart.ChartLabels.LabelsCollection.Cast(Of C1.Win.C1Chart.Label).Select(Function(l) l.Name & " " & l.Text).ToArray()
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        opening.SetApartmentState(Threading.ApartmentState.STA)
        opening.Start()
        Assert.True(opening.Join(60000), "the dashboard stopped opening (an error message?)")
        Assert.Null(failure)

        ' Used, blocked, free, reserved and shut down, as shares of the first room's two locations.
        Assert.Equal({"Used 50%", "Blocked 0%", "Free 50%", "Reserved 0%", "Shutdown 50%"}, labels)
    End Sub

    ''' <summary>A text label of the layout stored struck out and not underlined shows so on the dashboard.</summary>
    <Fact>
    Public Sub TextLabel_StoredStruckOut_ShowsStruckOutAndNotUnderlined()
        Execute("INSERT INTO ms_Layout (Layout_Index, ControlType, Text, FontName, FontSize, FontUnit, FontGdiCharSet, FontGdiVerticalFont, FontBold, FonrItalic, FontStrikeOut, FontUnderLine, " &
                "FillColor, BackColor, BorderStyle, SizeWidth, SizeHeight, LocationX, LocationY, status_id) VALUES ('P011TL0000001', 'TEXT', 'P011 label', 'Tahoma', 12, '3', 0, 0, 0, 0, 1, 0, -16777216, -1, 0, 100, 30, 10, 10, 0)")
        Dim db As New DBType_SQLServer
        db.SetSQLString = "SELECT * FROM ms_Layout WHERE Layout_Index = 'P011TL0000001'"
        db.EXEC_DataAdapter()
        Using frm As New frmVRWH_DashBoard_Print
            GetType(frmVRWH_DashBoard_Print).GetMethod("CreateText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {db.GetDataTable.Rows(0)})
            Dim font = frm.Controls.Find("pnlWareHouse", True)(0).Controls.OfType(Of Label).Single(Function(l) l.Text = "P011 label").Font
            Assert.Equal("True False", font.Strikeout & " " & font.Underline)
        End Using
    End Sub

End Class
