' Holds the ASN form's shared state (save mode, grid-click flag, selected PO, SKU and product
' values, and the index keys of the ASN and its related customer, supplier, carrier and department
' records), along with the constructor that builds the designer controls and the Dispose override
' that releases them.
Imports WMS_STD_Master
Imports WMS_STD_Master.cDatalayer
Imports WMS_STD_INB_ASN.cDatalayer
Imports WMS_STD_INB_Receive
Imports WMS_STD_CONFIGURATION

Imports WMS_STD_INB_Report
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmASN
    Inherits System.Windows.Forms.Form

#Region "Public Properties"
    Public SaveType As Integer = 0
    Public DataGridClick As Boolean = False
    Public poNo As String = ""
    Public skuid As String = ""
    Public TypeProduct As String = ""
    Public NumPro As String = ""
#End Region
#Region "Private Properties"
    Public _ReceiveType As Integer = 0
    Public Location_Alias As String = ""
    Public chkType As Integer = 0
    Dim Counter As Integer = 0
    Private _Multiply_Item_Seq As Double = 10
    Private _Department_Index As String = ""
    Private _Carrier_Index As String = ""
    Private _Customer_Shipping_Location_Index As String = ""
    Private _Customer_EDI As String = ""
    Private _Supplier_Index As String = ""
    Private _Customer_Shipping_Index As String = ""
    Private _Customer_Receive_Location_Index As String = ""
    Private _Customer_Index As String = ""
    Private _status As String = ""
    Private _AdvanceShipNotice_Index As String = ""
    Private _AdvanceShipNotice_No As String = ""
    Private _AdvanceShipNoticeStatus As Boolean = False
#End Region

    ''' <summary>
    ''' This builds the designer-generated controls, so any code that touches a control must run
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, so it is checked first; disposing is False when
        ' called from the finalizer, where managed objects must be left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form dispose runs in both cases so its own resources are still released.
        MyBase.Dispose(disposing)
    End Sub
End Class
