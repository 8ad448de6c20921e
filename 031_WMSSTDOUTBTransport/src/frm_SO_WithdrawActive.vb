' Shows one sales order's header and the withdrawals linked to it, read-only. On load the header
' text boxes are filled first, then the grid is bound to the withdrawal list and each row's status
' cell is colored. The caller must set SO_Index before the form loads, because both queries filter
' on it. Errors in the header load are shown inside Load_SO, so the grid still loads. Errors in
' the grid load are rethrown and shown by the Load handler.
#Region " IMPORTS "
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_OUTB_SO_Datalayer


#End Region
Public Class frm_SO_WithdrawActive

#Region " Members "
    ''' <summary>
    ''' Set through SO_Index by the caller. Both queries filter on this value.
    ''' </summary>
    Private _SO_Index As String = ""

#End Region

#Region " Properties "

    Property SO_Index() As String
        Get
            Return _SO_Index
        End Get
        Set(ByVal value As String)
            _SO_Index = value
        End Set
    End Property


#End Region

    Private Sub frm_SO_WithdrawActive_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Load_SO()
            Load_Wtihdraw()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub Load_Wtihdraw()
        Try

            dgWithdraw.AutoGenerateColumns = False
            dgWithdraw.DataSource = Nothing

            Dim objWithdraw As New tb_SalesOrder_Transport
            ' Single quotes in the index are doubled before it is placed in the SQL filter. The
            ' filter keeps only withdrawals with at least one item whose DocumentPlan_Index is
            ' this order and whose Plan_Process is 10.
            objWithdraw.getWithdraw_By_SO_index("and withdraw_index in (select withdraw_index from tb_withdrawitem where  DocumentPlan_Index='" & Replace(_SO_Index, "'", "''") & "' and Plan_Process=10 )", _SO_Index)
            Dim dt As New DataTable

            dt = objWithdraw.GetDataTable
            dgWithdraw.DataSource = dt

            ' Runs after binding because setcolor walks the bound rows.
            setcolor()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub Load_SO()
        Try
            ' Load SO
            Dim obj As New tb_SalesOrder
            Dim dt As New DataTable

            obj.getSOViewSearch(" AND Salesorder_index ='" & Replace(_SO_Index, "'", "''") & "' ")
            dt = obj.DataTable


            ' If no order matches, the text boxes keep their designer values.
            If dt.Rows.Count > 0 Then
                txt_SO_No.Text = dt.Rows(0)("SalesOrder_No")
                txtRoute.Text = dt.Rows(0)("Route")
                txtSubRoute.Text = dt.Rows(0)("SubRoute_Des")
                txtSO_Date.Text = dt.Rows(0)("SalesOrder_Date")
                txtCusShip.Text = dt.Rows(0)("Company_Name")
                txtStatus.Text = dt.Rows(0)("Description")
            End If
            ' Load SO
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub setcolor()
        Try
            Dim Status As String = ""
            For i As Integer = 0 To dgWithdraw.Rows.Count - 1
                ' Every row needs a non-null col_status, otherwise ToString throws and the error
                ' reaches the Load handler.
                Status = dgWithdraw.Rows(i).Cells("col_status").Value.ToString
                ' For example, "2" gives light green, "1" or "4" give light yellow, "-1" gives
                ' pink, and any other value gives gray.
                Select Case Status
                    Case "-1"
                        dgWithdraw.Rows(i).Cells("col_status_Des").Style.BackColor = Color.Pink
                    Case "2"
                        dgWithdraw.Rows(i).Cells("col_status_Des").Style.BackColor = Color.LightGreen
                    Case "4", "1"
                        dgWithdraw.Rows(i).Cells("col_status_Des").Style.BackColor = Color.LightYellow
                    Case Else
                        dgWithdraw.Rows(i).Cells("col_status_Des").Style.BackColor = Color.Gainsboro
                End Select
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
