Imports System.Data.SqlClient

''' <summary>Master data: products (table ms_Product).</summary>
Public Class ms_Product
    Inherits MS_Base

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New(Operation_Type)
    End Sub

End Class
