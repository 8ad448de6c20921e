' Shows a tag listing in a Crystal Reports viewer. The caller passes a filter as the StringWhere
' text. On Load the form adds a descending tag_no ordering, hands the text to
' tb_TAG.getRptView_Tag and binds the returned DataSet to an rptTAG_Report. The TAG_No_Start and
' TAG_NO_End properties only store values. Load does not read them.
Imports WMS_SM_Formula.W_Language

Public Class frmTAG_Report
    Inherits System.Windows.Forms.Form

    Private _TAG_No_Start As String
    Private _TAG_NO_End As String
    Private _StringWhere As String

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Public Property StringWhere() As String
        Get
            Return _StringWhere
        End Get
        Set(ByVal Value As String)
            _StringWhere = Value
        End Set
    End Property

    Public Property TAG_NO_End() As String
        Get
            Return _TAG_NO_End
        End Get
        Set(ByVal Value As String)
            _TAG_NO_End = Value
        End Set
    End Property

    Public Property TAG_No_Start() As String
        Get
            Return _TAG_No_Start
        End Get
        Set(ByVal Value As String)
            _TAG_No_Start = Value
        End Set
    End Property

    Private Sub frmTAG_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim rptTAG As New rptTAG_Report
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim objTag As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)

        '//+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Try

            ' The ordering is appended to the property itself, so StringWhere must end where an
            ' ORDER BY clause can follow. A Nothing value becomes just the ordering text, because
            ' VB string concatenation treats Nothing as empty.
            StringWhere = StringWhere + "  order by tag_no desc "

            ds = objTag.getRptView_Tag(StringWhere)
            rptTAG.SetDataSource(ds)
            Me.CrystalReportViewer1.ReportSource = rptTAG
            Me.CrystalReportViewer1.Refresh()

        Catch ex As Exception
            ' Reports the full exception text, including the stack trace, rather than just the
            ' message.
            W_MSG_Error(ex.ToString)
        End Try

        '//+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    End Sub

End Class
