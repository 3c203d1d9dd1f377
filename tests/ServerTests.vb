Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The TCP servers on loopback, started as a caller starts them. They listen on IPAddress.Any and bind on their own
''' thread after StartServer returns, so the connect is retried briefly; every read is bounded by ReceiveTimeout.
''' </summary>
Public Class ServerTests
    Private Const Timeout As Integer = 5000

    <Fact>
    Public Sub EchoServerSendsBackWhatItGetsOnPort7()
        Dim server As New fenreNor.EchoServer()
        server.StartServer()
        Try
            Using client As TcpClient = Connect(7)
                Send(client, "hello echo")
                Assert.Equal("hello echo", ReadText(client, 10))
            End Using
        Finally
            server.StopServer()
        End Try
    End Sub

    <Fact>
    Public Sub TelnetServerWelcomesAndAssemblesKeysIntoACommand()
        Dim port As Integer = FreePort()
        Dim server As New fenreNor.TelnetServer(port)
        Dim commands As New Concurrent.BlockingCollection(Of String)
        AddHandler server.CommandReceived, Sub(sender, data) commands.Add(data)
        server.StartServer()
        Try
            Using client As TcpClient = Connect(port)
                Assert.Equal(server.WelcomeMessage, ReadText(client, server.WelcomeMessage.Length))
                ' Keys one by one, a backspace among them, then a whole line in one packet as a line-mode client sends it.
                For Each key As String In {"d", "i", "r", vbCr, "c", "x", vbBack, "d", vbCr, "ls" & vbCrLf}
                    Threading.Thread.Sleep(100)
                    Send(client, key)
                Next
                For Each expected As String In {"dir", "cd", "ls"}
                    Dim command As String = Nothing
                    Assert.True(commands.TryTake(command, Timeout))
                    Assert.Equal(expected, command)
                Next
            End Using
        Finally
            server.StopServer()
        End Try
    End Sub

    <Fact>
    Public Sub TimeServerSendsUtcTimeOnPort13AndCloses()
        Dim server As New fenreNor.TimeServer()
        server.StartServer()
        Try
            Using client As TcpClient = Connect(13)
                ' Reads up to the close; a connection left open ends in a timeout instead.
                Dim sent As Date = Date.Parse(ReadText(client, Integer.MaxValue))
                Assert.InRange((sent - Now.ToUniversalTime()).Duration(), TimeSpan.Zero, TimeSpan.FromMinutes(1))
            End Using
        Finally
            server.StopServer()
        End Try
    End Sub

    <Fact>
    Public Sub StopServerEndsTheListenerAndClosesOpenConnections()
        Dim port As Integer = FreePort()
        Dim server As New fenreNor.TelnetServer(port)
        server.StartServer()
        Try
            Using first As TcpClient = Connect(port), second As TcpClient = Connect(port)
                ' Both welcomes read: both connections are accepted and held by the server.
                ReadText(first, server.WelcomeMessage.Length)
                ReadText(second, server.WelcomeMessage.Length)

                server.StopServer()

                Assert.True(server.cServer.listenerThread.Join(Timeout))
                Assert.True(IsClosed(first))
                Assert.True(IsClosed(second))
                Assert.Throws(Of SocketException)(Sub() Call New TcpClient().Connect("127.0.0.1", port))
            End Using
        Finally
            server.StopServer()
        End Try
    End Sub

    Private Shared Function FreePort() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Function

    Private Shared Function Connect(port As Integer) As TcpClient
        Dim waited As Stopwatch = Stopwatch.StartNew()
        Do
            Dim client As New TcpClient()
            client.ReceiveTimeout = Timeout
            Try
                client.Connect("127.0.0.1", port)
                Return client
            Catch ex As SocketException When waited.ElapsedMilliseconds < Timeout
                client.Close()
                Threading.Thread.Sleep(50)
            End Try
        Loop
    End Function

    Private Shared Sub Send(client As TcpClient, data As String)
        Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(data)
        client.GetStream().Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>Reads until count characters came or the server closed the connection.</summary>
    Private Shared Function ReadText(client As TcpClient, count As Integer) As String
        Dim got As New Text.StringBuilder()
        Dim buffer(1023) As Byte
        Do While got.Length < count
            Dim read As Integer = client.GetStream().Read(buffer, 0, buffer.Length)
            If read = 0 Then Exit Do
            got.Append(Text.Encoding.ASCII.GetString(buffer, 0, read))
        Loop
        Return got.ToString()
    End Function

    ''' <summary>A closed connection reads 0 bytes or fails at once; an open one waits out the timeout.</summary>
    Private Shared Function IsClosed(client As TcpClient) As Boolean
        Dim waited As Stopwatch = Stopwatch.StartNew()
        Try
            Return client.GetStream().Read(New Byte(0) {}, 0, 1) = 0
        Catch ex As IO.IOException
            Return waited.ElapsedMilliseconds < Timeout
        End Try
    End Function
End Class
