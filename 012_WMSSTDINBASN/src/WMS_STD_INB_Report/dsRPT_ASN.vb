Namespace Global.WMS_STD_INB_Report

    ''' <summary>
    ''' The data of the ASN print screen: table dsSelectItem holds the lines of a notice that the
    ''' user ticks (Opt = 1) before printing.
    ''' </summary>
    <System.ComponentModel.DesignerCategory("Code")>
    Public Class dsRPT_ASN
        Inherits DataSet

        Public Sub New()
            MyBase.New()
            DataSetName = "dsRPT_ASN"
            Dim dt As New DataTable("dsSelectItem")
            dt.Columns.Add("Opt", GetType(Integer)).DefaultValue = 0
            dt.Columns.Add("AdvanceShipNoticeItem_Index", GetType(String))
            dt.Columns.Add("Item_Seq", GetType(Integer))
            dt.Columns.Add("Sku_Id", GetType(String))
            dt.Columns.Add("Sku_DES", GetType(String))
            dt.Columns.Add("PLot", GetType(String))
            dt.Columns.Add("Qty", GetType(Double))
            dt.Columns.Add("EDI_Gen_XP_TotalQty", GetType(Double))
            dt.Columns.Add("Str7", GetType(String))
            dt.Columns.Add("Str8", GetType(String))
            Tables.Add(dt)
        End Sub
    End Class

End Namespace
