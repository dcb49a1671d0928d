' The README's test command gives these tests a scratch HOME, so Mono's registry (kept under
' $HOME/.mono/registry) is not that of whoever runs them.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives OptionsForm through its controls, found by designer name, and checks the settings it
''' reads from and writes to the current user's registry key.
''' </summary>
Public Class OptionsFormTests

    Private Const SubKeyName As String = "Software\Welvelia\CorporateScreenSaver"
    Private Const KeyName As String = "HKEY_CURRENT_USER\" & SubKeyName

    ''' <summary>
    ''' The test framework makes a new instance for each test, so every test starts with no saved
    ''' settings; False keeps a missing key from throwing.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(SubKeyName, False)
    End Sub

    Private Shared Sub Save(ByVal name As String, ByVal value As Object)
        ' SetValue creates the key when it is missing; a String is stored as a string value and an
        ' Integer as a DWORD.
        Microsoft.Win32.Registry.SetValue(KeyName, name, value)
    End Sub

    Private Shared Function Saved(ByVal name As String) As Object
        ' Returns Nothing when the value or the whole key is missing.
        Return Microsoft.Win32.Registry.GetValue(KeyName, name, Nothing)
    End Function

    ' A control of the form by its designer name.
    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Object
        ' Searching all children reaches controls nested inside group boxes; a name with no match
        ' throws on the (0) index rather than returning Nothing.
        Return form.Controls.Find(name, True)(0)
    End Function

    ' A new dialog shown as the program shows it, which loads the saved settings.
    Private Shared Function Shown() As OptionsForm
        Dim form As New OptionsForm
        ' Show raises the form's Load, where the saved settings are read, so a form only created
        ' with New would not hold them yet.
        form.Show()
        Return form
    End Function

    ' The one group of the four that shows.
    Private Shared Function VisibleGroup(ByVal form As OptionsForm) As String
        ' Joining every visible name makes two visible groups read "gpRSS,gpWeb" and none read "",
        ' so an equality check also proves the other three are hidden.
        Return String.Join(",", New String() {"gpRSS", "gpWeb", "gpImages", "gpText"}.Where(Function(name) Find(form, name).Visible))
    End Function

    Private Shared Function Listed(ByVal form As OptionsForm) As String()
        Return CType(Find(form, "lstWeb"), ListBox).Items.Cast(Of String)().ToArray()
    End Function

    Private Shared Sub AddAddress(ByVal form As OptionsForm, ByVal address As String)
        Find(form, "txtWebPath").Text = address
        ' Adding goes through the button's Click handler, which takes the address from the text
        ' box.
        Find(form, "btnAdd").PerformClick()
    End Sub

    <Fact>
    Public Sub OpensWithTheSavedSettings()
        Save("RSSFeed", "http://localhost/feed.xml")
        Save("RSSBackgroundPath", "/srv/backgrounds")
        Dim form As OptionsForm = Shown()
        Assert.Equal("http://localhost/feed.xml", Find(form, "rssFeedTextBox").Text)
        Assert.Equal("/srv/backgrounds", Find(form, "backgroundImageFolderTextBox").Text)
        Assert.True(Find(form, "rdoRSS").Checked)
        Assert.Equal("gpRSS", VisibleGroup(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub SavedWebPagesChoiceReopensWithItsAddresses()
        Dim form As OptionsForm = Shown()
        Find(form, "rdoWEB").Checked = True
        AddAddress(form, "http://localhost/one")
        AddAddress(form, "http://localhost/two")
        ' OK writes the settings, so the next Shown reads them back from the registry.
        Find(form, "okButton").PerformClick()

        form = Shown()
        Assert.True(Find(form, "rdoWEB").Checked)
        Assert.Equal("gpWeb", VisibleGroup(form))
        Assert.Equal({"http://localhost/one", "http://localhost/two"}, Listed(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub ChoosingASourceShowsOnlyItsGroup()
        Dim form As OptionsForm = Shown()
        ' With no saved settings, RSS Feed is chosen.
        Assert.True(Find(form, "rdoRSS").Checked)
        Assert.Equal("gpRSS", VisibleGroup(form))
        ' Images is chosen twice, once after RSS, so switching back to a group it left is checked
        ' too.
        For Each choice As String() In {({"rdoImages", "gpImages"}), ({"rdoRSS", "gpRSS"}), ({"rdoImages", "gpImages"}), ({"rdoWEB", "gpWeb"})}
            Find(form, choice(0)).Checked = True
            Assert.Equal(choice(1), VisibleGroup(form))
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub AddAndDeleteWebAddresses()
        Dim form As OptionsForm = Shown()
        Find(form, "rdoWEB").Checked = True
        AddAddress(form, "http://localhost/one")
        AddAddress(form, "http://localhost/two")
        AddAddress(form, "http://localhost/three")
        Assert.Equal({"http://localhost/one", "http://localhost/two", "http://localhost/three"}, Listed(form))
        ' Each add clears the text box.
        Assert.Equal("", Find(form, "txtWebPath").Text)

        Find(form, "lstWeb").SelectedIndex = 1
        Find(form, "btnDel").PerformClick()
        Assert.Equal({"http://localhost/one", "http://localhost/three"}, Listed(form))

        ' With no selection, delete leaves the list unchanged.
        Find(form, "lstWeb").SelectedIndex = -1
        Find(form, "btnDel").PerformClick()
        Assert.Equal({"http://localhost/one", "http://localhost/three"}, Listed(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub OkSavesTheSettingsAndCloses()
        ' Saved as an Integer, so the count read back compares equal to the Integer 2.
        Save("WebPageCount", 3)
        For i As Integer = 0 To 2
            Save("WebPage" & i, "http://localhost/" & i)
        Next
        ' The hidden text source's file stays as saved.
        Save("NewsPath", "/srv/news.txt")
        Dim form As OptionsForm = Shown()
        Find(form, "rdoWEB").Checked = True
        Find(form, "lstWeb").SelectedIndex = 0
        Find(form, "btnDel").PerformClick()
        Find(form, "rssFeedTextBox").Text = "http://localhost/feed.xml"
        Find(form, "backgroundImageFolderTextBox").Text = "/srv/backgrounds"
        Find(form, "txtImagePath").Text = "/srv/images"
        Find(form, "rdoImages").Checked = True
        Find(form, "okButton").PerformClick()

        Assert.True(form.IsDisposed)
        Assert.Equal("http://localhost/feed.xml", Saved("RSSFeed"))
        Assert.Equal("/srv/backgrounds", Saved("RSSBackgroundPath"))
        Assert.Equal("/srv/images", Saved("ImagePath"))
        Assert.Equal("/srv/news.txt", Saved("NewsPath"))
        ' Each flag is stored as the string "0" or "1", and only the chosen source gets "1".
        Assert.Equal({"0", "1", "0"}, {Saved("RSSEnabled"), Saved("ImagesEnabled"), Saved("WebEnabled")})
        Assert.Equal(2, Saved("WebPageCount"))
        ' Deleting the first of three saved pages shifts the rest down, /1 and /2 into slots 0 and
        ' 1, and blanks the now unused slot 2 instead of removing it.
        Assert.Equal({"http://localhost/1", "http://localhost/2", ""}, {Saved("WebPage0"), Saved("WebPage1"), Saved("WebPage2")})
    End Sub

    <Fact>
    Public Sub CancelClosesWithoutSaving()
        Dim form As OptionsForm = Shown()
        Find(form, "rssFeedTextBox").Text = "http://localhost/feed.xml"
        Find(form, "rdoImages").Checked = True
        Find(form, "cancelButton1").PerformClick()
        Assert.True(form.IsDisposed)
        ' The constructor removed the key, so finding it still absent shows that Cancel wrote
        ' nothing.
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(SubKeyName))
    End Sub

    <Fact>
    Public Sub ReadingSettings()
        ' When more than one flag is "1", Web wins over Images, and Images over RSS.
        Save("RSSEnabled", "1")
        Save("ImagesEnabled", "1")
        Dim form As OptionsForm = Shown()
        Assert.True(Find(form, "rdoImages").Checked)
        Assert.Equal("gpImages", VisibleGroup(form))
        form.Close()
        ' All three flags are now "1".
        Save("WebEnabled", "1")
        form = Shown()
        Assert.True(Find(form, "rdoWEB").Checked)
        Assert.Equal("gpWeb", VisibleGroup(form))
        form.Close()

        ' A missing or non-numeric WebPageCount lists nothing.
        Save("WebPage0", "http://localhost/0")
        ' A saved page without a count shows that WebPageCount alone decides what is listed.
        form = Shown()
        Assert.Empty(Listed(form))
        form.Close()
        ' Stored as a string, so the count cannot be read as a number.
        Save("WebPageCount", "two")
        form = Shown()
        Assert.Empty(Listed(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBoxUntilItsOk()
        Dim form As OptionsForm = Shown()
        Dim product As String = Nothing
        Dim version As String = Nothing
        ' Runs inside the modal loop of the about box that the About button opens.
        form.BeginInvoke(New MethodInvoker(
            Sub()
                ' OpenForms is indexed by each form's Name.
                Dim about As Form = Application.OpenForms("frmAbout")
                product = Find(about, "lblProduct").Text
                version = Find(about, "lblVersion").Text
                Find(about, "okButton").PerformClick()
            End Sub))
        ' The About click returns only after the about box closes, so the queued delegate must
        ' click its OK or the test would hang.
        Find(form, "aboutButton").PerformClick()

        Assert.Equal("Welvelia Corporate Screen Saver", product)
        Assert.Equal("Version " & GetType(OptionsForm).Assembly.GetName().Version.ToString(), version)
        ' The about box is closed, and the options form stays shown behind it.
        Assert.Null(Application.OpenForms("frmAbout"))
        Assert.True(form.Visible)
        form.Close()
    End Sub

End Class
