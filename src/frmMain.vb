' Runs a two-step thumbnail gallery tool. The user picks images and a destination folder, and Save
' writes resized copies through CImgHelper. The HTML tab then builds a page through ChtmlHelper.
' The form keeps the picked file list, the chosen colours and a flag recording that thumbnails
' were made. A completed save must set that flag before Continue allows moving to the HTML tab.
' Opening files also presets the destination to the folder of the first selected file.
Imports System.IO

Public Class frmMain

    Dim files As Array
    Dim pathfile As String
    Dim imgThumb As Drawing.Image = Nothing
    ''' <summary>
    ''' Set only at the end of btnSave_Click, after the loop finishes without throwing;
    ''' btnContinue1_Click reads it to gate the HTML tab.
    ''' </summary>
    Dim blnThumbsCreated As Boolean
    ''' <summary>
    ''' Hold HTML colour strings from ColorTranslator.ToHtml and remain Nothing until the matching
    ''' colour dialog is confirmed.
    ''' </summary>
    Dim BackgroundColor, FontColor As String

    Public Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Kept for btnCreateHTML_Click, while the thumbnail loop reads the dialog's FileNames
            ' again, so both use the same selection.
            files = OpenFileDialog1.FileNames
            pathfile = Path.GetDirectoryName(OpenFileDialog1.FileName)
            txtSavetoFolder.Text = pathfile
        End If

    End Sub
    Private Sub frmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        If Not imgThumb Is Nothing Then
            e.Graphics.DrawImage(imgThumb, 30, 20, imgThumb.Width, imgThumb.Height)
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim imageHelper As New CImgHelper
        Dim iImgCount As Integer

        iImgCount = 0

        If txtSavetoFolder.Text = String.Empty Then
            MessageBox.Show("Select a destination folder")
            Exit Sub
        End If

        If Not IsNumeric(txtWidth.Text) OrElse txtWidth.Text = String.Empty Then
            MessageBox.Show("Width must contain a numeric value")
            Exit Sub
        End If

        ' The text is converted to a number for this comparison, so "350" is rejected and "300"
        ' passes; the IsNumeric check above keeps the conversion from failing.
        If txtWidth.Text > 300 Then
            MessageBox.Show("Thumbnail width cannot be larger than 300 pixels")
            Exit Sub
        End If

        Dim i As Integer
        Dim x As String

        i = 0

        ' Counts the selected files; with none selected the count is zero, the loop below writes
        ' nothing and success is still reported with 0 images.
        For Each x In OpenFileDialog1.FileNames
            i = i + 1
        Next

        If i > 20 Then
            MessageBox.Show("Max 20 pics are allowed")
            Exit Sub
        End If

        barProgress.Minimum = 0
        barProgress.Maximum = i

        Dim fn As String
        Dim strFile As String
        Dim pos As Integer

        pos = 0

        For Each fn In OpenFileDialog1.FileNames
            iImgCount += 1
            ' When there is no separator, LastIndexOf returns -1 and the whole string is kept.
            pos = fn.LastIndexOf(Path.DirectorySeparatorChar)
            strFile = fn.Substring(pos + 1)
            barProgress.Increment(1)
            ' Each output is named th_, then the running count, then the original name, so a third
            ' file cat.jpg becomes th_3cat.jpg in the destination folder.
            imageHelper.SavePhoto(fn, txtSavetoFolder.Text & Path.DirectorySeparatorChar & "th_" & iImgCount & strFile, CInt(txtWidth.Text))
        Next

        MessageBox.Show("Success! " & iImgCount & " images were processed.")
        ' Reached only if no SavePhoto call threw; an exception leaves the flag as it was.
        blnThumbsCreated = True

    End Sub
    Private Sub btnSavetoFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavetoFolder.Click

        If FolderBrowserDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtSavetoFolder.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click

        Me.Close()

    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Defaults to a 150-pixel width, inside the 300 limit, and index as the page name, giving
        ' index.html.
        txtWidth.Text = "150"
        txtHTMLFilename.Text = "index"

    End Sub

    Private Sub btnContinue1_Click(sender As Object, e As EventArgs) Handles btnContinue1.Click

        If blnThumbsCreated = True Then
            tabCtrl.SelectedTab = tabCtrl.TabPages("tabPageHTML")
        Else
            MessageBox.Show("You must create the thumbs before you can create the HTML file")
        End If

    End Sub

    Private Sub btnCreateHTML_Click(sender As Object, e As EventArgs) Handles btnCreateHTML.Click

        Dim objCHTMLHelper As New ChtmlHelper
        ' files keeps the selection from btnOpen, and the folder is passed with a trailing
        ' separator. The colours stay Nothing if never picked.
        Try
            objCHTMLHelper.CreatePage(txtTitleTag.Text, txtText.Text, txtHTMLFilename.Text, txtSavetoFolder.Text & Path.DirectorySeparatorChar, files, txtMetaDesc.Text, txtAltTag.Text, txtKeywords.Text, txtFooterURL.Text, txtBannerURL.Text, BackgroundColor, FontColor)
        Catch ex As IOException
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Dim htmlPath As String

        ' Rebuilds the path CreatePage writes to, e.g. folder out and name index give
        ' out\index.html, which Process.Start opens with the default handler for .html files.
        htmlPath = txtSavetoFolder.Text & Path.DirectorySeparatorChar & txtHTMLFilename.Text & ".html"

        If MessageBox.Show("HTML page created! Do you want to open it in your default browser?", "Open HTML file", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Process.Start(htmlPath)
        End If

    End Sub
    Private Sub btnFooterBanner_Click(sender As Object, e As EventArgs) Handles btnFooterBanner.Click

        Dim fileName As String

        If dlgBanner.ShowDialog = DialogResult.OK Then
            fileName = dlgBanner.FileName
        End If

        Dim fileNew As String = txtSavetoFolder.Text & Path.DirectorySeparatorChar & "banner.jpg"

        ' If the dialog was cancelled, fileName is still Nothing, File.Exists returns False and
        ' nothing is copied; otherwise any earlier banner.jpg is overwritten.
        If File.Exists(fileName) Then
            File.Copy(fileName, fileNew, True)
            MsgBox("Banner copied!")
        End If

    End Sub

    Private Sub btnBackgroundColor_Click(sender As Object, e As EventArgs) Handles btnBackgroundColor.Click

        If dlgColor.ShowDialog = DialogResult.OK Then
            BackgroundColor = System.Drawing.ColorTranslator.ToHtml(dlgColor.Color)
        End If

    End Sub

    Private Sub btnFontColor_Click(sender As Object, e As EventArgs) Handles btnFontColor.Click

        If dlgColor.ShowDialog = DialogResult.OK Then
            FontColor = System.Drawing.ColorTranslator.ToHtml(dlgColor.Color)
        End If

    End Sub
End Class
