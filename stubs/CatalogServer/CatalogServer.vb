' Stand-in for the product catalog server that Help > Check for Updates asks
' (support.pellania.com/vchkoo.php), which can't be reached here. It listens on 127.0.0.1 only and
' takes requests sent to it as an HTTP proxy (the path is then the full URL) or directly. Each answer
' comes from the catalog file, one "Product=Version" a line, read anew for every request: the listed
' version for a listed product, "No Version Found" for any other.
Imports System.Net
Imports System.Net.Sockets
Imports System.Web
Imports System.Web.Script.Serialization

Public Module CatalogServer

    ''' <summary>Arguments: the port (8080 if none) and the catalog file (catalog.txt beside the program).</summary>
    Public Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8080)
        Dim catalog = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "catalog.txt"))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Catalog stand-in on 127.0.0.1:" & port & " answering from " & catalog)
        Serve(listener, catalog)
    End Sub

    ''' <summary>Answers one request at a time until the listener is stopped.</summary>
    Public Sub Serve(listener As TcpListener, catalog As String)
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
                Return
            End Try
            Using client
                Answer(client.GetStream(), catalog)
            End Using
        Loop
    End Sub

    Private Sub Answer(stream As Stream, catalog As String)
        Dim reader As New StreamReader(stream)
        Dim target = reader.ReadLine().Split(" "c)(1)
        Do While reader.ReadLine() <> ""
        Loop
        Dim status = "200 OK", body = ""
        Dim url As New Uri(New Uri("http://127.0.0.1/"), target)
        If url.AbsolutePath <> "/vchkoo.php" Then
            status = "404 Not Found"
        Else
            Dim prod = (HttpUtility.ParseQueryString(url.Query)("prod") & "").Trim(""""c)
            Dim version = "No Version Found"
            Try
                For Each line In File.ReadAllLines(catalog)
                    Dim parts = line.Split("="c)
                    If parts.Length = 2 AndAlso parts(0).Trim() = prod Then version = parts(1).Trim()
                Next
                body = New JavaScriptSerializer().Serialize({New Dictionary(Of String, String) From {{"Package", prod}, {"Version", version}}})
            Catch ex As IOException
                status = "500 Internal Server Error"
            End Try
        End If
        Dim content = Text.Encoding.UTF8.GetBytes(body)
        Dim head = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: application/json" & vbCrLf &
                                               "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(content, 0, content.Length)
    End Sub
End Module
