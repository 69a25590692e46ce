Imports pasGen.pasGenHelper

''' <summary>
''' Stored reads the data file afresh each time, so the assertions see what frmMain wrote to disk,
''' not its rows in memory.
''' </summary>
Public Class HistoryTests

    ''' <summary>Accepts text as the password, with note as the info that frmInputInfo asks for.</summary>
    Private Sub Accept(main As frmMain, text As String, note As String)
        main.txtPass.Text = text
        ' The note is entered inside the reply because frmInputInfo is modal, and the accept click
        ' returns only once it closes.
        Answer(Sub() main.btnAcceptPassword.PerformClick(),
               Sub(info)
                   CType(info, frmInputInfo).txtPWInfo.Text = note
                   CType(info, frmInputInfo).btnSetInfo.PerformClick()
               End Sub)
    End Sub

    Private Function Stored() As dsPass
        ' A new dsPass filled by LoadDataSet from the data file.
        Dim data As New dsPass
        Call New pasGenFunc().LoadDataSet(data)
        Return data
    End Function

    <Fact>
    Sub AcceptStoresTheEncryptedPasswordAndCopiesIt()
        Dim main As frmMain = Started("m1")
        Assert.False(main.btnAcceptPassword.Enabled) ' nothing to accept yet
        Accept(main, "Secret#1", "bank")
        Dim row As dsPass.StoredPasswordRow = Stored().StoredPassword.Rows.Cast(Of dsPass.StoredPasswordRow).Single()
        Assert.Equal("bank", row("Info"))
        ' The stored Password is ciphertext; only decryption with the same master gives the text
        ' back.
        Assert.Equal("Secret#1", New pasGenFunc().pwDecryption(256, row.Password, "m1"))
        Assert.Equal(1, main.DsPass.StoredPassword.Rows.Count)
        ' Accepting copies the plain password to the clipboard and empties the input box.
        Assert.Equal("Secret#1", Clipboard.GetText())
        Assert.Equal("", main.txtPass.Text)
        ' The same password is accepted a second time so that the two stored ciphertexts can be
        ' compared.
        Accept(main, "Secret#1", "shop")
        Dim passwords As String() = Stored().StoredPassword.Rows.Cast(Of dsPass.StoredPasswordRow).Select(Function(r) r.Password).ToArray()
        Assert.NotEqual(passwords(0), passwords(1)) ' each entry has its own salt
        main.Dispose()
    End Sub

    <Fact>
    Sub HistoryShowsAndHides()
        Dim main As frmMain = Started()
        main.ckPwChronicle.Checked = True
        ' Showing the history grows the window from 169 to 491 pixels high at the same width of
        ' 384 and swaps the checkbox text.
        Assert.Equal(New Size(384, 491), main.Size)
        Assert.Equal(App.Resources.strHideChronicle, main.ckPwChronicle.Text)
        main.ckPwChronicle.Checked = False
        Assert.Equal(New Size(384, 169), main.Size)
        main.Dispose()
    End Sub

    <Fact>
    Sub SearchFiltersByNoteWithItsCharactersTakenLiterally()
        Dim main As frmMain = Started()
        ' The apostrophe, %, * and brackets must each match only the note that holds them, so none
        ' may act as a quote or wildcard in the filter; "mail" is a fifth row that must drop out.
        For Each note As String In {"it's", "50%", "a*b", "[x]", "mail"}
            main.DsPass.StoredPassword.AddStoredPasswordRow("", Date.Now, note)
        Next
        For Each note As String In {"it's", "50%", "a*b", "[x]"}
            main.txtSearch.Text = note
            Assert.Equal(note, CType(main.bsPass.Current, DataRowView)("Info"))
            Assert.Equal(1, main.bsPass.Count)
        Next
        ' Clicking the clear picture removes the filter, so all 5 rows show again, and puts back
        ' the placeholder text.
        Raise(main.pbDelSearch, "OnClick", EventArgs.Empty)
        Assert.Equal(5, main.bsPass.Count)
        Assert.Equal(App.Resources.txtSearch, main.txtSearch.Text)
        main.Dispose()
    End Sub

    <Fact>
    Sub HistorySurvivesARestartAndShowsAfterALogin()
        Dim main As frmMain = Started("m1")
        ' Hash and firstStart are set so that the later login dialog checks the entry against m1.
        App.Settings.masterHash = New pasGenFunc().MD5StringHash("m1")
        App.Settings.firstStart = False
        Accept(main, "Secret#1", "bank")
        ' keepData keeps the data file, so the new main window shows the entry the first one
        ' wrote, its note in column 1.
        main = Started("m1", keepData:=True)
        Assert.Equal("bank", main.dgvPass.Rows(0).Cells(1).Value)

        ' A click on column 2 of the first row asks for the master; the decrypted password should
        ' appear in txtPass only after a good login.
        Dim login = Sub(master As String)
                        Answer(Sub() Raise(main.dgvPass, "OnCellClick", New DataGridViewCellEventArgs(2, 0)),
                               Sub(dialog)
                                   CType(dialog, frmLogin).txtPassword.Text = master
                                   ' A wrong entry is not sent through btnLogin, which would open
                                   ' a further message box that this reply doesn't answer; the
                                   ' dialog is closed instead.
                                   If master = "m1" Then CType(dialog, frmLogin).btnLogin.PerformClick() Else dialog.Close()
                               End Sub)
                    End Sub
        login("wrong")
        Assert.Equal("", main.txtPass.Text)
        login("m1")
        Assert.Equal("Secret#1", main.txtPass.Text)
        main.Dispose()
    End Sub

    <Fact>
    Sub CopyPutsTheStoredPasswordOnTheClipboard()
        Dim main As frmMain = Started()
        Accept(main, "Copied#2", "mail")
        ' Cleared first, because Accept has already put the same password on the clipboard.
        Clipboard.Clear()
        ' A click on column 3 copies that entry's decrypted password.
        Raise(main.dgvPass, "OnCellClick", New DataGridViewCellEventArgs(3, 0))
        Assert.Equal("Copied#2", Clipboard.GetText())
        main.Dispose()
    End Sub

    <Fact>
    Sub EditedNoteIsSaved()
        Dim main As frmMain = Started()
        Accept(main, "Edit#3", "old")
        ' The info cell (column 1) is edited through the grid's editing control, and ending the
        ' edit must reach the data file.
        main.dgvPass.CurrentCell = main.dgvPass.Rows(0).Cells(1)
        main.dgvPass.BeginEdit(True)
        main.dgvPass.EditingControl.Text = "new"
        main.dgvPass.EndEdit()
        Assert.Equal("new", Stored().StoredPassword.Rows(0)("Info"))
        main.Dispose()
    End Sub

    <Fact>
    Sub DeleteAsksAndRemovesTheEntryOnlyOnOK()
        Dim main As frmMain = Started()
        Accept(main, "One#1", "one")
        Accept(main, "Two#2", "two")
        Dim delete = Sub(button As String)
                         ' Deleting row 0 leaves "one", so the first row of the grid holds the
                         ' later entry.
                         main.dgvPass.CurrentCell = main.dgvPass.Rows(0).Cells(0)
                         ' Delete is sent through OnKeyDown; the reply finds the frmMSG button by
                         ' name and clicks it.
                         Answer(Sub() Raise(main.dgvPass, "OnKeyDown", New KeyEventArgs(Keys.Delete)),
                                Sub(dialog) CType(dialog.Controls(button), Button).PerformClick())
                     End Sub
        delete("btnCancel")
        ' Cancel leaves both entries in the file.
        Assert.Equal(2, Stored().StoredPassword.Rows.Count)
        delete("btnDelete")
        Assert.Equal("one", Stored().StoredPassword.Rows.Cast(Of DataRow).Single()("Info"))
        ' The row leaves the in-memory table as well as the file.
        Assert.Equal(1, main.DsPass.StoredPassword.Rows.Count)
        main.Dispose()
    End Sub

    <Fact>
    Sub SavedRowsLoadBackAsStoredPasswordRows()
        Dim functions As New pasGenFunc
        Dim data As New dsPass
        ' A fixed date lets the value read back be compared exactly.
        Dim created As New Date(2026, 1, 2, 3, 4, 5)
        data.StoredPassword.AddStoredPasswordRow("cipher", created, "note")
        ' Saving and loading into the same dsPass must leave a single row, which Single checks,
        ' read back as a StoredPasswordRow with the same three values.
        functions.SaveDataSet(data)
        functions.LoadDataSet(data)
        Dim row As dsPass.StoredPasswordRow = data.StoredPassword.Rows.Cast(Of dsPass.StoredPasswordRow).Single()
        Assert.Equal("cipher", row.Password)
        Assert.Equal(created, row("DateCreated"))
        Assert.Equal("note", row("Info"))
    End Sub
End Class
