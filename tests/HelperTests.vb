Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions

Public Class HelperTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path; the constructor creates
    ''' it and Dispose deletes it recursively, along with every picture and page written there.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Writes a blank w-by-h bitmap as a JPEG named name into the test folder and returns its full
    ''' path, so tests can control each picture's shape.
    ''' </summary>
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

        ' The 400x200 picture is wider than 150 and should be scaled to that width with its aspect
        ' ratio kept (200 * 150 / 400 = 75, so 150x75). The 100x80 picture is narrower and should
        ' keep its size.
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
        Dim errInfo As String = ""
        ' The "missing" subfolder is never created, so the write must report false and fill
        ' errInfo rather than throw.
        Assert.False(helper.SaveTextToFile("x", Path.Combine(folder, "missing", "index.html"), errInfo))
        Assert.NotEmpty(errInfo)
    End Sub

    <Fact>
    Public Sub CreatePageLinksPortraitsThenLandscapesAndSquaresByPosition()
        ' Positions 1..10: landscape, portrait, square, then four portraits and three landscapes.
        Dim shapes As String = "lpspppplll"
        Dim files(shapes.Length - 1) As String
        For i As Integer = 0 To shapes.Length - 1
            ' "p" gives 30x40 (taller than wide), "l" gives 40x30, and "s" gives 40x40.
            Dim w As Integer = If(shapes(i) = "p"c, 30, 40)
            Dim h As Integer = If(shapes(i) = "l"c, 30, 40)
            files(i) = Picture(shapes(i) & ".jpg", w, h)
        Next

        Dim helper As New webbgallery1.ChtmlHelper
        helper.CreatePage("Café", "Header", "index", folder & Path.DirectorySeparatorChar, files,
                          "desc", "pic", "a,b", "http://home/", "http://banner/", "#FF0000", "#000080")
        Dim bytes As Byte() = File.ReadAllBytes(Path.Combine(folder, "index.html"))
        ' Reads the charset declared in the page as ASCII, then decodes the whole page with that
        ' charset, so "Café" compares correctly whatever encoding the page uses.
        Dim charset As String = Regex.Match(Text.Encoding.ASCII.GetString(bytes), "charset=([-\w]+)").Groups(1).Value
        Dim html As String = Text.Encoding.GetEncoding(charset).GetString(bytes)

        Assert.Contains("<TITLE>Café</TITLE>", html)
        Assert.Contains("<BODY BGCOLOR='#FF0000' TEXT='#000080'>", html)
        Assert.Contains("<A HREF='p.jpg'><IMG SRC='th_2p.jpg' ALT='pic2'", html)
        Dim thumbs As New List(Of String)
        For Each m As Match In Regex.Matches(html, "SRC='(th_[^']*)'")
            thumbs.Add(m.Groups(1).Value)
        Next
        ' Portraits come first in position order (2, 4-7), then landscapes and squares in position
        ' order (1, 3, 8-10). Each thumbnail is named "th_" plus the position plus the file name.
        Assert.Equal({"th_2p.jpg", "th_4p.jpg", "th_5p.jpg", "th_6p.jpg", "th_7p.jpg",
                      "th_1l.jpg", "th_3s.jpg", "th_8l.jpg", "th_9l.jpg", "th_10l.jpg"}, thumbs)
        Dim perRow As New List(Of Integer)
        ' Splitting on row boundaries and counting thumbnail tags in each part gives the number of
        ' pictures per table row.
        For Each row As String In Regex.Split(html, "</TR><TR>")
            perRow.Add(Regex.Matches(row, "<IMG SRC='th_").Count)
        Next
        Assert.Equal({4, 1, 3, 2}, perRow)

        ' A missing output folder here surfaces as an IOException instead of a false result.
        Assert.Throws(Of IOException)(Sub() helper.CreatePage("t", "h", "index", Path.Combine(folder, "missing") & Path.DirectorySeparatorChar, files,
                                                               "", "", "", "", "", "", ""))
    End Sub

End Class
