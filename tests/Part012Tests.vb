' Tests that drive the ASN data layer (AdvanceShipNoticeTransaction, tb_AdvanceShipNotice,
' Asn_Cutoff), the receive plan class and the report classes directly, and the frmASN and
' frmASNview screens through Show and reflection on their private handlers. SaveNew is the common
' setup: it saves a notice through an INSERT SaveData and returns the header object, on which
' SaveData has written the real index and number; each line object likewise receives its
' AdvanceShipNoticeItem_Index, which later steps key on. Receiving is simulated with direct SQL on
' tb_Order, tb_OrderItem and Received_Qty. Screen actions that may raise message boxes run through
' Part015MasterDataTests.ClosingMessages, whose returned list the tests expect to be empty.
Imports WMS_STD_INB_ASN_Datalayer

''' <summary>Part 012: an advance ship notice is saved with its lines, confirmed, received against,
''' closed or cancelled through the ASN data layer the ASN screens call, and listed by the ASN list.</summary>
<Collection("Database")>
Public Class Part012Tests

    ''' <summary>
    ''' "A" plus 12 hex digits gives 13 characters; the value also serves as each line's Sku_Index
    ''' and each notice's Remark, so both are unique per call.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "A" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Returns the first value of the query as text, so the asserts compare strings such as "2" or
    ''' "-1".
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Ratio 1 makes Total_Qty equal Qty, and Weight is twice Qty; the view and receive tests rely
    ''' on these figures, such as Line(1, 10) weighing 20.
    ''' </summary>
    Private Shared Function Line(seq As Integer, qty As Double) As tb_AdvanceShipNoticeItem
        Return New tb_AdvanceShipNoticeItem With {.Item_Seq = seq, .Sku_Index = NewIndex(), .Package_Index = "", .Qty = qty, .Ratio = 1, .Total_Qty = qty, .Weight = qty * 2}
    End Function

    ''' <summary>A notice saved as the ASN screen's Save does for a new one: the screen's
    ''' provisional index and a blank number.</summary>
    Private Shared Function SaveNew(expected As Date, ParamArray lines As tb_AdvanceShipNoticeItem()) As tb_AdvanceShipNotice
        ' "T000000000001" stands for the provisional index the screen holds before saving, and the
        ' blank number leaves numbering to SaveData; the unique Remark lets the receive test find
        ' this header by its comment.
        Dim header As New tb_AdvanceShipNotice With {.AdvanceShipNotice_Index = "T000000000001", .AdvanceShipNotice_No = "",
            .Expected_Delivery_Date = expected, .Remark = NewIndex()}
        Dim index = New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.INSERT, header, lines.ToList).SaveData()
        ' SaveData writes the real index back onto the header object, so the returned value and
        ' header.AdvanceShipNotice_Index agree.
        Assert.Equal(header.AdvanceShipNotice_Index, index)
        Return header
    End Function

    <Fact>
    Public Sub SaveData_Insert_KeysAndNumbersTheNotice_AndItsLinesAreListedInSequence()
        ' The lines are passed with sequence 2 first, to show that the detail is listed by
        ' Item_Seq rather than by insertion order.
        Dim header = SaveNew(Today, Line(2, 5), Line(1, 10))

        ' The provisional key has been replaced by a generated one.
        Assert.NotEqual("T000000000001", header.AdvanceShipNotice_Index)
        Assert.StartsWith("ASN", header.AdvanceShipNotice_No)
        Dim asn As New tb_AdvanceShipNotice
        asn.GetASN_Heder(header.AdvanceShipNotice_Index)
        Assert.Equal(header.AdvanceShipNotice_No, asn.DataTable.Rows(0)("AdvanceShipNotice_No").ToString)
        ' Status 1 is the state of a newly saved notice; the view test shows it as "New".
        Assert.Equal("1", asn.DataTable.Rows(0)("Status").ToString)
        asn.GetASN_Detail(header.AdvanceShipNotice_Index)
        ' Traced: Line(2, 5) and Line(1, 10) come back as 10 then 5, in sequence order.
        Assert.Equal(New Double() {10, 5}, asn.DataTable.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("Qty"))).ToArray)
    End Sub

    <Fact>
    Public Sub SaveData_Update_ChangesSavedLines_AndAddsNewOnes()
        ' After SaveNew, first holds its saved AdvanceShipNoticeItem_Index, so the UPDATE rewrites
        ' that row; Line(2, 3) has no index yet and is inserted.
        Dim first = Line(1, 10)
        Dim header = SaveNew(Today, first)
        first.Qty = 7
        header.Remark = "changed"
        Dim index = New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.UPDATE, header, New List(Of tb_AdvanceShipNoticeItem) From {first, Line(2, 3)}).SaveData()

        Assert.Equal(header.AdvanceShipNotice_Index, index)
        Assert.Equal("changed", Scalar("SELECT Remark FROM tb_AdvanceShipNotice WHERE AdvanceShipNotice_Index = '" & index & "'"))
        ' Two rows: the edited line, now with Qty 7, and the added one; no duplicate of the first
        ' line is made.
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNotice_Index = '" & index & "'"))
        Assert.Equal("7", Scalar("SELECT Qty FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNoticeItem_Index = '" & first.AdvanceShipNoticeItem_Index & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_OtherOperation_SavesNothing()
        Dim header As New tb_AdvanceShipNotice With {.AdvanceShipNotice_No = NewIndex()}
        ' SaveData acts only on INSERT and UPDATE: with DELETE it returns "" and writes nothing,
        ' which the count by the unique number confirms.
        Assert.Equal("", New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.DELETE, header, New List(Of tb_AdvanceShipNoticeItem)).SaveData())
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_AdvanceShipNotice WHERE AdvanceShipNotice_No = '" & header.AdvanceShipNotice_No & "'"))
    End Sub

    <Fact>
    Public Sub ASNView_SumsTheLiveLines_WithTheStatusText()
        Dim header = SaveNew(Today, Line(1, 10), Line(2, 5))
        Dim asn As New tb_AdvanceShipNotice
        ' The filter starts with AND, so it is joined to the conditions the view query already
        ' has.
        asn.GetASN_View(" AND (AdvanceShipNotice_NO = '" & header.AdvanceShipNotice_No & "') ")
        Assert.Equal(1, asn.GetDataTable.Rows.Count)
        ' Traced: Qty 10 + 5 = 15, and Weight 20 + 10 = 30, summed into a single row for the
        ' notice.
        Assert.Equal(15.0, CDbl(asn.GetDataTable.Rows(0)("QTY")))
        Assert.Equal(30.0, CDbl(asn.GetDataTable.Rows(0)("Weight")))
        Assert.Equal("New", asn.GetDataTable.Rows(0)("Description").ToString)
    End Sub

    <Fact>
    Public Sub Confirm_OpensANewNoticeOnce_AndCancelCancelsItWithItsLines()
        Dim header = SaveNew(Today, Line(1, 10))
        ' Confirm and Cancel take only the notice index, so the header and lines can be Nothing.
        Dim trans As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.UPDATE, Nothing, Nothing)
        Assert.True(trans.Confirm(header.AdvanceShipNotice_Index))
        ' A second Confirm returns False because the notice is no longer in the new state (1); it
        ' stays at 2.
        Assert.False(trans.Confirm(header.AdvanceShipNotice_Index))
        Assert.Equal("2", Scalar("SELECT Status FROM tb_AdvanceShipNotice WHERE AdvanceShipNotice_Index = '" & header.AdvanceShipNotice_Index & "'"))

        Assert.True(trans.Cancel(header.AdvanceShipNotice_Index))
        ' A second Cancel returns False, and the lines are also set to -1, which is why
        ' GetASN_Detail below returns none of them.
        Assert.False(trans.Cancel(header.AdvanceShipNotice_Index))
        Assert.Equal("-1", Scalar("SELECT Status FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNotice_Index = '" & header.AdvanceShipNotice_Index & "'"))
        Dim asn As New tb_AdvanceShipNotice
        asn.GetASN_Detail(header.AdvanceShipNotice_Index)
        Assert.Equal(0, asn.DataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub Receiving_BlocksCancelAndLineDelete_OpenOrderBlocksClose_AndCutoffCloses()
        Dim received = Line(1, 10)
        Dim other = Line(2, 4)
        Dim header = SaveNew(Today, received, other)
        Dim trans As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.DELETE, Nothing, Nothing)
        ' Both checks are False while nothing has been received: CheckDelete_ASN returns True only
        ' when something blocks deletion.
        Assert.False(trans.CheckDelete_ASN(header.AdvanceShipNotice_Index))
        Assert.False(New tb_AdvanceShipNotice().CheckPartialReceive(header.AdvanceShipNotice_Index))

        ' A receive order (status 1: not finished) made from the first line.
        Dim order = NewIndex()
        ' The order stays at status 1; DocumentPlan_Index and DocumentPlanItem_Index link its line
        ' to the notice and to the first line, and Received_Qty 6 of 10 makes the receipt partial.
        Execute("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Status) VALUES ('" & order & "', '" & order & "', getdate(), 1)")
        Execute("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Total_Qty, DocumentPlan_Index, DocumentPlanItem_Index) VALUES ('" &
                NewIndex() & "', '" & order & "', '" & received.Sku_Index & "', 6, '" & header.AdvanceShipNotice_Index & "', '" & received.AdvanceShipNoticeItem_Index & "')")
        Execute("UPDATE tb_AdvanceShipNoticeItem SET Received_Qty = 6 WHERE AdvanceShipNoticeItem_Index = '" & received.AdvanceShipNoticeItem_Index & "'")

        ' Once received, deletion is blocked for the notice and for the received line only; the
        ' other line can still be deleted.
        Assert.True(trans.CheckDelete_ASN(header.AdvanceShipNotice_Index))
        Assert.True(trans.CheckDelete_ASNITEM(received.AdvanceShipNoticeItem_Index))
        Assert.False(trans.CheckDelete_ASNITEM(other.AdvanceShipNoticeItem_Index))
        Assert.True(New tb_AdvanceShipNotice().CheckPartialReceive(header.AdvanceShipNotice_Index))
        ' True means closing is blocked while the linked order is still open (status 1).
        Assert.True(trans.CheckClose_ASN(header.AdvanceShipNotice_Index))

        Dim asn As New tb_AdvanceShipNotice
        asn.getASNOrder_AlreadyReceipt(header.AdvanceShipNotice_Index, 0)
        Assert.Equal(order, asn.DataTable.Rows(0)("Order_No").ToString)

        Execute("UPDATE tb_Order SET Status = 2 WHERE Order_Index = '" & order & "'")
        ' With the order at status 2, closing is no longer blocked, and the cutoff then moves the
        ' notice to status 3.
        Assert.False(trans.CheckClose_ASN(header.AdvanceShipNotice_Index))
        Dim cutoff As New Asn_Cutoff
        cutoff.UpdateASN_Cutoff(header.AdvanceShipNotice_Index)
        Assert.Equal("3", Scalar("SELECT Status FROM tb_AdvanceShipNotice WHERE AdvanceShipNotice_Index = '" & header.AdvanceShipNotice_Index & "'"))
    End Sub

    <Fact>
    Public Sub OrderRemain_LeavesOutFullyReceivedLines_AndDeleteItemRemovesALine()
        Dim done = Line(1, 10)
        Dim open = Line(2, 4)
        Dim header = SaveNew(Today, done, open)
        ' Received_Qty equals Qty on this line, so it is fully received and drops out of the
        ' remaining list.
        Execute("UPDATE tb_AdvanceShipNoticeItem SET Received_Qty = 10 WHERE AdvanceShipNoticeItem_Index = '" & done.AdvanceShipNoticeItem_Index & "'")
        Dim asn As New tb_AdvanceShipNotice
        asn.getASNOrderRemain(header.AdvanceShipNotice_Index)
        Assert.Equal(New String() {open.AdvanceShipNoticeItem_Index}, asn.DataTable.Rows.Cast(Of DataRow).Select(Function(r) r("AdvanceShipNoticeItem_Index").ToString).ToArray)

        Dim trans As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.DELETE, Nothing, Nothing)
        Assert.True(trans.Delete_AdvanceShipNoticeItem(open.AdvanceShipNoticeItem_Index))
        ' The second delete returns False because the row is already gone; the count below shows
        ' the row is removed, not just given a new status.
        Assert.False(trans.Delete_AdvanceShipNoticeItem(open.AdvanceShipNoticeItem_Index))
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNotice_Index = '" & header.AdvanceShipNotice_Index & "'"))
    End Sub

    <Fact>
    Public Sub Alert_ListsOpenNoticesDueByToday_Only()
        ' Three notices: one due today, one due in three days, and one due today but cancelled.
        ' Contains is used because notices from other tests can appear in the alert too.
        Dim due = SaveNew(Today, Line(1, 1))
        Dim later = SaveNew(Today.AddDays(3), Line(1, 1))
        Dim cancelled = SaveNew(Today, Line(1, 1))
        Call New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.UPDATE, Nothing, Nothing).Cancel(cancelled.AdvanceShipNotice_Index)

        Dim asn As New tb_AdvanceShipNotice
        ' An empty filter lists every alert, and only the due, uncancelled notice among these
        ' three should be in it.
        asn.GetASN_Alert("")
        Dim numbers = asn.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("AdvanceShipNotice_No").ToString).ToList
        Assert.Contains(due.AdvanceShipNotice_No, numbers)
        Assert.DoesNotContain(later.AdvanceShipNotice_No, numbers)
        Assert.DoesNotContain(cancelled.AdvanceShipNotice_No, numbers)
    End Sub

    <Fact>
    Public Sub PrintSelection_FillsTheScreensTable_AndTheCargoReportTakesTheTickedLines()
        Dim first = Line(1, 10)
        Dim second = Line(2, 5)
        Dim header = SaveNew(Today, first, second)
        Dim ds As New WMS_STD_INB_Report.dsRPT_ASN
        Dim asn As New tb_AdvanceShipNotice
        asn.GetASN_ForSelectPrint(" AND (ASN_H.AdvanceShipNotice_Index = '" & header.AdvanceShipNotice_Index & "') ", ds.Tables("dsSelectItem"))
        Assert.Equal(2, ds.Tables("dsSelectItem").Rows.Count)
        ' The screen's table starts with Opt at 0, so no line is ticked.
        Assert.Equal(0, CInt(ds.Tables("dsSelectItem").Rows(0)("Opt")))

        ' The selection as frmASN_SelectItemPrint builds it: the last value's quote left open.
        Dim where = " AdvanceShipNoticeItem_Index = N'" & second.AdvanceShipNoticeItem_Index
        ' The arguments are the notice index, the selection clause and the ORDER BY columns; only
        ' the second line is selected, so one row with Qty 5 comes back.
        Dim report = New WMS_STD_INB_Report.Loading_Report_Customize().Report_Recive_Carco(header.AdvanceShipNotice_Index, where, " Item_Seq ,AdvanceShipNoticeItem_Index")
        Assert.Equal(1, report.Tables(0).Rows.Count)
        Assert.Equal(5.0, CDbl(report.Tables(0).Rows(0)("Qty")))
    End Sub

    <Fact>
    Public Sub ASNViewPrint_OffersZATTACHED5_WhichLoadsTheTickedLinesOfTheChosenNotice()
        Dim sku = NewIndex()
        ' Sku_Id is "S" plus the index, which is what the report clause below filters on.
        Execute("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1) VALUES ('" & sku & "', 'S" & sku & "', N'Soap')")
        Dim first = Line(1, 10), second = Line(2, 5), other = Line(1, 7)
        first.Sku_Index = sku : second.Sku_Index = sku : other.Sku_Index = sku
        Dim header = SaveNew(Today, first, second)
        ' A second notice with the same SKU shows that the Order_Index condition keeps the other
        ' notice's line of 7 out of the report.
        SaveNew(Today, other)
        Dim report As String
        Using screen As New WMS_STD_INB_ASN.frmASNview
            screen.Show()
            ' The print choice selected when the screen opens is read from cboPrint's
            ' SelectedValue.
            report = CType(screen.Controls.Find("cboPrint", True)(0), ComboBox).SelectedValue.ToString
        End Using
        Assert.Equal("ZATTACHED5", report)

        ' The clause frmASN_SelectItemPrint gives the report for the ticked lines, sorted by sequence.
        Dim rpt = New WMS_STD_Master.config_Report().GetReportInfo(report, "And Order_Index ='" & header.AdvanceShipNotice_Index & "'  AND  ( Sku_Id = N'S" & sku & "')    Order by Seq ASC  ")
        ' The loaded rows are only reachable through the report's non-public Data property, so it
        ' is read by reflection.
        Dim rows = CType(rpt.GetType().GetProperty("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(rpt), DataTable)
        ' Traced: sorted by Seq, the chosen notice's lines give 10 then 5, and each row carries
        ' that notice's number.
        Assert.Equal(New Double() {10, 5}, rows.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("Qty"))).ToArray)
        Assert.Equal(header.AdvanceShipNotice_No, rows.Rows(0)("AdvanceShipNotice_No").ToString)
    End Sub

    <Fact>
    Public Sub ASNViewScreen_ListsTheNoticeOfTheDayOnOpening()
        Dim header = SaveNew(Today, Line(1, 3))
        Using screen As New WMS_STD_INB_ASN.frmASNview
            screen.Show()
            Dim grid = CType(screen.Controls.Find("grdASNView", True)(0), DataGridView)
            ' Contains is used because the grid also lists other notices due today from other
            ' tests.
            Dim numbers = grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Col_ASN_No").Value)).ToList
            Assert.Contains(header.AdvanceShipNotice_No, numbers)
        End Using
    End Sub

    <Fact>
    Public Sub ASNScreen_OpensForANewNotice_AndForASavedOne()
        Using screen As New WMS_STD_INB_ASN.frmASN
            screen.objStatus = WMS_STD_INB_ASN.frmASN.enuOperation_Type.ADDNEW
            screen.Show()
            ' A new notice shows the logged-in user, W_Module.WV_UserName, in txtUser.
            Assert.Equal(W_Module.WV_UserName, screen.Controls.Find("txtUser", True)(0).Text)
        End Using
        Dim header = SaveNew(Today, Line(1, 3), Line(2, 4))
        Using screen As New WMS_STD_INB_ASN.frmASN
            screen.objStatus = WMS_STD_INB_ASN.frmASN.enuOperation_Type.UPDATE
            screen.AdvanceShipNotice_Index = header.AdvanceShipNotice_Index
            screen.Show()
            Assert.Equal(header.AdvanceShipNotice_No, screen.Controls.Find("txtASN_No", True)(0).Text)
            Dim grid = CType(screen.Controls.Find("dgvASNItem", True)(0), DataGridView)
            ' The grid's placeholder new row is excluded, leaving the two saved lines.
            Assert.Equal(2, grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub
    <Fact>
    Public Sub AConfirmedNotice_IsOpenForReceiving_WithItsHeaderAndTheLinesLeftToReceive()
        Dim header = SaveNew(Today, Line(1, 10), Line(2, 4))
        ' Update is the same member as UPDATE, since Visual Basic names are not case-sensitive.
        Dim trans As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.Update, Nothing, Nothing)
        Assert.True(trans.Confirm(header.AdvanceShipNotice_Index))

        Dim plan As New WMS_ZENVERO_Receive.ml_Receive_ASN
        ' Before UpdateStatusReceive, the confirmed notice is not yet reported by
        ' CheckGetASNReceive.
        Assert.False(plan.CheckGetASNReceive(header.AdvanceShipNotice_No))
        plan.getAdvanceShipNotice_No(header.AdvanceShipNotice_No)
        ' Weight_Bal is the weight still to receive: 10 × 2 = 20 and 4 × 2 = 8, since nothing is
        ' received yet. The rows are sorted by Item_Seq here, so the query's own order does not
        ' matter.
        Assert.Equal(New Double() {20, 8}, plan.DataTable.Rows.Cast(Of DataRow).OrderBy(Function(r) CInt(r("Item_Seq"))).Select(Function(r) CDbl(r("Weight_Bal"))).ToArray)
        plan.getVIEW_ASN_ReceivedHeader(" AND AdvanceShipNotice_Index = '" & header.AdvanceShipNotice_Index & "'")
        ' The receive header shows the notice's Remark as Comment; SaveNew made it unique.
        Assert.Equal(header.Remark, plan.DataTable.Rows(0)("Comment").ToString)

        plan.UpdateStatusReceive(header.AdvanceShipNotice_No, WMS_STD_Master.invDocument_Status.GR_Checked)
        Assert.True(plan.CheckGetASNReceive(header.AdvanceShipNotice_No))
    End Sub

    <Fact>
    Public Sub ASNScreen_TakesATypedReceiveLocationOfTheCustomer()
        Dim customer = NewIndex()
        ' The customer's index is also used as the receive location's index, so the location found
        ' for this customer has that same key.
        Execute("INSERT INTO ms_Customer_Receive_Location (Customer_Receive_Location_Index, Customer_Receive_Location_Id, Customer_Index, Receive_Location_Name, status_id) VALUES ('" & customer & "', 'RL1', '" & customer & "', 'Dock 1', 0)")
        Using screen As New WMS_STD_INB_ASN.frmASN
            screen.objStatus = WMS_STD_INB_ASN.frmASN.enuOperation_Type.ADDNEW
            screen.Show()
            screen.Customer_Index = customer
            screen.Controls.Find("txtCustomer_Receive_Location_ID", True)(0).Text = "RL1"
            ' SearchSource is private: it looks up the typed id for the screen's Customer_Index
            ' and fills in the name and the location index.
            GetType(WMS_STD_INB_ASN.frmASN).GetMethod("SearchSource", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(screen, Nothing)
            Assert.Equal("Dock 1", screen.Controls.Find("txtCustomer_Receive_Location_Name", True)(0).Text)
            Assert.Equal(customer, screen.Customer_Receive_Location)
        End Using
    End Sub

    <Fact>
    Public Sub ASNScreen_ALineOf10At10_KeepsUnitPrice10_ForAnAmountOf100()
        Using screen As New WMS_STD_INB_ASN.frmASN
            screen.objStatus = WMS_STD_INB_ASN.frmASN.enuOperation_Type.ADDNEW
            screen.Show()
            Dim grid = CType(screen.Controls.Find("dgvASNItem", True)(0), DataGridView)
            Dim row = grid.Rows(grid.Rows.Add())
            row.Cells("col_Price_Per_Unit").Value = "10.00"
            row.Cells("ColQty").Value = "10"
            ' Setting a cell's Value in code does not raise CellEndEdit, so the handler is called
            ' as if the user had left the quantity cell.
            GetType(WMS_STD_INB_ASN.frmASN).GetMethod("dgvASNItem_CellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(screen, {grid, New DataGridViewCellEventArgs(grid.Columns("ColQty").Index, row.Index)})
            Assert.Equal(10.0, CDbl(row.Cells("ColUnitPrice").Value))
            ' Traced: a unit price of 10 times a quantity of 10 gives an amount of 100.
            Assert.Equal(100.0, CDbl(row.Cells("ColAmount").Value))
        End Using
    End Sub

    ''' <summary>A key of digits only, as the screen compares a SKU's index with 0.</summary>
    Private Shared Function NumIndex() As String
        ' "7" plus a 12-digit number: And &H7FFFFFFF clears the sign bit so no minus sign appears,
        ' and D12 pads the value, which has at most 10 digits, with zeros; for example, a hash of
        ' 123 gives "7000000000123".
        Return "7" & (Guid.NewGuid().GetHashCode() And &H7FFFFFFF).ToString("D12")
    End Function

    Private Shared Function Grid(screen As Form) As DataGridView
        Return CType(screen.Controls.Find("dgvASNItem", True)(0), DataGridView)
    End Function

    Private Shared Sub EndEdit(screen As Form, row As DataGridViewRow, column As String)
        ' Calls the private CellEndEdit handler for the given column, since changing Value in code
        ' does not raise it.
        GetType(WMS_STD_INB_ASN.frmASN).GetMethod("dgvASNItem_CellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(screen, {Grid(screen), New DataGridViewCellEventArgs(Grid(screen).Columns(column).Index, row.Index)})
    End Sub

    <Fact>
    Public Sub ASNScreen_SavesEachLinesNetWeight_WithItsDecimals()
        Dim customer = NumIndex(), location = NumIndex(), package = NumIndex(), soap = NumIndex(), rice = NumIndex()
        Execute("INSERT INTO ms_Package (Package_Index, Package_Id, Description, status_id) VALUES ('" & package & "', 'PCS', 'Piece', 0)")
        ' Unit weights of 0.25 and 1.5 and prices of 10 and 20; the ratios of 1 and the package
        ' are what the screen looks up when a line's SKU and quantity are entered.
        Execute("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index, Unit_Weight, Price1, status_id) VALUES ('" & soap & "', 'S" & soap & "', 'Soap', '" & package & "', 0.25, 10, 0), ('" & rice & "', 'S" & rice & "', 'Rice', '" & package & "', 1.5, 20, 0)")
        Execute("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & soap & "', '" & soap & "', '" & package & "', 1, 0), ('" & rice & "', '" & rice & "', '" & package & "', 1, 0)")
        ' A document type with DocumentType_Id 'ASN' for the notice being saved.
        Execute("INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id) VALUES ('" & NumIndex() & "', 'ASN', 'Notice', 16, 0)")
        Using screen As New WMS_STD_INB_ASN.frmASN
            screen.objStatus = WMS_STD_INB_ASN.frmASN.enuOperation_Type.ADDNEW
            screen.Show()
            screen.Customer_Index = customer
            screen.Controls.Find("txtCustomer_Id", True)(0).Text = "C1"
            screen.Customer_Receive_Location = location
            screen.Controls.Find("txtCustomer_Receive_Location_ID", True)(0).Text = "RL1"
            ' Two lines as typed: 10 of a SKU weighing 0.25 each and 3 of one weighing 1.5.
            For Each typed In {New String() {soap, "10"}, New String() {rice, "3"}}
                Dim row = Grid(screen).Rows(Grid(screen).Rows.Add())
                ' The typed id is "S" plus the index, matching the Sku_Id inserted above.
                row.Cells("col_Sku_Id").Value = "S" & typed(0)
                row.Cells("ColQty").Value = typed(1)
                EndEdit(screen, row, "ColQty")
            Next
            Part015MasterDataTests.ClosingMessages(screen, Sub() CType(screen.Controls.Find("btnSave", True)(0), Button).PerformClick())
            Dim db As New DBType_SQLServer
            ' After saving, screen.AdvanceShipNotice_Index holds the stored key, and Item_Seq
            ' keeps the lines in the order they were typed.
            db.SetSQLString = "SELECT Net_Weight FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNotice_Index = '" & screen.AdvanceShipNotice_Index & "' ORDER BY Item_Seq"
            db.EXEC_DataAdapter()
            ' Traced: 10 × 0.25 = 2.5 and 3 × 1.5 = 4.5; whole numbers would show that the
            ' decimals were lost.
            Assert.Equal(New Double() {2.5, 4.5}, db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("Net_Weight"))).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub ASNScreen_AClearedPriceCell_BecomesZero_WithNoErrorBox()
        Using screen As New WMS_STD_INB_ASN.frmASN
            screen.objStatus = WMS_STD_INB_ASN.frmASN.enuOperation_Type.ADDNEW
            screen.Show()
            Dim row = Grid(screen).Rows(Grid(screen).Rows.Add())
            Dim prices As New List(Of String)
            ' A cleared cell holds empty text under Mono and DBNull under .NET.
            Dim messages = Part015MasterDataTests.ClosingMessages(screen, Sub()
                                                                              For Each cleared In New Object() {"", DBNull.Value}
                                                                                  ' Setting 12.5 first makes each clearing a real
                                                                                  ' change from a non-empty price.
                                                                                  row.Cells("ColUnitPrice").Value = "12.5"
                                                                                  row.Cells("ColUnitPrice").Value = cleared
                                                                                  EndEdit(screen, row, "ColUnitPrice")
                                                                                  prices.Add(Convert.ToString(row.Cells("ColUnitPrice").Value))
                                                                              Next
                                                                          End Sub)
            Assert.Empty(messages)
            ' Both kinds of cleared value end as "0.00", formatted with two decimals.
            Assert.Equal({"0.00", "0.00"}, prices)
        End Using
    End Sub

    <Fact>
    Public Sub ASNScreen_AnEmptyAmountCell_LeavesTheOtherLinesInTheSubtotal()
        Using screen As New WMS_STD_INB_ASN.frmASN
            screen.objStatus = WMS_STD_INB_ASN.frmASN.enuOperation_Type.ADDNEW
            screen.Show()
            Dim first = Grid(screen).Rows(Grid(screen).Rows.Add())
            Dim second = Grid(screen).Rows(Grid(screen).Rows.Add())
            ' No CellEndEdit is invoked here, so the subtotal follows the cell value changes
            ' themselves.
            Dim messages = Part015MasterDataTests.ClosingMessages(screen, Sub()
                                                                              first.Cells("ColAmount").Value = "100.00"
                                                                              second.Cells("ColAmount").Value = "60.00"
                                                                              ' Traced: the subtotal is 160 with both amounts and
                                                                              ' 100 once the second is cleared.
                                                                              second.Cells("ColAmount").Value = ""
                                                                          End Sub)
            Assert.Empty(messages)
            ' The amount boxes sit on the page the screen takes out of its tabs.
            Dim subtotal = CType(GetType(WMS_STD_INB_ASN.frmASN).GetProperty("txtSubtotal", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(screen), TextBox)
            ' The subtotal is shown with three decimals: 100.000.
            Assert.Equal("100.000", subtotal.Text)
        End Using
    End Sub
End Class
