' Holds an operation type, a SKU and its ratio items, all supplied once through the constructor,
' for Savedata to branch on and walk the ratio list.
Imports Microsoft.VisualBasic
Imports System
Imports Common = WMS_SM_Formula.Common
Imports WMS_SM_Formula


Public Class ms_SKU_ManageData
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' This initializer runs before the constructor body, so objStatus is still its default ADDNEW
    ''' here; the constructor then replaces this object.
    ''' </summary>
    Private _objSKU As ms_SKU = New ms_SKU(objStatus)

    Private _objSKURatioItem As List(Of ms_SKURatio)

    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByRef objSKU As ms_SKU, ByRef objSKURatioItem As List(Of ms_SKURatio))

        objStatus = Operation_Type
        _objSKU = objSKU
        _objSKURatioItem = objSKURatioItem
    End Sub

    Public Function Savedata() As Boolean
        Try

            Select Case objStatus

                Case enuOperation_Type.UPDATE

                Case enuOperation_Type.ADDNEW

            End Select

            Dim i As Integer
            Dim strSku_Index As String
            ' An empty list skips the loop; a list that is Nothing throws on Count, and the Catch
            ' block rethrows it.
            For i = 0 To _objSKURatioItem.Count - 1
                strSku_Index = _objSKURatioItem(i).Sku_Index
            Next
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
