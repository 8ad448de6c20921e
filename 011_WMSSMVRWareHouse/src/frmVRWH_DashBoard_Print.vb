' Holds the designer-side code of a Windows Forms dashboard print form: disposal of its component
' container, private fields for PowerPacks shapes, a label, a counter, a string-keyed integer
' dictionary, and string settings for image paths, background, layout, warehouse, room and depth,
' plus a constructor that builds the designer controls.
Imports GarteMex.UserProfile
Imports GarteMex.VR_Warehouse
Imports GarteMex.WareHouse_Setup
Imports CaltaZo.dbBasic
Imports GarteMex.Common
Imports GarteMex.cbBasic
Imports GarteMex.Formula
Imports GarteMex.Constant
Imports GarteMex.Messages
Imports System.Math
Imports GarteMex.UserAuthentication
Imports GarteMex.UserAuthentication.users
Imports GarteMex.SysManagement
Imports GarteMex.Report.clsReport
Imports GarteMex.VR_Validation
Imports GarteMex.Report

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVRWH_DashBoard_Print
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not during finalization, and only
        ' when a container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs either way, so the form's own resources are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private _PickBox As New PickBox
    Private ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' The shape and label fields start as Nothing until assigned.
    ''' </summary>
    Private Box As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private Circle As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private Label As Label
    Private Count As Integer = 0
    ''' <summary>
    ''' Adding an existing key to this dictionary throws, so repeated names need the indexer
    ''' instead.
    ''' </summary>
    Private BufferCollection As New Dictionary(Of String, Integer)
    Private Sku_Image_path As String = ""
    Private _DEFAULT_IMAGE_PATH_LAYOUT As String = ""
    Private _DEFAULT_LAYOUT_BG_IMAGE As String = ""
    Private _DEFAULT_LAYOUT_BG_COLOR As String = ""
    ''' <summary>
    ''' Index and depth values are kept as strings and stay empty until set.
    ''' </summary>
    Private _Layout_Index As String = ""
    Private _WareHouse_Index As String = ""
    Private _Room_Index As String = ""
    Private _Depth As String = ""

    ''' <summary>
    ''' InitializeComponent must run first so designer controls exist before any other member uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
