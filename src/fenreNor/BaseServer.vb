Imports System.Net.Sockets
Imports System.Net
Imports System.Text
Imports System.IO

Namespace fenreNor
Partial Public Class BaseServer
    ''' <summary>
    ''' Read only when the listener thread starts, so set it before calling StartServer.
    ''' </summary>
    Public Port As Integer = 1000
    ''' <summary>
    ''' Each connection object is stored as both its own key and its value.
    ''' </summary>
    Public clients As New Hashtable

    Public listener As TcpListener ' Object used for listening for incoming clients
    Public listenerThread As Threading.Thread ' Thread used for listening for new clients

    ' Event raised when there is a status update from the server
    Public Event StatusUpdate(ByVal sStatus As String)
    Public Event DataReceived(ByVal sender As UserConnection, ByVal Data As String)
    Public Event ClientConnected(ByVal sender As UserConnection)
    Public Event ClientDisConnected(ByVal sender As UserConnection)

    ''' <summary>
    ''' Returns at once; binding and accepting happen on the new thread, so this status can be
    ''' raised before the port is open.
    ''' </summary>
    Public Sub StartServer()
        listenerThread = New Threading.Thread(AddressOf listenForClients)
        listenerThread.Start()

        RaiseEvent StatusUpdate("服務器處於活動狀態。")
    End Sub

    Public Sub StopServer()

        Try
            listener.Stop()

            ' Close all current connections
            For Each client As UserConnection In New ArrayList(clients.Keys)
                ' The keys were copied into a new list so that entries can be removed from clients
                ' inside this loop.
                CloseClient(client)
                client.client.Close()
                clients.Remove(client)
            Next

            RaiseEvent StatusUpdate("服務器離線。")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub listenForClients()

        Try

            listener = New TcpListener(IPAddress.Any, Port)
            listener.Start()

            ' Left only through an exception, such as the one AcceptTcpClient throws after
            ' listener.Stop; the catch below swallows it.
            While True

                ' Accept a new client connection
                Dim tcpClient As TcpClient = listener.AcceptTcpClient
                ' The read starts in the constructor, and its callback first takes this same lock on
                ' the stream: data or a close that comes at once waits until the connection is set
                ' up and known.
                SyncLock tcpClient.GetStream
                    Dim userConn As New UserConnection(tcpClient)

                    ' Add the event handler for incoming data from the user
                    AddHandler userConn.DataReceived, AddressOf Me.OnDataReceived
                    AddHandler userConn.ClientClose, AddressOf Me.OnClientDisconnect

                    clients.Add(userConn, userConn)
                    ' Raised on the listener thread.
                    OnClientConnect(userConn)
                End SyncLock

                ' Let the server know about the new connection
                RaiseEvent StatusUpdate("客人通過: ")

            End While

        Catch ex As Exception

        End Try

    End Sub

    Public Sub OnDataReceived(ByVal sender As UserConnection, ByVal data As String)
        ' Len returns 0 for Nothing, so both empty and null data are dropped.
        If Len(data) > 0 Then
            RaiseEvent DataReceived(sender, data)
        End If
    End Sub

    Public Sub OnClientConnect(ByVal sender As UserConnection)
        RaiseEvent ClientConnected(sender)
    End Sub

    ''' <summary>
    ''' Forgets the connection and closes it; its ClientClose leads to OnClientDisconnect.
    ''' </summary>
    Public Sub CloseClient(ByVal client As UserConnection)
        clients.Remove(client)
        client.CloseClientConenction()
    End Sub

    Public Sub OnClientDisconnect(ByVal sender As UserConnection)
        ' Lets every step run even when the socket is already closed.
        On Error Resume Next
        sender.client.Close()
        clients.Remove(sender)
        RaiseEvent ClientDisConnected(sender)
        sender = Nothing
    End Sub

End Class

Public Class UserConnection
    Public client As TcpClient
    Public sExtraData As String
    Public sExtraValues As ValueType

    Const BufferSize As Integer = 5 * 1024
    ''' <summary>
    ''' The bound is the upper index, so the array holds 5121 bytes; reads use only 5120.
    ''' </summary>
    Public readBuffer(BufferSize) As Byte

    ' Constructor for new user
    Public Sub New(ByVal client As TcpClient)
        Me.client = client

        ' Start reading from the network
        Me.client.GetStream.BeginRead(readBuffer, 0, UserConnection.BufferSize, AddressOf ReadCallBack, Nothing)
    End Sub

    ' Event raised when there is incoming data from the user
    Public Event DataReceived(ByVal sender As UserConnection, ByVal Data As String)
    Public Event ClientClose(ByVal sender As UserConnection)

    Public Sub CloseClientConenction()

        Dim stream As NetworkStream = client.GetStream
        stream.Flush()
        client.Close()

        RaiseEvent ClientClose(Me)

    End Sub

    Public Sub SendData(ByVal Data As String)
        ' Locking the shared stream keeps concurrent sends from interleaving.
        SyncLock client.GetStream
            Dim writer As New System.IO.StreamWriter(client.GetStream)
            writer.Write(Data)
            writer.Flush()
        End SyncLock
    End Sub

    Public Sub SendFile(ByVal sFilename As String)

        Dim stream As NetworkStream = client.GetStream()
        Dim buffer() As Byte
        ReDim buffer(client.SendBufferSize)

        Dim oFile As New FileInfo(sFilename)
        Dim oStream As New FileStream(sFilename, FileMode.Open, FileAccess.Read)
        Dim oReader As New BinaryReader(oStream)

        Dim bytesRead As Integer
        Dim totalSent As Integer = 0
        Try
            Do Until totalSent >= oFile.Length
                bytesRead = oStream.Read(buffer, 0, buffer.Length)
                stream.Write(buffer, 0, bytesRead)
                totalSent += bytesRead
                stream.Flush()
            Loop

            stream.Flush()
        Finally
            oStream.Close()
            oReader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread; a read of 0 bytes means the remote side closed.
    ''' </summary>
    Private Sub ReadCallBack(ByVal res As IAsyncResult)
        Try
            Dim read As Integer
            SyncLock client.GetStream
                read = client.GetStream.EndRead(res)
            End SyncLock

            If read < 1 Then
                RaiseEvent ClientClose(Me)
                Exit Sub
            End If

            ' Each call delivers one read's bytes, not a whole message; bytes above 127 decode as
            ' '?'.
            Dim data As String = System.Text.ASCIIEncoding.ASCII.GetString(readBuffer, 0, read)
            RaiseEvent DataReceived(Me, data)

            ' Continue reading
            SyncLock client.GetStream
                ' The next read starts only after the DataReceived handlers return, so handlers
                ' for one connection never overlap.
                client.GetStream.BeginRead(readBuffer, 0, UserConnection.BufferSize, AddressOf ReadCallBack, Nothing)
            End SyncLock
        Catch ex As ObjectDisposedException
            ' Closed on this side: CloseClientConenction has already raised ClientClose.
        Catch ex As Exception
            ' A reset by the remote side or a failed send in a handler ends the connection.
            RaiseEvent ClientClose(Me)
        End Try
    End Sub

End Class
End Namespace
