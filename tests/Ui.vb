Imports System.Net
Imports System.Reflection
Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as it starts, on a UI thread of its own, against the stand-in web server
''' (started once, on a free port, serving the sites copied beside the tests).
''' </summary>
Friend Module Ui

    Sub New()
        ' As on Windows under a debugger: a control touched off its own thread throws.
        Control.CheckForIllegalCrossThreadCalls = True
        Dim port As Integer = FreePort()
        WebServer.Start(port, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sites"))
        WebRequest.DefaultWebProxy = New WebProxy("http://localhost:" & port)
    End Sub

    Friend Function FreePort() As Integer
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Function

    Friend Function PadUrl(ByVal file As String) As String
        Return "http://www.myserver.example/pad/" & file
    End Function

    ''' <summary>Starts frmMain as Main does, shows it, and hands it to the test.</summary>
    Friend Sub WithMainForm(ByVal test As Action(Of frmMain))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(
            Sub()
                Try
                    Using form As New frmMain
                        form.Show()
                        test(form)
                    End Using
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Friend Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(30)
        While Not condition() AndAlso Now < deadline
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Assert.True(condition(), "timed out")
    End Sub

    Friend Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        Return parent.Controls.OfType(Of Button)().Single(Function(b) b.Text = text)
    End Function

    ''' <summary>Shows the Toolbox pane that holds the button, clicks the button, gives the tab in front.</summary>
    Friend Function OpenTool(ByVal form As frmMain, ByVal text As String) As Control
        Dim pane As TD.Eyefinder.NavigationPane = form.NavigationBar_Toolbox.Controls.OfType(Of TD.Eyefinder.NavigationPane)().Single(
            Function(p) CType(p.Controls(0), OutlookBar.OutlookBar).SelectedCategory.Buttons.Any(Function(b) b.Text = text))
        FindButton(form.NavigationBar_Toolbox, pane.Text).PerformClick()
        FindButton(pane.Controls(0), text).PerformClick()
        Return form.DocumentContainer.ActiveDocument.Controls(0)
    End Function

    ''' <summary>
    ''' Does the action; the first modal window it opens is handed to answer, which closes it. One
    ''' still open after that fails the test, closed so that it can't leave the test waiting.
    ''' </summary>
    Friend Sub AnswerDialog(ByVal action As Action, ByVal answer As Action(Of Form))
        Dim answered As Boolean = False
        Dim leftOpen As Integer = 0
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If dialog Is Nothing Then Exit Sub
                If answered Then
                    leftOpen += 1
                    dialog.Close()
                Else
                    answered = True
                    answer(dialog)
                End If
            End Sub
        timer.Start()
        action()
        timer.Stop()
        Assert.True(answered, "no dialog opened")
        Assert.True(leftOpen = 0, "a dialog was left open")
    End Sub

    ''' <summary>The text of the message box that the action shows.</summary>
    Friend Function MessageOf(ByVal action As Action) As String
        Dim message As String = Nothing
        AnswerDialog(action,
            Sub(box)
                message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                box.Close()
            End Sub)
        Return message
    End Function

    Friend Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

End Module
