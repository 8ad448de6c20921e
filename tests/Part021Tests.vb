' Exercises the packing module against a live SQL Server database, reading results back with raw
' scalar queries or from the grids of WinForms screens. SavePacking creates jobs through
' PackingTransaction, and UpdateStatus then moves them to confirmed (2), received (3) or cancelled
' (-1); a fresh save is expected at status 1. Every job, SKU and customer gets keys from NewIndex,
' so rows left by earlier runs in the shared "Database" collection do not match the filters.
' Screens that need a single-threaded apartment run on their own STA thread with the en-GB culture
' and a 60-second join. Message boxes are closed through Part031Tests.MessagesClosed.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_Packing
Imports WMS_STD_RENLARIA_Packing_Datalayer

''' <summary>Part 021: a packing job is saved, confirmed (audit logged) and then offered to packing-to-order.</summary>
<Collection("Database")>
Public Class Part021Tests

    ''' <summary>
    ''' Builds "K" plus the first 12 hex digits of a GUID without hyphens, 13 characters in all.
    ''' Tests derive related keys from it by adding a letter in front ("R", "A", "B", "C") or by
    ''' dropping the K with Substring(1).
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "K" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Runs one SQL text as a scalar command on a new connection object and returns the result as a
    ''' string, so asserts compare text such as "24" or "-1". It is also used for INSERTs, where the
    ''' result is ignored. Values are concatenated straight into the SQL; here they are only
    ''' generated indexes and fixed literals.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>Saves a new packing job of one line and one work round; gives its index.</summary>
    Private Shared Function SavePacking(packingNo As String, Optional customer As String = "0010000000001", Optional ref As String = "") As String
        ' Header for 12 units of one SKU. The single item line holds 24 units, the figure the
        ' first test sums back from tb_PackingItem.
        Dim header As New tb_Packing With {.Packing_Index = NewIndex(), .Packing_No = packingNo, .Packing_date = New Date(2024, 3, 1),
            .Customer_Index = customer, .Ref_No2 = ref, .Sku_Index = "0010000000007", .Package_Index = "0010000000002", .Qty_Product = 12,
            .MfgDate = "2024-03-01", .ExpDate = "2025-03-01"}
        Dim item As New tb_PackingItem With {.PackingItem_Index = NewIndex(), .Sku_Index = "0010000000008", .Package_Index = "0010000000002", .Qty = 24}
        Dim work As New tb_Packing_WorkTime With {.Packing_WorkTime_Index = NewIndex(), .Work_Round = 1, .Employee_num = 2}
        ' ADDNEW with one item and one work round. The first test shows that SaveData returns the
        ' Packing_Index it stored, since that index is found again by Packing_No.
        Dim trans As New PackingTransaction(PackingTransaction.enuOperation_Type.ADDNEW, header, New List(Of tb_PackingItem) From {item}, New List(Of tb_Packing_WorkTime) From {work})
        Return trans.SaveData()
    End Function

    <Fact>
    Public Sub SaveData_WritesTheJobWithItsLinesAndWorkTimes_AsStatus1()
        ' Using a fresh index as the Packing_No makes the lookup by number match this job alone.
        Dim no = NewIndex()
        Dim index = SavePacking(no)

        Assert.Equal(index, Scalar("SELECT Packing_Index FROM tb_Packing WHERE Packing_No = '" & no & "'"))
        Assert.Equal("1", Scalar("SELECT Status FROM tb_Packing WHERE Packing_Index = '" & index & "'"))
        Assert.Equal("24", Scalar("SELECT SUM(Qty) FROM tb_PackingItem WHERE Packing_Index = '" & index & "'"))
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_Packing_WorkTime WHERE Packing_Index = '" & index & "'"))
        ' The enum member is turned into its integer and then into text, so it matches the scalar
        ' string of Log_Type_ID.
        Assert.Equal(CStr(CInt(Sy_Audit_Log.Log_Type.Create_Packing)), Scalar("SELECT Log_Type_ID FROM Sy_Audit_Log WHERE Document_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_AuditsTheJobsSecondReference_AsItsRefNo2()
        Dim reference = "R" & NewIndex()
        Dim index = SavePacking(NewIndex(), ref:=reference)

        Assert.Equal(reference, Scalar("SELECT Ref_No2 FROM Sy_Audit_Log WHERE Document_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub UpdateStatus_Confirm_LogsConfirmAndCancel_LogsCancel()
        Dim confirmed = SavePacking(NewIndex())
        Dim cancelled = SavePacking(NewIndex())

        ' UpdateStatus needs only Packing_Index on the tb_Packing passed in. Here 2 confirms one
        ' job and -1 cancels the other, and both calls must return True.
        Assert.True(New PackingTransaction().UpdateStatus(New tb_Packing With {.Packing_Index = confirmed}, 2))
        Assert.True(New PackingTransaction().UpdateStatus(New tb_Packing With {.Packing_Index = cancelled}, -1))

        Assert.Equal("2", Scalar("SELECT Status FROM tb_Packing WHERE Packing_Index = '" & confirmed & "'"))
        Assert.Equal("-1", Scalar("SELECT Status FROM tb_Packing WHERE Packing_Index = '" & cancelled & "'"))
        ' A count of exactly 1 shows that each status change writes one audit row of the matching
        ' type, not several.
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM Sy_Audit_Log WHERE Document_Index = '" & confirmed & "' AND Log_Type_ID = " & CInt(Sy_Audit_Log.Log_Type.Confirm_Packing)))
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM Sy_Audit_Log WHERE Document_Index = '" & cancelled & "' AND Log_Type_ID = " & CInt(Sy_Audit_Log.Log_Type.Cancel_Packing)))
    End Sub

    <Fact>
    Public Sub PackingToOrderPopup_ListsConfirmedJobsOnly()
        Dim confirmed = SavePacking(NewIndex())
        Dim saved = SavePacking(NewIndex())
        ' Only the first job is confirmed; the second stays at the saved status 1, so the popup
        ' must leave it out.
        Call New PackingTransaction().UpdateStatus(New tb_Packing With {.Packing_Index = confirmed}, 2)

        Using frm As New frmPackingToOrder_popup
            frm.getPackingView()
            ' Find with True searches nested controls and (0) takes the first match. The grid's
            ' DataSource is read as a DataTable, and the Packing_Index of every row is collected.
            Dim listed = CType(CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView).DataSource, DataTable).AsEnumerable().Select(Function(r) r("Packing_Index").ToString()).ToList()
            Assert.Contains(confirmed, listed)
            Assert.DoesNotContain(saved, listed)
        End Using
    End Sub

    <Fact>
    Public Sub RepackageList_FindsAJobByItsCustomersName_AndByItsReference()
        Dim customer = NewIndex()
        ' A customer with a unique name "Name K…" lets the name search match a single job; the
        ' job's reference is "R" plus the same key.
        Scalar("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('" & customer & "', '" & customer & "', 'Name " & customer & "', 0)")
        Dim mine = SavePacking(NewIndex(), customer, "R" & customer)
        ' A second job under the default customer makes the search filter, because the assert
        ' below expects the joined result to be exactly one index.
        SavePacking(NewIndex())
        Using frm As New frmPackingView
            ' Selects the given search radio button, types the key, and clicks search while any
            ' message box is closed. It returns the listed indexes joined by commas, so a single
            ' match reads as the bare index.
            Dim found = Function(radio As String, key As String)
                            CType(frm.Controls.Find(radio, True)(0), RadioButton).Checked = True
                            frm.Controls.Find("txtKeySearch", True)(0).Text = key
                            Part031Tests.MessagesClosed(frm, Sub() CType(frm.Controls.Find("btnSearch", True)(0), Button).PerformClick())
                            Dim grid = CType(CType(frm.Controls.Find("grdPackingItem", True)(0), DataGridView).DataSource, DataTable)
                            Return String.Join(",", grid.AsEnumerable().Select(Function(r) r("Packing_Index").ToString()))
                        End Function
            frm.Show()
            Assert.Equal(mine, found("rdbCustomer", "Name " & customer))
            Assert.Equal(mine, found("rdbReference", "R" & customer))
        End Using
    End Sub

    <Fact>
    Public Sub PackingScreen_TakesTheKitsBomLines_EachInItsOwnPackage()
        Dim ix = NewIndex()
        ' Sets up a kit SKU ix and a part SKU "C"+ix, both in package ix, with a ratio of 1 for
        ' the part. It also adds a BOM for the kit whose single line needs 3 parts per kit.
        For Each statement In {"INSERT INTO ms_Package (Package_Index, Description) VALUES ('" & ix & "', 'Box')",
                               "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index, Unit_Weight, status_id) VALUES ('" & ix & "', 'KIT-" & ix & "', 'Kit', '" & ix & "', 5, 0), ('C" & ix & "', 'PART-" & ix & "', 'Part', '" & ix & "', 1, 0)",
                               "INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & ix & "', 'C" & ix & "', '" & ix & "', 1, 0)",
                               "INSERT INTO tb_PackingBom (PackingBom_Index, Sku_Index, Status_id) VALUES ('" & ix & "', '" & ix & "', 0)",
                               "INSERT INTO tb_PackingBomItem (PackingBomItem_Index, PackingBom_Index, Sku_Index, Qty, Status_Id) VALUES ('" & ix & "', '" & ix & "', 'C" & ix & "', 3, 0)"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim line As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmPacking_V2
                    frm.Show()
                    Dim sku = frm.Controls.Find("txtSku_Id", True)(0)
                    sku.Text = "KIT-" & ix
                    sku.Tag = ix
                    ' getSkuDetail is private, so it is invoked through reflection with the kit's
                    ' index. The Tag set just above carries the same index the way a SKU pick
                    ' would.
                    GetType(frmPacking_V2).GetMethod("getSkuDetail", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {ix})
                    frm.Controls.Find("txtNumproduct", True)(0).Text = "2"
                    CType(frm.Controls.Find("btnBom", True)(0), Button).PerformClick()
                    Dim row = CType(frm.Controls.Find("grdItem", True)(0), DataGridView).Rows(0)
                    ' Records the row's cell count, then the SKU id, quantity, unit and SKU index
                    ' cells, separated by "|".
                    line = row.Cells.Count & "|" & String.Join("|", {"ColSKU_Id", "ColQty", "ColUnit", "ColSku_Index"}.Select(Function(c) Convert.ToString(row.Cells(c).Value)))
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        ' Join returns False if the thread is still running after 60 seconds, for example when it
        ' is held by a modal message nobody closes.
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        ' Worked figures: 2 kits × 3 parts per kit gives 6. The unit cell holds the part's package
        ' index ix, the index cell holds "C"+ix, and the grid row has 13 cells.
        Assert.Equal("13|PART-" & ix & "|6|" & ix & "|C" & ix, line)
    End Sub

    <Fact>
    Public Sub PackingToOrder_ASkuIdTheMasterDoesNotFind_ClearsTheLineOfTheSkuBefore()
        Dim sku = NewIndex()
        ' The Sku_Id equals the index, so typing the index as an id finds this SKU with
        ' description "Item".
        Scalar("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('" & sku & "', '" & sku & "', 'Item', 0)")
        Using frm As New frmPackingToOrder(frmPackingToOrder.enuOperation_Type.ADDNEW)
            Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
            ' Makes row 0's SKU id cell current, edits it, commits the text, and pumps messages so
            ' the grid's end-edit handlers run before the cells are read.
            Dim type = Sub(id As String)
                           grd.CurrentCell = grd.Rows(0).Cells("col_SKU_Id")
                           grd.BeginEdit(True)
                           grd.EditingControl.Text = id
                           grd.EndEdit()
                           Application.DoEvents()
                       End Sub
            Dim found As String = ""
            Part031Tests.MessagesClosed(frm, Sub()
                                                 frm.Show()
                                                 grd.Rows.Add()
                                                 type(sku)
                                                 ' Captured between the two entries, so it shows the
                                                 ' valid id filled the description before the unknown
                                                 ' id cleared it.
                                                 found = Convert.ToString(grd.Rows(0).Cells("col_SKU_Description").Value)
                                                 type("NO-SUCH-" & sku)
                                             End Sub)
            Assert.Equal("Item", found)
            ' Both the SKU index and the description must be empty after the unknown id, giving
            ' just the separator "|".
            Assert.Equal("|", Convert.ToString(grd.Rows(0).Cells("col_SKU_Index").Value) & "|" & Convert.ToString(grd.Rows(0).Cells("col_SKU_Description").Value))
        End Using
    End Sub

    <Fact>
    Public Sub PackingToOrderPopup_SearchesByTheTypedNumber_ByBuddhistEraDates_AndAnEmptyKeywordDropsTheEarlierFilter()
        Dim no = NewIndex()
        Dim mine = SavePacking(no)
        SavePacking(NewIndex())
        Using frm As New frmPackingToOrder_popup
            frm.Show()
            Dim dates = Sub(first As Date, last As Date)
                            CType(frm.Controls.Find("dtpDate", True)(0), DateTimePicker).Value = first
                            CType(frm.Controls.Find("dateEnd", True)(0), DateTimePicker).Value = last
                        End Sub
            Dim listed = Function(searchType As Integer, key As String)
                             CType(frm.Controls.Find("cboCase", True)(0), ComboBox).SelectedIndex = searchType
                             frm.Controls.Find("txtKeySearch", True)(0).Text = key
                             CType(frm.Controls.Find("btnSearch", True)(0), Button).PerformClick()
                             Return CType(CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView).DataSource, DataTable).AsEnumerable().Select(Function(r) r("Packing_Index").ToString()).ToList()
                         End Function
            ' Search type 1 with the job number must list this job alone.
            Assert.Equal(mine, String.Join(",", listed(1, no)))
            ' 2567 is a Buddhist Era year: 2567 − 543 = 2024, so the range 20 Feb to 20 Mar covers
            ' the job's date of 1 Mar 2024, and the date-only search (type 0) lists it.
            dates(New Date(2567, 2, 20), New Date(2567, 3, 20))
            Assert.Contains(mine, listed(0, ""))
            ' A range in 2020 excludes the job, so the type 0 search must drop it.
            dates(New Date(2020, 1, 20), New Date(2020, 1, 21))
            Assert.DoesNotContain(mine, listed(0, ""))
            ' With the 2020 dates still set, search type 2 with an empty keyword lists the job, so
            ' the earlier date filter does not apply to it.
            Assert.Contains(mine, listed(2, ""))
            ' Runs the excluding date search again, so type 4 starts from a list without the job
            ' and its result cannot come from the type 2 run.
            Call listed(0, "")
            Assert.Contains(mine, listed(4, ""))
        End Using
    End Sub

    <Fact>
    Public Sub PackingList_ConfirmAndCancel_GoByTheCurrentRowsStatus_NotByButtonsLeftFromAnotherRow()
        Dim no = NewIndex()
        Dim saved = SavePacking(no & "A")
        Dim received = SavePacking(no & "B")
        Dim cancelled = SavePacking(no & "C")
        ' The three jobs share the number prefix, so one search lists saved (1), received (3) and
        ' cancelled (-1).
        Call New PackingTransaction().UpdateStatus(New tb_Packing With {.Packing_Index = received}, 3)
        Call New PackingTransaction().UpdateStatus(New tb_Packing With {.Packing_Index = cancelled}, -1)
        Using frm As New frmPackingView
            frm.Show()
            CType(frm.Controls.Find("rdbDO_No", True)(0), RadioButton).Checked = True
            ' pick uses First, which throws when no row matches. The cancelled and received jobs
            ' must therefore be listed with this box cleared.
            CType(frm.Controls.Find("ChkActive", True)(0), CheckBox).Checked = False
            frm.Controls.Find("txtKeySearch", True)(0).Text = no
            CType(frm.Controls.Find("btnSearch", True)(0), Button).PerformClick()
            Dim grd = CType(frm.Controls.Find("grdPackingItem", True)(0), DataGridView)
            ' Makes the pack-number cell current in the row whose ColIndex holds the given job
            ' index.
            Dim pick = Sub(index As String) grd.CurrentCell = grd.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ColIndex").Value.ToString = index).Cells("colPack_No")
            ' The buttons as a click on the saved job leaves them; then the current row moves on.
            Dim press = Sub(button As String, index As String)
                            pick(saved)
                            ' ManageButton is private and is invoked through reflection while the
                            ' saved job is current, so the buttons are set for a status-1 row. The
                            ' click then happens on a different row, and any confirmation is
                            ' answered Yes.
                            GetType(frmPackingView).GetMethod("ManageButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
                            pick(index)
                            Part031Tests.MessagesClosed(frm, Sub() CType(frm.Controls.Find(button, True)(0), Button).PerformClick(), DialogResult.Yes)
                        End Sub
            press("btn_Cancel", received)
            press("btnConfirm", cancelled)
        End Using
        ' Both statuses are unchanged: a received job is not cancelled and a cancelled job is not
        ' confirmed, although the buttons were left enabled for the saved row.
        Assert.Equal("3", Scalar("SELECT Status FROM tb_Packing WHERE Packing_Index = '" & received & "'"))
        Assert.Equal("-1", Scalar("SELECT Status FROM tb_Packing WHERE Packing_Index = '" & cancelled & "'"))
    End Sub

    <Fact>
    Public Sub PackingScreen_ATypedKitId_IsTheChosenCustomersKit()
        Dim ix = NewIndex()
        Dim customer = ix.Substring(1)
        ' Two SKUs share the id "KIT-"+ix but belong to customers "A"+key and "B"+key, where the
        ' key is ix without its K. Each SKU gets its own BOM.
        Scalar("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Customer_Index, status_id) VALUES ('A" & ix & "', 'KIT-" & ix & "', 'Kit', 'A" & customer & "', 0), ('B" & ix & "', 'KIT-" & ix & "', 'Kit', 'B" & customer & "', 0)")
        Scalar("INSERT INTO tb_PackingBom (PackingBom_Index, Sku_Index, Status_id) VALUES ('A" & ix & "', 'A" & ix & "', 0), ('B" & ix & "', 'B" & ix & "', 0)")
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmPacking_V2
                    frm.Show()
                    ' The customer box's Tag picks customer B, so the private SearchSKU, invoked
                    ' through reflection, must resolve the typed id to the B kit and put "B"+ix
                    ' into the SKU box's Tag.
                    frm.Controls.Find("txtCustomer_Id", True)(0).Tag = "B" & customer
                    Dim sku = frm.Controls.Find("txtSku_Id", True)(0)
                    sku.Text = "KIT-" & ix
                    GetType(frmPacking_V2).GetMethod("SearchSKU", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
                    found = Convert.ToString(sku.Tag)
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("B" & ix, found)
    End Sub

    ''' <summary>The old packing screen's print button shows its packing-out report in the report viewer.</summary>
    <Fact>
    Public Sub PackingScreen_Print_ShowsTheReportInTheViewer()
        Dim job = SavePacking(NewIndex())
        ' Registers the report row the print button looks up. The other values are stored exactly
        ' as the report configuration expects.
        Scalar("INSERT INTO config_Report (Report_Name, DataSet_Name, DataTable_Name, View_Name, Report_Path, Process_Id, IsVisible) " &
               "VALUES ('PCK_PrintOut', 'dsPacking', 'VIEW_rptPacking', 'VIEW_rptPacking', 'rptPacking.rpt', 7, 0)")
        Dim shown As New List(Of String)
        ' The Timer has a Tick event, so it is the WinForms timer. It fires on the UI message
        ' loop, which a modal dialog keeps pumping, so a report viewer opened by the print handler
        ' gets closed.
        Using frm As New frmPacking With {.Packing_Index = job}, closer As New Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub()
                                        ' Every 300 ms, each modal form other than the packing
                                        ' screen is recorded by type name and closed, so the
                                        ' blocked print call returns.
                                        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot frm AndAlso o.Modal).ToList
                                            shown.Add(f.GetType.Name)
                                            f.Close()
                                        Next
                                    End Sub
            closer.Start()
            GetType(frmPacking).GetMethod("btnPrint_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
        End Using
        ' Exactly one modal form, the report viewer, may open: a second dialog such as an error
        ' message would add a name.
        Assert.Equal({"frmReportViewerMain"}, shown.ToArray)
    End Sub

    ''' <summary>Saving packing-to-order marks a line's packing job received (status 3); a line whose typed tag number
    ''' is already in stock gets no location, so the save stops there and leaves its job confirmed (status 2).</summary>
    <Fact>
    Public Sub PackingToOrder_Save_MarksJobsReceived_UpToALineWhoseTagIsTaken()
        Dim tag = NewIndex()
        Dim received = SavePacking(NewIndex())
        Dim taken = SavePacking(NewIndex())
        Dim jobs As New DataTable
        jobs.Columns.Add("Packing_Index")
        ' Both jobs are confirmed and handed to the screen as a DataTable of Packing_Index values,
        ' one grid line per job.
        For Each job In {received, taken}
            Call New PackingTransaction().UpdateStatus(New tb_Packing With {.Packing_Index = job}, 2)
            jobs.Rows.Add(job)
        Next
        ' Tag status 1 marks this tag number as already in stock, which the save must refuse.
        Scalar("INSERT INTO tb_Tag (TAG_Index, TAG_No, TAG_Status) VALUES ('" & tag & "', '" & tag & "', 1)")
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmPackingToOrder(frmPackingToOrder.enuOperation_Type.ADDNEW) With {.CustomerIndex = "0010000000001", .Packing_No = jobs}
                    Part031Tests.MessagesClosed(frm, Sub()
                                                         frm.Show()
                                                         ' Only the second line gets a location and the taken
                                                         ' tag. The expected "3|2" shows the first job was
                                                         ' received before the save stopped at this line.
                                                         Dim row = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView).Rows(1)
                                                         row.Cells("Col_location").Value = "A-01"
                                                         row.Cells("COL_Tag").Value = tag
                                                         CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                                     End Sub)
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("3|2", Scalar("SELECT Status FROM tb_Packing WHERE Packing_Index = '" & received & "'") & "|" & Scalar("SELECT Status FROM tb_Packing WHERE Packing_Index = '" & taken & "'"))
    End Sub

    ''' <summary>A packing job made for an order item keeps that item, on its first save and when saved again.</summary>
    <Fact>
    Public Sub SaveData_AJobLinkedToAnOrderItem_StoresTheOrderItem()
        Dim header As New tb_Packing With {.Packing_Index = NewIndex(), .Packing_No = NewIndex(), .Packing_date = New Date(2024, 3, 1),
            .Customer_Index = "0010000000001", .MfgDate = "2024-03-01", .ExpDate = "2025-03-01", .OrderIndex = "ORD1", .OrderItemIndex = "ITEM1"}
        ' No item lines or work times are passed; only the header's order fields matter here.
        Dim save = Sub(type As PackingTransaction.enuOperation_Type) Call New PackingTransaction(type, header, New List(Of tb_PackingItem), New List(Of tb_Packing_WorkTime)).SaveData()
        save(PackingTransaction.enuOperation_Type.ADDNEW)
        ' Order_Index and OrderItem_Index are joined in SQL with "|", so a single scalar checks
        ' both columns.
        Assert.Equal("ORD1|ITEM1", Scalar("SELECT Order_Index + '|' + OrderItem_Index FROM tb_Packing WHERE Packing_Index = '" & header.Packing_Index & "'"))

        header.OrderItemIndex = "ITEM2"
        ' An UPDATE with a changed order item must overwrite it and keep the same order index.
        save(PackingTransaction.enuOperation_Type.UPDATE)
        Assert.Equal("ORD1|ITEM2", Scalar("SELECT Order_Index + '|' + OrderItem_Index FROM tb_Packing WHERE Packing_Index = '" & header.Packing_Index & "'"))
    End Sub
End Class
