''' <summary>
''' The web page view of a tab: frmMain docks one in the Welcome page and creates one for each web
''' tool, then navigates its AxWebBrowser.
''' </summary>
Public Class MyWebBrowser

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
