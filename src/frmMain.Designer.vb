<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblFile = New System.Windows.Forms.Label()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblSavetoFolder = New System.Windows.Forms.Label()
        Me.txtSavetoFolder = New System.Windows.Forms.TextBox()
        Me.btnSavetoFolder = New System.Windows.Forms.Button()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.barProgress = New System.Windows.Forms.ProgressBar()
        Me.tabCtrl = New System.Windows.Forms.TabControl()
        Me.tabPageThumbs = New System.Windows.Forms.TabPage()
        Me.btnContinue1 = New System.Windows.Forms.Button()
        Me.tabPageHTML = New System.Windows.Forms.TabPage()
        Me.txtBannerURL = New System.Windows.Forms.TextBox()
        Me.lblBannerURL = New System.Windows.Forms.Label()
        Me.btnFooterBanner = New System.Windows.Forms.Button()
        Me.txtFooterURL = New System.Windows.Forms.TextBox()
        Me.lblFooterURL = New System.Windows.Forms.Label()
        Me.txtAltTag = New System.Windows.Forms.TextBox()
        Me.lblAltTags = New System.Windows.Forms.Label()
        Me.txtKeywords = New System.Windows.Forms.TextBox()
        Me.lblKeywords = New System.Windows.Forms.Label()
        Me.txtMetaDesc = New System.Windows.Forms.TextBox()
        Me.lblMetaDesc = New System.Windows.Forms.Label()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.txtTitleTag = New System.Windows.Forms.TextBox()
        Me.lblTitleTag = New System.Windows.Forms.Label()
        Me.txtHTMLFilename = New System.Windows.Forms.TextBox()
        Me.lblFilename = New System.Windows.Forms.Label()
        Me.btnCreateHTML = New System.Windows.Forms.Button()
        Me.dlgColor = New System.Windows.Forms.ColorDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.dlgBanner = New System.Windows.Forms.OpenFileDialog()
        Me.lblBackgroundColor = New System.Windows.Forms.Label()
        Me.btnBackgroundColor = New System.Windows.Forms.Button()
        Me.btnFontColor = New System.Windows.Forms.Button()
        Me.tabCtrl.SuspendLayout()
        Me.tabPageThumbs.SuspendLayout()
        Me.tabPageHTML.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Location = New System.Drawing.Point(26, 9)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(28, 13)
        Me.lblFile.TabIndex = 0
        Me.lblFile.Text = "Files"
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(29, 25)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(94, 23)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "Select images"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Jpeg files (*.jpg)|*.jpg"
        Me.OpenFileDialog1.Multiselect = True
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(29, 77)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(36, 20)
        Me.txtWidth.TabIndex = 4
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Location = New System.Drawing.Point(26, 61)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(35, 13)
        Me.lblWidth.TabIndex = 5
        Me.lblWidth.Text = "Width"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(29, 187)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblSavetoFolder
        '
        Me.lblSavetoFolder.AutoSize = True
        Me.lblSavetoFolder.Location = New System.Drawing.Point(26, 119)
        Me.lblSavetoFolder.Name = "lblSavetoFolder"
        Me.lblSavetoFolder.Size = New System.Drawing.Size(73, 13)
        Me.lblSavetoFolder.TabIndex = 9
        Me.lblSavetoFolder.Text = "Save to folder"
        '
        'txtSavetoFolder
        '
        Me.txtSavetoFolder.Enabled = False
        Me.txtSavetoFolder.Location = New System.Drawing.Point(29, 135)
        Me.txtSavetoFolder.Name = "txtSavetoFolder"
        Me.txtSavetoFolder.Size = New System.Drawing.Size(161, 20)
        Me.txtSavetoFolder.TabIndex = 10
        '
        'btnSavetoFolder
        '
        Me.btnSavetoFolder.Location = New System.Drawing.Point(196, 133)
        Me.btnSavetoFolder.Name = "btnSavetoFolder"
        Me.btnSavetoFolder.Size = New System.Drawing.Size(75, 23)
        Me.btnSavetoFolder.TabIndex = 11
        Me.btnSavetoFolder.Text = "Browse ..."
        Me.btnSavetoFolder.UseVisualStyleBackColor = True
        '
        'btnQuit
        '
        Me.btnQuit.Location = New System.Drawing.Point(487, 366)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(75, 23)
        Me.btnQuit.TabIndex = 15
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'barProgress
        '
        Me.barProgress.Location = New System.Drawing.Point(125, 187)
        Me.barProgress.Name = "barProgress"
        Me.barProgress.Size = New System.Drawing.Size(100, 23)
        Me.barProgress.TabIndex = 17
        '
        'tabCtrl
        '
        Me.tabCtrl.Controls.Add(Me.tabPageThumbs)
        Me.tabCtrl.Controls.Add(Me.tabPageHTML)
        Me.tabCtrl.Location = New System.Drawing.Point(0, 0)
        Me.tabCtrl.Name = "tabCtrl"
        Me.tabCtrl.SelectedIndex = 0
        Me.tabCtrl.Size = New System.Drawing.Size(573, 360)
        Me.tabCtrl.TabIndex = 18
        '
        'tabPageThumbs
        '
        Me.tabPageThumbs.Controls.Add(Me.btnContinue1)
        Me.tabPageThumbs.Controls.Add(Me.barProgress)
        Me.tabPageThumbs.Controls.Add(Me.lblFile)
        Me.tabPageThumbs.Controls.Add(Me.btnSave)
        Me.tabPageThumbs.Controls.Add(Me.btnOpen)
        Me.tabPageThumbs.Controls.Add(Me.txtWidth)
        Me.tabPageThumbs.Controls.Add(Me.lblWidth)
        Me.tabPageThumbs.Controls.Add(Me.lblSavetoFolder)
        Me.tabPageThumbs.Controls.Add(Me.txtSavetoFolder)
        Me.tabPageThumbs.Controls.Add(Me.btnSavetoFolder)
        Me.tabPageThumbs.Location = New System.Drawing.Point(4, 22)
        Me.tabPageThumbs.Name = "tabPageThumbs"
        Me.tabPageThumbs.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageThumbs.Size = New System.Drawing.Size(565, 334)
        Me.tabPageThumbs.TabIndex = 0
        Me.tabPageThumbs.Text = "Create thumbnails"
        Me.tabPageThumbs.UseVisualStyleBackColor = True
        '
        'btnContinue1
        '
        Me.btnContinue1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinue1.Location = New System.Drawing.Point(363, 265)
        Me.btnContinue1.Name = "btnContinue1"
        Me.btnContinue1.Size = New System.Drawing.Size(169, 54)
        Me.btnContinue1.TabIndex = 18
        Me.btnContinue1.Text = "Create HTML -->"
        Me.btnContinue1.UseVisualStyleBackColor = True
        '
        'tabPageHTML
        '
        Me.tabPageHTML.Controls.Add(Me.btnFontColor)
        Me.tabPageHTML.Controls.Add(Me.btnBackgroundColor)
        Me.tabPageHTML.Controls.Add(Me.lblBackgroundColor)
        Me.tabPageHTML.Controls.Add(Me.txtBannerURL)
        Me.tabPageHTML.Controls.Add(Me.lblBannerURL)
        Me.tabPageHTML.Controls.Add(Me.btnFooterBanner)
        Me.tabPageHTML.Controls.Add(Me.txtFooterURL)
        Me.tabPageHTML.Controls.Add(Me.lblFooterURL)
        Me.tabPageHTML.Controls.Add(Me.txtAltTag)
        Me.tabPageHTML.Controls.Add(Me.lblAltTags)
        Me.tabPageHTML.Controls.Add(Me.txtKeywords)
        Me.tabPageHTML.Controls.Add(Me.lblKeywords)
        Me.tabPageHTML.Controls.Add(Me.txtMetaDesc)
        Me.tabPageHTML.Controls.Add(Me.lblMetaDesc)
        Me.tabPageHTML.Controls.Add(Me.txtText)
        Me.tabPageHTML.Controls.Add(Me.lblText)
        Me.tabPageHTML.Controls.Add(Me.txtTitleTag)
        Me.tabPageHTML.Controls.Add(Me.lblTitleTag)
        Me.tabPageHTML.Controls.Add(Me.txtHTMLFilename)
        Me.tabPageHTML.Controls.Add(Me.lblFilename)
        Me.tabPageHTML.Controls.Add(Me.btnCreateHTML)
        Me.tabPageHTML.Location = New System.Drawing.Point(4, 22)
        Me.tabPageHTML.Name = "tabPageHTML"
        Me.tabPageHTML.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageHTML.Size = New System.Drawing.Size(565, 334)
        Me.tabPageHTML.TabIndex = 1
        Me.tabPageHTML.Text = "Create HTML"
        Me.tabPageHTML.UseVisualStyleBackColor = True
        '
        'txtBannerURL
        '
        Me.txtBannerURL.Location = New System.Drawing.Point(235, 260)
        Me.txtBannerURL.Name = "txtBannerURL"
        Me.txtBannerURL.Size = New System.Drawing.Size(201, 20)
        Me.txtBannerURL.TabIndex = 21
        '
        'lblBannerURL
        '
        Me.lblBannerURL.AutoSize = True
        Me.lblBannerURL.Location = New System.Drawing.Point(232, 244)
        Me.lblBannerURL.Name = "lblBannerURL"
        Me.lblBannerURL.Size = New System.Drawing.Size(66, 13)
        Me.lblBannerURL.TabIndex = 20
        Me.lblBannerURL.Text = "Banner URL"
        '
        'btnFooterBanner
        '
        Me.btnFooterBanner.Location = New System.Drawing.Point(235, 286)
        Me.btnFooterBanner.Name = "btnFooterBanner"
        Me.btnFooterBanner.Size = New System.Drawing.Size(140, 23)
        Me.btnFooterBanner.TabIndex = 19
        Me.btnFooterBanner.Text = "Select footer banner ..."
        Me.btnFooterBanner.UseVisualStyleBackColor = True
        '
        'txtFooterURL
        '
        Me.txtFooterURL.Location = New System.Drawing.Point(17, 260)
        Me.txtFooterURL.Name = "txtFooterURL"
        Me.txtFooterURL.Size = New System.Drawing.Size(199, 20)
        Me.txtFooterURL.TabIndex = 16
        '
        'lblFooterURL
        '
        Me.lblFooterURL.AutoSize = True
        Me.lblFooterURL.Location = New System.Drawing.Point(14, 244)
        Me.lblFooterURL.Name = "lblFooterURL"
        Me.lblFooterURL.Size = New System.Drawing.Size(99, 13)
        Me.lblFooterURL.TabIndex = 15
        Me.lblFooterURL.Text = "Footer (Home) URL"
        '
        'txtAltTag
        '
        Me.txtAltTag.Location = New System.Drawing.Point(17, 221)
        Me.txtAltTag.Name = "txtAltTag"
        Me.txtAltTag.Size = New System.Drawing.Size(363, 20)
        Me.txtAltTag.TabIndex = 12
        '
        'lblAltTags
        '
        Me.lblAltTags.AutoSize = True
        Me.lblAltTags.Location = New System.Drawing.Point(14, 205)
        Me.lblAltTags.Name = "lblAltTags"
        Me.lblAltTags.Size = New System.Drawing.Size(77, 13)
        Me.lblAltTags.TabIndex = 11
        Me.lblAltTags.Text = "Image ALT tag"
        '
        'txtKeywords
        '
        Me.txtKeywords.Location = New System.Drawing.Point(17, 182)
        Me.txtKeywords.Name = "txtKeywords"
        Me.txtKeywords.Size = New System.Drawing.Size(363, 20)
        Me.txtKeywords.TabIndex = 10
        '
        'lblKeywords
        '
        Me.lblKeywords.AutoSize = True
        Me.lblKeywords.Location = New System.Drawing.Point(14, 166)
        Me.lblKeywords.Name = "lblKeywords"
        Me.lblKeywords.Size = New System.Drawing.Size(179, 13)
        Me.lblKeywords.TabIndex = 9
        Me.lblKeywords.Text = "META Keywords (comma separated)"
        '
        'txtMetaDesc
        '
        Me.txtMetaDesc.Location = New System.Drawing.Point(17, 143)
        Me.txtMetaDesc.Name = "txtMetaDesc"
        Me.txtMetaDesc.Size = New System.Drawing.Size(363, 20)
        Me.txtMetaDesc.TabIndex = 8
        '
        'lblMetaDesc
        '
        Me.lblMetaDesc.AutoSize = True
        Me.lblMetaDesc.Location = New System.Drawing.Point(14, 127)
        Me.lblMetaDesc.Name = "lblMetaDesc"
        Me.lblMetaDesc.Size = New System.Drawing.Size(91, 13)
        Me.lblMetaDesc.TabIndex = 7
        Me.lblMetaDesc.Text = "META description"
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(17, 104)
        Me.txtText.Name = "txtText"
        Me.txtText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtText.Size = New System.Drawing.Size(363, 20)
        Me.txtText.TabIndex = 6
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Location = New System.Drawing.Point(14, 88)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(62, 13)
        Me.lblText.TabIndex = 5
        Me.lblText.Text = "Header text"
        '
        'txtTitleTag
        '
        Me.txtTitleTag.Location = New System.Drawing.Point(17, 63)
        Me.txtTitleTag.Name = "txtTitleTag"
        Me.txtTitleTag.Size = New System.Drawing.Size(265, 20)
        Me.txtTitleTag.TabIndex = 4
        '
        'lblTitleTag
        '
        Me.lblTitleTag.AutoSize = True
        Me.lblTitleTag.Location = New System.Drawing.Point(14, 47)
        Me.lblTitleTag.Name = "lblTitleTag"
        Me.lblTitleTag.Size = New System.Drawing.Size(45, 13)
        Me.lblTitleTag.TabIndex = 3
        Me.lblTitleTag.Text = "Title tag"
        '
        'txtHTMLFilename
        '
        Me.txtHTMLFilename.Location = New System.Drawing.Point(17, 23)
        Me.txtHTMLFilename.Name = "txtHTMLFilename"
        Me.txtHTMLFilename.Size = New System.Drawing.Size(130, 20)
        Me.txtHTMLFilename.TabIndex = 2
        '
        'lblFilename
        '
        Me.lblFilename.AutoSize = True
        Me.lblFilename.Location = New System.Drawing.Point(14, 7)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.Size = New System.Drawing.Size(49, 13)
        Me.lblFilename.TabIndex = 1
        Me.lblFilename.Text = "Filename"
        '
        'btnCreateHTML
        '
        Me.btnCreateHTML.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateHTML.Location = New System.Drawing.Point(442, 259)
        Me.btnCreateHTML.Name = "btnCreateHTML"
        Me.btnCreateHTML.Size = New System.Drawing.Size(116, 60)
        Me.btnCreateHTML.TabIndex = 0
        Me.btnCreateHTML.Text = "Create HTML page"
        Me.btnCreateHTML.UseVisualStyleBackColor = True
        '
        'dlgBanner
        '
        Me.dlgBanner.FileName = "OpenFileDialog2"
        '
        'lblBackgroundColor
        '
        Me.lblBackgroundColor.AutoSize = True
        Me.lblBackgroundColor.Location = New System.Drawing.Point(422, 104)
        Me.lblBackgroundColor.Name = "lblBackgroundColor"
        Me.lblBackgroundColor.Size = New System.Drawing.Size(0, 13)
        Me.lblBackgroundColor.TabIndex = 22
        '
        'btnBackgroundColor
        '
        Me.btnBackgroundColor.Location = New System.Drawing.Point(400, 143)
        Me.btnBackgroundColor.Name = "btnBackgroundColor"
        Me.btnBackgroundColor.Size = New System.Drawing.Size(145, 23)
        Me.btnBackgroundColor.TabIndex = 23
        Me.btnBackgroundColor.Text = "Select background color"
        Me.btnBackgroundColor.UseVisualStyleBackColor = True
        '
        'btnFontColor
        '
        Me.btnFontColor.Location = New System.Drawing.Point(400, 179)
        Me.btnFontColor.Name = "btnFontColor"
        Me.btnFontColor.Size = New System.Drawing.Size(145, 23)
        Me.btnFontColor.TabIndex = 24
        Me.btnFontColor.Text = "Select font color"
        Me.btnFontColor.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 396)
        Me.Controls.Add(Me.tabCtrl)
        Me.Controls.Add(Me.btnQuit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = " Web gallery maker"
        Me.tabCtrl.ResumeLayout(False)
        Me.tabPageThumbs.ResumeLayout(False)
        Me.tabPageThumbs.PerformLayout()
        Me.tabPageHTML.ResumeLayout(False)
        Me.tabPageHTML.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblSavetoFolder As System.Windows.Forms.Label
    Friend WithEvents txtSavetoFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnSavetoFolder As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents barProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents tabCtrl As System.Windows.Forms.TabControl
    Friend WithEvents tabPageThumbs As System.Windows.Forms.TabPage
    Friend WithEvents btnContinue1 As System.Windows.Forms.Button
    Friend WithEvents tabPageHTML As System.Windows.Forms.TabPage
    Friend WithEvents btnCreateHTML As System.Windows.Forms.Button
    Friend WithEvents lblTitleTag As System.Windows.Forms.Label
    Friend WithEvents txtHTMLFilename As System.Windows.Forms.TextBox
    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents txtTitleTag As System.Windows.Forms.TextBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents txtMetaDesc As System.Windows.Forms.TextBox
    Friend WithEvents lblMetaDesc As System.Windows.Forms.Label
    Friend WithEvents txtAltTag As System.Windows.Forms.TextBox
    Friend WithEvents lblAltTags As System.Windows.Forms.Label
    Friend WithEvents txtKeywords As System.Windows.Forms.TextBox
    Friend WithEvents lblKeywords As System.Windows.Forms.Label
    Friend WithEvents dlgColor As System.Windows.Forms.ColorDialog
    Friend WithEvents txtFooterURL As System.Windows.Forms.TextBox
    Friend WithEvents lblFooterURL As System.Windows.Forms.Label
    Friend WithEvents btnFooterBanner As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dlgBanner As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtBannerURL As System.Windows.Forms.TextBox
    Friend WithEvents lblBannerURL As System.Windows.Forms.Label
    Friend WithEvents btnBackgroundColor As System.Windows.Forms.Button
    Friend WithEvents lblBackgroundColor As System.Windows.Forms.Label
    Friend WithEvents btnFontColor As System.Windows.Forms.Button

End Class
