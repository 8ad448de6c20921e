' Opens a Crystal Reports viewer form and chooses, by the upper-cased Report_Name, which invoice
' or storage-charge report to load for the invoice in Document_Index; both properties must be set
' before the form loads. Some branches show frmPrintCharge so the user can pick service charge
' groups; they then build the report data, write a charge status back per group through
' objReportQuery, and bind the report. The other-charge branch pads the data to one row per day of
' the billing period and lifts totals to a minimum charge. The config_Report field supplies each
' ReportDocument, and Escape closes the form.
Imports System
Imports System.IO
Imports BelvaLia_Datalayer.Report_Customize_Invoice
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Imports CrystalDecisions.Windows.Forms
Imports BelvaLia_Datalayer
Imports WMS_STD_Master
Imports System.Drawing.Imaging
Imports WMS_STD_RENLARIA_Report.Report_Form_Customize
Imports WMS_STD_Configuration
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports System.Data.SqlClient
Imports System.Windows.Forms.PrintDialog
Public Class frmReportViewerMain_StorageCharge

    Private _Report_Name As String = ""
    Public Property Report_Name() As String
        Get
            Return Me._Report_Name
        End Get
        Set(ByVal value As String)
            Me._Report_Name = value

        End Set
    End Property
    ''' <summary>
    ''' Invoice key used by every branch of Load, both in data-layer calls and in filter clauses.
    ''' </summary>
    Private _Document_Index As String = ""
    Public Property Document_Index() As String
        Get
            Return Me._Document_Index
        End Get
        Set(ByVal value As String)
            Me._Document_Index = value

        End Set
    End Property
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get

    End Property
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput

        End Get

    End Property
    ''' <summary>
    ''' Holds the other-charge query result so the padding loop and the first-row template can read
    ''' it.
    ''' </summary>
    Private mDS As DataSet
    ''' <summary>
    ''' Set by the caller before the form is shown; the RPTINVOICESUMMARY branch passes
    ''' ParameterRPT_1 to ParameterRPT_6 as report parameters.
    ''' </summary>
    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
    Public ParameterRPT_5 As String = ""
    Public ParameterRPT_6 As String = ""
    Public ParameterCusName As String = ""
    Public ParameterSku As String = ""
    Public Customer_Name As String = ""
    ''' <summary>
    ''' Every branch of Load declares its own local oCrystal, which hides this field, so the viewer
    ''' is bound to those locals and not to this instance.
    ''' </summary>
    Public oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Shared by all branches: GetReportInfo returns the ReportDocument, and the group-charge
    ''' branches then read the rows to print through GetDataTable on this same instance.
    ''' </summary>
    Dim oconfig_Report As New config_Report
    Public Image_Path As String = ""

    ''' <summary>
    ''' Picks one branch by report name; a name not listed binds nothing and leaves the viewer
    ''' empty. Any exception is shown as an error message and the form stays open.
    ''' </summary>
    Private Sub frmReportViewerMain_TM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' ToUpper makes the match case-insensitive, so callers may pass names in any case.
            Select Case _Report_Name.ToUpper
                Case "STORAGECHARGE_DRAFTDEBITNOTE"
                    Dim oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                    Dim dt As New DataTable
                    ' Fixed report key; the rows come from getReport_DraftDebitNote for this
                    ' invoice.
                    oCrystal = oconfig_Report.GetReportInfo("STORAGECHARGE_DRAFTDEBITNOTE")
                    dt = objReportQuery.getReport_DraftDebitNote(Me._Document_Index)
                    Dim oDs As New DataSet("dsInvoiceOtherCharge")
                    oDs.Tables.Add(dt)
                    ' The table is renamed so it matches the table name the report definition
                    ' expects.
                    oDs.Tables(0).TableName = "VIEW_RPT_InvoiceDraftDebitNote"
                    oCrystal.SetDataSource(oDs)
                    CrystalReportViewer1.ReportSource = oCrystal
                Case "STORAGECHARGE_OTHER_UPDATE", "STORAGECHARGE_OTHER"


                    '-- MODIFY 07/06/2013
                    Dim frm As New frmPrintCharge(frmPrintCharge.enuOperation_Type.OTHERCHARGE)
                    ' The dialog lists the invoice's charge groups; after it closes, boolConfirm,
                    ' drArrReturnData (the chosen rows) and dtDataSource (all rows with chkSelect)
                    ' are read from it.
                    frm.Invoice_Index = Me._Document_Index
                    frm.ShowDialog()
                    ' If the dialog is cancelled, the else branch closes the form without loading
                    ' a report.
                    If frm.boolConfirm = True Then


                        '---- MODIFY 27/03/2013
                        Dim strCommand As String = ""


                        Dim RowMovementZone() As DataRow
                        RowMovementZone = frm.drArrReturnData

                        Dim intCount As Integer = 1

                        ' Joins the chosen groups into an OR list, doubling single quotes. For
                        ' groups A and B the loop and the wrap below give " AND (
                        ' ServiceChargeGroup_Index='A'  OR ServiceChargeGroup_Index='B')".
                        For Each dr As DataRow In RowMovementZone

                            If intCount = 1 Then
                                strCommand = "  ServiceChargeGroup_Index='" & Replace(dr("ServiceChargeGroup_Index").ToString, "'", "''") & "'"
                            Else
                                strCommand &= "  OR ServiceChargeGroup_Index='" & Replace(dr("ServiceChargeGroup_Index").ToString, "'", "''") & "'"
                            End If

                            intCount = intCount + 1
                        Next
                        strCommand = " AND " & "(" & strCommand & ")"

                        ' The clause from above narrows the other-charge rows to the chosen
                        ' groups.
                        mDS = objReportQuery.Report_OtherCharge_Update(Me._Document_Index, strCommand)


                        ' Return is needed because Close does not stop the rest of Load from
                        ' running.
                        If mDS.Tables(0).Rows.Count = 0 Then
                            W_Language.W_MSG_Information(" No Data In Report ! ")
                            Me.Close()
                            Return
                        End If

                        Dim dt As New DataTable
                        dt = mDS.Tables(0)


                        ' Clone copies only the schema, so dt_Temp starts empty and receives the
                        ' rows the report will print.
                        Dim dt_Temp As DataTable = mDS.Tables(0).Clone
                        ' The period comes from the first row alone, and every padded row below
                        ' repeats it.
                        Dim FromDate As Date = mDS.Tables(0).Rows(0).Item("Start_Date")
                        Dim ToDate As Date = mDS.Tables(0).Rows(0).Item("End_Date")
                        Dim countResult As Integer = 0


                        ' Counts days between the dates. Start 1st and End 3rd gives 2, so the
                        ' loop runs for i = 0, 1, 2 and adds three dates. If End is before Start
                        ' the count is negative, no dates are added, and dt_Temp stays empty.
                        countResult = DateDiff(DateInterval.Day, FromDate, ToDate)
                        Dim DT_Date As New DataTable
                        DT_Date.Columns.Add("Transaction_Date", GetType(Date))

                        For i As Integer = 0 To countResult Step 1
                            Dim dr_Date As DataRow = DT_Date.NewRow

                            dr_Date("Transaction_Date") = FromDate.AddDays(i)

                            DT_Date.Rows.Add(dr_Date)

                        Next

                        Dim SearchDate As String = ""

                        ' Every day of the period ends up in dt_Temp, either as real rows for the
                        ' chosen groups or as one zero-valued placeholder row.
                        For Each dr_Date As DataRow In DT_Date.Rows
                            Dim dr_New As DataRow = mDS.Tables(0).NewRow
                            ' The date is joined into the filter in its default string form, so
                            ' the Select below matches on that text form of the date.
                            SearchDate = "Transaction_Date='" & dr_Date("Transaction_Date") & "'"

                            Dim dr_Select() As DataRow = mDS.Tables(0).Select(SearchDate)
                            If dr_Select.Length = 0 Then
                                ' The first row serves as a template; after it is copied, the
                                ' date, amount and quantity fields are reset, so the placeholder
                                ' adds nothing to the totals.
                                dr_New.ItemArray = mDS.Tables(0).Rows(0).ItemArray.Clone
                                dr_New("Transaction_Date") = CDate(dr_Date("Transaction_Date"))
                                dr_New("Start_Date") = CDate(mDS.Tables(0).Rows(0).Item("Start_Date"))
                                dr_New("End_Date") = CDate(mDS.Tables(0).Rows(0).Item("End_Date"))
                                dr_New("Invoice_Date") = CDate(mDS.Tables(0).Rows(0).Item("Invoice_Date"))
                                dr_New("MinimumCharge") = mDS.Tables(0).Rows(0).Item("MinimumCharge")
                                dr_New("Description") = ""
                                dr_New("Qty") = 0
                                dr_New("Total_Qty") = 0
                                dr_New("Weight") = 0
                                dr_New("Volume") = 0
                                dr_New("UnitPrice") = 0
                                dr_New("Amount") = 0
                                dr_New("Charge_Value") = 0
                                ' When more than one group is chosen, the literal text replaces
                                ' the group name on every row, so the report shows one combined
                                ' label.
                                If frm.drArrReturnData.Length > 1 Then
                                    dr_New("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                Else
                                    dr_New("ServiceChargeGroup_desc") = frm.drArrReturnData(0)("ServiceChargeGroup_desc").ToString
                                End If
                                ' dr_New is never added to the query table; only its values are
                                ' copied into dt_Temp.
                                dt_Temp.Rows.Add(dr_New.ItemArray)
                            Else
                                Dim Selected_Row_Count As Integer = 0
                                ' A day can have rows for groups the user did not choose; only
                                ' rows whose group appears in dtReturnData are copied.
                                For Each dr_select_Datarow As DataRow In dr_Select

                                    Dim dr_checkSelect() As DataRow = frm.dtReturnData.Select("ServiceChargeGroup_Index='" & dr_select_Datarow("ServiceChargeGroup_Index").ToString & "'")

                                    If dr_checkSelect.Length > 0 Then
                                        Selected_Row_Count += 1
                                        If frm.drArrReturnData.Length > 1 Then
                                            ' This writes to the row in mDS.Tables(0) itself,
                                            ' before its values are copied into dt_Temp.
                                            dr_select_Datarow("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                        End If
                                        dt_Temp.Rows.Add(dr_select_Datarow.ItemArray)
                                    End If
                                Next
                                ' The day had rows, but none were for a chosen group, so it gets
                                ' the same zero placeholder as a day with no rows.
                                If Selected_Row_Count = 0 Then
                                    dr_New.ItemArray = mDS.Tables(0).Rows(0).ItemArray.Clone
                                    dr_New("Transaction_Date") = CDate(dr_Date("Transaction_Date"))
                                    dr_New("Start_Date") = CDate(mDS.Tables(0).Rows(0).Item("Start_Date"))
                                    dr_New("End_Date") = CDate(mDS.Tables(0).Rows(0).Item("End_Date"))
                                    dr_New("Invoice_Date") = CDate(mDS.Tables(0).Rows(0).Item("Invoice_Date"))
                                    dr_New("MinimumCharge") = mDS.Tables(0).Rows(0).Item("MinimumCharge")
                                    dr_New("Description") = ""
                                    dr_New("Qty") = 0
                                    dr_New("Total_Qty") = 0
                                    dr_New("Weight") = 0
                                    dr_New("Volume") = 0
                                    dr_New("UnitPrice") = 0
                                    dr_New("Amount") = 0
                                    dr_New("Charge_Value") = 0
                                    If frm.drArrReturnData.Length > 1 Then
                                        dr_New("ServiceChargeGroup_desc") = "Mullti Group Charge"
                                    Else
                                        dr_New("ServiceChargeGroup_desc") = frm.drArrReturnData(0)("ServiceChargeGroup_desc").ToString
                                    End If
                                    dt_Temp.Rows.Add(dr_New.ItemArray)
                                End If
                            End If

                        Next





                        Dim oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                        ' The upper-cased name keeps the _UPDATE and plain variants on separate
                        ' report layouts.
                        oCrystal = oconfig_Report.GetReportInfo(_Report_Name.ToUpper)

                        Dim dt_Report_Source As New DataTable

                        ' This table holds one total per distinct group, unit price and minimum
                        ' charge. The three-column primary key lets the Find call below return the
                        ' row that the Select call located.
                        dt_Report_Source.Columns.Add("Charge_Value", GetType(Double))
                        dt_Report_Source.Columns.Add("MinimumCharge_Value", GetType(Double))
                        Dim pk(2) As DataColumn
                        pk(0) = dt_Report_Source.Columns.Add("ServiceChargeGroup_Index", GetType(String))
                        pk(1) = dt_Report_Source.Columns.Add("UnitPrice", GetType(Double))
                        pk(2) = dt_Report_Source.Columns.Add("MinimumCharge", GetType(Double))
                        dt_Report_Source.PrimaryKey = pk
                        '------------------- Assign data to Report Store
                        Dim RowReport() As DataRow = dt_Temp.Select("Amount > 0", "ServiceChargeGroup_Index,UnitPrice,MinimumCharge")

                        For Each drReportRow As DataRow In RowReport

                            ' A lookup by the same three values as the key decides between
                            ' starting a new total and adding to one that exists.
                            Dim result() As DataRow = dt_Report_Source.Select("ServiceChargeGroup_Index = '" & drReportRow("ServiceChargeGroup_Index").ToString & "' AND UnitPrice = " & drReportRow("UnitPrice") & "  AND MinimumCharge = " & drReportRow("MinimumCharge"))

                            If result.Length = 0 Then

                                Dim dr_New As DataRow = dt_Report_Source.NewRow
                                dr_New("ServiceChargeGroup_Index") = drReportRow("ServiceChargeGroup_Index").ToString
                                dr_New("UnitPrice") = drReportRow("UnitPrice")
                                dr_New("MinimumCharge") = drReportRow("MinimumCharge")
                                dr_New("Charge_Value") = drReportRow("Amount")
                                ' The billable value is the greater of the accumulated amount and
                                ' the minimum charge. With MinimumCharge 100 and Amount 30,
                                ' MinimumCharge_Value becomes 100; with Amount 150 it becomes 150.
                                If drReportRow("Amount") <= dr_New("MinimumCharge") Then
                                    dr_New("MinimumCharge_Value") = dr_New("MinimumCharge")
                                Else
                                    dr_New("MinimumCharge_Value") = dr_New("Charge_Value")
                                End If
                                '-----------------------------

                                dt_Report_Source.Rows.Add(dr_New)

                            Else
                                'Find data
                                Dim FinditemArray() As Object = {drReportRow("ServiceChargeGroup_Index").ToString, drReportRow("UnitPrice"), drReportRow("MinimumCharge")}

                                ' This row must exist, because the Select call above matched it.
                                Dim FindRow As DataRow = dt_Report_Source.Rows.Find(FinditemArray)
                                FindRow.BeginEdit()

                                ' The minimum comparison is repeated after each addition. Amounts
                                ' 30 then 50 with minimum 100 give Charge_Value 80 and
                                ' MinimumCharge_Value 100; a further 40 gives 120 and 120.
                                FindRow("Charge_Value") += drReportRow("Amount")
                                If FindRow("Charge_Value") <= FindRow("MinimumCharge") Then
                                    FindRow("MinimumCharge_Value") = FindRow("MinimumCharge")

                                Else
                                    FindRow("MinimumCharge_Value") = FindRow("Charge_Value")

                                End If


                                FindRow.EndEdit()

                            End If
                        Next

                        ' Sums over all totals. If no row had Amount > 0, Compute returns DBNull
                        ' and CDbl throws; the Catch in Load then shows that error.
                        Dim MinimumValue As Double = CDbl(dt_Report_Source.Compute("sum(MinimumCharge_Value)", ""))
                        Dim ChargeValueValue As Double = CDbl(dt_Report_Source.Compute("sum(Charge_Value)", ""))

                        ' Each selected group is set to status 99 once, after the totals are computed.
                        For Each dr As DataRow In frm.dtDataSource.Rows
                            If CBool(dr("chkSelect")) = True Then
                                objReportQuery.UPDATE_INVOICEITEM_CHARGESTATUS(Me._Document_Index, dr("ServiceChargeGroup_Index").ToString, 99)
                            End If
                        Next

                        ' If any group fell below its minimum, every printed row gets the summed
                        ' minimum value. Totals of 80 (minimum 100) and 150 (minimum 100) give 250
                        ' against 230, so MinimumCharge becomes 250 on all rows.
                        If MinimumValue <> ChargeValueValue Then

                            For Each dr_temp As DataRow In dt_Temp.Rows
                                dr_temp("MinimumCharge") = MinimumValue
                            Next
                        End If


                        Dim dsReportStorage As New DataSet("dsInvoiceOtherCharge")

                        ' dt_Temp moves into this dataset under the table name the report expects.
                        dsReportStorage.Tables.Add(dt_Temp)
                        dsReportStorage.Tables(0).TableName = "VIEW_RPT_InvoiceOtherCharge"
                        oCrystal.SetDataSource(dsReportStorage)
                        Dim ds_SubReport As New DataSet
                        Dim strCommand_SubReport As String = ""
                        Dim intCount_SubReport As Integer = 1

                        ' When boolShowContrainer is off, strCommand_SubReport stays empty and is
                        ' passed as is; when on, it is built the same way as the main filter.
                        If frm.boolShowContrainer = True Then


                            Dim RowMovementZone_SubReport() As DataRow
                            RowMovementZone_SubReport = frm.drArrReturnData

                            For Each dr As DataRow In RowMovementZone_SubReport

                                If intCount_SubReport = 1 Then
                                    strCommand_SubReport = "  ServiceChargeGroup_Index='" & Replace(dr("ServiceChargeGroup_Index").ToString, "'", "''") & "'"
                                Else
                                    strCommand_SubReport &= "  OR ServiceChargeGroup_Index='" & Replace(dr("ServiceChargeGroup_Index").ToString, "'", "''") & "'"
                                End If

                                intCount_SubReport = intCount_SubReport + 1
                            Next
                            strCommand_SubReport = " AND " & "(" & strCommand_SubReport & ")"

                        End If
                        ds_SubReport = objReportQuery.Report_SubOtherCharge(Me._Document_Index, strCommand_SubReport)
                        oCrystal.OpenSubreport("rptSubOtherCharge").SetDataSource(ds_SubReport)
                        oCrystal.SetParameterValue("isSubReport", ds_SubReport.Tables(0).Rows(0).Item("isSubReport"))

                        CrystalReportViewer1.ReportSource = oCrystal
                    Else
                        Me.Close()
                        Return
                    End If
                Case "STORAGECHARGE_GROUPCHARGE", "STORAGECHARGE_GROUPCHARGE_OVERFLOW", "STORAGECHARGE_RT", "STORAGECHARGE_OVERFLOW", "STORAGECHARGE_RENTAL_FIX"


                    Dim oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                    ' The extra argument is an AND clause on the invoice key, with single quotes
                    ' doubled.
                    oCrystal = oconfig_Report.GetReportInfo(_Report_Name.ToUpper, "And Invoice_Index ='" & Replace(Me._Document_Index, "'", "''") & "'")

                    Dim dt As New DataTable
                    dt = oconfig_Report.GetDataTable

                    ' With no rows the form closes before the dialog opens, so no charge status is
                    ' written.
                    If dt.Rows.Count = 0 Then
                        W_Language.W_MSG_Information(" No Data In Report ! ")
                        Me.Close()
                        Return
                    End If
                    '-- MODIFY 07/06/2013


                    Dim frm As New frmPrintCharge(frmPrintCharge.enuOperation_Type.STORAGEANDHANDLINGCHARGE)
                    frm.Invoice_Index = Me._Document_Index
                    frm.ShowDialog()

                    ' Every parameter gets a placeholder first, so the report always has values.
                    ' This covers one chosen group, or any count other than one or two, in which
                    ' case only the placeholders are printed.
                    oCrystal.SetParameterValue("Charge_Name1", "-")
                    oCrystal.SetParameterValue("Charge_Name2", "-")
                    oCrystal.SetParameterValue("Charge_UnitPrice1", 0)
                    oCrystal.SetParameterValue("Charge_UnitPrice2", 0)
                    oCrystal.SetParameterValue("Charge_Desc1", "-")
                    oCrystal.SetParameterValue("Charge_Desc2", "-")
                    oCrystal.SetParameterValue("Charge_Value1", 0)
                    oCrystal.SetParameterValue("Charge_Value2", 0)
                    oCrystal.SetParameterValue("Charge_Price1", 0)
                    oCrystal.SetParameterValue("Charge_Price2", 0)
                    oCrystal.SetParameterValue("MinimumRate1", 0)
                    oCrystal.SetParameterValue("MinimumRate2", 0)

                    Dim Charge_Name1 As String = ""
                    Dim Charge_Name2 As String = ""
                    Dim Charge_Price1 As Double = 0
                    Dim Charge_Price2 As Double = 0
                    ' Nothing picked from the dialog counts unless it was confirmed; on cancel the
                    ' form closes before any status is written.
                    If frm.boolConfirm = True Then
                        If frm.drArrReturnData.Length = 1 Then
                            oCrystal.SetParameterValue("Charge_Name1", frm.drArrReturnData(0)("ServiceChargeGroup_Desc"))
                            oCrystal.SetParameterValue("Charge_UnitPrice1", frm.drArrReturnData(0)("UnitPrice"))
                            oCrystal.SetParameterValue("Charge_Value1", frm.drArrReturnData(0)("Charge_Value"))
                            oCrystal.SetParameterValue("Charge_Price1", frm.drArrReturnData(0)("Amount"))
                            oCrystal.SetParameterValue("MinimumRate1", frm.drArrReturnData(0)("MinimumRate"))
                        ElseIf frm.drArrReturnData.Length = 2 Then
                            oCrystal.SetParameterValue("Charge_Name1", frm.drArrReturnData(0)("ServiceChargeGroup_Desc"))
                            oCrystal.SetParameterValue("Charge_UnitPrice1", frm.drArrReturnData(0)("UnitPrice"))

                            oCrystal.SetParameterValue("Charge_Name2", frm.drArrReturnData(1)("ServiceChargeGroup_Desc"))
                            oCrystal.SetParameterValue("Charge_UnitPrice2", frm.drArrReturnData(1)("UnitPrice"))

                            oCrystal.SetParameterValue("Charge_Value1", frm.drArrReturnData(0)("Charge_Value"))
                            oCrystal.SetParameterValue("Charge_Price1", frm.drArrReturnData(0)("Amount"))


                            oCrystal.SetParameterValue("Charge_Value2", frm.drArrReturnData(1)("Charge_Value"))
                            oCrystal.SetParameterValue("Charge_Price2", frm.drArrReturnData(1)("Amount"))
                            oCrystal.SetParameterValue("MinimumRate1", frm.drArrReturnData(0)("MinimumRate"))
                            oCrystal.SetParameterValue("MinimumRate2", frm.drArrReturnData(1)("MinimumRate"))
                        End If
                    Else
                        Me.Close()
                        Return
                    End If


                    ' Every row in the dialog's list gets a status: 9 if ticked, 1 if not. So
                    ' re-running this report rewrites the status of every group on the invoice.
                    For Each dr As DataRow In frm.dtDataSource.Rows
                        If CBool(dr("chkSelect")) = True Then
                            objReportQuery.UPDATE_INVOICEITEM_CHARGESTATUS(Me._Document_Index, dr("ServiceChargeGroup_Index").ToString, 9)
                        Else
                            objReportQuery.UPDATE_INVOICEITEM_CHARGESTATUS(Me._Document_Index, dr("ServiceChargeGroup_Index").ToString, 1)

                        End If
                    Next

                    ' The movement index chosen in the dialog is passed through to the report
                    ' unchanged.
                    oCrystal.SetParameterValue("UnitCharge_Movement_Index", frm.UnitCharge_Movement_Index)


                    CrystalReportViewer1.ReportSource = oCrystal
                ' Same steps as the group-charge branch above (empty check, dialog, parameter
                ' slots, status 9 or 1), using the OTHERSPECIAL report layout.
                Case "STORAGECHARGE_OTHERSPECIAL"
                    Dim oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                    oCrystal = oconfig_Report.GetReportInfo(_Report_Name.ToUpper, "And Invoice_Index ='" & Replace(Me._Document_Index, "'", "''") & "'")

                    Dim dt As New DataTable
                    dt = oconfig_Report.GetDataTable

                    If dt.Rows.Count = 0 Then
                        W_Language.W_MSG_Information(" No Data In Report ! ")
                        Me.Close()
                        Return
                    End If
                    '-- MODIFY 07/06/2013


                    Dim frm As New frmPrintCharge(frmPrintCharge.enuOperation_Type.STORAGEANDHANDLINGCHARGE)
                    frm.Invoice_Index = Me._Document_Index
                    frm.ShowDialog()

                    oCrystal.SetParameterValue("Charge_Name1", "-")
                    oCrystal.SetParameterValue("Charge_Name2", "-")
                    oCrystal.SetParameterValue("Charge_UnitPrice1", 0)
                    oCrystal.SetParameterValue("Charge_UnitPrice2", 0)
                    oCrystal.SetParameterValue("Charge_Desc1", "-")
                    oCrystal.SetParameterValue("Charge_Desc2", "-")
                    oCrystal.SetParameterValue("Charge_Value1", 0)
                    oCrystal.SetParameterValue("Charge_Value2", 0)
                    oCrystal.SetParameterValue("Charge_Price1", 0)
                    oCrystal.SetParameterValue("Charge_Price2", 0)
                    oCrystal.SetParameterValue("MinimumRate1", 0)
                    oCrystal.SetParameterValue("MinimumRate2", 0)

                    Dim Charge_Name1 As String = ""
                    Dim Charge_Name2 As String = ""
                    Dim Charge_Price1 As Double = 0
                    Dim Charge_Price2 As Double = 0
                    If frm.boolConfirm = True Then
                        If frm.drArrReturnData.Length = 1 Then
                            oCrystal.SetParameterValue("Charge_Name1", frm.drArrReturnData(0)("ServiceChargeGroup_Desc"))
                            oCrystal.SetParameterValue("Charge_UnitPrice1", frm.drArrReturnData(0)("UnitPrice"))
                            oCrystal.SetParameterValue("Charge_Value1", frm.drArrReturnData(0)("Charge_Value"))
                            oCrystal.SetParameterValue("Charge_Price1", frm.drArrReturnData(0)("Amount"))
                            oCrystal.SetParameterValue("MinimumRate1", frm.drArrReturnData(0)("MinimumRate"))
                        ElseIf frm.drArrReturnData.Length = 2 Then
                            oCrystal.SetParameterValue("Charge_Name1", frm.drArrReturnData(0)("ServiceChargeGroup_Desc"))
                            oCrystal.SetParameterValue("Charge_UnitPrice1", frm.drArrReturnData(0)("UnitPrice"))

                            oCrystal.SetParameterValue("Charge_Name2", frm.drArrReturnData(1)("ServiceChargeGroup_Desc"))
                            oCrystal.SetParameterValue("Charge_UnitPrice2", frm.drArrReturnData(1)("UnitPrice"))

                            oCrystal.SetParameterValue("Charge_Value1", frm.drArrReturnData(0)("Charge_Value"))
                            oCrystal.SetParameterValue("Charge_Price1", frm.drArrReturnData(0)("Amount"))


                            oCrystal.SetParameterValue("Charge_Value2", frm.drArrReturnData(1)("Charge_Value"))
                            oCrystal.SetParameterValue("Charge_Price2", frm.drArrReturnData(1)("Amount"))
                            oCrystal.SetParameterValue("MinimumRate1", frm.drArrReturnData(0)("MinimumRate"))
                            oCrystal.SetParameterValue("MinimumRate2", frm.drArrReturnData(1)("MinimumRate"))
                        End If
                    Else
                        Me.Close()
                        Return
                    End If


                    For Each dr As DataRow In frm.dtDataSource.Rows
                        If CBool(dr("chkSelect")) = True Then
                            objReportQuery.UPDATE_INVOICEITEM_CHARGESTATUS(Me._Document_Index, dr("ServiceChargeGroup_Index").ToString, 9)
                        Else
                            objReportQuery.UPDATE_INVOICEITEM_CHARGESTATUS(Me._Document_Index, dr("ServiceChargeGroup_Index").ToString, 1)

                        End If
                    Next

                    oCrystal.SetParameterValue("UnitCharge_Movement_Index", frm.UnitCharge_Movement_Index)


                    CrystalReportViewer1.ReportSource = oCrystal
                Case "RPTBILLING_SETTING"
                    Dim oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                    ' Here Document_Index goes straight in as the second argument, not wrapped in
                    ' an AND clause as in the storage-charge branches.
                    oCrystal = oconfig_Report.GetReportInfo("RPTBILLING_SETTING", Me._Document_Index)
                    CrystalReportViewer1.ReportSource = oCrystal

                Case "RPTINVOICESUMMARY"
                    Dim oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                    ' Report_Name is passed as the caller set it, not upper-cased, and the
                    ' caller-set ParameterRPT fields fill the date, customer, status, document
                    ' type, charge and grouping parameters.
                    oCrystal = oconfig_Report.GetReportInfo(Me.Report_Name, Me.Document_Index)
                    oCrystal.SetParameterValue("pstrBDate", Me.ParameterRPT_1.ToString)
                    oCrystal.SetParameterValue("pstrEDate", Me.ParameterRPT_2.ToString)
                    oCrystal.SetParameterValue("pstrCusName", Me.ParameterRPT_3.ToString)
                    oCrystal.SetParameterValue("pstrStatus", Me.ParameterRPT_4.ToString)
                    oCrystal.SetParameterValue("pstrDocTYpe", Me.ParameterRPT_5.ToString)
                    oCrystal.SetParameterValue("pstrServiceCharge", Me.ParameterRPT_6.ToString)
                    oCrystal.SetParameterValue("Group_By", Me.ParameterSku.ToString)
                    CrystalReportViewer1.ReportSource = oCrystal

            End Select
            ' Runs after any branch that did not Return, including an unmatched name.
            CrystalReportViewer1.DisplayGroupTree = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads a whole file into a byte array. The array declared first is replaced by the one
    ''' ReadBytes returns, so the result has exactly the file's length.
    ''' </summary>
    Public Function ConvertFilePathToByte(ByVal pstrPath As String) As Byte()
        Dim fs As New FileStream(pstrPath, FileMode.Open)
        ' Convert.ToInt32 throws OverflowException for files longer than Int32.MaxValue bytes, and
        ' a missing file makes the FileStream constructor throw before the Try.
        Dim FileByte(Convert.ToInt32(fs.Length)) As Byte
        Dim br As New BinaryReader(fs)
        Try
            FileByte = br.ReadBytes(br.BaseStream.Length)
            fs.Close()
            br.Close()
            Return FileByte
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Escape closes the viewer. WinForms raises this KeyDown on the form only when the form has
    ''' focus or KeyPreview is on.
    ''' </summary>
    Private Sub frmReportViewerMain_SOLRITIX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Field initializers run when the form is constructed, so this instance exists before Load
    ''' uses it, even though it is declared last.
    ''' </summary>
    Dim objReportQuery As New Report_Customize_Invoice
End Class
