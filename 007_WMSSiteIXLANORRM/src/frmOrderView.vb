''' <summary>
''' The receive-order list that frmMain's receiving menu items open (general receiving, returns). Lists
''' tb_Order by date; New and a double-click open 004's receiving form with the mode handed on as its
''' ReceiveType (2 = return/take-back, which reads the return document type; 3 = receive to adjust a stock
''' difference, which shows and ticks the form's box of that name).
''' </summary>
Public Class frmOrderView
    Inherits System.Windows.Forms.Form

    Public Enum Receive_Mode
        GENERAL_RECEIVE = 1
        RETURN_TAKEBACK = 2
        ADJUST_STOCK = 3
    End Enum

    Public _ReceiveType As Receive_Mode = Receive_Mode.GENERAL_RECEIVE

    Friend WithEvents dtpFrom As DateTimePicker
    Friend WithEvents dtpTo As DateTimePicker
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents grdOrder As DataGridView

    Public Sub New()
        Me.dtpFrom = New DateTimePicker With {.Location = New Point(12, 12), .Width = 120, .Format = DateTimePickerFormat.Short, .Value = Today.AddDays(-30)}
        Me.dtpTo = New DateTimePicker With {.Location = New Point(140, 12), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.btnSearch = New Button With {.Name = "btnSearch", .Text = "Search", .Location = New Point(270, 10)}
        Me.btnAdd = New Button With {.Name = "btnAdd", .Text = "New", .Location = New Point(350, 10)}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(430, 10)}
        Me.grdOrder = New DataGridView With {.Name = "grdOrder", .Location = New Point(12, 44), .Size = New Size(760, 400), .ReadOnly = True,
            .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
        Me.ClientSize = New Size(784, 456)
        Me.Controls.AddRange(New Control() {dtpFrom, dtpTo, btnSearch, btnAdd, btnExit, grdOrder})
        Me.Name = "frmOrderView"
        Me.Text = "Receive Order"
    End Sub

    Private Sub frmOrderView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If _ReceiveType = Receive_Mode.RETURN_TAKEBACK Then Me.Text = "Return Order"
            ShowOrders()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub ShowOrders()
        Dim db As New DBType_SQLServer
        db.SetSQLString = "SELECT Order_Index, Order_No, Order_Date, Customer_Index, DocumentType_Index, Status FROM tb_Order " &
                          "WHERE Order_Date >= @From AND Order_Date < @To ORDER BY Order_Date DESC, Order_No DESC"
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.AddWithValue("@From", dtpFrom.Value.Date)
        db.SQLServerCommand.Parameters.AddWithValue("@To", dtpTo.Value.Date.AddDays(1))
        db.connectDB()
        db.EXEC_DataAdapter()
        grdOrder.DataSource = db.GetDataTable
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ShowOrders()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        OpenOrder(WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.ADDNEW, "")
    End Sub

    Private Sub grdOrder_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdOrder.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        OpenOrder(WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.UPDATE, grdOrder.Rows(e.RowIndex).Cells("Order_Index").Value.ToString)
    End Sub

    Private Sub OpenOrder(ByVal Operation_Type As WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type, ByVal Order_Index As String)
        Try
            Dim frm As New WMS_ZENVERO_Receive.frmDeposit_WMS(Operation_Type, Order_Index)
            frm.ReceiveType = _ReceiveType
            frm.ShowDialog()
            ShowOrders()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
