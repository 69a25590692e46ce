' Settings dialog logic. One handler serves every button and the auto-hide checkbox, checking
' which control raised the event and then saving and closing, resetting the controls, switching
' language and restarting, or starting an update check. The language stored in
' My.Settings.appLanguage is also read by nUpdate to pick the culture for the updater window.
Imports nUpdate.Updating
Imports System.Threading
Imports System.Globalization

Public Class frmSettings
    Private Sub HandleButtons(sender As Object, e As EventArgs) Handles btnSave.Click,
                                                                        btnDefault.Click,
                                                                        btnGerman.Click,
                                                                        btnEnglish.Click,
                                                                        btnUpdate.Click,
                                                                        chkAutoHide.CheckedChanged
        ' Select Case True runs the first Case whose expression is True, and each Case compares
        ' sender by reference to one control.
        Select Case True

            ' ### Click on Save ###
            Case sender Is btnSave
                ' Settings are written out before the form closes, so whatever My.Settings holds
                ' at this point is what persists.
                My.Settings.Save()

                Me.Close()

            ' ### Click on Default ###
            Case sender Is btnDefault
                ' These defaults change only the controls and do not call Save. If the box was
                ' unchecked, setting chkAutoHide.Checked to True raises CheckedChanged, which
                ' re-enters this handler and enables numAutoHideInt.
                numPWLength.Value = 8
                txtOwnChars.Text = "!@?_-[]#(){}=§$%&/"
                numAutoHideInt.Value = 5
                chkAutoHide.Checked = True

            ' ### Click on English flag
            Case sender Is btnEnglish
                ' The culture name is stored, the main form is disposed and the process restarts,
                ' so startup runs again with the new value.
                My.Settings.appLanguage = "en-US"
                frmMain.Dispose()
                Application.Restart()

            ' ### Click on German flag
            Case sender Is btnGerman
                My.Settings.appLanguage = "de-DE"
                frmMain.Dispose()
                Application.Restart()

            ' ### Command Autohide interval en-/disable ###
            Case sender Is chkAutoHide
                ' The interval box stays usable only while auto-hide is checked.
                If chkAutoHide.Checked Then
                    numAutoHideInt.Enabled = True
                Else
                    numAutoHideInt.Enabled = False
                End If

            ' ### Update button clicked ###
            Case sender Is btnUpdate
                nUpdate()

        End Select

    End Sub

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnSave.Select() ' Remove the red border from numPWLength control
    End Sub

    Private Sub numAutoHideInt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numAutoHideInt.KeyPress
        e.Handled = True ' Disable any character input into numAutoHideInt
    End Sub

    ''' <summary>
    ''' Maps the app language to the culture passed to UpdateManager. en-US becomes the neutral
    ''' "en", de-DE passes through unchanged, and any other value falls back to "en". For example,
    ''' appLanguage "fr-FR" yields New CultureInfo("en").
    ''' </summary>
    Private Sub nUpdate()
        Dim nUCulture As String = Nothing
        Dim nUpdateManager As UpdateManager

        Select Case My.Settings.appLanguage ' Gets the current language setting of the app
            Case "en-US"
                nUCulture = "en"
            Case "de-DE"
                nUCulture = "de-DE"
            Case Else
                nUCulture = "en"
        End Select

        ' Creates a new UpdateManager instance using the VersionInfo path and 
        ' the public key and initialize the nUpdate UI
        nUpdateManager = New UpdateManager(New Uri("https://updates.example/Update/pasGen/updates.json"),
                                           "<RSAKeyValue><Modulus>yEf/dAgFece3V8J/wS41VdViLnxmakcTf71FLA80MfmKm481m5XcNkSOY/jK7zQLJ2ebIN4eoNtowBbC3YB3ZW5X6W3FxO5jHPwVck1kG7Bso/OZ2sICeDXoHlANeKCtI+sofAZp9O22plrH94FTm33JKDkf4ADlWZaHXp1D+g0RIWmF5vNOK3mfTW9B9HkP7jeAscXE2dP2ZieOYag6Hc6jgTxTYe5afJaCV95e3JbadaV2GychCcPQ0nvJDg9U5pdmxC+scHLwc3is+Zosyd6ZTaazv4Ahfb0glKo5fCSdfiDIvc24QiS5PMlL6ErNJC6TWTL+bni9HXs3eLUJJao07qXqttCLgt4qRh9o+5CshycM97aKM5OQr23OD+lF1zE8xdajA44y6QM7eBYR4jpKqNPb+Wk3a0lFr45nHomH1gSLg0W8X46yRipwVeUzBXXtEtUc56sPHQWiaWalbzyE2jy58PwYVh0N8bRO1MwAodvlw8Mh8d0m06SGv+BwSSm45vQFOXeYhlZD6yila/3ycTJM5uCvWu/zHlcODR4NRUJ8licptDgwm7qrkpw6xjks4V6wbpNc3Js8u0B0gFTX2BMrLP0u/y9AaEnndnbT+xX2Ap+zVr90mzK+0UFoFuUGzhTOt3GoeCggF6dT8wpfJKdPhI/aQURm10C21h7rObmktjhqAfJLDejuu8fBVZ7NorN2N72seaapQ8lotQ5ZOpClwieI2zgvkurPh82U3AoH4fzy6eoAJzH1MhW+sBRgQzXncPa8i4CJhXpJdMyKtQzrC2r+G+2rPL3snezQ6K/1uyADv7t9Af8iJpWc/8buoSP3AQr7srmd0MUVg59UkGF7xNsCmIwgKSc4NANm8cEnyARd3dOYLnpOAPsiHzIsO+BjR+ZH87BsVL1ZS8wnRjC+lsvo+50bR2gUFs7brDlSTcAetP3qg7uKwUwCzSrV7yO9/RXdmHZSVwx7/Lg9R4ZXTl/Q8fxd44ixmeldzfWBO011OTvI2m5TWKD6jGqKKT0Q0NSfRURe4YSCK0kzJGCg0rEuuAxNemL1BXRiaQ4P1FysuBwbocJejpyNvYqzh+XL2wlretPKOAiC2rh/6vXsv+r5XgtZ49usiEcuqi4HJ9prW+7rA6vMCND/z7yv1fBrXEZpEPr8BLGHrK1dXv0OSnh9ZNFs5Fg7y+tSJtPt4AQAdKMzYIEQYQ4IgjnrjWeFcVHPogP0knh9JQTsbzIXpAelhPk8jqj5ahkSpIWZaE4LRH2hr/KMulXwgRnPqjqRnhtmtC80ft5Vvw1clSQHPwX4CsPMlr7ANeUt1yf79cqehCdoRmWEWUSJe9sy04RV9ouqjsdX3LXxpQ==</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>",
                                           New CultureInfo(nUCulture))
        ' This runs from a click handler, so SynchronizationContext.Current is the UI thread's
        ' context, and it is handed to UpdaterUI together with the manager.
        Dim nUInterface = New UpdaterUI(nUpdateManager, SynchronizationContext.Current)
        nUInterface.ShowUserInterface()
    End Sub

End Class
