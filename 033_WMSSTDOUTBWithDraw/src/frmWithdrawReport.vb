''' <summary>
''' Holds the report name, document index and report id that a caller sets, plus two read-only
''' outputs; its Load handler only switches the form's displayed language to English through the
''' shared language helper.
''' </summary>
Public Class frmWithdrawReport
    'property
    Private _Report_Name As String = ""
    Private _Document_Index As String
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
    Public ParameterRPT_5 As String = ""
    

    Private objReportQuery As New Loading_Report_Withdraw
    Private mDS As DataSet
    Public ParameterCusName As String = ""
    Private _Report_Id As Integer

    Private Sub frmWithdrawReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        '--------------------------------Change Language----------------------------------------------
        Dim odlg As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.English)
        ' The language is fixed to English here rather than taken from a setting.
        odlg.SwitchLanguage(Me, -10)
    End Sub

    Property Report_Name() As String
        Get
            Return Me._Report_Name
        End Get
        Set(ByVal Value As String)
            Me._Report_Name = Value
        End Set
    End Property


    Property Document_Index() As String
        Get
            Return Me._Document_Index
        End Get
        Set(ByVal Value As String)
            Me._Document_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the same table instance each time, so a caller that changes it changes the form's
    ''' table.
    ''' </summary>
    ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property

    ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' Kept as an Integer, so a value set here must be numeric text or the conversion throws;
    ''' reading returns it as text.
    ''' </summary>
    Property Report_Id() As String
        Get
            Return Me._Report_Id
        End Get
        Set(ByVal Value As String)
            Me._Report_Id = Value
        End Set
    End Property

End Class
