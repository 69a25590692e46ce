' Stand-in for nUpdate's UpdateManager (the library is not served here and its server can't be
' reached). It reads the update list and compares versions; downloading, checking packages with
' the public key and installing are not rebuilt. The environment variable NUPDATE_UPDATE_URL,
' where set, takes the place of the list's address, for example a file:// address.
Imports System.Globalization
Imports System.Net
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json.Linq

Namespace Updating
    Public Class UpdateManager
        Private ReadOnly updateInfoUri As Uri
        Private ReadOnly currentVersion As Version

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Sub New(updateInfoFileUri As Uri, publicKey As String, languageCulture As CultureInfo)
            Dim address As String = Environment.GetEnvironmentVariable("NUPDATE_UPDATE_URL")
            updateInfoUri = If(String.IsNullOrEmpty(address), updateInfoFileUri, New Uri(address))
            currentVersion = Assembly.GetCallingAssembly().GetName().Version
        End Sub

        ''' <summary>
        ''' Reads the list, a JSON array of entries with a "LiteralVersion", and returns the newest
        ''' version listed where it is newer than the running program's, else Nothing.
        ''' </summary>
        Friend Function SearchForUpdates() As Version
            Dim list As String
            Using client As New WebClient
                list = client.DownloadString(updateInfoUri)
            End Using
            Dim newest As Version = JArray.Parse(list).Select(Function(entry) New Version(CStr(entry("LiteralVersion")))).Max()
            Return If(newest IsNot Nothing AndAlso newest > currentVersion, newest, Nothing)
        End Function
    End Class
End Namespace
