' Exercises the sign-in, the main window and the screens and data layers behind its menu against a
' shared SQL Server database, and two import paths against a PostgreSQL interface table.
' CheckLogin stores the signed-in user and group in W_Module's shared fields, so most tests sign
' in first and the forms read that state when they open. Forms run on a background
' single-threaded-apartment thread that the test joins with a timeout, so a message box that
' nobody closes fails the test instead of hanging it. Windows Forms timers on that thread close
' modal dialogs, and reflection reaches the forms' non-public controls and handlers. Seeded rows
' carry GUID- or tick-based keys so they cannot collide with rows left by earlier runs.
Imports System.Windows.Forms
Imports WMS_Site_IXLANOR_RM

''' <summary>Part 007, the program: signing in, then the main menu the signed-in group may use.</summary>
<Collection("Database")>
Public Class Part007Tests
    ''' <summary>
    ''' Group index that the seeded admin user receives at sign-in (asserted in the first test);
    ''' SetEnable changes permission rows for this group only.
    ''' </summary>
    Private Const AdminGroup As String = "0010000000000"

    ''' <summary>
    ''' Signing in as the seeded user must return True and fill W_Module with the user's index, name
    ''' and group.
    ''' </summary>
    <Fact>
    Public Sub Login_AcceptsTheSeededUser_AndHoldsItInW_Module()
        ' Cleared first so the assertion proves CheckLogin wrote the index, rather than an earlier
        ' test having left it there.
        W_Module.WV_User_Index = ""
        Dim login As New frmLogin1
        Assert.True(login.CheckLogin("admin", "admin"))
        Assert.Equal("0010000000001", W_Module.WV_User_Index)
        Assert.Equal("admin", W_Module.WV_UserName)
        Assert.Equal(AdminGroup, W_Module.WV_GroupUser_Index)
    End Sub

    ''' <summary>
    ''' A wrong password and an unknown user name must both be refused.
    ''' </summary>
    <Fact>
    Public Sub Login_RefusesAWrongPassword_AndLeavesW_ModuleAsItWas()
        W_Module.WV_User_Index = ""
        Dim login As New frmLogin1
        Assert.False(login.CheckLogin("admin", "wrong"))
        Assert.False(login.CheckLogin("nobody", "admin"))
        ' Still empty after two refusals, so a failed sign-in stores no partial user state.
        Assert.Equal("", W_Module.WV_User_Index)
    End Sub

    ''' <summary>
    ''' Turns one menu row off for the admin group, opens frmMain and checks that only that item
    ''' comes up disabled. The row is switched back in the Finally block even when an assertion
    ''' fails.
    ''' </summary>
    <Fact>
    Public Sub MainMenu_FollowsTheSignedInGroupsPermissions()
        ' The menu is built for the group that CheckLogin leaves in W_Module, so the sign-in must
        ' come before the form is created.
        Assert.True(New frmLogin1().CheckLogin("admin", "admin"))
        SetEnable("mnuReports", False)
        Try
            ' Declared outside the thread's lambda so the items it finds can be read back after
            ' Join.
            Dim reports As ToolStripItem = Nothing, job As ToolStripItem = Nothing
            ' frmMain's opening shows its errors in a message box: run it where a stop can't hold the tests.
            Dim opening As New Threading.Thread(
                Sub()
                    Using frm As New frmMain
                        ' Form.OnLoad is protected, so invoking it through reflection raises the
                        ' Load handlers without ever showing the form.
                        GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                        ' Items(name) looks up top-level items by their Name key; the references
                        ' are kept and read after the thread ends.
                        reports = frm.MainMenuStrip.Items("mnuReports")
                        job = frm.MainMenuStrip.Items("mnuJob")
                    End Using
                End Sub) With {.IsBackground = True}
            ' Windows Forms expects a single-threaded apartment, and a new thread defaults to a
            ' multithreaded one.
            opening.SetApartmentState(Threading.ApartmentState.STA)
            opening.Start()
            ' Join returns False after 60 seconds if a message box is still waiting on that
            ' thread; IsBackground then lets the test process exit without it.
            Assert.True(opening.Join(60000), "frmMain stopped opening (an error message?)")
            Assert.False(reports.Enabled)
            ' mnuJob's row was not changed, so it must stay enabled. This shows that the disabled
            ' row affects only its own item.
            Assert.True(job.Enabled)
        Finally
            SetEnable("mnuReports", True)
        End Try
    End Sub

    ''' <summary>
    ''' Even with its permission row switched off, tsmi_ShortcutMenu must come up enabled.
    ''' </summary>
    <Fact>
    Public Sub MainMenu_KeepsTheShortcutMenuItemEnabled_WithoutAnEnabledRow()
        Assert.True(New frmLogin1().CheckLogin("admin", "admin"))
        SetEnable("tsmi_ShortcutMenu", False)
        Try
            Dim enabled As Boolean = False
            Dim opening As New Threading.Thread(
                Sub()
                    Using frm As New frmMain
                        GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                        ' Read inside the Using block, before the form and its menu are disposed.
                        enabled = frm.MainMenuStrip.Items("tsmi_ShortcutMenu").Enabled
                    End Using
                End Sub) With {.IsBackground = True}
            opening.SetApartmentState(Threading.ApartmentState.STA)
            opening.Start()
            Assert.True(opening.Join(60000), "frmMain stopped opening (an error message?)")
            Assert.True(enabled)
        Finally
            SetEnable("tsmi_ShortcutMenu", True)
        End Try
    End Sub

    ''' <summary>
    ''' Visibility comes from the data layer alone; no form is opened. Select returns the matching
    ''' rows, and (0) throws if an item has no row for the group, which fails the test.
    ''' </summary>
    <Fact>
    Public Sub ReportsItemsWithNoScreen_ShipHidden_TheJoinedOnesShown()
        Dim menu As New WMS_STD_Master_Datalayer.se_menuItem_Setting(WMS_STD_Master_Datalayer.se_menuItem_Setting.enuOperation_Type.SEARCH)
        menu.SelectAllMenuByGroup(AdminGroup)
        ' The Visible frmMain's Internal_Enable_Menu gives each item.
        Assert.False(CBool(menu.DataTable.Select("menuItem_Name = 'mnuReports_Bonded2'")(0)("Visible")))
        Assert.True(CBool(menu.DataTable.Select("menuItem_Name = 'mnuReports_Withdraw_SummaryPicking'")(0)("Visible")))
    End Sub

    ''' <summary>
    ''' Clicks each menu item in turn on one hidden frmMain and records the type of the form it
    ''' opened. That form is found either as a visible modal dialog or as an MDI child.
    ''' </summary>
    <Fact>
    Public Sub MenuItems_OfLandedParts_OpenTheirForms()
        Assert.True(New frmLogin1().CheckLogin("admin", "admin"))
        ' Menu item -> the form it opens: basic data and settings (015, modal dialogs), a report (006, MDI child), the sales-order list (MDI child).
        Dim expected As New Dictionary(Of String, Type) From {
            {"mnuBasicData_Department", GetType(WMS_STD_Master.frmMainDepartment)},
            {"mnuBasicData_Transport_VehicleType", GetType(WMS_STD_Master.frmMasterVehicleType)},
            {"mnuSetting_User", GetType(WMS_STD_Master.frmMainUser)},
            {"mnuSetting_GeneralSetup1", GetType(WMS_STD_Master.frmZoneSystemConfig)},
            {"mnuReports_PO_SummaryPO", GetType(WMS_Report_Site.frmPurchaseOrderSummay)},
            {"mnuOrdering_SalesOrder", GetType(frmSoView_Update)}}
        ' Item name to the form type actually seen; the value stays Nothing when no matching form
        ' appeared.
        Dim opened As New Dictionary(Of String, Type)
        ' An exception thrown on the worker thread would never reach xUnit, so it is kept here and
        ' asserted Null after Join.
        Dim failure As Exception = Nothing
        Dim clicking As New Threading.Thread(
            Sub()
                Try
                Using frm As New frmMain
                    For Each item In expected
                        Dim seen As Type = Nothing
                        ' A modal dialog holds the click until it closes: a timer in its loop notes and closes it.
                        Using t As New Timer With {.Interval = 100}
                            AddHandler t.Tick, Sub()
                                                   ' ToArray takes a snapshot, because closing a form
                                                   ' changes OpenForms during the loop.
                                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                       ' Setting DialogResult on a modal form ends its
                                                       ' ShowDialog, which releases the PerformClick below.
                                                       ' Only a visible form of the expected type is
                                                       ' recorded.
                                                       If f.GetType() Is item.Value AndAlso f.Visible Then seen = f.GetType() : f.DialogResult = DialogResult.Cancel
                                                   Next
                                               End Sub
                            t.Start()
                            ' The menu items are designer-generated non-public properties of
                            ' frmMain. PerformClick runs the Click handler synchronously and
                            ' returns once a dialog has closed or a child window has been added.
                            CType(GetType(frmMain).GetProperty(item.Key, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), ToolStripMenuItem).PerformClick()
                        End Using
                        ' Items that open MDI children return at once with the child still open;
                        ' it is found here.
                        For Each child In frm.MdiChildren
                            If child.GetType() Is item.Value Then seen = child.GetType()
                        Next
                        ' A Nothing stored here makes the comparison at the end fail and name the
                        ' type that never appeared.
                        opened(item.Key) = seen
                    Next
                End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        clicking.SetApartmentState(Threading.ApartmentState.STA)
        clicking.Start()
        ' 120 seconds instead of 60, because six forms are opened one after another.
        Assert.True(clicking.Join(120000), "a menu item's form stopped (an error message?)")
        Assert.Null(failure)
        For Each item In expected
            Assert.Equal(item.Value, opened(item.Key))
        Next
    End Sub

    ''' <summary>
    ''' The stock-difference item opens frmOrderView. Its New button must open the receiving form
    ''' modally with chkReceiveType both visible and ticked.
    ''' </summary>
    <Fact>
    Public Sub StockDifferenceMenu_OpensReceivingWithItsAdjustBoxTicked()
        Assert.True(New frmLogin1().CheckLogin("admin", "admin"))
        Dim ticked As Boolean = False
        Dim failure As Exception = Nothing
        Dim clicking As New Threading.Thread(
            Sub()
                Try
                    Using frm As New frmMain, t As New Timer With {.Interval = 200}
                        ' The click adds frmOrderView as an MDI child; Single throws unless
                        ' exactly one is open.
                        CType(GetType(frmMain).GetProperty("mnuJob_OrderStock", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), ToolStripMenuItem).PerformClick()
                        Dim list = frm.MdiChildren.OfType(Of frmOrderView).Single
                        ' New opens the receiving form modally: a timer in its loop closes the messages of an empty
                        ' master list, then notes the form's box and closes it.
                        AddHandler t.Tick, Sub()
                                               ' Only modal forms count: the receiving form and any
                                               ' message boxes it raises.
                                               Dim open = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToArray()
                                               Dim message = open.FirstOrDefault(Function(x) TypeOf x IsNot WMS_ZENVERO_Receive.frmDeposit_WMS)
                                               ' Any modal form that is not the receiving form is
                                               ' treated as a message and closed. Return skips the
                                               ' check for this tick, so the form is inspected only
                                               ' on a tick when no message is left.
                                               If message IsNot Nothing Then message.Close() : Return
                                               For Each f In open
                                                   Dim box = CType(f.Controls.Find("chkReceiveType", True)(0), CheckBox)
                                                   ' Both conditions are needed: a ticked box that is
                                                   ' hidden still fails the test.
                                                   ticked = box.Visible AndAlso box.Checked
                                                   f.Close()
                                               Next
                                           End Sub
                        t.Start()
                        ' The list is not on screen (frmMain is not shown), so its New button is pressed by its handler.
                        GetType(WMS_STD_Master.frmDocumentList_Base).GetMethod("btnAdd_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {Nothing, EventArgs.Empty})
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        clicking.SetApartmentState(Threading.ApartmentState.STA)
        clicking.Start()
        Assert.True(clicking.Join(120000), "the receiving form stopped (an error message?)")
        Assert.Null(failure)
        Assert.True(ticked)
    End Sub

    ''' <summary>
    ''' Posts an ownership transfer of 4 of a balance's 10 units from one customer to another. The
    ''' source balance must keep 6 under the old customer, and a split-off row must hold 4 under the
    ''' new one (10 − 4 = 6).
    ''' </summary>
    <Fact>
    Public Sub TransferOwner_PostsASavedTransfer_SplittingOffThePartThatChangesOwner()
        ' "O" plus 12 hex characters gives 13, the width of the index columns and parameters.
        Dim balance As String = "O" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Dim db As New DBType_SQLServer
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = balance
        db.SetSQLString = "INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Customer_Index, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal) " &
                          "VALUES (@LocationBalance_Index, '0010000000005', '0010000000007', '0010000000001', 10, 20, 1, 10)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim header As New WMS_STD_TMM_Transfer_Datalayer.tb_TransferOwner With {
            .TransferOwner_No = "TO-" & balance, .TransferOwner_Date = Today, .Customer_Index = "0010000000001",
            .New_Customer_Index = "0010000000002", .DocumentType_Index = "0010000000043"}
        ' The line's own index equals the balance index, so the query below can find it by @From.
        ' To_LocationBalance_Index starts at the source balance too.
        Dim line As New WMS_STD_TMM_Transfer_Datalayer.tb_TransferOwnerLocation_Update With {
            .TransferOwnerLocation_Index = balance, .From_LocationBalance_Index = balance, .To_LocationBalance_Index = balance,
            .Total_Qty = 4, .Item_Qty = 4, .Weight = 8, .Volume = 0.4, .Status = 1, .Plan_Process = -9,
            .MfgDate = Today, .ExpDate = Today}
        Dim posting As New TransferOwnerTransaction_Update
        ' The saved transfer's index; an empty string means nothing was saved.
        Dim transfer As String = posting.SaveTransferOwner(header, {line})
        Assert.NotEqual("", transfer)
        ' Posting is a separate call on the saved transfer's index.
        posting.TranOwner(transfer)

        Dim rows As New DBType_SQLServer
        rows.SQLServerCommand.Parameters.Clear()
        rows.SQLServerCommand.Parameters.Add("@From", SqlDbType.VarChar, 13).Value = balance
        ' Returns the source row plus whichever row the transfer line's To_LocationBalance_Index
        ' names after posting. If posting had left that index on the source, both conditions would
        ' match one row and the count would be 1, not 2.
        rows.SetSQLString = "SELECT LocationBalance_Index, Customer_Index, Qty_Bal FROM tb_LocationBalance WHERE LocationBalance_Index = @From " &
                            "OR LocationBalance_Index IN (SELECT To_LocationBalance_Index FROM tb_TransferOwnerLocation WHERE TransferOwnerLocation_Index = @From)"
        rows.EXEC_DataAdapter()
        Dim stock As DataTable = rows.GetDataTable
        Assert.Equal(2, stock.Rows.Count)
        For Each r As DataRow In stock.Rows
            Dim source As Boolean = r("LocationBalance_Index").ToString = balance
            Assert.Equal(If(source, "0010000000001", "0010000000002"), r("Customer_Index").ToString)
            ' Source row: 10 − 4 = 6 under the old customer; split-off row: 4 under the new
            ' customer.
            Assert.Equal(If(source, 6.0, 4.0), CDbl(r("Qty_Bal")))
        Next
    End Sub

    ''' <summary>frmExpire.CheckExpiredItem: stock on hand expired up to today is listed, stock expiring later is not.</summary>
    <Fact>
    Public Sub ExpireWarning_ListsTheExpiredBalance_NotTheOneExpiringLater()
        ' "X" plus 10 characters plus the E/F prefix gives 12, within the 13-character index; the
        ' same value also goes into Tag_No.
        Dim tag As String = "X" & Guid.NewGuid().ToString("N").Substring(0, 10)
        ' One balance expired yesterday and one expires in five days, both with stock on hand.
        For Each b In {New With {.Key = "E", .Exp = Today.AddDays(-1)}, New With {.Key = "F", .Exp = Today.AddDays(5)}}
            Dim db As New DBType_SQLServer
            db.SQLServerCommand.Parameters.Clear()
            db.SQLServerCommand.Parameters.Add("@Index", SqlDbType.VarChar, 13).Value = b.Key & tag
            db.SQLServerCommand.Parameters.Add("@Exp", SqlDbType.DateTime).Value = b.Exp
            db.SetSQLString = "INSERT INTO tb_LocationBalance (LocationBalance_Index, Tag_No, Location_Index, Sku_Index, Customer_Index, Qty_Bal, Exp_Date) " &
                              "VALUES (@Index, @Index, '0010000000005', '0010000000007', '0010000000001', 3, @Exp)"
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Using frm As New frmExpire
            Assert.True(frm.CheckExpiredItem())
            ' The rows found are kept in the private field _dtExpired, read here through
            ' reflection.
            Dim listed = CType(GetType(frmExpire).GetField("_dtExpired", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), DataTable).
                AsEnumerable().Select(Function(r) r("Tag_No").ToString).ToList()
            Assert.Contains("E" & tag, listed)
            Assert.DoesNotContain("F" & tag, listed)
        End Using
    End Sub

    ''' <summary>frmOrderView and frmWithdrawAssetView_Update list the documents dated within the chosen range only.</summary>
    <Fact>
    Public Sub DocumentLists_ShowOnlyTheDocumentsInTheDateRange()
        ' 11 characters plus the I/O prefix stays within the 13-character index.
        Dim key As String = Guid.NewGuid().ToString("N").Substring(0, 11)
        ' "I" is dated on the last day of the range set below; "O" is dated ten days after it.
        ' Each gets both an order row and a withdraw row with the same index.
        For Each d In {New With {.Key = "I", .Day = New Date(2019, 6, 10)}, New With {.Key = "O", .Day = New Date(2019, 6, 20)}}
            Dim db As New DBType_SQLServer
            db.SQLServerCommand.Parameters.Clear()
            db.SQLServerCommand.Parameters.Add("@Index", SqlDbType.VarChar, 13).Value = d.Key & key
            db.SQLServerCommand.Parameters.Add("@Day", SqlDbType.DateTime).Value = d.Day
            db.SetSQLString = "INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index, Status) VALUES (@Index, @Index, @Day, '0010000000001', 1); " &
                              "INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, Status) VALUES (@Index, @Index, @Day, '0010000000001', 1)"
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Both anonymous instances have the same property names and types, so they share one type
        ' and can form one array. The CType to Form makes the two Form properties agree.
        For Each list In {New With {.Form = CType(New frmOrderView, Form), .Show = "ShowList", .Grid = "grdList", .No = "Order_No"},
                          New With {.Form = CType(New frmWithdrawAssetView_Update, Form), .Show = "ShowList", .Grid = "grdList", .No = "Withdraw_No"}}
            Using frm As Form = list.Form
                Dim t As Type = frm.GetType()
                FormControl(Of DateTimePicker)(frm, "dtpFrom").Value = New Date(2019, 6, 9)
                ' The range runs from the day before "I" to I's own day, so including "I" shows
                ' that the end day is inclusive.
                FormControl(Of DateTimePicker)(frm, "dtpTo").Value = New Date(2019, 6, 10)
                t.GetMethod(list.Show, flags).Invoke(frm, Nothing)
                ' The grid's DataSource is expected to be a DataTable; anything else makes the
                ' cast throw.
                Dim shown = CType(FormControl(Of DataGridView)(frm, list.Grid).DataSource, DataTable).
                    AsEnumerable().Select(Function(r) r(list.No).ToString).ToList()
                Assert.Contains("I" & key, shown)
                Assert.DoesNotContain("O" & key, shown)
            End Using
        Next
    End Sub

    ''' <summary>frmAlert_Online lists today's open ASNs and sales orders, not a closed one.</summary>
    <Fact>
    Public Sub AlertOnline_ListsTodaysOpenAsnAndSalesOrder()
        ' One ASN and one sales order share the "A" index and are open (status 1). A second sales
        ' order under "C" has status 3 and must be left out.
        Dim key As String = Guid.NewGuid().ToString("N").Substring(0, 11)
        Dim db As New DBType_SQLServer
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.Add("@Open", SqlDbType.VarChar, 13).Value = "A" & key
        db.SQLServerCommand.Parameters.Add("@Closed", SqlDbType.VarChar, 13).Value = "C" & key
        ' Nine in the morning of today, so each document falls on today's date whatever time the
        ' test runs.
        db.SQLServerCommand.Parameters.Add("@Now", SqlDbType.DateTime).Value = Today.AddHours(9)
        db.SetSQLString = "INSERT INTO tb_AdvanceShipNotice (AdvanceShipNotice_Index, AdvanceShipNotice_No, AdvanceShipNotice_Date, Customer_Index, Status) VALUES (@Open, @Open, @Now, '0010000000001', 1); " &
                          "INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, SalesOrder_Date, Customer_Index, Status) VALUES (@Open, @Open, @Now, '0010000000001', 1); " &
                          "INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, SalesOrder_Date, Customer_Index, Status) VALUES (@Closed, @Closed, @Now, '0010000000001', 3)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim asn As List(Of String) = Nothing, so As List(Of String) = Nothing
        Dim opening As New Threading.Thread(
            Sub()
                Using frm As New frmAlert_Online
                    ' Load is raised through the protected OnLoad on an STA thread, as in the
                    ' main-window tests, so any error box cannot stall the run.
                    GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                    asn = CType(FormControl(Of DataGridView)(frm, "grdASN").DataSource, DataTable).AsEnumerable().Select(Function(r) r("AdvanceShipNotice_No").ToString).ToList()
                    so = CType(FormControl(Of DataGridView)(frm, "grdSO").DataSource, DataTable).AsEnumerable().Select(Function(r) r("SalesOrder_No").ToString).ToList()
                End Using
            End Sub) With {.IsBackground = True}
        opening.SetApartmentState(Threading.ApartmentState.STA)
        opening.Start()
        Assert.True(opening.Join(60000), "frmAlert_Online stopped opening (an error message?)")
        Assert.Contains("A" & key, asn)
        Assert.Contains("A" & key, so)
        Assert.DoesNotContain("C" & key, so)
    End Sub

    ''' <summary>frmSO_Update: Save stores a new order with its line through SOTransaction, and the form reads the line back.</summary>
    <Fact>
    Public Sub SalesOrderEntry_SavesANewOrderWithItsLine()
        ' "S" plus 10 characters; the key serves as SKU index and SKU id, and "SO-" plus the key
        ' is the order number.
        Dim key As String = "S" & Guid.NewGuid().ToString("N").Substring(0, 10)
        Dim db As New DBType_SQLServer
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.Add("@Sku", SqlDbType.VarChar, 13).Value = key
        db.SetSQLString = "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index, Customer_Index, status_id) VALUES (@Sku, @Sku, N'SO item', '0010000000001', '0010000000001', 0)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim captions As New List(Of String), failure As Exception = Nothing
        Dim saved As String = "", lines As New List(Of String)
        Dim saving As New Threading.Thread(
            Sub()
                Try
                    ' The operation type is set before Load so the form opens in add-new mode.
                    Using frm As New frmSO_Update With {.objStatus = frmSO_Update.enuOperation_Type.ADDNEW}
                        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                        GetType(Form).GetMethod("OnLoad", flags).Invoke(frm, {EventArgs.Empty})
                        ' The customer is set straight into the private field instead of through
                        ' the form's customer picker.
                        GetType(frmSO_Update).GetField("_Customer_Index", flags).SetValue(frm, "0010000000001")
                        FormControl(Of TextBox)(frm, "txtSO_No").Text = "SO-" & key
                        ' Rows.Add returns the index of the added row, used for the next two cell
                        ' writes.
                        Dim i As Integer = FormControl(Of DataGridView)(frm, "grdSOItem").Rows.Add()
                        FormControl(Of DataGridView)(frm, "grdSOItem").Rows(i).Cells("Col_SKU_ID").Value = key
                        FormControl(Of DataGridView)(frm, "grdSOItem").Rows(i).Cells("Col_Qty").Value = 4
                        ' The save ends with a message box: a timer notes its caption and closes it.
                        Using t As New Timer With {.Interval = 100}
                            AddHandler t.Tick, Sub()
                                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                       ' Every visible form other than the order form is
                                                       ' treated as a message: its caption is noted and it
                                                       ' is closed.
                                                       If f IsNot frm AndAlso f.Visible Then captions.Add(f.Text) : f.Close()
                                                   Next
                                               End Sub
                            t.Start()
                            GetType(frmSO_Update).GetMethod("btnSave_Click", flags).Invoke(frm, {FormControl(Of Button)(frm, "btnSave"), EventArgs.Empty})
                        End Using
                        ' The index the save assigned, used for the database check after the
                        ' thread ends.
                        saved = frm.SalesOrder_Index
                        For Each row As DataGridViewRow In FormControl(Of DataGridView)(frm, "grdSOItem").Rows
                            ' IsNewRow skips the grid's empty placeholder row. Each real line
                            ' becomes "sku|qty", for example the key followed by "|4".
                            If Not row.IsNewRow Then lines.Add(row.Cells("Col_SKU_ID").Value & "|" & row.Cells("Col_Qty").Value)
                        Next
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        saving.SetApartmentState(Threading.ApartmentState.STA)
        saving.Start()
        Assert.True(saving.Join(60000), "frmSO_Update stopped saving")
        Assert.Null(failure)
        ' Exactly one message, captioned "Information", so the save raised no second box.
        Assert.Equal({"Information"}, captions)
        Assert.Equal({key & "|4"}, lines)
        Dim check As New DBType_SQLServer
        check.SQLServerCommand.Parameters.Clear()
        check.SQLServerCommand.Parameters.Add("@Index", SqlDbType.VarChar, 13).Value = saved
        check.SetSQLString = "SELECT SalesOrder_No FROM tb_SalesOrder WHERE SalesOrder_Index = @Index"
        check.EXEC_DataAdapter()
        ' Confirms the saved index points at a stored order that carries the typed number.
        Assert.Equal("SO-" & key, check.GetDataTable.Rows(0)("SalesOrder_No").ToString)
    End Sub

    ''' <summary>A form's Friend control by name.</summary>
    Private Shared Function FormControl(Of T)(frm As Form, name As String) As T
        ' Designer controls are non-public properties, so they are read by name through
        ' reflection. A wrong name returns Nothing from GetProperty and throws on GetValue, and a
        ' wrong T makes CType throw.
        Return CType(frm.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), T)
    End Function

    ''' <summary>
    ''' Sets the Enable flag on the admin group's permission row for each menu item with the given
    ''' name; used to switch one item off and back on around a test.
    ''' </summary>
    Private Shared Sub SetEnable(menuName As String, enable As Boolean)
        Dim db As New DBType_SQLServer
        ' Parameters are cleared first so that only the three parameters the UPDATE names are
        ' sent.
        With db.SQLServerCommand.Parameters
            .Clear()
            .Add("@Enable", SqlDbType.Bit).Value = enable
            .Add("@group_index", SqlDbType.VarChar, 13).Value = AdminGroup
            .Add("@menuItem_Name", SqlDbType.VarChar, 255).Value = menuName
        End With
        db.SetSQLString = "UPDATE se_menuItem_Setting SET Enable = @Enable WHERE group_index = @group_index " &
                          "AND menuItem_index IN (SELECT menuItem_index FROM se_menuItem WHERE menuItem_Name = @menuItem_Name)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub
    ''' <summary>frmImportInvoice's lookup by invoice number: clsPostgreSQL reads the interface view .ci/postgres serves.</summary>
    <Fact>
    Public Sub ImportInvoice_ReadsTheInvoiceFromThePostgreSQLInterfaceView()
        ' The tick count makes a number no earlier run used.
        Dim invoiceNo As String = "IV-T" & DateTime.Now.Ticks
        Using cn As New Npgsql.NpgsqlConnection(Configuration.ConfigurationManager.AppSettings("ConnectionString_PostgreSQL"))
            cn.Open()
            ' The interface row is written straight into PostgreSQL with Npgsql, as the ERP side
            ' would write it.
            Using cmd As New Npgsql.NpgsqlCommand("INSERT INTO interface_so (Owner_ID, Invoice_No, Sales_Order_No, Seq_Item, SKU_ID, Qty) VALUES ('OW1', @inv, 'SO-1', 1, 'SKU-1', 5)", cn)
                cmd.Parameters.AddWithValue("inv", invoiceNo)
                cmd.ExecuteNonQuery()
            End Using
            ' The Finally block deletes the inserted row from the shared interface table even when
            ' an assertion fails.
            Try
                ' GetDataIV_Datatable takes a condition fragment that starts with AND; here it
                ' narrows the read to this invoice.
                Dim dt As DataTable = New clsPostgreSQL().GetDataIV_Datatable(String.Format(" AND Invoice_No ='{0}' ", invoiceNo))
                Assert.Equal(1, dt.Rows.Count)
                Assert.Equal("SO-1", dt.Rows(0)("Sales_Order_No"))
                ' CDec compares the quantity as a Decimal, whatever numeric type the provider
                ' returns.
                Assert.Equal(5D, CDec(dt.Rows(0)("Qty")))
            Finally
                Using cmd As New Npgsql.NpgsqlCommand("DELETE FROM interface_so WHERE Invoice_No = @inv", cn)
                    cmd.Parameters.AddWithValue("inv", invoiceNo)
                    cmd.ExecuteNonQuery()
                End Using
            End Try
        End Using
    End Sub

    ''' <summary>frmImportInvoice's import by date takes an invoice of the end day's last minute too (the interface
    ''' log tmp_InterfaceSO gets its line before the orders are made).</summary>
    <Fact>
    Public Sub ImportInvoice_ByDate_TakesAnInvoiceOfTheEndDaysLastMinute()
        ' The invoice is stamped 15 seconds before the end day's midnight. Start and end are both
        ' set to that day, so the import finds it only if the end day's whole span counts, not
        ' just its first instant.
        Dim invoiceNo As String = "IV-E" & DateTime.Now.Ticks
        Using cn As New Npgsql.NpgsqlConnection(Configuration.ConfigurationManager.AppSettings("ConnectionString_PostgreSQL"))
            cn.Open()
            Using cmd As New Npgsql.NpgsqlCommand("INSERT INTO interface_so (Owner_ID, Invoice_No, Sales_Order_No, dateinvoiced, Seq_Item, SKU_ID, Qty) VALUES ('OW1', @inv, 'SO-1', '2029-02-13 23:59:45', 1, 'SKU-1', 5)", cn)
                cmd.Parameters.AddWithValue("inv", invoiceNo)
                cmd.ExecuteNonQuery()
            End Using
            Try
                Using frm As New frmImportInvoice
                    FormControl(Of DateTimePicker)(frm, "dtpStart").Value = New Date(2029, 2, 13)
                    FormControl(Of DateTimePicker)(frm, "dtpEnd").Value = New Date(2029, 2, 13)
                    ' Chooses the rdbDelivery option before the import.
                    FormControl(Of RadioButton)(frm, "rdbDelivery").Checked = True
                    ' btnImport_Click runs inside Part015MasterDataTests.ClosingMessages with the
                    ' form as its first argument.
                    Part015MasterDataTests.ClosingMessages(frm, Sub() GetType(frmImportInvoice).GetMethod("btnImport_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty}))
                End Using
                ' Exactly one tmp_InterfaceSO row for the invoice shows that it was taken.
                Assert.Equal("1", Part030Tests.Scalar("SELECT COUNT(*) FROM tmp_InterfaceSO WHERE Invoice_No = '" & invoiceNo & "'"))
            Finally
                Using cmd As New Npgsql.NpgsqlCommand("DELETE FROM interface_so WHERE Invoice_No = @inv", cn)
                    cmd.Parameters.AddWithValue("inv", invoiceNo)
                    cmd.ExecuteNonQuery()
                End Using
            End Try
        End Using
    End Sub

    ''' <summary>The invoice import (frmImportInvoice, from the sales-order list): a line with no Qty is skipped, and the
    ''' invoice's other lines still make its sales order.</summary>
    <Fact>
    Public Sub ImportInvoice_SkipsALineWithNoQty_AndImportsTheOtherLines()
        ' Three lines of one invoice with quantities 5, NULL and 7. The NULL line must be skipped,
        ' and the order must hold 2 lines totalling 5 + 7 = 12.
        Dim invoiceNo As String = "IV-Q" & DateTime.Now.Ticks
        ' "Q" plus 12 characters fills the 13-character SKU index; an SKU row is needed so the
        ' imported lines resolve.
        Dim sku As String = "Q" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Part030Tests.Scalar("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index, Customer_Index, status_id) VALUES ('" & sku & "', '" & sku & "', N'Import item', '0010000000001', '0010000000001', 0)")
        Using cn As New Npgsql.NpgsqlConnection(Configuration.ConfigurationManager.AppSettings("ConnectionString_PostgreSQL"))
            cn.Open()
            Using cmd As New Npgsql.NpgsqlCommand("INSERT INTO interface_so (Owner_ID, Invoice_No, Sales_Order_No, dateinvoiced, Seq_Item, SKU_ID, Qty, Creator_By) VALUES " &
                                                  "('OW1', @inv, 'SO-1', now(), 1, @sku, 5, 'erp'), ('OW1', @inv, 'SO-1', now(), 2, @sku, NULL, 'erp'), ('OW1', @inv, 'SO-1', now(), 3, @sku, 7, 'erp')", cn)
                cmd.Parameters.AddWithValue("inv", invoiceNo)
                cmd.Parameters.AddWithValue("sku", sku)
                cmd.ExecuteNonQuery()
            End Using
            Try
                Dim import As New interface_SOTrasaction(WMS_STD_OUTB_SO_Datalayer.SOTransaction.enuOperation_Type.NULL)
                ' InterfaceSO_RM is fed the rows read back from the interface table and must
                ' report success.
                Assert.True(import.InterfaceSO_RM(New clsPostgreSQL().GetDataIV_Datatable(String.Format(" AND Invoice_No ='{0}' ", invoiceNo))))
            Finally
                Using cmd As New Npgsql.NpgsqlCommand("DELETE FROM interface_so WHERE Invoice_No = @inv", cn)
                    cmd.Parameters.AddWithValue("inv", invoiceNo)
                    cmd.ExecuteNonQuery()
                End Using
            End Try
        End Using
        ' The result comes back as "count|sum" of the lines whose order has Str2 equal to the
        ' invoice number; "2|12" means the NULL line was dropped.
        Assert.Equal("2|12", Part030Tests.Scalar("SELECT CAST(COUNT(*) AS varchar(10)) + '|' + CAST(CAST(SUM(I.Qty) AS int) AS varchar(10)) FROM tb_SalesOrderItem I " &
                                                 "INNER JOIN tb_SalesOrder S ON S.SalesOrder_Index = I.SalesOrder_Index WHERE S.Str2 = '" & invoiceNo & "'"))
    End Sub

    ''' <summary>interface_SOTrasaction.InterfaceSO fed the same invoice twice (its sales order number is not the
    ''' invoice number) makes its sales order once.</summary>
    <Fact>
    Public Sub InterfaceSO_FedTheSameInvoiceAgain_MakesNoSecondOrder()
        ' The same one-line invoice is imported twice, each time by a fresh transaction object;
        ' afterwards only one live order (status not −1) may carry the invoice number in Str1.
        Dim invoiceNo As String = "IV-D" & DateTime.Now.Ticks
        Dim sku As String = "D" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Part030Tests.Scalar("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index, Customer_Index, status_id) VALUES ('" & sku & "', '" & sku & "', N'Import item', '0010000000001', '0010000000001', 0)")
        Using cn As New Npgsql.NpgsqlConnection(Configuration.ConfigurationManager.AppSettings("ConnectionString_PostgreSQL"))
            cn.Open()
            Using cmd As New Npgsql.NpgsqlCommand("INSERT INTO interface_so (Owner_ID, Invoice_No, Sales_Order_No, dateinvoiced, Seq_Item, SKU_ID, Qty, Creator_By) VALUES ('OW1', @inv, 'SO-1', now(), 1, @sku, 5, 'erp')", cn)
                cmd.Parameters.AddWithValue("inv", invoiceNo)
                cmd.Parameters.AddWithValue("sku", sku)
                cmd.ExecuteNonQuery()
            End Using
            Try
                For i As Integer = 1 To 2
                    Dim import As New interface_SOTrasaction(WMS_STD_OUTB_SO_Datalayer.SOTransaction.enuOperation_Type.NULL)
                    ' Both passes must return True: the second import reports success even though
                    ' it adds no order.
                    Assert.True(import.InterfaceSO(New clsPostgreSQL().GetDataIV_Datatable(String.Format(" AND Invoice_No ='{0}' ", invoiceNo))))
                Next
            Finally
                Using cmd As New Npgsql.NpgsqlCommand("DELETE FROM interface_so WHERE Invoice_No = @inv", cn)
                    cmd.Parameters.AddWithValue("inv", invoiceNo)
                    cmd.ExecuteNonQuery()
                End Using
            End Try
        End Using
        Assert.Equal("1", Part030Tests.Scalar("SELECT COUNT(*) FROM tb_SalesOrder WHERE Str1 = '" & invoiceNo & "' AND status <> -1"))
    End Sub

    ''' <summary>Pallet-slip printing reserves blank locations by pallet size (clsPrintBarcode.FncLocationReserve) and
    ''' the un-reserve screen gives them back; VIEW_LocationBlank counts them.</summary>
    <Fact>
    Public Sub LocationReserve_ReservesAndGivesBackBlankLocations_OfThePalletSize()
        ' Four new locations with Action_Id 1: three at level 2 and one at level 1. The first
        ' level-2 location holds a balance of 5, so of these only the second and third are blank
        ' at level 2 and the fourth is blank at level 1.
        Dim t = "T7R" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO ms_Location (Location_Index, Location_Alias, Level, Action_Id, status_id) VALUES " &
            "('" & t & "1', '0000-" & t & "-1', 2, 1, 0), ('" & t & "2', '0000-" & t & "-2', 2, 1, 0), ('" & t & "3', '0000-" & t & "-3', 2, 1, 0), ('" & t & "4', '0000-" & t & "-4', 1, 1, 0);" &
            "INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Qty_Bal) VALUES ('" & t & "', '" & t & "1', 5)"
        db.EXEC_Command()
        Dim print As New clsPrintBarcode
        ' Counts are read before and after, and only their differences are compared, because
        ' VIEW_LocationBlank covers every location in the database.
        print.GetLocationBlank()
        Dim before = print.DataTable.Rows(0)
        ' Reserving two must turn the two blank level-2 locations to Action_Id 2; the occupied
        ' first location is passed over.
        print.FncLocationReserve(0, 0, 2)
        Dim reserved = "SELECT COUNT(*) FROM ms_Location WHERE Location_Index IN ('" & t & "1', '" & t & "2', '" & t & "3', '" & t & "4') AND Action_Id = 2 AND Location_Index "
        Assert.Equal("2", Part030Tests.Scalar(reserved & "IN ('" & t & "2', '" & t & "3')"))
        print.GetLocationBlank()
        Dim after = print.DataTable.Rows(0)
        ' Two locations move from the level-2 blank count to the level-2 reserved count; the
        ' level-1 count stays the same.
        Assert.Equal(CInt(before("LocationHI")) - 2, CInt(after("LocationHI")))
        Assert.Equal(CInt(before("LocationReserveHi")) + 2, CInt(after("LocationReserveHi")))
        Assert.Equal(CInt(before("LocationLOW")), CInt(after("LocationLOW")))
        ' Called with 0, 1, 1, one location is given back: the second stays reserved, and no other
        ' of the four is.
        print.FncLocationReserve(0, 1, 1)
        Assert.Equal("1", Part030Tests.Scalar(reserved & "= '" & t & "2'"))
        Assert.Equal("0", Part030Tests.Scalar(reserved & "<> '" & t & "2'"))
    End Sub

    ''' <summary>The space-usage export (frmExcel_Calc_Location_By_Customer) for a month and one customer: the summary
    ''' row of the locations its goods held day by day, and the detail of each day and location.</summary>
    <Fact>
    Public Sub SpaceUsageExport_SumsTheLocationsACustomerHeld_InTheMonth()
        ' A new customer's daily balances: on day one, L1 = 5 and L2 = 3; on day two, L1 = 5 and
        ' L2 = 0; plus one row in the next month. Only rows above zero in the chosen month count:
        ' 2 days used, 2 + 1 = 3 location-days, and a peak of 2 locations. That leaves 3 detail
        ' rows.
        Dim t = "T7X" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('" & t & "', '" & t & "', 'Space user');" &
            "INSERT INTO svar_DailyBalanceBy_Location (Location_Index, add_date, Customer_Index, Sum_QtyBal) VALUES " &
            "('L1', '2031-07-01', '" & t & "', 5), ('L2', '2031-07-01', '" & t & "', 3), ('L1', '2031-07-02', '" & t & "', 5), ('L2', '2031-07-02', '" & t & "', 0), ('L1', '2031-08-01', '" & t & "', 5)"
        db.EXEC_Command()
        Dim ds As DataSet = Nothing
        Using frm As New frmExcel_Calc_Location_By_Customer
            CType(frm.Controls.Find("radMonth", True)(0), RadioButton).Checked = True
            ' Any day in the month selects the whole month while radMonth is checked.
            CType(frm.Controls.Find("dtpMonth", True)(0), DateTimePicker).Value = New Date(2031, 7, 15)
            CType(frm.Controls.Find("chkCustomer", True)(0), CheckBox).Checked = True
            ' The customer is passed as the text box's Tag, not as its Text.
            frm.Controls.Find("txtCustomer", True)(0).Tag = t
            ' getDataSet is private; table 0 holds the summary and table 1 the day-by-location
            ' detail.
            ds = CType(GetType(frmExcel_Calc_Location_By_Customer).GetMethod("getDataSet", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing), DataSet)
        End Using
        Dim summary = ds.Tables(0).Rows(0)
        ' Compared as strings in one array, so a single failure message shows all four values.
        Assert.Equal({"1", "2", "3", "2"}, {CStr(ds.Tables(0).Rows.Count), CStr(summary("Days_Used")), CStr(summary("Location_Days")), CStr(summary("Max_Location"))})
        Assert.Equal(3, ds.Tables(1).Rows.Count)
    End Sub
End Class

''' <summary>Part 007's main window: its language items and its log-off button.</summary>
<Collection("Database")>
Public Class Part007MainWindowTests
    Private Shared Function Item(frm As frmMain, name As String) As ToolStripMenuItem
        ' Reads a designer-generated menu item of frmMain by its property name.
        Return CType(GetType(frmMain).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), ToolStripMenuItem)
    End Function

    ''' <summary>
    ''' Switching to English must retitle a menu item and the log-off label at once; switching back
    ''' must restore the Thai menu text.
    ''' </summary>
    <Fact>
    Public Sub LanguageItems_ShowTheMenuAndShortcutsInEnglish_AndBackInThai()
        Assert.True(New frmLogin1().CheckLogin("admin", "admin"))
        Dim english As String = "", englishLabel As String = "", thai As String = ""
        Dim opening As New Threading.Thread(
            Sub()
                Using frm As New frmMain
                    GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                    ' PerformClick runs the language item's handler, which retitles the open
                    ' window without reopening it.
                    Item(frm, "mnuSetting_Language_Eng").PerformClick()
                    english = Item(frm, "mnuRegister_SKU").Text
                    englishLabel = frm.Controls.Find("lblLogOff", True)(0).Text
                    Item(frm, "mnuSetting_Language_Thai").PerformClick()
                    thai = Item(frm, "mnuJob").Text
                End Using
            End Sub) With {.IsBackground = True}
        opening.SetApartmentState(Threading.ApartmentState.STA)
        opening.Start()
        Assert.True(opening.Join(60000), "frmMain stopped opening (an error message?)")
        Assert.Equal("Product Details (SKU)", english)
        Assert.Equal("Log Off", englishLabel)
        Assert.Equal("งานประจำวัน", thai)
    End Sub
    ''' <summary>
    ''' frmMain's Load is never raised; the click alone must open one child window holding one
    ''' ucManagementReport_Menu.
    ''' </summary>
    <Fact>
    Public Sub ManagementReportItem_ShowsTheLauncherInAChildWindow()
        Assert.True(New frmLogin1().CheckLogin("admin", "admin"))
        ' Starts at −1, so an unchanged value shows the thread never got as far as the count.
        Dim launchers As Integer = -1
        Dim opening As New Threading.Thread(
            Sub()
                Using frm As New frmMain
                    Item(frm, "mnuReports_ManagementReport").PerformClick()
                    ' Single throws unless the click produced exactly one MDI child.
                    launchers = frm.MdiChildren.Single().Controls.OfType(Of WMS_STD_REPORT_Design.ucManagementReport_Menu).Count
                End Using
            End Sub) With {.IsBackground = True}
        opening.SetApartmentState(Threading.ApartmentState.STA)
        opening.Start()
        Assert.True(opening.Join(60000), "the menu item stopped (an error message?)")
        Assert.Equal(1, launchers)
    End Sub
    ''' <summary>
    ''' Signs in through the real sign-in form, then presses log-off and answers Yes; the sign-in
    ''' must be visible again and no frmMain may remain open.
    ''' </summary>
    <Fact>
    Public Sub LogOff_AnsweredYes_BringsTheSignInBackWithoutEndingTheProgram()
        ' Each flag starts at the opposite of the expected value, so the test passes only if the
        ' thread sets it.
        Dim loginVisible As Boolean = False, mainOpen As Boolean = True
        ' Kept so that it can be written back after the sign-in form opens.
        Dim database As String = W_Module.WV_ConnectionString
        Dim run As New Threading.Thread(
            Sub()
                Using login As New frmLogin1, answer As New Timer With {.Interval = 300}
                    ' Every message box (the confirmation) is answered Yes / OK.
                    AddHandler answer.Tick, Sub()
                                                ' Each modal form has the button whose text, with
                                                ' any "&" mnemonic removed, reads Yes or OK clicked.
                                                ' First throws if a modal form has neither.
                                                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
                                                    box.Controls.OfType(Of Button).First(Function(b) {"Yes", "OK"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                                                Next
                                            End Sub
                    answer.Start()
                    ' Show, not ShowDialog, so the code below continues while the sign-in form
                    ' stays open.
                    login.Show()
                    ' The sign-in reads the program's own setting; the tests' database stays.
                    W_Module.WV_ConnectionString = database
                    login.Controls.Find("txtUserName", True)(0).Text = "admin"
                    login.Controls.Find("txtPassword", True)(0).Text = "admin"
                    ' The OK click signs in and opens frmMain, which First then finds among the
                    ' open forms.
                    CType(login.Controls.Find("btnOK", True)(0), Button).PerformClick()
                    Dim main As frmMain = Application.OpenForms.OfType(Of frmMain).First
                    ' The log-off confirmation this raises is answered Yes by the timer.
                    CType(main.Controls.Find("btnLogOff", True)(0), Button).PerformClick()
                    loginVisible = login.Visible
                    mainOpen = Application.OpenForms.OfType(Of frmMain).Any
                End Using
            End Sub) With {.IsBackground = True}
        run.SetApartmentState(Threading.ApartmentState.STA)
        run.Start()
        Assert.True(run.Join(60000), "log off stopped (an unanswered message?)")
        Assert.True(loginVisible)
        Assert.False(mainOpen)
    End Sub

    ''' <summary>
    ''' SKU and package rows are given the same index value, which does not clash because they sit
    ''' in different tables. The sales-order line links the order to both, so the query's first row
    ''' must carry the SKU id, its name, the quantity, the package id and the remark.
    ''' </summary>
    <Fact>
    Public Sub UpdateInvoice_ListsTheSalesOrdersLinesWithTheirSkuAndPackage()
        Dim order = "U" & Guid.NewGuid().ToString("N").Substring(0, 12), sku = "U" & Guid.NewGuid().ToString("N").Substring(0, 12)
        For Each statement In {"INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1) VALUES ('" & sku & "', 'SKU-U', 'Apple')",
                         "INSERT INTO ms_Package (Package_Index, Package_Id) VALUES ('" & sku & "', 'BOX')",
                         "INSERT INTO tb_SalesOrderItem (SalesOrderItem_Index, SalesOrder_Index, Sku_Index, Package_Index, Qty, Remark, status) VALUES ('" & sku & "', '" & order & "', '" & sku & "', '" & sku & "', 3, 'late', 1)"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim row = New ms_UpdateInvoice().SelectDataSaleOrder(order).Tables(0).Rows(0)
        ' Joined into one string so a mismatch shows all five values at once.
        Assert.Equal("SKU-U|Apple|3|BOX|late", String.Join("|", row("Sku_Id"), row("Str1"), row("Qty"), row("Package_Id"), row("Remark")))
    End Sub

    ''' <summary>The main window's Picking Order button with the old withdraw setting (USE_WITHDRAW_NEW_VERSION not 1)
    ''' opens no screen and shows no error.</summary>
    <Fact>
    Public Sub PickingOrderButton_WithTheOldWithdrawSetting_OpensNothing_WithNoError()
        ' With USE_WITHDRAW_NEW_VERSION set to "0", the Picking Order handler must raise no
        ' message and open no child window. The setting goes back to "1" in the Finally block.
        Assert.True(New frmLogin1().CheckLogin("admin", "admin"))
        Dim setting = Sub(value As String) Part030Tests.Scalar("UPDATE config_CustomSetting SET Config_Value = N'" & value & "' WHERE Config_Key = 'USE_WITHDRAW_NEW_VERSION'")
        setting("0")
        Try
            Dim captions As List(Of String) = Nothing, children As Integer = -1
            Dim clicking As New Threading.Thread(
                Sub()
                    Using frm As New frmMain
                        ' The handler is invoked straight through reflection; ClosingMessages
                        ' returns the list checked below for being empty.
                        captions = Part015MasterDataTests.ClosingMessages(frm, Sub() GetType(frmMain).GetMethod("btnPickingOrder_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty}))
                        children = frm.MdiChildren.Length
                    End Using
                End Sub) With {.IsBackground = True}
            clicking.SetApartmentState(Threading.ApartmentState.STA)
            clicking.Start()
            Assert.True(clicking.Join(60000), "the button stopped (an error message?)")
            ' An empty list means no message box came up, and no child window was opened either.
            Assert.Empty(captions)
            Assert.Equal(0, children)
        Finally
            setting("1")
        End Try
    End Sub
End Class
