Imports Infragistics.Win.UltraWinTree

Public Class PADSubmitterTests

    Private Shared Function OpenSubmitter(ByVal form As frmMain) As PADSubmitter
        ' OpenTool finds the Toolbox pane holding this button, shows that pane, clicks the button,
        ' and returns the first control of the tab in front.
        Return CType(OpenTool(form, "Software submission"), PADSubmitter)
    End Function

    ''' <summary>The free submission's set-up, as Proceed leaves it.</summary>
    Private Shared Function ProceedFree(ByVal form As frmMain) As PADSubmitter
        Dim submitter As PADSubmitter = OpenSubmitter(form)
        ' Choosing free makes Proceed load categories and sites; left at its default, Proceed
        ' shows the services page instead.
        submitter.rbSubmissionType_Free.Checked = True
        submitter.cmdProceed.PerformClick()
        Return submitter
    End Function

    Private Shared Function SiteNodes(ByVal submitter As PADSubmitter) As UltraTreeNode()
        ' Nodes(0) is the only root and its children are the sites, so the array can be indexed
        ' and compared in order.
        Return submitter.UltraTree.Nodes(0).Nodes.Cast(Of UltraTreeNode)().ToArray()
    End Function

    Private Shared Function Submit(ByVal form As frmMain, ByVal url As String, ByVal category As String) As PADSubmitter
        Dim submitter As PADSubmitter = ProceedFree(form)
        submitter.txtURL.Text = url
        submitter.cbCategories.SelectedItem = category
        ' Ticking the root ticks every site, so all sites are submitted.
        submitter.UltraTree.Nodes(0).CheckedState = CheckState.Checked
        submitter.cmdSubmit.PerformClick()
        ' Proceed is already disabled when the click returns, so the submission is still running
        ' here.
        Assert.False(submitter.cmdProceed.Enabled)
        ' WaitFor pumps messages every 20 ms for up to 30 seconds until the report appears, then
        ' fails with "timed out".
        WaitFor(Function() submitter.AxWebBrowser.Text.Contains("PAD file submission finished"))
        Return submitter
    End Function

    <Fact>
    Public Sub AdvancedProceedAndLearnMoreShowTheServicesPage()
        WithMainForm(
            Sub(form)
                Dim submitter As PADSubmitter = OpenSubmitter(form)
                submitter.cmdProceed.PerformClick()
                Assert.True(submitter.AxWebBrowser.Visible)
                Assert.False(submitter.gbDescription.Visible)
                Assert.Contains("<TITLE>Software promotion packages</TITLE>", submitter.AxWebBrowser.Text)
                ' Emptying the page means the next check can pass only if the link click loads the
                ' page again.
                submitter.AxWebBrowser.Text = ""
                ' Raise invokes the protected OnLinkClicked by reflection, which fires LinkClicked
                ' as a real click would.
                Raise(submitter.lnkLearnMore, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(submitter.lnkLearnMore.Links(0)))
                Assert.Contains("<TITLE>Software promotion packages</TITLE>", submitter.AxWebBrowser.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FreeProceedLoadsTheCategoriesAndTheSitesAndBackReturns()
        WithMainForm(
            Sub(form)
                Dim submitter As PADSubmitter = ProceedFree(form)
                Assert.True(submitter.pnlFreeSubmission.Visible)
                Assert.Equal({"Business::Accounting & Finance", "Games & Entertainment::Puzzle", "Internet::Browsers", "Utilities::File Management", "Development::Tools & Editors"},
                             submitter.cbCategories.Items.Cast(Of String)())
                ' After loading, the first category is the selection.
                Assert.Equal("Business::Accounting & Finance", submitter.cbCategories.Text)
                Dim keyPress As New KeyPressEventArgs("x"c)
                Raise(submitter.cbCategories, "OnKeyPress", keyPress)
                ' Typed keys are swallowed, so a category can be picked only from the list.
                Assert.True(keyPress.Handled)
                submitter.cmdBack.PerformClick()
                Assert.True(submitter.gbDescription.Visible)
                Assert.False(submitter.pnlFreeSubmission.Visible)
                submitter.cmdProceed.PerformClick()
                ' Proceeding again after Back fills the tree with the three sites, in this order.
                Assert.Equal({"Download One", "Gone Downloads", "Soft Archive"}, SiteNodes(submitter).Select(Function(n) n.Text))
            End Sub)
    End Sub

    ''' <summary>The root ticks every site; the sites set the root to their common state, or to indeterminate.</summary>
    <Fact>
    Public Sub TheRootAndTheSitesFollowEachOther()
        WithMainForm(
            Sub(form)
                Dim submitter As PADSubmitter = ProceedFree(form)
                Dim root As UltraTreeNode = submitter.UltraTree.Nodes(0)
                Dim sites As UltraTreeNode() = SiteNodes(submitter)
                root.CheckedState = CheckState.Checked
                Assert.All(sites, Sub(site) Assert.Equal(CheckState.Checked, site.CheckedState))
                ' One of three sites unchecked is a mix, so the root goes Indeterminate;
                ' rechecking it makes all three agree again.
                sites(1).CheckedState = CheckState.Unchecked
                Assert.Equal(CheckState.Indeterminate, root.CheckedState)
                sites(1).CheckedState = CheckState.Checked
                Assert.Equal(CheckState.Checked, root.CheckedState)
                root.CheckedState = CheckState.Unchecked
                Assert.All(sites, Sub(site) Assert.Equal(CheckState.Unchecked, site.CheckedState))
            End Sub)
    End Sub

    <Fact>
    Public Sub SubmitRefusesWithoutAURLOrWithoutASite()
        WithMainForm(
            Sub(form)
                Dim submitter As PADSubmitter = ProceedFree(form)
                ' MessageOf clicks, reads the first message box's text from its private
                ' msgbox_text field, and closes it; with no URL the URL check answers before the
                ' site check.
                Assert.Equal("Please enter your PAD file URL.", MessageOf(AddressOf submitter.cmdSubmit.PerformClick))
                submitter.txtURL.Text = PadUrl("mypad.xml")
                Assert.Equal("Select download sites you would like to submit your PAD to.", MessageOf(AddressOf submitter.cmdSubmit.PerformClick))
                ' A refused submission leaves Proceed enabled.
                Assert.True(submitter.cmdProceed.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' The "#" of the PAD URL and the "&amp;" of the category reach the sites only when both are
    ''' URL-encoded: the sites take a PAD file only in a category that they know.
    ''' </summary>
    <Fact>
    Public Sub SubmissionMarksEachSiteAndPostsTheReport()
        WithMainForm(
            Sub(form)
                Dim submitter As PADSubmitter = Submit(form, PadUrl("mypad.xml#v7"), "Games & Entertainment::Puzzle")
                ' Each site node's text gets " - " and that site's result appended: two sites
                ' answer OK and one answers ERROR.
                Assert.Equal({"Download One - OK", "Gone Downloads - ERROR", "Soft Archive - OK"}, SiteNodes(submitter).Select(Function(n) n.Text))
                Dim page As String = submitter.AxWebBrowser.Text
                Assert.Contains("PAD file: " & PadUrl("mypad.xml#v7"), page)
                ' The category is HTML-encoded in the report, so its "&" shows as "&amp;".
                Assert.Contains("Category: Games &amp; Entertainment::Puzzle", page)
                Assert.Contains("Download One - <A HREF=""http://www.download-one.example"">www.download-one.example</A> - OK<BR>", page)
                Assert.Contains(">ERROR</B><BR>details: ", page)
                Assert.True(submitter.cmdProceed.Enabled)
                ' A second submission posts its own report, not the first one's lines as well.
                submitter.AxWebBrowser.Text = ""
                ' The page was emptied first, so the texts match only if the second Submit writes
                ' its whole report again.
                Assert.Equal(page, Submit(form, PadUrl("mypad.xml#v7"), "Games & Entertainment::Puzzle").AxWebBrowser.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ABrokenPADFileFailsAtTheAnsweringSites()
        WithMainForm(
            Sub(form)
                Dim submitter As PADSubmitter = Submit(form, PadUrl("broken.xml"), "Internet::Browsers")
                ' The node starting with "Gone" is left out; both answering sites report FAILED,
                ' not OK or ERROR.
                Assert.Equal({"Download One - FAILED", "Soft Archive - FAILED"}, SiteNodes(submitter).Where(Function(n) Not n.Text.StartsWith("Gone")).Select(Function(n) n.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnErrorInAHandlerNamesTheFormAndTheMethod()
        ' FreePort stops its listener before returning, so this proxy points at a port where
        ' nothing listens and every request fails.
        Dim nobody As New Net.WebProxy("http://localhost:" & FreePort())
        ' The current default proxy is saved so that Finally can restore it and later tests reach
        ' the web server again.
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = nobody
        Try
            WithMainForm(
                Sub(form)
                    Dim submitter As PADSubmitter = OpenSubmitter(form)
                    submitter.rbSubmissionType_Free.Checked = True
                    ' The message names the form and the method in which the request failed.
                    Assert.Equal("An error occurred in PADSubmitter.LoadSubmissionDataFromSite.", MessageOf(AddressOf submitter.cmdProceed.PerformClick))
                End Sub)
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

End Class
