''' <summary>
''' Fills the labels from the running assembly's file version resource and a resource string when
''' the form loads. When one of three link labels is clicked, it opens a matching fixed web address
''' with the system's default handler.
''' </summary>
Public NotInheritable Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.lblProductName.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName
        Me.lblProductVersion.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileVersion
        Me.lblCopyRight.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).LegalCopyright
        Me.lblDescription.Text = My.Resources.Resources.strProductDescription
    End Sub

    Private Sub LinkLables_Click(sender As Object, e As EventArgs) Handles lblIcon8.LinkClicked, lblUpdater.LinkClicked, lblVBParadies.LinkClicked
        Dim address As String = Nothing
        ' The Handles clause lists exactly these three labels, so one case always sets the
        ' address.
        Select Case True
            Case (sender Is Me.lblIcon8)
                address = "http://icons8.com"
            Case (sender Is Me.lblUpdater)
                address = "https://www.nupdate.net/"
            Case (sender Is Me.lblVBParadies)
                address = "https://www.vb-paradise.de/"
        End Select
        Try
            Process.Start(address)
        Catch ex As ComponentModel.Win32Exception
            ' Mono 6.6 and later no longer opens a web address itself: the desktop's xdg-open does.
            Process.Start("xdg-open", address)
        End Try
    End Sub
End Class
