Imports WMS_STD_Master

''' <summary>Part 015: the report register, the master popups and the master add / edit dialogs.</summary>
<Collection("Database")>
Public Class Part015Tests

    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    <Fact>
    Public Sub ConfigReport_RegisterListUpdateDelete()
        Dim rpt As New config_Report With {.Report_Name = "T015_A", .Report_Group = "G", .Seq = 2, .View_Name = "ms_Plant",
            .DataSet_Name = "ds", .DataTable_Name = "dt", .Report_Path = "a.rpt", .Description = "Report A", .Process_Id = 915, .IsVisible = 1}
        rpt.Insert()
        Dim hidden As New config_Report With {.Report_Name = "T015_B", .Process_Id = 915, .IsVisible = 0, .View_Name = "ms_Plant"}
        hidden.Insert()
        rpt.GetListReportName(915)
        Assert.Equal({"T015_A"}, rpt.DataTable.AsEnumerable.Select(Function(r) r("Report_Name").ToString).ToArray)
        rpt.Description = "Report A2"
        Assert.True(rpt.Update())
        rpt.GetDataConfigReport("T015_A", "")
        Assert.Equal("Report A2", rpt.DataTable.Rows(0)("Description").ToString)
        Assert.True(rpt.Delete())
        Assert.False(rpt.Delete())
        Assert.False(New config_Report With {.Report_Name = "T015_none"}.Update())
    End Sub

    <Fact>
    Public Sub ConfigReport_GetReportInfo_UnknownNameThrows()
        Assert.Throws(Of Exception)(Function() New config_Report().GetReportInfo("T015_missing"))
    End Sub

    <Fact>
    Public Sub ProductPopup_ListsTheCustomersLiveProducts_WithTheCallersCondition()
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index, status_id) VALUES ('T015S1','P1','หนึ่ง','One','T015C1',0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index, status_id) VALUES ('T015S2','P2','สอง','Two','T015C1',0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index, status_id) VALUES ('T015S3','P3','สาม','Three','T015C1',-1)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index, status_id) VALUES ('T015S4','P4','สี่','Four','T015C2',0)")
        Using frm As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, "T015C1")
            Assert.Equal({"P1", "P2"}, frm.GetList("").AsEnumerable.Select(Function(r) r("Sku_Id").ToString).OrderBy(Function(s) s).ToArray)
            Assert.Equal({"P2"}, frm.GetList("Two").AsEnumerable.Select(Function(r) r("Sku_Id").ToString).ToArray)
            frm.ConditionSql = " and  ms_Sku.Sku_Index <> 'T015S1'"
            Assert.Equal({"P2"}, frm.GetList("").AsEnumerable.Select(Function(r) r("Sku_Id").ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub DefinitionPopup_KeepsTheDefinitionsOfTheGivenProcesses()
        Exec("INSERT INTO ms_ItemDefinition (ItemDefinition_Index, ItemDefinition_Id, ItemDefinition_Name, Process_Id) VALUES ('T015D1','D1','x',1)")
        Exec("INSERT INTO ms_ItemDefinition (ItemDefinition_Index, ItemDefinition_Id, ItemDefinition_Name, Process_Id) VALUES ('T015D2','D2','x',2)")
        Exec("INSERT INTO ms_ItemDefinition (ItemDefinition_Index, ItemDefinition_Id, ItemDefinition_Name, Process_Id) VALUES ('T015D4','D4','x',4)")
        Using frm As New frmDefinition_Popup With {.Proces_id = "'1','4'"}
            Assert.Equal({"D1", "D4"}, frm.GetList("D").AsEnumerable.Select(Function(r) r("ItemDefinition_Id").ToString).OrderBy(Function(s) s).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub DriverDialog_AddsEditsAndRefusesAUsedCode()
        Dim index As String
        Using frm As New frmDriver
            frm.Field("Driver_Id").Text = "T015DRV"
            frm.Field("Driver_name").Text = "Somchai"
            Assert.True(frm.SaveRecord())
            Assert.NotEqual("", frm.Driver_Index)
            frm.Field("Driver_name").Text = "Somsak"
            Assert.True(frm.SaveRecord())
            index = frm.Driver_Index
        End Using
        Using edit As New frmDriver With {.SaveType = 1, .Driver_Index = index}
            edit.LoadRecord()
            Assert.Equal("Somsak", edit.Field("Driver_name").Text)
            Assert.False(edit.IsDuplicate("T015DRV"))
        End Using
        Using frm As New frmDriver
            frm.Field("Driver_Id").Text = "T015DRV"
            Assert.True(frm.IsDuplicate("T015DRV"))
        End Using
    End Sub

    <Fact>
    Public Sub MasterList_DeleteHidesTheRow()
        Exec("INSERT INTO ms_Plant (Plant_Index, Plant_Id, Description, status_id) VALUES ('T015P1','T015PL','Plant',0)")
        Using frm As New frmMainPlant
            Assert.Equal(1, frm.GetList("T015PL").Rows.Count)
            frmEdit_Base.DeleteRecord("ms_Plant", "Plant_Index", "T015P1")
            Assert.Equal(0, frm.GetList("T015PL").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MainMenuUser_AddsAUserWhoCanSignIn_AndAnEmptyPasswordKeepsTheOldOne()
        Using frm As New frmUser
            frm.LoadRecord()
            frm.Controls("txtUserName").Text = "t015user"
            frm.Controls("txtFullName").Text = "Test User"
            frm.Controls("txtPassword").Text = "pw015"
            Assert.True(frm.SaveRecord())
        End Using
        Assert.True(New WMS_Site_IXLANOR_RM.frmLogin1().CheckLogin("t015user", "pw015"))
        Dim index As String = W_Module.WV_User_Index
        Using edit As New frmUser With {.SaveType = 1, .User_Index = index}
            edit.LoadRecord()
            Assert.Equal("Test User", edit.Controls("txtFullName").Text)
            edit.Controls("txtFullName").Text = "Renamed"
            Assert.True(edit.SaveRecord())
        End Using
        Assert.True(New WMS_Site_IXLANOR_RM.frmLogin1().CheckLogin("t015user", "pw015"))
        Assert.False(New WMS_Site_IXLANOR_RM.frmLogin1().CheckLogin("t015user", ""))
    End Sub

    <Fact>
    Public Sub PackageDialog_AProductsOwnUnitStaysWithTheProduct_OutOfTheMainList()
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Customer_Index, status_id) VALUES ('T015S5','P5','ห้า','T015C1',0)")
        Using frm As New frmPackage With {.isItem_Package = 1, .Sku_Index = "T015S5"}
            frm.Field("Package_Id").Text = "T015PK_B"
            Assert.True(frm.SaveRecord())
        End Using
        Using frm As New frmPackage
            frm.Field("Package_Id").Text = "T015PK_A"
            Assert.True(frm.SaveRecord())
        End Using
        Using frm As New frmMainPackage
            Assert.Equal({"T015PK_A"}, frm.GetList("T015PK").AsEnumerable.Select(Function(r) r("Package_Id").ToString).ToArray)
        End Using
        Dim own As New WMS_STD_Master_Datalayer.ms_Package
        own.GetItemPackage_Search("T015S5", 1, "")
        Assert.Equal({"T015PK_B"}, own.DataTable.AsEnumerable.Select(Function(r) r("Package_Id").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub CustomerScreens_OpenWithTheirIcons()
        For Each frm As Form In New Form() {New frmCustomer_Des, New frmDistributionCenter, New frmCustomer_Shipping_Location,
                                             New frmCustomer_Shipping_Location_V2, New frmCustomer_Receive_Location}
            Using frm
                Assert.NotNull(frm.Icon)
            End Using
        Next
    End Sub
    <Fact>
    Public Sub ZoneSystemConfig_MovesAConditionDownAndSavesTheNewOrder()
        Dim messages As New List(Of String)
        Try
            Using frm As New frmZoneSystemConfig, closer As New Timer With {.Interval = 200}
                frm.Show()
                Dim grd = CType(frm.Controls.Find("grdCondition", True)(0), DataGridView)
                grd.Rows(0).Selected = True
                CType(frm.Controls.Find("btnDown", True)(0), Button).PerformClick()
                ' Save confirms with a message box: a timer in its loop notes and closes it.
                AddHandler closer.Tick, Sub()
                                            For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm).ToList
                                                messages.Add(box.Text)
                                                box.Close()
                                            Next
                                        End Sub
                closer.Start()
                CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
            End Using
            Dim db As New DBType_SQLServer
            db.SetSQLString = "SELECT TableName FROM config_ZoneSystem ORDER BY Seq"
            db.EXEC_DataAdapter()
            Assert.Equal({"tb_Zone_Customer", "tb_Zone_SKU"}, db.GetDataTable.Rows.Cast(Of DataRow).Take(2).Select(Function(r) CStr(r(0))))
            Assert.Single(messages)
        Finally
            Exec("UPDATE config_ZoneSystem SET Seq = CAST(RIGHT(ZoneSystem_Index, 1) AS INT)")
        End Try
    End Sub

    <Fact>
    Public Sub PermissionScreen_OpensOnTheSeededWarehouseWithEveryMenuItem()
        Dim messages As New List(Of String)
        Using frm As New frmMainAuthority, closer As New Timer With {.Interval = 200}
            ' A load error shows a message box: a timer in its loop notes and closes it.
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm).ToList
                                            messages.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            frm.Show()
            Assert.Empty(messages)
            Assert.Equal("1", CType(frm.Controls.Find("cboWarehouse", True)(0), ComboBox).SelectedValue.ToString)
            Assert.True(CType(frm.Controls.Find("grdMenu", True)(0), DataGridView).Rows.Count > 200)
        End Using
    End Sub

End Class
