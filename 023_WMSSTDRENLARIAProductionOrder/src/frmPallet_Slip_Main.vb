' Declares the state of a Windows Forms screen built around a production order TAG grid with a
' selection checkbox column, plant, machinery, shift and line pickers, a barcode entry box and
' several print and confirm buttons. Besides the designer control fields, it holds printing state:
' a barcode printer name read from application settings, BarTender application and format handles,
' a report name and a PrintDocument. Two Win32 imports let the form write a profile string and
' broadcast a settings-change message. The constructor only builds the designer layout, and
' Dispose releases the designer component container before the base form is torn down.
#Region "Imports"

Imports System
Imports System.Runtime.InteropServices
Imports BarTender
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_Master_Datalayer
Imports System.Configuration
Imports BarcodeNETWindows
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports Microsoft.VisualBasic
Imports system.Drawing.Printing
Imports WMS_STD_INB_Receive_Datalayer

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPallet_Slip_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnprint_pallet As System.Windows.Forms.Button
    Friend WithEvents btnPalletQC As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRef As System.Windows.Forms.TextBox
    Friend WithEvents btnResetPrint As System.Windows.Forms.Button
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents grdProductionOrderTAG As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbPrint As System.Windows.Forms.ComboBox
    Friend WithEvents cboPlant As System.Windows.Forms.ComboBox
    Friend WithEvents cboMachinery As System.Windows.Forms.ComboBox
    Friend WithEvents cboShift As System.Windows.Forms.ComboBox
    Friend WithEvents rdbLine As System.Windows.Forms.RadioButton
    Friend WithEvents cboLine As System.Windows.Forms.ComboBox
    Friend WithEvents txtBarcodeForSelect As System.Windows.Forms.TextBox
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_TAG_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Location_Alias_Line As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Print_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TAG_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TAG_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_sku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ProductLine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Machinery_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Line_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Plant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Shift As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_QtyBaseUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Supplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OrderStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PO_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_JobNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_No3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CCR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Suggest_Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PurchaseOrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Read from the appSettings key "Printer_Barcode_Name" while the instance is constructed; the
    ''' value is Nothing when that key is absent. Field initializers run before the body of New, so
    ''' the name is already set when InitializeComponent runs.
    ''' </summary>
    Private _Printer_Barcode_Name As String = ConfigurationSettings.AppSettings("Printer_Barcode_Name")
    Dim DEFAULT_ViewTagBarcode As String = ""
    ''' <summary>
    ''' Both BarTender handles start as Nothing, and nothing in this class assigns them. Any code
    ''' that prints through them must create or open them first.
    ''' </summary>
    Dim btApp As BarTender.ApplicationClass
    Dim btFormat As BarTender.Format
    Dim _chkCounter As Integer = 0
    ''' <summary>
    ''' Public, so the code that opens this form can set the operation mode before showing it. Like
    ''' _SaveType below, it keeps its default (zero for an enum) until someone assigns it.
    ''' </summary>
    Public objStatus As enuOperation_Type
    Private _DocumentPlan_No As String = ""
    Private _DocumentPlan_Index As String = ""
    Private _Ref As String
    Private _OrderItem_Id As String
    Private _ProductionOrder_Index As String
    Private _ProductionOrderTAG_Index As String
    Public _SaveType As Integer = 0
    Private _LocationID As String
    Private _DEFAULT_AUTO_TAG As enmGenTag_Type
    Private _ReportName As String = ""
    ''' <summary>
    ''' The ANSI entry point is used, so lparam is marshaled as an ANSI string. That suits the
    ''' section-name argument that WM_WININICHANGE expects.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByVal lparam As String) As Long
    ''' <summary>
    ''' Writes a key under a section of the Windows initialization profile (win.ini). It is commonly
    ''' paired with the broadcast below so that running programs notice the change.
    ''' </summary>
    Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" (ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Long

    ''' <summary>
    ''' Sending WM_WININICHANGE to HWND_BROADCAST delivers the message to every top-level window,
    ''' telling them that profile settings have changed.
    ''' </summary>
    Private Const HWND_BROADCAST As Long = &HFFFF&
    Private Const WM_WININICHANGE As Long = &H1A
    ''' <summary>
    ''' Created together with the form, so it is never Nothing. WithEvents lets methods bind to its
    ''' print events through Handles clauses.
    ''' </summary>
    Private WithEvents docToPrint As New System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' InitializeComponent must run before any control field is used; until then every WithEvents
    ''' control above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' components are released only then. components stays Nothing when the designer added no
        ' non-visual components, which is why it is checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs last, after owned components are released, and it disposes the child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
