' Provides a DataGridView column whose cells are edited through a DateTimePicker that the grid
' hosts as its editing control. The column installs a CalendarCell as its template, optionally
' with a format string. When editing starts, the grid creates a CalendarEditingControl because of
' EditType, and the cell's InitializeEditingControl loads the format and the current date into it.
' Each change in the picker sets the changed flag and marks the grid's current cell dirty, so the
' grid can commit the new date.
Imports WMS_STD_Master
Public Class DataGridViewCalendarColumn
    Inherits DataGridViewColumn
    ''' <summary>
    ''' The format string flows into the cell, which uses it both for display and for the picker
    ''' while editing.
    ''' </summary>
    Public Sub New(ByVal pstrFormat As String)
        ' First call the base class.
        MyBase.New(New CalendarCell(pstrFormat))
    End Sub
    Public Sub New()
        MyBase.New(New CalendarCell)
    End Sub
    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Nothing is accepted as a template; any other value passes only when a CalendarCell
            ' can be assigned to its runtime type, and otherwise InvalidCastException is thrown.
            If Not (value Is Nothing) AndAlso Not value.GetType().IsAssignableFrom(GetType(CalendarCell)) Then
                Throw New InvalidCastException("Must be a CalendarCell")
            End If
            ' Perform the base class’ default behavior.
            MyBase.CellTemplate = value
        End Set
    End Property
End Class
Public Class CalendarCell
    Inherits DataGridViewTextBoxCell
    ''' <summary>
    ''' Starts empty, so a cell made with the parameterless constructor gives the picker an empty
    ''' custom format.
    ''' </summary>
    Private _My_Format As String = ""
    Public Sub New(ByVal pstrFormat As String)
        ' Style.Format controls how the grid shows the date outside editing, while My_Format is
        ' applied to the picker when editing begins.
        Me.Style.Format = pstrFormat
        Me.My_Format = pstrFormat
    End Sub
    Public Sub New()

    End Sub
#Region "Overrides"
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        ' Set the value of the editing control to the current cell value.
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' The grid built this control from EditType, so the cast matches; every picker setting is
        ' reapplied here on each edit.
        Dim ctl As CalendarEditingControl = CType(DataGridView.EditingControl, CalendarEditingControl)
        ctl.Format = DateTimePickerFormat.Custom
        ctl.CustomFormat = Me.My_Format
        ' The range is widened before Value is assigned, because DateTimePicker rejects a value
        ' outside MinDate and MaxDate.
        ctl.MaxDate = DateTimePicker.MaximumDateTime
        ctl.MinDate = DateTimePicker.MinimumDateTime
        ctl.Checked = False
        ' The helper is asked for the value as String; when its text is empty, the cell is taken
        ' to hold no date and the picker opens at the current time.
        Dim strStatus As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Me.Value, GetType(String)).ToString
        If strStatus = "" Then
            ctl.Value = Now
        Else
            ctl.Value = CDate(Me.Value)
        End If

        End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            ' Return the type of the editing contol that CalendarCell uses.
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            ' Return the type of the value that CalendarCell contains.
            Return GetType(Date)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' Use the current date and time as the default value.
            Return DateTime.Now
        End Get
    End Property

    Public Overrides Function Clone() As Object
        ' The base clone does not know about My_Format, so it is copied here; the grid clones the
        ' template for new cells, and without this they would lose the format.
        Dim cell As CalendarCell = CType(MyBase.Clone(), CalendarCell)
        cell.My_Format = Me.My_Format
        Return cell
    End Function
#End Region
    Public Property My_Format() As String
        Get
            Return Me._My_Format
        End Get
        Set(ByVal value As String)
            Me._My_Format = value
        End Set
    End Property
End Class
Friend Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl
    ''' <summary>
    ''' These three fields only store what the grid sets through the interface properties below.
    ''' </summary>
    Private dataGridViewControl As DataGridView
    Private valueIsChanged As Boolean = False
    Private rowIndexNum As Integer
    Public Sub New()
    End Sub
    Public Property EditingControlFormattedValue() As Object _
        Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' The value goes out through Date.ToString with the current culture, and the setter
            ' reads strings back with DateTime.Parse; any non-string value is ignored.
            Return Me.Value.ToString()
        End Get
        Set(ByVal value As Object)
            If TypeOf value Is String Then
                Me.Value = DateTime.Parse(CStr(value))
            End If
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context _
As DataGridViewDataErrorContexts) As Object _
Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.Value.ToString()
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As _
DataGridViewCellStyle) Implements _
IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
        Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
        Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer _
        Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, _
ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements _
IDataGridViewEditingControl.EditingControlWantsInputKey

        ' Let the DateTimePicker handle the keys listed.
        Select Case key And Keys.KeyCode
            ' Returning True keeps arrow, Home, End and paging keys inside the picker for changing
            ' date parts; all other keys go to the grid.
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, _
            Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp

                Return True
            Case Else
                Return False
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) _
        Implements IDataGridViewEditingControl.PrepareEditingControlForEdit

        ' No preparation need to be done.
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() _
    As Boolean Implements _
    IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' False means the grid keeps the editing control's size and position when the date
            ' changes.
            Return False
        End Get
    End Property
    Public Property EditingControlDataGridView() _
    As DataGridView Implements _
    IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean _
    Implements _
    IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            valueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor _
    Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property
    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' Notify the DataGridView that the contents of the cell
        ' have changed.
        valueIsChanged = True
        ' The flag is set before the grid is notified, so the grid sees a changed value when it
        ' checks EditingControlValueChanged.
        EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub

End Class
