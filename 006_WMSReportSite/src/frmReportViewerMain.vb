' Shows one Crystal report per form instance, chosen by Report_Name and filtered by
' Document_Index, using the public parameter fields the caller fills in before showing the form.
' When the form loads, the report definition usually comes from config_Report first. A Select Case
' on the report name then runs the matching Report_Basic_Data query and checks a named table for
' rows. On empty data it shows a message and closes the form; otherwise it sets the Crystal
' parameters and assigns the report to CrystalReportViewer1. A few Cases build a typed report
' class instead and bind the fetched DataSet with SetDataSource. GetReport_Mode is separate from
' this flow: it reads the Report_Mode setting into a private field, and Load does not call it.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_SM_Formula

''' <summary>
''' Shows one Crystal report chosen by Report_Name, filtered by Document_Index and filled with the
''' public parameter fields set by the caller.
''' </summary>
Public Class frmReportViewerMain

    ''' <summary>
    ''' Nothing report-specific happens at construction. The caller sets Report_Name, Document_Index
    ''' and the parameter fields on the new instance, and Load reads them later, so they can be
    ''' assigned in any order before the form is shown.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The default empty name matches no Case label in Load. A form shown without a name still
    ''' passes the empty name to GetReportInfo_ReportMaster when the filter does not start with AND,
    ''' then falls past every Case, leaving the viewer without a report source.
    ''' </summary>
    Private _Report_Name As String = ""
    ''' <summary>
    ''' Starts as Nothing, unlike _Report_Name, so Load fails into its Catch if Document_Index was
    ''' never assigned.
    ''' </summary>
    Private _Document_Index As String

    ''' <summary>
    ''' Load asks this object for a ReportDocument by report name in two places: once with the
    ''' filter text before the Select, and once more with a fetched DataTable inside the
    ''' rptRecGroupBySKU_Eng Case.
    ''' </summary>
    Private oconfig_Report As New config_Report

    ''' <summary>
    ''' Backing field of the Report property only. Load builds and shows its own local
    ''' ReportDocument, so assigning Report from outside does not change what the viewer displays.
    ''' Reading Report returns this initial document or whatever the caller last assigned.
    ''' </summary>
    Private _report As New ReportDocument
    ''' <summary>
    ''' Returned as is by the read-only DataTable property. It starts as an empty table, and neither
    ''' Load nor GetReport_Mode writes to it.
    ''' </summary>
    Private _dataTable As New DataTable

    ''' <summary>
    ''' Backs the read-only ScalarOutput property and starts as Nothing rather than an empty string,
    ''' so a caller reading ScalarOutput must allow for Nothing.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Query object shared by all Cases in Load. Each Case calls one of its methods, and the two
    ''' ABC Cases call two: a stored procedure first, then the report query. Each query returns a
    ''' DataSet, and the Case then looks up a table in it by an exact name.
    ''' </summary>
    Private objReportQuery As New Report_Basic_Data
    ''' <summary>
    ''' Holds the DataSet of the Case that last ran. Most Cases read it only to count the rows of
    ''' one table. It is bound to the report only in the Cases that call SetDataSource: the typed
    ''' group-by-SKU reports and rptCheckStock.
    ''' </summary>
    Private mDS As DataSet

    ''' <summary>
    ''' The meaning of ParameterRPT_1 to ParameterRPT_5 depends on Report_Name. Most reports take
    ''' RPT_1 and RPT_2 as begin and end date text, while others use them for customer, product type
    ''' or status, as each Case shows.
    ''' </summary>
    Public ParameterRPT_1 As String = ""
    ''' <summary>
    ''' ParameterRPT_2 is the end date in most date-range reports. It is the product type in
    ''' rptStockPriceSummary, the customer in rptBOM_Summary and the customer name in
    ''' rptProductDeliveryReport. The dead stock reports never read it.
    ''' </summary>
    Public ParameterRPT_2 As String = ""
    ''' <summary>
    ''' ParameterRPT_3 varies the most. It is the customer name in the stock price, dead stock,
    ''' withdraw-with-invoice, invoice and payment reports, and the start SKU in the group-by-SKU
    ''' reports. It is the supplier in rptOrderWithPO1, the product type in
    ''' rptProductDeliveryReport, the overdue date in rptBorrowOverDue, and an input that only the
    ''' ABC stored procedure receives.
    ''' </summary>
    Public ParameterRPT_3 As String = ""
    ''' <summary>
    ''' ParameterRPT_4 is the end SKU in the group-by-SKU reports and the product type in the dead
    ''' stock reports. It is the customer in rptOrderWithPO1, the status in rptInvoiceSummary, the
    ''' document type in rptPaymentSummary, and RPT_4 in the monthly report.
    ''' </summary>
    Public ParameterRPT_4 As String = ""
    ''' <summary>
    ''' Only rptInvoiceSummary reads ParameterRPT_5, sending it as pstrDocTYpe.
    ''' </summary>
    Public ParameterRPT_5 As String = ""
    ''' <summary>
    ''' Sent as CusName by the four group-by-SKU Cases and as pstrCusName by rptBorrowOverDue and
    ''' both ABC Cases. Other reports take the customer name from ParameterRPT_2, ParameterRPT_3,
    ''' ParameterRPT_4 or PCusName instead.
    ''' </summary>
    Public ParameterCusName As String = ""
    ''' <summary>
    ''' Interval1 to Interval4 reach the report only in rptStockAgingAnalysis_Eng and
    ''' rptStockAgeAnalysis, as Inter1 to Inter4. rptStockAgingAnalysis sends none of them, even
    ''' though it runs the same query.
    ''' </summary>
    Public Interval1 As String = ""
    Public Interval2 As String = ""
    Public Interval3 As String = ""
    Public Interval4 As String = ""
    ''' <summary>
    ''' CusName for the three Cases that run Report_Analysis. The other reports that send a customer
    ''' name take it from ParameterCusName or one of the ParameterRPT fields.
    ''' </summary>
    Public PCusName As String = ""
    ''' <summary>
    ''' Passed only to the group-by-SKU queries, together with StrOrderBy.
    ''' </summary>
    Public PDateDiff As Integer = 0
    ''' <summary>
    ''' Sent to several reports as text through ToString.
    ''' </summary>
    Public status As Integer = 0
    ''' <summary>
    ''' Passed unchanged, together with PDateDiff, to Report_getOrderBySku and
    ''' Report_getWithdrawBySku. Its format is whatever those query methods expect, and Load never
    ''' sends it to the report itself.
    ''' </summary>
    Public StrOrderBy As String = ""
    '' ตัวแปรสำหรับ รายงาน CheckStock
    Public ParameterSku As String = ""
    ''' <summary>
    ''' Used only by rptStockCard, together with ParameterSku.
    ''' </summary>
    Public ParameterSkuDes As String = ""
    ''' <summary>
    ''' Sent as Ccustomer by rptExpiredPriceSummary and rptExpiredProductSummary.
    ''' rptAgeSummaryByLocation sends a parameter with the same name but takes its value from
    ''' ParameterCustomer.
    ''' </summary>
    Public ParametercbCustomer As String = ""
    ''' <summary>
    ''' Overwritten by rptExpiredPriceSummary and rptExpiredProductSummary with the row count of the
    ''' first result table, so any value set by the caller is lost for those reports.
    ''' </summary>
    Public ParameterNumLocation As String = ""
    ''' <summary>
    ''' parameterWarehouse, paremeterRoom and parameterAge feed the Warehouse, Room and Age
    ''' parameters of the two expired summary reports. The spellings of these field names must stay
    ''' as they are, because Load refers to them exactly as declared.
    ''' </summary>
    Public parameterWarehouse As String = ""
    Public paremeterRoom As String = ""
    Public parameterAge As String = ""

    'For Aging Balance'
    Public ParameterCustomer As String = ""
    ''' <summary>
    ''' ParameterStore and ParameterRRoom fill Warehouse and Room in rptAgeSummaryByLocation, which
    ''' uses these instead of parameterWarehouse and paremeterRoom. ParameterCustomer also serves
    ''' the master-data report "3".
    ''' </summary>
    Public ParameterStore As String = ""
    Public ParameterRRoom As String = ""
    Public parameterAgeEng As String = ""
    ''' <summary>
    ''' Only rptBorrowOverDue reads this field, sending it as pstrDepartment.
    ''' </summary>
    Public parameterDepartment As String = ""

    ''' <summary>
    ''' Sent as PProductType by rptExpiredPriceSummary and as pstrProductType by rptBorrowOverDue.
    ''' Reports that take the product type from ParameterRPT_2, ParameterRPT_3 or ParameterRPT_4
    ''' ignore it.
    ''' </summary>
    Public parameterProductType As String = ""

    ''' <summary>
    ''' Stays 0 until GetReport_Mode reads the Report_Mode setting.
    ''' </summary>
    Private REPORT_MODE As Integer = 0

    Public Property Report() As ReportDocument
        Get
            Return _report
        End Get
        Set(ByVal Value As ReportDocument)
            _report = Value
        End Set
    End Property

    ''' <summary>
    ''' Load compares this value against the Case labels. The labels mix report names such as
    ''' rptStockCard with the numeric strings "0" to "4" and "14". The same string also goes to
    ''' GetReportInfo_ReportMaster, so it selects both the stored definition and the query that Load
    ''' runs.
    ''' </summary>
    Public Property Report_Name() As String
        Get
            Return _Report_Name
        End Get
        Set(ByVal Value As String)
            _Report_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' Filter text handed unchanged to GetReportInfo_ReportMaster and to every query method. Its
    ''' first five characters also decide whether Load asks the report master for a definition at
    ''' all, so the way a caller builds the filter changes which ReportDocument the Cases start
    ''' from.
    ''' </summary>
    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal Value As String)
            _Document_Index = Value
        End Set
    End Property

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property


    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


    ''' <summary>
    ''' A report with no rows closes the viewer from Load. The close waits for the message loop, so the
    ''' caller's Show or ShowDialog returns first instead of working on a form disposed under it.
    ''' </summary>
    Public Shadows Sub Close()
        ' BeginInvoke needs a window handle. Once the handle exists, the base Close is queued and
        ' runs after the current message has been handled. Before the handle exists, for example
        ' on a form that was never shown, the base Close runs at once.
        If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf MyBase.Close)) Else MyBase.Close()
    End Sub

    ''' <summary>
    ''' Reads Report_Name, Document_Index and the public parameter fields once, when the form first
    ''' loads, so callers must set all of them before showing the form. Each Case fetches the rows
    ''' with the filter, tells the user when the named table is empty, and otherwise fills the
    ''' Crystal parameters and hands the report to the viewer.
    ''' </summary>
    Private Sub frmReportViewerMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One Try covers the report master lookup and the whole Select. Whatever throws in the
        ' chosen Case ends up in the single Catch below, and no Case catches anything itself.
        Try


            ' _Document_Index must be set and be at least five characters long before Load runs.
            ' Nothing or a shorter string makes Substring throw, and the Catch at the end of this
            ' method turns that into a message box.
            Dim rpt As New ReportDocument
            ' Only a filter that does not start with one of these three exact five-character
            ' spellings of AND loads the report definition through GetReportInfo_ReportMaster. A
            ' filter that does start with one leaves rpt as the blank ReportDocument created
            ' above. The comparison is case-sensitive, so a filter starting with " and " still
            ' goes to the report master.
            If Not (_Document_Index.Substring(0, 5) = " AND " Or _Document_Index.Substring(0, 5) = "AND  " Or _Document_Index.Substring(0, 5) = "  AND") Then
                rpt = New ReportDocument
                ' Whatever this returns becomes rpt for every Case that does not replace it. It is
                ' also the document that the later SetParameterValue calls write into and that the
                ' viewer finally shows.
                rpt = oconfig_Report.GetReportInfo_ReportMaster(Report_Name, _Document_Index)
            End If

            '' Gen Report
            Select Case Report_Name
                ' Most Cases follow one pattern: run the query into mDS, test one named table,
                ' then either close the form or set parameters and show rpt. In this pattern mDS
                ' is never passed to rpt. It serves only the row-count test, which decides whether
                ' the form stays open.
                Case "rptPO_Receipt_JALRINEX"
                    ' In each Report_Master call in this Select, the third argument is the same
                    ' string that the next line looks up in mDS.Tables.
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsPO_Receipt_JALRINEX", "VIEW_JALRINEX_RPT_PO_RECEIPT")
                    If mDS.Tables("VIEW_JALRINEX_RPT_PO_RECEIPT").Rows.Count = 0 Then
                        ' Every empty-data branch passes the same message index to W_Language and
                        ' then calls Close. Only the index is passed here, so the wording comes
                        ' from W_Language and is the same for every report.
                        W_Language.W_MSG_Information_ByIndex(300038)
                        ' Close does not end this method. Execution still falls through to the
                        ' lines after End Select.
                        Me.Close()
                    Else
                        'PO_Receipt_JALRINEX
                        rpt.SetParameterValue("BDATE", ParameterRPT_1.ToString)
                        ' BDATE and EDATE are written in capitals only in this Case. The other
                        ' date-range Cases send BDate and EDate, and each Case uses the spelling
                        ' the code gives for its own report.
                        rpt.SetParameterValue("EDATE", ParameterRPT_2.ToString)
                        ' In every Case, ReportSource is assigned last, after all
                        ' SetParameterValue calls for that report.
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptStockPriceSummary"
                    ' The table name checked below must match the name the query method gives its
                    ' table. DataSet.Tables(name) returns Nothing for an unknown name, and the
                    ' Rows access would then throw into the Catch.
                    mDS = objReportQuery.Report_StockPriceSummary(_Document_Index)
                    If mDS.Tables("StockPriceSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        ' Parameter names must match those declared in the report file exactly.
                        ' Crystal throws for a name the report does not define, which ends up in
                        ' the Catch.
                        rpt.SetParameterValue("TItemStatus", ParameterRPT_1.ToString)
                        ' In this report ParameterRPT_1 is the item status and ParameterRPT_2 the
                        ' product type, not a date range.
                        rpt.SetParameterValue("TypeProduct", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("CCusName", ParameterRPT_3.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                ' rptStockOnHand, "14" and rptStockOnHand_Eng run no query, have no empty check
                ' and set no parameters. The viewer gets rpt exactly as the report master returned
                ' it, or the blank ReportDocument if the filter started with AND.
                Case "rptStockOnHand"
                    CrystalReportViewer1.ReportSource = rpt
                Case "14" ' frmDailyDelivery: the report master loads VIEW_Delivery by the query
                    CrystalReportViewer1.ReportSource = rpt
                Case "rptStockOnHand_Eng"
                    CrystalReportViewer1.ReportSource = rpt
                Case "rptOrderSummary"
                    ' Report_OrderSummary serves both rptOrderSummary and rptOrderSummary_Eng. The
                    ' two Cases differ only in the report name, and so in the definition fetched
                    ' before the Select.
                    mDS = objReportQuery.Report_OrderSummary(_Document_Index)
                    If mDS.Tables("VIEW_OrderSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptWithdrawSummary"
                    ' rptWithdrawSummary and rptWithdrawSummary_Eng share this query, the table
                    ' name and the BDate and EDate parameters.
                    mDS = objReportQuery.Report_WithDrawSummary(_Document_Index)
                    If mDS.Tables("VIEW_WithDrawSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptTransactionShowWeight"
                    ' Report_Transation serves four Cases: weight and volume, each with an _Eng
                    ' twin. All four test View_Tran_Card and send the same two dates, so only the
                    ' report definition fetched for each name differs.
                    mDS = objReportQuery.Report_Transation(_Document_Index)
                    If mDS.Tables("View_Tran_Card").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else

                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptDeadStockSummary"
                    ' Only BDate is sent, with no end date. CusName and ProType come from
                    ' ParameterRPT_3 and ParameterRPT_4.
                    mDS = objReportQuery.Report_NoTransation(_Document_Index)
                    If mDS.Tables("VIEW_NoTransation").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("CusName", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("ProType", ParameterRPT_4.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                ' The _Eng Cases repeat their base Case line for line. Keeping a report and its
                ' English twin in step therefore means editing both Cases.
                Case "rptDeadStockSummary_Eng"
                    mDS = objReportQuery.Report_NoTransation(_Document_Index)
                    If mDS.Tables("VIEW_NoTransation").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("CusName", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("ProType", ParameterRPT_4.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptDepositCustomer"
                    ' rptDepositCustomer, rptWithdrawLocation and rptMovementSummary use the
                    ' general Report_Master query. Each names its own DataSet and table, and each
                    ' sends only the two dates.
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsDepositReport", "VIEW_DepositReport")
                    If mDS.Tables("VIEW_DepositReport").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptWithdrawLocation"
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsWithdrawLocation", "VIEW_WithdrawLocation")
                    If mDS.Tables("VIEW_WithdrawLocation").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMovementSummary"
                    mDS = objReportQuery.Report_Master(_Document_Index, "ds_MovementSummary", "VIEW_MovementSummary")
                    If mDS.Tables("VIEW_MovementSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If

                ' Same query and table as rptTransactionShowWeight. Only the report definition
                ' chosen by the name differs.
                Case "rptTransactionShowVolume"
                    mDS = objReportQuery.Report_Transation(_Document_Index)
                    If mDS.Tables("View_Tran_Card").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptTransactionShowWeight_Eng"
                    mDS = objReportQuery.Report_Transation(_Document_Index)
                    If mDS.Tables("View_Tran_Card").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptTransactionShowVolume_Eng"
                    mDS = objReportQuery.Report_Transation(_Document_Index)
                    If mDS.Tables("View_Tran_Card").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If

                Case "rptWithdrawSummary_Eng"
                    mDS = objReportQuery.Report_WithDrawSummary(_Document_Index)
                    If mDS.Tables("VIEW_WithDrawSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptOrderSummary_Eng"
                    mDS = objReportQuery.Report_OrderSummary(_Document_Index)
                    If mDS.Tables("VIEW_OrderSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptTransferSummary"
                    mDS = objReportQuery.Report_TransferSummary(_Document_Index)
                    ' The table is looked up letter for letter as VIEW_TranferSummary, so this
                    ' string has to keep the spelling that Report_TransferSummary gives its table.
                    If mDS.Tables("VIEW_TranferSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptAdjustSummary"
                    mDS = objReportQuery.Report_AdjustSummary(_Document_Index)
                    If mDS.Tables("VIEW_RPT_AdjustSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptAdjustConfirmSummary"
                    ' Both adjust Cases test a table named VIEW_RPT_AdjustSummary, even though
                    ' they call different query methods. Each of the two methods must therefore
                    ' return its rows under that name.
                    mDS = objReportQuery.Report_AdjustConfirmSummary(_Document_Index)
                    If mDS.Tables("VIEW_RPT_AdjustSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptTransferCodeSummary"
                    mDS = objReportQuery.Report_TransferCodeSummary(_Document_Index)
                    If mDS.Tables("VIEW_RPT_TransferCodeSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMounth_Sku"
                    ' The five rptMounth Cases send no parameters and all test VIEW_mounth_Report.
                    ' rptMounth_Sku calls Report_MounthSku, and the other four call
                    ' Report_MountCus.
                    mDS = objReportQuery.Report_MounthSku(_Document_Index)
                    If mDS.Tables("VIEW_mounth_Report").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMounth_Cus"
                    mDS = objReportQuery.Report_MountCus(_Document_Index)
                    If mDS.Tables("VIEW_mounth_Report").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMounth_Sku_Weight"
                    mDS = objReportQuery.Report_MountCus(_Document_Index)
                    If mDS.Tables("VIEW_mounth_Report").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMounth_Sku_Vol"
                    mDS = objReportQuery.Report_MountCus(_Document_Index)
                    If mDS.Tables("VIEW_mounth_Report").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMounth_Cus_vol"
                    mDS = objReportQuery.Report_MountCus(_Document_Index)
                    If mDS.Tables("VIEW_mounth_Report").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptStockAgingAnalysis"
                    ' Report_Analysis and its table dtAnalysis serve all three analysis Cases.
                    ' They differ in which parameters they send: this one sends only CusName from
                    ' PCusName.
                    mDS = objReportQuery.Report_Analysis(_Document_Index)
                    If mDS.Tables("dtAnalysis").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("CusName", PCusName.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If

                Case "rptStockAgingAnalysis_Eng"
                    mDS = objReportQuery.Report_Analysis(_Document_Index)
                    If mDS.Tables("dtAnalysis").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("Inter1", Interval1.ToString)
                        rpt.SetParameterValue("Inter2", Interval2.ToString)
                        rpt.SetParameterValue("Inter3", Interval3.ToString)
                        rpt.SetParameterValue("Inter4", Interval4.ToString)
                        rpt.SetParameterValue("CusName", PCusName.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                ' Same query, table and parameters as rptStockAgingAnalysis_Eng, including the
                ' four interval texts.
                Case "rptStockAgeAnalysis"
                    mDS = objReportQuery.Report_Analysis(_Document_Index)
                    If mDS.Tables("dtAnalysis").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("Inter1", Interval1.ToString)
                        rpt.SetParameterValue("Inter2", Interval2.ToString)
                        rpt.SetParameterValue("Inter3", Interval3.ToString)
                        rpt.SetParameterValue("Inter4", Interval4.ToString)
                        rpt.SetParameterValue("CusName", PCusName.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptYearlyInOut"
                    ' rptYearlyInOut and rptMonthlyInOut set no parameters. The row test is the
                    ' only use of their query results.
                    mDS = objReportQuery.Report_YearlyInOut(_Document_Index)
                    If mDS.Tables("VIEW_YearlyInOut").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptPOPendingReceive"
                    mDS = objReportQuery.Report_PoPendingReceive(_Document_Index)
                    If mDS.Tables("VIEW_PoPendingReceive").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMonthlyInOut"
                    mDS = objReportQuery.Report_MonthlyInOut(_Document_Index)
                    If mDS.Tables("VIEW_MonthlyInOut").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptPurchaseOrderSummay"
                    ' The Case label, the query method and the table name all keep the spelling
                    ' Summay. The three must match one another and the report name stored for the
                    ' report master.
                    mDS = objReportQuery.Report_PurchaseOrderSummay(_Document_Index)
                    If mDS.Tables("VIEW_PurchaseOrderSummay").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptSaleOrderSummay"
                    mDS = objReportQuery.Report_SaleOrderSummay(_Document_Index)
                    If mDS.Tables("VIEW_RPT_SaleOrderSummay").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                ' rptSaleOrderSummay and rptSOpendingWithdraw follow the common date-range
                ' pattern, each with its own query and table.
                Case "rptSOpendingWithdraw"
                    mDS = objReportQuery.Report_SOpendingWithdraw(_Document_Index)
                    If mDS.Tables("VIEW_RPT_SOpendingWithdraw").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptRecGroupBySKU"
                    ' This Case swaps in the typed report class, so the definition loaded from the
                    ' report master above is replaced. The data set is bound with SetDataSource
                    ' before the empty check, and the parameters are filled only when rows exist.
                    rpt = New rptRecGroupBySKU


                    ' PDateDiff and StrOrderBy are passed only by the group-by-SKU reports.
                    ' Callers of the other reports can leave them at their defaults.
                    mDS = objReportQuery.Report_getOrderBySku(_Document_Index, PDateDiff, StrOrderBy)
                    rpt.SetDataSource(mDS)
                    ' dtOrder is the table tested by both group-by-SKU receive Cases. Because
                    ' SetDataSource ran first, the report is already bound even when this test
                    ' closes the form.
                    If mDS.Tables("dtOrder").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        ' StartSku and EndSku come from ParameterRPT_3 and ParameterRPT_4, and
                        ' CusName from ParameterCusName. Several other reports use ParameterRPT_3
                        ' for the customer instead.
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("StartSku", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("EndSku", ParameterRPT_4.ToString)
                        rpt.SetParameterValue("CusName", ParameterCusName.ToString)
                        ' status is an Integer, so the report receives its text form, for example
                        ' 0 becomes "0".
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptRecGroupBySKU_Eng"
                    ' Unlike rptRecGroupBySKU, this Case takes its definition from the report master,
                    ' with the rows fetched here (its filter starts with AND, so none was loaded above).
                    mDS = objReportQuery.Report_getOrderBySku(_Document_Index, PDateDiff, StrOrderBy)
                    ' The report master call comes before the empty check, so it runs even when
                    ' dtOrder has no rows. Here rpt is replaced by whatever this overload returns
                    ' for the name and the fetched table.
                    rpt = oconfig_Report.GetReportInfo_ReportMaster(Report_Name, mDS.Tables("dtOrder"))
                    If mDS.Tables("dtOrder").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("StartSku", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("EndSku", ParameterRPT_4.ToString)
                        rpt.SetParameterValue("CusName", ParameterCusName.ToString)
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptInOutDailyBalance"
                    ' The parameter names RPT_1 to RPT_3 repeat the field names one to one, with
                    ' status added as text. The meaning of each value is set by the caller.
                    mDS = objReportQuery.ReportInventory_Report(_Document_Index)
                    If mDS.Tables("VIEW_WELROTRA_Inventory_Report").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("RPT_1", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("RPT_2", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("RPT_3", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptWithdrawGroupBySKU"
                    ' Same order as rptRecGroupBySKU: the typed report is created, the data is
                    ' fetched and bound, and only then are the rows checked.
                    rpt = New rptWithdrawGroupBySKU
                    mDS = objReportQuery.Report_getWithdrawBySku(_Document_Index, PDateDiff, StrOrderBy)
                    rpt.SetDataSource(mDS)
                    ' dtWithdraw is the table tested by both withdraw-by-SKU Cases, after binding,
                    ' just as dtOrder is for the receive Cases.
                    If mDS.Tables("dtWithdraw").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("StartSku", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("EndSku", ParameterRPT_4.ToString)
                        rpt.SetParameterValue("CusName", ParameterCusName.ToString)
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptWithdrawGroupBySKU_Eng"
                    ' Unlike rptRecGroupBySKU_Eng, which goes through the report master, this
                    ' English Case creates its own typed class and binds mDS directly.
                    rpt = New rptWithdrawGroupBySKU_Eng
                    mDS = objReportQuery.Report_getWithdrawBySku(_Document_Index, PDateDiff, StrOrderBy)
                    rpt.SetDataSource(mDS)
                    If mDS.Tables("dtWithdraw").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("StartSku", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("EndSku", ParameterRPT_4.ToString)
                        rpt.SetParameterValue("CusName", ParameterCusName.ToString)
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If

                Case "rptRecGroupByProduct"
                    ' rptRecGroupByProduct and rptWithdrawGroupByProduct each have their own query
                    ' and table, and both send only the two dates.
                    mDS = objReportQuery.Report_RecGroupByProduct(_Document_Index)
                    If mDS.Tables("VIEW_RPT_RecGroupByProduct").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptWithdrawGroupByProduct"
                    mDS = objReportQuery.Report_WithdrawGroupByProduct(_Document_Index)
                    If mDS.Tables("VIEW_RPT_WithdrawGroupByProduct").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptOrderWithPO1"
                    mDS = objReportQuery.Report_OrderWithPo(_Document_Index)
                    If mDS.Tables("VIEW_OrderWithPO").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else

                        ' In this report ParameterRPT_3 is the supplier name and ParameterRPT_4
                        ' the customer name.
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("SupName", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("CusName", ParameterRPT_4.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptWithdrawWithInvoice"
                    mDS = objReportQuery.Report_WithdrawWithInvoice(_Document_Index)
                    If mDS.Tables("VIEW_WithdrawWithInvoice").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else

                        ' The customer name comes from ParameterRPT_3 here, not from
                        ' ParameterCusName.
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("CusName", ParameterRPT_3.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMinOrder"
                    ' The min and max order Cases, and their _Eng twins, send no parameters. Each
                    ' pair shares one query and one table name.
                    mDS = objReportQuery.Report_MinOrder(_Document_Index)
                    If mDS.Tables("VIEW_RPT_ProductSafetyStock").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMinOrder_Eng"
                    mDS = objReportQuery.Report_MinOrder(_Document_Index)
                    If mDS.Tables("VIEW_RPT_ProductSafetyStock").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMaxOrder"
                    mDS = objReportQuery.Report_MaxOrder(_Document_Index)
                    If mDS.Tables("VIEW_RPT_ProductOverStock").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMaxOrder_Eng"
                    mDS = objReportQuery.Report_MaxOrder(_Document_Index)
                    If mDS.Tables("VIEW_RPT_ProductOverStock").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptLocation"
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsLocationBal", "DataBal")
                    If mDS.Tables("DataBal").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        ' status is sent as its text form, so the default 0 reaches the report as
                        ' "0".
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptLocation_Zone"
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsLocation_Zone", "VIEW_Zone_Location")
                    If mDS.Tables("VIEW_Zone_Location").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptMovment"
                    ' rptMovment and rptTranfer send no parameters. The Case labels keep these
                    ' spellings and must match the names the caller passes.
                    mDS = objReportQuery.Report_Movement(_Document_Index)
                    If mDS.Tables("V_RPT_Movement_Detail").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptTranfer"
                    mDS = objReportQuery.Report_tranfer(_Document_Index)
                    If mDS.Tables("VIEW_tranfer_Detail").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptStockCard"
                    ' Report_StockCard returns a table named View_Tran_Card, the same name the
                    ' transaction reports test. This Case is the only one that reads ParameterSku
                    ' and ParameterSkuDes.
                    mDS = objReportQuery.Report_StockCard(_Document_Index)
                    If mDS.Tables("View_Tran_Card").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("Ssku", ParameterSku.ToString)
                        rpt.SetParameterValue("SskuDes", ParameterSkuDes.ToString)
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("EDate", ParameterRPT_2.ToString)


                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptExpiredPriceSummary"
                    mDS = objReportQuery.Report_ExpiredProductSummary(_Document_Index)
                    Dim dt As New DataTable
                    ' Tables(0) throws if the DataSet holds no tables. The Catch turns that into a
                    ' message before the named-table test is reached.
                    dt = mDS.Tables(0)
                    ' Counts the rows of the first table in the data set, not necessarily the
                    ' named table checked below. The count is converted to text for the
                    ' NumLocation parameter, for example 12 rows gives "12".
                    ParameterNumLocation = dt.Rows.Count
                    If mDS.Tables("VIEW_StockAgeSummary_ByTag").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        ' This report takes its customer, warehouse, room, product type and age
                        ' from the check-stock fields, not from ParameterRPT_1 to ParameterRPT_5.
                        rpt.SetParameterValue("Ccustomer", ParametercbCustomer.ToString)
                        rpt.SetParameterValue("NumLocation", ParameterNumLocation.ToString)
                        rpt.SetParameterValue("Warehouse", parameterWarehouse.ToString)
                        rpt.SetParameterValue("Room", paremeterRoom.ToString)
                        rpt.SetParameterValue("PProductType", parameterProductType.ToString)
                        rpt.SetParameterValue("Age", parameterAge.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptExpiredProductSummary"
                    mDS = objReportQuery.Report_StockAge(_Document_Index)
                    Dim dt As New DataTable
                    dt = mDS.Tables(0)
                    ' The count comes from the first table returned by Report_StockAge. This Case
                    ' never sends NumLocation to the report, so the count only lands in the public
                    ' field.
                    ParameterNumLocation = dt.Rows.Count
                    If mDS.Tables("View_CheckStock_Age").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("Ccustomer", ParametercbCustomer.ToString)
                        rpt.SetParameterValue("Warehouse", parameterWarehouse.ToString)
                        rpt.SetParameterValue("Room", paremeterRoom.ToString)
                        rpt.SetParameterValue("Age", parameterAge.ToString)
                        CrystalReportViewer1.ReportSource = rpt

                    End If
                Case "rptAgeSummaryByLocation"
                    ' Report_CheckStock's table is tested under the name View_CheckStock_Age, the
                    ' same name rptExpiredProductSummary tests after Report_StockAge.
                    mDS = objReportQuery.Report_CheckStock(_Document_Index)
                    If mDS.Tables("View_CheckStock_Age").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        'rptAgeSummaryByLocation
                        rpt.SetParameterValue("Ccustomer", ParameterCustomer.ToString)
                        rpt.SetParameterValue("Warehouse", ParameterStore.ToString)
                        rpt.SetParameterValue("Room", ParameterRRoom.ToString)
                        CrystalReportViewer1.ReportSource = rpt

                    End If
                Case "rptLocation"
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsLocationBal", "DataBal")
                    If mDS.Tables("DataBal").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptLocation_Zone"
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsLocation_Zone", "VIEW_Zone_Location")
                    If mDS.Tables("VIEW_Zone_Location").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("Status", status.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptCheckStock"
                    ' Unlike the common pattern, the fetched DataSet is bound straight to rpt with
                    ' SetDataSource, and no parameters are set.
                    mDS = objReportQuery.Report_rptCheckStock(_Document_Index)
                    ' No empty check here. The report is bound and shown even when the query
                    ' returns no rows.
                    rpt.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = rpt
                    ' report_BorrowOverDue
                Case "rptBorrowOverDue"
                    ' Borrow overdue uses the pstr-prefixed parameter names. Dates come from
                    ' ParameterRPT_1 and ParameterRPT_2, and the overdue date from ParameterRPT_3.
                    mDS = objReportQuery.Report_BorrowOverDue(_Document_Index)
                    If mDS.Tables("VIEW_Borrow_Detail").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("pstrBDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("pstrEDate", ParameterRPT_2.ToString)
                        ' ParameterRPT_3 is already a String, so passing it without ToString sends
                        ' the same text the other lines send.
                        rpt.SetParameterValue("pstrOvweDue_Date", ParameterRPT_3)
                        rpt.SetParameterValue("pstrCusName", ParameterCusName.ToString)
                        rpt.SetParameterValue("pstrDepartment", parameterDepartment.ToString)
                        rpt.SetParameterValue("pstrProductType", parameterProductType.ToString)

                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptABCAnalysis" 'report_ABCAnalysis
                    Dim rptQueryBDate As String = ""
                    ' The stored procedure must run before the report query. Its string result is
                    ' passed as the second argument of Report_ABCAnalysis, and ParameterRPT_3 goes
                    ' only to the procedure, not to the report.
                    rptQueryBDate = objReportQuery.EXEC_sp_Gen_ABC_ValueReport(ParameterRPT_1.ToString, ParameterRPT_2.ToString, ParameterRPT_3.ToString)
                    mDS = objReportQuery.Report_ABCAnalysis(_Document_Index, rptQueryBDate)
                    If mDS.Tables("VIEW_RPT_ABC_Value").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        ' The report receives the original dates and ParameterCusName. The value
                        ' returned by the stored procedure goes only to the query.
                        rpt.SetParameterValue("pstrBDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("pstrEDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("pstrCusName", ParameterCusName.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptABCAnalysis_Eng"
                    Dim rptQueryBDate As String = ""
                    ' Same order as rptABCAnalysis: the procedure runs first, and its result is
                    ' passed to Report_ABCAnalysis with the filter.
                    rptQueryBDate = objReportQuery.EXEC_sp_Gen_ABC_ValueReport(ParameterRPT_1.ToString, ParameterRPT_2.ToString, ParameterRPT_3.ToString)
                    mDS = objReportQuery.Report_ABCAnalysis(_Document_Index, rptQueryBDate)
                    If mDS.Tables("VIEW_RPT_ABC_Value").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("pstrBDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("pstrEDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("pstrCusName", ParameterCusName.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                ' Report names "0" to "4" are the master-data reports. None of them checks for
                ' empty data, so the viewer opens even with zero rows.
                Case "0" 'rptCustomerShipping
                    ' mDS is filled but not read again in this Case, and rpt is shown as the
                    ' report master returned it. The same holds for "1", "2" and "4".
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsCustomer_Shipping", "ms_Customer_Shipping")
                    CrystalReportViewer1.ReportSource = rpt
                Case "1" 'rptCustomer
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsMaster_Custome", "ms_Customer")
                    CrystalReportViewer1.ReportSource = rpt
                Case "2" 'rptSupplier
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsSupplier", "ms_Supplier")
                    CrystalReportViewer1.ReportSource = rpt
                Case "3" 'rptSKUDetail
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsMasterSku", "VIEW_RPT_SKUDetail")
                    ' Only the SKU detail master report takes a parameter, and it reads
                    ' ParameterCustomer.
                    rpt.SetParameterValue("Customer", ParameterCustomer.ToString)
                    CrystalReportViewer1.ReportSource = rpt
                Case "4" 'rptVehicle
                    mDS = objReportQuery.Report_Master(_Document_Index, "dsVehicle", "VIEW_Master_Vehicle")
                    CrystalReportViewer1.ReportSource = rpt
                Case "rptBOM_Summary"
                    mDS = objReportQuery.Report_BOM_Summary(_Document_Index)
                    If mDS.Tables("VIEW_RPT_BOM_Summary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        ' In this report ParameterRPT_1 carries the product type and
                        ' ParameterRPT_2 the customer, not a date range.
                        rpt.SetParameterValue("Producttype", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("Customer", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptPacking_Summary"
                    ' Only BDate is sent. A caller filling ParameterRPT_2 for this report has no
                    ' effect on it.
                    mDS = objReportQuery.Report_Packing_Summary(_Document_Index)
                    If mDS.Tables("VIEW_RPT_Packing_Summary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If

                Case "rptInvoiceSummary"
                    ' This Case sends the most parameters: all five ParameterRPT fields, mapped in
                    ' order to the date range, customer name, status and document type.
                    mDS = objReportQuery.Report_Invoice_Summary(_Document_Index)
                    If mDS.Tables("VIEW_RPT_InvoiceSummary").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("pstrBDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("pstrEDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("pstrCusName", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("pstrStatus", ParameterRPT_4.ToString)
                        rpt.SetParameterValue("pstrDocTYpe", ParameterRPT_5.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptPaymentSummary"
                    ' Four parameters: the dates, then the customer name from ParameterRPT_3 and
                    ' the document type from ParameterRPT_4.
                    mDS = objReportQuery.Report_Payment(_Document_Index)
                    If mDS.Tables("VIEW_RPT_Payment").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("pstrBDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("pstrEDate", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("pstrCusName", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("pstrDocTYpe", ParameterRPT_4.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptPending_Payment"
                    ' No parameters are set. The row test only decides whether the form opens.
                    mDS = objReportQuery.Report_Pending_Payment(_Document_Index)
                    If mDS.Tables("VIEW_RPT_Pending_Payment").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptAudit_Log_Th" '** Report Audit Log Thai **'
                    ' The Thai and English audit log Cases share the query, the table and both
                    ' date parameters. Only the report definition differs.
                    mDS = objReportQuery.Report_Audit_Log(_Document_Index)
                    If mDS.Tables("VIEW_Audit_Log").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("pstrBDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("pstrEDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptAudit_Log_Eng" '** Report Audit Log Eng **'
                    mDS = objReportQuery.Report_Audit_Log(_Document_Index)
                    If mDS.Tables("VIEW_Audit_Log").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        rpt.SetParameterValue("pstrBDate", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("pstrEDate", ParameterRPT_2.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptWELROTRA_Monthly_Report"
                    mDS = objReportQuery.ReportWELROTRA_Monthly(_Document_Index)
                    If mDS.Tables("VIEW_Audit_Log").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        ' RPT_1 to RPT_4 pass the fields straight through under matching names, as
                        ' rptInOutDailyBalance does with its first three.
                        rpt.SetParameterValue("RPT_1", ParameterRPT_1.ToString)
                        rpt.SetParameterValue("RPT_2", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("RPT_3", ParameterRPT_3.ToString)
                        rpt.SetParameterValue("RPT_4", ParameterRPT_4.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
                Case "rptProductDeliveryReport" '** Report Product Delivery **'
                    mDS = objReportQuery.ReportProductDeliveryReport(_Document_Index)
                    If mDS.Tables("VIEW_Audit_Log").Rows.Count = 0 Then
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Me.Close()
                    Else
                        ' Here ParameterRPT_2 carries the customer name and ParameterRPT_3 the
                        ' product type.
                        rpt.SetParameterValue("BDate", ParameterRPT_1.ToString)
                        ' CusName and ProductType are read from ParameterRPT_2 and ParameterRPT_3,
                        ' so ParameterCusName is not used here.
                        rpt.SetParameterValue("CusName", ParameterRPT_2.ToString)
                        rpt.SetParameterValue("ProductType", ParameterRPT_3.ToString)
                        CrystalReportViewer1.ReportSource = rpt
                    End If
            End Select
            ' Runs for every report name, including ones whose Case closed the form. A Report_Name
            ' that matches no Case leaves the viewer with no report source.
            CrystalReportViewer1.DisplayGroupTree = False
        Catch ex As Exception
            ' Any failure while loading lands here as a message, such as a short filter, a missing
            ' table or an unknown parameter name. The form stays open unless a Case already called
            ' Close.
            W_Language.W_MSG_Information(ex.Message)
        End Try
    End Sub
#Region "Check_Report_Mode"
    ''' <summary>
    ''' Reads the default Report_Mode setting into REPORT_MODE. When no setting row exists, the mode
    ''' is 0.
    ''' </summary>
    Public Sub GetReport_Mode()
        ' A new settings object is created on every call. getConfig_Key_DEFUALT loads the key into
        ' its DataTable property, which the next lines read at once.
        Dim ocnfig_CustomSetting As New config_CustomSetting
        Dim dtReportMode As New DataTable
        Try
            ocnfig_CustomSetting.getConfig_Key_DEFUALT("Report_Mode")
            dtReportMode = ocnfig_CustomSetting.DataTable
            ' Only the first row is read. If the setting returns several rows, the rest are
            ' ignored.
            If dtReportMode.Rows.Count > 0 Then
                ' Config_Value text is converted implicitly to Integer, so a non-numeric value
                ' throws and is rethrown to the caller.
                REPORT_MODE = dtReportMode.Rows(0).Item("Config_Value").ToString
            Else
                ' Setting 0 explicitly also clears a mode left by an earlier call, so a missing
                ' setting always gives 0 rather than the previous value.
                REPORT_MODE = 0
            End If

        Catch ex As Exception
            ' The caller receives the error. The Finally block still releases the local references
            ' first.
            Throw ex
        Finally
            ' Clearing the locals drops their references early on both success and failure. It
            ' does not dispose the DataTable or the settings object.
            dtReportMode = Nothing
            ocnfig_CustomSetting = Nothing
        End Try
    End Sub

#End Region

End Class
