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
        End Sub
    End Class
End Namespace
