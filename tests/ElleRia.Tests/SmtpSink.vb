Imports System.Net
Imports System.Net.Sockets
Imports System.Net.Configuration

''' <summary>
''' A local SMTP server for the tests, on the host and port the module's mail settings name: it accepts every
''' message and keeps its text (headers and body) in Messages.
''' </summary>
Public Class SmtpSink
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly listener As TcpListener

    Public Sub New()
        ' IPAddress.Parse accepts only a numeric address, so the configured host must be written
        ' as an IP literal; a host name throws FormatException.
        Dim smtp = CType(System.Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp"), SmtpSection)
        listener = New TcpListener(IPAddress.Parse(smtp.Network.Host), smtp.Network.Port)
        listener.Start()
        ' Accept re-arms itself, so the listener keeps taking connections one after another until
        ' Dispose stops it.
        listener.BeginAcceptTcpClient(AddressOf Accept, Nothing)
    End Sub

    Private Sub Accept(ar As IAsyncResult)
        Dim tcp As TcpClient
        Try
            ' After Dispose stops the listener, the pending accept completes with
            ' ObjectDisposedException; returning here ends the accept chain.
            tcp = listener.EndAcceptTcpClient(ar)
        Catch ex As ObjectDisposedException
            Return
        End Try
        ' The next accept is armed before this client is served, so a second connection is taken
        ' while this one is still talking.
        listener.BeginAcceptTcpClient(AddressOf Accept, Nothing)
        Using tcp
            Dim stream = tcp.GetStream()
            Dim reader As New IO.StreamReader(stream), writer As New IO.StreamWriter(stream)
            writer.NewLine = vbCrLf : writer.AutoFlush = True
            writer.WriteLine("220 sink")
            Do
                Dim line = reader.ReadLine()
                If line Is Nothing Then Exit Do
                ' Only the first space-separated token decides the reply: "mail FROM:<a@b>" gives
                ' "MAIL", which gets "250 ok" like every command except DATA, QUIT and EHLO.
                Dim verb = line.Split(" "c)(0).ToUpperInvariant()
                If verb = "DATA" Then
                    writer.WriteLine("354 go on")
                    Dim text As New Text.StringBuilder()
                    Do
                        Dim l = reader.ReadLine()
                        ' A lone "." ends the message and is not stored; a closed connection also
                        ' ends it, and the partial text is still kept; dot-stuffed lines are
                        ' stored as received.
                        If l Is Nothing OrElse l = "." Then Exit Do
                        text.AppendLine(l)
                    Loop
                    ' Accept runs on pool threads while WaitFor reads on the test thread, so both
                    ' lock the list.
                    SyncLock Messages
                        Messages.Add(text.ToString())
                    End SyncLock
                    writer.WriteLine("250 kept")
                ElseIf verb = "QUIT" Then
                    writer.WriteLine("221 bye") : Exit Do
                ElseIf verb = "EHLO" Then
                    writer.WriteLine("250 sink")
                Else
                    writer.WriteLine("250 ok")
                End If
            Loop
        End Using
    End Sub

    ''' <summary>Waits (pumping the UI) until count messages arrived.</summary>
    Public Function WaitFor(count As Integer) As Boolean
        ' The 10-second limit makes WaitFor return False instead of hanging when mail never
        ' arrives.
        Dim until = Now.AddSeconds(10)
        While Now < until
            SyncLock Messages
                If Messages.Count >= count Then Return True
            End SyncLock
            ' Pumping the test thread's window messages lets UI work started by the module keep
            ' running while the test waits.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the listener ends the accept chain; a connection already being served runs on
        ' until its client closes or quits.
        listener.Stop()
    End Sub
End Class
