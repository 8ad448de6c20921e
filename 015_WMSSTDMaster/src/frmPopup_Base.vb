' Builds the shared list dialog. Each subclass supplies the base query, the search columns, extra
' conditions and what to keep from a row. GetList combines these into one parameterised command,
' and ShowList binds its result to the grid. Load clears the kept values and fills the grid, and
' Search refreshes it with the typed text. In picking mode, Select or a double-click stores the
' current row through SetSelected and closes with OK, while Exit clears the values and closes with
' Cancel. UseAsMasterList swaps Select for Add, Edit and Delete, which call overridable hooks and
' reload the list after each.
Imports System.Data.SqlClient

''' <summary>
''' The list dialog that the master popups share: a search box over one master table, a grid of
''' its rows, and Select / Exit. A popup names its query, the columns the search box looks in, and
''' what it keeps from the chosen row; the caller reads those properties after ShowDialog.
''' Exit (or closing) leaves them empty, which callers read as "nothing chosen".
''' </summary>
Public Class frmPopup_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are created in their declarations and laid out in the constructor. WithEvents
    ''' lets the Handles clauses below bind to them.
    ''' </summary>
    Friend WithEvents txtSearch As New TextBox
    Friend WithEvents btnSearch As New Button
    Friend WithEvents grdPopupList As New DataGridView
    Friend WithEvents btn_select As New Button
    Friend WithEvents btnExit As New Button
    Friend WithEvents btnAdd As New Button
    Friend WithEvents btnUpdate As New Button
    Friend WithEvents btnDelete As New Button

    Public Sub New()
        Dim pnlTop As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        Dim pnlBottom As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        Dim lblSearch As New Label With {.Text = "ค้นหา", .AutoSize = True, .Left = 8, .Top = 10, .Name = "lblSearch"}
        txtSearch.SetBounds(60, 7, 220, 22)
        txtSearch.Name = "txtSearch"
        btnSearch.SetBounds(288, 5, 80, 26)
        btnSearch.Text = "Search"
        btnSearch.Name = "btnSearch"
        pnlTop.Controls.AddRange(New Control() {lblSearch, txtSearch, btnSearch})
        btn_select.SetBounds(8, 7, 90, 28)
        btn_select.Text = "Select"
        btn_select.Name = "btn_select"
        btnExit.SetBounds(104, 7, 90, 28)
        btnExit.Text = "Exit"
        btnExit.Name = "btnExit"
        btnAdd.SetBounds(200, 7, 90, 28)
        btnAdd.Text = "Add"
        btnAdd.Name = "btnAdd"
        btnUpdate.SetBounds(296, 7, 90, 28)
        btnUpdate.Text = "Edit"
        btnUpdate.Name = "btnUpdate"
        btnDelete.SetBounds(392, 7, 90, 28)
        btnDelete.Text = "Delete"
        btnDelete.Name = "btnDelete"
        ' These stay hidden until UseAsMasterList, so an ordinary popup shows only Select and
        ' Exit.
        btnAdd.Visible = False : btnUpdate.Visible = False : btnDelete.Visible = False
        pnlBottom.Controls.AddRange(New Control() {btn_select, btnExit, btnAdd, btnUpdate, btnDelete})
        With grdPopupList
            .Name = "grdPopupList"
            .Dock = DockStyle.Fill
            .ReadOnly = True
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With
        ' The Fill grid is added before the two docked panels, so the panels claim their edges
        ' first and the grid takes only the space between them.
        Me.Controls.Add(grdPopupList)
        Me.Controls.Add(pnlTop)
        Me.Controls.Add(pnlBottom)
        Me.ClientSize = New Size(640, 420)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        ' Enter in the form runs Search and Escape runs Exit.
        Me.AcceptButton = btnSearch
        Me.CancelButton = btnExit
    End Sub

    ''' <summary>
    ''' Turns the dialog into a master list screen: Add / Edit / Delete instead of Select.
    ''' </summary>
    Protected Sub UseAsMasterList()
        btn_select.Visible = False
        btnAdd.Visible = True : btnUpdate.Visible = True : btnDelete.Visible = True
        ' Add takes Select's old slot. Edit and Delete follow Exit, then Exit moves to the end,
        ' each button 6 pixels after the one before. With Exit at 104 and width 90, Edit goes to
        ' 200, Delete to 296 and Exit to 392.
        btnAdd.Left = btn_select.Left : btnUpdate.Left = btnExit.Left + btnExit.Width + 6
        btnDelete.Left = btnUpdate.Left + btnUpdate.Width + 6 : btnExit.Left = btnDelete.Left + btnDelete.Width + 6
    End Sub

    ''' <summary>Opens the add dialog of a master list screen.</summary>
    Protected Overridable Sub AddRecord()
    End Sub

    ''' <summary>Opens the edit dialog for the chosen row.</summary>
    Protected Overridable Sub EditRecord(ByVal row As DataRow)
    End Sub

    ''' <summary>Deletes the chosen row.</summary>
    Protected Overridable Sub DeleteRecord(ByVal row As DataRow)
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is current or the row is not bound to a DataRowView, so the
    ''' buttons can react instead of failing.
    ''' </summary>
    Private Function CurrentDataRow() As DataRow
        If grdPopupList.CurrentRow Is Nothing Then Return Nothing
        Dim drv As DataRowView = TryCast(grdPopupList.CurrentRow.DataBoundItem, DataRowView)
        If drv Is Nothing Then Return Nothing
        Return drv.Row
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            AddRecord()
            ' Reloads with the current search text so a record added in the dialog shows up. Any
            ' error goes to the shared error message.
            ShowList()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            Dim row As DataRow = CurrentDataRow()
            If row Is Nothing Then
                ' Without a current row a message is shown and no edit dialog opens.
                W_Language.W_MSG_Information_ByIndex(77)
                Exit Sub
            End If
            EditRecord(row)
            ShowList()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim row As DataRow = CurrentDataRow()
            If row Is Nothing Then
                W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            ' The row is deleted only after a Yes to the confirmation, and the list is then
            ' reloaded.
            If W_Language.W_MSG_Confirm_ByIndex(5) = System.Windows.Forms.DialogResult.Yes Then
                DeleteRecord(row)
                ShowList()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>SELECT ... FROM ... WHERE ... of the popup; the search adds AND clauses.</summary>
    Protected Overridable Function GetSQL() As String
        ' An overriding query must end in a WHERE clause, because GetList and AddCondition append
        ' AND clauses straight after it.
        Return ""
    End Function

    ''' <summary>Columns the search text is looked for in (LIKE %text%).</summary>
    Protected Overridable Function SearchColumns() As String()
        ' With no columns, GetList adds no search clause and the typed text is ignored.
        Return New String() {}
    End Function

    ''' <summary>Extra conditions (with their parameters) that the popup's own settings add.</summary>
    Protected Overridable Sub AddCondition(ByVal sbWhere As System.Text.StringBuilder, ByVal cmd As SqlCommand)
    End Sub

    ''' <summary>Keeps what the caller reads from the chosen row.</summary>
    Protected Overridable Sub SetSelected(ByVal row As DataRow)
    End Sub

    ''' <summary>Empties what the caller reads.</summary>
    Protected Overridable Sub ClearSelected()
    End Sub

    ''' <summary>Rows of the popup's query for the given search text.</summary>
    Public Function GetList(ByVal pstrSearch As String) As DataTable
        Dim objDB As New DBType_SQLServer
        Dim sbWhere As New System.Text.StringBuilder
        Dim cmd As SqlCommand = objDB.SQLServerCommand
        ' The command starts with no parameters, so the ones added below and in AddCondition are
        ' the only ones sent with this query.
        cmd.Parameters.Clear()
        ' Blank or whitespace-only text adds no clause. Otherwise one @Search parameter serves all
        ' columns: text "ab" with columns A and B gives " AND (A LIKE @Search OR B LIKE @Search)"
        ' with @Search set to "%ab%".
        If pstrSearch.Trim <> "" AndAlso SearchColumns.Length > 0 Then
            sbWhere.Append(" AND (")
            sbWhere.Append(String.Join(" OR ", SearchColumns.Select(Function(c) c & " LIKE @Search").ToArray))
            sbWhere.Append(")")
            cmd.Parameters.AddWithValue("@Search", "%" & pstrSearch.Trim & "%")
        End If
        ' Called even without search text, so a popup's own filters apply to every load.
        AddCondition(sbWhere, cmd)
        ' The base query and the AND clauses are joined in that order, with nothing between them.
        objDB.SetSQLString = GetSQL() & sbWhere.ToString
        objDB.SetCommandType = DBType_SQLServer.enuCommandType.Text
        objDB.EXEC_DataAdapter()
        Return objDB.GetDataTable
    End Function

    ''' <summary>Turns a list such as "'1','4'" or "2" into @p0,@p1 ... parameters.</summary>
    Protected Shared Function InList(ByVal pstrList As String, ByVal pstrName As String, ByVal cmd As SqlCommand) As String
        ' Splits on commas, trims spaces and single quotes, and skips empty parts. With pstrName
        ' "p", the list "'1', '4'" adds @p0 = 1 and @p1 = 4 and returns "@p0,@p1". The numbering
        ' counts only kept values, so "1,,4" also gives @p0 and @p1.
        Dim names As New List(Of String)
        For Each strValue As String In pstrList.Split(","c)
            Dim v As String = strValue.Trim.Trim("'"c)
            If v = "" Then Continue For
            Dim p As String = "@" & pstrName & names.Count
            cmd.Parameters.AddWithValue(p, v)
            names.Add(p)
        Next
        Return String.Join(",", names.ToArray)
    End Function

    Protected Sub ShowList()
        ' Re-runs the query with the text now in the box and binds a new DataTable.
        grdPopupList.DataSource = GetList(txtSearch.Text)
    End Sub

    Private Sub frmPopup_Base_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Clearing first means a popup shown again starts with empty properties, so an earlier
            ' choice is not returned by mistake.
            ClearSelected()
            ShowList()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ShowList()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub SelectCurrent()
        ' In master list mode Select is hidden, so choosing a row never closes that screen.
        If Not btn_select.Visible Then Exit Sub
        Dim row As DataRow = CurrentDataRow()
        If row Is Nothing Then Exit Sub
        SetSelected(row)
        ' Setting DialogResult on a modal form closes it, and ShowDialog returns OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        SelectCurrent()
    End Sub

    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        ' Double-clicks on the header (row index -1) are ignored. In master list mode a
        ' double-click acts as Edit.
        If e.RowIndex < 0 Then Exit Sub
        If btn_select.Visible Then SelectCurrent() Else btnUpdate.PerformClick()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Clearing here keeps the "empty means nothing chosen" rule even after a Select had stored
        ' values.
        ClearSelected()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
