''' <summary>
''' The stock-check / adjustment list that the main menu opens: lists tb_Adjust by date; New and a
''' double-click open frmAdjust_Update (ADDNEW / UPDATE of the chosen Adjust_Index).
''' </summary>
Public Class frmAdjustView
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtpFrom As DateTimePicker
    Friend WithEvents dtpTo As DateTimePicker
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents grdAdjust As DataGridView

    Public Sub New()
        Me.dtpFrom = New DateTimePicker With {.Location = New Point(12, 12), .Width = 120, .Format = DateTimePickerFormat.Short, .Value = Today.AddDays(-30)}
        Me.dtpTo = New DateTimePicker With {.Location = New Point(140, 12), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.btnSearch = New Button With {.Name = "btnSearch", .Text = "Search", .Location = New Point(270, 10)}
        Me.btnAdd = New Button With {.Name = "btnAdd", .Text = "New", .Location = New Point(350, 10)}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(430, 10)}
        Me.grdAdjust = New DataGridView With {.Name = "grdAdjust", .Location = New Point(12, 44), .Size = New Size(760, 400), .ReadOnly = True,
            .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
        Me.ClientSize = New Size(784, 456)
        Me.Controls.AddRange(New Control() {dtpFrom, dtpTo, btnSearch, btnAdd, btnExit, grdAdjust})
        Me.Name = "frmAdjustView"
        Me.Text = "Adjust / Check Stock"
    End Sub

    Private Sub frmAdjustView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ShowAdjusts()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub ShowAdjusts()
        Dim db As New DBType_SQLServer
        db.SetSQLString = "SELECT Adjust_Index, Adjust_No, Adjust_Date, Ref_No1, Status FROM tb_Adjust " &
                          "WHERE Adjust_Date >= @From AND Adjust_Date < @To ORDER BY Adjust_Date DESC, Adjust_No DESC"
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.AddWithValue("@From", dtpFrom.Value.Date)
        db.SQLServerCommand.Parameters.AddWithValue("@To", dtpTo.Value.Date.AddDays(1))
        db.EXEC_DataAdapter()
        grdAdjust.DataSource = db.GetDataTable
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ShowAdjusts()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        OpenAdjust(frmAdjust_Update.enuOperation_Type.ADDNEW, "")
    End Sub

    Private Sub grdAdjust_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdAdjust.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        OpenAdjust(frmAdjust_Update.enuOperation_Type.UPDATE, grdAdjust.Rows(e.RowIndex).Cells("Adjust_Index").Value.ToString)
    End Sub

    Private Sub OpenAdjust(ByVal Operation_Type As frmAdjust_Update.enuOperation_Type, ByVal Adjust_Index As String)
        Try
            Dim frm As New frmAdjust_Update(Operation_Type, Adjust_Index)
            frm.ShowDialog()
            ShowAdjusts()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
