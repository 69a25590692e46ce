Imports System.Globalization
Imports pasGen.pasGenHelper

Public Class StartTests
    Private ReadOnly functions As New pasGenFunc

    ''' <summary>Enters entry in a new frmLogin and clicks btnLogin; returns the message shown, if any.</summary>
    Private Function Login(entry As String, ByRef result As DialogResult) As String
        Dim message As String = Nothing
        Dim outcome As DialogResult
        Using frmLogin As New frmLogin
            ' ShowDialog blocks, so the entry and the click happen in the reply; the inner Answer
            ' catches the message box of a failed login, and a dialog still visible after it is
            ' closed, which gives Cancel.
            Answer(Sub() outcome = frmLogin.ShowDialog(),
                   Sub(dialog)
                       frmLogin.txtPassword.Text = entry
                       message = Answer(Sub() frmLogin.btnLogin.PerformClick(), AddressOf OK)
                       If frmLogin.Visible Then frmLogin.Close()
                   End Sub)
        End Using
        result = outcome
        Return message
    End Function

    <Fact>
    Sub FirstStartSetsTheMasterAndLaterStartsCheckIt()
        ' Without the data file, checkStart is expected to mark a first start.
        IO.File.Delete(DataFile)
        functions.checkStart()
        Assert.True(App.Settings.firstStart)
        Dim result As DialogResult
        ' An empty entry shows msgSetPassword and leaves the dialog open, so it ends as Cancel.
        Assert.Equal(App.Resources.msgSetPassword, Login("", result))
        Assert.Equal(DialogResult.Cancel, result)
        ' On the first start any non-empty entry becomes the master and closes the dialog with OK.
        Login("first", result)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal("first", App.MyProject.Forms.frmMain.globMaster)
        App.Settings.Reload() ' as the next start reads them, whatever way this one ends
        Assert.Equal(functions.MD5StringHash("first"), App.Settings.masterHash)

        ' With a data file saved, the next checkStart is expected to see no first start, and the
        ' hash of "first" stays the master.
        functions.SaveDataSet(New dsPass)
        Call New pasGenFunc().checkStart()
        Assert.False(App.Settings.firstStart)
        ' Another entry shows msgEncrypt and ends as Cancel, while the first master still gets in.
        Assert.Equal(App.Resources.msgEncrypt, Login("other", result))
        Assert.Equal(DialogResult.Cancel, result)
        Login("first", result)
        Assert.Equal(DialogResult.OK, result)
    End Sub

    <Fact>
    Sub LanguageSettingChoosesTheTextsAndFallsBackToEnglish()
        ' The UI culture is kept and restored in Finally, because SetLanguage changes it for the
        ' whole thread and later tests.
        Dim language As CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            App.Settings.appLanguage = "de-DE"
            functions.SetLanguage()
            Dim main As frmMain = Started()
            Assert.Equal("Optionen", main.btnSettings.Text)
            main.Dispose()

            App.Settings.appLanguage = "no-such-language"
            ' An unknown language shows msgLangID, closed with OK, and the culture falls back to
            ' en-US.
            Assert.Equal(App.Resources.msgLangID, Answer(AddressOf functions.SetLanguage, AddressOf OK))
            Assert.Equal("en-US", Threading.Thread.CurrentThread.CurrentUICulture.Name)
        Finally
            App.Settings.appLanguage = "en-US"
            Threading.Thread.CurrentThread.CurrentUICulture = language
        End Try
    End Sub

    <Fact>
    Sub HidesNowOrAfterTheIntervalAndShowsAgainAfterALogin()
        App.Settings.frmAutoHide = True
        App.Settings.frmAutoHideInt = 5
        Dim main As frmMain = Started("m1")
        App.Settings.masterHash = functions.MD5StringHash("m1")
        App.Settings.firstStart = False
        Assert.True(main.tmrMain.Enabled)
        ' The interval is taken in minutes: 5 × 60 × 1000 gives 300000 ms.
        Assert.Equal(300000, main.tmrMain.Interval)
        ' One raised tick hides the window at once, without waiting out the interval.
        Raise(main.tmrMain, "OnTick", EventArgs.Empty)
        Assert.False(main.Visible)

        ' The tray click is raised by name through frmMain's own handler, which asks for the
        ' master before showing the window.
        Dim trayClick = Sub() Raise(main, "niMain_MouseClick", main.niMain, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' Closing the login without OK keeps the window hidden.
        Answer(trayClick, Sub(dialog) dialog.Close())
        Assert.False(main.Visible)
        Answer(trayClick, Sub(dialog)
                              CType(dialog, frmLogin).txtPassword.Text = "m1"
                              CType(dialog, frmLogin).btnLogin.PerformClick()
                          End Sub)
        Assert.True(main.Visible)

        ' The hide link hides the window at once.
        Raise(main.lblHide, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.lblHide.Links(0)))
        Assert.False(main.Visible)
        main.Dispose()
    End Sub

    <Fact>
    Sub QuitEndsTheMainWindow()
        Dim main As frmMain = Started()
        ' Quit disposes the main window instead of only hiding it.
        main.tsmBtnQuit.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
