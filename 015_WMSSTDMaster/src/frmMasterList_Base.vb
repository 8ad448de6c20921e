''' <summary>
''' Master list screen of one plain master table (opened from the main menu): search, and Add / Edit /
''' Delete through its edit dialog (frmEdit_Base over the same columns unless the screen names its own).
''' Delete keeps the row with status_id -1.
''' </summary>
Public Class frmMasterList_Base
    Inherits frmPopup_Base

    Protected ReadOnly Title As String
    Protected ReadOnly Table As String
    Protected ReadOnly IndexColumn As String
    Protected ReadOnly _Fields As String()

    ''' <param name="pFields">column, caption, column, caption ...; the first column is the code.</param>
    Public Sub New(ByVal pTitle As String, ByVal pTable As String, ByVal pIndexColumn As String, ByVal ParamArray pFields As String())
        MyBase.New()
        Title = pTitle
        Table = pTable
        IndexColumn = pIndexColumn
        _Fields = pFields
        Me.Text = pTitle
        UseAsMasterList()
    End Sub

    Protected Overrides Function GetSQL() As String
        Return "SELECT * FROM " & Table & " WHERE (status_id IS NULL OR status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return Enumerable.Range(0, _Fields.Length \ 2).Select(Function(i) _Fields(i * 2)).ToArray
    End Function

    ''' <summary>The add / edit dialog of the table.</summary>
    Protected Overridable Function NewEditForm() As Form
        Return New frmEdit_Base(Title, Table, IndexColumn, _Fields)
    End Function

    ''' <summary>Hands the dialog its mode and, for an edit, the row's index.</summary>
    Protected Overridable Sub SetEditRecord(ByVal frm As Form, ByVal pSaveType As Integer, ByVal pIndex As String)
        Dim frmEdit As frmEdit_Base = CType(frm, frmEdit_Base)
        frmEdit.SaveType = pSaveType
        frmEdit.RecordIndex = pIndex
    End Sub

    Protected Overrides Sub AddRecord()
        Dim frm As Form = NewEditForm()
        SetEditRecord(frm, 0, "")
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub EditRecord(ByVal row As DataRow)
        Dim frm As Form = NewEditForm()
        SetEditRecord(frm, 1, row(IndexColumn).ToString)
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub DeleteRecord(ByVal row As DataRow)
        frmEdit_Base.DeleteRecord(Table, IndexColumn, row(IndexColumn).ToString)
    End Sub
End Class
