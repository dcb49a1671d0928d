''' <summary>
''' Settings dialog for a screen saver: it loads options from a per-user registry key, lets the user
''' pick one of four display modes, lets them edit each mode's paths or web page list, then writes
''' everything back. Loading fills the text boxes, checks the radio button whose stored flag is "1",
''' and rebuilds the web page list from a count value plus numbered entries. Each mode's radio
''' button shows its own group box and hides the other three, which the load handler stacks at one
''' position. OK saves through ApplyChanges and then closes, while Cancel closes without saving.
''' Edits and browse results all call UpdateApply, whose body is empty.
''' </summary>
Public Class OptionsForm

    Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every read uses the same key under HKEY_CURRENT_USER and falls back to an empty string
        ' or "0" when a value is absent. A failure part way through skips the remaining reads, but
        ' the mode fallback and layout below still run because they sit outside the Try.
        Try
            backgroundImageFolderTextBox.Text = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "RSSBackgroundPath", ""))
            rssFeedTextBox.Text = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "RSSFeed", ""))
            txtImagePath.Text = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "ImagePath", ""))
            txtNewsPath.Text = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "NewsPath", ""))
            ' The flags are tested in the order RSS, Images, Web, so if more than one is stored as
            ' "1" the last match wins. Setting Checked also raises that button's CheckedChanged
            ' handler, which repeats the visibility changes made here.
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "RSSEnabled", "0") = "1" Then
                rdoRSS.Checked = True
                gpRSS.Visible = True
                gpWeb.Visible = False
                gpImages.Visible = False
                gpText.Visible = False
            End If
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "ImagesEnabled", "0") = "1" Then
                rdoImages.Checked = True
                gpRSS.Visible = False
                gpWeb.Visible = False
                gpImages.Visible = True
                gpText.Visible = False
            End If
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebEnabled", "0") = "1" Then
                rdoWEB.Checked = True
                gpRSS.Visible = False
                gpWeb.Visible = True
                gpImages.Visible = False
                gpText.Visible = False
            End If
            lstWeb.Items.Clear()
            ' The count is read as a string and converted with Val. A missing or zero count leaves
            ' the loop below empty.
            Dim webpagecount As String = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebPageCount", 0))
            Dim i As Integer
            For i = 0 To Val(webpagecount) - 1
                ' Str puts a leading space before non-negative numbers, so Trim is needed to build
                ' names such as "WebPage2" rather than "WebPage 2". Those names must match the
                ' ones ApplyChanges writes with "WebPage" & i.
                lstWeb.Items.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebPage" & Trim(Str(i)), ""))
            Next
        Catch ex As Exception
            MessageBox.Show("There was a problem reading in the settings for your screen saver.")
        End Try

        ' No stored flag selects Text mode, so a load that finds no flag set, or that failed,
        ' falls back to RSS.
        If Not rdoRSS.Checked And Not rdoWEB.Checked And Not rdoImages.Checked And Not rdoText.Checked Then
            rdoRSS.Checked = True
        End If
        ' Fixed form size and button positions. All four group boxes are placed at (12, 94) so
        ' they overlap exactly and only the visible one shows.
        Me.Width = 412

        Me.Height = 439
        aboutButton.Top = 373
        aboutButton.Left = 125
        okButton.Left = 219
        okButton.Top = 373
        cancelButton1.Left = 308
        cancelButton1.Top = 373
        gpRSS.Top = 94
        gpRSS.Left = 12
        gpText.Top = 94
        gpText.Left = 12
        gpWeb.Top = 94
        gpWeb.Left = 12
        gpImages.Top = 94
        gpImages.Left = 12

    End Sub

    ''' <summary>
    ''' Hook called after every text edit, list change and accepted browse result.
    ''' </summary>
    Private Sub UpdateApply()
    End Sub

    ''' <summary>
    ''' Writes all four paths, the three mode flags and the web page list to the same key that the
    ''' load handler reads. When Text mode is selected, all three flags are written as "0".
    ''' </summary>
    Private Sub ApplyChanges()

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "RSSBackgroundPath", backgroundImageFolderTextBox.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "RSSFeed", rssFeedTextBox.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "ImagePath", txtImagePath.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "NewsPath", txtNewsPath.Text)
        If rdoRSS.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "RSSEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "RSSEnabled", "0")
        End If
        If rdoImages.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "ImagesEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "ImagesEnabled", "0")
        End If
        If rdoWEB.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebEnabled", "0")
        End If

        Dim i As Integer
        ' The old count must be read before it is overwritten, because it tells how many stale
        ' numbered entries may be left over.
        Dim webpagecount As String = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebPageCount", "0"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebPageCount", lstWeb.Items.Count)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebPageCount", lstWeb.Items.Count)

        i = 0

        Dim webPage As String
        ' Entries are numbered from 0 in list order, so WebPage0 through WebPage(n-1) match what
        ' the load loop reads back.
        For Each webPage In lstWeb.Items
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebPage" & i, webPage)
            i = i + 1
        Next

        ' After the loop, i equals the new item count. For example, with an old count of 5 and 3
        ' items, WebPage3 and WebPage4 are overwritten with empty strings. With an old count of 3
        ' and 3 items, the inner loop runs from 3 to 2 and does nothing.
        If Val(webpagecount) > lstWeb.Items.Count - 1 Then
            For i = i To Val(webpagecount) - 1
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Welvelia\CorporateScreenSaver", "WebPage" & i, "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Tries to save and then closes in every case; a save error shows a message box first.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ApplyChanges()
        Catch ex As Exception
            MessageBox.Show("Your settings couldn't be saved.  Make sure that you have a .config file in the same directory as your screensaver.", "Failed to Save Settings", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Close()
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Saves without closing. Unlike OK, nothing here catches an exception from the registry
    ''' writes.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ApplyChanges()
    End Sub

    Private Sub validateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub browseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub rssFeedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateApply()
    End Sub

    Private Sub backgroundImageFolderTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateApply()
    End Sub

    Private Sub rdoRSS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRSS.CheckedChanged
        If rdoRSS.Checked Then
            gpRSS.Visible = True
            gpWeb.Visible = False
            gpImages.Visible = False
            gpText.Visible = False
        End If

    End Sub

    Private Sub rdoWEB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoWEB.CheckedChanged
        If rdoWEB.Checked Then
            gpWeb.Visible = True
            gpRSS.Visible = False
            gpImages.Visible = False
            gpText.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This handler sets visibility whether the button became checked or unchecked, while the other
    ''' three act only on becoming checked.
    ''' </summary>
    Private Sub rdoImages_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoImages.CheckedChanged
        gpImages.Visible = True
        gpRSS.Visible = False
        gpWeb.Visible = False
        gpText.Visible = False
    End Sub

    Private Sub rdoText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoText.CheckedChanged
        If rdoText.Checked Then
            gpText.Visible = True
            gpRSS.Visible = False
            gpImages.Visible = False
            gpWeb.Visible = False
        End If
    End Sub

    Private Sub aboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutButton.Click
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Finally clause closes the dialog even when saving fails, so the user sees the error and
    ''' the form then goes away with unsaved edits.
    ''' </summary>
    Private Sub okButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okButton.Click
        Try
            ApplyChanges()
        Catch ex As Exception
            MessageBox.Show("Your settings couldn't be saved.  Make sure that you have a .config file in the same directory as your screensaver.", "Failed to Save Settings", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Close()
        End Try
    End Sub

    Private Sub cancelButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelButton1.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' The folder browser is shared with the images browse button. Only an OK result copies the
    ''' chosen folder into the RSS background path box.
    ''' </summary>
    Private Sub browseButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browseButton.Click

        Dim result As DialogResult
        result = backgroundImageFolderBrowser.ShowDialog()

        ' If ok is pressed then show selected path
        If result = DialogResult.OK Then
            backgroundImageFolderTextBox.Text = backgroundImageFolderBrowser.SelectedPath
            UpdateApply()
        End If

    End Sub

    Private Sub btnBrowseImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseImages.Click

        Dim result As DialogResult
        result = backgroundImageFolderBrowser.ShowDialog()

        ' If ok is pressed then show selected path
        If result = DialogResult.OK Then
            txtImagePath.Text = backgroundImageFolderBrowser.SelectedPath
            UpdateApply()
        End If

    End Sub

    ''' <summary>
    ''' For news the user picks a single file rather than a folder, and the file's full path goes
    ''' into the text box.
    ''' </summary>
    Private Sub btnBrowseNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseNews.Click
        Dim result As DialogResult
        result = newsOpenFileDialog.ShowDialog()

        If result = DialogResult.OK Then
            txtNewsPath.Text = newsOpenFileDialog.FileName
            UpdateApply()
        End If

    End Sub

    Private Sub imagePathGroupBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imagePathGroupBox.Enter

    End Sub

    ''' <summary>
    ''' The typed text is added as is, so an empty box adds an empty entry. The box is then cleared,
    ''' ready for the next address.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        lstWeb.Items.Add(txtWebPath.Text)
        UpdateApply()
        txtWebPath.Text = ""
    End Sub

    Private Sub lstWeb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstWeb.SelectedIndexChanged

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' SelectedIndex is -1 when nothing is selected, and in that case the list is left
        ' unchanged.
        If lstWeb.SelectedIndex <> -1 Then
            lstWeb.Items.RemoveAt(lstWeb.SelectedIndex)
        End If
        UpdateApply()
    End Sub

    Private Sub txtImagePath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImagePath.TextChanged
        UpdateApply()
    End Sub

    Private Sub txtNewsPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNewsPath.TextChanged
        UpdateApply()
    End Sub

    Private Sub backgroundImageFolderTextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backgroundImageFolderTextBox.TextChanged
        UpdateApply()
    End Sub

    ''' <summary>
    ''' Only whether FromUri throws decides which message appears; the feed it returns is discarded.
    ''' Any exception type is reported as an invalid feed.
    ''' </summary>
    Private Sub validateButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles validateButton.Click
        Try
            RssFeed.FromUri(rssFeedTextBox.Text)
        Catch ex As Exception
            MessageBox.Show("Not a valid RSS feed.", "Not a valid RSS feed.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        MessageBox.Show("Valid RSS feed.", "Valid RSS feed.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Like the other TextChanged handlers, this only calls the empty UpdateApply, so typing saves
    ''' nothing until OK is pressed.
    ''' </summary>
    Private Sub rssFeedTextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rssFeedTextBox.TextChanged
        UpdateApply()
    End Sub
End Class
