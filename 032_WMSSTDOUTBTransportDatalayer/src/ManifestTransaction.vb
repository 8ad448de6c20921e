Imports System.Data.SqlClient

''' <summary>
''' Saves a transport manifest (trip) header with its items, and takes items off a manifest.
''' The header and each item are written through tb_TransportManifest and
''' tb_TransportManifestItem.
''' </summary>
Public Class ManifestTransaction
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        Add
        Update
        AssignItem
    End Enum

    Private objStatus As enuOperation_Type
    Private _objTransportManifest As tb_TransportManifest
    Private _objTransportManifestItemCollection As New List(Of tb_TransportManifestItem)
    Private _TransportManifest_No As String = ""

    ''' <summary>
    ''' The number the saved manifest carries; drawn from the document numbers when the header
    ''' came without one.
    ''' </summary>
    Public ReadOnly Property TransportManifest_No() As String
        Get
            Return _TransportManifest_No
        End Get
    End Property

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objTransportManifest As tb_TransportManifest, ByVal objTransportManifestItemCollection As List(Of tb_TransportManifestItem))
        objStatus = Operation_Type
        _objTransportManifest = objTransportManifest
        _objTransportManifestItemCollection = objTransportManifestItemCollection
    End Sub

    ''' <summary>
    ''' Add inserts the header and its items; Update rewrites the header and adds its items to those
    ''' already on it (the truck-load form's orders for a vehicle whose open manifest it took).
    ''' Returns the manifest index, or "" for any other operation type.
    ''' </summary>
    Public Function SaveData() As String
        Select Case objStatus
            Case enuOperation_Type.Add
                If _objTransportManifest.TransportManifest_Index = "" Then
                    Dim oAutoNumber As New Sy_AutoNumber
                    _objTransportManifest.TransportManifest_Index = oAutoNumber.getSys_Value("TransportManifest_Index")
                    oAutoNumber = Nothing
                End If
                If _objTransportManifest.TransportManifest_No = "" Then
                    Dim oDocNumber As New Sy_DocumentNumber
                    _objTransportManifest.TransportManifest_No = oDocNumber.getAuto_DocumentNumber("TM", "TransportManifest_No", "tb_TransportManifest")
                    oDocNumber = Nothing
                End If
                _objTransportManifest.Insert()
            Case enuOperation_Type.Update
                _objTransportManifest.Update()
            Case Else
                Return ""
        End Select

        For Each oItem As tb_TransportManifestItem In _objTransportManifestItemCollection
            oItem.TransportManifest_Index = _objTransportManifest.TransportManifest_Index
            oItem.Insert()
        Next
        SetSalesOrderStatus(_objTransportManifest.TransportManifest_Index, _objTransportManifest.Status)
        _TransportManifest_No = _objTransportManifest.TransportManifest_No
        Return _objTransportManifest.TransportManifest_Index
    End Function

    ''' <summary>
    ''' Takes one item off its manifest after it was moved to a newly created manifest.
    ''' </summary>
    Public Sub DeleteItem_CreateNewTMS(ByVal pstrTransportManifest_Index As String, ByVal pstrTransportManifestItem_Index As String)
        DeleteItems(pstrTransportManifest_Index, pstrTransportManifestItem_Index)
    End Sub

    ''' <summary>
    ''' The sales orders on the manifest take its status as their transport status (as
    ''' tb_TransportManifest.Manifest_InGate does), so they leave the truck-load list.
    ''' </summary>
    Private Sub SetSalesOrderStatus(ByVal pstrTransportManifest_Index As String, ByVal pintStatus As Integer)
        Try
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Status", SqlDbType.Int).Value = pintStatus
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = pstrTransportManifest_Index
            End With
            SetSQLString = " UPDATE tb_SalesOrder SET Status_Manifest = @Status WHERE SalesOrder_Index IN " & _
                           " (SELECT SalesOrder_Index FROM tb_TransportManifestItem WHERE TransportManifest_Index = @TransportManifest_Index) "
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' An empty item index removes every item of the manifest.
    ''' </summary>
    Private Sub DeleteItems(ByVal pstrTransportManifest_Index As String, ByVal pstrTransportManifestItem_Index As String)
        Dim strSQL As String = " DELETE FROM tb_TransportManifestItem WHERE TransportManifest_Index = @TransportManifest_Index "
        If pstrTransportManifestItem_Index <> "" Then
            strSQL &= " AND TransportManifestItem_Index = @TransportManifestItem_Index "
        End If
        Try
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = pstrTransportManifest_Index
                .Add("@TransportManifestItem_Index", SqlDbType.VarChar, 13).Value = pstrTransportManifestItem_Index
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
