' Tests the goods-receipt screen frmDeposit_WMS by building it on its own STA thread through
' OnScreen and working its grid cells, buttons and methods directly. Results are checked in the
' grid or with scalar queries against the database. Any action that may open a modal message box
' is wrapped in MessagesShown, which closes each box on a timer and collects its text, so a test
' can check that text instead of hanging. There are two setup paths. TagLine saves a one-line
' order and tags it, while OnAsnReceipt seeds an ASN with raw SQL and opens the screen on it.
Imports WMS_STD_INB_Receive
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master_Datalayer

''' <summary>
''' Part 014 (goods-receipt screen frmDeposit_WMS): a received line gets its stock tags from the
''' screen's grid row, one tag a line or one tag a unit as the tag setting says.
''' </summary>
<Collection("Database")>
Public Class Part014Tests

    ''' <summary>
    ''' Runs one SQL statement as a scalar query and returns its single value as text, so callers
    ''' compare it with strings such as "3".
    ''' </summary>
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
        ' Set on the screen thread and read here once Join returns, so an assertion that fails
        ' inside the action still fails the test.
        Dim failure As Exception = Nothing
        Dim screen As New Threading.Thread(
            Sub()
                Try
                    action()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        ' WinForms controls and modal dialogs need a single-threaded apartment, so the apartment
        ' state must be set before Start.
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        ' Join waits up to 60 seconds. If it returns false, the action is still running, for
        ' example because a message box is waiting for an answer. Because the thread is a
        ' background thread, a stuck thread does not keep the process alive.
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        ' The exception from the screen thread is thrown again here on the test thread.
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Runs the action while a timer closes the message boxes it shows; gives back their texts.</summary>
    Private Shared Function MessagesShown(action As Action) As List(Of String)
        Dim messages As New List(Of String)
        ' The WinForms timer ticks on the message loop of the thread that runs it, and that loop
        ' keeps running while a modal box is open. Each tick, every 300 ms, therefore reaches
        ' boxes opened by the action on the same thread.
        Using closer As New Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(
                Sub(f)
                    ' Mono's message box keeps its text in a private field.
                    Dim texts = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))
                    ' Each entry is the box's caption followed by all its string fields joined
                    ' with spaces, so callers check for text with Contains rather than exact
                    ' equality.
                    messages.Add(f.Text & ": " & String.Join(" ", texts))
                    ' Closing the box lets the modal call inside the action return, so the action
                    ' can go on.
                    f.Close()
                End Sub)
            closer.Start()
            ' The timer is disposed when the action returns, so no boxes are closed after that
            ' point.
            action()
        End Using
        Return messages
    End Function

    ''' <summary>Saves a one-line receive order (part 004), opens it on the screen and tags the line in the given mode.</summary>
    Private Shared Function TagLine(mode As frmDeposit_WMS.enmGenTag_Type, qty As Double) As String
        ' "RC" plus 8 GUID hex digits gives each call its own order number.
        Dim order As New tb_Order With {.Order_No = "RC" & Guid.NewGuid().ToString("N").Substring(0, 8), .Order_Date = New Date(2024, 5, 2),
                                        .Order_Time = "10:30", .Customer_Index = "0010000000001", .DocumentType_Index = "0010000000001"}
        ' A single line with ratio 1, so the total equals the quantity. Its weight is 6 and its
        ' volume is 3.
        Dim items As New List(Of tb_OrderItem) From {New tb_OrderItem With {.Sku_Index = "SKU0", .ItemStatus_Index = "0010000000001",
            .Package_Index = "0010000000001", .Qty = qty, .Ratio = 1, .Total_Qty = qty, .Weight = 6, .Volume = 3, .Seq = 1}}
        Dim trans As New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, order, items, New List(Of tb_PalletType_History))
        trans.SaveData()
        Dim search As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        ' order.Order_Index is read after SaveData, and the search returns this order's only line
        ' as row 0.
        search.getOrderItem(order.Order_Index)
        Dim line = search.DataTable.Rows(0)("OrderItem_Index").ToString

        OnScreen(Sub()
                     Using frm As New frmDeposit_WMS(frmDeposit_WMS.enuOperation_Type.UPDATE, order.Order_Index)
                         ' The tag mode decides between one tag for the whole line and one tag per
                         ' unit.
                         frm.DEFAULT_AUTO_TAG = mode
                         Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
                         ' A grid row is added by hand and filled with the saved line's values,
                         ' since SaveTag is given this row's index.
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

        ' In per-unit mode a quantity of 3 gives 3 tags with distinct numbers and quantities
        ' adding up to 3. The line weight of 6 is shared out as 6 / 3 = 2 a tag, and exactly one
        ' tag is marked "3/3" in Ref_No3.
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

        ' In whole-line mode there is a single tag holding all 3 units, marked "1/1".
        Assert.Equal("1", Scalar("SELECT COUNT(*)" & where))
        Assert.Equal("3", Scalar("SELECT Qty_per_TAG" & where))
        Assert.Equal("1/1", Scalar("SELECT Ref_No3" & where))
    End Sub

    ''' <summary>Seeds a customer, a product of one piece a package and a confirmed ASN of one line for it (10 pieces at 25 each,
    ''' weight 50, net weight 40), all keyed ix, and opens the receive screen on the ASN as its "send to receive" button does.</summary>
    Private Shared Sub OnAsnReceipt(ix As String, action As Action(Of frmDeposit_WMS, DataGridView))
        ' Every seeded row is keyed by ix, so one random value gives fresh rows in each table. The
        ' master rows come before the ASN rows that refer to them. The ASN line has 10 ordered and
        ' 0 received, with unit price 25, weight 50 and net weight 40.
        For Each statement As String In {
            "INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('" & ix & "', '" & ix & "', 'Customer', 0)",
            "INSERT INTO ms_ItemStatus (ItemStatus_Index, ItemStatus_Id, Description, status_id) VALUES ('" & ix & "', 'G', 'Good', 0)",
            "INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, ItemStatus_Index, status_id) VALUES ('" & ix & "', '!" & ix & "', 'Receive', 1, '" & ix & "', 0)",
            "INSERT INTO ms_DocumentType_ItemStatus (DocumentType_Index, ItemStatus_Index, Process_Id, status_id) VALUES ('" & ix & "', '" & ix & "', 1, 0)",
            "INSERT INTO ms_Package (Package_Index, Package_Id, Description, isItem_Package, status_id) VALUES ('" & ix & "', 'P', 'Piece', 1, 0)",
            "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Customer_Index, Package_Index, Item_Package_index, status_id) VALUES ('" & ix & "', '" & ix & "', 'Item', '" & ix & "', '" & ix & "', '" & ix & "', 0)",
            "INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & ix & "', '" & ix & "', '" & ix & "', 1, 0)",
            "INSERT INTO tb_AdvanceShipNotice (AdvanceShipNotice_Index, AdvanceShipNotice_No, Customer_Index, DocumentType_Index, Status, StatusReceive) VALUES ('" & ix & "', 'ASN" & ix & "', '" & ix & "', '" & ix & "', 2, 0)",
            "INSERT INTO tb_AdvanceShipNoticeItem (AdvanceShipNoticeItem_Index, AdvanceShipNotice_Index, Item_Seq, Sku_Index, Package_Index, Qty, Received_Qty, Ratio, Total_Qty, Weight, Volume, Net_Weight, UnitPrice, Status) " &
            "VALUES ('" & ix & "', '" & ix & "', 1, '" & ix & "', '" & ix & "', 10, 0, 1, 10, 50, 1, 40, 25, 1)"}
            ' Each statement is run as a non-query, one after another in list order.
            Dim db As New DBType_SQLServer With {.SetSQLString = statement, .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
            db.EXEC_Command()
        Next
        OnScreen(Sub()
                     Using frm As New frmDeposit_WMS(frmDeposit_WMS.enuOperation_Type.ADDNEW) With {
                         .Plan_Process = frmDeposit_WMS.Receive_Process_Enum.ASN, .DocumentPlan_No = "ASN" & ix, .DocumentPlan_Index = ix}
                         ' The culture is set before the form is shown, so numbers parsed and
                         ' formatted while it loads follow en-GB.
                         Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' as frmMain sets it
                         ' The form is shown inside MessagesShown, so any message box opened
                         ' during loading is closed instead of blocking the thread.
                         MessagesShown(Sub() frm.Show())
                         ' The grid is passed after Show, so its rows have already been loaded
                         ' from the ASN.
                         action(frm, CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView))
                     End Using
                 End Sub)
    End Sub

    ''' <summary>An ASN line comes onto the screen with its unit price and the amount of what is left to receive.</summary>
    <Fact>
    Public Sub AsnLine_ShowsItsUnitPriceAndAmount_NotItsNetWeight()
        OnAsnReceipt("A" & Guid.NewGuid().ToString("N").Substring(0, 8),
                     Sub(frm, grd)
                         ' The per-package price is 25. The amount is 25 × the 10 still to receive
                         ' = 250, and the net weight of 40 stays in its own column.
                         Assert.Equal(25.0, CDbl(grd.Rows(0).Cells("col_ItemPrice_PerPackage").Value))
                         Assert.Equal(250.0, CDbl(grd.Rows(0).Cells("col_ItemPrice").Value))
                         Assert.Equal(40.0, CDbl(grd.Rows(0).Cells("col_Net_Weight").Value))
                     End Sub)
    End Sub

    ''' <summary>The ASN line copied (the Insert key's copy) and each copy given 6 of its 10 left: the save refuses
    ''' the 12 and stores nothing; with 6 and 4 it stores both lines.</summary>
    <Fact>
    Public Sub AsnLineCopied_TheCopiesTogetherOverWhatIsLeft_AreRefused()
        Dim ix = "A" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim refused As String = "", stored As String = "", saved As String = ""
        OnAsnReceipt(ix, Sub(frm, grd)
                             ' RowCopyGrd copies the current row, so the current cell is set on
                             ' row 0 first. The copy becomes row 1.
                             grd.CurrentCell = grd.Rows(0).Cells("col_SKU_Id")
                             frm.RowCopyGrd(grd, -1)
                             ' 6 + 6 = 12 is more than the 10 left to receive.
                             grd.Rows(0).Cells("col_Qty").Value = "6"
                             grd.Rows(1).Cells("col_Qty").Value = "6"
                             refused = String.Join(" | ", MessagesShown(Sub() CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()))
                             ' The stored rows are counted right after the refused save, so a
                             ' count of zero shows that the refusal stored nothing.
                             stored = Scalar("SELECT COUNT(*) FROM tb_OrderItem WHERE DocumentPlanItem_Index = '" & ix & "'")
                             ' 6 + 4 = 10 equals what is left, so the second save must go through.
                             grd.Rows(1).Cells("col_Qty").Value = "4"
                             saved = String.Join(" | ", MessagesShown(Sub() CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()))
                         End Sub)
        ' The refusal text must appear among the messages collected from the first save.
        Assert.Contains("ไม่สามารถรับสินค้าเกินจำนวนค้างรับได้", refused)
        Assert.Equal("0", stored)
        Assert.DoesNotContain("Error", saved)
        ' After the accepted save, the stored quantities for this ASN line add up to 10.
        Assert.Equal("10", Scalar("SELECT SUM(Qty) FROM tb_OrderItem WHERE DocumentPlanItem_Index = '" & ix & "'"))
    End Sub

    ''' <summary>Typing a new package count on a line of 6 pieces a package keeps the 6 and makes the pieces the count times 6.</summary>
    <Fact>
    Public Sub PackageCountTyped_KeepsThePiecesAPackage()
        OnScreen(Sub()
                     Using frm As New frmDeposit_WMS(frmDeposit_WMS.enuOperation_Type.ADDNEW)
                         Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' as frmMain sets it
                         MessagesShown(Sub() frm.Show())
                         Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
                         Dim row = grd.Rows(grd.Rows.Add())
                         ' The cells are filled directly with 4 packages × 6 pieces = 24 pieces,
                         ' before any edit.
                         row.Cells("col_Qty").Value = "4"
                         row.Cells("col_Qty_PerPackage").Value = "6"
                         row.Cells("col_Item_Qty").Value = "24"
                         Assert.Empty(MessagesShown(Sub()
                                                        grd.CurrentCell = row.Cells("col_Qty")
                                                        ' The edit goes through the grid's editing control,
                                                        ' as typing does, so the grid's edit handling runs
                                                        ' on the new value of 5.
                                                        grd.BeginEdit(True)
                                                        grd.EditingControl.Text = "5"
                                                        grd.EndEdit()
                                                    End Sub))
                         ' The 6 pieces a package is kept, and the pieces become 5 × 6 = 30. The
                         ' check above requires that no message box appeared.
                         Assert.Equal(6.0, CDbl(row.Cells("col_Qty_PerPackage").Value))
                         Assert.Equal(30.0, CDbl(row.Cells("col_Item_Qty").Value))
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub CaptionsAndPlaces_AreThoseOfTheSameNamedControlsOnPart004sReceiveForm()
        OnScreen(Sub()
                     ' Part 004's receive form is built alongside as the model that the captions
                     ' and placements are compared with.
                     Using frm As New frmDeposit_WMS(frmDeposit_WMS.enuOperation_Type.ADDNEW), model As New WMS_ZENVERO_Receive.frmDeposit_WMS(WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.ADDNEW)
                         Assert.Equal(model.Text, frm.Text)
                         For Each name As String In {"lblOrder_No", "txtOrder_No", "btnSave", "tbpOrderItem", "grbPrintReport", "lblSupplier_Index"}
                             ' Each named control is found at any depth on both forms and must
                             ' match in text, bounds and parent name.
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
                         ' Assigning the cells sets off the screen's formatting. A typed 3.2
                         ' weight becomes "3.2000", and a tax entry that is not a number becomes
                         ' "0.00". The values are compared as strings so the exact format is
                         ' checked.
                         row.Cells("col_Weight").Value = "3.2"
                         row.Cells("Col_Tax1").Value = "x"
                         Assert.Equal("3.2000", row.Cells("col_Weight").Value)
                         Assert.Equal("0.00", row.Cells("Col_Tax1").Value)
                     End Using
                 End Sub)
    End Sub

End Class
