' Loads the per-drop charge tiers into a DataTable that callers read through the DataTable
' property once the query has run. GetAllAsDataTable builds its SQL, clears and refills the
' parameters of the inherited shared command, connects, fills, and disconnects in Finally. A
' successful run replaces _dataTable with the new result.
Imports System.Data.SqlClient

''' <summary>
''' Per-drop charge rate rows under a transport charge (svar_TransportChargePerDropItem), the charge
''' side of svar_TransportPaymentPerDropItem. svar_TransportChargeTransaction writes them.
''' </summary>
Public Class svar_TransportChargePerDropItem
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts empty and is swapped for a new table on each successful query. If the query throws
    ''' before the assignment, the previous result stays.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public Property TransportChargePerDropItem_Index As String = ""
    Public Property TransportCharge_Index As String = ""
    Public Property QtyDropStart As Double
    Public Property QtyDropEnd As Double
    Public Property QtyDropMax As Double
    Public Property RateTransportPerDrop As Double
    Public Property isOverflow As Boolean
    Public Property OverflowPerDrop As Double
    Public Property OverflowPerDropUnit As Integer
    Public Property OverflowRate As Double
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
    Public Property Flo1 As Double
    Public Property Flo2 As Double
    Public Property Flo3 As Double
    Public Property Flo4 As Double
    Public Property Flo5 As Double
    Public Property add_by As String = ""
    Public Property add_branch As Integer

    ''' <summary>
    ''' Lists the tiers not marked -1; an empty charge index lists the tiers of every charge.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal pstrTransportCharge_Index As String)
        Dim strSQL As String = " "
        Try
            ' Overwrites the placeholder set on the line above.
            strSQL = " SELECT     * "
            strSQL &= " FROM svar_TransportChargePerDropItem "
            strSQL &= " WHERE    status_id <> -1 "
            If pstrTransportCharge_Index <> "" Then
                strSQL &= "   AND    TransportCharge_Index = @TransportCharge_Index "
            End If
            ' Ascending QtyDropStart returns the tiers in drop-count order, so a tier starting at
            ' 1 comes before one starting at 6.
            strSQL &= " ORDER BY QtyDropStart "
            ' Clearing drops any parameters an earlier call left on the shared command.
            SQLServerCommand.Parameters.Clear()
            ' The parameter is added whether or not the filter was appended. With an empty index
            ' the SQL never references it.
            SQLServerCommand.Parameters.Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = pstrTransportCharge_Index
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' GetDataTable is read only after EXEC_DataAdapter has run on an open connection, so
            ' the order connectDB, EXEC_DataAdapter, GetDataTable must stay.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

End Class
