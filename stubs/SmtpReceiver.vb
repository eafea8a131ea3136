' Stand-in for a mail server (the SMTP server the program's configuration file names in
' system.net/mailSettings). There is no mail server here: this small receiver listens on a port of this
' machine, answers the SMTP conversation (EHLO/HELO, AUTH PLAIN or LOGIN accepted as given, MAIL, RCPT,
' DATA, QUIT) and writes each message it receives, as sent, to a .eml file in a folder. Start it with
' Start(port, folder) (it runs in the background until Stop), or from a shell with
'   csharp -r:Stubs.dll -e 'SmtpReceiver.Run(2525, "/tmp/HMSLite/mail");'
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class SmtpReceiver
    Private ReadOnly _listener As TcpListener
    Private ReadOnly _folder As String

    Private Sub New(port As Integer, folder As String)
        _folder = folder
        Directory.CreateDirectory(folder)
        _listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    ''' <summary>Listens on localhost:port in the background, writing each message to folder.</summary>
    Public Shared Function Start(port As Integer, folder As String) As SmtpReceiver
        Dim r As New SmtpReceiver(port, folder)
        r._listener.Start()
        Dim t As New Thread(AddressOf r.AcceptLoop) With {.IsBackground = True}
        t.Start()
        Return r
    End Function

    ''' <summary>Listens on localhost:port until the process ends.</summary>
    Public Shared Sub Run(port As Integer, folder As String)
        Start(port, folder)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub [Stop]()
        _listener.Stop()
    End Sub

    Private Sub AcceptLoop()
        Do
            Dim client As TcpClient
            Try
                client = _listener.AcceptTcpClient()
            Catch
                Return ' stopped
            End Try
            Try
                Using client
                    Converse(client.GetStream())
                End Using
            Catch
                ' a dropped conversation ends only itself
            End Try
        Loop
    End Sub

    Private Sub Converse(stream As NetworkStream)
        Dim reader As New StreamReader(stream, Encoding.UTF8)
        Dim writer As New StreamWriter(stream, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
        writer.WriteLine("220 localhost SMTP stand-in ready")
        Do
            Dim line = reader.ReadLine()
            If line Is Nothing Then Return
            Dim verb = line.Split(" "c)(0).ToUpperInvariant()
            Select Case verb
                Case "EHLO"
                    writer.WriteLine("250-localhost")
                    writer.WriteLine("250-AUTH PLAIN LOGIN")
                    writer.WriteLine("250 OK")
                Case "HELO"
                    writer.WriteLine("250 localhost")
                Case "AUTH"
                    Dim parts = line.Split(" "c)
                    If parts.Length > 1 AndAlso parts(1).ToUpperInvariant() = "LOGIN" Then
                        If parts.Length < 3 Then
                            writer.WriteLine("334 VXNlcm5hbWU6")
                            reader.ReadLine()
                        End If
                        writer.WriteLine("334 UGFzc3dvcmQ6")
                        reader.ReadLine()
                    ElseIf parts.Length < 3 Then
                        writer.WriteLine("334 ")
                        reader.ReadLine()
                    End If
                    writer.WriteLine("235 Authentication successful")
                Case "MAIL", "RCPT", "RSET", "NOOP"
                    writer.WriteLine("250 OK")
                Case "DATA"
                    writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                    Dim message As New StringBuilder
                    Do
                        Dim dataLine = reader.ReadLine()
                        If dataLine Is Nothing OrElse dataLine = "." Then Exit Do
                        If dataLine.StartsWith("..") Then dataLine = dataLine.Substring(1)
                        message.Append(dataLine).Append(vbCrLf)
                    Loop
                    Dim name = Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".eml"
                    File.WriteAllText(Path.Combine(_folder, name), message.ToString())
                    writer.WriteLine("250 OK queued")
                Case "QUIT"
                    writer.WriteLine("221 Bye")
                    Return
                Case Else
                    writer.WriteLine("502 Command not implemented")
            End Select
        Loop
    End Sub
End Class
