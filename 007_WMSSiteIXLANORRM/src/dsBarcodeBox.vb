''' <summary>
''' The data of a box sticker report: one row a sticker, Barcode holding the QR code image's bytes.
''' </summary>
Public Class dsBarcodeBox
    Inherits DataSet

    Public Sub New()
        Dim dt = Tables.Add("BarcodeBox")
        For Each name In {"SO_NO", "Lot_NO", "SKU_Name", "QTY", "Total_QTY", "SKU_ID", "MFG_Date", "EXP_Date",
                          "Ratio", "Package_Name", "Total_Weight"}
            dt.Columns.Add(name, GetType(String))
        Next
        dt.Columns.Add("Barcode", GetType(Byte()))
    End Sub
End Class
