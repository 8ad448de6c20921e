''' <summary>
''' The start-up notice frmMain shows when ml_Receive_ASN.CheckAlert_Online finds advance ship notices or
''' sales orders still open (Status 1) for today: it lists both.
''' </summary>
Public Class frmAlert_Online
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' grdASN lists today's open advance ship notices and grdSO lists today's open sales orders;
    ''' both are read-only and are filled once, in Load.
    ''' </summary>
    Friend WithEvents grdASN As DataGridView
    Friend WithEvents grdSO As DataGridView
    Friend WithEvents btnExit As Button

    Public Sub New()
        Me.grdASN = New DataGridView With {.Name = "grdASN", .Location = New Point(12, 12), .Size = New Size(560, 170), .ReadOnly = True, .AllowUserToAddRows = False}
        Me.grdSO = New DataGridView With {.Name = "grdSO", .Location = New Point(12, 190), .Size = New Size(560, 170), .ReadOnly = True, .AllowUserToAddRows = False}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Close", .Location = New Point(497, 368)}
        Me.ClientSize = New Size(584, 402)
        Me.Controls.AddRange(New Control() {grdASN, grdSO, btnExit})
        Me.Name = "frmAlert_Online"
        Me.Text = "Today's ASN / Sales Orders"
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub frmAlert_Online_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both queries use a half-open range, from today's midnight inclusive to tomorrow's
            ' midnight exclusive, so a date with a time part still counts. If the first query
            ' throws, the Catch skips the second and grdSO stays empty.
            grdASN.DataSource = TodayOpen("SELECT AdvanceShipNotice_No, AdvanceShipNotice_Date, Customer_Index FROM tb_AdvanceShipNotice WHERE Status = 1 AND AdvanceShipNotice_Date >= @Today AND AdvanceShipNotice_Date < @Tomorrow")
            grdSO.DataSource = TodayOpen("SELECT SalesOrder_No, SalesOrder_Date, Customer_Index FROM tb_SalesOrder WHERE Status = 1 AND SalesOrder_Date >= @Today AND SalesOrder_Date < @Tomorrow")
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Function TodayOpen(ByVal strSQL As String) As DataTable
        Dim db As New DBType_SQLServer
        db.SetSQLString = strSQL
        db.SQLServerCommand.Parameters.Clear()
        ' Today carries no time of day, so @Today is midnight at the start of the current date.
        db.SQLServerCommand.Parameters.AddWithValue("@Today", Today)
        db.SQLServerCommand.Parameters.AddWithValue("@Tomorrow", Today.AddDays(1))
        db.connectDB()
        db.EXEC_DataAdapter()
        Return db.GetDataTable
    End Function

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
