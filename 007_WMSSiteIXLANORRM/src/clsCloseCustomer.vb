' Reads and writes the open/closed flag of customers in ms_customer through the SQL Server helper
' base class. GetCustomer returns every customer, with status_id turned into a checkbox bit.
' UpdateCloseCustomer writes a list of Customer_Index/Status pairs back one row at a time over a
' single connection. Instances serve both as the data-access object and as the per-row carrier of
' Customer_Index and Status.
Imports WMS_STD_Formula
Public Class clsCloseCustomer
    Inherits DBType_SQLServer

#Region "Field"
    Private _Customer_Index As String
    Private _Status As Integer
#End Region

#Region "Property"
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set

    End Property

#End Region

    Public Function GetCustomer() As DataTable
        Try
            SetSQLString = " SELECT Customer_Index,Customer_Name  " _
                               & ",CASE status_id WHEN -1 THEN CONVERT(bit,'0')  " _
                               & " ELSE  CONVERT(bit,'1')  end  as [Status] from ms_customer "

            EXEC_DataAdapter()
            Return GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function UpdateCloseCustomer(ByVal pLCloseCustomer As List(Of clsCloseCustomer)) As Boolean
        Try

            ' The connection opens once for the whole list and closes in Finally. An exception
            ' ends the loop at the failing row and is rethrown.
            connectDB()
            For Each item As clsCloseCustomer In pLCloseCustomer
                SetSQLString = " UPDATE ms_customer SET status_id=@status_id  " _
                                  & " Where Customer_Index = @Customer_Index "
                With SQLServerCommand.Parameters
                    ' Parameters are cleared on each pass because the same command object is
                    ' reused for every item.
                    .Clear()
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = item.Customer_Index
                    .Add("@status_id", SqlDbType.Int, 2).Value = item.Status
                End With
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                EXEC_Command()
            Next
            ' An empty list still opens and closes the connection and returns True.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

End Class
