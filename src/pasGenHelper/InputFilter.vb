Namespace pasGenHelper
''' <summary>
''' Calls its handler for each keyboard and mouse message. Under Mono, Application.Idle fires many
''' times a second without any input, so frmMain's auto-hide countdown is restarted from here.
''' </summary>
Public Class InputFilter
    Implements IMessageFilter
    Private ReadOnly m_handler As EventHandler

    Public Sub New(handler As EventHandler)
        m_handler = handler
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If (m.Msg >= &H100 AndAlso m.Msg <= &H109) OrElse (m.Msg >= &H200 AndAlso m.Msg <= &H20E) Then
            m_handler(Me, EventArgs.Empty)
        End If
        Return False
    End Function
End Class
End Namespace
