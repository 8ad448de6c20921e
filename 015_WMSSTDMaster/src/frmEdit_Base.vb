' Builds an add/edit dialog for one table from column and caption pairs, with a label and text box
' per column, and treats the first column as the record's code. Columns registered with UseList
' get a drop-down laid over their box on Load; for SaveType 1 the row of RecordIndex is then read
' into the boxes. Save requires a filled code that no other live row uses, then writes the box
' values plus FixedValues with a parameterized INSERT (new index from Sy_AutoNumber) or UPDATE.
' Values go through parameters; table and column names come from the constructor's arguments.
Imports System.Data.SqlClient

''' <summary>
''' The add / edit dialog of a plain master table: one text box per column, SaveType 0 adds a
''' row (its index from Sy_AutoNumber, the first column must be filled and not used yet),
''' SaveType 1 edits the row named by RecordIndex. A deleted row keeps status_id -1.
''' </summary>
Public Class frmEdit_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 0 adds and 1 edits; Load reads the row only for 1, and a successful save sets it to 1.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Empty while adding until SaveRecord assigns the new index from Sy_AutoNumber.
    ''' </summary>
    Public RecordIndex As String = ""
    ''' <summary>Columns written with every save beside the text boxes (e.g. the owning customer).</summary>
    Protected ReadOnly FixedValues As New Dictionary(Of String, Object)

    Private ReadOnly _Table As String
    Private ReadOnly _IndexColumn As String
    Private ReadOnly _Columns As String()
    ''' <summary>
    ''' Case-insensitive, so Field("driver_id") finds the Driver_Id box.
    ''' </summary>
    Private ReadOnly _Boxes As New Dictionary(Of String, TextBox)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' Column to list SQL; it is only read by BindLists on Load, so UseList must be called before
    ''' the form loads.
    ''' </summary>
    Private ReadOnly _Lists As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Friend WithEvents btnSave As New Button
    Friend WithEvents btnExit As New Button

    ''' <param name="pFields">column, caption, column, caption ...; the first column is the code.</param>
    Public Sub New(ByVal pTitle As String, ByVal pTable As String, ByVal pIndexColumn As String, ByVal ParamArray pFields As String())
        _Table = pTable
        _IndexColumn = pIndexColumn
        Dim cols As New List(Of String)
        Dim y As Integer = 12
        ' Walks the pairs: an odd last argument has no caption and is skipped, and no arguments
        ' give no rows.
        For i As Integer = 0 To pFields.Length - 2 Step 2
            cols.Add(pFields(i))
            Dim lbl As New Label With {.Text = pFields(i + 1), .Left = 12, .Top = y + 3, .Width = 130, .Name = "lbl" & pFields(i)}
            Dim txt As New TextBox With {.Left = 150, .Top = y, .Width = 260, .Name = "txt" & pFields(i)}
            Me.Controls.Add(lbl)
            Me.Controls.Add(txt)
            ' A repeated column replaces the earlier entry here, but both boxes stay on the form
            ' and _Columns lists the column twice.
            _Boxes(pFields(i)) = txt
            y += 28
        Next
        ' Keeps argument order; _Columns(0) is the code that SaveRecord checks.
        _Columns = cols.ToArray
        btnSave.SetBounds(150, y + 8, 90, 28)
        btnSave.Text = "Save"
        btnSave.Name = "btnSave"
        btnExit.SetBounds(246, y + 8, 90, 28)
        btnExit.Text = "Exit"
        btnExit.Name = "btnExit"
        Me.Controls.Add(btnSave)
        Me.Controls.Add(btnExit)
        ' Each row is 28 pixels, so the driver's 6 rows end at y = 180, the buttons sit at 188 and
        ' the client height is 230.
        Me.ClientSize = New Size(430, y + 50)
        Me.Text = pTitle
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        ' Esc clicks Exit.
        Me.CancelButton = btnExit
    End Sub

    ''' <summary>The text box of a column.</summary>
    Public ReadOnly Property Field(ByVal pColumn As String) As TextBox
        Get
            ' An unknown column throws KeyNotFoundException.
            Return _Boxes(pColumn)
        End Get
    End Property

    ''' <summary>Shows a column as a drop-down list of pSQL's rows (value, text; a blank one first) over its text box.</summary>
    Protected Sub UseList(ByVal pColumn As String, ByVal pSQL As String)
        _Lists(pColumn) = pSQL
    End Sub

    Private Sub BindLists()
        For Each kv As KeyValuePair(Of String, String) In _Lists
            ' The hidden text box stays the value holder that LoadRecord and SaveRecord use; the
            ' combo only edits it.
            Dim txt As TextBox = _Boxes(kv.Key)
            Dim objDB As DBType_SQLServer = NewDB()
            objDB.SetSQLString = kv.Value
            objDB.EXEC_DataAdapter()
            Dim dt As DataTable = objDB.GetDataTable
            ' A blank first row with value "" lets an empty box select it; the query's first
            ' column is the value and the second the text.
            dt.Rows.InsertAt(dt.NewRow, 0)
            dt.Rows(0)(0) = ""
            Dim cbo As New ComboBox With {.Left = txt.Left, .Top = txt.Top, .Width = txt.Width, .Name = "cbo" & kv.Key, .DropDownStyle = ComboBoxStyle.DropDownList}
            Me.Controls.Add(cbo)
            cbo.DisplayMember = dt.Columns(1).ColumnName
            cbo.ValueMember = dt.Columns(0).ColumnName
            cbo.DataSource = dt
            ' Runs before LoadRecord, so the boxes are still empty and the blank row is chosen;
            ' LoadRecord's text then moves the combo through the TextChanged handler.
            cbo.SelectedValue = txt.Text
            txt.Visible = False
            ' SelectedValue is Nothing with no selection, so the index is checked first.
            AddHandler cbo.SelectedIndexChanged, Sub() If cbo.SelectedIndex >= 0 Then txt.Text = cbo.SelectedValue.ToString
            AddHandler txt.TextChanged, Sub() cbo.SelectedValue = txt.Text
        Next
    End Sub

    ''' <summary>
    ''' Each query gets its own object with a text command and no parameters, so parameters never
    ''' carry over between calls.
    ''' </summary>
    Private Function NewDB() As DBType_SQLServer
        Dim objDB As New DBType_SQLServer
        objDB.SetCommandType = DBType_SQLServer.enuCommandType.Text
        objDB.SQLServerCommand.Parameters.Clear()
        Return objDB
    End Function

    ''' <summary>Fills the boxes from the row of RecordIndex.</summary>
    Public Sub LoadRecord()
        Dim objDB As DBType_SQLServer = NewDB()
        objDB.SQLServerCommand.Parameters.AddWithValue("@Index", RecordIndex)
        objDB.SetSQLString = "SELECT * FROM " & _Table & " WHERE " & _IndexColumn & " = @Index"
        objDB.EXEC_DataAdapter()
        ' No row leaves the boxes as they are, without a message.
        If objDB.GetDataTable.Rows.Count = 0 Then Exit Sub
        Dim row As DataRow = objDB.GetDataTable.Rows(0)
        For Each col As String In _Columns
            ' DBNull shows as an empty box.
            _Boxes(col).Text = row(col).ToString
        Next
    End Sub

    ''' <summary>True when another live row already has this code.</summary>
    Public Function IsDuplicate(ByVal pstrCode As String) As Boolean
        Dim objDB As DBType_SQLServer = NewDB()
        objDB.SQLServerCommand.Parameters.AddWithValue("@Code", pstrCode)
        objDB.SQLServerCommand.Parameters.AddWithValue("@Index", RecordIndex)
        ' Excludes the row itself by index and rows with status_id -1; a NULL status counts as
        ' live. Editing row 5 with its own code unchanged counts 0.
        objDB.SetSQLString = "SELECT COUNT(*) FROM " & _Table & " WHERE " & _Columns(0) & " = @Code AND " & _IndexColumn & " <> @Index AND (status_id IS NULL OR status_id <> -1)"
        objDB.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        objDB.EXEC_Command()
        Return Val(objDB.GetScalarOutput) > 0
    End Function

    ''' <summary>Adds (SaveType 0) or updates (1) the row; False with a message when the code is empty or used.</summary>
    Public Overridable Function SaveRecord() As Boolean
        ' Trimmed, so a code of only spaces counts as empty.
        Dim strCode As String = _Boxes(_Columns(0)).Text.Trim
        If strCode = "" Then
            W_Language.W_MSG_Information_ByIndex(74)
            Return False
        End If
        If IsDuplicate(strCode) Then
            W_Language.W_MSG_Information_ByIndex(45)
            Return False
        End If
        Dim objDB As DBType_SQLServer = NewDB()
        ' A copy, so FixedValues stays unchanged; a box column overrides a fixed value of the same
        ' name in any case.
        Dim values As New Dictionary(Of String, Object)(FixedValues, StringComparer.OrdinalIgnoreCase)
        For Each col As String In _Columns
            ' An empty box is saved as "" rather than NULL.
            values(col) = _Boxes(col).Text.Trim
        Next
        Dim i As Integer = 0
        Dim names As New List(Of String)
        ' Parameter @pn and names(n) share position n, so each column pairs with its value in both
        ' statements.
        For Each kv As KeyValuePair(Of String, Object) In values
            objDB.SQLServerCommand.Parameters.AddWithValue("@p" & i, kv.Value)
            names.Add(kv.Key)
            i += 1
        Next
        objDB.SQLServerCommand.Parameters.AddWithValue("@User", WV_UserName)
        If SaveType = 0 Then
            Dim oAuto As New Sy_AutoNumber
            ' Assigned before the insert runs; if the insert throws, SaveType is still 0 and a
            ' retry takes a new number.
            RecordIndex = oAuto.getSys_Value(_IndexColumn)
            objDB.SQLServerCommand.Parameters.AddWithValue("@Index", RecordIndex)
            ' The driver gives INSERT INTO ms_Driver
            ' (Driver_Index,Driver_Id,...,Mobile,status_id,add_by,add_date) VALUES
            ' (@Index,@p0,...,@p5,0,@User,GETDATE()).
            objDB.SetSQLString = "INSERT INTO " & _Table & " (" & _IndexColumn & "," & String.Join(",", names.ToArray) & ",status_id,add_by,add_date) VALUES (@Index," & String.Join(",", Enumerable.Range(0, i).Select(Function(n) "@p" & n).ToArray) & ",0,@User,GETDATE())"
        Else
            objDB.SQLServerCommand.Parameters.AddWithValue("@Index", RecordIndex)
            ' Rewrites every box and fixed column; status_id and the add columns stay untouched.
            objDB.SetSQLString = "UPDATE " & _Table & " SET " & String.Join(",", Enumerable.Range(0, i).Select(Function(n) names(n) & " = @p" & n).ToArray) & ",update_by = @User,update_date = GETDATE() WHERE " & _IndexColumn & " = @Index"
        End If
        objDB.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        objDB.EXEC_Command()
        ' A second Save in the same dialog then updates the row just inserted instead of inserting
        ' again.
        SaveType = 1
        Return True
    End Function

    ''' <summary>Marks the row deleted (status_id -1).</summary>
    Public Shared Sub DeleteRecord(ByVal pTable As String, ByVal pIndexColumn As String, ByVal pIndex As String)
        Dim objDB As New DBType_SQLServer
        objDB.SQLServerCommand.Parameters.AddWithValue("@Index", pIndex)
        ' The row stays; lists and IsDuplicate skip it by status_id -1.
        objDB.SetSQLString = "UPDATE " & pTable & " SET status_id = -1 WHERE " & pIndexColumn & " = @Index"
        objDB.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        objDB.EXEC_Command()
    End Sub

    Private Sub frmEdit_Base_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            BindLists()
            ' Lists are bound first so the loaded text reaches the combos.
            If SaveType = 1 Then LoadRecord()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If SaveRecord() Then
                W_Language.W_MSG_Information_ByIndex(1)
                ' Closes the modal dialog; on False the dialog stays open with the message already
                ' shown.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ' Database errors end up here and leave the dialog open.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
