Imports BarcodeNETWorkShop
Imports System.Data
Imports System.IO

Namespace Global.WMS_OP_Barcode

Public Class Barcode
    Dim objBarcode As New BarcodeNETWindows
    Dim barcodeFont As New System.Windows.Forms.FontDialog
    Public Sub GenBarcode(ByVal pstrBarcode As String)
        Try
            With objBarcode
                .BarcodeText = pstrBarcode
                .BarcodeType = BARCODE_TYPE.BARCODE_39_1
                .BarcodeColor = System.Drawing.Color.Black
                .TextColor = System.Drawing.Color.Black
                .RotateAngle = ROTATE_ANGLE.ANGLE_0

                ' The dialog is never shown here, so this is its default font.
                .TextFont = barcodeFont.Font

                ' Saving runs after all settings above are applied.
                SaveBarcode(pstrBarcode)

            End With
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function GenBarcodeToReport(ByVal pstrBarcode As String) As DataTable

        Dim objRead As BinaryReader
        Dim dtAddreaa As New DataTable
        dtAddreaa.Columns.Add("Barcode", GetType(Byte()))
        Dim dtRowAddress As DataRow = dtAddreaa.NewRow

        ' SaveBarcode only shows a message on failure, so a missing image falls through to the
        ' NoPhoto.jpg branch below.
        GenBarcode(pstrBarcode)

        Dim fs As FileStream = Nothing
        Try
            ' The path is the base directory plus the text plus ".bmp", e.g. "A123" gives
            ' BaseDirectory & "A123.bmp"; NoPhoto.jpg is the fallback.
            If IO.File.Exists(System.AppDomain.CurrentDomain.BaseDirectory + pstrBarcode + ".bmp") Then
                fs = New FileStream(System.AppDomain.CurrentDomain.BaseDirectory + pstrBarcode + ".bmp", FileMode.Open)
            Else
                fs = New FileStream(System.AppDomain.CurrentDomain.BaseDirectory + "NoPhoto.jpg", FileMode.Open)
            End If

            objRead = New BinaryReader(fs)

            Dim bytImage(fs.Length) As Byte

            bytImage = objRead.ReadBytes(Convert.ToInt32(fs.Length))
            ' Column 0 is the single "Barcode" byte-array column.
            dtRowAddress(0) = bytImage
            dtAddreaa.Rows.Add(dtRowAddress)

        Catch ex As Exception
            MsgBox("Missing 10157.jpg or nophoto.jpg in application folder")
        Finally
            If objRead IsNot Nothing Then objRead.Close()
            If fs IsNot Nothing Then fs.Close()
        End Try
        ' If reading fails, the table comes back with its column but no rows.
        Return dtAddreaa
    End Function

    Public Sub SaveBarcode(ByVal pstrBarcode As String)
        Try
            ' Writes under Application.StartupPath, while GenBarcodeToReport reads from the
            ' AppDomain base directory.
            objBarcode.SaveToFile(Application.StartupPath + "\" + pstrBarcode + ".bmp", FILE_FORMAT.BMP)
        Catch ex As Exception
            MessageBox.Show("Error saving files")
        End Try
    End Sub

    Public Sub SelectBarcodeType(ByVal pint As Int32)
        ' The integer is cast straight to the enum with no range check, and GenBarcode later
        ' resets the type anyway.
        objBarcode.BarcodeType = CType(pint, BarcodeNETWorkShop.BARCODE_TYPE)
    End Sub

    Public Sub SelectExecptionType(ByVal pint As Int32)
        objBarcode.ExceptionType = CType(pint, BarcodeNETWorkShop.EXCEPTION_TYPE)
    End Sub

    Public Sub SetBarcodeColor(ByVal color As Color)
        objBarcode.BarcodeColor = color
    End Sub

    Public Sub SetBarCodeTextColor(ByVal color As Color)

        objBarcode.TextColor = color

    End Sub

    Public Sub SetBarCodeRotateAngle(ByVal int As Int32)
        objBarcode.RotateAngle = CType(int, BarcodeNETWorkShop.ROTATE_ANGLE)
    End Sub

    Public Sub SetBarCodeTextFont(ByVal font As Font)
        objBarcode.TextFont = font
    End Sub

    Public Sub SupplementalTextStyle(ByVal int As Int32)
        objBarcode.SupplementalTextStyle = CType(int, BarcodeNETWorkShop.SUPPLEMENTAL_TEXT_STYLE)
    End Sub
End Class
End Namespace
