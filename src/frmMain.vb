Imports pasGen.pasGenHelper

Public Class frmMain
    Dim pasGenFunctions As New pasGenFunc                           'Namespace für Funktionen laden
    ''' <summary>
    ''' Passed as the master to both pwEncryption and pwDecryption.
    ''' </summary>
    Public globMaster As String                                     'Globales Passwort speichern
    Private _pasInfo As String

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pasGenFunctions.LoadDataSet(DsPass)                         'Laden der Protokollierten Kennwörter
        Me.Text = Me.Text & "_" &
            FileVersionInfo.GetVersionInfo(System.Reflection.
                                           Assembly.GetExecutingAssembly().Location).FileVersion
        Me.Size = New Size(384, 169)                                'Formgröße zurücksetzen, falls letzte Session mit aufgeklappter Historie geschlossen wurde
        ' Newest entries first.
        bsPass.Sort = "DateCreated DESC"                            'Sortierung der Tabelle anpassen
        bsPass.Filter = ""                                          'Filter zurücksetzen (Suchfeld)
        txtSearch.Text = My.Resources.txtSearch                     'Suchfeld mit "Such-Text" füllen (muss gerade leer sein, da Funktion durch Anzeige aktiviert wird)
        dgvTxtDateCreated.HeaderText = My.Resources.dgvHeaderDate   'Übernahme der Überschriften aus Ressource (resx)
        dgvTxtInfo.HeaderText = My.Resources.dgvHeaderInfo
        btnClipboard.HeaderText = My.Resources.dgvHeaderClipborad
        btnShowPW.HeaderText = My.Resources.dgvHeaderShowPW
        GenerateToolTips()                                          'Tooltips erzeugen
        nudPWLength.Value = My.Settings.defPWLength                 'Standard Passwort Länge (aus Tabelle settings) einlesen
        niMain.Visible = True                                       'Systemtray Symbol anzeigen
        Application.AddMessageFilter(New InputFilter(AddressOf Application_Idle)) 'Handler (Timer Reset) hinzufügen
        If My.Settings.frmAutoHide = True Then                      'Hauptfenster automatisch ausblenden; wenn in Einstellung aktiviert
            ' Minutes to milliseconds, e.g. 5 gives 300000. A setting of 0 gives Interval 0, which
            ' Timer rejects.
            tmrMain.Interval = My.Settings.frmAutoHideInt * 60000   'Intervall auf Interval des Timers schreiben und in Millisekunden umrechnen
            tmrMain.Start()                                         'Timer starten
        End If
    End Sub

    ''' <summary>
    ''' Runs on each keyboard and mouse message, so any input restarts the countdown. With
    ''' auto-hide off the timer is left stopped.
    ''' </summary>
    Private Sub Application_Idle(ByVal sender As Object,
                       ByVal e As EventArgs)                        'Handler (Interval Timer zurücksetzen)
        tmrMain.Stop()
        If My.Settings.frmAutoHide = True Then                      'Timer nur neu starten, wenn automatisches Ausblenden aktiviert ist
            tmrMain.Interval = My.Settings.frmAutoHideInt * 60000
            tmrMain.Start()
        End If
    End Sub


    Private Sub txtPass_TextChanged(sender As Object, e As EventArgs) Handles txtPass.TextChanged
        If txtPass.Text.Length > 0 Then                         'Kontrolle, ob etwas im Passwordfeld zu sehen ist
            btnAcceptPassword.Enabled = True
            Dim pwStrength As Integer                           'Ermitteln der Passwort Größenklasse (niedrig, mittel, komplex)
            pwStrength = pasGenFunctions.CheckPasswordStrength(CType(nudPWLength.Value, Integer), txtPass.Text)
            ' Score 1-2 is low, 3-4 medium, 5 or more strong.
            If pwStrength <= 2 Then                             'Anzeige der Pictures entsprechend ermitteltem Rückgabewert
                pbPwStrength.Image = My.Resources.lowPW
            ElseIf pwStrength <= 4 Then
                pbPwStrength.Image = My.Resources.mediumPW
            Else
                pbPwStrength.Image = My.Resources.strongPW
            End If
        Else                                                    'Wenn weniger als 1 Zeichen im Feld steht, dann Anzeige AktzeptPasswort deaktivieren und Pic AktzeptPasswort auf neutral
            btnAcceptPassword.Enabled = False
            pbPwStrength.Image = My.Resources.neutralPW
        End If
    End Sub


    Private Sub txtSearch_Enter(sender As Object, e As EventArgs) Handles txtSearch.Enter
        ' Clearing the placeholder fires TextChanged with "", which applies an empty filter
        ' pattern.
        txtSearch.Text = ""
        txtSearch.Font = New Font("Segoe UI", 11.25, FontStyle.Regular)
        txtSearch.ForeColor = Color.Black
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' The placeholder text is skipped so that setting it in Load or pbDelSearch applies no
        ' filter. Any other text, including the empty string set on Enter, is filtered.
        If txtSearch.Text <> My.Resources.txtSearch Then        'Falls das Suchfeld nicht leer ist
            Search(txtSearch.Text, "Info", bsPass)              'Suche Funktion aufrufen
        End If
    End Sub


    Private Sub txtOwnChars_GotFocus(sender As Object, e As EventArgs) Handles txtOwnChars.GotFocus
        ' The loop variable is typed CheckBox, so panMiddle must hold only check boxes; any other
        ' control would fail the cast before TypeOf is tested.
        For Each ctl As CheckBox In panMiddle.Controls          'Wird im Eigene Zeichen Feld ein Zeichen mit dem Fokus angeklickt, werden alle Optionen ausgeschlossen und Benutzer Eingabe vorrangig behandelt
            If TypeOf ctl Is CheckBox Then                      'Iteration durch alle Check-Boxen und deaktivieren dieser
                ctl.Checked = False
                ctl.Enabled = False
            End If
        Next
        ' Emptying txtPass fires its TextChanged, which disables accepting and resets the strength
        ' image.
        txtPass.Text = ""                                       'Textfeld in dem das Passwort  verändert werden kann, deaktivieren
        txtPass.Enabled = False
        btnProposeWPA.Enabled = False                           'WPA PW option deaktivieren
    End Sub

    Private Sub txtOwnChars_TextChanged(sender As Object, e As EventArgs) Handles txtOwnChars.TextChanged
        If txtOwnChars.Text.Length = 0 Then                     'Überprüfen des Textfeldinhalts "Eigene Zeichen"
            btnAcceptPassword.Enabled = False
            txtPass.Text = ""
        Else
            btnProposePasswords.Enabled = True
        End If
    End Sub


    Private Sub dgvPass_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPass.CellClick
        If e.RowIndex >= 0 Then                                 'Wenn eine Zeile angewählt wurde (Index >= 0)
            ' Grid rows follow bsPass, so sort and filter change their order. The row is taken
            ' from DataBoundItem, not from a table index.
            If bsPass.Count > e.RowIndex Then                   'Wenn in der Tabelle (bsPass) gefundene Information die gleiche Zeile als Zeilenindex hat = korrekt (directCast -> Binding Source auf Row)
                Dim rowCurrentpw As dsPass.StoredPasswordRow = _
                    DirectCast(DirectCast(dgvPass.Rows(e.RowIndex).DataBoundItem,
                                          DataRowView).Row, dsPass.StoredPasswordRow)
                ' Decrypts before the clicked column is checked, so strDecrypted holds this row's
                ' plaintext for both branches below. The key size 256 must match the one used in
                ' AcceptPassword.
                Call pasGenFunctions.pwDecryption(256, rowCurrentpw.Password, globMaster) 'Aufruf der Entschlüsselung
                ' Columns 2 and 3 are btnShowPW and btnClipboard, in the AddRange order of the
                ' designer; reordering the columns changes which action runs.
                If e.ColumnIndex = 2 Then                       'Zu entschlüsselnde Information in den Clipboard, für einfügen, oder in Textfeld anzeigen
                    Using frmLogin As New frmLogin              'Bei Klick auf entschlüsselten Anzeigen, dann Aufruf des Login Fenster, um Master-Passwort zu verifizieren
                        frmLogin.Focus()
                        frmLogin.btnLogin.Text = My.Resources.btnLogin
                        If frmLogin.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Me.txtPass.Text = pasGenFunctions.strDecrypted 'Wenn Master-Passwort korrekt, dann ausgelesenes und entschlüsseltes Passwort in txtPass anzeigen
                            btnAcceptPassword.Enabled = False   'AktzeptPw Button sperren
                        End If
                    End Using
                ElseIf e.ColumnIndex = 3 Then                   'Entschlüsselnde Passwörter in den Clipboard legen
                    btnAcceptPassword.Enabled = False           'AktzeptPw Button sperren
                    Clipboard.SetText(pasGenFunctions.strDecrypted)                         'Setzen des Clipboards
                    niMain.BalloonTipText = My.Resources.strDGVBallonTip                    'ToolTip anzeigen
                    niMain.ShowBalloonTip(5000)                                             'ToolTip anzeigen
                    Call pasGenFunctions.delClipBoard()                                     'Clipboard entsprechend löschen
                End If
            End If
        End If
    End Sub

    Private Sub dgvPass_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPass.CellEndEdit
        ' Validate commits the pending cell edit to the bound row before saving.
        Me.Validate()                                           'Wenn in Tabelle eine Änderung stattfindet diese zu DB schreiben
        pasGenFunctions.SaveDataSet(DsPass)
    End Sub

    Private Sub dgvPass_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvPass.KeyDown
        ' Back deletes as well as Delete. Only CurrentRow is removed, and only after confirmation;
        ' with no current row (an empty history) nothing is asked.
        If (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) AndAlso dgvPass.CurrentRow IsNot Nothing Then 'Überprüfen, ob Entfernen- oder Löschen-Taste betätigt wurden
            Using frmMSG As New frmMSG
                If frmMSG.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' Removing the bound item through bsPass removes its row from the table, which is then saved.
                    bsPass.Remove(dgvPass.CurrentRow.DataBoundItem)  'Löschen des Datensatzes wenn "Löschen" Bestätigt wurde
                    Me.Validate()                                   'Änderung der Datenquelle
                    pasGenFunctions.SaveDataSet(DsPass)
                End If
            End Using
        End If
    End Sub


    Private Sub ckPwChronicle_CheckedChanged(sender As Object, e As EventArgs) Handles ckPwChronicle.CheckedChanged
        Dim normSize As Size = New Size(384, 169)                                   'Original Fenstergröße bestimmen, um unterscheiden zu können welche Größe ist
        ' Any size other than 384x169 counts as expanded. Load resets to 384x169, so the first
        ' toggle always expands.
        If Me.Size = normSize Then 'Größe des aktuell geöffneten Forms im Vergleich zu Standardfenstergröße (Originalgröße)
            Me.Size = New Size(384, 491)                                            'Größe des Fenster setzen beim aufklappen des Pw-Chro.
            ckPwChronicle.Text = My.Resources.strHideChronicle
        Else
            Me.Size = normSize                                                      'Größe des Fenster setzen beim einklappen des Pw-Chro.
            ckPwChronicle.Text = My.Resources.strShowChronicle
        End If                                                                      'If Abfrage
    End Sub


    Private Sub btnPressed_Click(sender As Object, e As EventArgs) Handles btnAcceptPassword.Click,
        btnClearPW.Click, btnProposePasswords.Click, btnProposeWPA.Click, btnSettings.Click, tsmBtnQuit.Click, tsmAbout.Click

        ' Select Case True runs the first Case whose sender matches.
        Select Case True
            Case sender Is btnAcceptPassword                            'Select Case ermöglicht Prüfung mehrerer Konditionen mit mehreren Ergebnissen Zeilenauslösung mittels sender o.ä. usw.
                AcceptPassword()                                        'Für Code Performance anzeigebegünstigt vor oberen anordnen

            Case sender Is btnClearPW
                CleanUp()

            Case sender Is btnProposePasswords
                ProposePasswords()

            Case sender Is btnProposeWPA
                ProposeWPA()

            Case sender Is btnSettings
                frmSettings.ShowDialog(Me)                              'Absenden von Me übernimmt Form Position und Größe in das neue Fenster
                btnProposePasswords.Select()
                ' Re-read because the settings dialog may have changed the default length.
                nudPWLength.Value = My.Settings.defPWLength             'Standard Passwort Länge (aus Tabelle settings) einlesen

            Case sender Is tsmBtnQuit                                   'Applicaion des Schließbuttons (tsm...) ausführen
                Me.Dispose()
                'Radikal Schleißen, da speichern fehlschlagen könnte bei close, dispose Quasi  schließen ohne Speicherung

            Case sender Is tsmAbout
                frmAbout.ShowDialog(Me)
                btnProposePasswords.Select()                            'Fokus auf btnProposePasswords setzen
        End Select
    End Sub


    Private Sub niMain_MouseClick(sender As Object, e As MouseEventArgs) Handles niMain.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Left Then       'Notifyicon wird aufgeklappt. wenn links geklickt wird
            Using frmLogin As New frmLogin
                frmLogin.Focus()                                        'Fokus setzen. Ansonsten passiert nix
                frmLogin.btnLogin.Text = My.Resources.btnLogin          'Button Bezeichnung "Anwenden" für frmLogin
                If frmLogin.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Reached only after a successful login; the auto-hide countdown restarts from
                    ' here.
                    Me.Visible = True
                    If My.Settings.frmAutoHide = True Then              'Hauptfenster automatisch ausblenden; wenn in Einstellung aktiviert
                        tmrMain.Interval = My.Settings.frmAutoHideInt * 60000       'Intervall auf Interval des Timers schreiben und in Millisekunden umrechnen
                        tmrMain.Start()                                             'Timer starten
                    End If
                End If
            End Using
        End If
    End Sub

    Private Sub tmrMain_Tick(sender As Object, e As EventArgs) Handles tmrMain.Tick
        Me.Visible = False                                          'Fenster aus, wenn Timer abgelaufen
    End Sub

    Private Sub pbDelSearch_Click(sender As Object, e As EventArgs) Handles pbDelSearch.Click
        ' Restores the italic gray placeholder look that Enter replaced.
        txtSearch.Font = New Font("Segoe UI", 11.25, FontStyle.Italic)
        txtSearch.ForeColor = Color.Gray
        ' Set after the font change; TextChanged sees the placeholder and skips Search, so the
        ' filter is cleared explicitly below.
        txtSearch.Text = My.Resources.txtSearch
        bsPass.Filter = ""
        btnProposePasswords.Select()
    End Sub


    Private Sub CleanUp()
        For Each ctl As CheckBox In panMiddle.Controls
            If TypeOf ctl Is CheckBox Then                          'Starten einer Prüfung aller Controls [Standard Checkbox Elemente]
                'ckCheckstate Overrite
                ctl.Checked = True
                ctl.Enabled = True
            End If
        Next
        txtPass.Text = ""                                           'Leeren der TextFelder
        btnAcceptPassword.Enabled = False
        btnProposePasswords.Enabled = True
        btnProposeWPA.Enabled = True
        nudPWLength.Value = My.Settings.defPWLength                 'Standard Passwort Länge (aus Tabelle settings) einlesen
        txtOwnChars.Text = ""
        txtPass.Enabled = True
        pbPwStrength.Image = My.Resources.neutralPW
    End Sub

    Private Sub AcceptPassword()
        btnAcceptPassword.Enabled = False
        ' Must run before the row is added: AddStoredPasswordRow reads strEncrypted, so only the
        ' encrypted form is stored.
        pasGenFunctions.pwEncryption(256, txtPass.Text, globMaster)
        Me.Validate()
        Using frmInputInfo As New frmInputInfo
            frmInputInfo.ShowDialog(Me)
            _pasInfo = frmInputInfo.txtPWInfo.Text                  'Info aus Fenster in Variable übertragen
            ' The row is added whatever the dialog returns, with whatever text the info box holds.
            Me.DsPass.StoredPassword.AddStoredPasswordRow(pasGenFunctions.strEncrypted, Date.Now, _pasInfo)
            pasGenFunctions.SaveDataSet(DsPass)
            ' Copied before CleanUp empties txtPass.
            Clipboard.SetText(txtPass.Text)                         'Setzen des Clipboards
            niMain.BalloonTipText = My.Resources.strAccPWBallonTip 'ToolTip anzeigen
            niMain.ShowBalloonTip(10000)                           'ToolTip anzeigen
            Call CleanUp()
            pasGenFunctions.delClipBoard()
        End Using
    End Sub

    Private Sub ProposePasswords()
        Dim strUseableCharacters As String = ""                     'Quell- und Auswertevariable festlegen
        For Each ctl As CheckBox In panMiddle.Controls
            If TypeOf ctl Is CheckBox Then                          'Starten einer Prüfung aller Controls [Standard Checkbox Elemente]
                If ctl.Checked Then                                 'Wenn Checkbox Checked ist
                    ' Matched by control Name, which must equal the designer names. The lower-case
                    ' set has 25 letters without l, the upper-case set 25 without I.
                    If ctl.Name = "chkLowerCase" Then               'Abfrage welche CheckBox = iterative Aufzählung. Mögliche Verwendbare Zeichen auslesen und der Variable anhängen
                        strUseableCharacters = strUseableCharacters & "abcdefghijkmnopqrstuvwxyz"
                    ElseIf ctl.Name = "chkUpperCase" Then
                        strUseableCharacters = strUseableCharacters & "ABCDEFGHJKLMNOPQRSTUVWXYZ"
                    ElseIf ctl.Name = "chkNumbers" Then
                        strUseableCharacters = strUseableCharacters & "0123456789"
                    ElseIf ctl.Name = "chkSpecialChar" Then         'Übernahme der geänderten/hinzugefügten Werte der Standardeinstellungen, falls existent
                        strUseableCharacters = strUseableCharacters & My.Settings.defSpecChar
                    End If
                End If
            End If
        Next
        ' Passed to CreatePassword as the character string when no box is checked.
        If strUseableCharacters.Length = 0 Then                     'Überprüfen ob verwendbare Zeichen gesetzt wurden, wenn keine, dann alle möglichen Zeichen
            strUseableCharacters = "SIMPLE"
        End If
        ' Own characters replace everything gathered above, so this must stay after the check-box
        ' pass.
        If txtOwnChars.Text.Length > 0 Then                         'Info aus txtOwnChars übertragen, wenn etwas manuell eingefügt wurde
            strUseableCharacters = txtOwnChars.Text
        End If
        ' nudPWLength is limited to 2..80 by the designer.
        txtPass.Text = pasGenFunctions.CreatePassword(CType(nudPWLength.Value, Integer), strUseableCharacters)
        btnAcceptPassword.Enabled = True
    End Sub

    Private Sub ProposeWPA()
        ' Clamps to the WPA range 8..63. The control allows up to 80, so 64 to 80 become 63 and 2
        ' becomes 8.
        If nudPWLength.Value < 8 Then                               'WPA spezifische Passwort Erzeugung. Bei mind. 8 bis max. 63 Zeichen Length (WPA Vorgabe). Standard im DB Master
            nudPWLength.Value = 8
        End If

        If nudPWLength.Value > 63 Then
            nudPWLength.Value = 63
        End If

        txtPass.Text = pasGenFunctions.CreatePassword(CType(nudPWLength.Value, Integer),
                                                      "ABCDEFGHJKLMNOPQRSTUVWXYZabcdefghijkmnopqrstuvwxyz0123456789@$?_-=§&") 'Rufe Funkt. auf und übergebe WPA Vorgabe

        btnAcceptPassword.Enabled = True
    End Sub

    Private Sub GenerateToolTips()
        Dim ToolTip As New ToolTip()
        ToolTip.AutoPopDelay = 5000
        ToolTip.InitialDelay = 500
        ToolTip.ReshowDelay = 500
        ToolTip.ShowAlways = True
        'Standard buttons
        ToolTip.SetToolTip(btnClearPW, My.Resources.TTbtnClearPW)
        ToolTip.SetToolTip(btnProposePasswords, My.Resources.TTbtnProposePasswords)
        ToolTip.SetToolTip(btnAcceptPassword, My.Resources.TTbtnAcceptPassword)
        ToolTip.SetToolTip(txtPass, My.Resources.TTtxtPass)
        ToolTip.SetToolTip(nudPWLength, My.Resources.TTnudPWLength)
        ToolTip.SetToolTip(ckPwChronicle, My.Resources.TTckPwChronicle)
        ToolTip.SetToolTip(txtOwnChars, My.Resources.TTtxtOwnChars)
        ToolTip.SetToolTip(btnProposeWPA, My.Resources.TTbtnProposeWPA)
        ToolTip.SetToolTip(pbPwStrength, My.Resources.TTpbPWStrength)
        ToolTip.SetToolTip(btnSettings, My.Resources.TTstrSettings)

        For Each ctl As CheckBox In panMiddle.Controls          'Starten einer Prüfung aller Controls [Standard Checkbox Elemente]
            If TypeOf ctl Is CheckBox Then
                ToolTip.SetToolTip(ctl, My.Resources.TTchkBox)
            End If
        Next
    End Sub

    Private Sub Search(ByVal searchText As String, ByVal searchString As String, ByVal bs As BindingSource)
        Dim escapedText As String = ""                              'Sonderzeichen des Suchtexts für den Filterausdruck maskieren
        ' Escapes the text for a DataView filter: a quote is doubled, and * % [ ] are wrapped in
        ' brackets so they match literally instead of acting as wildcards.
        For Each c As Char In If(searchText, "")
            Select Case c
                Case "'"c
                    escapedText &= "''"
                Case "*"c, "%"c, "["c, "]"c
                    escapedText &= "[" & c & "]"
                Case Else
                    escapedText &= c
            End Select
        Next
        ' Example: "50%_it's" becomes "50[%]_it''s", giving Info like '%50[%]_it''s%'. Empty or
        ' Nothing text gives '%%'.
        bs.Filter = searchString & " like '%" & escapedText & "%'"  'Funktion zum Filtern (Literaturempfehlung BingSource.Filter)
    End Sub

    Private Sub lblHide_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblHide.LinkClicked
        Me.Visible = False
        tmrMain.Stop()
        Call CleanUp()
    End Sub
End Class
