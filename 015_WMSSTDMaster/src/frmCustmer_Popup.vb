''' <summary>
''' Customer popup: the customers not deleted.
''' </summary>
Public Class frmCustmer_Popup
    Inherits frmPopup_Base

    Public Property Customer_Index As String = ""
    Public Property strCustomer_Name_Id As String = ""
    Public Property customerName As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "ลูกค้า"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' Customers with status_id -1 are left out; a NULL or any other status is listed.
        Return "SELECT ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Customer_Name FROM ms_Customer WHERE (ms_Customer.status_id IS NULL OR ms_Customer.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Customer.Customer_Id", "ms_Customer.Customer_Name"}
    End Function

    ''' <summary>
    ''' strCustomer_Name_Id receives Customer_Id and customerName receives Customer_Name;
    ''' Customer_Index is the row's key.
    ''' </summary>
    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Customer_Index = row("Customer_Index").ToString
        strCustomer_Name_Id = row("Customer_Id").ToString
        customerName = row("Customer_Name").ToString
    End Sub

    ''' <summary>
    ''' Resets the properties to empty strings, the same values they start with.
    ''' </summary>
    Protected Overrides Sub ClearSelected()
        Customer_Index = ""
        strCustomer_Name_Id = ""
        customerName = ""
    End Sub
End Class
