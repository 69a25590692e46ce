Imports pasGen.pasGenHelper

''' <summary>
''' Form tests start a fresh main window through Started and dispose it at the end; the last four
''' tests call pasGenFunc directly with no window.
''' </summary>
Public Class GeneratorTests
    Private ReadOnly functions As New pasGenFunc

    <Fact>
    Sub ProposesFromTheTickedClassesOwnCharactersOrTheFallback()
        Dim main As frmMain = Started()
        main.nudPWLength.Value = 12
        ' With only numbers left ticked, each of the 12 proposed characters must be a digit.
        main.chkLowerCase.Checked = False
        main.chkUpperCase.Checked = False
        main.chkSpecialChar.Checked = False
        main.btnProposePasswords.PerformClick()
        Assert.Matches("^[0-9]{12}$", main.txtPass.Text)

        ' With no class ticked and no own characters, the proposal is expected to use only the
        ' letters S, I, M, P, L and E.
        main.chkNumbers.Checked = False
        main.btnProposePasswords.PerformClick()
        Assert.Matches("^[SIMPLE]{12}$", main.txtPass.Text)

        main.chkSpecialChar.Checked = True
        ' Ticking only special characters draws from App.Settings.defSpecChar, so the
        ' one-character set "#" gives twelve "#".
        App.Settings.defSpecChar = "#"
        main.btnProposePasswords.PerformClick()
        Assert.Equal(New String("#"c, 12), main.txtPass.Text)

        ' Own characters, once entered, are used in place of the special set, so only x and y may
        ' appear.
        main.txtOwnChars.Text = "xy"
        main.btnProposePasswords.PerformClick()
        Assert.Matches("^[xy]{12}$", main.txtPass.Text)
        ' Puts the default special set back, because later tests share App.Settings.
        App.Settings.defSpecChar = "!@?_-[]#(){}=§$%&/"
        main.Dispose()
    End Sub

    <Fact>
    Sub ProposesAWpaKeyOf8To63Characters()
        Dim main As frmMain = Started()
        ' The WPA key length is held to 8 to 63 characters: a length of 2 gives 8 and 64 gives 63.
        main.nudPWLength.Value = 2
        main.btnProposeWPA.PerformClick()
        Assert.Equal(8, main.txtPass.Text.Length)
        main.nudPWLength.Value = 64
        main.btnProposeWPA.PerformClick()
        Assert.Equal(63, main.txtPass.Text.Length)
        ' The key may hold only letters, digits and the characters @$?_-=§&.
        Assert.Matches("^[A-Za-z0-9@$?_\-=§&]+$", main.txtPass.Text)
        main.Dispose()
    End Sub

    <Fact>
    Sub StrengthPictureFollowsThePassword()
        Dim main As frmMain = Started()
        main.nudPWLength.Value = 8
        ' shows sets the text, which updates the picture, and compares only the top-left pixel
        ' with that of the expected resource bitmap.
        Dim shows = Function(text As String, picture As Bitmap)
                        main.txtPass.Text = text
                        Return CType(main.pbPwStrength.Image, Bitmap).GetPixel(0, 0) = picture.GetPixel(0, 0)
                    End Function
        ' Lowercase alone shows the low picture, adding an uppercase letter and a digit shows
        ' medium, and adding a special character shows strong; empty text shows neutral.
        Assert.True(shows("ab", App.Resources.lowPW))
        Assert.True(shows("aB1", App.Resources.mediumPW))
        Assert.True(shows("aB1!", App.Resources.strongPW))
        Assert.True(shows("", App.Resources.neutralPW))
        ' With the box empty there is nothing to accept, so the button stays disabled.
        Assert.False(main.btnAcceptPassword.Enabled)
        main.Dispose()
    End Sub

    <Fact>
    Sub ClearPutsTheGeneratorBack()
        Dim main As frmMain = Started()
        ' Changes the classes, length, own characters and text so that Clear has something to put
        ' back.
        main.chkNumbers.Checked = False
        main.nudPWLength.Value = 30
        main.txtOwnChars.Text = "xy"
        main.btnProposePasswords.PerformClick()
        main.btnClearPW.PerformClick()
        Assert.True(main.chkNumbers.Checked)
        Assert.Equal("", main.txtPass.Text)
        Assert.Equal("", main.txtOwnChars.Text)
        Assert.Equal(App.Settings.defPWLength, CInt(main.nudPWLength.Value))
        main.Dispose()
    End Sub

    <Fact>
    Sub StrengthScoresEachClassAndTheLength()
        ' The first argument, not the text's own length, earns the length point at 8 or more:
        ' "abc" scores 1 at 7 and 2 at 8; four classes score 4 at 7, and "aB3ä" scores 5 at 8, so
        ' ä counts as a special character.
        Assert.Equal(1, functions.CheckPasswordStrength(7, "abc"))
        Assert.Equal(2, functions.CheckPasswordStrength(8, "abc"))
        Assert.Equal(4, functions.CheckPasswordStrength(7, "aB3!"))
        Assert.Equal(5, functions.CheckPasswordStrength(8, "aB3ä"))
    End Sub

    <Fact>
    Sub CreatePasswordTakesLengthAndAlphabet()
        ' Without an alphabet only the length is checked; a one-character alphabet makes the
        ' result fixed, as "zzz" shows.
        Assert.Equal(40, functions.CreatePassword(40).Length)
        Assert.Matches("^[ab]{40}$", functions.CreatePassword(40, "ab"))
        Assert.Equal("zzz", functions.CreatePassword(3, "z"))
    End Sub

    <Fact>
    Sub EncryptionRoundTripsAndRefusesAWrongMaster()
        ' A non-ASCII character checks that the text comes back whole; the same 256 is passed to
        ' encryption and decryption.
        Dim encrypted As String = functions.pwEncryption(256, "pässword", "master")
        Assert.NotEqual("pässword", encrypted)
        Assert.Equal("pässword", functions.pwDecryption(256, encrypted, "master"))
        ' A wrong master gives this fixed message as the result instead of an exception.
        Assert.Equal("Not to decrypt! - wrong Password?", functions.pwDecryption(256, encrypted, "other"))
        ' An entry stored before each had its own salt still decrypts.
        Assert.Equal("Same#123", functions.pwDecryption(256, "V2UXmc6EUUHUGRkZTpuJmA==", "m1"))
    End Sub

    <Fact>
    Sub Md5HashIsTheKnownDigest()
        ' The digest is the uppercase hex of MD5("abc"), the well-known 32-digit value.
        Assert.Equal("900150983CD24FB0D6963F7D28E17F72", functions.MD5StringHash("abc"))
    End Sub
End Class
