Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The report register (table config_Report): which layout file (Report_Path) a report name
''' prints, the view its rows come from (View_Name) and the DataSet / DataTable names the layout
''' expects. The print menus list a process's reports with GetListReportName, and GetReportInfo
''' builds the report document for one name.
''' </summary>
Public Class config_Report
    Inherits DBType_SQLServer

    Public Property Report_Name As String = ""
    Public Property Report_Group As String = ""
    Public Property Seq As Integer = 0
    Public Property DataSet_Name As String = ""
    Public Property DataTable_Name As String = ""
    Public Property View_Name As String = ""
    Public Property Report_Path As String = ""
    Public Property Description As String = ""
    Public Property Process_Id As Integer = 0
    Public Property IsVisible As Integer = 1

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return GetDataTable
        End Get
    End Property

    Private Sub Fill(ByVal pstrSQL As String)
        SetSQLString = pstrSQL
        SetCommandType = enuCommandType.Text
        EXEC_DataAdapter()
    End Sub

    Private Sub Execute(ByVal pstrSQL As String)
        SetSQLString = pstrSQL
        SetCommandType = enuCommandType.Text
        SetEXEC_TYPE = EXEC.NonQuery
        EXEC_Command()
    End Sub

    ''' <summary>All registered reports; pstrWhere is an AND clause on alias c.</summary>
    Public Sub GetDataConfigReport(ByVal pstrWhere As String)
        SQLServerCommand.Parameters.Clear()
        Fill("SELECT c.* FROM config_Report c WHERE 1=1 " & pstrWhere & " ORDER BY c.Report_Group, c.Seq")
    End Sub

    ''' <summary>The report of the given name.</summary>
    Public Sub GetDataConfigReport(ByVal pstrReport_Name As String, ByVal pstrWhere As String)
        SQLServerCommand.Parameters.Clear()
        SQLServerCommand.Parameters.AddWithValue("@Report_Name", pstrReport_Name)
        Fill("SELECT c.* FROM config_Report c WHERE c.Report_Name = @Report_Name " & pstrWhere)
    End Sub

    ''' <summary>The processes a report can belong to (Process_Id, Process_Name).</summary>
    Public Sub GetDatamsProcess()
        SQLServerCommand.Parameters.Clear()
        Fill("SELECT Process_Id, Process_Name FROM ms_Process ORDER BY Process_Id")
    End Sub

    ''' <summary>The visible reports of a process, in Seq order (Report_Name, Description).</summary>
    Public Sub GetListReportName(ByVal pProcess_Id As Object)
        SQLServerCommand.Parameters.Clear()
        SQLServerCommand.Parameters.AddWithValue("@Process_Id", pProcess_Id)
        Fill("SELECT Report_Name, Description, Report_Path FROM config_Report WHERE Process_Id = @Process_Id AND IsVisible = 1 ORDER BY Seq")
    End Sub

    Private Sub AddParameters()
        With SQLServerCommand.Parameters
            .Clear()
            .AddWithValue("@Report_Name", Report_Name)
            .AddWithValue("@Report_Group", Report_Group)
            .AddWithValue("@Seq", Seq)
            .AddWithValue("@DataSet_Name", DataSet_Name)
            .AddWithValue("@DataTable_Name", DataTable_Name)
            .AddWithValue("@View_Name", View_Name)
            .AddWithValue("@Report_Path", Report_Path)
            .AddWithValue("@Description", Description)
            .AddWithValue("@Process_Id", Process_Id)
            .AddWithValue("@IsVisible", IsVisible)
        End With
    End Sub

    Public Sub Insert()
        AddParameters()
        Execute("INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES (@Report_Name, @Report_Group, @Seq, @DataSet_Name, @DataTable_Name, @View_Name, @Report_Path, @Description, @Process_Id, @IsVisible)")
    End Sub

    ''' <summary>Updates the report of Report_Name; False when there is none.</summary>
    Public Function Update() As Boolean
        If Not Exists(Report_Name) Then Return False
        AddParameters()
        Execute("UPDATE config_Report SET Report_Group = @Report_Group, Seq = @Seq, DataSet_Name = @DataSet_Name, DataTable_Name = @DataTable_Name, View_Name = @View_Name, Report_Path = @Report_Path, Description = @Description, Process_Id = @Process_Id, IsVisible = @IsVisible WHERE Report_Name = @Report_Name")
        Return True
    End Function

    ''' <summary>Deletes the report of Report_Name; False when there was none.</summary>
    Public Function Delete() As Boolean
        If Not Exists(Report_Name) Then Return False
        SQLServerCommand.Parameters.Clear()
        SQLServerCommand.Parameters.AddWithValue("@Report_Name", Report_Name)
        Execute("DELETE FROM config_Report WHERE Report_Name = @Report_Name")
        Return True
    End Function

    Private Function Exists(ByVal pstrReport_Name As String) As Boolean
        GetDataConfigReport(pstrReport_Name, "")
        Return GetDataTable.Rows.Count > 0
    End Function

    ''' <summary>Rows of a SELECT statement the caller wrote.</summary>
    Public Function getTableFromReader(ByVal pstrSQL As String) As DataTable
        SQLServerCommand.Parameters.Clear()
        Fill(pstrSQL)
        Return GetDataTable
    End Function

    ''' <summary>The report of the given name, with the rows of its view.</summary>
    Public Function GetReportInfo(ByVal pstrReport_Name As String) As ReportDocument
        Return GetReportInfo(pstrReport_Name, "")
    End Function

    ''' <summary>The report of the given name, with the rows of its view that pstrWhere (an AND clause, or a whole SELECT) keeps.</summary>
    Public Function GetReportInfo(ByVal pstrReport_Name As String, ByVal pstrWhere As String) As ReportDocument
        Return GetReportInfo(pstrReport_Name, pstrWhere, Nothing)
    End Function

    ''' <summary>As above; pdtExtra (e.g. barcode images) goes into the report's DataSet beside the view's rows.</summary>
    Public Function GetReportInfo(ByVal pstrReport_Name As String, ByVal pstrWhere As String, ByVal pdtExtra As DataTable) As ReportDocument
        Dim drConfig As DataRow = LoadConfig(pstrReport_Name)
        Dim ds As New DataSet(drConfig("DataSet_Name").ToString)
        SQLServerCommand.Parameters.Clear()
        ' A caller that holds its whole SELECT over the view (019's invoice summary) passes it in place of the clause.
        Fill(If(pstrWhere.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase), pstrWhere, "SELECT * FROM " & drConfig("View_Name").ToString & " WHERE 1=1 " & pstrWhere))
        Dim dt As DataTable = GetDataTable
        dt.TableName = drConfig("DataTable_Name").ToString
        ds.Tables.Add(dt)
        If pdtExtra IsNot Nothing Then
            ds.Tables.Add(If(pdtExtra.DataSet Is Nothing, pdtExtra, pdtExtra.Copy))
        End If
        Return NewReport(drConfig, ds)
    End Function

    ''' <summary>The report of the given name, with data the caller already holds.</summary>
    Public Function GetReportInfo(ByVal pstrReport_Name As String, ByVal pDataSource As DataSet) As ReportDocument
        Return NewReport(LoadConfig(pstrReport_Name), pDataSource)
    End Function

    ''' <summary>The report of the given name, with a DataTable, or with the rows of a SELECT (String) read when the report is shown.</summary>
    Public Function GetReportInfo_ReportMaster(ByVal pstrReport_Name As String, ByVal pSource As Object) As ReportDocument
        Dim rows As Object = pSource
        If Not TypeOf pSource Is DataTable Then
            ' A caller's clause (" and ...", the audit log) keeps the rows of the report's view.
            Dim strSQL As String = CStr(pSource)
            If Not strSQL.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then strSQL = "SELECT * FROM " & LoadConfig(pstrReport_Name)("View_Name").ToString & " WHERE 1=1 " & strSQL
            ' The viewer makes the report before its case fills what the SELECT reads (sp_Gen_ABC_ValueReport).
            rows = New ShownRows(strSQL)
        End If
        Return NewReport(LoadConfig(pstrReport_Name), rows)
    End Function

    ''' <summary>The rows of a SELECT, read each time the report bound to them is shown or printed.</summary>
    Private Class ShownRows
        Implements System.ComponentModel.IListSource

        Private ReadOnly _strSQL As String

        Public Sub New(ByVal pstrSQL As String)
            _strSQL = pstrSQL
        End Sub

        Public ReadOnly Property ContainsListCollection As Boolean Implements System.ComponentModel.IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Function GetList() As IList Implements System.ComponentModel.IListSource.GetList
            Return New config_Report().getTableFromReader(_strSQL).DefaultView
        End Function
    End Class

    Private Function LoadConfig(ByVal pstrReport_Name As String) As DataRow
        GetDataConfigReport(pstrReport_Name, "")
        If GetDataTable.Rows.Count = 0 Then
            Throw New Exception("ไม่พบรายงาน " & pstrReport_Name & " ใน config_Report")
        End If
        Return GetDataTable.Rows(0)
    End Function

    Private Function NewReport(ByVal drConfig As DataRow, ByVal pDataSource As Object) As ReportDocument
        Dim oReport As New ReportDocument
        Dim strPath As String = drConfig("Report_Path").ToString
        ' A relative path is read from the report folder of the settings.
        If Not IO.Path.IsPathRooted(strPath) AndAlso WV_Report_Path <> "" Then strPath = IO.Path.Combine(WV_Report_Path, strPath)
        oReport.Load(strPath)
        oReport.SetDataSource(pDataSource)
        Return oReport
    End Function
End Class
