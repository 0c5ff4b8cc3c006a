Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports MyHealthSnapShot

''' <summary>
''' These tests send the program's version checks to a local catalog server through the default web
''' proxy.
''' </summary>
Public Class UpdateTests

    ''' <summary>Starts the catalog stand-in on a free port of 127.0.0.1 as the web proxy, like http_proxy.</summary>
    Private Shared Function Server(catalog As String) As TcpListener
        ' Port 0 lets the system choose a free port, which is then read back from LocalEndpoint.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        ' A background thread serves the catalog file, so it cannot keep the test process alive.
        Call New Thread(Sub() CatalogServer.CatalogServer.Serve(listener, catalog)) With {.IsBackground = True}.Start()
        ' Every WebRequest now goes through the local listener, whatever host the program asks
        ' for.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", DirectCast(listener.LocalEndpoint, IPEndPoint).Port)
        Return listener
    End Function

    <Fact>
    Public Sub CheckForUpdatesReportsLatestNewerOrNoListing()
        ' Temp deletes any earlier file, so each listing below is written fresh.
        Dim catalog = Temp("catalog.txt")
        Dim listener = Server(catalog)
        Try
            Ui.Run(Sub()
                       Dim m = Shown()
                       Dim answers As New Ui()
                       ' The three listings are: a matching version, a newer version on the second
                       ' line after another product, and no entry for this product. The empty Ui
                       ' answers each resulting message with OK.
                       For Each listing In {"My Health Snapshot=3.3.0.0", "Other=1.0" & vbLf & "My Health Snapshot=3.4.0.0", "Other=1.0"}
                           File.WriteAllText(catalog, listing)
                           m.CheckForUpdatesToolStripMenuItem.PerformClick()
                       Next
                       answers.Done()
                       Assert.StartsWith("You have the latest version of this product.", answers.Texts(0))
                       Assert.StartsWith("A newer version exists: 3.4.0.0, visit pellania.com to download it.", answers.Texts(1))
                       Assert.StartsWith("Could not find Product Listing in Catalog", answers.Texts(2))
                   End Sub)
        Finally
            ' The listener is stopped even when an assertion fails.
            listener.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub CheckVersionReportsHttpStatusAndNetworkErrors()
        Dim listener = Server(Temp("missing-catalog.txt"))
        ' With the catalog file missing, the answer is a failure flag, no version, status 7
        ' (WebExceptionStatus.ProtocolError), its type, and HTTP 500 with its description.
        Dim failed = PackageItem.fnPellaniaCheckVersion("My Health Snapshot", "3.3.0.0")
        ' Stopping the listener leaves the proxy port closed, so the next call cannot connect:
        ' status 2, ConnectFailure.
        listener.Stop()
        Assert.Equal({"False", Nothing, "7", "WebException - Protocol Error", "500", "Internal Server Error"}, failed)
        Dim unreachable = PackageItem.fnPellaniaCheckVersion("My Health Snapshot", "3.3.0.0")
        ' Only the first four fields are compared.
        Assert.Equal({"False", Nothing, "2", "WebException - NonProtocol Error"}, unreachable.Take(4))
        Assert.StartsWith("An Error Occurred, please contact Pellania with this information:" & vbCrLf & "Status: 2" & vbCrLf &
                          "Type: WebException - NonProtocol Error" & vbCrLf & " More: (most likely", PackageItem.fnTestResult(unreachable))
        ' This second server answers once with a valid HTTP reply whose body is "[]". It is
        ' expected to fail outside the web layer, with status 0 and "Regular Exception".
        listener = New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", DirectCast(listener.LocalEndpoint, IPEndPoint).Port)
        Call New Thread(Sub()
                            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                                Dim reader As New StreamReader(stream)
                                ' The request headers are read up to the blank line before the
                                ' reply is written.
                                Do While reader.ReadLine() <> ""
                                Loop
                                ' Content-Length 2 matches the two bytes of "[]".
                                Dim page = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 2" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "[]")
                                stream.Write(page, 0, page.Length)
                            End Using
                        End Sub) With {.IsBackground = True}.Start()
        Dim empty = PackageItem.fnPellaniaCheckVersion("My Health Snapshot", "3.3.0.0")
        listener.Stop()
        Assert.Equal({"False", Nothing, "0", "Regular Exception"}, empty.Take(4))
    End Sub

    <Fact>
    Public Sub TestResultTakesErrorThenListingThenVersion()
        ' A "False" first field gives the error text with status and type. An empty fifth field
        ' adds nothing after the type.
        Assert.Equal("An Error Occurred, please contact Pellania with this information:" & vbCrLf & "Status: 0" & vbCrLf & "Type: Regular Exception",
                     PackageItem.fnTestResult({"False", Nothing, "0", "Regular Exception", "", Nothing}))
        ' A success whose third field is "False" means no product listing was found, whatever the
        ' fourth field says.
        Assert.Equal("Could not find Product Listing in Catalog, contact pellania.com (support).",
                     PackageItem.fnTestResult({"True", "No Version Found", "False", "False", Nothing, Nothing}))
        ' With a listing found, "True" in the fourth field means the version is current. "False"
        ' names the newer version from the second field.
        Assert.Equal("You have the latest version of this product.", PackageItem.fnTestResult({"True", "1.0", "True", "True", Nothing, Nothing}))
        Assert.Equal("A newer version exists: 2.0, visit pellania.com to download it.",
                     PackageItem.fnTestResult({"True", "2.0", "True", "False", Nothing, Nothing}))
    End Sub
End Class
