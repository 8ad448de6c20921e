''' <summary>
''' The document list that the main menu's job items share: the rows of one table dated From .. To (the
''' subclass's SELECT, with @From and @To), with Search, New and Exit. New, and a double-click on a row
''' when the list names its index column, hand the document to OpenDocument ("" for a new one); the
''' list is read again after it.
''' </summary>
Public Class frmDocumentList_Base
    Inherits System.Windows.Forms.Form

    Protected WithEvents dtpFrom As New DateTimePicker With {.Location = New Point(12, 12), .Width = 120, .Format = DateTimePickerFormat.Short, .Value = Today.AddDays(-30)}
    Protected WithEvents dtpTo As New DateTimePicker With {.Location = New Point(140, 12), .Width = 120, .Format = DateTimePickerFormat.Short}
    Protected WithEvents btnSearch As New Button With {.Name = "btnSearch", .Text = "Search", .Location = New Point(270, 10)}
    Protected WithEvents btnAdd As New Button With {.Name = "btnAdd", .Text = "New", .Location = New Point(350, 10)}
    Protected WithEvents btnExit As New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(430, 10)}
    Protected WithEvents grdList As New DataGridView With {.Location = New Point(12, 44), .Size = New Size(760, 400), .ReadOnly = True,
        .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
        .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}

    Private ReadOnly _ListSql As String
    Private ReadOnly _IndexColumn As String

    ''' <param name="ListSql">The list's SELECT; @From is the first day, @To the day after the last.</param>
    ''' <param name="IndexColumn">The column a double-click opens by, or "" when rows do not open.</param>
    Protected Sub New(ByVal GridName As String, ByVal ListSql As String, ByVal IndexColumn As String)
        _ListSql = ListSql
        _IndexColumn = IndexColumn
        grdList.Name = GridName
        Me.ClientSize = New Size(784, 456)
        Me.Controls.AddRange(New Control() {dtpFrom, dtpTo, btnSearch, btnAdd, btnExit, grdList})
    End Sub

    ''' <summary>Opens one document (Index "" for a new one) as a dialog.</summary>
    Protected Overridable Sub OpenDocument(ByVal Index As String)
    End Sub

    Protected Sub ShowList()
        Dim db As New DBType_SQLServer
        db.SetSQLString = _ListSql
        db.SQLServerCommand.Parameters.Clear()
        db.SQLServerCommand.Parameters.AddWithValue("@From", dtpFrom.Value.Date)
        db.SQLServerCommand.Parameters.AddWithValue("@To", dtpTo.Value.Date.AddDays(1))
        db.EXEC_DataAdapter()
        grdList.DataSource = db.GetDataTable
    End Sub

    Private Sub Open(ByVal Index As String)
        Try
            OpenDocument(Index)
            ShowList()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub List_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, btnSearch.Click
        Try
            ShowList()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Open("")
    End Sub

    Private Sub grdList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdList.CellDoubleClick
        If e.RowIndex < 0 OrElse _IndexColumn = "" Then Exit Sub
        Open(grdList.Rows(e.RowIndex).Cells(_IndexColumn).Value.ToString)
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
