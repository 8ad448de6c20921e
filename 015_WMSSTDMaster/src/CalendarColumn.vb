''' <summary>
''' A grid column whose cells are edited with a DateTimePicker (short date format).
''' </summary>
Public Class CalendarColumn
    Inherits DataGridViewColumn

    ''' <summary>
    ''' The template is a new CalendarCell, so each cell the grid creates for this column is a
    ''' CalendarCell.
    ''' </summary>
    Public Sub New()
        MyBase.New(New CalendarCell)
    End Sub

    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Only a CalendarCell can be the template of this column.
            If value IsNot Nothing AndAlso Not TypeOf value Is CalendarCell Then
                Throw New InvalidCastException("Must be a CalendarCell")
            End If
            ' A Nothing value passes the check above and clears the template.
            MyBase.CellTemplate = value
        End Set
    End Property
End Class

''' <summary>The cell of a CalendarColumn: shows a date, edits it with a CalendarEditingControl.</summary>
Public Class CalendarCell
    Inherits DataGridViewTextBoxCell

    Public Sub New()
        ' Format "d" shows the short date of the current culture, which matches the picker's Short
        ' format and the ToShortDateString text the editing control returns.
        Me.Style.Format = "d"
    End Sub

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' The grid creates its editing control from EditType, so this cast to
        ' CalendarEditingControl holds.
        Dim ctl As CalendarEditingControl = CType(DataGridView.EditingControl, CalendarEditingControl)
        ' An empty or non-date cell opens on today.
        If Me.Value Is Nothing OrElse IsDBNull(Me.Value) OrElse Not IsDate(Me.Value) Then
            ctl.Value = DateTime.Now
        Else
            ' CDate converts a date or a date string using the current culture; the IsDate check
            ' above has already turned away values it cannot convert.
            ctl.Value = CDate(Me.Value)
        End If
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            ' The grid creates and hosts an instance of this type when a cell of this column goes
            ' into edit.
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            ' With DateTime as the value type, the grid parses the short-date text it gets from
            ' the editing control back into a DateTime when the edit is committed.
            Return GetType(DateTime)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' A new row starts with the current date and time; the time part is kept in the value
            ' but the "d" format hides it.
            Return DateTime.Now
        End Get
    End Property
End Class

''' <summary>The DateTimePicker that edits a CalendarCell.</summary>
Public Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private _DataGridView As DataGridView
    ''' <summary>
    ''' Set to True by OnValueChanged; the grid reads and resets it through
    ''' EditingControlValueChanged.
    ''' </summary>
    Private _ValueChanged As Boolean
    Private _RowIndex As Integer

    Public Sub New()
        Me.Format = DateTimePickerFormat.Short
    End Sub

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Only the date goes back to the grid. A picked time of day is lost when the grid
            ' parses this string against ValueType.
            Return Me.Value.ToShortDateString()
        End Get
        Set(ByVal value As Object)
            ' Any value that is not a string holding a date, such as Nothing or DBNull, leaves the
            ' picker's current date unchanged.
            If TypeOf value Is String AndAlso IsDate(value) Then Me.Value = CDate(value)
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.Value.ToShortDateString()
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
        Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
        Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return _RowIndex
        End Get
        Set(ByVal value As Integer)
            _RowIndex = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' The picker keeps the keys that move within it.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                ' Other keys, such as Tab or Enter, go to the grid when the grid wants them, and
                ' otherwise stay with the picker.
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    ''' <summary>
    ''' Nothing to prepare here, so selectAll is ignored.
    ''' </summary>
    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' False tells the grid that it does not need to move or resize the control when the
            ' date changes.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return _DataGridView
        End Get
        Set(ByVal value As DataGridView)
            _DataGridView = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return _ValueChanged
        End Get
        Set(ByVal value As Boolean)
            _ValueChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' Tells the grid the cell changed, so the new date is committed.
        _ValueChanged = True
        ' Before the grid attaches the control, _DataGridView is Nothing and only the flag is set.
        If _DataGridView IsNot Nothing Then _DataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub
End Class
