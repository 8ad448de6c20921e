''' <summary>
''' A viewer form that builds the pallet-tag report on load when Report_Id is PALLET_TAG. It fetches
''' rows filtered by StrWhere from the production-order data layer and writes a barcode bitmap for
''' each tag number. It then reads that bitmap file from the startup folder back into a new PICTURE
''' byte column. Finally it binds the filled DataSet to the Crystal viewer through config_Report.
''' Report_Id and StrWhere must be set before the form is shown. Any other Report_Id leaves the
''' viewer without a source. Load errors are shown through the shared language message helper and
''' are not rethrown.
''' </summary>
Public Class frmPalletSlip

#Region "  --- Report Properties --- "

#Region "Private Variables"
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _Report_Id As String
    Private _Document_Index As String

    ''' <summary>
    ''' Starts as an empty string and goes unchanged to Get_Data_Print_Pallet_Tag.
    ''' </summary>
    Private _strWhere As String = ""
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

    'used for binding to a datatable or grid
    Public ReadOnly Property DataTable() As Data.DataTable
        Get
            Return _dataTable
        End Get
    End Property

    'used for totals/aggregates
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property StrWhere() As String
        Get
            Return _strWhere
        End Get
        Set(ByVal Value As String)
            _strWhere = Value
        End Set
    End Property
#End Region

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
    Private oconfig_Report As New WMS_STD_Master.config_Report
    Private mDS As DataSet
    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""


    Private Sub frmReportViewerMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The ToUpper call makes the match case-insensitive, so "pallet_tag" also matches. If
            ' Report_Id was never set, ToUpper throws, and the Catch below shows the message.
            Select Case _Report_Id.ToUpper
                Case "PALLET_TAG"
                    Dim objReportLoad As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.clsPrintBarcode
                    Dim dt As New DataTable
                    Dim dt2 As New DataTable
                    Dim bmp As New Barcode
                    dt = objReportLoad.Get_Data_Print_Pallet_Tag(_strWhere)
                    ' The column is added after the fetch so that each returned row can be given
                    ' its image. It holds Byte() because the report reads the barcode as binary
                    ' image data.
                    dt.Columns.Add("PICTURE", GetType(Byte()))
                    For Each dr As DataRow In dt.Rows
                        bmp.GenBarcode(dr.Item("ProductionOrderTAG_No").ToString)
                        ' This reads back the file GenBarcode just made, named after the tag
                        ' number. For example, tag PT001 becomes StartupPath\PT001.bmp. Generating
                        ' must come first, or the open fails because the file does not exist.
                        dr("PICTURE") = ConvertFilePathToByte(Application.StartupPath & "\" & dr.Item("ProductionOrderTAG_No").ToString & ".bmp")
                    Next
                    Dim dsReport As New DataSet

                    dt2.TableName = "VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG"
                    dsReport.DataSetName = "dsPalletTag"
                    ' The table keeps the name the data layer gave it.
                    dsReport.Tables.Add(dt)
                    ' The report key REPORT_PALLET_TAG and the filled DataSet go to config_Report,
                    ' which returns the document shown in the viewer.
                    CrystalReportViewer1.ReportSource = oconfig_Report.GetReportInfo("REPORT_PALLET_TAG", dsReport)
            End Select
            ' Reached for every Report_Id, but only when nothing above has thrown.
            Me.CrystalReportViewer1.DisplayGroupTree = False
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a whole file into a byte array. It opens with FileMode.Open, so a missing path throws
    ''' FileNotFoundException to the caller.
    ''' </summary>
    Public Function ConvertFilePathToByte(ByVal pstrPath As String) As Byte()
        Dim fs As New System.IO.FileStream(pstrPath, IO.FileMode.Open)
        Dim picSize As Integer = Convert.ToInt32(fs.Length)
        Dim br As New System.IO.BinaryReader(fs)
        Dim picBin As Byte() = New Byte(picSize) {}
        Try
            ' ReadBytes is given the stream length, so the whole file is read in one call.
            picBin = br.ReadBytes(br.BaseStream.Length)
            fs.Close()
            br.Close()
            Return picBin
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
