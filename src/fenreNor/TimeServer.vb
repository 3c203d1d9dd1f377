Imports System.Net.Sockets
Namespace fenreNor
''' <summary>
''' Wraps BaseServer and passes each of its events on unchanged.
''' </summary>
Public Class TimeServer

    ' The wrapped server
    Public WithEvents cServer As New BaseServer

    ' Event raised when there is a status update from the server
    Public Event StatusUpdate(ByVal sStatus As String)
    Public Event DataReceived(ByVal sender As UserConnection, ByVal Data As String)
    Public Event ClientConnected(ByVal sender As UserConnection)
    Public Event ClientDisConnected(ByVal sender As UserConnection)

    ' Constructor
    Public Sub New()
        MyBase.New()

        ' Port 13 is the well-known daytime port; it is set here, before StartServer reads it.
        cServer.Port = 13
    End Sub

    ' Client Handlers
    Private Sub cServer_ClientConnected(ByVal sender As UserConnection) Handles cServer.ClientConnected ' Called when a client connects
        ' Runs on the listener thread after the base server attached its data and close handlers,
        ' so CloseClient below raises ClientDisConnected.
        ' The time is sent as text in the current culture's date format.
        RaiseEvent ClientConnected(sender)

        ' Send the time to the client
        sender.SendData(Now.ToUniversalTime())
        cServer.CloseClient(sender)

    End Sub

    Private Sub cServer_ClientDisConnected(ByVal sender As UserConnection) Handles cServer.ClientDisConnected ' Called when a client disconnects
        RaiseEvent ClientDisConnected(sender)

    End Sub

    Private Sub cServer_DataReceived(ByVal sender As UserConnection, ByVal data As String) Handles cServer.DataReceived ' Called when a client sends data
        RaiseEvent DataReceived(sender, data)

    End Sub

    Private Sub cServer_StatusUpdate(ByVal sStatus As String) Handles cServer.StatusUpdate
        RaiseEvent StatusUpdate(sStatus)
    End Sub

    ' Server methods
    Public Sub StartServer()
        cServer.StartServer()
    End Sub

    Public Sub StopServer()
        cServer.StopServer()
    End Sub

End Class
End Namespace
