' Stand-in for the licence server that Inventory's activation wizard talks to (ModMain.SendRequest
' and ActivateProduct in src/ModMain.2.vb; the address is the LicenseServer setting in
' src/App.config). The real server is not available here. This one listens on 127.0.0.1:8731 and
' refuses every request with the reply "!", which the wizard shows as an invalid activation code,
' so the program can only run as the Free Edition. It runs until it is stopped.
Imports System.Net

Module LicenseServer

    Const Address As String = "http://127.0.0.1:8731/"

    Sub Main()
        Dim Listener As New HttpListener
        Listener.Prefixes.Add(Address)
        Listener.Start()
        Console.WriteLine("Licence server stand-in listening on " & Address & " (refuses every request)")

        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Try
                Refuse(Context)
            Catch ex As Exception
                Console.WriteLine("Request failed: " & ex.Message)
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Reads the posted fields (command=...&amp;code=...&amp;...), logs the command and answers "!".
    ''' </summary>
    Private Sub Refuse(ByVal Context As HttpListenerContext)
        Dim Body As String
        Using Reader As New IO.StreamReader(Context.Request.InputStream, Text.Encoding.UTF8)
            Body = Reader.ReadToEnd()
        End Using

        Dim Command As String = ""
        Dim Code As String = ""
        For Each Field As String In Body.Split("&"c)
            Dim Parts() As String = Field.Split(New Char() {"="c}, 2)
            If Parts.Length = 2 Then
                If Parts(0) = "command" Then Command = Uri.UnescapeDataString(Parts(1))
                If Parts(0) = "code" Then Code = Uri.UnescapeDataString(Parts(1))
            End If
        Next
        Console.WriteLine(DateTime.Now.ToString("s") & " " & Context.Request.HttpMethod & " command=" & Command & " code=" & Code & ": refused")

        Dim Reply() As Byte = Text.Encoding.UTF8.GetBytes("!")
        Context.Response.StatusCode = 200
        Context.Response.ContentType = "text/plain; charset=utf-8"
        Context.Response.ContentLength64 = Reply.Length
        Context.Response.OutputStream.Write(Reply, 0, Reply.Length)
        Context.Response.Close()
    End Sub

End Module
