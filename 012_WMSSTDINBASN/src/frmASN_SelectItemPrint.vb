' A pick-list form for printing one advance ship notice. On load it fills the "dsSelectItem" table
' with the items of the notice given by Document_Index and binds that table to a grid with a tick
' column. The user ticks rows, with chkall toggling every row at once, and presses Print.
' PrintReport then reads the ticked rows, builds a SQL OR-filter from their keys, and opens a
' Crystal report in a modal viewer. Report_Name picks the report and the key column, and the
' rdSort buttons pick the order. Document_Index must be set before the form loads, and Report_Name
' before Print is pressed.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master.config_Column
Imports WMS_STD_INB_ASN_Datalayer

Public Class frmASN_SelectItemPrint
    ''' <summary>
    ''' Typed report dataset; its "dsSelectItem" table is filled in place by getASNForSelection and
    ''' is also the table chkall_CheckedChanged rewrites, so the grid and the select-all box share
    ''' one table.
    ''' </summary>
    Dim ds As New WMS_STD_INB_Report.dsRPT_ASN
    Dim dtSource As DataTable
    Dim GetDt As New DataTable
    Private _Document_No As String
    Public Property Document_NO() As String
        Get
            Return _Document_No
        End Get
        Set(ByVal value As String)
            _Document_No = value
        End Set
    End Property

    ''' <summary>
    ''' Key of the notice; it scopes the item query on load and the Order_Index filter of the
    ''' ZATTACHED reports, with single quotes doubled each time it is put into SQL text.
    ''' </summary>
    Private _Document_Index As String
    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal value As String)
            _Document_Index = value
        End Set
    End Property


    ''' <summary>
    ''' Compared upper-cased in PrintReport, so "zattached5" and "ZATTACHED5" pick the same branch;
    ''' an empty or unknown name makes Print do nothing.
    ''' </summary>
    Private _Report_Name As String = ""
    Public Property Report_Name() As String
        Get
            Return _Report_Name
        End Get
        Set(ByVal value As String)
            _Report_Name = value
        End Set
    End Property


    Private _ProcessID As String = ""
    Public Property ProcessID() As String
        Get
            Return _ProcessID
        End Get
        Set(ByVal value As String)
            _ProcessID = value
        End Set
    End Property
    ''' <summary>
    ''' Builds the dataset for the RECEIVED_CARGO report; the other branches let GetReportInfo query
    ''' by filter text instead.
    ''' </summary>
    Dim objReportQuery As New WMS_STD_INB_Report.Loading_Report_Customize
    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
    Public Customer_Name As String = ""
    ''' <summary>
    ''' Holds the RECEIVED_CARGO report document between GetReportInfo and the viewer; it is
    ''' disposed once the viewer closes and is reassigned on the next print.
    ''' </summary>
    Public oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' PrintReport declares a local of the same name, so inside that method this field is shadowed
    ''' and not used.
    ''' </summary>
    Dim oconfig_Report As New WMS_STD_Master.config_Report
    Public Image_Path As String = ""
    ''' <summary>
    ''' Mode 1 gives a compact form with the grid and select-all hidden but every row ticked, so a
    ''' print would take all items. Mode 2 gives the full form with the grid shown and nothing
    ''' ticked. Setting chkall.Checked raises chkall_CheckedChanged only when the value actually
    ''' changes, and that handler is what rewrites the Opt flag of each row.
    ''' </summary>
    Private Sub SetObjectForm(ByVal tmp As Integer)
        Select Case tmp
            Case 1
                'Change Visible Form
                Me.Size = Me.MinimumSize
                Me.StartPosition = FormStartPosition.CenterScreen

                'Change Visible Object 
                chkall.Checked = True
                chkall.Visible = False
                grdASNSELECT.Visible = False
                OptDataGridViewTextBoxColumn.Visible = False

            Case 2
                'Change Visible Form
                Me.Size = Me.MaximumSize
                Me.StartPosition = FormStartPosition.CenterScreen

                'Change Visible Object 
                chkall.Checked = False
                chkall.Visible = True
                grdASNSELECT.Visible = True
                OptDataGridViewTextBoxColumn.Visible = True


        End Select
    End Sub
    ''' <summary>
    ''' Order matters here: the language and the user's saved column order are applied first, then
    ''' the rows are loaded, and the layout mode is set last. Any select-all event raised by
    ''' SetObjectForm therefore acts on rows that are already loaded. A failure at any step is shown
    ''' in a message box and the form stays open.
    ''' </summary>
    Private Sub frmASN_SelectItemPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objW_Language As New WMS_STD_Master.W_Language(enmLanguage.Thai)

            objW_Language.SwitchLanguage(Me, -10)
            objW_Language.SW_Language_Column(Me, grdASNSELECT, -10)
            objW_Language = Nothing

            Dim oconfig_Column As New config_Column
            oconfig_Column.AdjustColumnOrder(Me, grdASNSELECT, W_Module.WV_UserName)
            
            Call getASNForSelection()
          
            ' Mode 2 is the only mode chosen here, so the user sees the grid and must tick rows
            ' before printing.
            Call SetObjectForm(2)


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the shared "dsSelectItem" table through GetASN_ForSelectPrint and binds it to the
    ''' grid. The filter is a fragment that starts with AND and is appended by the data layer. For
    ''' example, an index of O'1 becomes AdvanceShipNotice_Index = 'O''1'. Errors are shown and
    ''' leave the grid bound to whatever was there before.
    ''' </summary>
    Private Sub getASNForSelection()
        Dim oASN As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
        Dim dt As New DataTable

        Try
            Dim Where As String = ""
            Where += " AND (ASN_H.AdvanceShipNotice_Index = '" + Replace(Document_Index, "'", "''") + "') "

            dt = ds.Tables("dsSelectItem")

            oASN.GetASN_ForSelectPrint(Where, dt)
            dtSource = dt
            grdASNSELECT.DataSource = dtSource

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            oASN = Nothing
        End Try

    End Sub


    Private Sub getReciveForSelection()

    End Sub
    Private Sub getReciveForSelectionReturn()

    End Sub


    ''' <summary>
    ''' Writes 1 or 0 into the Opt column of every row in the table, not only the visible ones.
    ''' PrintReport later reads the first grid cell as that tick flag. An empty table leaves nothing
    ''' to change.
    ''' </summary>
    Private Sub chkall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkall.CheckedChanged


        dtSource = ds.Tables("dsSelectItem")

        ''-----------------------------------------------------Grid Product Area ---------------------------------------------
        If chkall.Checked = True Then
            For i As Integer = 0 To dtSource.Rows.Count - 1
                dtSource.Rows(i).Item("Opt") = 1
            Next
        Else
            For i As Integer = 0 To dtSource.Rows.Count - 1
                dtSource.Rows(i).Item("Opt") = 0
            Next
        End If
        grdASNSELECT.DataSource = dtSource


    End Sub
    Private Sub BttPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call PrintReport(True)
    End Sub
    Private Sub BttPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPrint.Click
        Call PrintReport(False)
    End Sub


    ''' <summary>
    ''' Dispatches on the report name. Each branch scans the grid for ticked rows, skips a key equal
    ''' to the one just added, and chains the keys into an OR filter. It returns silently if nothing
    ''' is ticked, takes the sort order from the radio buttons, and shows the report modally before
    ''' disposing it. Exceptions are passed on to the caller.
    ''' </summary>
    Private Sub PrintReport(ByVal IsPreview As Boolean)
        Try


            Dim oconfig_Report As New WMS_STD_Master.config_Report
            Select Case Report_Name.ToUpper
                Case "RECEIVED_CARGO"
                    '------- Report ใบรับเข้า รายละเอียดข้างบน วัสดุข้างล่าง---------------------

                    Dim CheckData As Boolean = False
                    Dim SortData As String = ""
                    Dim DataString As String = ""
                    Dim DataStringOld As String = ""

                    ' Only the previous key is remembered, so only adjacent repeats are skipped.
                    ' With keys A, A, B the filter gets A and B; with A, B, A it gets A, B and A
                    ' again.
                    For i As Integer = 0 To grdASNSELECT.Rows.Count - 1

                        If Int(grdASNSELECT.Rows(i).Cells(0).Value) = 1 Then
                            CheckData = True
                            SortData = grdASNSELECT.Rows(i).Cells("AdvanceShipNoticeItem_Index").Value.ToString
                            If DataStringOld = SortData Then

                            Else
                                DataStringOld = SortData
                                ' Each key is followed by the 37-character separator "' OR
                                ' AdvanceShipNoticeItem_Index = N'", so the string always ends
                                ' with a quote once at least one key is added.
                                DataString += grdASNSELECT.Rows(i).Cells("AdvanceShipNoticeItem_Index").Value.ToString.Replace("'", "''") + "' OR AdvanceShipNoticeItem_Index = N'"
                            End If

                        End If

                    Next
                    ' No ticked row means no report and no message; the form simply stays open.
                    If CheckData = False Then
                        Exit Sub
                    End If
                    If DataString.EndsWith("'") Then
                        ' This cuts the trailing 37-character separator and puts the opening
                        ' "AdvanceShipNoticeItem_Index = N'" in front. Keys K1 and K2 become "
                        ' AdvanceShipNoticeItem_Index = N'K1' OR AdvanceShipNoticeItem_Index =
                        ' N'K2", with the last key left without a closing quote.
                        DataString = Microsoft.VisualBasic.Left(DataString, DataString.Length - 37)
                        DataString = " AdvanceShipNoticeItem_Index = N'" + DataString
                    End If

                    Dim rptMainRecive As New WMS_STD_INB_Report.frmReportViewerMain
                    rptMainRecive.Report_Name = _Report_Name
                    Dim Sort As String = ""
                    ' If neither radio button is checked the sort string stays empty. This sort
                    ' text carries no ORDER BY keyword, unlike the ZATTACHED branches.
                    If rdSort1.Checked = True Then
                        Sort = "  sku_id ASC  "
                    ElseIf rdSort2.Checked = True Then
                        Sort = " Item_Seq ,AdvanceShipNoticeItem_Index"
                    End If
                    Dim DsReport As New DataSet
                    DsReport = objReportQuery.Report_Recive_Carco(_Document_Index, DataString, Sort)

                    ' The prepared dataset is handed to GetReportInfo together with the report
                    ' name, and the report is bound to that data rather than to a filter string.
                    oCrystal = (oconfig_Report.GetReportInfo(Report_Name, DsReport))

                    oCrystal.SetParameterValue("User_Name", WV_UserName)
                    rptMainRecive.CrystalReportViewer1.ReportSource = oCrystal

                    ' ShowDialog blocks until the viewer closes, which is why disposing the report
                    ' and the viewer straight after is possible.
                    rptMainRecive.ShowDialog()
                    oCrystal.Dispose()
                    rptMainRecive.Dispose()

                ' This branch matches on Sku_Id, taken from the third grid cell by position rather
                ' than by column name. Its separator "' OR Sku_Id = N'" is 16 characters long,
                ' which is the count trimmed further down.
                Case "ZATTACHED5"
                    '---------------------- ใบรับเข้า Code + การนับในแต่ละครั้งเท่านั้น เพื่อติดสติกเกอร์ Qty  Bar Code-----------------------

                    Dim dataStingNew As String = ""
                    Dim dataString As String = ""
                    Dim Where As String = ""
                    Dim checkData As Boolean = False

                    For i As Integer = 0 To grdASNSELECT.Rows.Count - 1

                        If Int(grdASNSELECT.Rows(i).Cells(0).Value) = 1 Then
                            checkData = True
                            dataStingNew = grdASNSELECT.Rows(i).Cells(2).Value.ToString

                            If dataString = dataStingNew Then

                            Else
                                dataString = dataStingNew
                                Where += grdASNSELECT.Rows(i).Cells(2).Value.ToString.Replace("'", "''") + "' OR Sku_Id = N'"
                            End If

                        End If
                    Next




                    If checkData = False Then
                        Exit Sub
                    End If


                    If Where.EndsWith("'") Then
                        Where = Microsoft.VisualBasic.Left(Where, Where.Length - 16)
                        Where = " Sku_Id = N'" + Where
                    End If


                    Dim ConditionOrderBy As String = ""
                    If rdSort1.Checked = True Then
                        ConditionOrderBy = "  Order by sku_id ASC  "
                    ElseIf rdSort2.Checked = True Then
                        ConditionOrderBy = "  Order by Seq ASC  "
                    End If

                    '----------------------------------------------------------------------------------

                    Dim rptMain As New WMS_STD_INB_Report.frmReportViewerMain
                    Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    ' The quoted document index, the bracketed SKU filter and the ORDER BY clause
                    ' are joined into one condition string. The "')" closes the last key and the
                    ' bracket. For index D1 and SKUs S1 and S2 the result is "And Order_Index
                    ' ='D1'  AND  ( Sku_Id = N'S1' OR Sku_Id = N'S2')  " plus the chosen order
                    ' clause.
                    rpt = oconfig_Report.GetReportInfo(Report_Name, "And Order_Index ='" & Replace(_Document_Index, "'", "''") & "'  " + "AND  " + "(" + Where + "')  " & ConditionOrderBy)
                    rpt.SetParameterValue("User_Name", WV_UserName)
                    ' Among the ZATTACHED branches, only this one passes the report name on to the
                    ' viewer form.
                    rptMain.Report_Name = Report_Name
                    rptMain.CrystalReportViewer1.ReportSource = rpt
                    rptMain.ShowDialog()
                    rpt.Dispose()
                    rptMain.Dispose()


                ' Same selection, trimming and filter string as ZATTACHED5; only the report name
                ' passed to GetReportInfo differs, and the viewer's Report_Name is not set.
                Case "ZATTACHED5_1"
                    '---------------------- ใบรับเข้า Code + การนับในแต่ละครั้งเท่านั้น เพื่อติดสติกเกอร์ Qty  Bar Code-----------------------

                    Dim dataStingNew As String = ""
                    Dim dataString As String = ""
                    Dim Where As String = ""
                    Dim checkData As Boolean = False

                    For i As Integer = 0 To grdASNSELECT.Rows.Count - 1

                        If Int(grdASNSELECT.Rows(i).Cells(0).Value) = 1 Then
                            checkData = True
                            dataStingNew = grdASNSELECT.Rows(i).Cells(2).Value.ToString

                            If dataString = dataStingNew Then

                            Else
                                dataString = dataStingNew
                                Where += grdASNSELECT.Rows(i).Cells(2).Value.ToString.Replace("'", "''") + "' OR Sku_Id = N'"
                            End If

                        End If
                    Next


                    If checkData = False Then
                        Exit Sub
                    End If


                    If Where.EndsWith("'") Then
                        Where = Microsoft.VisualBasic.Left(Where, Where.Length - 16)
                        Where = " Sku_Id = N'" + Where
                    End If

                    Dim ConditionOrderBy As String = ""
                    If rdSort1.Checked = True Then
                        ConditionOrderBy = "  Order by sku_id ASC  "
                    ElseIf rdSort2.Checked = True Then
                        ConditionOrderBy = "  Order by Seq ASC  "
                    End If

                    Dim rptMain As New WMS_STD_INB_Report.frmReportViewerMain
                    Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    rpt = oconfig_Report.GetReportInfo(Report_Name, "And Order_Index ='" & Replace(_Document_Index, "'", "''") & "'  " + "AND  " + "(" + Where + "')  " & ConditionOrderBy)
                    rpt.SetParameterValue("User_Name", WV_UserName)
                    rptMain.CrystalReportViewer1.ReportSource = rpt
                    rptMain.ShowDialog()
                    rpt.Dispose()
                    rptMain.Dispose()

                ' Another copy of the ZATTACHED5 steps keyed on Sku_Id, used for the grouped
                ' variant of the report; the viewer's Report_Name is not set.
                Case "ZATTACHED5_GROUP"
                    '---------------------- ใบรับเข้า Code + การนับในแต่ละครั้งเท่านั้น เพื่อติดสติกเกอร์ Qty  Bar Code-----------------------
                    Dim dataStingNew As String = ""
                    Dim dataString As String = ""
                    Dim Where As String = ""
                    Dim checkData As Boolean = False

                    For i As Integer = 0 To grdASNSELECT.Rows.Count - 1

                        If Int(grdASNSELECT.Rows(i).Cells(0).Value) = 1 Then
                            checkData = True
                            dataStingNew = grdASNSELECT.Rows(i).Cells(2).Value.ToString

                            If dataString = dataStingNew Then

                            Else
                                dataString = dataStingNew
                                Where += grdASNSELECT.Rows(i).Cells(2).Value.ToString.Replace("'", "''") + "' OR Sku_Id = N'"
                            End If

                        End If
                    Next


                    If checkData = False Then
                        Exit Sub
                    End If


                    If Where.EndsWith("'") Then
                        Where = Microsoft.VisualBasic.Left(Where, Where.Length - 16)
                        Where = " Sku_Id = N'" + Where
                    End If


                    Dim ConditionOrderBy As String = ""
                    If rdSort1.Checked = True Then
                        ConditionOrderBy = "  Order by sku_id ASC  "
                    ElseIf rdSort2.Checked = True Then
                        ConditionOrderBy = "  Order by Seq ASC  "
                    End If
                    Dim rptMain As New WMS_STD_INB_Report.frmReportViewerMain
                    Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    rpt = oconfig_Report.GetReportInfo(Report_Name, "And Order_Index ='" & Replace(_Document_Index, "'", "''") & "'  " + "AND  " + "(" + Where + "')  " & ConditionOrderBy)
                    rpt.SetParameterValue("User_Name", WV_UserName)
                    rptMain.CrystalReportViewer1.ReportSource = rpt
                    rptMain.ShowDialog()
                    rpt.Dispose()
                    rptMain.Dispose()


                ' The same steps again for the grouped variant of ZATTACHED5_1, differing only in
                ' the report name.
                Case "ZATTACHED5_1GROUP"
                    '---------------------- ใบรับเข้า Code + การนับในแต่ละครั้งเท่านั้น เพื่อติดสติกเกอร์ Qty  Bar Code-----------------------
                    Dim dataStingNew As String = ""
                    Dim dataString As String = ""
                    Dim Where As String = ""
                    Dim checkData As Boolean = False

                    For i As Integer = 0 To grdASNSELECT.Rows.Count - 1

                        If Int(grdASNSELECT.Rows(i).Cells(0).Value) = 1 Then
                            checkData = True
                            dataStingNew = grdASNSELECT.Rows(i).Cells(2).Value.ToString

                            If dataString = dataStingNew Then

                            Else
                                dataString = dataStingNew
                                Where += grdASNSELECT.Rows(i).Cells(2).Value.ToString.Replace("'", "''") + "' OR Sku_Id = N'"
                            End If

                        End If
                    Next


                    If checkData = False Then
                        Exit Sub
                    End If


                    If Where.EndsWith("'") Then
                        Where = Microsoft.VisualBasic.Left(Where, Where.Length - 16)
                        Where = " Sku_Id = N'" + Where
                    End If

                    Dim ConditionOrderBy As String = ""
                    If rdSort1.Checked = True Then
                        ConditionOrderBy = "  Order by sku_id ASC  "
                    ElseIf rdSort2.Checked = True Then
                        ConditionOrderBy = "  Order by Seq ASC  "
                    End If

                    Dim rptMain As New WMS_STD_INB_Report.frmReportViewerMain
                    Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    rpt = oconfig_Report.GetReportInfo(Report_Name, "And Order_Index ='" & Replace(_Document_Index, "'", "''") & "'  " + "AND  " + "(" + Where + "')  " & ConditionOrderBy)
                    rpt.SetParameterValue("User_Name", WV_UserName)
                    rptMain.CrystalReportViewer1.ReportSource = rpt
                    rptMain.ShowDialog()
                    rpt.Dispose()
                    rptMain.Dispose()
                ' Any other report name falls through with no report, no message and no exception.
                Case Else

            End Select


        Catch ex As Exception
            ' Rethrown to the Print click handler, which has no handler of its own. Throw ex
            ' restarts the exception's stack trace at this line.
            Throw ex

        Finally

        End Try

    End Sub
    Private Sub BttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttCancel.Click
        Me.Close()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub rdSort2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdSort2.CheckedChanged

    End Sub

    Private Sub rdSort1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdSort1.CheckedChanged

    End Sub


    Private Sub grdASNSELECT_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdASNSELECT.CellContentClick

    End Sub

    ''' <summary>
    ''' Escape closes the form the same way Cancel does. Other keys are ignored.
    ''' </summary>
    Private Sub frmASN_SelectItemPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the grid's current columns for this user, then opens the column-setup dialog for this
    ''' form and grid. After the dialog closes, the stored column order is applied again so the
    ''' user's changes show at once. Since PrintReport reads the first and third grid cells by
    ''' position, a new column order can change which values it reads.
    ''' </summary>
    Private Sub BntGridMng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntGridMng.Click
        Dim frmASNSELECT As SetGrid_Column
        Dim oBindGridColumn As New config_Column
        oBindGridColumn.Insert_config_DataGridColumn(Me, grdASNSELECT, WV_UserName)
        frmASNSELECT = New SetGrid_Column
        frmASNSELECT.FormName = Me.Name
        frmASNSELECT.GridName = grdASNSELECT.Name
        frmASNSELECT.ShowDialog()
        oBindGridColumn.AdjustColumnOrder(Me, grdASNSELECT, WV_UserName)
        frmASNSELECT.Close()
    End Sub

   
End Class
