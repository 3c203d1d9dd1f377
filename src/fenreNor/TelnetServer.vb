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
            If (Data <> ControlChars.Cr And Data <> ControlChars.Lf) Then
                sender.SendData(Data)
            End If
        End If


        'Send back the data to anyone listening
        RaiseEvent DataReceived(sender, Data)


        ' A chunk that is exactly CR, LF or backspace is a control key; any other chunk, such as a
        ' whole line "dir" & CR & LF from a line-mode client, is added to the buffer.
        If (Data <> ControlChars.Cr And Data <> ControlChars.Lf And Data <> ControlChars.Back) Then
            sender.sExtraData = sender.sExtraData & Data
        End If

        ' A chunk holding CR or LF ends the command. Whitespace-only buffers raise nothing, so CR
        ' then LF gives one command: "d","i","r",CR,LF raises "dir" once. Backspace removes the
        ' last character typed.
        If (Data.Contains(ControlChars.Lf) Or Data.Contains(ControlChars.Cr)) Then
            sender.sExtraData = Replace(sender.sExtraData, ControlChars.Cr, "")
            sender.sExtraData = Replace(sender.sExtraData, ControlChars.Lf, "")
            sender.sExtraData = Replace(sender.sExtraData, ControlChars.Back, "")

            sender.sExtraData = Trim(sender.sExtraData)

            If (sender.sExtraData <> "") Then
                RaiseEvent CommandReceived(sender, sender.sExtraData)
                sender.sExtraData = ""
            End If
        ElseIf Data = ControlChars.Back AndAlso Len(sender.sExtraData) > 0 Then
            sender.sExtraData = Left(sender.sExtraData, Len(sender.sExtraData) - 1)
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
