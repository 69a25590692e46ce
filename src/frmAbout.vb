Public NotInheritable Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.lblProductName.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName
        Me.lblProductVersion.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileVersion
        Me.lblCopyRight.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).LegalCopyright
        Me.lblDescription.Text = My.Resources.Resources.strProductDescription
    End Sub

    ''' <summary>
    ''' One handler serves all three links; sender identity picks the address, which Process.Start
    ''' opens in the default browser.
    ''' </summary>
    Private Sub LinkLables_Click(sender As Object, e As EventArgs) Handles lblIcon8.LinkClicked, lblUpdater.LinkClicked, lblVBParadies.LinkClicked
        Select Case True
            Case (sender Is Me.lblIcon8)
                Process.Start("http://icons8.com")
            Case (sender Is Me.lblUpdater)
                Process.Start("https://www.nupdate.net/")
            Case (sender Is Me.lblVBParadies)
                Process.Start("https://www.vb-paradise.de/")
        End Select
    End Sub
End Class
