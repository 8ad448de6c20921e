' Lists the suppliers that are not soft-deleted, searched by code and name. The list is narrowed
' to one customer when Customer_Index is set before ShowDialog. Choosing a row copies its index,
' code, name and English name (the Str1 column) into the properties the caller reads. Exit or a
' fresh load empties them.
Imports System.Data.SqlClient

''' <summary>
''' Supplier popup: the suppliers of Customer_Index, or all when it is empty.
''' </summary>
Public Class frmSupplier_Popup
    Inherits frmPopup_Base

    Public Property Customer_Index As String = ""
    Public Property Supplier_Index As String = ""
    Public Property strSupplier_Id As String = ""
    Public Property SupplierName As String = ""
    Public Property SupplierName_eng As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "ผู้จำหน่าย"
    End Sub

    Protected Overrides Function GetSQL() As String
        Return "SELECT ms_Supplier.Supplier_Index, ms_Supplier.Supplier_Id, ms_Supplier.Supplier_Name, ms_Supplier.Str1 AS SupplierName_eng FROM ms_Supplier WHERE (ms_Supplier.status_id IS NULL OR ms_Supplier.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Supplier.Supplier_Id", "ms_Supplier.Supplier_Name"}
    End Function

    ''' <summary>
    ''' The customer goes in as a parameter. With Customer_Index empty no clause is added and every
    ''' supplier is listed.
    ''' </summary>
    Protected Overrides Sub AddCondition(ByVal sbWhere As System.Text.StringBuilder, ByVal cmd As SqlCommand)
        If Customer_Index <> "" Then
            sbWhere.Append(" AND ms_Supplier.Customer_Index = @Customer_Index")
            cmd.Parameters.AddWithValue("@Customer_Index", Customer_Index)
        End If
    End Sub

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Supplier_Index = row("Supplier_Index").ToString
        strSupplier_Id = row("Supplier_Id").ToString
        SupplierName = row("Supplier_Name").ToString
        ' Reads the alias given to Str1 in GetSQL, so the two must change together.
        SupplierName_eng = row("SupplierName_eng").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        Supplier_Index = ""
        strSupplier_Id = ""
        SupplierName = ""
        SupplierName_eng = ""
    End Sub
End Class
