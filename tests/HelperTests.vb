Imports System.Drawing.Imaging

Public Class HelperTests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    Private Function Picture(name As String, w As Integer, h As Integer) As String
        Dim file As String = Path.Combine(folder, name)
        Using bmp As New Bitmap(w, h)
            bmp.Save(file, ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub SavePhotoScalesWiderPicturesToWidthAndKeepsNarrowerOnes()
        Dim helper As New webbgallery1.CImgHelper
        Dim wide As String = Path.Combine(folder, "th_1wide.jpg")
        Dim narrow As String = Path.Combine(folder, "th_2narrow.jpg")

        Assert.True(helper.SavePhoto(Picture("wide.jpg", 400, 200), wide, 150))
        Assert.True(helper.SavePhoto(Picture("narrow.jpg", 100, 80), narrow, 150))

        Using img As Image = Image.FromFile(wide)
            Assert.Equal(New Size(150, 75), img.Size)
            Assert.Equal(ImageFormat.Jpeg, img.RawFormat)
        End Using
        Using img As Image = Image.FromFile(narrow)
            Assert.Equal(New Size(100, 80), img.Size)
        End Using
    End Sub

    <Fact>
    Public Sub SaveTextToFileFailsWhenTheFolderIsMissing()
        Dim helper As New webbgallery1.ChtmlHelper
        Assert.False(helper.SaveTextToFile("x", Path.Combine(folder, "missing", "index.html")))
    End Sub

End Class
