' LoadControl and LoadReport share the report named by _Report_Name and the filter list in
' oCollReport_Control. LoadControl reads that report's Control elements from the XML file, creates
' each filter control from its type name, stacks the controls in the upper panel and records each
' control's parameter mappings. LoadReport reads the stored procedure and report file for the same
' report, runs the procedure and binds its rows to the report. It then sets report parameters
' through the mappings LoadControl recorded. If LoadControl has not run for the current report,
' those mappings are empty or belong to another report.
Imports WMS_STD_REPORT_Design
Imports System.Xml

''' <summary>
''' The report side of frmMainReport: the filter controls of the chosen report (LoadControl) and the
''' report itself (LoadReport), both described in XMLReport_Config.xml beside the program:
''' Report_Configuration/&lt;report name&gt; holds StoreProc_Name, Report_File and one Control element per
''' filter (Control_Name, Control_Type, and Parameter elements with Control_Name_Parameter,
''' StoreProc_Parameter_Name, Report_Parameter_Name).
''' </summary>
Partial Public Class frmMainReport

    ''' <summary>
    ''' Places the filter controls of _Report_Name above the viewer and remembers them with their
    ''' parameters in oCollReport_Control.
    ''' </summary>
    Private Sub LoadControl()
        Me.InitializeComponent_ButtomPrint()
        ' Clearing first keeps mappings from a previously chosen report out of LoadReport.
        oCollReport_Control.Clear()
        _isStore_Paramerter = False
        _isReport_Paramerter = False

        Dim doc As New XmlDocument
        doc.Load(Directory_Report_XML_Control)
        ' Controls stack downward from y = 50 with a 3-pixel gap. For example, two controls 40
        ' high leave y = 50 + 43 + 43 = 136, which then becomes the splitter distance.
        Dim y As Integer = 50
        ' A report with no Control elements adds nothing and leaves y at 50.
        For Each nodeControl As XmlNode In doc.SelectNodes("Report_Configuration/" & _Report_Name & "/Control")
            Dim oControlReport As New config_ReportUserControl
            oControlReport.Control_Name = ReadNode(nodeControl, "Control_Name")
            oControlReport.Control_Type = ReadNode(nodeControl, "Control_Type")

            ' The type is looked up case-insensitively in the assembly that holds
            ' config_ReportUserControl. Passing False makes an unknown name return Nothing, so the
            ' clearer exception below is thrown instead.
            Dim oType As Type = GetType(config_ReportUserControl).Assembly.GetType("WMS_STD_REPORT_Design." & oControlReport.Control_Type, False, True)
            If oType Is Nothing Then
                Throw New Exception("Control_Type " & oControlReport.Control_Type & " is not a report control.")
            End If
            ' The type needs a public parameterless constructor and must derive from Control, or
            ' this line throws.
            Dim oControl As Control = CType(Activator.CreateInstance(oType), Control)
            oControl.Name = oControlReport.Control_Name
            oControl.Location = New Point(3, y)
            y += oControl.Height + 3
            SplitContainer2.Panel1.Controls.Add(oControl)

            For Each nodeParameter As XmlNode In nodeControl.SelectNodes("Parameter")
                Dim oParameter As New config_ReportUserControl_Parameter_Control
                ' userControl_Name holds the control's type and Control_Name holds its name on the
                ' form.
                oParameter.userControl_Name = oControlReport.Control_Type
                oParameter.Control_Name = oControlReport.Control_Name
                oParameter.Control_Name_Parameter = ReadNode(nodeParameter, "Control_Name_Parameter")
                oParameter.StoreProc_Parameter_Name = ReadNode(nodeParameter, "StoreProc_Parameter_Name")
                oParameter.Report_Parameter_Name = ReadNode(nodeParameter, "Report_Parameter_Name")
                ' The two flags become True if any parameter of any filter names a
                ' stored-procedure or report parameter.
                If oParameter.StoreProc_Parameter_Name <> "" Then _isStore_Paramerter = True
                If oParameter.Report_Parameter_Name <> "" Then _isReport_Paramerter = True
                oControlReport.StoreProc_Parameter.Add(oParameter)
            Next
            oCollReport_Control.Add(oControlReport)
        Next
        SplitContainer2.SplitterDistance = y
    End Sub

    ''' <summary>
    ''' Returns "" both for a missing child element and for a blank one, so callers cannot tell them
    ''' apart.
    ''' </summary>
    Private Function ReadNode(ByVal poNode As XmlNode, ByVal pName As String) As String
        Dim oNode As XmlNode = poNode.SelectSingleNode(pName)
        If oNode Is Nothing Then Return ""
        Return oNode.InnerText.Trim
    End Function

    ''' <summary>
    ''' Runs the report's stored procedure, with the given parameters unless pNoParameter, and
    ''' shows its rows in the report layout. Report parameters take the value sent to the
    ''' stored-procedure parameter of the same filter.
    ''' </summary>
    Private Sub LoadReport(ByVal pNoParameter As Boolean, ByVal pParameters As List(Of Store_Proc_Parameter))
        If Not Me.Controls.Contains(SplitContainer1) Then
            Me.InitializeComponent_Control()
            Me.InitializeComponent_ButtomPrint()
        End If

        Dim oStoreProc_Name As String = ReadXML(Directory_Report_XML_Control, "Report_Configuration/" & _Report_Name & "/StoreProc_Name")
        Dim oReport_File As String = ReadXML(Directory_Report_XML_Control, "Report_Configuration/" & _Report_Name & "/Report_File")
        ' Only the procedure name is checked. A missing Report_File surfaces later, when the
        ' report is loaded.
        If oStoreProc_Name = "" Then
            Throw New Exception("Report " & _Report_Name & " is not in " & Directory_Report_XML_Control)
        End If

        Dim oDB As New DBType_SQLServer
        oDB.SetSQLString = oStoreProc_Name
        oDB.SetCommandType = DBType_SQLServer.enuCommandType.StoredProcedure
        oDB.SQLServerCommand.Parameters.Clear()
        If pNoParameter = False AndAlso pParameters IsNot Nothing Then
            For Each oParameter As Store_Proc_Parameter In pParameters
                ' A Nothing value is sent as DBNull, which gives a SQL NULL parameter.
                oDB.SQLServerCommand.Parameters.AddWithValue(oParameter.Parameter, IIf(oParameter.Parameter_Value Is Nothing, DBNull.Value, oParameter.Parameter_Value))
            Next
        End If
        oDB.EXEC_DataAdapter()

        Dim oReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Report_File is a path relative to the program's directory.
        oReport.Load(My.Application.Info.DirectoryPath & "\" & oReport_File)
        oReport.SetDataSource(oDB.GetDataTable)
        If pNoParameter = False AndAlso pParameters IsNot Nothing Then
            For Each oControlReport As config_ReportUserControl In oCollReport_Control
                For Each oParameter As config_ReportUserControl_Parameter_Control In oControlReport.StoreProc_Parameter
                    If oParameter.Report_Parameter_Name = "" Then Continue For
                    ' Values are matched by stored-procedure parameter name. If several entries
                    ' match, the last one wins. With no match, the report parameter is not set
                    ' here.
                    For Each oValue As Store_Proc_Parameter In pParameters
                        If oValue.Parameter = oParameter.StoreProc_Parameter_Name Then
                            oReport.SetParameterValue(oParameter.Report_Parameter_Name, oValue.Parameter_Value)
                        End If
                    Next
                Next
            Next
        End If
        Me.CrystalReportViewer1.ReportSource = oReport
    End Sub

End Class
