' Shows a transport report selected by Report_Id, compared after ToUpper so letter case in the id
' does not matter. Each known id fetches a DataSet from Loading_Report_TM, then gets a
' ReportDocument from config_Report.GetReportInfo by report name and that DataSet, fills its
' parameters and gives it to the viewer. oCrystal belongs to the form: it is disposed before each
' replacement and again when the form closes. Empty results close the form with an information
' message, and any exception is reported through W_Language.W_MSG_Error.
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_Master

''' <summary>
''' Shows a transport report chosen by Report_Id. The layout comes from
''' Loading_Report_ZENVERO.GetReportInfo by report name, and the data from Loading_Report_TM.
''' </summary>
Public Class frmReportViewerMain_TM

#Region "   Class member declarations"

    ''' <summary>
    ''' If left unset it is Nothing, so ToUpper in Load throws and the error ends up in the Catch
    ''' message.
    ''' </summary>
    Private _Report_Id As String
    Private _Document_Index As String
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

    Private _dataTable As New DataTable

    Private _scalarOutput As String

    Private objReportQuery As New Loading_Report_TM

    Private mDS As DataSet
    
#End Region
    ''' <summary>
    ''' ParameterRPT_1 fills date, ParameterRPT_2 fills Destination and ParameterRPT_3 goes to the
    ''' tracking query; Customer_Name fills the Customer_Name parameter.
    ''' </summary>
    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
    Public Customer_Name As String = ""
    ''' <summary>
    ''' Starts as an empty ReportDocument, so the Dispose calls in Load and FormClosed have an
    ''' object even before any report is loaded.
    ''' </summary>
    Public oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oconfig_Report As New WMS_STD_Master.config_Report
    ''' <summary>
    ''' Each matching case overwrites this before calling GetReportInfo, so the layout name
    ''' requested equals that case's label.
    ''' </summary>
    Dim Report_Name As String = "RECEIVE_BOND"


#Region "   Public Properties"
    '------------------------------------------------------------
    '   Class Properties
    '------------------------------------------------------------
    ''' <summary>
    ''' Identify which report from the .rpt file to display
    ''' </summary>
    Public Property Report_Id() As String
        Get
            Return _Report_Id
        End Get
        Set(ByVal Value As String)
            _Report_Id = Value
        End Set
    End Property

    ''' <summary>
    ''' Document_Index
    ''' </summary>
    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal Value As String)
            _Document_Index = Value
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
    Private Sub frmReportViewerMain_TM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' No id appears in both Select blocks, so at most one report is built per load.
            Select Case _Report_Id.ToUpper
                Case "TMSO_DELIVERYTRACKING"
                    Report_Name = "TMSO_DELIVERYTRACKING"
                    ' ParameterRPT_3 is the second query argument; delivery and manifest tracking
                    ' run the same query with the same parameters and differ only in the layout
                    ' name given to GetReportInfo.
                    mDS = objReportQuery.Report_TMSO_Tracking(_Document_Index, ParameterRPT_3)
                    If mDS.Tables("VIEW_RPT_TMSO_Tracking").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        ' Releases the previous document before the reference is replaced; after
                        ' this line oCrystal must be reassigned before any use.
                        oCrystal.Dispose()
                        oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                        oCrystal.SetParameterValue("date", ParameterRPT_1.ToString) ' สำหรับกำหนดค่า parameter
                        oCrystal.SetParameterValue("Destination", ParameterRPT_2.ToString) ' สำหรับกำหนดค่า parameter
                        oCrystal.SetParameterValue("Customer_Name", Customer_Name.ToString) ' สำหรับกำหนดค่า parameter
                        CrystalReportViewer1.ReportSource = oCrystal
                    End If

                Case "TMSO_SUMMARY"
                    Report_Name = "TMSO_SUMMARY"
                    mDS = objReportQuery.Report_TMSO_Summary(_Document_Index)
                    If mDS.Tables("VIEW_RPT_TMSO_Summary").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        oCrystal.Dispose()
                        oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                        CrystalReportViewer1.ReportSource = oCrystal
                    End If
            End Select

            ' A second, separate Select that runs after the first even when the first closed the
            ' form, but no id matches both.
            Select Case _Report_Id.ToUpper
                Case "TMSO_MANIFESTTRACKING"
                    Report_Name = "TMSO_MANIFESTTRACKING"
                    mDS = objReportQuery.Report_TMSO_Tracking(_Document_Index, ParameterRPT_3)
                    If mDS.Tables("VIEW_RPT_TMSO_Tracking").Rows.Count <= 0 Then
                        'No Record Found
                        W_Language.W_MSG_Information_ByIndex(300038)
                        Close()
                    Else
                        oCrystal.Dispose()
                        oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                        oCrystal.SetParameterValue("date", ParameterRPT_1.ToString) ' สำหรับกำหนดค่า parameter
                        oCrystal.SetParameterValue("Destination", ParameterRPT_2.ToString) ' สำหรับกำหนดค่า parameter
                        oCrystal.SetParameterValue("Customer_Name", Customer_Name.ToString) ' สำหรับกำหนดค่า parameter
                        CrystalReportViewer1.ReportSource = oCrystal
                    End If
            End Select

            ' Runs for every id, including ids that match nothing.
            CrystalReportViewer1.DisplayGroupTree = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Releases whichever ReportDocument oCrystal holds at close.
    ''' </summary>
    Private Sub frmReportViewerMain_TM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        oCrystal.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the whole file at pstrPath into a byte array through a BinaryReader.
    ''' </summary>
    Public Function ConvertFilePathToByte(ByVal pstrPath As String) As Byte()
        ' Opened outside the Try, so a missing file throws straight to the caller without reaching
        ' Finally.
        Dim Istm As System.IO.Stream = New System.IO.FileStream(pstrPath, System.IO.FileMode.Open)
        Try
            Dim lint_Lenght As Integer
            ' Convert.ToInt32 throws OverflowException for streams longer than Integer.MaxValue
            ' bytes.
            lint_Lenght = System.Convert.ToInt32(Istm.Length)
            Dim Ireader As New System.IO.BinaryReader(Istm)
            Dim larr_Data(lint_Lenght) As Byte

            ' ReadBytes returns a new array of the bytes read, which replaces the one allocated
            ' above.
            larr_Data = Ireader.ReadBytes(Ireader.BaseStream.Length)
            Istm.Close()  'close file
            Ireader.Close()
            Return larr_Data ' return เป็น file ผลลัพธ์ การ convert

        Catch ex As System.Exception

            Throw ex

        Finally
            ' Closes the stream on both success and error; closing an already closed FileStream
            ' does nothing.
            Istm.Close()
        End Try
    End Function


#End Region


End Class
