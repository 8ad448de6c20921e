' Bundles an operation type with a caller-supplied ms_SKU object and a list of ms_SKURatio
' objects. Savedata walks that list, reading each item's Sku_Index, then returns False.
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class ms_SKU_ManageData
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Enum"
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
#End Region

#Region "Property and Member"
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' The field initializer runs before the constructor body, so this ms_SKU is built with
    ''' objStatus still at ADDNEW (0) and is then replaced by the objSKU argument.
    ''' </summary>
    Private _objSKU As New ms_SKU(objStatus)
    Private _objSKURatioItem As System.Collections.Generic.List(Of ms_SKURatio)
#End Region

#Region "Constructor"
    Sub New(ByVal Operation_Type As enuOperation_Type, ByRef objSKU As ms_SKU, ByRef objSKURatioItem As List(Of ms_SKURatio))

        objStatus = Operation_Type
        _objSKU = objSKU
        _objSKURatioItem = objSKURatioItem

    End Sub
#End Region

#Region "Methods"

    Public Function Savedata() As Boolean
        Try
            Select Case objStatus

                Case enuOperation_Type.ADDNEW

                Case enuOperation_Type.UPDATE

            End Select

            ' A list passed in as Nothing makes Count throw, and the Catch rethrows it to the
            ' caller.
            For i As Integer = 0 To _objSKURatioItem.Count - 1

                Dim skuindex As String = _objSKURatioItem(i).Sku_Index
            Next

            Return (False)

        Catch ex As System.Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
