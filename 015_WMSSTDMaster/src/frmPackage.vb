''' <summary>
''' Add / edit dialog of a unit (ms_Package). isItem_Package 1 makes it the own unit of the product
''' Sku_Index (ms_SKU.Item_Package_index names it); SaveType 1 edits the unit of Package_Index.
''' </summary>
Public Class frmPackage
    Inherits frmEdit_Base

    ''' <summary>
    ''' A value of 1 marks the saved unit as a product's own unit and points that product's
    ''' Item_Package_index at it. Any other value leaves ms_SKU untouched.
    ''' </summary>
    Public Property isItem_Package As Integer = 0
    Public Property Sku_Index As String = ""

    Public Sub New()
        MyBase.New("หน่วย", "ms_Package", "Package_Index", "Package_Id", "รหัส", "Description", "ชื่อหน่วย", "Weight", "น้ำหนัก", "Barcode", "บาร์โค้ด")
    End Sub

    Public Property Package_Index() As String
        Get
            Return RecordIndex
        End Get
        Set(ByVal value As String)
            RecordIndex = value
        End Set
    End Property

    ''' <summary>
    ''' The flag, and zero dimensions for a new unit, go into FixedValues before the base save. Only
    ''' when that save succeeds is the product updated.
    ''' </summary>
    Public Overrides Function SaveRecord() As Boolean
        FixedValues("isItem_Package") = isItem_Package
        ' The colon statements all belong to the single-line If, so all three dimensions are
        ' zeroed only when adding.
        If SaveType = 0 Then FixedValues("Dimension_Hi") = 0 : FixedValues("Dimension_Wd") = 0 : FixedValues("Dimension_Len") = 0
        If Not MyBase.SaveRecord() Then Return False
        ' Needs both the flag and a product index. The product's Item_Package_index gets whatever
        ' RecordIndex holds after the base save.
        If isItem_Package = 1 AndAlso Sku_Index <> "" Then
            Dim objDB As New DBType_SQLServer
            objDB.SQLServerCommand.Parameters.Clear()
            objDB.SQLServerCommand.Parameters.AddWithValue("@Package_Index", RecordIndex)
            objDB.SQLServerCommand.Parameters.AddWithValue("@Sku_Index", Sku_Index)
            objDB.SetSQLString = "UPDATE ms_SKU SET Item_Package_index = @Package_Index WHERE Sku_Index = @Sku_Index"
            objDB.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            objDB.EXEC_Command()
        End If
        Return True
    End Function
End Class
