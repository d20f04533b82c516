<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'The jobs J1-J11 of PROJECT.md, each through Form1 as the program joins it.
'A Form1 that is never shown has not run Form1_Load (the licence check): it is not in demo mode.
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own uniquely named temp folder, with the low folder inside it,
    ''' so runs never see each other's cookie files.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "cookies-" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' This is the shared default settings instance, so the paths written in New are the ones Form1
    ''' and Misc read, and tests must run one at a time.
    ''' </summary>
    Private ReadOnly Settings As Cookie_Dealer.My.MySettings = Cookie_Dealer.My.MySettings.Default

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "low"))
        ' The paths end with "/" because folder and file name are joined directly; HanSys32 is
        ' reset to an empty string so every test starts from the same value.
        Settings.CookiesFolderPathMain = Folder & "/"
        Settings.CookiesFolderPathLow = Folder & "/low/"
        Settings.HanSys32 = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a snapshot first, because disposing a form removes it from OpenForms
        ' during the loop.
        For Each openForm In Application.OpenForms.Cast(Of Form).ToArray
            openForm.Dispose()
        Next
        ' Deletes recursively, taking the low subfolder and any files a test left behind.
        Directory.Delete(Folder, True)
    End Sub

    'each file's last line with "/" is the website <name>.example.com/
    Private Sub MakeCookies(ByVal subFolder As String, ByVal ParamArray names() As String)
        ' An older site comes first in each file, so a listing that took the first "/" line would
        ' show old.example.org and fail the row checks.
        For Each name In names
            File.WriteAllText(Path.Combine(Folder, subFolder, name & ".txt"),
                              "old.example.org/" & vbLf & name & ".example.com/" & vbLf & "1234" & vbLf)
        Next
    End Sub

    Private Shared Function Rows(ByVal form As Form1) As String()
        ' Joins each item's file name and website columns, for example "a.txt a.example.com/", and
        ' sorts the rows so assertions don't depend on listing order.
        Return form.ListViewCookies.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text).OrderBy(Function(r) r).ToArray
    End Function

    Private Function FilesLeft() As String()
        ' Returns only the main folder's sorted file names; GetFiles leaves out the low
        ' subdirectory.
        Return Directory.GetFiles(Folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray
    End Function

    'a button of a form that was never shown ignores PerformClick
    Private Shared Sub Click(ByVal button As Button)
        ' Invokes the protected OnClick through reflection, which raises Click directly.
        GetType(Button).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub J1_UnlicensedStartAnsweredNo_RunsInDemoMode()
        ' Writes sixteen files, c01 to c16, while demo mode is expected to list only 15 of them.
        MakeCookies("", Enumerable.Range(1, 16).Select(Function(i) "c" & i.ToString("00")).ToArray)
        ' Show runs Form1_Load, which opens the licence notice modally; answering No leaves the
        ' form in demo mode.
        Using form As New Form1, answers As New Dialogs(Dialogs.Press(DialogResult.No))
            form.Show()
            Assert.Equal({"Invalid License Notice"}, answers.Captions)
            Assert.False(form.rbCookiesLow.Enabled)
            Assert.False(form.btnDeleteChecked.Enabled)
            Assert.False(form.btnDeleteCookiesAll.Enabled)
            Assert.Equal(15, form.ListViewCookies.Items.Count)
            Assert.Equal("Cookie File Name (15)", form.ListViewCookies.Columns(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub J2_ListsCookieFiles_AndWarnsOfAMissingFolder()
        MakeCookies("", "a", "b")
        Using form As New Form1
            Assert.Equal({"a.txt a.example.com/", "b.txt b.example.com/"}, Rows(form))
            ' The third column shows a date, which is today's because the files were just written.
            Assert.Equal(Date.Today.ToShortDateString, form.ListViewCookies.Items(0).SubItems(2).Text)
            Assert.Equal("Cookie File Name (2)", form.ListViewCookies.Columns(0).Text)

            ' Changing the setting after construction checks that Get Cookies rereads the path; a
            ' missing folder gives an error notice and an empty list.
            Settings.CookiesFolderPathMain = Folder & "/missing/"
            Using answers As New Dialogs(Dialogs.Press(DialogResult.OK))
                Click(form.btnGetCookies)
                Assert.Equal({"Cookie Folder Path Error"}, answers.Captions)
            End Using
            Assert.Empty(Rows(form))
        End Using
    End Sub

    <Fact>
    Public Sub J3_LowListsTheLowFolder()
        MakeCookies("", "a")
        MakeCookies("low", "l")
        Using form As New Form1
            ' Switching to low relists from the low folder alone, so the main folder's a.txt drops
            ' out.
            form.rbCookiesLow.PerformClick()
            Assert.Equal({"l.txt l.example.com/"}, Rows(form))
        End Using
    End Sub

    <Fact>
    Public Sub J4_DeleteChecked_DeletesTheCheckedFilesOnly()
        MakeCookies("", "a", "b", "c")
        Using form As New Form1
            form.ListViewCookies.Items(0).Checked = True
            form.ListViewCookies.Items(1).Checked = True
            ' Rows are a, b, c, so checking the first two leaves c; the item object is kept to
            ' prove that same instance stays in the list.
            Dim kept = form.ListViewCookies.Items(2)
            Click(form.btnDeleteChecked)
            Assert.Equal({kept.Text}, FilesLeft())
            Assert.Equal({kept}, form.ListViewCookies.Items.Cast(Of ListViewItem))

            ' A second delete with nothing checked only shows a notice and removes no file.
            Using answers As New Dialogs(Dialogs.Press(DialogResult.OK))
                Click(form.btnDeleteChecked)
                Assert.Equal({"No Cookie(s) Selected Notice"}, answers.Captions)
            End Using
            Assert.Equal({kept.Text}, FilesLeft())
        End Using
    End Sub

    <Fact>
    Public Sub J5_DeleteAll_AnsweredNoKeepsAll_AnsweredYesDeletesAll()
        MakeCookies("", "a", "b", "c", "d")
        Using form As New Form1
            ' Answering No to the warning must leave all four files and rows; Yes then removes
            ' both.
            Using answers As New Dialogs(Dialogs.Press(DialogResult.No))
                Click(form.btnDeleteCookiesAll)
                Assert.Equal({"Delete All Warning"}, answers.Captions)
            End Using
            Assert.Equal(4, FilesLeft().Length)
            Assert.Equal(4, form.ListViewCookies.Items.Count)

            Using answers As New Dialogs(Dialogs.Press(DialogResult.Yes))
                Click(form.btnDeleteCookiesAll)
            End Using
            Assert.Empty(FilesLeft())
            Assert.Empty(form.ListViewCookies.Items)
        End Using
    End Sub

    <Fact>
    Public Sub J6_BrowserButtons_StartTheirBrowserWithTheWebsite()
        ' The test expects each started browser to add one line to the file named by
        ' BROWSER_STUB_LOG, and a fresh path keeps out lines from earlier runs.
        Dim log = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".log")
        Environment.SetEnvironmentVariable("BROWSER_STUB_LOG", log)
        MakeCookies("", "a")
        Using form As New Form1
            Using answers As New Dialogs(Dialogs.Press(DialogResult.OK))
                Click(form.btnGoChrome)
                Assert.Equal({"No Cookie Selected Notice"}, answers.Captions)
            End Using

            form.ListViewCookies.Items(0).Checked = True
            ' With no answers queued, any dialog would be cancelled and recorded, so empty
            ' Captions proves none opened once an item was checked.
            Using answers As New Dialogs()
                Click(form.btnGoIE)
                Click(form.btnGoChrome)
                Click(form.btnGoFirefox)
                Assert.Empty(answers.Captions)
            End Using
            Dim started = Stopwatch.StartNew
            ' The browsers start as separate processes, so this polls for up to ten seconds until
            ' three lines exist, and the lines are sorted before comparing.
            While (Not File.Exists(log) OrElse File.ReadAllLines(log).Length < 3) AndAlso started.Elapsed.TotalSeconds < 10
                Threading.Thread.Sleep(100)
            End While
            Assert.Equal({"chrome.exe http://a.example.com/", "firefox.exe http://a.example.com/", "iexplore.exe http://a.example.com/"},
                         File.ReadAllLines(log).OrderBy(Function(l) l))
        End Using
        File.Delete(log)
    End Sub

    <Fact>
    Public Sub J7_MiscSavesBothFolderPaths()
        Using form As New Form1
            ' PerformClick returns with Misc still open, so Misc is shown without blocking and can
            ' be found in OpenForms.
            form.CookiesFolderPathToolStripMenuItem.PerformClick()
            Dim misc = Application.OpenForms.OfType(Of Misc).Single
            Assert.Equal(Folder & "/", misc.txtCookiesFolderMain.Text)
            misc.txtCookiesFolderMain.Text = "/data/cookies"
            ' One path without and one with a trailing backslash show that the backslash is added
            ' only when missing, while forward slashes are kept as typed.
            misc.txtCookiesFolderLow.Text = "/data/cookies/low\"
            misc.btnSave.PerformClick()
            Assert.Equal("/data/cookies\", Settings.CookiesFolderPathMain)
            Assert.Equal("/data/cookies/low\", Settings.CookiesFolderPathLow)
            ' Save closes Misc, which leaves it disposed.
            Assert.True(misc.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub J8_AboutShowsTheTitle()
        Using form As New Form1
            form.AboutToolStripMenuItem.PerformClick()
            Dim box = Application.OpenForms.OfType(Of about).Single
            Assert.True(box.Visible)
            Assert.Equal("Cookie Dealer", box.lblTitle.Text)
        End Using
    End Sub

    <Fact>
    Public Sub J10_ExitClosesTheForm()
        ' No Using block here, because Exit is expected to close and dispose the form itself.
        Dim form As New Form1
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub J11_MismatchedAddresses_ThenTheServerRefuses_RunsInDemoMode()
        ' Answers in turn: Yes to the licence notice, a mismatched pair, OK to its error, then a
        ' pair differing only in case and a trailing space, which is accepted, and OK to the
        ' pending notice.
        Using form As New Form1, answers As New Dialogs(Dialogs.Press(DialogResult.Yes),
                Dialogs.Register("me@example.com", "you@example.com"), Dialogs.Press(DialogResult.OK),
                Dialogs.Register("me@example.com", "ME@example.com "), Dialogs.Press(DialogResult.OK))
            form.Show()
            Assert.Equal({"Invalid License Notice", "Register License", "Invalid Email Address",
                          "Register License", "Registration Account Setup Pending"}, answers.Captions)
            Assert.False(form.btnDeleteChecked.Enabled)
            ' After the refused registration, HanSys32 is still the empty string set in New.
            Assert.Equal("", Settings.HanSys32)
        End Using
    End Sub

    <Fact>
    Public Sub J11_AddressesWithoutAtOrDot_AreAskedAgain_CancelRunsInDemoMode()
        ' "me.example.com" lacks "@" and "me@example" lacks a dot, so each gets Invalid Email
        ' Address and the register form reopens; Cancel on the third form gives Registration
        ' Cancel.
        Using form As New Form1, answers As New Dialogs(Dialogs.Press(DialogResult.Yes),
                Dialogs.Register("me.example.com", "me.example.com"), Dialogs.Press(DialogResult.OK),
                Dialogs.Register("me@example", "me@example"), Dialogs.Press(DialogResult.OK),
                Dialogs.Press(DialogResult.Cancel), Dialogs.Press(DialogResult.OK))
            form.Show()
            Assert.Equal({"Invalid License Notice", "Register License", "Invalid Email Address", "Register License",
                          "Invalid Email Address", "Register License", "Registration Cancel"}, answers.Captions)
            Assert.False(form.btnDeleteChecked.Enabled)
        End Using
    End Sub

End Class
