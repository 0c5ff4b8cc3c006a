Imports System.Web.Script.Serialization ' add reference assembly System.Web.Extensions at start of project: Project -> Add Reference -> .NET tab othewise JavaScriptSerializer will not be defined
Imports System.Net 'make sure to import this at start of project since HTTPWebRequest / Response Classes are defined here
Imports System.IO

<Serializable()> _
Public Class PackageItem

    Private m_pkgName As String
    Private m_pkgVersion As String

    ''' <summary>
    ''' JavaScriptSerializer fills these by name, so Package and Version must match the keys in the
    ''' server's JSON.
    ''' </summary>
    Public Property Package() As String
        Get
            Return m_pkgName
        End Get
        Set(ByVal value As String)
            m_pkgName = value
        End Set
    End Property

    Public Property Version() As String
        Get
            Return m_pkgVersion
        End Get
        Set(ByVal value As String)
            m_pkgVersion = value
        End Set
    End Property

    ''' <summary>
    ''' Returns six strings. Index 0 is "True" or "False". On success 1 is the version, 2 whether
    ''' one was found, 3 whether it equals ChkVer. On failure 2 to 5 hold status, type and details.
    ''' </summary>
    Public Shared Function fnPellaniaCheckVersion(ByRef ProdName As String, Optional ByRef ChkVer As String = Nothing) As String()
        Dim lsResponse(5) As String
        lsResponse(0) = "True" ' default return value for success
        Dim lsServer As String = "http://support.pellania.com/vchkoo.php"
        Dim lsFormat As String = "json"
        Dim lsUserID As String = "YOUR_USER_ID"  ' note that user (id) could be passed as parm to this function as well
        ' The product name is sent wrapped in double quotes.
        Dim lsProdParm As String = ControlChars.Quote & Uri.EscapeDataString(ProdName) & ControlChars.Quote
        Dim lsRqUrl As String = lsServer & "?user=" & lsUserID & "&format=" & lsFormat & "&prod=" & lsProdParm
        ' call the webserver and retrieve info
        Dim lsContents As String = Nothing

        Try
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(lsRqUrl), HttpWebRequest)
            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            Using resStream As Stream = response.GetResponseStream()
                Dim reader As StreamReader = New StreamReader(resStream)
                lsContents = reader.ReadToEnd()
            End Using
        Catch we As WebException
            lsResponse(0) = "False"
            lsResponse(1) = Nothing         ' no version returned
            lsResponse(2) = we.Status       ' numeric WebExceptionStatus
            lsResponse(3) = "WebException - NonProtocol Error"
            lsResponse(4) = "(most likely this is a network error, cannot communicate with Pellania)"
            lsResponse(5) = Nothing
            ' Only a protocol error carries a server response, so the HTTP status is read from it
            ' just then.
            If we.Status = WebExceptionStatus.ProtocolError Then
                lsResponse(3) = "WebException - Protocol Error"
                lsResponse(4) = Convert.ToInt32(DirectCast(we.Response, HttpWebResponse).StatusCode)
                lsResponse(5) = DirectCast(we.Response, HttpWebResponse).StatusDescription
            End If
        Catch e As Exception
            lsResponse(0) = "False"
            lsResponse(1) = Nothing         ' no version returned
            lsResponse(2) = "0"
            lsResponse(3) = "Regular Exception"
            lsResponse(4) = e.Message
            lsResponse(5) = Nothing
        End Try

        ' Stop here so JSON is parsed only when a body was fetched.
        If lsResponse(0) = "False" Then Return lsResponse

        ' utilize JSON assembly/object and desreialize into List<T>
        Dim jser As JavaScriptSerializer = New JavaScriptSerializer()
        Dim pkgs As List(Of PackageItem)
        ' response goes into pkgs
        Try
            pkgs = jser.Deserialize(Of List(Of PackageItem))(lsContents)

            ' Only the first package in the list is used.
            lsResponse(1) = pkgs(0).Version
        Catch e As Exception
            ' A body that is no list of packages fails like any other error.
            Return New String() {"False", Nothing, "0", "Regular Exception", e.Message, Nothing}
        End Try
        ' Booleans become "True" or "False" here; fnTestResult compares against those strings.
        lsResponse(2) = (lsResponse(1) <> "No Version Found")
        ' A missing or empty ChkVer always yields "False", which reports a newer version.
        lsResponse(3) = (Len(ChkVer) > 0 And lsResponse(1) = ChkVer)
        Return lsResponse
    End Function

    ''' <summary>
    ''' Checks run in order: error, then missing listing, then version match. Empty detail fields
    ''' are left out.
    ''' </summary>
    Public Shared Function fnTestResult(ByVal Resp() As String) As String
        Dim FnResult As String = Nothing
        If Resp(0) = "False" Then
            FnResult = "An Error Occurred, please contact Pellania with this information:" & vbCrLf
            FnResult = FnResult & "Status: " & Resp(2) & vbCrLf
            FnResult = FnResult & "Type: " & Resp(3)
            If Len(Resp(4)) > 0 Then FnResult = FnResult & vbCrLf & " More: " & Resp(4)
            If Len(Resp(5)) > 0 Then FnResult = FnResult & vbCrLf & " More: " & Resp(5)
            Return FnResult
        End If
        If Resp(2) = "False" Then
            Return "Could not find Product Listing in Catalog, contact pellania.com (support)."
        End If
        If Resp(3) = "True" Then
            Return "You have the latest version of this product."
        Else
            Return "A newer version exists: " & Resp(1) & ", visit pellania.com to download it."
        End If
    End Function

End Class
