Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the forms as a user would: shows them, answers the modal windows that they open and
''' raises the events that only a mouse or keyboard raises.
''' </summary>
Friend Module UI

    ''' <summary>
    ''' Runs action and answers the first window that it opens (a form shown with ShowDialog or a
    ''' MessageBox) with reply, waiting up to within milliseconds for one that opens later.
    ''' Returns the window's message, or its title where it has none.
    ''' </summary>
    Function Answer(action As Action, reply As Action(Of Form), Optional within As Integer = 0) As String
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim seen As String = Nothing
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim window As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not before.Contains(f))
                                   If window Is Nothing Then Return
                                   timer.Stop()
                                   Dim message As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   seen = If(message Is Nothing, window.Text, CStr(message.GetValue(window)))
                                   reply(window)
                               End Sub
        timer.Start()
        action()
        Dim waited As Stopwatch = Stopwatch.StartNew()
        While seen Is Nothing AndAlso waited.ElapsedMilliseconds < within
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        timer.Dispose()
        Return seen
    End Function

    ''' <summary>Closes a message box as its OK button does.</summary>
    Sub OK(window As Form)
        window.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>Raises an event that has no PerformClick, through the method that raises it.</summary>
    Sub Raise(target As Object, method As String, ParamArray args As Object())
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' The main window after a start: a fresh default instance, logged in with master, shown on a
    ''' thread whose synchronization context is the one of Windows Forms, as in the program; the
    ''' history is empty unless keepData.
    ''' </summary>
    Function Started(Optional master As String = "master", Optional keepData As Boolean = False) As frmMain
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        If Not keepData Then IO.File.Delete(DataFile)
        App.MyProject.Forms.frmMain = Nothing
        Dim main As frmMain = App.MyProject.Forms.frmMain
        main.globMaster = master
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>The data file of pasGenFunc, under this run's own HOME.</summary>
    ReadOnly Property DataFile As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\pasGenData"
        End Get
    End Property
End Module
