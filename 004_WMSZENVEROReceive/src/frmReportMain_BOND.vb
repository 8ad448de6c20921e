' Shows one bonded-warehouse report in a Crystal Reports viewer, chosen by the caller through
' Report_Id and Document_Index and, for some reports, the public ParameterRPT_1 to ParameterRPT_3
' strings, all set before the form is shown. On Load the report id picks which query on
' objReportQuery builds the DataSet. oconfig_Report.GetReportInfo then turns the report name and
' that data into a ReportDocument, which gets its parameters and is bound to the viewer. oCrystal
' holds the document shown. It is disposed when it is replaced during Load and again when the form
' closes, so the form owns whatever document ends up in that field.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports BarTender

Imports WMS_SM_Formula.W_Language

Public Class frmReportMain_Bond
    Inherits System.Windows.Forms.Form

    Private _Report_Id As String
    Private _Document_Index As String
    ''' <summary>
    ''' Header values printed on the receipt and delivery notes. They are public, but Load
    ''' overwrites them from queries for those two report ids, so values a caller sets beforehand
    ''' are replaced.
    ''' </summary>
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


    Private _dataTable As New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Supplies every data query used in Load: the DataSet for each report and the single header
    ''' values for the note reports.
    ''' </summary>
    Dim objReportQuery As New Loading_Report_Bond

    Dim mDS As DataSet
    ''' <summary>
    ''' In the shown cases ParameterRPT_1 goes to the Bdate parameter and ParameterRPT_2 to Edate,
    ''' both passed through as strings. MOVEMENT_BAL also parses them with CDate. ParameterRPT_3 is
    ''' the second argument of the receive and withdraw queries.
    ''' </summary>
    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
    ''' <summary>
    ''' Starts as an empty ReportDocument, and because the field is public a caller may also place
    ''' one here. Load disposes whatever it held once a case replaces it.
    ''' </summary>
    Public oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Maps a report name and a DataSet to a ready ReportDocument through GetReportInfo.
    ''' </summary>
    Dim oconfig_Report As New Loading_Report_ZENVERO
    ''' <summary>
    ''' Default name only. Every case in Load assigns its own name before GetReportInfo is called.
    ''' </summary>
    Dim Report_Name As String = "RECEIVE_NOTE_BOND"


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Public Property Report_Id() As String
        Get
            Return _Report_Id
        End Get
        Set(ByVal Value As String)
            _Report_Id = Value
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
    ''' Builds and binds the report for _Report_Id. Any exception, including a failed date
    ''' conversion or query, is shown through W_MSG_Error. In that case the viewer keeps whatever
    ''' source it had and the earlier document is not disposed here.
    ''' </summary>
    Private Sub frmReportViewerMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Keeps the document held before Load, so it can be disposed after a case swaps in a
            ' new one.
            Dim oPreviousReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = oCrystal
            ' The comparison uppercases the id, so "receive_bond" also matches. A Nothing
            ' Report_Id throws here and lands in the Catch. An id matching no case binds nothing
            ' and leaves oCrystal unchanged.
            Select Case _Report_Id.ToUpper
                Case "RECEIVE_BOND"

                    Report_Name = "RECEIVE_BOND"
                    mDS = objReportQuery.Report_Receive_Bond(_Document_Index, ParameterRPT_3)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    oCrystal.SetParameterValue("Edate", ParameterRPT_2.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal

                ' Uses the same query and the same Bdate/Edate parameters as RECEIVE_BOND, and
                ' differs only in the report layout name.
                Case "RECIVETRANFER_BOND"

                    Report_Name = "RECIVETRANFER_BOND"
                    mDS = objReportQuery.Report_Receive_Bond(_Document_Index, ParameterRPT_3)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    oCrystal.SetParameterValue("Edate", ParameterRPT_2.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal


                ' Withdraw reports take only Bdate, so ParameterRPT_2 is ignored for them.
                Case "WITHDRAWEXPORT_BOND"

                    Report_Name = "WITHDRAWEXPORT_BOND"
                    mDS = objReportQuery.Report_WithDraw_Bond(_Document_Index, ParameterRPT_3)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal

                Case "WITHDRAWVAT_BOND"

                    ' The name is passed to GetReportInfo in this mixed casing, unlike the id
                    ' matched above.
                    Report_Name = "WithDrawVat_Bond"
                    mDS = objReportQuery.Report_WithDrawVat_Bond(_Document_Index, ParameterRPT_3)

                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal


                ' Shares Report_WithDrawVat_Bond with WITHDRAWVAT_BOND and WITHDRAWTRANFER_BOND.
                ' Only the layout name differs among the three.
                Case "WITHDRAWNOVAT_BOND"

                    Report_Name = "WITHDRAWNOVAT_BOND"
                    mDS = objReportQuery.Report_WithDrawVat_Bond(_Document_Index, ParameterRPT_3)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal

                Case "WITHDRAWTRANFER_BOND"

                    Report_Name = "WITHDRAWTRANFER_BOND"
                    mDS = objReportQuery.Report_WithDrawVat_Bond(_Document_Index, ParameterRPT_3)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal

                ' The inventory query takes only the document index, so ParameterRPT_3 plays no
                ' part here.
                Case "INVENTORY_BOND"
                    Report_Name = "Inventory_Bond"
                    mDS = objReportQuery.Report_Inventory_Bond(_Document_Index)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal

                Case "STOCKCARD_BOND"
                    Report_Name = "STOCKCARD_BOND"
                    mDS = objReportQuery.Report_StockCard_Bond(_Document_Index)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    oCrystal.SetParameterValue("Edate", ParameterRPT_2.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal

                ' A separate id that renders exactly like STOCKCARD_BOND, with the same layout,
                ' query and parameters.
                Case "STOCKCARD_BOND_SMARTDEPOT"
                    Report_Name = "STOCKCARD_BOND"
                    mDS = objReportQuery.Report_StockCard_Bond(_Document_Index)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    oCrystal.SetParameterValue("Edate", ParameterRPT_2.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal

                Case "MOVEMENT_BAL"


                    Report_Name = "Movement_Bal"
                    Dim str As String = ""
                    ' Runs before the report data is fetched, and that order is kept here. CDate
                    ' throws on text it cannot parse as a date, for example an empty
                    ' ParameterRPT_1, which aborts the report through the Catch.
                    str = objReportQuery.sp_RPT_Bonded_Movement_Bal(CDate(ParameterRPT_1.ToString), CDate(ParameterRPT_2.ToString))
                    mDS = objReportQuery.Report_Movement_Bal_Report(_Document_Index)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("Bdate", ParameterRPT_1.ToString)
                    oCrystal.SetParameterValue("Edate", ParameterRPT_2.ToString)
                    Me.CrystalReportViewer1.ReportSource = oCrystal

                Case "RECEIVE_NOTE_BOND"

                    Report_Name = "RECEIVE_NOTE_BOND"
                    mDS = objReportQuery.Report_ReceiptNote(_Document_Index)

                    ' Each header value comes from its own query for the same document. The second
                    ' argument is 0 in every call.
                    ParameterRPT_Invoice = objReportQuery.Report_ReceiptNote_GetInvoice(_Document_Index)
                    ParameterRPT_Time_InGate = objReportQuery.GetTime_InGate_Report(_Document_Index, 0)
                    ParameterRPT_Time_OutGate = objReportQuery.GetTime_OutGate_Report(_Document_Index, 0)
                    ParameterRPT_Time_StartLoad = objReportQuery.GetTime_StartLoad_Report(_Document_Index, 0)
                    ParameterRPT_Time_FinishLoad = objReportQuery.GetTime_FinistLoad_Report(_Document_Index, 0)
                    ParameterRPT_Transport_From = objReportQuery.GetTransport_From_Report(_Document_Index, 0)
                    ParameterRPT_Transport_To = objReportQuery.GetTransport_To_Report(_Document_Index, 0)
                    ParameterRPT_Driver_Name = objReportQuery.GetDriver_Name_Report(_Document_Index, 0)
                    ParameterRPT_Container_No = objReportQuery.GetContainer_No_Report(_Document_Index, 0)
                    ParameterRPT_Vehicle_No = objReportQuery.GetVehicle_No_Report(_Document_Index, 0)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("strInvoice_In", ParameterRPT_Invoice.ToString)
                    oCrystal.SetParameterValue("strTime_InGate", ParameterRPT_Time_InGate.ToString)
                    oCrystal.SetParameterValue("strTime_OutGate", ParameterRPT_Time_OutGate.ToString)
                    oCrystal.SetParameterValue("strTime_StartLoad", ParameterRPT_Time_StartLoad.ToString)
                    oCrystal.SetParameterValue("strTime_FinishLoad", ParameterRPT_Time_FinishLoad.ToString)
                    oCrystal.SetParameterValue("strTransport_From", ParameterRPT_Transport_From.ToString)
                    oCrystal.SetParameterValue("strTransport_To", ParameterRPT_Transport_To.ToString)
                    oCrystal.SetParameterValue("strDriver_Name", ParameterRPT_Driver_Name.ToString)
                    oCrystal.SetParameterValue("strVehicle_No", ParameterRPT_Vehicle_No.ToString)
                    oCrystal.SetParameterValue("strContainer_No", ParameterRPT_Container_No.ToString)
                    ' Passed as the number 1, not a string like the other parameters.
                    oCrystal.SetParameterValue("DateFormate", 1)


                    Me.CrystalReportViewer1.ReportSource = oCrystal

                Case "DELIVERY_NOTE_BOND"

                    Report_Name = "DELIVERY_NOTE_BOND"
                    mDS = objReportQuery.Report_DeliveryNote(_Document_Index)

                    ' The same header lookups as the receipt note. The parameter block below sets
                    ' the same time, transport, driver, vehicle and container fields, and the
                    ' DateFormate flag.
                    ParameterRPT_Invoice = objReportQuery.Report_ReceiptNote_GetInvoice(_Document_Index)
                    ParameterRPT_Time_InGate = objReportQuery.GetTime_InGate_Report(_Document_Index, 0)
                    ParameterRPT_Time_OutGate = objReportQuery.GetTime_OutGate_Report(_Document_Index, 0)
                    ParameterRPT_Time_StartLoad = objReportQuery.GetTime_StartLoad_Report(_Document_Index, 0)
                    ParameterRPT_Time_FinishLoad = objReportQuery.GetTime_FinistLoad_Report(_Document_Index, 0)
                    ParameterRPT_Transport_From = objReportQuery.GetTransport_From_Report(_Document_Index, 0)
                    ParameterRPT_Transport_To = objReportQuery.GetTransport_To_Report(_Document_Index, 0)
                    ParameterRPT_Driver_Name = objReportQuery.GetDriver_Name_Report(_Document_Index, 0)
                    ParameterRPT_Container_No = objReportQuery.GetContainer_No_Report(_Document_Index, 0)
                    ParameterRPT_Vehicle_No = objReportQuery.GetVehicle_No_Report(_Document_Index, 0)


                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("strTime_InGate", ParameterRPT_Time_InGate.ToString)
                    oCrystal.SetParameterValue("strTime_OutGate", ParameterRPT_Time_OutGate.ToString)
                    oCrystal.SetParameterValue("strTime_StartLoad", ParameterRPT_Time_StartLoad.ToString)
                    oCrystal.SetParameterValue("strTime_FinishLoad", ParameterRPT_Time_FinishLoad.ToString)
                    oCrystal.SetParameterValue("strTransport_From", ParameterRPT_Transport_From.ToString)
                    oCrystal.SetParameterValue("strTransport_To", ParameterRPT_Transport_To.ToString)
                    oCrystal.SetParameterValue("strDriver_Name", ParameterRPT_Driver_Name.ToString)
                    oCrystal.SetParameterValue("strVehicle_No", ParameterRPT_Vehicle_No.ToString)
                    oCrystal.SetParameterValue("strContainer_No", ParameterRPT_Container_No.ToString)
                    oCrystal.SetParameterValue("DateFormate", 1)


                    Me.CrystalReportViewer1.ReportSource = oCrystal


            End Select
            ' Skips disposal when no case ran, or when the same document object came back, so the
            ' document now bound to the viewer is never disposed here.
            If oPreviousReport IsNot Nothing AndAlso oPreviousReport IsNot oCrystal Then oPreviousReport.Dispose()


            ' Hides the viewer's group-tree panel. It runs even when no case matched.
            CrystalReportViewer1.DisplayGroupTree = False


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the viewer first so it no longer references the document while it is disposed.
    ''' </summary>
    Private Sub frmReportMain_Bond_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.CrystalReportViewer1.ReportSource = Nothing
        If oCrystal IsNot Nothing Then
            oCrystal.Dispose()
        End If
    End Sub

End Class
