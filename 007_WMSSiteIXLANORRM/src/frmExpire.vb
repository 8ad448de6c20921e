''' <summary>
''' The expired-stock warning (menu "expired item warning", and at start when the alert setting is on):
''' lists the balance lines still in stock whose expiry date has come. CheckExpiredItem says whether there
''' is any, so the start-up check opens the window only then.
''' </summary>
Public Class frmExpire
    Inherits System.Windows.Forms.Form

    Friend WithEvents grdExpire As DataGridView
    Friend WithEvents btnExit As Button
    Private _dtExpired As DataTable = Nothing

    Public Sub New()
        Me.grdExpire = New DataGridView With {.Name = "grdExpire", .Location = New Point(12, 12), .Size = New Size(660, 360), .ReadOnly = True,
            .AllowUserToAddRows = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Close", .Location = New Point(597, 380), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.ClientSize = New Size(684, 415)
        Me.Controls.AddRange(New Control() {grdExpire, btnExit})
        Me.Name = "frmExpire"
        Me.Text = "Expired Items"
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>True when a balance line with stock left has an expiry date on or before today.</summary>
    Public Function CheckExpiredItem() As Boolean
        Dim db As New DBType_SQLServer
        db.SetSQLString = "SELECT lb.Tag_No, s.Sku_Id, s.Str1 AS Sku_Name, lb.Lot_No, lb.Exp_Date, lb.Qty_Bal, l.Location_Alias " &
                          "FROM tb_LocationBalance lb LEFT JOIN ms_SKU s ON s.Sku_Index = lb.Sku_Index " &
                          "LEFT JOIN ms_Location l ON l.Location_Index = lb.Location_Index " &
                          "WHERE lb.Qty_Bal > 0 AND lb.Exp_Date IS NOT NULL AND lb.Exp_Date < @Tomorrow ORDER BY lb.Exp_Date"
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.AddWithValue("@Tomorrow", Today.AddDays(1))
        db.connectDB()
        db.EXEC_DataAdapter()
        _dtExpired = db.GetDataTable
        Return _dtExpired.Rows.Count > 0
    End Function

    Private Sub frmExpire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If _dtExpired Is Nothing Then CheckExpiredItem()
            grdExpire.DataSource = _dtExpired
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
