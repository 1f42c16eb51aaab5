' Builds a static HTML gallery page as one string and writes it with SaveTextToFile. CreatePage
' makes two passes over files with the same numbering. The first pass adds portrait images four to
' a row, and the second adds landscape or square images three to a row. Each cell links the file
' name and shows its th_ thumbnail. Each image is opened only to compare its width and height,
' then disposed. The page ends with a banner link and a Home link.
Imports System.IO
Imports System.Drawing
Imports Microsoft.VisualBasic

Public Class ChtmlHelper

    ''' <summary>
    ''' Each entry in files is a full path; the text after its last path separator is the link target
    ''' and, after th_ and its 1-based position, the thumbnail name.
    ''' </summary>
    Public Sub CreatePage(ByVal HTMLTitle As String, ByVal HTMLText As String, ByVal HTMLFileName As String, ByVal HTMLFolder As String, ByVal files As Array, _
                          ByVal MetaDesc As String, ByVal ImgAltTag As String, ByVal MetaKeywords As String, ByVal HomeURL As String, ByVal BannerURL As String, ByVal Backgroundcolor As String, ByVal Fontcolor As String)
        Dim HTMLData As String = ""
        ' position is the file's 1-based index in files. It is reset before the second pass, so a
        ' file gets the same number in either pass and its thumbnail name matches.
        Dim position As Integer = 0
        Dim portraitCount As Integer = 0
        Dim fileName As String
        HTMLData = "<HTML>" & vbCrLf
        HTMLData = HTMLData & "<HEAD>" & vbCrLf
        HTMLData = HTMLData & "<META HTTP-EQUIV='Content-Type' CONTENT='text/html; charset=utf-8'>" & vbCrLf
        HTMLData = HTMLData & "<META NAME='Description' CONTENT='" & MetaDesc & "'>" & vbCrLf
        HTMLData = HTMLData & "<META NAME='keywords'CONTENT='" & MetaKeywords & "' >" & vbCrLf
        HTMLData = HTMLData & "<TITLE>" & HTMLTitle & "</TITLE>" & vbCrLf
        HTMLData = HTMLData & "<STYLE> A:link {color: " & "#000000" & ";} A:visited {color: " & "#000000" & ";} A,TR,TD,DIV {font-family: Times;}</STYLE>" & vbCrLf
        HTMLData = HTMLData & "</head>" & vbCrLf
        HTMLData = HTMLData & "<BODY BGCOLOR='" & Backgroundcolor & "' TEXT='" & Fontcolor & "'>" & vbCrLf
        HTMLData = HTMLData & "<CENTER>" & vbCrLf
        HTMLData = HTMLData & "<TABLE BGCOLOR=''><TR><TD>" & vbCrLf
        HTMLData = HTMLData & "<FONT SIZE='+2' FACE='Times'>" & HTMLText & "</FONT>" & vbCrLf
        HTMLData = HTMLData & "</TD></TR></TABLE><BR>" & vbCrLf

        HTMLData = HTMLData & "<TABLE BORDER=0 BGCOLOR=''><TR><TD>" & vbCrLf
        HTMLData = HTMLData & "<TABLE BORDER=0 BGCOLOR=''><TR>" & vbCrLf
        Dim landscapeCount As Integer = 0
        Dim filePath As String
        Dim img As Drawing.Image
        Dim srcpos As Integer = 0
        For Each filePath In files
            position = position + 1
            img = Image.FromFile(filePath)
            ' For example, a path of C:\pics\a.jpg gives srcpos 7 and fileName a.jpg. With no
            ' separator, LastIndexOf returns -1, so the whole string is used.
            srcpos = filePath.LastIndexOf(Path.DirectorySeparatorChar)
            fileName = filePath.Substring(srcpos + 1)
            ' Only strictly taller images; square images go with the landscape ones.
            If img.Height > img.Width Then
                portraitCount = portraitCount + 1
                ' For example, the third file a.jpg yields the thumbnail th_3a.jpg and the ALT
                ' text ImgAltTag followed by 3.
                HTMLData = HTMLData & "<TD><CENTER><A HREF='" & fileName & "'>" & _
                "<IMG SRC='" & "th_" & position & fileName & "' ALT='" & ImgAltTag & position & "'   BORDER=0>" & _
                "<BR></A></CENTER></TD>" & vbCrLf
                ' After every fourth portrait cell the row is closed and a new one is opened, and
                ' the counter restarts at zero.
                If portraitCount = 4 Then
                    HTMLData = HTMLData & "</TR><TR>" & vbCrLf
                    portraitCount = 0
                End If
            End If
            img.Dispose()
        Next
        position = 0
        ' The current row is closed before the landscape cells, so portrait and landscape images
        ' never share a row.
        HTMLData = HTMLData & "</TR><TR>" & vbCrLf
        HTMLData = HTMLData & "<center>&nbsp;</center>" & vbCrLf
        For Each filePath In files
            position = position + 1
            img = Image.FromFile(filePath)

            srcpos = filePath.LastIndexOf(Path.DirectorySeparatorChar)
            fileName = filePath.Substring(srcpos + 1)
            ' This test is the exact complement of the portrait test, so each file appears in
            ' exactly one of the two passes.
            If img.Width >= img.Height Then
                landscapeCount = landscapeCount + 1
                HTMLData = HTMLData & "<TD><CENTER><A HREF='" & fileName & "'>" & _
                "<IMG SRC='" & "th_" & position & fileName & "' ALT='" & ImgAltTag & position & "'   BORDER=0>" & _
                "<BR></A></CENTER></TD>" & vbCrLf
                ' Landscape rows hold three cells, where portrait rows hold four.
                If landscapeCount = 3 Then
                    HTMLData = HTMLData & "</TR><TR>" & vbCrLf
                    landscapeCount = 0
                End If
            End If
            img.Dispose()
        Next
        HTMLData = HTMLData & "</TR></TABLE></TD></TR></TABLE>" & vbCrLf
        HTMLData = HTMLData & "<center>&nbsp;</center>" & vbCrLf
        HTMLData = HTMLData & "<center>&nbsp;</center>" & vbCrLf
        ' banner.jpg is a relative source, so it must sit in the same folder as the generated
        ' page.
        HTMLData = HTMLData & "<center><a href='" & BannerURL & "'><img border='0' src='banner.jpg' ></a></center>" & vbCrLf
        HTMLData = HTMLData & "<CENTER>&nbsp;</CENTER>" & vbCrLf
        HTMLData = HTMLData & "<CENTER><a href='" & HomeURL & "'>Home</a></center>" & vbCrLf
        HTMLData = HTMLData & "</BODY></HTML>"

        ' HTMLFolder is joined without a separator, so it must end with a path separator.
        Dim ErrInfo As String = ""
        ' SaveTextToFile reports a failure as False with a message. That failure is raised here as
        ' an IOException so it cannot pass unnoticed.
        If Not SaveTextToFile(HTMLData, HTMLFolder & HTMLFileName & ".html", ErrInfo) Then Throw New IOException(ErrInfo)
    End Sub
    ''' <summary>
    ''' Returns True only when writing and closing succeed; any exception yields False, with its
    ''' message in ErrInfo.
    ''' </summary>
    Public Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, _
           Optional ByRef ErrInfo As String = "") As Boolean
        Dim bAns As Boolean = False
        Dim objWriter As StreamWriter
        Try
            ' This StreamWriter constructor creates or overwrites the file and writes UTF-8, which
            ' matches the charset declared in the page's META tag.
            objWriter = New StreamWriter(FullPath)
            objWriter.Write(strData)
            objWriter.Close()
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function
End Class
