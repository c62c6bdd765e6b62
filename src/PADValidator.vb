Imports System.Xml
Imports System.IO
Imports System.Threading
Public Class PADValidator
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub ValidateThread()
        Try
            Dim StringEncoding As New System.Text.ASCIIEncoding
            ' This runs on the thread that cmdValidate_Click starts, so the controls are touched
            ' through Me.Invoke, on the thread that made them.
            Me.Invoke(New MethodInvoker(Sub() Me.Cursor = Cursors.WaitCursor))

            'load header file into string
            Dim myRequestObject As System.Net.WebRequest
            myRequestObject = System.Net.WebRequest.Create("http://www.vendor.example/spt/header.htm")
            myRequestObject.Method = "GET"
            Dim myResponseObject As System.Net.WebResponse = myRequestObject.GetResponse
            Dim myResponseStream As New System.IO.StreamReader(myResponseObject.GetResponseStream)
            Dim sHead As String = myResponseStream.ReadToEnd
            myResponseObject.Close()

            Dim strIN As String
            Dim byteRequest As Byte()

            'create a request body by formatting the request parameters of the form:  
            strIN = "URL=" & System.Web.HttpUtility.UrlEncode(CStr(Me.Invoke(New Func(Of String)(Function() txtURL.Text))))
            byteRequest = StringEncoding.GetBytes(strIN)

            'create a request object to post the URL to the PAD validation server
            myRequestObject = System.Net.WebRequest.Create("http://www.padspec.org/validate.php")
            myRequestObject.Method = "POST"
            myRequestObject.ContentType = "application/x-www-form-urlencoded"
            myRequestObject.ContentLength = byteRequest.Length
            Dim myPostStream As System.IO.Stream
            myPostStream = myRequestObject.GetRequestStream()

            'Send the request by writing the request body onto the output stream
            myPostStream.Write(byteRequest, 0, byteRequest.Length)
            myPostStream.Close()

            'Read the response from the validation server by getting a WebResponse object
            'And reading the entire (HTML) response stream from the server.
            myResponseObject = myRequestObject.GetResponse
            myResponseStream = New System.IO.StreamReader(myResponseObject.GetResponseStream)
            Dim strOut As String
            strOut = myResponseStream.ReadToEnd
            myResponseObject.Close()

            strOut = Mid(strOut, InStr(strOut, "Validation Report for"))
            strOut = Strings.Left(strOut, InStr(strOut, "PAD, PADGen, and PADKit") - 1)
            strOut = strOut & "</FONT></P></CENTER>"

            sHead = sHead & "<BR>" & strOut

            myRequestObject = System.Net.WebRequest.Create("http://www.vendor.example/spt/footer.htm")
            myRequestObject.Method = "GET"
            myResponseObject = myRequestObject.GetResponse
            myResponseStream = New System.IO.StreamReader(myResponseObject.GetResponseStream)
            sHead = sHead & myResponseStream.ReadToEnd
            myResponseObject.Close()

            Me.Invoke(New MethodInvoker(Sub() AxDHTMLEdit.DocumentHTML = sHead))
        Catch ex As Exception
            Me.Invoke(New MethodInvoker(Sub() AxDHTMLEdit.LoadURL("http://www.vendor.example/spt/pad_file_validation_error.htm")))
        Finally
            Me.Invoke(New MethodInvoker(Sub() Me.Cursor = Cursors.Default))
        End Try
    End Sub

    Private Sub cmdValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles cmdValidate.Click
        Try
            Dim thread As New Thread(AddressOf ValidateThread)
            thread.Start()
        Catch ex As Exception
            AxDHTMLEdit.LoadURL("http://www.vendor.example/spt/pad_file_validation_error.htm")
        End Try

    End Sub
End Class
