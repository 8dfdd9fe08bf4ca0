' SMTP サーバの代役 (stand-in for the mail server smtp.mail.example, not a real mail server).
' frm各種申請書 の送信ボタンは SmtpClient("smtp.mail.example") で STARTTLS、認証なし、ポート 25 で
' 送ります。これはポート 25 で待ち受け、STARTTLS を受け（証明書は stubs/smtp/setup.sh が作る
' 自己署名のもの）、受け取ったメッセージを 1 通ずつ .eml ファイルとして保存フォルダに書きます。
' 使い方: mono smtp-standin.exe <証明書.pfx> <保存フォルダ>
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Module SMTP受信
    Sub Main(ByVal args() As String)
        Dim 証明書 As New X509Certificate2(args(0), "")
        Dim 保存先 As String = args(1)
        Directory.CreateDirectory(保存先)
        Dim 待受 As New TcpListener(IPAddress.Any, 25)
        待受.Start()
        Do
            Using 接続 As TcpClient = 待受.AcceptTcpClient()
                Try
                    応対(接続.GetStream(), 証明書, 保存先)
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub 応対(ByVal 流れ As Stream, ByVal 証明書 As X509Certificate2, ByVal 保存先 As String)
        ' Latin-1 は 1 バイトを 1 文字に写すので、受けたバイトがそのままファイルに残ります。
        Dim 符号 As Encoding = Encoding.GetEncoding(28591)
        Dim 読 As New StreamReader(流れ, 符号)
        Dim 書 As New StreamWriter(流れ, 符号) With {.AutoFlush = True, .NewLine = vbCrLf}
        Dim 暗号化済 As Boolean = False
        書.WriteLine("220 smtp.mail.example ESMTP")
        Do
            Dim 行 As String = 読.ReadLine()
            If 行 Is Nothing Then Exit Sub
            Dim 命令 As String = 行.Split(" "c)(0).ToUpperInvariant()
            Select Case 命令
                Case "EHLO"
                    If 暗号化済 Then
                        書.WriteLine("250 smtp.mail.example")
                    Else
                        書.WriteLine("250-smtp.mail.example")
                        書.WriteLine("250 STARTTLS")
                    End If
                Case "HELO", "MAIL", "RCPT", "RSET", "NOOP"
                    書.WriteLine("250 OK")
                Case "STARTTLS"
                    書.WriteLine("220 Ready to start TLS")
                    Dim ssl As New SslStream(流れ)
                    ssl.AuthenticateAsServer(証明書)
                    読 = New StreamReader(ssl, 符号)
                    書 = New StreamWriter(ssl, 符号) With {.AutoFlush = True, .NewLine = vbCrLf}
                    暗号化済 = True
                Case "DATA"
                    書.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                    Dim 本文 As New StringBuilder
                    Do
                        Dim d As String = 読.ReadLine()
                        If d Is Nothing Then Exit Sub
                        If d = "." Then Exit Do
                        If d.StartsWith(".") Then d = d.Substring(1)
                        本文.Append(d).Append(vbCrLf)
                    Loop
                    Dim 名前 As String = Path.Combine(保存先, DateTime.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".eml")
                    File.WriteAllText(名前, 本文.ToString(), 符号)
                    書.WriteLine("250 OK")
                Case "QUIT"
                    書.WriteLine("221 Bye")
                    Exit Sub
                Case Else
                    書.WriteLine("502 Command not implemented")
            End Select
        Loop
    End Sub
End Module
