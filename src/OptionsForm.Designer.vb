<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Me.newsOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.backgroundImageFolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.rdoRSS = New System.Windows.Forms.RadioButton
        Me.gpRSS = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.rssGroupBox = New System.Windows.Forms.GroupBox
        Me.validateButton = New System.Windows.Forms.Button
        Me.rssFeedLabel = New System.Windows.Forms.Label
        Me.rssFeedTextBox = New System.Windows.Forms.TextBox
        Me.imageGroupBox = New System.Windows.Forms.GroupBox
        Me.browseButton = New System.Windows.Forms.Button
        Me.backgroundImageFolderTextBox = New System.Windows.Forms.TextBox
        Me.backgroundImageLabel = New System.Windows.Forms.Label
        Me.gpImages = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.imagePathGroupBox = New System.Windows.Forms.GroupBox
        Me.btnBrowseImages = New System.Windows.Forms.Button
        Me.txtImagePath = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.gpWeb = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lstWeb = New System.Windows.Forms.ListBox
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWebPath = New System.Windows.Forms.TextBox
        Me.rdoWEB = New System.Windows.Forms.RadioButton
        Me.rdoImages = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.rdoText = New System.Windows.Forms.RadioButton
        Me.gpText = New System.Windows.Forms.GroupBox
        Me.btnBrowseNews = New System.Windows.Forms.Button
        Me.txtNewsPath = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.aboutButton = New System.Windows.Forms.Button
        Me.cancelButton1 = New System.Windows.Forms.Button
        Me.okButton = New System.Windows.Forms.Button
        Me.gpRSS.SuspendLayout()
        Me.rssGroupBox.SuspendLayout()
        Me.imageGroupBox.SuspendLayout()
        Me.gpImages.SuspendLayout()
        Me.imagePathGroupBox.SuspendLayout()
        Me.gpWeb.SuspendLayout()
        Me.gpText.SuspendLayout()
        Me.SuspendLayout()
        '
        'newsOpenFileDialog
        '
        '
        'backgroundImageFolderBrowser
        '
        Me.backgroundImageFolderBrowser.RootFolder = System.Environment.SpecialFolder.MyPictures
        '
        'rdoRSS
        '
        Me.rdoRSS.AutoSize = True
        Me.rdoRSS.Checked = True
        Me.rdoRSS.Location = New System.Drawing.Point(23, 42)
        Me.rdoRSS.Name = "rdoRSS"
        Me.rdoRSS.Size = New System.Drawing.Size(74, 17)
        Me.rdoRSS.TabIndex = 10
        Me.rdoRSS.TabStop = True
        Me.rdoRSS.Text = "RSS Feed"
        Me.rdoRSS.UseVisualStyleBackColor = True
        '
        'gpRSS
        '
        Me.gpRSS.Controls.Add(Me.Label7)
        Me.gpRSS.Controls.Add(Me.rssGroupBox)
        Me.gpRSS.Controls.Add(Me.imageGroupBox)
        Me.gpRSS.Location = New System.Drawing.Point(12, 65)
        Me.gpRSS.Name = "gpRSS"
        Me.gpRSS.Size = New System.Drawing.Size(372, 274)
        Me.gpRSS.TabIndex = 11
        Me.gpRSS.TabStop = False
        Me.gpRSS.Text = "RSS Feed Settings"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(351, 54)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'rssGroupBox
        '
        Me.rssGroupBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rssGroupBox.Controls.Add(Me.validateButton)
        Me.rssGroupBox.Controls.Add(Me.rssFeedLabel)
        Me.rssGroupBox.Controls.Add(Me.rssFeedTextBox)
        Me.rssGroupBox.Location = New System.Drawing.Point(15, 84)
        Me.rssGroupBox.Name = "rssGroupBox"
        Me.rssGroupBox.Size = New System.Drawing.Size(348, 73)
        Me.rssGroupBox.TabIndex = 10
        Me.rssGroupBox.TabStop = False
        Me.rssGroupBox.Text = "RSS Feed"
        '
        'validateButton
        '
        Me.validateButton.AutoSize = True
        Me.validateButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.validateButton.Location = New System.Drawing.Point(267, 12)
        Me.validateButton.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.validateButton.Name = "validateButton"
        Me.validateButton.Size = New System.Drawing.Size(75, 23)
        Me.validateButton.TabIndex = 0
        Me.validateButton.Text = "Validate"
        Me.validateButton.UseVisualStyleBackColor = False
        '
        'rssFeedLabel
        '
        Me.rssFeedLabel.AutoSize = True
        Me.rssFeedLabel.Location = New System.Drawing.Point(7, 20)
        Me.rssFeedLabel.Name = "rssFeedLabel"
        Me.rssFeedLabel.Size = New System.Drawing.Size(257, 13)
        Me.rssFeedLabel.TabIndex = 1
        Me.rssFeedLabel.Text = "RSS 2.0 URI:  e.g. http://rss.cnn.com/rss/edition.rss"
        '
        'rssFeedTextBox
        '
        Me.rssFeedTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rssFeedTextBox.Location = New System.Drawing.Point(7, 41)
        Me.rssFeedTextBox.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.rssFeedTextBox.Name = "rssFeedTextBox"
        Me.rssFeedTextBox.Size = New System.Drawing.Size(335, 20)
        Me.rssFeedTextBox.TabIndex = 2
        '
        'imageGroupBox
        '
        Me.imageGroupBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.imageGroupBox.Controls.Add(Me.browseButton)
        Me.imageGroupBox.Controls.Add(Me.backgroundImageFolderTextBox)
        Me.imageGroupBox.Controls.Add(Me.backgroundImageLabel)
        Me.imageGroupBox.Location = New System.Drawing.Point(15, 163)
        Me.imageGroupBox.Name = "imageGroupBox"
        Me.imageGroupBox.Size = New System.Drawing.Size(348, 100)
        Me.imageGroupBox.TabIndex = 11
        Me.imageGroupBox.TabStop = False
        Me.imageGroupBox.Text = "Background Images"
        '
        'browseButton
        '
        Me.browseButton.AutoSize = True
        Me.browseButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.browseButton.Location = New System.Drawing.Point(7, 68)
        Me.browseButton.Name = "browseButton"
        Me.browseButton.Size = New System.Drawing.Size(75, 23)
        Me.browseButton.TabIndex = 0
        Me.browseButton.Text = "Browse..."
        Me.browseButton.UseVisualStyleBackColor = False
        '
        'backgroundImageFolderTextBox
        '
        Me.backgroundImageFolderTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.backgroundImageFolderTextBox.Location = New System.Drawing.Point(7, 41)
        Me.backgroundImageFolderTextBox.Name = "backgroundImageFolderTextBox"
        Me.backgroundImageFolderTextBox.Size = New System.Drawing.Size(335, 20)
        Me.backgroundImageFolderTextBox.TabIndex = 1
        '
        'backgroundImageLabel
        '
        Me.backgroundImageLabel.AutoSize = True
        Me.backgroundImageLabel.Location = New System.Drawing.Point(7, 20)
        Me.backgroundImageLabel.Name = "backgroundImageLabel"
        Me.backgroundImageLabel.Size = New System.Drawing.Size(166, 13)
        Me.backgroundImageLabel.TabIndex = 2
        Me.backgroundImageLabel.Text = "Background image directory path:"
        '
        'gpImages
        '
        Me.gpImages.Controls.Add(Me.Label5)
        Me.gpImages.Controls.Add(Me.imagePathGroupBox)
        Me.gpImages.Location = New System.Drawing.Point(415, 186)
        Me.gpImages.Name = "gpImages"
        Me.gpImages.Size = New System.Drawing.Size(372, 274)
        Me.gpImages.TabIndex = 14
        Me.gpImages.TabStop = False
        Me.gpImages.Text = "Images"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(21, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(326, 38)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "This will display all images located in the selected folder in sequence with an a" & _
            "pproximate 20 second delay between images."
        '
        'imagePathGroupBox
        '
        Me.imagePathGroupBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.imagePathGroupBox.Controls.Add(Me.btnBrowseImages)
        Me.imagePathGroupBox.Controls.Add(Me.txtImagePath)
        Me.imagePathGroupBox.Controls.Add(Me.Label4)
        Me.imagePathGroupBox.Location = New System.Drawing.Point(13, 81)
        Me.imagePathGroupBox.Name = "imagePathGroupBox"
        Me.imagePathGroupBox.Size = New System.Drawing.Size(340, 107)
        Me.imagePathGroupBox.TabIndex = 11
        Me.imagePathGroupBox.TabStop = False
        Me.imagePathGroupBox.Text = "Background Images"
        '
        'btnBrowseImages
        '
        Me.btnBrowseImages.AutoSize = True
        Me.btnBrowseImages.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnBrowseImages.Location = New System.Drawing.Point(7, 68)
        Me.btnBrowseImages.Name = "btnBrowseImages"
        Me.btnBrowseImages.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseImages.TabIndex = 0
        Me.btnBrowseImages.Text = "Browse..."
        Me.btnBrowseImages.UseVisualStyleBackColor = False
        '
        'txtImagePath
        '
        Me.txtImagePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtImagePath.Location = New System.Drawing.Point(7, 41)
        Me.txtImagePath.Name = "txtImagePath"
        Me.txtImagePath.Size = New System.Drawing.Size(327, 20)
        Me.txtImagePath.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Background image directory path:"
        '
        'gpWeb
        '
        Me.gpWeb.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gpWeb.Controls.Add(Me.Label6)
        Me.gpWeb.Controls.Add(Me.lstWeb)
        Me.gpWeb.Controls.Add(Me.btnDel)
        Me.gpWeb.Controls.Add(Me.btnAdd)
        Me.gpWeb.Controls.Add(Me.Label1)
        Me.gpWeb.Controls.Add(Me.txtWebPath)
        Me.gpWeb.Location = New System.Drawing.Point(11, 427)
        Me.gpWeb.Name = "gpWeb"
        Me.gpWeb.Size = New System.Drawing.Size(373, 274)
        Me.gpWeb.TabIndex = 10
        Me.gpWeb.TabStop = False
        Me.gpWeb.Text = "Address List"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(326, 38)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "This will display all of the web pages listed below in sequence with an approxima" & _
            "te 40 second delay between images."
        '
        'lstWeb
        '
        Me.lstWeb.FormattingEnabled = True
        Me.lstWeb.Location = New System.Drawing.Point(7, 121)
        Me.lstWeb.Name = "lstWeb"
        Me.lstWeb.Size = New System.Drawing.Size(360, 121)
        Me.lstWeb.TabIndex = 5
        '
        'btnDel
        '
        Me.btnDel.AutoSize = True
        Me.btnDel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDel.Location = New System.Drawing.Point(276, 245)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(90, 23)
        Me.btnDel.TabIndex = 4
        Me.btnDel.Text = "Delete from List"
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.AutoSize = True
        Me.btnAdd.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAdd.Location = New System.Drawing.Point(289, 86)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "Add to List"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Web Address: e.g. http://www.welvelia.com"
        '
        'txtWebPath
        '
        Me.txtWebPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWebPath.Location = New System.Drawing.Point(7, 86)
        Me.txtWebPath.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.txtWebPath.Name = "txtWebPath"
        Me.txtWebPath.Size = New System.Drawing.Size(276, 20)
        Me.txtWebPath.TabIndex = 2
        '
        'rdoWEB
        '
        Me.rdoWEB.AutoSize = True
        Me.rdoWEB.Location = New System.Drawing.Point(119, 42)
        Me.rdoWEB.Name = "rdoWEB"
        Me.rdoWEB.Size = New System.Drawing.Size(81, 17)
        Me.rdoWEB.TabIndex = 12
        Me.rdoWEB.Text = "Web Pages"
        Me.rdoWEB.UseVisualStyleBackColor = True
        '
        'rdoImages
        '
        Me.rdoImages.AutoSize = True
        Me.rdoImages.Location = New System.Drawing.Point(219, 42)
        Me.rdoImages.Name = "rdoImages"
        Me.rdoImages.Size = New System.Drawing.Size(59, 17)
        Me.rdoImages.TabIndex = 14
        Me.rdoImages.Text = "Images"
        Me.rdoImages.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(193, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Choose your Screen Saver data source"
        '
        'rdoText
        '
        Me.rdoText.AutoSize = True
        Me.rdoText.Location = New System.Drawing.Point(294, 42)
        Me.rdoText.Name = "rdoText"
        Me.rdoText.Size = New System.Drawing.Size(95, 17)
        Me.rdoText.TabIndex = 16
        Me.rdoText.Text = "Text File News"
        Me.rdoText.UseVisualStyleBackColor = True
        Me.rdoText.Visible = False
        '
        'gpText
        '
        Me.gpText.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gpText.Controls.Add(Me.btnBrowseNews)
        Me.gpText.Controls.Add(Me.txtNewsPath)
        Me.gpText.Controls.Add(Me.Label3)
        Me.gpText.Location = New System.Drawing.Point(415, 72)
        Me.gpText.Name = "gpText"
        Me.gpText.Size = New System.Drawing.Size(373, 107)
        Me.gpText.TabIndex = 11
        Me.gpText.TabStop = False
        Me.gpText.Text = "Text News File"
        '
        'btnBrowseNews
        '
        Me.btnBrowseNews.AutoSize = True
        Me.btnBrowseNews.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnBrowseNews.Location = New System.Drawing.Point(7, 68)
        Me.btnBrowseNews.Name = "btnBrowseNews"
        Me.btnBrowseNews.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseNews.TabIndex = 0
        Me.btnBrowseNews.Text = "Browse..."
        Me.btnBrowseNews.UseVisualStyleBackColor = False
        '
        'txtNewsPath
        '
        Me.txtNewsPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewsPath.Location = New System.Drawing.Point(7, 41)
        Me.txtNewsPath.Name = "txtNewsPath"
        Me.txtNewsPath.Size = New System.Drawing.Size(347, 20)
        Me.txtNewsPath.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Path to Text News file :"
        '
        'aboutButton
        '
        Me.aboutButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.aboutButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.aboutButton.Location = New System.Drawing.Point(135, 369)
        Me.aboutButton.Name = "aboutButton"
        Me.aboutButton.Size = New System.Drawing.Size(75, 23)
        Me.aboutButton.TabIndex = 19
        Me.aboutButton.Text = "About"
        Me.aboutButton.UseVisualStyleBackColor = False
        '
        'cancelButton1
        '
        Me.cancelButton1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cancelButton1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cancelButton1.Location = New System.Drawing.Point(309, 369)
        Me.cancelButton1.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.cancelButton1.Name = "cancelButton1"
        Me.cancelButton1.Size = New System.Drawing.Size(75, 23)
        Me.cancelButton1.TabIndex = 18
        Me.cancelButton1.Text = "Cancel"
        Me.cancelButton1.UseVisualStyleBackColor = False
        '
        'okButton
        '
        Me.okButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.okButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.okButton.Location = New System.Drawing.Point(219, 369)
        Me.okButton.Margin = New System.Windows.Forms.Padding(3, 3, 2, 3)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(75, 23)
        Me.okButton.TabIndex = 17
        Me.okButton.Text = "OK"
        Me.okButton.UseVisualStyleBackColor = False
        '
        'OptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(791, 746)
        Me.Controls.Add(Me.aboutButton)
        Me.Controls.Add(Me.cancelButton1)
        Me.Controls.Add(Me.okButton)
        Me.Controls.Add(Me.gpText)
        Me.Controls.Add(Me.gpWeb)
        Me.Controls.Add(Me.gpImages)
        Me.Controls.Add(Me.gpRSS)
        Me.Controls.Add(Me.rdoText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.rdoImages)
        Me.Controls.Add(Me.rdoWEB)
        Me.Controls.Add(Me.rdoRSS)
        Me.Name = "OptionsForm"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowIcon = False
        Me.Text = "Welvelia Corporate Screen Saver Settings"
        Me.gpRSS.ResumeLayout(False)
        Me.rssGroupBox.ResumeLayout(False)
        Me.rssGroupBox.PerformLayout()
        Me.imageGroupBox.ResumeLayout(False)
        Me.imageGroupBox.PerformLayout()
        Me.gpImages.ResumeLayout(False)
        Me.imagePathGroupBox.ResumeLayout(False)
        Me.imagePathGroupBox.PerformLayout()
        Me.gpWeb.ResumeLayout(False)
        Me.gpWeb.PerformLayout()
        Me.gpText.ResumeLayout(False)
        Me.gpText.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents newsOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents backgroundImageFolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents rdoRSS As System.Windows.Forms.RadioButton
    Friend WithEvents gpRSS As System.Windows.Forms.GroupBox
    Friend WithEvents rssGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents validateButton As System.Windows.Forms.Button
    Friend WithEvents rssFeedLabel As System.Windows.Forms.Label
    Friend WithEvents rssFeedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents imageGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents browseButton As System.Windows.Forms.Button
    Friend WithEvents backgroundImageFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents backgroundImageLabel As System.Windows.Forms.Label
    Friend WithEvents rdoWEB As System.Windows.Forms.RadioButton
    Friend WithEvents gpWeb As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWebPath As System.Windows.Forms.TextBox
    Friend WithEvents gpImages As System.Windows.Forms.GroupBox
    Friend WithEvents imagePathGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseImages As System.Windows.Forms.Button
    Friend WithEvents txtImagePath As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rdoImages As System.Windows.Forms.RadioButton
    Friend WithEvents lstWeb As System.Windows.Forms.ListBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoText As System.Windows.Forms.RadioButton
    Friend WithEvents gpText As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseNews As System.Windows.Forms.Button
    Friend WithEvents txtNewsPath As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents aboutButton As System.Windows.Forms.Button
    Friend WithEvents cancelButton1 As System.Windows.Forms.Button
    Friend WithEvents okButton As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
