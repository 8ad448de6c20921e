''' <summary>
''' The withdrawal list that frmMain's withdraw menu item and shortcut open. Lists tb_Withdraw by date;
''' New opens 033's withdrawal form.
''' </summary>
Public Class frmWithdrawAssetView_Update
    Inherits System.Windows.Forms.Form

    Public Enum Withdraw_Mode
        GENERAL_WITHDRAW = 1
    End Enum

    Public _withdrawType As Withdraw_Mode = Withdraw_Mode.GENERAL_WITHDRAW

    Friend WithEvents dtpFrom As DateTimePicker
    Friend WithEvents dtpTo As DateTimePicker
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents grdWithdraw As DataGridView

    Public Sub New()
        Me.dtpFrom = New DateTimePicker With {.Location = New Point(12, 12), .Width = 120, .Format = DateTimePickerFormat.Short, .Value = Today.AddDays(-30)}
        Me.dtpTo = New DateTimePicker With {.Location = New Point(140, 12), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.btnSearch = New Button With {.Name = "btnSearch", .Text = "Search", .Location = New Point(270, 10)}
        Me.btnAdd = New Button With {.Name = "btnAdd", .Text = "New", .Location = New Point(350, 10)}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(430, 10)}
        Me.grdWithdraw = New DataGridView With {.Name = "grdWithdraw", .Location = New Point(12, 44), .Size = New Size(760, 400), .ReadOnly = True,
            .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
        Me.ClientSize = New Size(784, 456)
        Me.Controls.AddRange(New Control() {dtpFrom, dtpTo, btnSearch, btnAdd, btnExit, grdWithdraw})
        Me.Name = "frmWithdrawAssetView_Update"
        Me.Text = "Withdraw"
    End Sub

    Private Sub frmWithdrawAssetView_Update_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ShowWithdraws()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub ShowWithdraws()
        Dim db As New DBType_SQLServer
        db.SetSQLString = "SELECT Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, DocumentType_Index, Ref_No1, Status FROM tb_Withdraw " &
                          "WHERE Withdraw_Date >= @From AND Withdraw_Date < @To ORDER BY Withdraw_Date DESC, Withdraw_No DESC"
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.AddWithValue("@From", dtpFrom.Value.Date)
        db.SQLServerCommand.Parameters.AddWithValue("@To", dtpTo.Value.Date.AddDays(1))
        db.connectDB()
        db.EXEC_DataAdapter()
        grdWithdraw.DataSource = db.GetDataTable
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ShowWithdraws()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim frm As New WMS_STD_OUTB_WithDraw.frmWithdrawAsset(WMS_STD_OUTB_WithDraw.frmWithdrawAsset.enuOperation_Type.ADDNEW)
            frm.ShowDialog()
            ShowWithdraws()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
