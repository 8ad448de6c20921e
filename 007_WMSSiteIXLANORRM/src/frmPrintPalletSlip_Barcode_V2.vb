' Declares the controls, the constructor and the disposal logic, along with the per-form working
' state of a Windows Forms window for pallet slip barcodes. The constructor builds the controls
' through InitializeComponent, and Dispose frees the designer's component container before calling
' the base form. The fields start with fixed defaults, and the event code on this form shares and
' updates them.
Imports WMS_STD_Formula.clsPrintPallet
Imports WMS_Site_IXLANOR_RM.Function_Barcode

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrintPalletSlip_Barcode_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only managed components are freed, and only when disposing is True; components can be
        ' Nothing if the designer added no non-visual components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own handle and child controls are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any handler declared with Handles attaches automatically when the field is
    ''' assigned and detaches when it is reassigned.
    ''' </summary>
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtQTY As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtStickPallet200 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtWeightUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents txtWeightPallet200 As TextBox
    Friend WithEvents txtBoxPerPallet200 As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents chkUsePallet200 As CheckBox
    Friend WithEvents chkUsePallet400 As CheckBox
    Friend WithEvents chkAutoCal As CheckBox
    Friend WithEvents btnSo As Button
    Friend WithEvents btnBarcodeTextfie As Button
    Friend WithEvents btnUpdateMaster As System.Windows.Forms.Button
    Friend WithEvents chkExpDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkMfgDate As System.Windows.Forms.CheckBox
    Friend WithEvents btnEditAdmin As System.Windows.Forms.Button

    ''' <summary>
    ''' Reads values from the appSettings section of the application configuration file.
    ''' </summary>
    Dim appSet As New System.Configuration.AppSettingsReader

    ''' <summary>
    ''' Strings start as empty text instead of Nothing, and numbers start at zero, so reads before
    ''' any assignment do not fail.
    ''' </summary>
    Dim _Sku_Index As String = ""
    Dim _Package_Index As String = ""
    Dim _Ratio As Double = 0
    Dim _UntiWeight As Double = 0
    Dim _UsePallet As Integer = 0
    Dim _BoxPerPallet As Integer = 0
    Dim _ItemPerBox As Integer = 0
    Dim _TotalItem As Integer = 0
    Dim _WeightBox As Double = 0
    Dim _WeightPallet As Double = 0
    Dim _StickerBox As Integer = 0
    Dim _TotalItemBox As Double = 0
    Dim _TotalItemPallet As Double = 0
    Dim _ItemPerBoxInPallet As Integer = 0
    Dim _SO_No As String = ""
    Dim _LotNo As String = ""
    Dim _SKU_ID As String = ""
    Dim _SKU_NAME As String = ""
    Dim _Ref1 As String = ""
    Dim _Ref2 As String = ""

    Dim _MfgDate As String = ""
    Dim _ExpDate As String = ""
    Dim _FormatDate_Box As String = ""
    Dim _FormatDate_Pallet As String = ""
    ''' <summary>
    ''' Both lists are created with the form, so they are never Nothing.
    ''' </summary>
    Dim strBox As New List(Of String)
    Dim strPallet As New List(Of String)
    ''' <summary>
    ''' This table has no New, so it stays Nothing until something assigns it; ArrSku_Index below
    ''' works the same way.
    ''' </summary>
    Dim DtSO As DataTable

    ''' <summary>
    ''' The typed dataset instance is created once for each form instance.
    ''' </summary>
    Dim dsBarcode As New dsBarcodePallet
    Dim ArrSku_Index As List(Of String)

End Class
