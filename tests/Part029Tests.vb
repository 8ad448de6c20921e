' Drives three sales-order screens (the popup search, order-line tracking and the list's settings
' dialog) against rows inserted straight into the database. Execute writes those rows;
' InsertCustomer and InsertOrder build a customer with one consignee and orders with one line
' each, keyed by fresh NewIndex values. Invoke calls a form's non-public search method on a
' separate STA thread with a time limit, so a message box fails the test instead of blocking it,
' and Ctl reads the form's controls by name through reflection. Each test fills the controls
' first, then invokes the search and reads the grid's DataTable.
Imports WMS_STD_OUTB_SO

''' <summary>
''' Part 029 (sales-order screens): the sales-order popup, the sales-order tracking screen and the sales-order
''' settings dialog (WMS_STD_CONFIGURATION.frmConfigSalesOrder, opened from 007's sales-order list).
''' </summary>
<Collection("Database")>
Public Class Part029Tests

    Private Shared Function NewIndex() As String
        ' The "Q" prefix keeps these keys apart from those the other test classes make.
        Return "Q" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' NonQuery mode: the statement runs and nothing is read back.
    ''' </summary>
    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ' Runs a form's method where a message box (none found, an error) can't hold the tests.
    Private Shared Sub Invoke(target As Object, name As String, Optional args As Object() = Nothing)
        ' The worker thread stores its exception here; the calling thread rethrows it after Join
        ' so an error inside the form still fails the test.
        Dim failure As Exception = Nothing
        Dim run As New Threading.Thread(
            Sub()
                Try
                    ' Only non-public instance methods are searched, so the name must be a private
                    ' or Friend method of the form.
                    target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
                Catch ex As Reflection.TargetInvocationException
                    ' TargetInvocationException wraps what the method threw; unwrapping it lets
                    ' the test see the form's own exception.
                    failure = ex.InnerException
                End Try
            End Sub) With {.IsBackground = True}
        ' WinForms controls and message boxes need a single-threaded apartment, which a new thread
        ' does not have unless it is set before Start.
        run.SetApartmentState(Threading.ApartmentState.STA)
        run.Start()
        ' Join returns False after 60 seconds; the thread is a background one, so a message box
        ' still open then does not keep the test process alive.
        Assert.True(run.Join(60000), name & " stopped (a message box?)")
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>A control of the form (the designer's Friend fields).</summary>
    Private Shared Function Ctl(Of T)(form As Object, name As String) As T
        ' VB exposes WithEvents controls as properties over hidden fields, which is why
        ' GetProperty, not GetField, reaches them.
        Return CType(form.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), T)
    End Function

    ''' <summary>A customer with one consignee; gives the consignee's index.</summary>
    Private Shared Function InsertCustomer(customer As String, name As String) As String
        Dim consignee = NewIndex()
        ' status_id 0 is written for the customer and its consignee alike.
        Execute("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('" & customer & "', 'C" & customer & "', N'" & name & "', 0)")
        ' The consignee's Company_Name is "Shop " plus the customer's name, which the popup test
        ' later expects to see in its grid.
        Execute("INSERT INTO ms_Customer_Shipping (Customer_Shipping_Index, Customer_Index, Str1, Company_Name, status_id) VALUES ('" & consignee & "', '" & customer & "', 'CS1', N'Shop " & name & "', 0)")
        Return consignee
    End Function

    ''' <summary>A sales order of the customer with one line of qty of the SKU.</summary>
    Private Shared Function InsertOrder(no As String, customer As String, consignee As String, status As Integer, orderDate As String, sku As String, qty As Double) As String
        Dim index = NewIndex()
        ' The date goes in as a text literal, which lets a test give a time too, as in "2024-03-05
        ' 14:30:00".
        Execute("INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, SalesOrder_Date, Customer_Index, Customer_Shipping_Index, Status) VALUES ('" &
                index & "', '" & no & "', '" & orderDate & "', '" & customer & "', '" & consignee & "', " & status & ")")
        Execute("INSERT INTO tb_SalesOrderItem (SalesOrderItem_Index, SalesOrder_Index, Item_Seq, Sku_Index, Qty, Total_Qty) VALUES ('" &
                NewIndex() & "', '" & index & "', 1, '" & sku & "', " & qty & ", " & qty & ")")
        Return index
    End Function

    <Fact>
    Public Sub SalesOrderPopup_ListsConfirmedOrders_ByNumberOrByCustomer()
        Dim customer = NewIndex()
        Dim consignee = InsertCustomer(customer, "Popup " & customer)
        Dim no = "SO" & customer
        ' Both orders' numbers start with the searched text; only the status-3 order is expected
        ' in the list, so the popup filters on status as well as on the number.
        Dim confirmed = InsertOrder(no & "-1", customer, consignee, 3, "2024-03-05", "0010000000007", 5)
        InsertOrder(no & "-2", customer, consignee, 1, "2024-03-05", "0010000000007", 5)

        Using popup As New frmSalesOrder_Popup
            ' Index 0 of the condition list searches by order number, matched as a prefix here
            ' since neither number equals the keyword exactly.
            Ctl(Of ComboBox)(popup, "cboCondition").SelectedIndex = 0
            Ctl(Of TextBox)(popup, "txtCondition").Text = no
            Invoke(popup, "getSOSearch")
            Dim rows = CType(Ctl(Of DataGridView)(popup, "grdPopupList").DataSource, DataTable).Rows
            Assert.Equal(1, rows.Count)
            Assert.Equal(confirmed, rows(0)("SalesOrder_Index").ToString)
            Assert.Equal("Shop Popup " & customer, rows(0)("Company_Name").ToString)

            ' The second condition searches the customer's name; a quote in the keyword stays inside the literal.
            Ctl(Of ComboBox)(popup, "cboCondition").SelectedIndex = 1
            Ctl(Of TextBox)(popup, "txtCondition").Text = "Popup " & customer
            Invoke(popup, "getSOSearch")
            Assert.Equal(no & "-1", CType(Ctl(Of DataGridView)(popup, "grdPopupList").DataSource, DataTable).Rows(0)("SalesOrder_No").ToString)
            ' A keyword with a single quote must run without an SQL error and simply find nothing.
            Ctl(Of TextBox)(popup, "txtCondition").Text = "O'Neil " & customer
            Invoke(popup, "getSOSearch")
            Assert.Equal(0, CType(Ctl(Of DataGridView)(popup, "grdPopupList").DataSource, DataTable).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SoTracking_ListsTheCustomersOrderLines_OfTheChosenDay_GivenInEitherEra()
        Dim customer = NewIndex()
        Dim consignee = InsertCustomer(customer, "Track " & customer)
        Dim other = NewIndex()
        Dim otherConsignee = InsertCustomer(other, "Other " & other)
        ' An order at 14:30 on 5 March, one on 6 March for the same customer, and one for another
        ' customer on 5 March.
        Dim onDay = InsertOrder("SO" & customer & "-1", customer, consignee, 1, "2024-03-05 14:30:00", "0010000000007", 7)
        InsertOrder("SO" & customer & "-2", customer, consignee, 1, "2024-03-06", "0010000000007", 2)
        InsertOrder("SO" & other, other, otherConsignee, 1, "2024-03-05", "0010000000007", 3)

        Using tracking As New frmSO_Tracking
            Ctl(Of CheckBox)(tracking, "chkCustomer").Checked = True
            Ctl(Of TextBox)(tracking, "txtCustomerID").Tag = customer
            Invoke(tracking, "SearchSO_Item")
            ' The customer filter alone gives both of this customer's orders and leaves out the
            ' other customer's.
            Assert.Equal(2, CType(Ctl(Of DataGridView)(tracking, "grdSOItem").DataSource, DataTable).Rows.Count)

            ' A Buddhist-era year (2567) is the Gregorian 2024; the whole day matches whatever its time.
            Ctl(Of CheckBox)(tracking, "chkDate").Checked = True
            ' Year 2567 minus 543 gives 2024, so only the 5 March order is expected even though it
            ' was stored with a time of day.
            Ctl(Of DateTimePicker)(tracking, "dtpDate").Value = New Date(2567, 3, 5)
            Invoke(tracking, "SearchSO_Item")
            Dim rows = CType(Ctl(Of DataGridView)(tracking, "grdSOItem").DataSource, DataTable).Rows
            Assert.Equal(1, rows.Count)
            Assert.Equal(onDay, rows(0)("SalesOrder_Index").ToString)
            ' Total_Qty 7 is the one line of that order.
            Assert.Equal(7.0, CDbl(rows(0)("Total_Qty")))
        End Using
    End Sub

    <Fact>
    Public Sub SoTracking_SearchButton_SearchesByDateAlone_WithTheCustomerFilterUnticked()
        Dim customer = NewIndex()
        ' A day no other order in these tests uses, so the exact result below holds.
        Dim onDay = InsertOrder("SO" & customer, customer, InsertCustomer(customer, "Day " & customer), 1, "2031-07-19", "0010000000007", 4)

        Using tracking As New frmSO_Tracking
            Ctl(Of CheckBox)(tracking, "chkCustomer").Checked = False
            Ctl(Of CheckBox)(tracking, "chkDate").Checked = True
            Ctl(Of DateTimePicker)(tracking, "dtpDate").Value = New Date(2031, 7, 19)
            ' The click handler is called with a Nothing sender and empty event arguments, as the
            ' button would pass.
            Invoke(tracking, "btnSearch_Click", {Nothing, EventArgs.Empty})
            Dim rows = CType(Ctl(Of DataGridView)(tracking, "grdSOItem").DataSource, DataTable).Rows
            ' Comparing the whole array checks that the unticked customer filter adds no condition
            ' and that only this order matches the day.
            Assert.Equal({onDay}, rows.Cast(Of DataRow).Select(Function(r) r("SalesOrder_Index").ToString).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ConfigSalesOrder_SavesTheEditedCaptionsAndColumnsOfTheSalesOrderList()
        Dim control = NewIndex()
        ' A caption row and a grid-column row, both keyed by a fresh value so the test can find
        ' its own rows among the real ones.
        Execute("INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name) VALUES ('" & control & "', N'old', 'old', 'frmSoView_Update')")
        Execute("INSERT INTO config_DataGridColumn (Form_Name, DataGrid_Name, Column_Name, Column_Text_Th, Column_Text_Eng, IsUse, Seq) VALUES ('frmSoView_Update', 'grdSOView', '" & control & "', N'old', 'old', 1, 1)")

        Using dlg As New WMS_STD_CONFIGURATION.frmConfigSalesOrder
            Dim captions = dlg.LoadCaptions()
            Dim columns = dlg.LoadColumns()
            ' LoadCaptions and LoadColumns return DataTables; editing their rows and passing them
            ' to SaveConfig is the dialog's save path.
            captions.Select("control_txt = '" & control & "'")(0)("control_name_eng") = "Order No"
            Dim column = columns.Select("Column_Name = '" & control & "'")(0)
            column("Column_Text_Eng") = "Order"
            column("IsUse") = False
            dlg.SaveConfig(captions, columns)
        End Using

        ' The values are read back through config_txtfile rather than the dialog, so the check
        ' covers what the other screens will load.
        Dim txt As New config_txtfile
        txt.LoadTextField("frmSoView_Update")
        Assert.Equal("Order No", txt.GetDataTable.Select("control_txt = '" & control & "'")(0)("control_name_eng").ToString)
        txt.Loadconfig_DataGridColumn("frmSoView_Update", "grdSOView")
        Dim saved = txt.GetDataTable.Select("Column_Name = '" & control & "'")(0)
        Assert.Equal("Order", saved("Column_Text_Eng").ToString)
        Assert.False(CBool(saved("IsUse")))
    End Sub

End Class
