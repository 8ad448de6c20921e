' Holds the invoice form's shared state: public string fields for report parameters and the
' customer name, private members for save and edit modes, selected indexes and a memo table, and a
' config_Invoice object. The constructor builds the form, and Dispose frees its designer
' components.
Imports BelvaLia_Datalayer

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public ParameterRPT_0 As String = ""
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterRPT_3 As String = ""
    Public ParameterRPT_4 As String = ""
    Public ParameterRPT_5 As String = ""
    Public ParameterRPT_6 As String = ""
    Public ParameterCusName As String = ""
    Public ParameterSku As String = ""
    Public Customer_Name As String = ""

#Region " Members "
    Private ClMsg As New System.Windows.Forms.Message
    Private CheckDuplicate As Boolean = True
    Private tmpSelectCharge As Integer = 10
    Private _SaveType As Integer = 0
    Private _SaveType_OC As Integer = 0
    Private _EditType As Integer = 0
    Private _strResult As String = ""
    Private _Status As Integer = 0
    Private _iRow As Integer = 0
    Private _Customer_Index As String = ""
    Private _Customer_Shipping_Index As String = ""
    Private _dtSendMemo As New DataTable
    Private _DocumentType_Index As String = ""
    Private _Currency_Index As String = ""
    Private _PaymentMethod_Index As String = ""

    Public objConfig_Invoice As New config_Invoice
#End Region

    ''' <summary>
    ''' Only InitializeComponent runs here, so the designer controls exist before any other member
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is freed only on an explicit dispose; during finalization
        ' (disposing False) only base cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs on every call, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
