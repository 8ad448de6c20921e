''' <summary>
''' The data of a pallet sticker report: one row a sticker, Barcode holding the QR code image's bytes.
''' </summary>
Public Class dsBarcodePallet
    Inherits DataSet

    Public Sub New()
        Dim dt = Tables.Add("BarcodePallet")
        For Each name In {"SO_NO", "Lot_NO", "SKU_Name", "QTY", "SKU_ID", "Total_Weight", "MFG_Date", "EXP_Date",
                          "Ref1", "Ref2", "Ratio", "BoxPerPallet", "Package_Name"}
            dt.Columns.Add(name, GetType(String))
        Next
        dt.Columns.Add("Barcode", GetType(Byte()))
    End Sub
End Class
