' This is the designer half of the stock-adjustment selection form. It declares the grid columns,
' printer and BarTender label handles, Win32 profile and broadcast imports, and fields for the
' adjustment being worked on. It also holds the constructor and the Dispose override. The
' constructor must run InitializeComponent before any of these controls exist. Dispose releases
' the designer's component container together with the base form.
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Imports WMS_STD_OUTB_WithDraw_Datalayer
Imports WMS_STD_RENLARIA_Report
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master_Datalayer
Imports BarTender
Imports WMS_STD_Master
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAdjust_Show_Select
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each field is one column of the adjustment grid. WithEvents lets handler methods attach to a
    ''' column with Handles clauses.
    ''' </summary>
    Friend WithEvents Col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SUM_QTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Count_1st As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DiffQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_QtyBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_QtyAdj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_BtnAdj As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Col_ItemStatus_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_User As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_timestamp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ERP_Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_AutoAdjustDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ItemStatus_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_LocationBalance_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Adjust_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_adjStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Str3 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' This is read once from the application's appSettings when the form is constructed. If the
    ''' key is absent, the field holds Nothing.
    ''' </summary>
    Dim _Printer_Barcode_Name As String = System.Configuration.ConfigurationSettings.AppSettings("Printer_Barcode_Name")
  Dim DEFAULT_ViewTagBarcode As String = ""
  ''' <summary>
  ''' These are BarTender automation handles, one for the application and one for a label format.
  ''' They stay Nothing until code assigns them.
  ''' </summary>
  Dim btApp As BarTender.ApplicationClass
  Dim btFormat As BarTender.Format
    ''' <summary>
    ''' WriteProfileString writes a key into a section of the Windows profile (win.ini). Sending
    ''' WM_WININICHANGE to HWND_BROADCAST through SendMessage tells running top-level windows that
    ''' profile settings changed so they can reread them. The ANSI entry points are used, so strings
    ''' are marshalled as ANSI.
    ''' </summary>
    Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" (ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lparam As String) As IntPtr
    Private Const HWND_BROADCAST As Long = 65535&
    Private Const WM_WININICHANGE As Long = &H1A

    Private _adjust_index As String
    Private _CheckUpdateBalance As Boolean = False

    Private _count_amount As Integer
    Private _UpdateMode As Integer = 0

    ''' <summary>
    ''' A new tb_Adjust instance is created with the form, so this header object is never Nothing
    ''' when form code first reads it.
    ''' </summary>
    Private _objHeaderAdjust As New tb_Adjust

    Public _ForReadOnly As Boolean
#Region "  PRIVATE VARIBLES"

    ''' <summary>
    ''' These are form-wide scratch values, each given an empty or zero default. They hold defined
    ''' values even before any grid row has been read into them.
    ''' </summary>
    Private objAdjustType As enuOperation_Type
    Dim TAG_NO As String = ""
    Dim SKU_ID As String = ""
    Dim SKU_INDEX As String = ""
    Dim PACKAGE_INDEX As String = ""
    Dim PACKAGE_NAME As String = ""
    Dim QtyAdj As Double = 0
    Dim PLOT As String = ""
    Dim ITEMSTATUS_INDEX As String = ""
    Dim LOCATION_INDEX As String = ""
    Dim LOCATION_ALIAS As String = ""
    Dim ERP_Location As String = ""
    Dim REMARK As String = ""
    Dim ADJITEM_INDEX As String = ""
    Dim RATIO As Double = 0
    Dim TOTAL_QTY As Double = 0
    Dim QTYBAL As Double = 0
    Dim QTYCOUNT As Double = 0
    Dim _Msg As String = ""


#End Region

    ''' <summary>
    ''' The print document is created with the form. WithEvents lets PrintPage and related handlers
    ''' bind to it through Handles clauses.
    ''' </summary>
    Private WithEvents docToPrint As New System.Drawing.Printing.PrintDocument

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is disposed only on the explicit Dispose path, not from the
        ' finalizer. It may be Nothing if no designer components were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every path, so its window handle and child controls are
        ' released even when there is no container.
        MyBase.Dispose(disposing)
    End Sub
End Class
