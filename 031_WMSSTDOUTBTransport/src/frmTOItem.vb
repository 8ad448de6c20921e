' Keeps the form's state in private fields, public flags and integer codes, and releases its
' component container on disposal; the index, ID and name fields start as empty strings, and the
' flags and codes start as False or 0.
Imports WMS_STD_Master

Partial Public Class frmTOItem
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private _Department_Index As String = ""
    Private _Carrier_Index As String = ""

    Private _Customer_Shipping_Index As String = ""
    Private _Customer_Shipping_Location_Index As String = ""

    Private _isSAVETO As Boolean = False
    Private _DocumentPlan_TO As String = ""

    Private _Customer_Index As String = ""
    Private _Customer_ID As String = ""
    Private _Customer_Name As String = ""

    Public SaveType As Integer = 0
    Public gblnDataGridClick As Boolean = True
    Private _SalesOrder_Index As String = ""
    Private _Status As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose and only when it exists; the base
        ' class is disposed in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
