' Holds the form's disposal of its component container, the grid text columns it declares
' WithEvents so event handlers can attach to them, and a private operation-type value.
Imports System.Data.SqlClient
Imports System
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_RENLARIA_Adjust_Datalayer

Imports WMS_STD_CONFIGURATION
Imports WMS_STD_OUTB_WithDraw_Datalayer
Imports WMS_STD_RENLARIA_Report
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Imports Microsoft.Office.Interop.Excel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAdjust_Update
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing until a component is added to the container, so the check
        ' avoids calling Dispose on Nothing; managed cleanup runs only when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, after the components are released, so the base Form still frees its
        ' own handle and controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Three count passes each get a quantity, a weight and a volume column, numbered 1st to 3rd;
    ''' Friend access lets other code in the assembly reach them.
    ''' </summary>
    Friend WithEvents Count_1st_Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Count_2nd_Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Count_3rd_Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Count_1st_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Count_2nd_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Count_3rd_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Count_1st_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Count_2nd_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Count_3rd_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These text columns carry the adjustment quantity, customer, two references, a comment, an
    ''' action with its id, and an ERP location.
    ''' </summary>
    Friend WithEvents Adjust_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clReference1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clReference2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemComment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Action As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Action_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ERP_Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Until code assigns it, this holds the default value of enuOperation_Type, the enum member
    ''' equal to zero if one exists.
    ''' </summary>
    Private objStatus As enuOperation_Type

End Class
