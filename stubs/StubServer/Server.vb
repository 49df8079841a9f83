' Stand-in for the program's web servers (note, version text, new program) and for the video site's
' watch pages and media: serves the files of a folder (stubs/www) over HTTP on 127.0.0.1.
' Usage: mono StubServer.exe FOLDER PORT
Imports System.IO
Imports System.Net
Imports System.Threading

Namespace StubServer
    Public Module Server
        Public Sub Main(args As String())
            Start(args(0), CInt(args(1)))
            Console.WriteLine("Serving " & args(0) & " on http://127.0.0.1:" & args(1) & "/")
            Thread.Sleep(Timeout.Infinite)
        End Sub

        ''' <summary>Serves the folder's files on a background thread until the listener is stopped.</summary>
        Public Function Start(folder As String, port As Integer) As HttpListener
            Dim listener As New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            Dim root As String = Path.GetFullPath(folder)
            Dim worker As New Thread(Sub() Serve(listener, root)) With {.IsBackground = True}
            worker.Start()
            Return listener
        End Function

        Private Sub Serve(listener As HttpListener, root As String)
            While listener.IsListening
                Dim context As HttpListenerContext
                Try
                    context = listener.GetContext()
                Catch ex As Exception
                    Return
                End Try
                Dim file As String = Path.Combine(root, Uri.UnescapeDataString(context.Request.Url.AbsolutePath).TrimStart("/"c))
                Using response As HttpListenerResponse = context.Response
                    If IO.File.Exists(file) Then
                        Dim body As Byte() = IO.File.ReadAllBytes(file)
                        response.ContentType = If(file.EndsWith(".html"), "text/html; charset=utf-8", "application/octet-stream")
                        response.ContentLength64 = body.Length
                        response.OutputStream.Write(body, 0, body.Length)
                    Else
                        response.StatusCode = 404
                    End If
                End Using
            End While
        End Sub
    End Module
End Namespace
