' Stand-ins for the two ActiveX controls, the web browser (AxSHDocVw) and the DHTML editor
' (AxDHTMLEDLib). There is no COM here, and neither a browser nor an editor is rebuilt: each asks
' for its pages over HTTP the ordinary way (so the proxy setting applies) and shows the HTML it
' holds as plain text, or the error when the request fails.
Imports System.ComponentModel
Imports System.Net
Imports System.Text

Namespace AxStandIn

    Public Class HtmlView
        Inherits TextBox
        Implements ISupportInitialize

        Public Sub New()
            Me.Multiline = True
            Me.ReadOnly = True
            Me.ScrollBars = ScrollBars.Both
        End Sub

        Public Property OcxState As AxHost.State

        ''' <summary>A GET of the URL, or a POST of postData with the headers' lines when it is given.</summary>
        Protected Shared Function Request(ByVal url As String, Optional ByVal postData As Byte() = Nothing, Optional ByVal headers As String = "") As String
            Using client As New WebClient
                client.Encoding = Encoding.UTF8
                Try
                    If postData Is Nothing Then Return client.DownloadString(url)
                    For Each line As String In headers.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                        client.Headers.Add(line)
                    Next
                    Return client.Encoding.GetString(client.UploadData(url, "POST", postData))
                Catch ex As Exception
                    Return "The page " & url & " cannot be shown: " & ex.Message
                End Try
            End Using
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits AxStandIn.HtmlView

        Public Sub Navigate(ByVal URL As String, Optional ByVal Flags As Object = Nothing, Optional ByVal TargetFrameName As Object = Nothing, Optional ByVal PostData As Object = Nothing, Optional ByVal Headers As Object = Nothing)
            Me.Text = Request(URL, CType(PostData, Byte()), CStr(Headers))
        End Sub
    End Class

End Namespace

Namespace AxDHTMLEDLib

    Public Class AxDHTMLEdit
        Inherits AxStandIn.HtmlView

        Public Property DocumentHTML As String
            Get
                Return Me.Text
            End Get
            Set(ByVal value As String)
                Me.Text = value
            End Set
        End Property

        Public Sub LoadURL(ByVal url As String)
            Me.Text = Request(url)
        End Sub
    End Class

End Namespace
