' Loads an image from src, shrinks it to width w while keeping its proportions if it is wider than
' that, and writes the result to dest as a quality-100 JPEG. Images no wider than w are written at
' their original size. Exceptions from loading or saving reach the caller; otherwise the function
' returns True.
Imports System.Drawing.Imaging

Public Class CImgHelper

    Public Function SavePhoto(ByVal src As String, ByVal dest As String, ByVal w As Integer) As Boolean

        Dim img As Image = Image.FromFile(src)
        Dim thumb As Bitmap

        ' Only images wider than w are resized. The height is divided by the same ratio so the
        ' proportions stay the same.
        If img.Width > w Then
            ' e.g. 4000x3000 with w=800 gives a ratio of 5 and an 800x600 bitmap.
            Dim ratio As Double = img.Width / w
            thumb = New Bitmap(w, CInt(img.Height / ratio))
            Dim r As New Rectangle(0, 0, w, thumb.Height)
            Dim g As Graphics = Graphics.FromImage(thumb)

            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
            g.InterpolationMode = Drawing2D.InterpolationMode.High

            ' The whole source rectangle is drawn into r, so the image is scaled into the new
            ' bitmap rather than cropped.
            g.DrawImage(img, r, 0, 0, img.Width, img.Height, GraphicsUnit.Pixel)
            g.Dispose()
        Else
            thumb = img
        End If

        '保存到文件里
        'jpg压缩
        Dim enc() As ImageCodecInfo = ImageCodecInfo.GetImageEncoders()
        Dim codec As ImageCodecInfo = Nothing
        Dim Index As Integer = 0
        ' The JPEG encoder is picked by its FormatDescription, and the loop stops at the first
        ' match. If no encoder matches, codec stays Nothing.
        For Index = 0 To enc.Length - 1
            If (enc(Index).FormatDescription.Equals("JPEG")) Then
                codec = enc(Index)
                Exit For
            End If
        Next Index

        Dim newParams As EncoderParameters
        Dim newParam As EncoderParameter
        Dim newQuality As Long
        Dim newQualityEncoder As Encoder

        newQualityEncoder = Encoder.Quality
        newParams = New EncoderParameters(1)
        ' 100 is the top of the JPEG quality scale. It is held in a Long so that the Long overload
        ' of EncoderParameter is chosen.
        newQuality = 100
        newParam = New EncoderParameter(newQualityEncoder, newQuality)
        newParams.Param(0) = newParam
        Try
            thumb.Save(dest, codec, newParams)
        Finally
            ' Clean up
            thumb.Dispose()
            img.Dispose()
        End Try

        Return True
    End Function

End Class
