' A grid column and the MaskedTextBox that edits its cells. The column holds a mask, a prompt
' character and a validating type, and its cell template is a DataGridViewMaskedEditCell. The
' editing control passes its Text to and from the grid as the formatted value. Each text change
' marks the grid's current cell dirty, so the grid treats the cell as edited and commits the text
' when editing ends.
Imports System.Windows.Forms

''' <summary>
''' The grid column that owns DataGridViewMaskedEditCell: it carries the Mask, PromptChar and
''' ValidatingType that the cell hands to its MaskedEditEditingControl.
''' </summary>
Public Class DataGridViewMaskedEditColumn
    Inherits DataGridViewColumn

    ''' <summary>
    ''' The defaults are no mask, an underscore as the prompt character, and String as the
    ''' validating type.
    ''' </summary>
    Private _Mask As String = ""
    Private _PromptChar As Char = "_"c
    Private _ValidatingType As System.Type = GetType(String)

    Public Sub New()
        ' Each cell that the grid creates for this column is copied from this
        ' DataGridViewMaskedEditCell template.
        MyBase.New(New DataGridViewMaskedEditCell)
    End Sub

    Public Property Mask() As String
        Get
            Return _Mask
        End Get
        Set(ByVal value As String)
            _Mask = value
        End Set
    End Property

    Public Property PromptChar() As Char
        Get
            Return _PromptChar
        End Get
        Set(ByVal value As Char)
            _PromptChar = value
        End Set
    End Property

    Public Property ValidatingType() As System.Type
        Get
            Return _ValidatingType
        End Get
        Set(ByVal value As System.Type)
            _ValidatingType = value
        End Set
    End Property

    Public Overrides Function Clone() As Object
        ' The base Clone copies only the standard column settings, so the three settings kept in
        ' this class are set on the copy by hand; without this, a copied column would fall back to
        ' the defaults.
        Dim col As DataGridViewMaskedEditColumn = CType(MyBase.Clone(), DataGridViewMaskedEditColumn)
        col.Mask = _Mask
        col.PromptChar = _PromptChar
        col.ValidatingType = _ValidatingType
        Return col
    End Function
End Class

''' <summary>
''' The MaskedTextBox that edits a DataGridViewMaskedEditCell.
''' </summary>
Public Class MaskedEditEditingControl
    Inherits MaskedTextBox
    Implements IDataGridViewEditingControl

    Private _DataGridView As DataGridView
    Private _RowIndex As Integer
    Private _ValueChanged As Boolean

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return _DataGridView
        End Get
        Set(ByVal value As DataGridView)
            _DataGridView = value
        End Set
    End Property

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            Return Me.Text
        End Get
        Set(ByVal value As Object)
            ' A Nothing value clears the box. Any other value is passed in as its ToString text;
            ' for example, the integer 42 becomes "42", which the mask then checks character by
            ' character.
            Me.Text = If(value Is Nothing, "", value.ToString)
        End Set
    End Property

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return _RowIndex
        End Get
        Set(ByVal value As Integer)
            _RowIndex = value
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

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
        Me.ForeColor = dataGridViewCellStyle.ForeColor
        Me.BackColor = dataGridViewCellStyle.BackColor
    End Sub

    Public Function EditingControlWantsInputKey(ByVal keyData As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        Select Case keyData And Keys.KeyCode
            ' These keys move the caret or erase text inside the box, so the box keeps them. Up
            ' and Down are not in this list, so they go to the grid whenever the grid wants them.
            Case Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.Delete, Keys.Back
                Return True
            Case Else
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.Text
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        ' selectAll is True when the grid wants the whole text selected as editing starts.
        If selectAll Then Me.SelectAll()
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        ' Each text change, typed or set through EditingControlFormattedValue, marks the control
        ' as changed and the current cell as dirty.
        _ValueChanged = True
        If _DataGridView IsNot Nothing Then _DataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnTextChanged(e)
    End Sub
End Class
