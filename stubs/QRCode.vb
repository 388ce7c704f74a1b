' Replacement for the ThoughtWorks.QRCode decoder, with the members that PCI calls. The decoding
' is handed to ZXing.Net; where the picture holds no QR code, decode throws with a message.
Imports ZXing

Namespace ThoughtWorks.QRCode.Codec.Data

    Public Class QRCodeBitmapImage
        Friend ReadOnly Imagen As Global.System.Drawing.Bitmap

        Public Sub New(ByVal image As Global.System.Drawing.Bitmap)
            Imagen = image
        End Sub
    End Class

End Namespace

Namespace ThoughtWorks.QRCode.Codec

    Public Class QRCodeDecoder
        Public Function decode(ByVal image As Data.QRCodeBitmapImage) As String
            Dim lector As New BarcodeReader
            lector.Options.PossibleFormats = {BarcodeFormat.QR_CODE}
            Dim resultado As Result = lector.Decode(image.Imagen)
            If resultado Is Nothing Then
                Throw New Global.System.Exception("No se encontró un código QR en la imagen.")
            End If
            Return resultado.Text
        End Function
    End Class

End Namespace
