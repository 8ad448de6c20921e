' Reads item-status, ERP-location and document-type lookup rows, skipping those with Status_Id -1,
' and writes a document type's default item status and ERP location. Each method appends the
' caller's strWhere text unchanged after its own condition, so a non-empty value must begin with a
' connector such as AND. Results replace the shared _dataTable and are returned, except in
' getDocumentTypeByGroupUser, which only fills that private field.
Imports WMS_STD_Formula

Public Class ml_DocumentType

   Inherits DBType_SQLServer


#Region "DECLARE VARIABLE"
   Private _dataTable As New DataTable
#End Region

#Region "PEOPERTY VARIABLE"
   
   ''' <summary>
   ''' SaveDefaultDocumentType writes these two values, so set both before calling it; otherwise the
   ''' empty defaults are written.
   ''' </summary>
   Public Property ERP_Location As String = ""
   Public Property ItemStaus_Index As String = ""
#End Region

    Public Function cboItemStatus(ByVal strWhere As String) As DataTable
        Dim sql As String = ""
        Try
            sql = " select * "
            sql &= " from ms_itemStatus "
            sql &= " Where  Status_Id <> -1  " & strWhere

            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    Public Function cboERP_Location(ByVal strWhere As String) As DataTable
        Dim sql As String = ""
        Try
            sql = "select * "
            sql &= " from ms_ERP_Location "
            sql &= " Where  Status_Id <> -1  " & strWhere

            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    Public Function getDefaultDocumentType(ByVal DocumentType_Index As String, ByVal strWhere As String) As DataTable
        Dim sql As String = ""
        Try

            sql = "select * "
            sql &= " from  ms_DocumentType "
            sql &= " Where  DocumentType_Index = '" & Replace(DocumentType_Index, "'", "''") & "'  And Status_Id <> -1 " & strWhere

            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

   ''' <summary>
   ''' Updates ItemStatus_Index and ERP_Location for the matching document type and returns
   ''' Complete; failures are rethrown rather than returned.
   ''' </summary>
   Public Function SaveDefaultDocumentType(ByVal DocumentType_Index As String, ByVal strWhere As String) As String
      Dim sql As String = ""
      Dim str_output As String = "ERROR"
      Try
         sql = " Update ms_DocumentType Set "
         ' _ItemStaus_Index and _ERP_Location are the backing fields of the two auto-properties,
         ' so they hold whatever the caller set.
         sql &= " ItemStatus_Index = '" & Replace(_ItemStaus_Index, "'", "''") & "'"
         sql &= " ,ERP_Location = '" & Replace(_ERP_Location, "'", "''") & "'"
         sql &= " where DocumentType_Index = '" & Replace(DocumentType_Index, "'", "''") & "' " & strWhere

         SetSQLString = sql
         connectDB()
         SetCommandType = enuCommandType.Text
         SetEXEC_TYPE = EXEC.ExecuteNonQuery
         EXEC_Command()

         str_output = "Complete"
         Return str_output
      Catch ex As Exception
         Throw ex
      Finally
         disconnectDB()
      End Try
   End Function

   Public Sub getDocumentTypeByGroupUser(ByVal value_of_process_id As Integer, ByVal strwhere As String)
      Dim sql As String = ""
      Try
         sql = "  SELECT  DocumentType_Index,  Description "
         sql &= " FROM     ms_DocumentType "
         ' value_of_process_id is an Integer, so it goes into the SQL text unquoted.
         sql &= " WHERE Process_Id= " & value_of_process_id & " and status_id not in ( -1 )" & strwhere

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
End Class
