' Stand-in for an SMTP server: a small SMTP server on 127.0.0.1 that accepts every message (EHLO/HELO,
' optional AUTH, MAIL, RCPT, DATA) and writes each one, as received, to <pasta>/<data>-<n>.eml.
' Start: mono SmtpStandIn.exe [porta=2525] [pasta=./smtp-mensagens]
Imports System.Net
Imports System.Net.Sockets

Public Class Servidor
    Private ReadOnly _listener As TcpListener
    Private ReadOnly _pasta As String
    Private _contador As Integer

    Public Sub New(porta As Integer, pasta As String)
        _pasta = IO.Path.GetFullPath(pasta)
        IO.Directory.CreateDirectory(_pasta)
        _listener = New TcpListener(IPAddress.Loopback, porta)
    End Sub

    Public Sub Iniciar()
        _listener.Start()
        Dim t As New Threading.Thread(AddressOf Aceita) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub Parar()
        _listener.Stop()
    End Sub

    Private Sub Aceita()
        While True
            Dim c As TcpClient
            Try
                c = _listener.AcceptTcpClient()
            Catch ex As Exception
                Return
            End Try
            Dim t As New Threading.Thread(Sub() Sessao(c)) With {.IsBackground = True}
            t.Start()
        End While
    End Sub

    Private Sub Sessao(c As TcpClient)
        Dim s = c.GetStream()
        Using r As New IO.StreamReader(s, Text.Encoding.ASCII), w As New IO.StreamWriter(s, Text.Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
            w.WriteLine("220 127.0.0.1 SMTP stand-in")
            Dim de As String = "", para As New List(Of String)
            Do
                Dim linha = r.ReadLine()
                If linha Is Nothing Then Exit Do
                Dim cmd = linha.ToUpperInvariant
                If cmd.StartsWith("EHLO") Then
                    w.WriteLine("250-127.0.0.1") : w.WriteLine("250-AUTH PLAIN LOGIN") : w.WriteLine("250 8BITMIME")
                ElseIf cmd.StartsWith("HELO") Then
                    w.WriteLine("250 127.0.0.1")
                ElseIf cmd.StartsWith("AUTH LOGIN") Then
                    ' Any user name and password are accepted.
                    If cmd.Trim = "AUTH LOGIN" Then w.WriteLine("334 VXNlcm5hbWU6") : r.ReadLine()
                    w.WriteLine("334 UGFzc3dvcmQ6") : r.ReadLine()
                    w.WriteLine("235 OK")
                ElseIf cmd.StartsWith("AUTH") Then
                    w.WriteLine("235 OK")
                ElseIf cmd.StartsWith("MAIL FROM:") Then
                    de = linha.Substring(10).Trim : para.Clear() : w.WriteLine("250 OK")
                ElseIf cmd.StartsWith("RCPT TO:") Then
                    para.Add(linha.Substring(8).Trim) : w.WriteLine("250 OK")
                ElseIf cmd = "DATA" Then
                    w.WriteLine("354 Fim com <CRLF>.<CRLF>")
                    Dim sb As New Text.StringBuilder
                    Do
                        Dim l = r.ReadLine()
                        If l Is Nothing OrElse l = "." Then Exit Do
                        sb.Append(If(l.StartsWith(".."), l.Substring(1), l)).Append(vbCrLf)
                    Loop
                    Grava(de, para, sb.ToString)
                    w.WriteLine("250 OK guardada")
                ElseIf cmd = "QUIT" Then
                    w.WriteLine("221 Adeus") : Exit Do
                Else
                    ' Any other line, unknown commands included, gets 250 in this stub, whereas an
                    ' SMTP server answers a command it does not recognise with 500.
                    w.WriteLine("250 OK")
                End If
            Loop
        End Using
        c.Close()
    End Sub

    ''' <summary>Writes the message as received, after X-Envelope-From/To lines with the SMTP envelope.</summary>
    Private Sub Grava(de As String, para As List(Of String), mensagem As String)
        Dim n = Threading.Interlocked.Increment(_contador)
        Dim nome = IO.Path.Combine(_pasta, Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & n & ".eml")
        IO.File.WriteAllText(nome, "X-Envelope-From: " & de & vbCrLf & "X-Envelope-To: " & String.Join(", ", para) & vbCrLf & mensagem, Text.Encoding.ASCII)
    End Sub
End Class

Public Module Programa
    Public Sub Main(args As String())
        Dim porta = If(args.Length > 0, CInt(args(0)), 2525)
        Dim s As New Servidor(porta, If(args.Length > 1, args(1), "smtp-mensagens"))
        s.Iniciar()
        Console.WriteLine("SMTP stand-in em 127.0.0.1:" & porta)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
