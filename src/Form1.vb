Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Set by LicenseVerify or MakeLicense before GetCookies first runs, and read by GetCookies to
    ''' cap the listing at 15 files and lock the low folder and delete buttons. It is declared
    ''' without a type, so it holds a Boolean as Object.
    ''' </summary>
    Dim bIsDemoVersion = False
    ''' <summary>
    ''' Comma-joined set of four hex hashes built by GetLicenseHash. LicenseVerify compares it with
    ''' the stored setting, and MakeLicense and UpdateLicenseHash write it to that setting.
    ''' </summary>
    Dim sLicenseHash As String
    ''' <summary>
    ''' Filled by GetDriveSerialNumber and hashed by GetLicenseHash. If reading the serial fails, it
    ''' keeps its previous value, which starts at 0.
    ''' </summary>
    Dim iDriveSerial As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'in case we update from an older version then set the settings
        If My.Settings.SettingsUpgraded = False Then
            ' Upgrade pulls setting values from a previous install, so a stored license hash and
            ' folder paths survive an update. The flag is saved right after, so this runs only
            ' once per settings store.
            My.Settings.Upgrade()
            My.Settings.SettingsUpgraded = True
            My.Settings.Save()
        End If

        ' Must run before GetCookies, because it decides bIsDemoVersion, and GetCookies uses that
        ' flag to limit the list and disable controls.
        LicenseVerify()

        If My.Settings.CookiesFolderPathMain = "" Then
            Dim sCookiesPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Cookies)
            ' The trailing backslash matters because the delete handlers build full paths by
            ' joining this folder and a file name with no separator. For example, folder &
            ' "abc.txt" gives folder\abc.txt.
            My.Settings.CookiesFolderPathMain = sCookiesPath & "\"
            txtCookiesFolderM.Text = sCookiesPath
            My.Settings.Save()
        End If

        If My.Settings.CookiesFolderPathLow = "" Then
            Dim sCookiesPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Cookies)
            ' Defaults the second folder to a "low" subfolder of the same Cookies location, again
            ' ending in a backslash for the same joining.
            My.Settings.CookiesFolderPathLow = sCookiesPath & "\low\"
            My.Settings.Save()
        End If

        GetCookies()

    End Sub

    Private Sub GetCookies()

        Dim oDirInfo As DirectoryInfo
        Dim oFileInfo As FileInfo
        Dim i, j As Integer
        Dim sFolderPath As String = ""

        j = 0

        ' Both text boxes are refreshed from settings on every load, so paths changed elsewhere
        ' show up after the next refresh.
        txtCookiesFolderM.Text = My.Settings.CookiesFolderPathMain
        txtCookiesFolderL.Text = My.Settings.CookiesFolderPathLow

        ListViewCookies.Items.Clear()

        'if demo version
        If bIsDemoVersion = True Then
            sFolderPath = My.Settings.CookiesFolderPathMain
            ' Forcing the Main option in demo mode raises CheckedChanged if it wasn't already
            ' checked, and that handler calls GetCookies again before this call continues.
            ' Disabling the low option and both delete buttons keeps demo use to viewing the main
            ' folder only.
            rbCookiesMain.Checked = True
            rbCookiesLow.Enabled = False
            btnDeleteCookiesAll.Enabled = False
            btnDeleteChecked.Enabled = False
        End If

        ' The radio state, not the demo block above, finally picks the folder. In demo mode both
        ' lead to the main path because Main was just checked.
        If rbCookiesMain.Checked = True Then
            sFolderPath = My.Settings.CookiesFolderPathMain
        Else
            sFolderPath = My.Settings.CookiesFolderPathLow
        End If

        ' A missing folder ends the load early, leaving the list empty with its column header
        ' unchanged.
        If (Directory.Exists(sFolderPath) = False) Then
            'display msg regarding error
            MessageBox.Show("Unable to locate usual location for cookie folder" & vbCrLf & _
                        "Please go to Misc Settings and set folder paths", _
                        "Cookie Folder Path Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Warning)
            Return
        End If

        oDirInfo = New DirectoryInfo(sFolderPath)
        i = 0
        Dim sRightRow As String = ""

        ' Only *.txt files are read, each as one cookie file.
        For Each oFileInfo In oDirInfo.GetFiles("*.txt")
            ' Reset for each file, so a file with no matching line shows an empty website column
            ' rather than the previous file's site.
            sRightRow = ""

            'Reading website from cookie file
            Dim reader As StreamReader
            reader = oFileInfo.OpenText()

            'This is from manipulating strings due to the fact for every three lines in the Cookie
            'file, the third line will contain the right website
            While (reader.Peek() >= 0)
                Dim strLine = reader.ReadLine()
                ' Every line containing "/" overwrites sRightRow, so the value kept is the last
                ' such line in the file, not necessarily the third.
                If strLine.Contains("/") = True Then 'we only need the third line which contains "/" char
                    sRightRow = strLine 'store the value in var, a file with no "/" line shows no website
                End If
            End While
            reader.Close()

            'add to listview
            ListViewMakeCookieRow(oFileInfo.Name, sRightRow, oFileInfo.LastWriteTime.ToShortDateString)

            ' j counts rows already added. When the 15th row has been added, j is 15, which is
            ' greater than 14, so the loop stops with i set to 15.
            j = j + 1
            'if demo version only show 15 cookies
            If bIsDemoVersion = True And j > 14 Then
                i = 15
                Exit For 'exit the loop
            End If

            ' Outside demo mode, i ends equal to the number of rows listed.
            i = i + 1
        Next

        ' Shows the row count in the first header. For example, seven files give "Cookie File Name
        ' (7)".
        ListViewCookies.Columns(0).Text = "Cookie File Name" & " (" & i.ToString & ")"

    End Sub

    Private Sub ListViewMakeCookieRow(ByVal CookieName As String, ByVal Website As String, ByVal LastWriteDate As String)

        ' Column order is file name, website, then last write date. The delete handlers read the
        ' file name from Text, and the browser buttons read the website from SubItems(1).
        Dim oListItm As ListViewItem = ListViewCookies.Items.Add(CookieName)
        oListItm.SubItems.Add(Website)
        oListItm.SubItems.Add(LastWriteDate)

    End Sub

    Private Sub btnDeleteChecked_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteChecked.Click

        'Delete all user selected cookies via checkbox
        Dim oItem As ListViewItem
        Dim sCookieName As String
        Dim sFolderPath As String = ""

        'check for proper check marks
        If ListViewCookies.CheckedItems.Count = 0 Then
            MessageBox.Show("Must select a cookie(s) by checking a box", _
                            "No Cookie(s) Selected Notice", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
        End If

        ' Uses the current radio choice. Since changing the choice reloads the list, the rows
        ' shown come from this same folder.
        If rbCookiesMain.Checked = True Then
            sFolderPath = My.Settings.CookiesFolderPathMain
        Else
            sFolderPath = My.Settings.CookiesFolderPathLow
        End If

        Try
            ' Loops over an array copy because removing rows from the live collection during For
            ' Each would break the enumeration.
            For Each oItem In ListViewCookies.Items.Cast(Of ListViewItem).ToArray
                If oItem.Checked = True Then
                    sCookieName = oItem.Text

                    ' If a delete throws, the loop stops. Files before it are already deleted and
                    ' their rows removed, while the failing row and all later rows stay listed.
                    File.Delete(sFolderPath & sCookieName)
                    'remove row from listview
                    ListViewCookies.Items.Remove(oItem)
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("An error occurred deleting your file(s)" & vbCrLf & "Error is: " & ex.Message, _
                            "File Deletion Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub btnDeleteCookiesAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCookiesAll.Click

        'Delete all cookies

        Dim oItem As ListViewItem
        Dim dResult As DialogResult
        Dim sFolderPath As String = ""
        Dim sCookieName As String = ""

        'warn user first
        dResult = MessageBox.Show("Warning, you are about to delete all cookies!" & vbCrLf & _
                                  "Proceed? Y/N", _
                                  "Delete All Warning", _
                                  MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Warning)

        ' Only a Yes answer deletes anything. No leaves the files and list untouched.
        If dResult = Windows.Forms.DialogResult.Yes Then

            If rbCookiesMain.Checked = True Then
                sFolderPath = My.Settings.CookiesFolderPathMain
            Else
                sFolderPath = My.Settings.CookiesFolderPathLow
            End If

            Try
                ' Deletes only the files currently listed, not every file in the folder. The array
                ' copy again allows rows to be removed during the loop.
                For Each oItem In ListViewCookies.Items.Cast(Of ListViewItem).ToArray
                    sCookieName = oItem.Text

                    ' Same stop-on-first-error behaviour as the checked delete. Rows already
                    ' handled are gone, and the rest stay listed.
                    File.Delete(sFolderPath & sCookieName)
                    'remove row from listview
                    ListViewCookies.Items.Remove(oItem)
                Next

            Catch ex As Exception
                MessageBox.Show("An error occurred deleting your file(s)" & vbCrLf & "Error is: " & ex.Message, _
                            "File Deletion Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            End Try

        End If

    End Sub

    Private Sub CookiesFolderPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CookiesFolderPathToolStripMenuItem.Click
        Misc.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        about.Show()
    End Sub

    Private Sub OnlineHToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineHToolStripMenuItem.Click
        'search online for help files not available in major version release
        System.Diagnostics.Process.Start("http://www.vendorsite.example/sphelp/cookies.html")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub LicenseVerify()

        ' Recomputes the machine hash into sLicenseHash before comparing, so the check always uses
        ' current machine values.
        GetLicenseHash()
        Dim sLicenseArray() As String
        Dim sCurrArray() As String
        Dim sngCheck As Int16 = 0
        ' The stored value is expected in the same four-part comma format that GetLicenseHash
        ' produces.
        sCurrArray = Split(My.Settings.HanSys32, ",")
        sLicenseArray = Split(sLicenseHash, ",")

        'check if license hash is same as stored hash
        Try
            ' Each part is compared separately, so one changed machine value doesn't sink the
            ' whole match.
            If String.Equals(sCurrArray(0), sLicenseArray(0)) = True Then
                sngCheck = sngCheck + 1
            End If

            If String.Equals(sCurrArray(1), sLicenseArray(1)) = True Then
                sngCheck = sngCheck + 1
            End If

            If String.Equals(sCurrArray(2), sLicenseArray(2)) = True Then
                sngCheck = sngCheck + 1
            End If

            If String.Equals(sCurrArray(3), sLicenseArray(3)) = True Then
                ' With fewer than four parts on either side, indexing throws, the empty Catch
                ' swallows it, and the count reached so far stands. A two-part stored value can
                ' score at most 2 and fails.
                sngCheck = sngCheck + 1
            End If
        Catch ex As Exception

        End Try

        'set as not valid if any fail
        If sngCheck >= 3 Then
            'checks out update license in app data
            UpdateLicenseHash()
        Else
            ' Reached when fewer than three parts match. For example, if both the drive serial and
            ' the computer name changed, the count is 2.
            Dim dResult As New DialogResult
            'prompt user if to make license or continue in demo mode
            dResult = MessageBox.Show("Your license is not valid or" & vbCrLf & _
                          "has not yet been registered" & vbCrLf & vbCrLf & _
                          "Would you like to check for a license now?" & vbCrLf & vbCrLf & _
                          "Selecting 'No' will run program in DEMO mode", _
                          "Invalid License Notice", _
                          MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If dResult = Windows.Forms.DialogResult.Yes Then
                ' MakeLicense sets demo mode itself on every path where registration isn't
                ' completed by the user.
                MakeLicense()
            Else
                bIsDemoVersion = True
            End If
        End If

    End Sub

    Private Sub MakeLicense()

        ' No network means no chance to reach the license server, so the app drops straight to
        ' demo mode without showing the registration dialog.
        If My.Computer.Network.IsAvailable() = False Then
            MessageBox.Show("You must be connected to the internet," & vbCrLf & _
                            "to register the license for this product", "Internet Connection Error", MessageBoxButtons.OK)
            bIsDemoVersion = True
            Exit Sub
        End If

        Dim sEmail1 As String
        Dim sEmail2 As String
        Dim sngIsValid As Short
        Dim sLicenseLink As String = ""

        Do
            ' The registration dialog is shown again on every loop pass. Any result other than OK
            ' leaves the loop and falls through to the cancellation message and demo mode below.
            If register.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Exit Do
            End If

            sEmail1 = register.txtEmail1.Text.Trim.ToLower
            sEmail2 = register.txtEmail2.Text.Trim.ToLower

            If String.Equals(sEmail1, sEmail2) = True Then
                'if @ symbol not there pull back
                sngIsValid = sEmail1.IndexOf("@")
                If sngIsValid < 0 Then
                    MessageBox.Show("Your user name lacks a '@' symbol" & vbCrLf & "Please revise", "Invalid Email Address", MessageBoxButtons.OK)
                    Continue Do
                End If

                sngIsValid = sEmail1.IndexOf(".")
                If sngIsValid < 0 Then
                    MessageBox.Show("Your user name lacks a '.' symbol" & vbCrLf & "Please revise", "Invalid Email Address", MessageBoxButtons.OK)
                    Continue Do
                End If

                'get file from website if not a file then reject
                Try
                    Dim ftp1 As System.Net.FtpWebRequest
                    Dim ftp2 As System.Net.FtpWebResponse
                    Dim ftp2Stream As System.IO.Stream
                    Dim infile As System.IO.StreamReader

                    Dim uriDirectory As String = "ftp://www.vendorsite.example/public_html/LicensesCD/"
                    ' The license file on the server is named exactly after the entered address.
                    Dim uriPath = uriDirectory & sEmail1
                    ftp1 = System.Net.WebRequest.Create(uriPath)
                    ftp1.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                    ftp1.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")

                    ftp2 = ftp1.GetResponse()
                    ftp2Stream = ftp2.GetResponseStream()
                    infile = New System.IO.StreamReader(ftp2Stream, System.Text.Encoding.UTF8)
                    ' Only the first line of the downloaded file is used as the server's answer.
                    sLicenseLink = infile.ReadLine
                    infile.Close()
                    ftp1 = Nothing
                    ftp2 = Nothing
                    ftp2Stream.Flush()
                    ftp2Stream.Close()
                    ftp2Stream = Nothing
                Catch ex As Exception
                    'something went wrong
                    MessageBox.Show("No license accounts available at this time..." & vbCrLf & _
                                    "Please retry later" & vbCrLf & vbCrLf & _
                                    "Make sure email address entered is same as" & vbCrLf & _
                                    "the one used with the Paypal purchase" & vbCrLf & vbCrLf & _
                                    "SP will run in DEMO mode", _
                                    "Registration Account Setup Pending", _
                                    MessageBoxButtons.OK)

                    ' Any download failure, such as no file for that address, ends registration in
                    ' demo mode without reopening the dialog.
                    bIsDemoVersion = True
                    Exit Sub
                End Try

                ' A file with an empty first line is treated like a missing account.
                If sLicenseLink = "" Then
                    'if no file then no account is setup for licensing at this time
                    MessageBox.Show("No license accounts available at this time..." & vbCrLf & _
                                    "Please retry later" & vbCrLf & vbCrLf & _
                                    "Make sure email address entered is same as" & vbCrLf & _
                                    "the one used with the Paypal purchase" & vbCrLf & vbCrLf & _
                                    "SP will run in DEMO mode", _
                                    "Registration Account Setup Pending", _
                                    MessageBoxButtons.OK)

                    bIsDemoVersion = True
                    Exit Sub

                ElseIf sLicenseLink = 12345 Then

                    'good to go... place hashed license in appdata
                    GetLicenseHash()
                    My.Settings.HanSys32 = sLicenseHash
                    My.Settings.Save()

                    'rename file on server site
                    Try
                        Dim uriDirectory As String = "ftp://www.vendorsite.example/public_html/LicensesCD/"
                        Dim uriPath = uriDirectory & sEmail1
                        Dim newFileName As String
                        ' Renaming the server file to the address plus "USED" means a later
                        ' download under the same address finds no file and goes to the failure
                        ' path.
                        newFileName = sEmail1 & "USED"
                        Dim ftp1 As System.Net.FtpWebRequest
                        Dim ftp2 As System.Net.FtpWebResponse

                        ftp1 = System.Net.WebRequest.Create(uriPath)
                        ftp1.Credentials = New System.Net.NetworkCredential("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                        ftp1.KeepAlive = False
                        ftp1.UseBinary = True
                        ftp1.Method = System.Net.WebRequestMethods.Ftp.Rename
                        ftp1.RenameTo = newFileName

                        ftp2 = ftp1.GetResponse()
                        ftp1 = Nothing
                        ftp2 = Nothing
                    Catch ex As Exception
                        ' A failed rename shows an error, but the hash is already saved, so the
                        ' success message below still appears and the next start validates.
                        MessageBox.Show("There was an error making the license" & vbCrLf & _
                                        "Error is: " & ex.Message, _
                                        "License Error Notice", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error)
                    End Try

                    MessageBox.Show("Registration Successful!", "Registration Complete", MessageBoxButtons.OK)
                    Exit Sub

                Else
                    Exit Sub
                End If
            Else
                MessageBox.Show("Email address do not match" & vbCrLf & "Please recheck entries", "Invalid Email Address", MessageBoxButtons.OK)

            End If
        Loop

        ' Reached only by leaving the loop when the dialog isn't confirmed.
        MessageBox.Show("Registration cancelled by user" & vbCrLf & "Application Registration Ending" & vbCrLf & vbCrLf & "SP will run in DEMO mode", "Registration Cancel", MessageBoxButtons.OK)
        bIsDemoVersion = True

    End Sub

    Public Sub GetDriveSerialNumber()
        Dim objwmi As Object
        Dim objCol As Object

        Try
            ' Uses late binding to the Scripting.FileSystemObject COM object to read the volume
            ' serial of drive C.
            objwmi = CreateObject("Scripting.FileSystemObject")
            objCol = objwmi.getdrive("C")


            ' Math.Abs keeps the stored serial non-negative when the COM value comes back as a
            ' negative signed number.
            iDriveSerial = Math.Abs(objCol.serialnumber)


        Catch ex As Exception
            ' On failure the message is shown and iDriveSerial is left as it was, so the hash
            ' built from it uses that older value.
            MsgBox(ex.Message)

            Exit Sub
        Finally
            objCol = Nothing
            objwmi = Nothing

        End Try
    End Sub

    Private Sub UpdateLicenseHash()

        ' Only the month number is kept, not the year. A run in the same month of a later year
        ' doesn't trigger a refresh.
        Dim sngMonth = System.DateTime.Today.Month

        Try

            ' Refreshes the stored hash at most once per month change. For example, a stored
            ' MonthCheck of 3 and a run in April recompute the hash and store 4. This lets the
            ' stored value follow a single changed machine part, so later checks compare against
            ' current values.
            If sngMonth <> My.Settings.MonthCheck Then
                'update the license so to keep current with any recent changes
                GetLicenseHash()
                My.Settings.HanSys32 = sLicenseHash
                My.Settings.MonthCheck = sngMonth
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GetLicenseHash()

        Dim sProductID As String
        Dim sDate As String
        Dim sHashSerial As String
        Dim sHashCompName As String

        Try
            'get values from computer
            GetDriveSerialNumber()
            ' Each of the four machine values is hashed separately, which keeps the parts
            ' comparable one at a time in LicenseVerify.
            sHashSerial = GetHash(iDriveSerial.ToString)

            sHashCompName = GetHash(My.Computer.Name.ToString)

            ' The third argument is what GetValue returns when the ProductID value is absent.
            sProductID = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion", "ProductID", "")
            sProductID = GetHash(sProductID)

            ' The creation time of the Program Files folder serves as a per-install value. Its
            ' ToString form is hashed as the fourth part.
            Dim di As New IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.ProgramFiles)

            sDate = GetHash(di.CreationTime.ToString)

            ' Each part is a 32-character hex string, giving four parts separated by three commas.
            ' If anything above throws, sLicenseHash keeps its earlier value.
            sLicenseHash = sHashSerial & "," & sHashCompName & "," & sProductID & "," & sDate

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the MD5 of the UTF-8 bytes as uppercase hex with no separators, or an empty string
    ''' if hashing throws.
    ''' </summary>
    Private Function GetHash(ByVal plainText As String) As String
        Dim bytesToBeHashed As Byte()
        Dim bytesHashed As Byte()
        Dim MD5Svc As System.Security.Cryptography.MD5CryptoServiceProvider
        Dim Hashed As String

        Try
            'convert plain text to UTF-8 byte array:
            bytesToBeHashed = System.Text.Encoding.UTF8.GetBytes(plainText)

            'create instance of the MD5 class:
            MD5Svc = New System.Security.Cryptography.MD5CryptoServiceProvider

            'compute hash:
            bytesHashed = MD5Svc.ComputeHash(bytesToBeHashed)

            'show hash by converting bytes to hex values:
            Hashed = Replace(BitConverter.ToString(bytesHashed), "-", "")
            ' BitConverter gives pairs such as "0A-1B-…" for the 16 hash bytes. Removing the
            ' dashes leaves 32 characters.
            GetHash = Hashed

        Catch ex As Exception
            'if error set variable as nothing
            GetHash = ""

        End Try

    End Function


    ''' <summary>
    ''' Reloads the list from whichever folder the radio buttons currently select.
    ''' </summary>
    Private Sub btnGetCookies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetCookies.Click
        GetCookies()
    End Sub

    Private Sub btnGoIE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoIE.Click

        Dim Pinfo As New ProcessStartInfo()
        Pinfo.FileName = "iexplore.exe"

        'check for proper check marks
        If ListViewCookies.CheckedItems.Count = 0 Then
            MessageBox.Show("Must select one cookie by checking a box", _
                            "No Cookie Selected Notice", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            'exit
            Exit Sub
        End If

        Try
            ' Only the first checked row is used, even if several are checked. Its website column
            ' is whatever GetCookies took from the file.
            Dim sWebSite As String = ListViewCookies.CheckedItems(0).SubItems(1).Text
            Pinfo.Arguments = """http://" & sWebSite.Replace("""", "") & """"
            Process.Start(Pinfo)

        Catch ex As Exception
            MessageBox.Show("An error occurred viewing your file" & vbCrLf & "Error is: " & ex.Message, "File View Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btnGoChrome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoChrome.Click

        Dim Pinfo As New ProcessStartInfo()
        ' Same steps as the Internet Explorer button, but with a different executable.
        ' Process.Start finds it by name through the system's usual lookup.
        Pinfo.FileName = "chrome.exe"

        'check for proper check marks
        If ListViewCookies.CheckedItems.Count = 0 Then
            MessageBox.Show("Must select one cookie by checking a box", _
                            "No Cookie Selected Notice", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            'exit
            Exit Sub
        End If

        Try
            Dim sWebSite As String = ListViewCookies.CheckedItems(0).SubItems(1).Text
            Pinfo.Arguments = """http://" & sWebSite.Replace("""", "") & """"
            Process.Start(Pinfo)

        Catch ex As Exception
            MessageBox.Show("An error occurred viewing your file" & vbCrLf & "Error is: " & ex.Message, "File View Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try


    End Sub

    Private Sub btnGoFirefox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoFirefox.Click

        Dim Pinfo As New ProcessStartInfo()
        ' Same steps again for Firefox. If the executable can't be started, the Catch below
        ' reports it.
        Pinfo.FileName = "firefox.exe"

        'check for proper check marks
        If ListViewCookies.CheckedItems.Count = 0 Then
            MessageBox.Show("Must select one cookie by checking a box", _
                            "No Cookie Selected Notice", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            'exit
            Exit Sub
        End If

        Try
            Dim sWebSite As String = ListViewCookies.CheckedItems(0).SubItems(1).Text
            ' The first checked row's website is opened, and any other checked rows are ignored.
            Pinfo.Arguments = """http://" & sWebSite.Replace("""", "") & """"
            Process.Start(Pinfo)

        Catch ex As Exception
            MessageBox.Show("An error occurred viewing your file" & vbCrLf & "Error is: " & ex.Message, "File View Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when Main gains its check and when it loses it, so choosing the
    ''' other folder option also reloads the list.
    ''' </summary>
    Private Sub rbCookiesMain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCookiesMain.CheckedChanged
        GetCookies()
    End Sub

End Class
