' Tests for the main report screen. Each test writes an XML report list to the path that the
' screen holds in a private field after it is shown. It then double-clicks a tree node whose Tag
' names that report, so the screen places the filter controls the XML lists. After filling the
' filters and pressing print, the test checks that the viewer received a report and, for the ABC
' report, reads the rows the stored procedure wrote. WithoutMessages wraps every screen step so
' that any message box is closed and fails the test instead of blocking it.
Imports WMS_STD_Report
Imports WMS_STD_REPORT_Design
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

''' <summary>Part 034: the main report screen, its filters and the report they run.</summary>
<Collection("Database")>
Public Class Part034Tests

    ''' <summary>
    ''' Runs one SQL statement as a non-query on a new DBType_SQLServer.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Searches the whole control tree by name and takes the first match. It throws when nothing
    ''' matches, and DirectCast throws when the match is of another type.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal frm As Control, ByVal name As String) As T
        Return DirectCast(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Collects the control's own text first, then the texts of all its descendants depth-first, so
    ''' a message box's caption and body end up in one string.
    ''' </summary>
    Private Shared Function Texts(ByVal c As Control) As IEnumerable(Of String)
        Return {c.Text}.Concat(c.Controls.Cast(Of Control).SelectMany(Function(x) Texts(x)))
    End Function

    ''' <summary>Runs a step of the screen; a message box it shows instead is closed and fails the test with its text.</summary>
    Private Shared Sub WithoutMessages(ByVal screen As Form, ByVal stepToRun As Action)
        ' The Tick handler runs on the UI thread only while a message loop is running, such as the
        ' modal loop of a message box shown during stepToRun. Every second it closes each open
        ' modal form other than the screen and records its text. The assertion after the step then
        ' fails if any box appeared. Using disposes the timer once the step returns.
        Dim messages As New List(Of String)
        Using closer As New Timer With {.Interval = 1000}
            AddHandler closer.Tick, Sub()
                                        ' ToList takes a snapshot first, because closing a form
                                        ' changes Application.OpenForms during the loop.
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot screen AndAlso f.Modal).ToList
                                            messages.Add(String.Join(" ", Texts(box)))
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            stepToRun()
        End Using
        Assert.Empty(messages)
    End Sub

    ''' <summary>The report list the screen reads beside the program: the ABC report with two date filters and a filter for
    ''' @Customer_Index (its control's name, type and parameter; a customer box unless given).</summary>
    Private Shared Sub WriteConfig(ByVal path As String, Optional ByVal filterName As String = "ucCustomerBox", Optional ByVal filterType As String = "ucTextBox",
                                   Optional ByVal filterParameter As String = "PST_UCTEXTBOX")
        ' The element name rptT034ABC is the key that the tree node's Tag carries. Each Control
        ' entry gives a control name and type, and a Parameter that maps the control's value kind
        ' to a stored-procedure parameter. ucFrom and ucTo feed @BDate and @EDate, and the third
        ' control feeds @Customer_Index.
        Dim xml = "<Report_Configuration><rptT034ABC>" &
            "<StoreProc_Name>sp_Gen_ABC_ValueReport</StoreProc_Name><Report_File>rptABCAnalysis.rpt</Report_File>" &
            "<Control><Control_Name>ucFrom</Control_Name><Control_Type>ucStartDate</Control_Type>" &
            "<Parameter><Control_Name_Parameter>DTSTARTDATE</Control_Name_Parameter><StoreProc_Parameter_Name>@BDate</StoreProc_Parameter_Name></Parameter></Control>" &
            "<Control><Control_Name>ucTo</Control_Name><Control_Type>ucStartDate</Control_Type>" &
            "<Parameter><Control_Name_Parameter>DTSTARTDATE</Control_Name_Parameter><StoreProc_Parameter_Name>@EDate</StoreProc_Parameter_Name></Parameter></Control>" &
            "<Control><Control_Name>" & filterName & "</Control_Name><Control_Type>" & filterType & "</Control_Type>" &
            "<Parameter><Control_Name_Parameter>" & filterParameter & "</Control_Name_Parameter><StoreProc_Parameter_Name>@Customer_Index</StoreProc_Parameter_Name></Parameter></Control>" &
            "</rptT034ABC></Report_Configuration>"
        ' Backslashes in the screen's path are turned into the platform's separator, so a path
        ' written with backslashes still works where the separator is "/".
        IO.File.WriteAllText(path.Replace("\"c, IO.Path.DirectorySeparatorChar), xml)
    End Sub

    ''' <summary>Choosing a report in the tree places its filters; Preview runs its procedure with their values and shows the result.</summary>
    <Fact>
    Public Sub ChosenReport_PreviewRunsItsProcedureWithTheFilterValues()
        ' One SKU of customer T034C is withdrawn twice: 7 in February and 100 in March. The
        ' February 1–28 filter should therefore sum to 7 only.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index) VALUES ('T034S1', 'T034-S1', 'A', 'A', 'T034C')")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_Date, Customer_Index, Status) VALUES ('T034W1', '2032-02-10 10:00:00', 'T034C', 2)")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_Date, Customer_Index, Status) VALUES ('T034W2', '2032-03-10 10:00:00', 'T034C', 2)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty) VALUES ('T034I1', 'T034W1', 'T034S1', 7)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty) VALUES ('T034I2', 'T034W2', 'T034S1', 100)")
        Using screen As New frmMainReport
            screen.Show()
            ' Where the screen looks for the list (beside the program, as its Load names it).
            WriteConfig(CStr(GetType(frmMainReport).GetField("Directory_Report_XML_Control", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(screen)))
            Dim tree As New TreeView
            ' A standalone tree with one node whose Tag is the report key. The node is made the
            ' tree's selected node, and the tree is passed to the double-click handler as its
            ' sender.
            Dim node As New TreeNode("ABC") With {.Tag = "rptT034ABC"}
            tree.Nodes.Add(node)
            tree.SelectedNode = node
            WithoutMessages(screen, Sub() screen.AnyTree_DoubleClick(tree, EventArgs.Empty))

            Find(Of ucStartDate)(screen, "ucFrom").dtStartDate.Value = New Date(2032, 2, 1)
            Find(Of ucStartDate)(screen, "ucTo").dtStartDate.Value = New Date(2032, 2, 28)
            Find(Of ucTextBox)(screen, "ucCustomerBox").txtTextBox.Text = "T034C"
            WithoutMessages(screen, Sub() screen.btnPrintReport_Click(Nothing, EventArgs.Empty))

            ' A non-null ReportDocument in the viewer shows that the preview loaded the report
            ' file.
            Dim rpt = DirectCast(Find(Of CrystalReportViewer)(screen, "CrystalReportViewer1").ReportSource, ReportDocument)
            Assert.NotNull(rpt)
            Dim db As New DBType_SQLServer
            ' The procedure fills temp_ABC_Value_Report. Single requires exactly one row in that
            ' table: this SKU with Sum_Qty 7. The March withdrawal of 100 falls outside the dates.
            db.SetSQLString = "SELECT Sku_Id, Sum_Qty FROM temp_ABC_Value_Report"
            db.EXEC_DataAdapter()
            Dim row = db.GetDataTable.Rows.Cast(Of DataRow).Single
            Assert.Equal("T034-S1", row("Sku_Id").ToString)
            Assert.Equal(7.0, CDbl(row("Sum_Qty")))
        End Using
    End Sub

    ''' <summary>A product-type filter left unticked, with no type chosen in it, does not stop the print.</summary>
    <Fact>
    Public Sub UntickedProductTypeFilter_WithNoTypeChosen_DoesNotStopThePrint()
        Using screen As New frmMainReport
            screen.Show()
            ' The third filter becomes a ucProductType control named ucType with parameter
            ' PRODUCTTYPE_NAME. After placing, its tick box must be unticked, and printing with no
            ' type chosen must show no message and still set a report source.
            WriteConfig(CStr(GetType(frmMainReport).GetField("Directory_Report_XML_Control", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(screen)),
                        "ucType", "ucProductType", "PRODUCTTYPE_NAME")
            Dim tree As New TreeView
            Dim node As New TreeNode("ABC") With {.Tag = "rptT034ABC"}
            tree.Nodes.Add(node)
            tree.SelectedNode = node
            WithoutMessages(screen, Sub() screen.AnyTree_DoubleClick(tree, EventArgs.Empty))

            Assert.False(Find(Of ucProductType)(screen, "ucType").chkProductType.Checked)
            WithoutMessages(screen, Sub() screen.btnPrintReport_Click(Nothing, EventArgs.Empty))
            Assert.NotNull(Find(Of CrystalReportViewer)(screen, "CrystalReportViewer1").ReportSource)
        End Using
    End Sub
End Class
