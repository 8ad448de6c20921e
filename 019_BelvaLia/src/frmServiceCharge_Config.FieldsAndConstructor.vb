' Holds the state of a service charge configuration form, which is a data-layer invoice config
' object plus rate, flag and integer fields starting at zero, and builds and releases the designer
' components.
Imports BelvaLia_Datalayer

Partial Public Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim StorageFee As Integer = 0
    Dim CheckRate As Double = 0
    Dim CheckEndRate As Boolean = False
    Dim CheckEndRate2 As Boolean = False
    Dim CheckRate2 As Double = 0

    ''' <summary>
    ''' Created when the form is constructed, so it is non-null until reassigned.
    ''' </summary>
    Public objConfig_Invoice As config_Invoice = New config_Invoice
    Public SaveType As Integer = 0
    Public SaveTypeSku As Integer = 0
    Public SaveTypeFix As Integer = 0
    Public SaveTypeLocation As Integer = 0
    Public SaveTypeFee As Integer = 0
    Private _Customer_Index As String = ""

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not from the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
