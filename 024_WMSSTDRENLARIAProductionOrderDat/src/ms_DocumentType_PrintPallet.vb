' Holds the fields of a print-pallet document type and loads the list of such types for a process.
' getDocumentTypePrintPallet records the process id, reads the index and description of each row
' for it whose status_id is not -1, and leaves the result in the table exposed by DataTable. The
' operation type given to the constructor is kept in objStatus.
Imports WMS_STD_Formula
Public Class ms_DocumentType_PrintPallet : Inherits DBType_SQLServer

   Private _dataTable As New DataTable
   Private _scalarOutput As String

   Private _documentTypePrintPallet_Index As String
   Private _documentTypePrintPallet_Id As String
   Private _process_Id As Integer
   Private _description As String
   Private _add_by As String
   Private _add_date As DateTime
   Private _add_branch As Integer
   Private _update_by As String
   Private _update_date As DateTime
   Private _update_branch As Integer
   Private objStatus As enuOperation_Type

   ''' <summary>
   ''' Holds the last result of getDocumentTypePrintPallet; before any call it is the empty table
   ''' created with the field.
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
   ''' DocumentType_Index and DocumentType_Id are stored in the _documentTypePrintPallet_ fields, so
   ''' the public names differ from the backing names.
   ''' </summary>
   Public Property DocumentType_Index() As String
      Get
         Return _documentTypePrintPallet_Index
      End Get
      Set(ByVal Value As String)
         _documentTypePrintPallet_Index = Value
      End Set
   End Property
   Public Property DocumentType_Id() As String
      Get
         Return _documentTypePrintPallet_Id
      End Get
      Set(ByVal Value As String)
         _documentTypePrintPallet_Id = Value
      End Set
   End Property
   Public Property Process_Id() As Integer
      Get
         Return _process_Id
      End Get
      Set(ByVal Value As Integer)
         _process_Id = Value
      End Set
   End Property

   Public Property [Description]() As String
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

   ''' <summary>
   ''' With only this constructor declared there is no parameterless one, so an operation type must
   ''' be given when creating the object.
   ''' </summary>
   Public Sub New(ByVal Operation_Type As enuOperation_Type)
      objStatus = Operation_Type
   End Sub

   ''' <summary>
   ''' Also overwrites the Process_Id property with the argument before building the query.
   ''' </summary>
   Public Sub getDocumentTypePrintPallet(ByVal value_of_process_id As Integer)
      _process_Id = value_of_process_id
      Dim sql As String = ""
      Try
         sql = "  SELECT  DocumentTypePrintPallet_Index,  Description "
         sql &= " FROM     ms_DocumentType_PrintPallet "
         sql &= " WHERE Process_Id= " & _process_Id & " and status_id not in ( -1 )"

         SetSQLString = sql
         connectDB()
         EXEC_DataAdapter()
         _dataTable = GetDataTable

      Catch ex As Exception
         Throw ex
      Finally
         disconnectDB()

      End Try
   End Sub

   Public Enum enuOperation_Type As Integer
      ADDNEW = 0
      UPDATE = 1
      DELETE = 2
      SEARCH = 3
      [NULL] = 4
      ''' <summary>
      ''' Tranction is an alias with value 0, so it equals ADDNEW in comparisons and Select Case.
      ''' </summary>
      Tranction = ADDNEW
   End Enum
End Class
