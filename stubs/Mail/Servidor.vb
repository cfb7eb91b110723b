' Stand-in for the mail (SMTP) server the program sends its mail through. It listens on
' 127.0.0.1 (port 2525 unless another is given), speaks only the plain SMTP dialogue (no TLS, no
' authentication) and stores each message it receives, as sent, in a .eml file of the folder given.
'   mono ServidorCorreo.exe <carpeta> [puerto]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Servidor
    Private Carpeta As String
    Private Contador As Integer

    Sub Main(ByVal args As String())
        If args.Length < 1 Then
            Console.Error.WriteLine("uso: ServidorCorreo.exe <carpeta> [puerto]")
            Environment.Exit(2)
        End If
        Carpeta = Path.GetFullPath(args(0))
        Directory.CreateDirectory(Carpeta)
        Dim Puerto As Integer = If(args.Length > 1, CInt(args(1)), 2525)
        Dim Escucha As New TcpListener(IPAddress.Loopback, Puerto)
        Escucha.Start()
        Console.WriteLine("SMTP en 127.0.0.1:" & Puerto & ", mensajes en " & Carpeta)
        Do
            Dim Cliente As TcpClient = Escucha.AcceptTcpClient()
            Dim Hilo As New Thread(Sub() Atiende(Cliente)) With {.IsBackground = True}
            Hilo.Start()
        Loop
    End Sub

    ''' <summary>
    ''' One SMTP session: HELO/EHLO, MAIL, RCPT, DATA, RSET, NOOP, QUIT.
    ''' </summary>
    Private Sub Atiende(ByVal Cliente As TcpClient)
        Using Cliente
            Dim Flujo As NetworkStream = Cliente.GetStream()
            Dim Lector As New StreamReader(Flujo, New UTF8Encoding(False))
            Dim Escritor As New StreamWriter(Flujo, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
            Escritor.WriteLine("220 localhost SMTP")
            Do
                Dim Linea As String = Lector.ReadLine()
                If Linea Is Nothing Then Exit Do
                Dim Orden As String = Linea.Split(" "c)(0).ToUpperInvariant()
                Select Case Orden
                    Case "HELO", "EHLO"
                        Escritor.WriteLine("250 localhost")
                    Case "MAIL", "RCPT", "RSET", "NOOP"
                        Escritor.WriteLine("250 OK")
                    Case "DATA"
                        Escritor.WriteLine("354 Termine con <CRLF>.<CRLF>")
                        Dim Mensaje As New StringBuilder
                        Do
                            Dim Renglon As String = Lector.ReadLine()
                            If Renglon Is Nothing OrElse Renglon = "." Then Exit Do
                            If Renglon.StartsWith("..") Then Renglon = Renglon.Substring(1)
                            Mensaje.Append(Renglon).Append(vbCrLf)
                        Loop
                        Dim Numero As Integer = Interlocked.Increment(Contador)
                        File.WriteAllText(Path.Combine(Carpeta, Format(Now, "yyyyMMdd_HHmmss_fff") & "_" & Numero & ".eml"), Mensaje.ToString())
                        Escritor.WriteLine("250 OK")
                    Case "QUIT"
                        Escritor.WriteLine("221 Adios")
                        Exit Do
                    Case Else
                        Escritor.WriteLine("502 Orden no implementada")
                End Select
            Loop
        End Using
    End Sub
End Module
