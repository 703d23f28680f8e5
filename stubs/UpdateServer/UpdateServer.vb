' Stand-in for the update server that "Check for updates" asks (the setting updateurl). It answers
' every request on http://127.0.0.1:<port>/ with the text of a file, the latest version number.
' Start: mono UpdateServer.exe [port, 8080] [file, stubs/version.txt]
Public Module UpdateServer
    Sub Main(ByVal args() As String)
        Start(If(args.Length > 0, args(0), "8080"), If(args.Length > 1, args(1), "stubs/version.txt"))
        Console.WriteLine("Serving the latest version number; press Ctrl+C to stop.")
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Serves the file's text on a background thread until the listener is closed.</summary>
    Public Function Start(ByVal port As String, ByVal file As String) As System.Net.HttpListener
        Dim listener As New System.Net.HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim serve As New System.Threading.Thread(
            Sub()
                Try
                    Do
                        Dim context As System.Net.HttpListenerContext = listener.GetContext()
                        Dim body() As Byte = System.Text.Encoding.UTF8.GetBytes(System.IO.File.ReadAllText(file))
                        context.Response.OutputStream.Write(body, 0, body.Length)
                        context.Response.Close()
                    Loop
                Catch ex As Exception
                    ' The listener was closed.
                End Try
            End Sub)
        serve.IsBackground = True
        serve.Start()
        Return listener
    End Function
End Module
