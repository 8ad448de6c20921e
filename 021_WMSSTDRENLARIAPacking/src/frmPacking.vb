' Designer-managed half of the packing form: it declares the grid columns and shared state fields,
' builds the controls in the constructor, and releases the designer's component container on
' disposal.
Imports WMS_STD_RENLARIA_Report
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Text
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_Packing_Datalayer


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPacking
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these columns' events, and Friend makes them
    ''' reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnit As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cbo_ItemStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents btn_ItemStatus As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColComment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSku_Index As System.Windows.Forms.DataGridViewTextBoxColumn

    Public SaveType As Integer = 0
    ''' <summary>
    ''' Created with the form, so callers can add to it without a Nothing check.
    ''' </summary>
    Public ListPW_Index As New List(Of String)

    ''' <summary>
    ''' A single builder kept on the form, so its text persists between uses until cleared.
    ''' </summary>
    Private sbSQL As New StringBuilder
    Private strSQL As String

    Private objStatus As enuOperation_Type
    Private _Packing_Index As String

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is touched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, and only when the designer
        ' created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, so the base form releases its own resources even when components is
        ' Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
