' A report window whose caller sets its public properties before showing it, because Load reads
' them only once. On load it builds the paths of two XML files in the application folder. It then
' either loads the named report at once or builds the control area instead. It also fills the tree
' view if asked. The viewer, tree view, split panels and buttons are created by field
' initializers, not by InitializeComponent.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer


Imports WMS_STD_REPORT_Design

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Xml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainReport
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the component list throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'frmMainReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 746)
        Me.Name = "frmMainReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DALROVEL WMS. Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Private _Report_Master As Boolean = False
    Public Property Report_Master() As Boolean
        Get
            Return _Report_Master
        End Get
        Set(ByVal value As Boolean)
            _Report_Master = value
        End Set
    End Property
    ''' <summary>
    ''' Empty by default, which makes Load build the control area instead of loading a report.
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
    Private _Report_Condition As String = ""
    Public Property Report_Condition() As String
        Get
            Return _Report_Condition
        End Get
        Set(ByVal value As String)
            _Report_Condition = value
        End Set
    End Property

    ''' <summary>
    ''' When True, Load calls LoadTreeView after either branch has run.
    ''' </summary>
    Private _DisplayTreeView As Boolean = False
    Public Property DisplayTreeView() As Boolean
        Get
            Return _DisplayTreeView
        End Get
        Set(ByVal value As Boolean)
            _DisplayTreeView = value
        End Set
    End Property

    ''' <summary>
    ''' Both paths stay empty until Load fills them.
    ''' </summary>
    Private Directory_Report_XML_Tree As String = ""
    Private Directory_Report_XML_Control As String = ""

    Private Sub frmMainReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Load XML
            Directory_Report_XML_Control = My.Application.Info.DirectoryPath
            ' The file name is appended to the application folder with a backslash, so a folder of
            ' C:\App gives C:\App\XMLReport_Config.xml.
            Directory_Report_XML_Control &= "\XMLReport_Config.xml"

            Directory_Report_XML_Tree = My.Application.Info.DirectoryPath
            Directory_Report_XML_Tree &= "\XMLReport_Main.xml"

            'Form Open ByWho
            If _Report_Name <> "" Then
                ' A report name was supplied, so the report is loaded straight away.
                Me.LoadReport(True, Nothing)
            Else
                Me.InitializeComponent_Control()
            End If

            If _DisplayTreeView = True Then
                Me.LoadTreeView()
            End If

            Exit Sub
        Catch ex As Exception
            ' Any failure during loading is shown through W_Language.W_MSG_Error rather than being
            ' thrown out of Load.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private _isStore_Paramerter As Boolean = False
    Private _isReport_Paramerter As Boolean = False

    ''' <summary>
    ''' Starts empty and lives as long as the form.
    ''' </summary>
    Private oCollReport_Control As New List(Of WMS_STD_REPORT_Design.config_ReportUserControl)

    Private btnPrintReport As New System.Windows.Forms.Button
    Private btnPrintReport_FullScreen As New System.Windows.Forms.Button
    Private CrystalReportViewer1 As New CrystalDecisions.Windows.Forms.CrystalReportViewer
    Private TreeView1 As New System.Windows.Forms.TreeView
    Private SplitContainer1 As New System.Windows.Forms.SplitContainer
    Private SplitContainer2 As New System.Windows.Forms.SplitContainer

End Class
