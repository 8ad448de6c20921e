' Holds one balance record in memory: an index string, an order-item index, quantity, weight,
' volume, price, five tax amounts, five Flo values and an integer status. Each value is read and
' written through a plain property. The class inherits from WMS_SM_Formula.DBType_SQLServer and
' also exposes a DataTable and a scalar result string read-only, which nothing in this class
' fills. Clear empties the table for reuse, while Dispose drops both references, so Clear cannot
' follow Dispose.
Imports System.Data.SqlClient

Public Class tb_Balance
    Inherits WMS_SM_Formula.DBType_SQLServer

#Region " DECLARE VARIABLES "
    'SQL Server Variables
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Starts as Nothing, not an empty string; Clear sets it to "" and Dispose returns it to
    ''' Nothing.
    ''' </summary>
    Private _scalarOutput As String

    ''' <summary>
    ''' The index strings start at "" and every numeric balance at 0, so an unset record reads as
    ''' empty and zero rather than Nothing.
    ''' </summary>
    Private _Balance_Index As String = ""
    Private _OrderItem_Index As String = ""
    Private _TotalQty_Bal As Double = 0
    Private _Weight_Bal As Double = 0
    Private _Volume_Bal As Double = 0
    Private _ItemTotalQty_Bal As Double = 0
    Private _Price_Bal As Double = 0
    Private _Tax1_Bal As Double = 0
    Private _Tax2_Bal As Double = 0
    Private _Tax3_Bal As Double = 0
    Private _Tax4_Bal As Double = 0
    Private _Tax5_Bal As Double = 0
    Private _flo1 As Double = 0
    Private _flo2 As Double = 0
    Private _flo3 As Double = 0
    Private _flo4 As Double = 0
    Private _flo5 As Double = 0
    ''' <summary>
    ''' Starts at 0 and is stored exactly as given; no status values are checked or mapped here.
    ''' </summary>
    Private _status As Integer = 0

#End Region


#Region " DISPOSE & CLEAR "
    ''' <summary>
    ''' Only drops the references, without removing rows or disposing the table; afterwards
    ''' DataTable returns Nothing and Clear raises a NullReferenceException on _dataTable.Clear().
    ''' </summary>
    Public Overloads Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' DataTable.Clear removes every row but keeps the columns, so the same table can be refilled;
    ''' the scalar result becomes "" rather than Nothing.
    ''' </summary>
    Public Overloads Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub
#End Region

#Region " PUBLIC PROPERTIES "
    ''' <summary>
    ''' Returns the single table created with the instance, not a copy, so a later Clear empties it
    ''' for every caller holding the reference.
    ''' </summary>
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

    ''' <summary>
    ''' This setter and those below store the value as given, with no range, sign or null check; for
    ''' example, setting TotalQty_Bal to -5 keeps -5.
    ''' </summary>
    Public Property Balance_Index() As String
        Get
            Return _Balance_Index
        End Get
        Set(ByVal Value As String)
            _Balance_Index = Value
        End Set
    End Property
    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal Value As String)
            _OrderItem_Index = Value
        End Set
    End Property
    Public Property TotalQty_Bal() As Double
        Get
            Return _TotalQty_Bal
        End Get
        Set(ByVal Value As Double)
            _TotalQty_Bal = Value
        End Set
    End Property
    Public Property Weight_Bal() As Double
        Get
            Return _Weight_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_Bal = Value
        End Set
    End Property
    Public Property Volume_Bal() As Double
        Get
            Return _Volume_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_Bal = Value
        End Set
    End Property
    Public Property ItemTotalQty_Bal() As Double
        Get
            Return _ItemTotalQty_Bal
        End Get
        Set(ByVal Value As Double)
            _ItemTotalQty_Bal = Value
        End Set
    End Property
    Public Property Price_Bal() As Double
        Get
            Return _Price_Bal
        End Get
        Set(ByVal Value As Double)
            _Price_Bal = Value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property
    Public Property Tax1_Bal() As Double
        Get
            Return _Tax1_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax1_Bal = Value
        End Set
    End Property
    Public Property Tax2_Bal() As Double
        Get
            Return _Tax2_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax2_Bal = Value
        End Set
    End Property
    Public Property Tax3_Bal() As Double
        Get
            Return _Tax3_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax3_Bal = Value
        End Set
    End Property
    Public Property Tax4_Bal() As Double
        Get
            Return _Tax4_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax4_Bal = Value
        End Set
    End Property
    Public Property Tax5_Bal() As Double
        Get
            Return _Tax5_Bal
        End Get
        Set(ByVal Value As Double)
            _Tax5_Bal = Value
        End Set
    End Property
    ''' <summary>
    ''' Flo1 to Flo5 are five more Double slots that default to 0 and behave like the balance
    ''' fields.
    ''' </summary>
    Public Property Flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal Value As Double)
            _flo1 = Value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal Value As Double)
            _flo2 = Value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal Value As Double)
            _flo3 = Value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal Value As Double)
            _flo4 = Value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal Value As Double)
            _flo5 = Value
        End Set
    End Property
#End Region

End Class
