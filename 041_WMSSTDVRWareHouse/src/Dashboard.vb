Imports System.Data.SqlClient

''' <summary>
''' Document counts for the warehouse dashboards. A document counts as pending while its Status is
''' 1 (saved, not yet confirmed) and as complete once its Status is 2 or more; cancelled documents
''' (-1) count as neither. Activities whose documents this program keeps in no table of its own
''' (ASN, put-away, picking, return, other) show 0.
''' </summary>
Public Class Dashboard
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>Activity name, then its document table and date column (Nothing: no table).</summary>
    Private Shared ReadOnly Activities As String()() = {
        New String() {"ASN", Nothing, Nothing},
        New String() {"PO", "tb_PurchaseOrder", "PurchaseOrder_Date"},
        New String() {"Order", "tb_Order", "Order_Date"},
        New String() {"PutAway", Nothing, Nothing},
        New String() {"SO", "tb_SalesOrder", "SalesOrder_Date"},
        New String() {"Picking", Nothing, Nothing},
        New String() {"Shipping", "tb_Withdraw", "Withdraw_Date"},
        New String() {"Transfer", "tb_TransferStatus", "TransferStatus_Date"},
        New String() {"Adjust", "tb_Adjust", "Adjust_Date"},
        New String() {"Borrow", "tb_Borrow", "Borrow_Date"},
        New String() {"Return", Nothing, Nothing},
        New String() {"Other", Nothing, Nothing}}

    Public Property All_Borrow As String = "0"
    Public Property All_BorrowReturn As String = "0"
    Public Property All_Order As String = "0"
    Public Property All_Packing As String = "0"
    Public Property All_TransferCode As String = "0"
    Public Property All_TransferStatus As String = "0"
    Public Property All_WithDraw As String = "0"

    ''' <summary>
    ''' One row for the day given as "yyyy/MM/dd" (written with the current culture): for each
    ''' activity X the columns X_Id (its name), X_Pending and X_Complete.
    ''' </summary>
    Public Sub getData_DashBoard_Pending_Complete(ByVal pDate As String)
        Dim strQuery As String = "SELECT "
        Dim day As Date = Date.ParseExact(pDate, "yyyy/MM/dd", Globalization.CultureInfo.CurrentCulture)
        Try
            For Each a As String() In Activities
                If strQuery <> "SELECT " Then strQuery &= ", "
                strQuery &= "'" & a(0) & "' AS " & a(0) & "_Id, "
                If a(1) Is Nothing Then
                    strQuery &= "0 AS " & a(0) & "_Pending, 0 AS " & a(0) & "_Complete"
                Else
                    Dim strDay As String = " FROM " & a(1) & " WHERE " & a(2) & " >= @DateFrom AND " & a(2) & " < @DateTo"
                    strQuery &= "(SELECT COUNT(*)" & strDay & " AND Status = 1) AS " & a(0) & "_Pending, "
                    strQuery &= "(SELECT COUNT(*)" & strDay & " AND Status >= 2) AS " & a(0) & "_Complete"
                End If
            Next
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@DateFrom", SqlDbType.DateTime).Value = day
                .Add("@DateTo", SqlDbType.DateTime).Value = day.AddDays(1)
            End With
            SetSQLString = strQuery
            EXEC_DataAdapter()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>The number of documents of each kind still pending (Status 1), whatever their date.</summary>
    Public Sub Select_All_Data()
        Try
            All_Borrow = CountPending("tb_Borrow")
            All_BorrowReturn = CountPending("tb_BorrowReturn")
            All_Order = CountPending("tb_Order")
            All_Packing = CountPending("tb_Packing")
            All_TransferCode = CountPending("tb_TransferCode")
            All_TransferStatus = CountPending("tb_TransferStatus")
            All_WithDraw = CountPending("tb_Withdraw")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Function CountPending(ByVal pTable As String) As String
        SQLServerCommand.Parameters.Clear()
        SetSQLString = "SELECT COUNT(*) FROM " & pTable & " WHERE Status = 1"
        SetEXEC_TYPE = EXEC.ExecuteScalar
        EXEC_Command()
        Return GetScalarOutput
    End Function

End Class
