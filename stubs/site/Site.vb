' Stand-in for the developer's web site. The program reaches it through the http_proxy variable;
' it answers each path with the bytes of the file at that path under www/, and 404 where none is.
Public Module Site

    Sub Main(ByVal args() As String)
        Serve(Listen(args(1)), args(0))
    End Sub

    Public Function Listen(ByVal port As String) As System.Net.HttpListener
        Listen = New System.Net.HttpListener
        Listen.Prefixes.Add("http://*:" & port & "/")
        Listen.Start()
    End Function

    Public Sub Serve(ByVal listener As System.Net.HttpListener, ByVal folder As String)
        Do
            Dim context = listener.GetContext()
            Dim file = System.IO.Path.Combine(folder, context.Request.Url.AbsolutePath.TrimStart("/"c))
            If System.IO.File.Exists(file) Then
                Dim bytes = System.IO.File.ReadAllBytes(file)
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
