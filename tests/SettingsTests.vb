''' <summary>
''' Drives frmSettings and frmAbout through their buttons and links and checks the effect on
''' App.Settings, on the next main window and outside the program. Values are checked after
''' App.Settings.Reload, so only what Save wrote passes, and a window from a second Started call
''' shows that the saved length is used at the next start. The update test points the update list at
''' a temporary file through NUPDATE_UPDATE_URL and reads the message box posted back to this
''' thread. The about test puts a recording xdg-open first on PATH and waits until each link has
''' been written down.
''' </summary>
Public Class SettingsTests

    <Fact>
    Sub SaveKeepsTheSettingsAndDefaultPutsTheDefaultsBack()
        Dim main As frmMain = Started()
        Dim settings As frmSettings = App.MyProject.Forms.frmSettings
        settings.Show()
        settings.numPWLength.Value = 70
        settings.txtOwnChars.Text = "#"
        settings.chkAutoHide.Checked = False
        ' Unticking auto-hide disables its interval box at once, before anything is saved.
        Assert.False(settings.numAutoHideInt.Enabled)
        settings.btnSave.PerformClick()
        App.Settings.Reload()
        Assert.Equal(70, App.Settings.defPWLength)
        ' The own-characters box of the settings is saved as defSpecChar.
        Assert.Equal("#", App.Settings.defSpecChar)
        Assert.False(App.Settings.frmAutoHide)
        main.Dispose()
        main = Started() ' the next start takes the saved length
        Assert.Equal(70, main.nudPWLength.Value)

        settings = App.MyProject.Forms.frmSettings
        settings.Show()
        ' Default only fills the boxes; the Save after it writes the defaults back, so later tests
        ' start from them.
        settings.btnDefault.PerformClick()
        Assert.Equal(8, settings.numPWLength.Value)
        Assert.Equal("!@?_-[]#(){}=§$%&/", settings.txtOwnChars.Text)
        Assert.True(settings.chkAutoHide.Checked)
        settings.btnSave.PerformClick()
        main.Dispose()
    End Sub

    <Fact>
    Sub UpdateReportsTheNewerVersionOfTheList()
        Dim list As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(list, "[{""LiteralVersion"":""0.9.0.0""},{""LiteralVersion"":""9.1.0.0""}]")
        Environment.SetEnvironmentVariable("NUPDATE_UPDATE_URL", New Uri(list).AbsoluteUri)
        Dim main As frmMain = Started()
        Dim settings As frmSettings = App.MyProject.Forms.frmSettings
        settings.Show()
        ' The search runs on a task and posts its box back, so Answer keeps pumping messages for
        ' up to 10 seconds.
        Assert.Contains("9.1.0.0", Answer(Sub() settings.btnUpdate.PerformClick(), AddressOf OK, 10000))
        settings.Close()
        main.Dispose()
    End Sub

    <Fact>
    Sub AboutShowsTheProgramsDetailsAndOpensItsLinks()
        Dim main As frmMain = Started()
        Dim about As frmAbout = App.MyProject.Forms.frmAbout
        about.Show()
        Assert.Equal("pasGen", about.lblProductName.Text)
        Assert.Equal("1.0.0.0", about.lblProductVersion.Text)
        Assert.Contains("pasGen", about.lblCopyRight.Text)
        Assert.Equal(App.Resources.strProductDescription, about.lblDescription.Text)

        ' An xdg-open of this test's own, first on PATH, writes down each address that it is handed.
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Dim opened As String = IO.Path.Combine(folder, "opened")
        ' The script appends its first argument, the address, as one line to the file opened.
        IO.File.WriteAllText(IO.Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> " & opened & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(folder, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim links As LinkLabel() = {about.lblIcon8, about.lblUpdater, about.lblVBParadies}
        For i As Integer = 0 To links.Length - 1
            Raise(links(i), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(links(i).Links(0)))
            Dim waited As Stopwatch = Stopwatch.StartNew()
            ' The link is opened in another process, so each link waits up to 5 seconds until its
            ' own line appears, which keeps the lines in the order of the links.
            While (Not IO.File.Exists(opened) OrElse IO.File.ReadAllLines(opened).Length <= i) AndAlso waited.ElapsedMilliseconds < 5000
                Threading.Thread.Sleep(10)
            End While
        Next
        Assert.Equal({"http://icons8.com", "https://www.nupdate.net/", "https://www.vb-paradise.de/"}, IO.File.ReadAllLines(opened))
        about.Close()
        main.Dispose()
    End Sub
End Class
