''' <summary>
''' Edits the two cookie folder paths kept in the application settings. Loading copies them into the
''' text boxes. Saving passes each box through FolderPath, persists the settings and closes the
''' form.
''' </summary>
Public Class Misc

    Private Sub Misc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCookiesFolderMain.Text = My.Settings.CookiesFolderPathMain
        txtCookiesFolderLow.Text = My.Settings.CookiesFolderPathLow
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        'the delete buttons join folder and file name, so a folder ends with "\"
        My.Settings.CookiesFolderPathMain = FolderPath(txtCookiesFolderMain.Text)
        My.Settings.CookiesFolderPathLow = FolderPath(txtCookiesFolderLow.Text)
        ' Save writes the changed values to the settings store; without it they would last only
        ' for this run.
        My.Settings.Save()
        Me.Close()

    End Sub

    Private Function FolderPath(ByVal sPath As String) As String
        sPath = sPath.Trim
        ' Trims surrounding spaces and adds a backslash only when none ends the path, so "C:\x"
        ' and "C:\x\" both become "C:\x\", and an empty box becomes "\".
        If sPath.EndsWith("\") = False Then
            sPath = sPath & "\"
        End If
        Return sPath
    End Function

End Class
