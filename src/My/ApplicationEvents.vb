Imports pasGen.pasGenHelper

Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Sets the language before any form is built, finds out whether this is the first start
        ''' and asks for the master; without a good login the start is cancelled.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim pasGenFunctions As New pasGenFunc
            pasGenFunctions.SetLanguage()
            pasGenFunctions.checkStart()
            Using frmLogin As New frmLogin
                If frmLogin.ShowDialog() <> DialogResult.OK Then
                    e.Cancel = True
                End If
            End Using
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf Application_Idle
        End Sub

        ''' <summary>
        ''' Under Mono, frmMain disposed from the modal frmSettings (the language buttons) ends only
        ''' the dialog's message loop; the main loop is ended here once it is idle, so that the
        ''' settings are saved on exit.
        ''' </summary>
        Private Sub Application_Idle(sender As Object, e As EventArgs)
            If ApplicationContext.MainForm IsNot Nothing AndAlso ApplicationContext.MainForm.IsDisposed Then
                ApplicationContext.MainForm = Nothing
                ApplicationContext.ExitThread()
            End If
        End Sub
    End Class
End Namespace
