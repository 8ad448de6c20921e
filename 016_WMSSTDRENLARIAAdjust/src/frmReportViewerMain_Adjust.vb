' This form shows or prints a Crystal report chosen by Report_Name. The caller sets Report_Name,
' Document_Index and IsPreview before the form loads. On load, some branches query a DataSet
' through Loading_Report_Adjust, bind it into a report document and hand it to the viewer. Other
' branches only set paper options and, when not previewing, print at once and close the form.
' Closing releases the report documents, and Escape closes the form.
Imports System.IO
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master

Public Class frmReportViewerMain_Adjust
#Region " Member "
    ''' <summary>
    ''' Set through the properties below before the form is shown, because the Load handler reads
    ''' them once to choose the report and its data.
    ''' </summary>
    Private _Report_Id As String
    Private _Document_Index As String
    Private _Document_No As String
    Private _Condition_Index As String
    Private _Condition_Order As String = ""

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

    Private _Report_Name As String = ""
    Private _IsPreview As Boolean = True
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Query helper for this form instance; each data branch passes it _Document_Index to build the
    ''' DataSet for the report.
    ''' </summary>
    Private objReportQuery As New Loading_Report_Adjust()
    Private mDS As DataSet
    'SOLRITIX
    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
    Public Customer_Name As String = ""
    ''' <summary>
    ''' Starts as an empty document. The GENXP and SOLRITIX861 branches replace it with the document
    ''' built by oconfig_Report. The print-option branches work on whatever document it holds when
    ''' the form loads.
    ''' </summary>
    Public oCrystal As New ReportDocument
    Dim oconfig_Report As New config_Report_Adjust
    Public Image_Path As String = ""


#End Region

#Region " Properties "

    ''' <summary>
    ''' Defaults to True. In the RECEIVED_CARGO and picking-list branches, False makes the form
    ''' print straight away and close instead of staying open as a viewer.
    ''' </summary>
    Public Property IsPreview() As Boolean
        Get
            Return (_IsPreview)
        End Get
        Set(ByVal Value As Boolean)
            _IsPreview = Value
        End Set
    End Property

    Public Property Report_Name() As String
        Get
            Return (_Report_Name)
        End Get
        Set(ByVal Value As String)
            _Report_Name = Value
        End Set
    End Property

    Public Property Report_Id() As String
        Get
            Return (_Report_Id)
        End Get
        Set(ByVal Value As String)
            _Report_Id = Value
        End Set
    End Property
    Public Property Document_Index() As String
        Get
            Return (_Document_Index)
        End Get
        Set(ByVal Value As String)
            _Document_Index = Value
        End Set
    End Property
    Public Property Document_No() As String
        Get
            Return (_Document_No)
        End Get
        Set(ByVal Value As String)
            _Document_No = Value
        End Set
    End Property
    Public Property Condition_Index() As String
        Get
            Return (_Condition_Index)
        End Get
        Set(ByVal Value As String)
            _Condition_Index = Value
        End Set
    End Property
    Public Property Condition_Order() As String
        Get
            Return (_Condition_Order)
        End Get
        Set(ByVal Value As String)
            _Condition_Order = Value
        End Set
    End Property

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return (_dataTable)
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return (_scalarOutput)
        End Get
    End Property
#End Region

#Region " Method "

    Private Sub frmReportViewerMain_TM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The Select matches on the upper-cased name, so "genxp" matches "GENXP". A name set
            ' to Nothing makes ToUpper throw, and the Catch then shows the message.
            Dim objRPTCheckStock As rptCheckStock
            'Preview ไม่ผ่าน Format
            Select Case _Report_Name.ToUpper
                Case Is = "RECEIVED_CARGO" ' ใบรับบนรถ
                    ' Both paths set the same default paper size and landscape orientation; only
                    ' the non-preview path prints. The three picking-list branches below follow
                    ' the same pattern.
                    If _IsPreview = True Then
                        oCrystal.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                        oCrystal.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    Else
                        oCrystal.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                        oCrystal.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                        CrystalReportViewer1.DisplayGroupTree = False
                        CrystalReportViewer1.PrintReport()
                        ' Closing from inside Load means the viewer is never left on screen after
                        ' a direct print. FormClosed still runs and disposes the documents.
                        Me.Close()
                    End If
                Case "GENXP"
                    mDS = objReportQuery.Report_GENXP(_Document_Index)
                    ' GetReportInfo gets the report name and the queried DataSet and returns the
                    ' document that replaces the one held in oCrystal.
                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    ' The report definition must declare a parameter called User_Name. If it does
                    ' not, this call throws and the error message is shown.
                    oCrystal.SetParameterValue("User_Name", W_Module.WV_UserName)
                    CrystalReportViewer1.ReportSource = oCrystal
                Case "SOLRITIX861"
                    mDS = objReportQuery.Report_861(_Document_Index)
                    oCrystal = oconfig_Report.GetReportInfo(Report_Name, mDS)
                    oCrystal.SetParameterValue("User_Name", W_Module.WV_UserName)
                    CrystalReportViewer1.ReportSource = oCrystal
                ' This branch does nothing, so the viewer is left with no report source.
                Case "SOLRITIX_RECIVED"
                Case "PICKINGLISTSUM"
                    If _IsPreview = True Then
                        oCrystal.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                        oCrystal.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    Else
                        oCrystal.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                        oCrystal.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                        CrystalReportViewer1.DisplayGroupTree = False
                        CrystalReportViewer1.PrintReport()
                        Me.Close()
                    End If
                Case "PICKINGLISTSUMEPSON"
                    If _IsPreview = True Then
                        oCrystal.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                        oCrystal.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    Else
                        oCrystal.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                        oCrystal.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                        CrystalReportViewer1.DisplayGroupTree = False
                        CrystalReportViewer1.PrintReport()
                        Me.Close()
                    End If
                Case "PICKINGLIST"
                    If _IsPreview = True Then
                        oCrystal.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                        oCrystal.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    Else
                        oCrystal.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                        oCrystal.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                        CrystalReportViewer1.DisplayGroupTree = False
                        CrystalReportViewer1.PrintReport()
                        Me.Close()
                    End If
                ' Uses the rptCheckStock report class bound directly to its DataSet rather than
                ' going through oconfig_Report, so oCrystal is left unchanged here.
                Case "RPTCHECKSTOCK"
                    objRPTCheckStock = New rptCheckStock
                    mDS = objReportQuery.Report_rptCheckStock(_Document_Index)
                    objRPTCheckStock.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = objRPTCheckStock
            End Select

            ' Runs after whichever branch matched. It also runs when no case matches, which leaves
            ' an empty viewer.
            CrystalReportViewer1.DisplayGroupTree = False

        Catch ex As Exception
            ' Any failure while querying or binding is only reported to the user; the form stays
            ' open.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a whole file into memory and returns its bytes. If the file does not exist or cannot
    ''' be opened, the FileStream constructor throws before the Try is reached.
    ''' </summary>
    Function ConvertFilePathToByte(ByVal pstrPath As String) As Byte()
        Dim fs As New FileStream( _
                 pstrPath, _
                 FileMode.Open _
                 )

        Dim FileSize As Int32
        FileSize = Convert.ToInt32(fs.Length)
        Dim br As New BinaryReader(fs)
        ' This array has FileSize + 1 elements, but it is replaced by the array from ReadBytes.
        ' The returned length therefore equals the stream length, for example 2048 bytes for a
        ' 2048-byte file.
        Dim ImageData(FileSize) As Byte

        Try
            ImageData = br.ReadBytes(CInt(br.BaseStream.Length))
            fs.Close()
            br.Close()
            Return ImageData
        Catch ex As Exception
            ' Rethrows to the caller, which must handle errors from reading the file.
            Throw (ex)
        End Try
    End Function

    Private Sub frmReportViewerMain_SOLRITIX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only Escape is handled; every other key is ignored.
            If (e.KeyCode = Keys.Escape) Then
                Me.Close()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmReportViewerMain_Adjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' TryCast yields Nothing when the viewer holds no source or a source that is not a
        ' ReportDocument, so only report documents are disposed here.
        Dim rpt As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        ' The viewer's reference is cleared before disposal, so it no longer points to a disposed
        ' report.
        CrystalReportViewer1.ReportSource = Nothing
        ' The identity check skips the viewer's report when it is the same object as oCrystal. In
        ' the GENXP and SOLRITIX861 branches they are the same, and this check prevents a second
        ' Dispose on that object.
        If rpt IsNot Nothing AndAlso rpt IsNot oCrystal Then
            rpt.Dispose()
        End If
        If oCrystal IsNot Nothing Then
            oCrystal.Dispose()
        End If
    End Sub
#End Region


End Class
