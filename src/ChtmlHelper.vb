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
        Dim start As Integer = 0
        Dim count As Integer = 0
        Dim newfilename As String
        HTMLData = "<HTML>" & vbCrLf
        HTMLData = HTMLData & "<HEAD>" & vbCrLf
        HTMLData = HTMLData & "<META HTTP-EQUIV='Content-Type' CONTENT='text/html; charset=utf-8'>" & vbCrLf
        ' Values are inserted as is inside single-quoted attributes, so they must not contain a
        ' single quote.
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
        Dim A As Integer = 0
        Dim filter As String
        Dim img As Drawing.Image
        Dim srcpos As Integer = 0
        For Each filter In files
            start = start + 1
            img = Image.FromFile(filter)
            srcpos = filter.LastIndexOf(Path.DirectorySeparatorChar)
            newfilename = filter.Substring(srcpos + 1)
            ' Only strictly taller images; square images go with the landscape ones.
            If img.Height > img.Width Then
                count = count + 1
                HTMLData = HTMLData & "<TD><CENTER><A HREF='" & newfilename & "'>" & _
                "<IMG SRC='" & "th_" & start & newfilename & "' ALT='" & ImgAltTag & start & "'   BORDER=0>" & _
                "<BR></A></CENTER></TD>" & vbCrLf
                ' Portrait rows hold four thumbnails, landscape rows three.
                If count = 4 Then
                    HTMLData = HTMLData & "</TR><TR>" & vbCrLf
                    count = 0
                End If
            End If
            img.Dispose()
        Next
        ' Reset so each file keeps the same position number in both passes, matching its th_
        ' thumbnail.
        start = 0
        HTMLData = HTMLData & "</TR><TR>" & vbCrLf
        HTMLData = HTMLData & "<center>&nbsp;</center>" & vbCrLf
        For Each filter In files
            start = start + 1
            img = Image.FromFile(filter)

            srcpos = filter.LastIndexOf(Path.DirectorySeparatorChar)
            newfilename = filter.Substring(srcpos + 1)
            If img.Width >= img.Height Then
                A = A + 1
                HTMLData = HTMLData & "<TD><CENTER><A HREF='" & newfilename & "'>" & _
                "<IMG SRC='" & "th_" & start & newfilename & "' ALT='" & ImgAltTag & start & "'   BORDER=0>" & _
                "<BR></A></CENTER></TD>" & vbCrLf
                If A = 3 Then
                    HTMLData = HTMLData & "</TR><TR>" & vbCrLf
                    A = 0
                End If
            End If
            img.Dispose()
        Next
        HTMLData = HTMLData & "</TR></TABLE></TD></TR></TABLE>" & vbCrLf
        HTMLData = HTMLData & "<center>&nbsp;</center>" & vbCrLf
        HTMLData = HTMLData & "<center>&nbsp;</center>" & vbCrLf
        ' Expects banner.jpg next to the page.
        HTMLData = HTMLData & "<center><a href='" & BannerURL & "'><img border='0' src='banner.jpg' ></a></center>" & vbCrLf
        HTMLData = HTMLData & "<CENTER>&nbsp;</CENTER>" & vbCrLf
        HTMLData = HTMLData & "<CENTER><a href='" & HomeURL & "'>Home</a></center>" & vbCrLf
        HTMLData = HTMLData & "</BODY></HTML>"

        ' HTMLFolder is joined without a separator, so it must end with a path separator.
        Dim ErrInfo As String = ""
        If Not SaveTextToFile(HTMLData, HTMLFolder & HTMLFileName & ".html", ErrInfo) Then Throw New IOException(ErrInfo)
    End Sub
    ''' <summary>
    ''' Returns True only when writing and closing succeed; any exception yields False, with its
    ''' message in ErrInfo.
    ''' </summary>
    Public Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, _
           Optional ByRef ErrInfo As String = "") As Boolean
        Dim bAns As Boolean = False
        Dim objReader As StreamWriter
        Try
            ' An existing file at FullPath is overwritten.
            objReader = New StreamWriter(FullPath)
            objReader.Write(strData)
            objReader.Close()
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function
End Class
