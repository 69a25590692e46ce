' Stand-in for nUpdate's UpdaterUI: searches in the background and shows what it found through
' the given context (see UpdateManager.vb).
Namespace Updating
    Public Class UpdaterUI
        Private ReadOnly manager As UpdateManager
        Private ReadOnly context As SynchronizationContext

        Public Sub New(manager As UpdateManager, context As SynchronizationContext)
            Me.manager = manager
            Me.context = context
        End Sub

        ''' <summary>
        ''' Only reports the result in a message box; nUpdate's own UpdaterUI also offers to
        ''' download and install the update.
        ''' </summary>
        Public Sub ShowUserInterface()
            Task.Run(Sub()
                         Dim message As String
                         Try
                             Dim newer As Version = manager.SearchForUpdates()
                             message = If(newer Is Nothing, "The program is up to date.", "A new version is available: " & newer.ToString())
                         Catch ex As Exception
                             message = "The update list can't be read: " & ex.Message
                         End Try
                         context.Post(Sub(state) MessageBox.Show(message, "Updates"), Nothing)
                     End Sub)
        End Sub
    End Class
End Namespace
