' STAND-IN for ThoughtWorks.QRCode.Codec.QRCodeEncoder (the QR-code encoder that Frm_Printer
' draws its labels with), which no package registry serves. It keeps only the members that
' Frm_Printer sets and calls, and hands the encoding on to the NuGet package QRCoder, so the
' bitmap is a real QR code of the text: (17 + 4 * version) modules a side, QRCodeScale pixels a
' module, no quiet zone. Linked into NorleNix.dll.
Imports QRCoder

Namespace Global.ThoughtWorks.QRCode.Codec

    Public Class QRCodeEncoder

        Public Enum ENCODE_MODE
            [BYTE]
        End Enum

        Public Enum ERROR_CORRECTION
            L
            M
            Q
            H
        End Enum

        Public Property QRCodeEncodeMode As ENCODE_MODE = ENCODE_MODE.BYTE
        Public Property QRCodeScale As Integer = 4
        ''' <summary>1..40; 0 takes the smallest version that holds the text.</summary>
        Public Property QRCodeVersion As Integer = 0
        Public Property QRCodeErrorCorrect As ERROR_CORRECTION = ERROR_CORRECTION.M
        Public Property QRCodeBackgroundColor As Color = Color.White
        Public Property QRCodeForegroundColor As Color = Color.Black

        ''' <summary>The text as bytes (UTF-8) in a QR code of the set version and error correction.</summary>
        Public Function Encode(ByVal content As String) As Bitmap
            Dim level As QRCodeGenerator.ECCLevel = {QRCodeGenerator.ECCLevel.L, QRCodeGenerator.ECCLevel.M, QRCodeGenerator.ECCLevel.Q, QRCodeGenerator.ECCLevel.H}(Me.QRCodeErrorCorrect)
            Dim version As Integer = If(Me.QRCodeVersion = 0, -1, Me.QRCodeVersion)
            Using data As QRCodeData = QRCodeGenerator.GenerateQrCode(content, level, True, False, QRCodeGenerator.EciMode.Default, version)
                ' The matrix has a quiet zone round the modules, which the bitmap leaves out. Each
                ' module is set pixel by pixel, so it is exactly QRCodeScale wide.
                Dim n As Integer = 17 + 4 * data.Version
                Dim quiet As Integer = (data.ModuleMatrix.Count - n) \ 2
                Dim bmp As New Bitmap(n * Me.QRCodeScale, n * Me.QRCodeScale)
                For y As Integer = 0 To bmp.Height - 1
                    For x As Integer = 0 To bmp.Width - 1
                        Dim dark As Boolean = data.ModuleMatrix(quiet + y \ Me.QRCodeScale)(quiet + x \ Me.QRCodeScale)
                        bmp.SetPixel(x, y, If(dark, Me.QRCodeForegroundColor, Me.QRCodeBackgroundColor))
                    Next
                Next
                Return bmp
            End Using
        End Function
    End Class
End Namespace
