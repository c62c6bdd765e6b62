Imports TD.SandDock

Public Class MainFormTests

    <Fact>
    Public Sub StartShowsTheWelcomePageAndTheHelpMenu()
        ' WithMainForm runs this lambda on a new STA thread with frmMain already shown, then
        ' rethrows any failure on the test thread, so every control is touched on the thread that
        ' created it.
        WithMainForm(
            Sub(form)
                Assert.Equal("Welcome page", form.DocumentContainer.ActiveDocument.Text)
                Assert.Contains("<TITLE>Welcome to the Software Promotion Toolkit</TITLE>", form.MyWebBrowser.AxWebBrowser.Text)
                ' Items(0) must stay the Help menu, because HelpAboutOpensTheAboutBoxAndOKClosesIt
                ' clicks its first drop-down item.
                Assert.Equal("&Help", form.C1MainMenu.Items(0).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePaneButtonsShowOnePaneAtATime()
        WithMainForm(
            Sub(form)
                Dim panes As TD.Eyefinder.NavigationPane() = {form.NavigationPane_SoftwarePromotion, form.NavigationPane_WebsitePromotion, form.NavigationPane_MarketingServices}
                Assert.True(form.NavigationPane_SoftwarePromotion.Visible)
                ' In reverse order the first click moves away from the pane shown at start, and
                ' the last click brings that pane back, so switching is checked in both
                ' directions.
                For Each chosen As TD.Eyefinder.NavigationPane In panes.Reverse()
                    FindButton(form.NavigationBar_Toolbox, chosen.Text).PerformClick()
                    Assert.Equal(chosen, form.NavigationBar_Toolbox.SelectedPane)
                    ' After each click exactly one pane is visible; clicking Website Promotion,
                    ' for example, leaves only that pane's Visible True and the other two False.
                    Assert.All(panes, Sub(pane) Assert.Equal(pane Is chosen, pane.Visible))
                Next
            End Sub)
    End Sub

    ''' <summary>Each web tool opens one tab, titled like its button, and a second click brings it back.</summary>
    <Fact>
    Public Sub EachWebToolOpensOneTabShowingItsPage()
        WithMainForm(
            Sub(form)
                Dim tools As String() = {"PAD file creation", "Search engines submission", "Search engines optimization", "Tracking", "Advertising",
                    "Software Promotion Services", "Website Promotion Services", "Hosting Services", "Software Registration Services", "Website Templates"}
                For Each tool As String In tools
                    ' The cast fails unless every one of these tools puts a MyWebBrowser in its
                    ' tab.
                    Dim browser As MyWebBrowser = CType(OpenTool(form, tool), MyWebBrowser)
                    Assert.Equal(tool, form.DocumentContainer.ActiveDocument.Text)
                    Assert.Contains("<TITLE>" & tool & "</TITLE>", browser.AxWebBrowser.Text)
                Next
                ' Index 1 is the first tool tab, because the welcome page holds index 0.
                Dim tab As DockControl = form.DocumentContainer.Documents(1)
                ' A second click on the same tool must hand back the control already in that tab,
                ' not a new browser.
                Assert.Same(tab.Controls(0), OpenTool(form, tab.Text))
                Assert.Same(tab, form.DocumentContainer.ActiveDocument)
                ' Ten tools plus the welcome page make 11 tabs; a tab opened twice would make 12.
                Assert.Equal(tools.Length + 1, form.DocumentContainer.Documents.Length)
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpAboutOpensTheAboutBoxAndOKClosesIt()
        WithMainForm(
            Sub(form)
                Dim about As frmAbout = Nothing
                Dim shown As String = Nothing
                ' AnswerDialog's timer fires every 100 ms inside the modal loop while this click
                ' blocks, so the handler reads the about box before the click returns.
                AnswerDialog(Sub() CType(form.C1MainMenu.Items(0), ToolStripMenuItem).DropDownItems(0).PerformClick(),
                    Sub(dialog)
                        about = TryCast(dialog, frmAbout)
                        shown = about.lblProductName.Text & " " & about.lblVersion.Text
                        about.cmdOK.PerformClick()
                    End Sub)
                Assert.Equal("Software Promotion Toolkit Version 7.0", shown)
                ' This runs after the dialog has returned, so it shows that OK closed the box.
                Assert.False(about.Visible)
            End Sub)
    End Sub

End Class
