' Holds the values of one suggested-action record (index, description, status and add/update audit
' fields) as plain properties on a class derived from DBType_SQLServer. It runs no queries itself;
' its two methods only reset the result holders behind the DataTable and ScalarOutput properties.
Imports WMS_STD_Formula
Imports System.Data.SqlClient

Public Class ms_QCSuggestAction
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Created empty at construction so Clear can run at once; only Dispose replaces it, setting it
    ''' to Nothing.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

    Dim _qCSuggestAction_Index As String
    Dim _description As String
    Dim _add_by As String
    Dim _add_date As Date
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As Date
    Dim _update_branch As Integer
    ''' <summary>
    ''' Kept as a plain Integer; the setter stores any value with no range check.
    ''' </summary>
    Dim _status_id As Integer

#Region "Property"
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property QCSuggestAction_Index() As String
        Get
            Return _qCSuggestAction_Index
        End Get
        Set(ByVal Value As String)
            _qCSuggestAction_Index = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
        End Set
    End Property

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Public Property Status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property
#End Region

#Region "Method"
    ''' <summary>
    ''' Leaves _dataTable as Nothing and does not recreate it, so a later Clear would throw a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' Removes the rows but keeps the same DataTable object, and sets the scalar to an empty
    ''' string, unlike the Nothing that Dispose leaves.
    ''' </summary>
    Public Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub
#End Region

End Class
