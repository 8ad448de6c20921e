' Drives the reservation screens and data layer against the shared database: the list search, a
' reservation opened for editing, cancelling, the settings dialog for both screens' captions and
' columns, deleting a picked line before saving, and saving again. Rows are built with raw SQL by
' InsertReserve and InsertLine, each keyed by NewIndex. Forms are created inside the tests and
' their private controls are read through Ctl. Private methods run on a separate STA thread,
' through Invoke or an inline thread, with a 60-second wait, so a blocking message box fails the
' test instead of hanging it.
Imports WMS_STD_OUTB_Reserv
Imports WMS_STD_OUTB_Reserv_Datalayer

''' <summary>
''' Part 027 (reservation screens): the reservation list, a reservation opened for editing, its cancellation
''' and the reserve settings dialog.
''' </summary>
<Collection("Database")>
Public Class Part027Tests

    ''' <summary>
    ''' "V" plus 12 hex digits of a new GUID; InsertReserve puts C, S or P before it to key the
    ''' related rows.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "V" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Reads a control through the non-public instance property of that name, which is how VB
    ''' exposes WithEvents controls, and casts it to T.
    ''' </summary>
    Private Shared Function Ctl(Of T)(form As Object, name As String) As T
        Return CType(form.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), T)
    End Function

    ''' <summary>Runs a form's method where an error message box can't hold the tests.</summary>
    Private Shared Sub Invoke(target As Object, name As String, ParamArray args As Object())
        Dim failure As Exception = Nothing
        ' A background STA thread: WinForms code needs a single-threaded apartment, and a
        ' background thread that gets stuck won't keep the test process alive.
        Dim run As New Threading.Thread(
            Sub()
                Try
                    target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(target, args)
                Catch ex As Reflection.TargetInvocationException
                    ' Reflection wraps the method's own exception; the inner one is kept and
                    ' rethrown on the test thread, so the test fails with the real error.
                    failure = ex.InnerException
                End Try
            End Sub) With {.IsBackground = True}
        run.SetApartmentState(Threading.ApartmentState.STA)
        run.Start()
        ' Join gives False after 60 seconds, and the assertion then fails naming the method.
        Assert.True(run.Join(60000), name & " stopped (a message box?)")
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>A reservation of a new customer, consignee and shipper; gives its index.</summary>
    Private Shared Function InsertReserve(no As String, status As Integer) As String
        Dim index = NewIndex()
        ' Customer_Id ends with the status and the name holds the key, so searches and joins find
        ' only this customer.
        Execute("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('C" & index & "', 'CID" & status & "', N'Customer " & index & "')")
        Execute("INSERT INTO ms_Customer_Shipping (Customer_Shipping_Index, Customer_Index, Str1, Company_Name, Address, Tel) VALUES ('S" & index & "', 'C" & index & "', 'SID', N'Shop " & index & "', N'1 Road', '0123')")
        Execute("INSERT INTO ms_Supplier (Supplier_Index, Supplier_Id, Supplier_Name) VALUES ('P" & index & "', 'PID', N'Shipper " & index & "')")
        ' Links the reservation to the customer C, shipping address S and supplier P made above,
        ' with reference REF1 in Str1.
        Execute("INSERT INTO tb_Reserve (Reserve_Index, Reserve_No, Reserve_Date, Customer_Index, Customer_Shipping_Index, Supplier_Index, Status, Str1, add_by) VALUES ('" &
                index & "', '" & no & "', '2024-03-05', 'C" & index & "', 'S" & index & "', 'P" & index & "', " & status & ", 'REF1', 'tester')")
        Return index
    End Function

    ''' <summary>A stock balance of 10 of which reserved are on hold, and a reservation line holding them.</summary>
    Private Shared Function InsertLine(reserve As String, reserved As Double) As String
        Dim balance = NewIndex()
        Execute("INSERT INTO ms_Location (Location_Index, Location_Alias) VALUES ('L" & balance & "', 'A-" & balance & "')")
        ' A balance of 10 with weight 20, that is 2 per unit; the reserved weight is reserved * 2,
        ' so reserved 4 gives ReserveQty 4 and ReserveWeight 8.
        Execute("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Customer_Index, Tag_No, PLot, ItemStatus_Index, Qty_Recieve_Package, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, " &
                " ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price, Ratio) VALUES ('" & balance & "', 'L" & balance & "', '0010000000007', 'C" & reserve & "', 'T1', 'P1', '0010000000001', " &
                " 10, 10, 20, 0, 10, 0, " & reserved & ", " & reserved * 2 & ", 0, " & reserved & ", 0, 1)")
        ' The reservation line carries the same quantity and weight as the held stock, so giving
        ' it back should bring both to 0.
        Execute("INSERT INTO tb_ReserveLocation (ReserveLocation_Index, Reserve_Index, LocationBalance_Index, Location_Index, Sku_Index, ItemStatus_Index, Plot, Tag_No, Total_Qty, Qty, Item_Qty, Price, Weight, Volume, Ratio, Status) VALUES ('" &
                NewIndex() & "', '" & reserve & "', '" & balance & "', 'L" & balance & "', '0010000000007', '0010000000001', 'P1', 'T1', " & reserved & ", " & reserved & ", " & reserved & ", 0, " & reserved * 2 & ", 0, 1, 1)")
        Return balance
    End Function

    <Fact>
    Public Sub ReserveView_FindsTheReservationsWhoseNumberEndsWithTheKey_WithTheirParties()
        ' The second reservation's number ends in -123, so a search for numbers ending in the key
        ' must match only the first.
        Dim key = Guid.NewGuid().ToString("N").Substring(0, 8) & "-12"
        Dim status = New Random().Next(100, 100000)
        ' A random status with its own description, so the status column shows text only this test
        ' inserted.
        Execute("INSERT INTO ms_ProcessStatus (Process_Id, Status, Description) VALUES (17, " & status & ", N'Status " & status & "')")
        Dim index = InsertReserve("RS-" & key, status)
        InsertReserve("RS-" & key & "3", status)

        Using view As New frmReserveView
            Ctl(Of RadioButton)(view, "rdbReserve_No").Checked = True
            Ctl(Of TextBox)(view, "txtKeySearch").Text = key
            ' getReserveViewSearch fills grdReserveView from the checked radio button and the key
            ' text.
            Invoke(view, "getReserveViewSearch")
            Dim grid = Ctl(Of DataGridView)(view, "grdReserveView")
            Assert.Equal(1, grid.Rows.Count)
            Dim row = grid.Rows(0)
            Assert.Equal(index, row.Cells("Col_Reserve_Index").Value)
            ' The stored date 2024-03-05 is shown day first, as 05/03/2024.
            Assert.Equal("05/03/2024", row.Cells("Col_Reserve_Date").Value)
            Assert.Equal("Customer " & index, row.Cells("Col_Customer").Value)
            Assert.Equal("Shop " & index, row.Cells("Col_Consignee").Value)
            Assert.Equal("Status " & status, row.Cells("Col_Status").Value)
            Assert.Equal("REF1", row.Cells("Col_Ref1").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Reserve_OpenedForEditing_ShowsItsPartiesAndLines()
        Dim index = InsertReserve("RS-" & NewIndex(), 1)
        Dim balance = InsertLine(index, 4)

        Using edit As New frmReserve(frmReserve.enuOperation_Type.UPDATE, index)
            ' The header and the lines are loaded by separate private methods, each given the
            ' reservation index.
            Invoke(edit, "getReserveHeader", index)
            Assert.Equal("Customer " & index, Ctl(Of TextBox)(edit, "txtCustomer_Name").Text)
            ' The consignee's key is kept in the text box's Tag, not in its text.
            Assert.Equal("S" & index, Ctl(Of TextBox)(edit, "txtCustomerShip_Id").Tag)
            Assert.Equal("1 Road", Ctl(Of TextBox)(edit, "txtCustomerShip_Address").Text)
            Assert.Equal("Shipper " & index, Ctl(Of TextBox)(edit, "txtShipper_Name").Text)

            Invoke(edit, "GetReserveLocation_Edit", index)
            Dim lines = CType(Ctl(Of DataGridView)(edit, "grdReserveItemLocation").DataSource, DataTable)
            Assert.Equal(1, lines.Rows.Count)
            Assert.Equal(balance, lines.Rows(0)("LocationBalance_Index").ToString)
            Assert.Equal("A-" & balance, lines.Rows(0)("Location_Alias").ToString)
            Assert.Equal(4.0, CDbl(lines.Rows(0)("Qty")))
            ' A line read back from the database has NewItem 0.
            Assert.Equal(0, CInt(lines.Rows(0)("NewItem")))
        End Using
    End Sub

    <Fact>
    Public Sub CancelReserve_GivesTheHeldStockBack_AndMarksTheReservationCancelled()
        Dim index = InsertReserve("RS-" & NewIndex(), 1)
        Dim balance = InsertLine(index, 4)

        ' Cancel_Reserve, called on an object made in CHECK_ID_REF mode, must report True.
        Assert.True(New ReserveTransaction(ReserveTransaction.enuOperation_Type.CHECK_ID_REF).Cancel_Reserve(index))
        ' The 4 units and weight 8 held by InsertLine must both return to 0.
        Assert.Equal(0.0, CDbl(Scalar("SELECT ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'")))
        Assert.Equal(0.0, CDbl(Scalar("SELECT ReserveWeight FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'")))
        ' A cancelled reservation has status -1.
        Assert.Equal("-1", Scalar("SELECT Status FROM tb_Reserve WHERE Reserve_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub ConfigReserve_EditsTheCaptionsAndColumnsOfBothReserveScreens()
        Dim control = NewIndex()
        ' The same control name goes into both screens' captions and grid columns, giving two rows
        ' of each.
        For Each screen In {New String() {"frmReserve", "grdReserveItemLocation"}, New String() {"frmReserveView", "grdReserveView"}}
            Execute("INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name) VALUES ('" & control & "', N'old', 'old', '" & screen(0) & "')")
            Execute("INSERT INTO config_DataGridColumn (Form_Name, DataGrid_Name, Column_Name, Column_Text_Th, Column_Text_Eng, IsUse, Seq) VALUES ('" & screen(0) & "', '" & screen(1) & "', '" & control & "', N'old', 'old', 1, 1)")
        Next

        Using dlg As New WMS_STD_CONFIGURATION.frmConfigReserve
            Dim captions = dlg.LoadCaptions()
            Dim columns = dlg.LoadColumns()
            Assert.Equal(2, captions.Select("control_txt = '" & control & "'").Length)
            Assert.Equal(2, columns.Select("Column_Name = '" & control & "'").Length)
            ' Only the frmReserveView column is changed before saving.
            columns.Select("Column_Name = '" & control & "' AND Form_Name = 'frmReserveView'")(0)("Column_Text_Eng") = "Reserve"
            dlg.SaveConfig(captions, columns)
        End Using

        ' The changed column is written, while the frmReserve column of the same name keeps old,
        ' so rows are saved per form.
        Assert.Equal("Reserve", Scalar("SELECT Column_Text_Eng FROM config_DataGridColumn WHERE Column_Name = '" & control & "' AND Form_Name = 'frmReserveView'"))
        Assert.Equal("old", Scalar("SELECT Column_Text_Eng FROM config_DataGridColumn WHERE Column_Name = '" & control & "' AND Form_Name = 'frmReserve'"))
    End Sub

    <Fact>
    Public Sub Reserve_APickedLineDeletedBeforeSaving_GivesItsHeldStockBackOnce()
        Dim customer = NewIndex(), balances = {NewIndex(), NewIndex()}
        For Each balance In balances
            ' Two balances of 10 for a new customer, with nothing reserved yet.
            Execute("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, Package_Index, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Item_Bal, OrderItem_Price_Bal, " &
                    " ReserveQty, ReserveWeight, ReserveVolume, ReserveQty_Item, ReserveOrderItem_Price) VALUES ('" & balance & "', '0010000000007', '" & customer & "', '0010000000002', 10, 20, 0, 10, 0, 0, 0, 0, 0, 0)")
        Next
        Dim picking As New WMS_STD_OUTB.frmPicking_Reserv("") With {.Customer_Index = customer}
        Dim stock = picking.GetLocationBalance("", "")
        ' Marks every balance row chosen with quantity 3; GetPickedRows keeps the chosen rows and
        ' ReservePicked is run on them before the form gets them.
        For Each r As DataRow In stock.Rows
            r("chkSelect") = True
            r("Qty") = 3
        Next
        Dim picked = WMS_STD_OUTB.frmPicking_Reserv.GetPickedRows(stock)
        WMS_STD_OUTB.frmPicking_Reserv.ReservePicked(picked)
        Dim reserved = Function(balance As String) Scalar("SELECT ReserveQty FROM tb_LocationBalance WHERE LocationBalance_Index = '" & balance & "'")
        Dim shown As String = "", deleted As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Using edit As New frmReserve(frmReserve.enuOperation_Type.ADDNEW)
                    edit.Show()
                    ' Sets the private _NewItem flag to 1 before the picked rows are added, so
                    ' they come in as new lines.
                    edit.GetType().GetField("_NewItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(edit, 1)
                    edit.GetType().GetMethod("setDataSoucreReserveItemLocation", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(edit, {picked})
                    Dim grid = CType(edit.Controls.Find("grdReserveItemLocation", True)(0), DataGridView)
                    ' Records the second row's quantity and the sum box: 3, and 3 + 3 = 6.
                    shown = grid.Rows(1).Cells("Col_Qty_sku").Value.ToString & "|" & edit.Controls.Find("txtSumQty", True)(0).Text
                    ' Makes the second row current so that the delete button acts on it.
                    grid.CurrentCell = grid.Rows(1).Cells("col_Location_Alias")
                    Dim second = picked.Rows(1)("LocationBalance_Index").ToString
                    edit.GetType().GetMethod("btnDelete_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(edit, {Nothing, EventArgs.Empty})
                    ' Right after the delete, the deleted line's balance must be back to 0.
                    deleted = reserved(second)
                    ' Runs the closing handler as for a user close; both balances must end at 0,
                    ' so the line already deleted is not given back a second time.
                    edit.GetType().GetMethod("frmReserve_FormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(edit, {Nothing, New FormClosingEventArgs(CloseReason.UserClosing, False)})
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("3|6", shown)
        Assert.Equal("0", deleted)
        Assert.Equal({"0", "0"}, balances.Select(reserved).ToArray)
    End Sub
    <Fact>
    Public Sub ReserveView_CustomerSearch_FindsTheReservationsOfThatCustomer()
        Dim index = InsertReserve("RS-" & NewIndex(), 1)

        Using view As New frmReserveView
            Ctl(Of RadioButton)(view, "rdbCustomer").Checked = True
            ' The customer search matches on the customer name, which holds the unique key.
            Ctl(Of TextBox)(view, "txtKeySearch").Text = "Customer " & index
            Invoke(view, "getReserveViewSearch")
            Dim grid = Ctl(Of DataGridView)(view, "grdReserveView")
            Assert.Equal(1, grid.Rows.Count)
            Assert.Equal(index, grid.Rows(0).Cells("Col_Reserve_Index").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Reserve_SavedAgainAfterEditing_KeepsItsLinesKeys()
        Dim index = InsertReserve("RS-" & NewIndex(), 1)
        InsertLine(index, 4)
        ' Gives the line order keys, so the save runs on a line that carries them.
        Execute("UPDATE tb_ReserveLocation SET Order_Index = 'O1', OrderItem_Index = 'OI1' WHERE Reserve_Index = '" & index & "'")
        Dim line = Scalar("SELECT ReserveLocation_Index FROM tb_ReserveLocation WHERE Reserve_Index = '" & index & "'")
        Dim failure As Exception = Nothing
        Dim screen As New Threading.Thread(
            Sub()
                Using edit As New frmReserve(frmReserve.enuOperation_Type.UPDATE, index)
                    Part031Tests.MessagesClosed(edit, Sub()
                                                          edit.Show()
                                                          Try
                                                              ' Exceptions from the save are kept and rethrown
                                                              ' once the thread ends, so they fail the test.
                                                              edit.Save_ReserveItem()
                                                          Catch ex As Exception
                                                              failure = ex
                                                          End Try
                                                      End Sub)
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped")
        If failure IsNot Nothing Then Throw failure
        ' The line must keep its ReserveLocation_Index after the save.
        Assert.Equal(line, Scalar("SELECT ReserveLocation_Index FROM tb_ReserveLocation WHERE Reserve_Index = '" & index & "'"))
    End Sub

    ''' <summary>Saving a reservation one of whose lines holds no quantity stops with a message, not silently.</summary>
    <Fact>
    Public Sub Reserve_SavedWithALineOfNoQuantity_SaysSoAndWritesNothing()
        Dim index = InsertReserve("RS-" & NewIndex(), 1)
        InsertLine(index, 4)
        Dim empty = InsertLine(index, 2)
        ' The second line's quantity becomes 0, the case the save must stop on.
        Execute("UPDATE tb_ReserveLocation SET Qty = 0 WHERE LocationBalance_Index = '" & empty & "'")
        Dim messages As List(Of String) = Nothing
        Dim screen As New Threading.Thread(
            Sub()
                Using edit As New frmReserve(frmReserve.enuOperation_Type.UPDATE, index)
                    Part031Tests.MessagesClosed(edit, AddressOf edit.Show)
                    ' The changed remark shows whether the save wrote anything.
                    Ctl(Of TextBox)(edit, "txtRemark").Text = "changed"
                    messages = Part015MasterDataTests.ClosingMessages(edit, AddressOf edit.Save_ReserveItem)
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped")
        ' Exactly one message, recorded as Information, is expected.
        Assert.Equal({"Information"}, messages)
        ' ISNULL makes a null remark and an empty one read the same; either way, changed must not
        ' have been saved.
        Assert.Equal("", Scalar("SELECT ISNULL(Remark, '') FROM tb_Reserve WHERE Reserve_Index = '" & index & "'"))
    End Sub
End Class
