' Shows one Crystal report chosen by the Report_Name string. On Load, the matching case builds a
' typed report object and asks Repor_Customize_Graph for a DataSet, using Document_Index,
' ConditionQuery, strProductType_index or booLanguage. It binds that DataSet and hands the report
' to CrystalReportViewer1. Callers must set the properties and public parameter fields before the
' form loads, because Load reads them once. Some cases check for an empty result and close the
' form with an information message, while the rest show the report whatever comes back. A name
' that matches no case leaves the viewer empty, and any exception is reported through
' W_Language.W_MSG_Error.
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_Master

Public Class frmReportViewerMain_Graph

#Region "   Class member declarations"

    ''' <summary>
    ''' Must equal one of the Case strings in Load for anything to be shown; the empty default
    ''' matches none of them.
    ''' </summary>
    Private _Report_Name As String = ""
    ''' <summary>
    ''' Passed as the first argument to most report queries; rptAverageAgingReportbyProductGroup
    ''' passes it second, after strProductType_index.
    ''' </summary>
    Private _Document_Index As String = ""
    'รายงาน appoint
    Public ParameterRPT_Invoice As String = ""
    Public ParameterRPT_Time_InGate As String = ""
    Public ParameterRPT_Time_OutGate As String = ""
    Public ParameterRPT_Time_StartLoad As String = ""
    Public ParameterRPT_Time_FinishLoad As String = ""
    Public ParameterRPT_Transport_From As String = ""
    Public ParameterRPT_Transport_To As String = ""
    Public ParameterRPT_Vehicle_No As String = ""
    Public ParameterRPT_Driver_Name As String = ""
    Public ParameterRPT_Container_No As String = ""

    ''' <summary>
    ''' ParametercbCustomer, parameterProductType, parameterStatus and parameterOther fill the
    ''' Ccustomer, PProductType, SStatus and OOther parameters of both NoReceivingItemSummary
    ''' reports; parameterProductType also fills ProductType in rptPickingPerformance.
    ''' </summary>
    Public ParametercbCustomer As String = ""
    Public parameterProductType As String = ""
    Public parameterStatus As String = ""
    Public parameterOther As String = ""

    Private _strProductType_index As String = ""
    ''' <summary>
    ''' Passed to the queries of the StockOnHand aging, ProductGroup, Grade, space utilization and
    ''' ComparePutAway reports.
    ''' </summary>
    Private _conditionQuery As String = ""
    ''' <summary>
    ''' Read only by rptPickingPerformance, as its Date parameter.
    ''' </summary>
    Public ParameterstrDate As String = ""

    'booLanguage = true >>>ภาษาอังกฤษ
    'booLanguage = false >>>ภาษาไทย
    Public booLanguage As Boolean = True
    Private _dataTable As New DataTable
    Private _scalarOutput As String

    ''' <summary>
    ''' One query object per form, created with the form and reused by whichever case runs.
    ''' </summary>
    Private objReportQuery As New Repor_Customize_Graph
    ''' <summary>
    ''' Holds the DataSet of the report built in Load; each case replaces it.
    ''' </summary>
    Private mDS As DataSet

#End Region
    ''' <summary>
    ''' ParameterRPT_0 to ParameterRPT_2 fill parameters of the two space utilization cases, and the
    ''' index-to-name mapping differs between those cases.
    ''' </summary>
    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
#Region "   Public Properties"
    '------------------------------------------------------------
    '   Class Properties
    '------------------------------------------------------------
    ' <summary>
    ' Idrefernt RPT file name
    ' </summary>
    Public Property Report_Name() As String
        Get
            Return _Report_Name
        End Get
        Set(ByVal Value As String)
            _Report_Name = Value
        End Set
    End Property

    Public Property ConditionQuery() As String
        Get
            Return _conditionQuery
        End Get
        Set(ByVal Value As String)
            _conditionQuery = Value
        End Set
    End Property

    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal Value As String)
            _Document_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Read only by rptAverageAgingReportbyProductGroup, where it is the first query argument.
    ''' </summary>
    Public Property strProductType_index() As String
        Get
            Return _strProductType_index
        End Get
        Set(ByVal Value As String)
            _strProductType_index = Value
        End Set
    End Property

    ''' <summary>
    ''' The DataTable that will be used as the datasource for the control
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Class Property: The output value from a scalar query
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

#End Region

#Region "   Form Event Procedures"

    ''' <summary>
    ''' Initializes the data set for the Crystal Report.
    ''' </summary>
    Private Sub frmReportViewerMain_Graph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Close() inside a case does not leave this handler, so after an empty-result close the
        ' code still reaches the DisplayGroupTree line below.
        Try
            Select Case _Report_Name
                Case "rptInventory_Aging"
                    Dim Report_ThaiLang As New rptInventory_Aging
                    ' Binding happens before the row check; the report reaches the viewer only
                    ' when odtInventory_Aging has at least one row.
                    mDS = objReportQuery.Report_Inventory_Aging(_Document_Index, booLanguage)
                    Report_ThaiLang.SetDataSource(mDS)
                    ' Rows.Count <= 0 is true only for zero rows; if the DataSet has no table
                    ' named odtInventory_Aging, Tables returns Nothing and the Rows access throws
                    ' into the Catch.
                    If mDS.Tables("odtInventory_Aging").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        CrystalReportViewer1.ReportSource = Report_ThaiLang
                    End If
                Case "rptInventory_Aging_Eng"
                    Dim Report_Eng As New rptInventory_Aging_Eng
                    mDS = objReportQuery.Report_Inventory_Aging(_Document_Index, booLanguage)
                    Report_Eng.SetDataSource(mDS)
                    If mDS.Tables("odtInventory_Aging").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        CrystalReportViewer1.ReportSource = Report_Eng
                    End If
                Case "rptInventory_StockOnHand_Aging"
                    Dim Report_ThaiLang As New rptInventory_StockOnHand_Aging
                    ' Filters by ConditionQuery instead of Document_Index, but is checked against
                    ' the same odtInventory_Aging table as the plain aging reports.
                    mDS = objReportQuery.Report_Inventory_StockOnHand_Aging(_conditionQuery, booLanguage)
                    Report_ThaiLang.SetDataSource(mDS)
                    If mDS.Tables("odtInventory_Aging").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        CrystalReportViewer1.ReportSource = Report_ThaiLang
                    End If
                Case "rptInventory_StockOnHand_Aging_Eng"
                    Dim Report_Eng As New rptInventory_StockOnHand_Aging_Eng
                    mDS = objReportQuery.Report_Inventory_StockOnHand_Aging(_conditionQuery, booLanguage)
                    Report_Eng.SetDataSource(mDS)
                    If mDS.Tables("odtInventory_Aging").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        CrystalReportViewer1.ReportSource = Report_Eng
                    End If
                Case "rptInventoryByProductGroup"
                    Dim InventoryByProductGroup As New rptInventoryByProductGroup
                    ' No empty check here: the report is shown even when the query returns no
                    ' rows.
                    mDS = objReportQuery.Report_InventoryByProductGroup(_Document_Index, _conditionQuery)
                    InventoryByProductGroup.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = InventoryByProductGroup
                Case "rptInventoryByGrade"
                    Dim InventoryByGrade As New rptInventoryByGrade
                    mDS = objReportQuery.Report_InventoryByGrade(_Document_Index, _conditionQuery)
                    ' Checks the first table by position rather than by name, and binds only after
                    ' the check, unlike the aging cases.
                    If mDS.Tables(0).Rows.Count > 0 Then
                        InventoryByGrade.SetDataSource(mDS)
                        CrystalReportViewer1.ReportSource = InventoryByGrade
                    Else
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    End If
                Case "rptSpaceUtilizationbyProductGroup"
                    Dim SpaceUtilizationbyProductGroup As New rptSpaceUtilizationbyProductGroup
                    ' ParameterRPT_0 becomes customer and ParameterRPT_1 becomes product_type for
                    ' this layout.
                    mDS = objReportQuery.Report_SpaceUtilizationbyProductGroupAndGrade(_Document_Index, _conditionQuery)
                    SpaceUtilizationbyProductGroup.SetDataSource(mDS)
                    SpaceUtilizationbyProductGroup.SetParameterValue("customer", ParameterRPT_0.ToString) ' สำหรับกำหนดค่า parameter
                    SpaceUtilizationbyProductGroup.SetParameterValue("product_type", ParameterRPT_1.ToString) ' สำหรับกำหนดค่า parameter
                    CrystalReportViewer1.ReportSource = SpaceUtilizationbyProductGroup
                Case "rptSpaceUtilizationbyProductGrade"
                    Dim SpaceUtilizationbyProductGrade As New rptSpaceUtilizationbyProductGrade
                    ' Here ParameterRPT_1 becomes status and ParameterRPT_2 becomes product_type,
                    ' so a caller puts the product type in ParameterRPT_2 for this report but in
                    ' ParameterRPT_1 for the ProductGroup one.
                    mDS = objReportQuery.Report_SpaceUtilizationbyItemStatus(_Document_Index, _conditionQuery)
                    SpaceUtilizationbyProductGrade.SetDataSource(mDS)
                    SpaceUtilizationbyProductGrade.SetParameterValue("customer", ParameterRPT_0.ToString) ' สำหรับกำหนดค่า parameter
                    SpaceUtilizationbyProductGrade.SetParameterValue("product_type", ParameterRPT_2.ToString) ' สำหรับกำหนดค่า parameter
                    SpaceUtilizationbyProductGrade.SetParameterValue("status", ParameterRPT_1.ToString) ' สำหรับกำหนดค่า parameter
                    CrystalReportViewer1.ReportSource = SpaceUtilizationbyProductGrade
                Case "rptAverageAgingReportbyProductGroup"
                    Dim AverageAgingReportbyProductGroup As New rptAverageAgingReportbyProductGroup
                    mDS = objReportQuery.Report_AverageAgingReportbyProductGroup(_strProductType_index, _Document_Index)
                    AverageAgingReportbyProductGroup.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = AverageAgingReportbyProductGroup
                Case "rptSpaceUtilization_By_LocationRack_TH"
                    Dim Space As New rptSpaceUtilization_By_LocationRack_TH
                    mDS = objReportQuery.Report_SpaceUtilization_By_LocationRack(_Document_Index, _conditionQuery)
                    Space.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = Space
                Case "rptSpaceUtilization_By_LocationRack_TH2"
                    Dim Space As New rptSpaceUtilization_By_LocationRack_TH2
                    ' The TH2 rack layout pairs with the second rack query,
                    ' Report_SpaceUtilization_By_LocationRack2.
                    mDS = objReportQuery.Report_SpaceUtilization_By_LocationRack2(_Document_Index, _conditionQuery)
                    Space.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = Space
                Case "rptSpaceUtilization_By_Location_TH2"
                    ' This case name reuses the rptSpaceUtilization_By_LocationRack_TH layout and
                    ' the same LocationRack query as the first rack case, so both names produce
                    ' the same report for the same inputs.
                    Dim Space As New rptSpaceUtilization_By_LocationRack_TH
                    mDS = objReportQuery.Report_SpaceUtilization_By_LocationRack(_Document_Index, _conditionQuery)
                    Space.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = Space
                Case "rptSpaceUtilization_By_LocationRack_Eng"
                    Dim Space As New rptSpaceUtilization_By_LocationRack_Eng
                    mDS = objReportQuery.Report_SpaceUtilization_By_LocationRack(_Document_Index, _conditionQuery)
                    Space.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = Space


                Case "rptNoReceivingItemSummary_Eng"
                    Dim NoReceivingItemSummary_Eng As New rptNoReceivingItemSummary_Eng
                    ' The query takes only Document_Index; the four filter strings reach the
                    ' report only as report parameters.
                    mDS = objReportQuery.Report_NoReceivingItemSummary(_Document_Index)
                    ' Checked before binding, so parameters are set only on a report that will be
                    ' shown.
                    If mDS.Tables("VIEW_NoReceivingItemSummary").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        NoReceivingItemSummary_Eng.SetDataSource(mDS)
                        NoReceivingItemSummary_Eng.SetParameterValue("Ccustomer", ParametercbCustomer.ToString) ' สำหรับกำหนดค่า parameter
                        NoReceivingItemSummary_Eng.SetParameterValue("PProductType", parameterProductType.ToString) ' สำหรับกำหนดค่า parameter
                        NoReceivingItemSummary_Eng.SetParameterValue("SStatus", parameterStatus.ToString) ' สำหรับกำหนดค่า parameter
                        NoReceivingItemSummary_Eng.SetParameterValue("OOther", parameterOther.ToString) ' สำหรับกำหนดค่า parameter
                        CrystalReportViewer1.ReportSource = NoReceivingItemSummary_Eng
                    End If
                Case "rptNoReceivingItemSummary_TH"
                    Dim NoReceivingItemSummary_TH As New rptNoReceivingItemSummary_TH
                    ' Same query, check and parameters as the English case; only the layout class
                    ' differs.
                    mDS = objReportQuery.Report_NoReceivingItemSummary(_Document_Index)
                    If mDS.Tables("VIEW_NoReceivingItemSummary").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        NoReceivingItemSummary_TH.SetDataSource(mDS)
                        NoReceivingItemSummary_TH.SetParameterValue("Ccustomer", ParametercbCustomer.ToString) ' สำหรับกำหนดค่า parameter
                        NoReceivingItemSummary_TH.SetParameterValue("PProductType", parameterProductType.ToString) ' สำหรับกำหนดค่า parameter
                        NoReceivingItemSummary_TH.SetParameterValue("SStatus", parameterStatus.ToString) ' สำหรับกำหนดค่า parameter
                        NoReceivingItemSummary_TH.SetParameterValue("OOther", parameterOther.ToString) ' สำหรับกำหนดค่า parameter
                        CrystalReportViewer1.ReportSource = NoReceivingItemSummary_TH
                    End If

                Case "rptComparePutAway"
                    Dim ComparePutAway As New rptComparePutAway
                    mDS = objReportQuery.Report_rptComparePutAway(_Document_Index, _conditionQuery)
                    ComparePutAway.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = ComparePutAway

                Case "rptPickingPerformance"
                    Dim PickingPerformance As New rptPickingPerformance
                    ' ParameterstrDate and parameterProductType go to the report as parameters
                    ' only; the query sees just Document_Index.
                    mDS = objReportQuery.Report_rptPickingPerformance(_Document_Index)
                    PickingPerformance.SetDataSource(mDS)
                    PickingPerformance.SetParameterValue("Date", ParameterstrDate.ToString) ' สำหรับกำหนดค่า parameter
                    PickingPerformance.SetParameterValue("ProductType", parameterProductType.ToString) ' สำหรับกำหนดค่า parameter
                    CrystalReportViewer1.ReportSource = PickingPerformance

                Case "rptCheckStock"
                    Dim CheckStock As New rptCheckStock
                    mDS = objReportQuery.Report_rptCheckStock(_Document_Index)
                    CheckStock.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = CheckStock

            End Select
            ' Runs for every report name, including one that matched no case and one whose case
            ' called Close(); it hides the viewer's group tree panel.
            CrystalReportViewer1.DisplayGroupTree = False
        Catch ex As Exception
            ' Shows only the exception message; the form is not closed here and keeps whatever
            ' report source was set before the failure.
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

#End Region


End Class
