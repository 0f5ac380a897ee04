' Encodes an image as quality-90 JPEG bytes into the caller's array variable, replacing whatever
' it held.
Imports System.Drawing.Imaging
Imports System.IO

Module ImageMod

    'Generate Jpg from Image
    Public Sub setJPEGDataFromImage(theImage As System.Drawing.Image, ByRef data As Byte())
        Dim codecs As ImageCodecInfo() = ImageCodecInfo.GetImageEncoders()
        Dim selectedCodec As ImageCodecInfo = Nothing
        ' There is no early exit, so the last JPEG-typed encoder wins.
        For Each codec As ImageCodecInfo In codecs
            If codec.MimeType = "image/jpeg" Then
                selectedCodec = codec
            End If
        Next

        Dim encoderParameters As EncoderParameters
        encoderParameters = New EncoderParameters(1)
        encoderParameters.Param(0) = New EncoderParameter(Encoder.Quality, 90L)

        Dim stream As New MemoryStream()
        theImage.Save(stream, selectedCodec, encoderParameters)
        ' An upper bound of length minus one gives exactly the encoded byte count.
        ReDim data(CInt(stream.Length) - 1)
        ' Save leaves the position at the end, so rewind before reading.
        stream.Position = 0
        stream.Read(data, 0, CInt(stream.Length))
    End Sub
End Module
