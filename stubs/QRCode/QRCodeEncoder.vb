' A stand-in for the ThoughtWorks QR code encoder (ThoughtWorks.QRCode.Codec.QRCodeEncoder), for this
' program. The encoding itself is done by the QRCoder package; this keeps the settings the code sets
' and hands back a Bitmap of the code, QRCodeScale pixels a module.

Imports QRCoder

Namespace ThoughtWorks.QRCode.Codec

    Public Class QRCodeEncoder

        Public Enum ENCODE_MODE
            [BYTE]
        End Enum

        Public Property QRCodeEncodeMode As ENCODE_MODE = ENCODE_MODE.BYTE
        ''' <summary>Pixels a module.</summary>
        Public Property QRCodeScale As Integer = 4
        ''' <summary>The QR version (1-40), which fixes the size and so how much text fits; 0 picks the smallest that fits.</summary>
        Public Property QRCodeVersion As Integer = 7

        Public Function Encode(content As String) As Bitmap
            Dim version = If(QRCodeVersion >= 1 AndAlso QRCodeVersion <= 40, QRCodeVersion, -1)
            ' Byte mode (the only one the program asks for) is had by forcing UTF-8 bytes.
            Using generator As New QRCodeGenerator(),
                  data = generator.CreateQrCode(content, QRCodeGenerator.ECCLevel.M, True, False, QRCodeGenerator.EciMode.Default, version),
                  code As New Global.QRCoder.QRCode(data)
                Return code.GetGraphic(Math.Max(1, QRCodeScale), Color.Black, Color.White, True)
            End Using
        End Function
    End Class

End Namespace
