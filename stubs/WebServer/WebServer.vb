' Stand-in web server for the sites that the program calls and that can't be had here: its own
' web sites, the PAD validation service (www.padspec.org/validate.php) and the PAD download sites.
' The program reaches it through http_proxy, so each request carries the whole URL and its host
' tells which site was asked. Files are served from a folder laid out by host and path; a host
' without a folder there, or a missing file, answers 404.
' Usage: WebServer PORT FOLDER
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Web
Imports System.Xml

Public Module WebServer

    ''' <summary>The fields of a PAD file that the validation service asks for.</summary>
    Private ReadOnly RequiredFields As String() = {
        "Company_Info/Company_Name", "Program_Info/Program_Name", "Program_Info/Program_Version",
        "Program_Info/Program_Category_Class", "Program_Descriptions/English/Char_Desc_45",
        "Web_Info/Download_URLs/Primary_Download_URL"}

    Private m_Folder As String
    Private m_Proxy As WebProxy

    Sub Main(ByVal args() As String)
        Start(CInt(args(0)), args(1))
        Console.WriteLine("Serving " & args(1) & " on port " & args(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Serves the folder on the port, each request on a thread of its own.</summary>
    Public Function Start(ByVal port As Integer, ByVal folder As String) As HttpListener
        m_Folder = Path.GetFullPath(folder)
        ' The PAD files that the services download are asked of this server too.
        m_Proxy = New WebProxy("http://localhost:" & port)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Dim accept As New Thread(
            Sub()
                While listener.IsListening
                    Dim context As HttpListenerContext
                    Try
                        context = listener.GetContext()
                    Catch ex As HttpListenerException
                        Exit While
                    End Try
                    ThreadPool.QueueUserWorkItem(Sub() Serve(context))
                End While
            End Sub)
        accept.IsBackground = True
        accept.Start()
        Return listener
    End Function

    Private Sub Serve(ByVal context As HttpListenerContext)
        Dim url As Uri = context.Request.Url
        Dim hostFolder As String = Path.Combine(m_Folder, url.Host)
        Dim file As String = Path.Combine(hostFolder, Uri.UnescapeDataString(url.AbsolutePath).TrimStart("/"c))
        Dim site As XmlElement = FindSite(url)
        Dim page As String = Nothing
        If url.Host = "www.padspec.org" AndAlso url.AbsolutePath = "/validate.php" Then
            page = Validate(ReadForm(context.Request)("URL"))
        ElseIf url.AbsolutePath.EndsWith("/pad_file_submission_finished.asp") Then
            page = Finished(ReadForm(context.Request))
        ElseIf site IsNot Nothing AndAlso Directory.Exists(hostFolder) Then
            page = Submit(site, context.Request.QueryString("padurl"), context.Request.QueryString("padcat"))
        ElseIf System.IO.File.Exists(file) Then
            page = System.IO.File.ReadAllText(file)
            context.Response.ContentType = If(file.EndsWith(".xml"), "text/xml", "text/html")
        End If
        If page Is Nothing Then
            context.Response.StatusCode = 404
            page = Html("Not found", url.ToString() & " is not on this server.")
        End If
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(page)
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    Private Function Html(ByVal title As String, ByVal body As String) As String
        Return "<HTML><HEAD><TITLE>" & title & "</TITLE></HEAD><BODY><H1>" & title & "</H1>" & body & "</BODY></HTML>"
    End Function

    Private Function ReadForm(ByVal request As HttpListenerRequest) As Specialized.NameValueCollection
        Using reader As New StreamReader(request.InputStream)
            Return HttpUtility.ParseQueryString(reader.ReadToEnd())
        End Using
    End Function

    Private Function Load(ByVal file As String) As XmlDocument
        Dim document As New XmlDocument
        document.Load(Path.Combine(m_Folder, file))
        Return document
    End Function

    ''' <summary>The download site of sites.xml whose Submit address was asked, if any.</summary>
    Private Function FindSite(ByVal url As Uri) As XmlElement
        For Each site As XmlElement In Load("www.padlisting.example/spt/sites.xml").SelectNodes("//site")
            Dim submit As New Uri(site("Submit").InnerText)
            If submit.Host = url.Host AndAlso submit.AbsolutePath = url.AbsolutePath Then Return site
        Next
        Return Nothing
    End Function

    ''' <summary>Downloads a PAD file; Nothing when it can't be had or isn't a PAD file.</summary>
    Private Function DownloadPAD(ByVal padUrl As String, ByRef problem As String) As XmlDocument
        Try
            Using client As New WebClient
                client.Proxy = m_Proxy
                Dim document As New XmlDocument
                document.LoadXml(client.DownloadString(padUrl))
                If document.DocumentElement.Name = "XML_DIZ_INFO" Then Return document
                problem = "The root element is " & document.DocumentElement.Name & ", not XML_DIZ_INFO."
            End Using
        Catch ex As Exception
            problem = "The PAD file cannot be read: " & ex.Message
        End Try
        Return Nothing
    End Function

    ''' <summary>The validation service: with no URL, its form; else the report on that PAD file.</summary>
    Private Function Validate(ByVal padUrl As String) As String
        If String.IsNullOrEmpty(padUrl) Then
            Return Html("PAD validation service", "<FORM METHOD=""POST"">PAD file URL: <INPUT NAME=""URL""></FORM>")
        End If
        Dim findings As New StringBuilder
        Dim problem As String = Nothing
        Dim document As XmlDocument = DownloadPAD(padUrl, problem)
        If document Is Nothing Then
            findings.Append("<LI>" & HttpUtility.HtmlEncode(problem))
        Else
            For Each field As String In RequiredFields
                Dim node As XmlNode = document.DocumentElement.SelectSingleNode(field)
                If node Is Nothing OrElse node.InnerText.Trim() = "" Then findings.Append("<LI>Missing field: " & field)
            Next
            If findings.Length = 0 Then findings.Append("<LI>The PAD file is valid.")
        End If
        Return Html("PAD validation service", "<CENTER><P><FONT>Validation Report for " & HttpUtility.HtmlEncode(padUrl) &
                    "<UL>" & findings.ToString() & "</UL>PAD, PADGen, and PADKit are names of the PAD specification.</FONT></P></CENTER>")
    End Function

    ''' <summary>A download site takes a PAD file that it can read, in one of the listed categories.</summary>
    Private Function Submit(ByVal site As XmlElement, ByVal padUrl As String, ByVal padCategory As String) As String
        Dim problem As String = Nothing
        If DownloadPAD(padUrl, problem) Is Nothing Then Return Html(site("name").InnerText, HttpUtility.HtmlEncode(problem))
        For Each category As XmlNode In Load("www.padlisting.example/spt/categories.xml").SelectNodes("//category/name")
            If category.InnerText = padCategory Then
                Return Html(site("name").InnerText, site("Success").InnerText & " (" & HttpUtility.HtmlEncode(padCategory) & ")")
            End If
        Next
        Return Html(site("name").InnerText, "Unknown category: " & HttpUtility.HtmlEncode(padCategory))
    End Function

    ''' <summary>The page that the program posts its submission report to.</summary>
    Private Function Finished(ByVal form As Specialized.NameValueCollection) As String
        Return Html("PAD file submission finished", "<P>PAD file: " & HttpUtility.HtmlEncode(form("padurl")) &
                    "</P><P>Category: " & HttpUtility.HtmlEncode(form("padcategory")) & "</P><P>" & form("padreport") & "</P>")
    End Function

End Module
