' Stand-in for the Barcode.NET Workshop control (BarcodeNETWorkShop.BarcodeNETWindows) that the program's
' Barcode class (WMS_OP_Barcode.Barcode) drives: it draws the text as a Code 39 barcode, with the text below the bars, and
' saves it as an image file. Only the members the program calls are here.
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace BarcodeNETWorkShop

    Public Enum BARCODE_TYPE
        BARCODE_39_1
        CODE_39
    End Enum

    Public Enum EXCEPTION_TYPE
        THROW_EXCEPTION
        NO_EXCEPTION
        SHOW_EXCEPTION
    End Enum

    Public Enum ROTATE_ANGLE
        ANGLE_0
        ANGLE_90
        ANGLE_180
        ANGLE_270
    End Enum

    Public Enum SUPPLEMENTAL_TEXT_STYLE
        NO_SUPPLEMENTAL_TEXT
        ONTOP
        BELOW
    End Enum

    Public Enum FILE_FORMAT
        BMP
        JPG
        GIF
        PNG
    End Enum

    Public Class BarcodeNETWindows

        Public Property BarcodeText As String = ""
        Public Property BarcodeType As BARCODE_TYPE = BARCODE_TYPE.CODE_39
        Public Property BarcodeColor As Color = Color.Black
        Public Property TextColor As Color = Color.Black
        Public Property RotateAngle As ROTATE_ANGLE = ROTATE_ANGLE.ANGLE_0
        Public Property TextFont As Font = SystemFonts.DefaultFont
        Public Property ExceptionType As EXCEPTION_TYPE = EXCEPTION_TYPE.THROW_EXCEPTION
        Public Property SupplementalTextStyle As SUPPLEMENTAL_TEXT_STYLE = SUPPLEMENTAL_TEXT_STYLE.BELOW

        ' Code 39: nine elements a character (bar, space, bar ...), n narrow and w wide.
        Private Const Chars As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-. *$/+%"
        Private Shared ReadOnly Patterns() As String = {
            "nnnwwnwnn", "wnnwnnnnw", "nnwwnnnnw", "wnwwnnnnn", "nnnwwnnnw", "wnnwwnnnn", "nnwwwnnnn", "nnnwnnwnw", "wnnwnnwnn", "nnwwnnwnn",
            "wnnnnwnnw", "nnwnnwnnw", "wnwnnwnnn", "nnnnwwnnw", "wnnnwwnnn", "nnwnwwnnn", "nnnnnwwnw", "wnnnnwwnn", "nnwnnwwnn", "nnnnwwwnn",
            "wnnnnnnww", "nnwnnnnww", "wnwnnnnwn", "nnnnwnnww", "wnnnwnnwn", "nnwnwnnwn", "nnnnnnwww", "wnnnnnwwn", "nnwnnnwwn", "nnnnwnwwn",
            "wwnnnnnnw", "nwwnnnnnw", "wwwnnnnnn", "nwnnwnnnw", "wwnnwnnnn", "nwwnwnnnn", "nwnnnnwnw", "wwnnnnwnn", "nwwnnnwnn", "nwnnwnwnn",
            "nwnwnwnnn", "nwnwnnnwn", "nwnnnwnwn", "nnnwnwnwn"}

        ''' <summary>The widths (in modules) of the bars and spaces of *TEXT*; a character Code 39 lacks throws.</summary>
        Public Function Encode(ByVal Text As String) As List(Of Integer)
            Dim widths As New List(Of Integer)
            For Each c As Char In "*" & Text.ToUpperInvariant() & "*"
                Dim k As Integer = Chars.IndexOf(c)
                If k < 0 Then Throw New ArgumentException("Code 39 cannot encode '" & c & "'")
                For Each e As Char In Patterns(k)
                    widths.Add(If(e = "w"c, 3, 1))
                Next
                widths.Add(1)
            Next
            Return widths
        End Function

        Public Function Draw() As Bitmap
            Dim widths As List(Of Integer)
            Try
                widths = Encode(BarcodeText)
            Catch ex As ArgumentException
                If ExceptionType = EXCEPTION_TYPE.THROW_EXCEPTION Then Throw
                widths = New List(Of Integer)
            End Try
            Const Module_Width As Integer = 2, Bar_Height As Integer = 50, Margin As Integer = 10
            Dim font As Font = If(TextFont, SystemFonts.DefaultFont)
            Dim textHeight As Integer = If(SupplementalTextStyle = SUPPLEMENTAL_TEXT_STYLE.NO_SUPPLEMENTAL_TEXT, 0, CInt(font.GetHeight()) + 2)
            Dim bmp As New Bitmap(Math.Max(1, widths.Sum() * Module_Width + 2 * Margin), Bar_Height + textHeight + 2 * Margin)
            Using g As Graphics = Graphics.FromImage(bmp), barBrush As New SolidBrush(BarcodeColor), textBrush As New SolidBrush(TextColor)
                g.Clear(Color.White)
                Dim barTop As Integer = Margin + If(SupplementalTextStyle = SUPPLEMENTAL_TEXT_STYLE.ONTOP, textHeight, 0)
                Dim x As Integer = Margin
                For i As Integer = 0 To widths.Count - 1
                    If i Mod 2 = 0 Then g.FillRectangle(barBrush, x, barTop, widths(i) * Module_Width, Bar_Height)
                    x += widths(i) * Module_Width
                Next
                If textHeight > 0 Then
                    Dim textTop As Integer = If(SupplementalTextStyle = SUPPLEMENTAL_TEXT_STYLE.ONTOP, Margin, barTop + Bar_Height + 2)
                    g.DrawString(BarcodeText, font, textBrush, Margin, textTop)
                End If
            End Using
            Select Case RotateAngle
                Case ROTATE_ANGLE.ANGLE_90 : bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                Case ROTATE_ANGLE.ANGLE_180 : bmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                Case ROTATE_ANGLE.ANGLE_270 : bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            End Select
            Return bmp
        End Function

        Public Sub SaveToFile(ByVal FileName As String, ByVal Format As FILE_FORMAT)
            Dim imageFormat As ImageFormat = ImageFormat.Bmp
            Select Case Format
                Case FILE_FORMAT.JPG : imageFormat = ImageFormat.Jpeg
                Case FILE_FORMAT.GIF : imageFormat = ImageFormat.Gif
                Case FILE_FORMAT.PNG : imageFormat = ImageFormat.Png
            End Select
            Using bmp As Bitmap = Draw()
                bmp.Save(FileName, imageFormat)
            End Using
        End Sub

    End Class

End Namespace
