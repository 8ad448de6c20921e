' Disposes the form's designer-held component container together with the form itself.
Imports Microsoft.VisualBasic
Imports GarteMex.clsDataAccess
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports System.Data.DataTable

Imports WMS_OP_Barcode.clsBarcodeRecord

Imports CaltaZo.clsFunction
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose; a finalizer call passes
        ' False.
        If disposing Then
            ' The container may be Nothing, so it is checked first.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

End Class
