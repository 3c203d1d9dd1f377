Option Explicit On
Option Strict On


Namespace fenreNor
''' <summary>
''' Wraps a BaseServer and assembles received keystrokes into command lines kept in each
''' connection's sExtraData.
''' </summary>
Public Class TelnetServer

    Public WithEvents cServer As BaseServer
    Public WelcomeMessage As String
    Public EchoMessage As Boolean = False

    Public Sub New(Optional ByVal port As Integer = 23)
        cServer = New BaseServer
        cServer.Port = port
        WelcomeMessage = vbCrLf & "Welcome to the Telnet Server!" & vbCrLf
    End Sub

    Event StatusUpdate(ByVal sStatus As String)
    Event DataReceived(ByVal sender As UserConnection, ByVal Data As String)
    Event CommandReceived(ByVal sender As UserConnection, ByVal Data As String)
    Event ClientConnected(ByVal sender As UserConnection)
    Event ClientDisConnected(ByVal sender As UserConnection)

    Private Sub cServer_ClientConnected(ByVal sender As UserConnection) Handles cServer.ClientConnected
        RaiseEvent ClientConnected(sender)
        ' Listeners hear of the connection before the welcome text is sent.
        sender.SendData(WelcomeMessage)
    End Sub

    Private Sub cServer_ClientDisConnected(ByVal sender As UserConnection) Handles cServer.ClientDisConnected
        RaiseEvent ClientDisConnected(sender)
    End Sub

    Private Sub cServer_DataReceived(sender As UserConnection, ByVal Data As String) Handles cServer.DataReceived


        ' A chunk that is only CR or LF is not echoed; backspace is.
        If EchoMessage = True Then
            If (Data <> Chr(13) And Data <> Chr(10)) Then
                sender.SendData(Data)
            End If
        End If


        'Send back the data to anyone listening
        RaiseEvent DataReceived(sender, Data)


        ' Chunks are compared whole, so only a chunk that is exactly CR, LF or backspace counts as
        ' a control key.
        If (Data <> Chr(13) And Data <> Chr(10) And Data <> Chr(8)) Then
            sender.sExtraData = sender.sExtraData & Data
        End If

        ' Whitespace-only buffers raise nothing, so CR then LF gives one command:
        ' "d","i","r",CR,LF raises "dir" once.
        If (Data = Chr(10) Or Data = Chr(13) Or Data = Chr(8)) Then
            Replace(sender.sExtraData, Chr(13), "")
            Replace(sender.sExtraData, Chr(10), "")
            Replace(sender.sExtraData, Chr(8), "")

            sender.sExtraData = Trim(sender.sExtraData)

            If (sender.sExtraData <> "") Then
                RaiseEvent CommandReceived(sender, sender.sExtraData)
                sender.sExtraData = ""
            End If
        End If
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
