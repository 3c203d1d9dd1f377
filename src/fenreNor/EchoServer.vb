' Wraps a BaseServer set to port 7 and passes its connect, disconnect and status events on to its
' own subscribers unchanged. Each received chunk is first sent back to the client that sent it,
' and then DataReceived is raised. Callers start and stop listening through StartServer and
' StopServer.
Option Explicit On
Option Strict On


Namespace fenreNor
Public Class EchoServer

    ''' <summary>
    ''' WithEvents lets the Handles clauses below receive this BaseServer's events.
    ''' </summary>
    Public WithEvents cServer As BaseServer
    Public Sub New()
        cServer = New BaseServer
        cServer.Port = 7
    End Sub

    Event StatusUpdate(ByVal sStatus As String)
    Event DataReceived(ByVal sender As UserConnection, ByVal Data As String)
    Event ClientConnected(ByVal sender As UserConnection)
    Event ClientDisConnected(ByVal sender As UserConnection)

    Private Sub cServer_ClientConnected(ByVal sender As UserConnection) Handles cServer.ClientConnected
        RaiseEvent ClientConnected(sender)
    End Sub

    Private Sub cServer_ClientDisConnected(ByVal sender As UserConnection) Handles cServer.ClientDisConnected
        RaiseEvent ClientDisConnected(sender)
    End Sub

    ''' <summary>
    ''' The echo is sent before DataReceived is raised, so the client gets its data back even if a
    ''' subscriber's handler throws.
    ''' </summary>
    Private Sub cServer_DataReceived(sender As UserConnection, ByVal Data As String) Handles cServer.DataReceived

        'Echo back the data to the client
        sender.SendData(Data)

        'Send back the data to anyone listening
        RaiseEvent DataReceived(sender, Data)
    End Sub

    Private Sub cServer_StatusUpdate(ByVal sStatus As String) Handles cServer.StatusUpdate
        RaiseEvent StatusUpdate(sStatus)
    End Sub

    Public Sub StartServer()
        cServer.StartServer()
    End Sub

    Public Sub StopServer()
        cServer.StopServer()
    End Sub


End Class
End Namespace
