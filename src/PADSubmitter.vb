' Lets the user send a PAD file URL and a chosen category to a list of download sites, then posts
' a report of the results to a web page. Proceed either opens a promotion page in the embedded
' browser or fills a category combo and a site check tree from XML lists. The tree keeps its
' root's check state in step with its children. Submit starts a worker thread that sends one GET
' per checked site and builds an HTML report. That thread raises m_bDisplayReport, which
' ReportTimer_Tick polls on the UI thread before posting the report and re-enabling the buttons.
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Xml

Public Class PADSubmitter

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Swaps the free-submission panel and the description group for the embedded browser; the
    ''' Finally restores the cursor even if navigation throws.
    ''' </summary>
    Private Sub lnkLearnMore_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLearnMore.LinkClicked
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.AxWebBrowser.Visible = True
            Me.pnlFreeSubmission.Visible = False
            Me.gbDescription.Visible = False
            Me.AxWebBrowser.Navigate("http://www.padlisting.example/spt/software_promotion_services.htm")
        Catch ex As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "lnkLearnMore_LinkClicked", "", "")
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The Advanced radio button picks the path: a packages page in a full-size browser, or the
    ''' free-submission panel filled with freshly loaded lists. Only the advanced branch sets the
    ''' wait cursor here, but the Finally resets it on both paths.
    ''' </summary>
    Private Sub Proceed()
        Try
            If (Me.rbSubmissionType_Advanced.Checked = True) Then
                Me.Cursor = Cursors.WaitCursor
                Me.pnlFreeSubmission.Visible = False
                Me.gbDescription.Visible = False
                Me.AxWebBrowser.Visible = True
                Me.AxWebBrowser.Dock = DockStyle.Fill
                Me.AxWebBrowser.Navigate("http://www.padlisting.example/spt/software_promotion_services.htm#Packages")
            Else
                Me.gbDescription.Visible = False
                Me.AxWebBrowser.Visible = False
                ' Called before the panel is shown, so the combo and tree are rebuilt from the
                ' site each time Proceed runs.
                Me.LoadSubmissionDataFromSite()
                Me.pnlFreeSubmission.Visible = True
                Me.pnlFreeSubmission.Dock = DockStyle.Fill
            End If
        Catch ex As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "cmdProceed_Click", "", "")
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdProceed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdProceed.Click
        Try
            Proceed()
        Catch ex As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "cmdProceed_Click", "", "")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns from the panel to the description group and leaves the browser's visibility as it
    ''' was.
    ''' </summary>
    Private Sub cmdBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Try
            Me.pnlFreeSubmission.Visible = False
            Me.gbDescription.Visible = True
        Catch ex As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "cmdBack_Click", "", "")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Both lists are cleared and the root unchecked first, so a reload never keeps old entries or
    ''' a stale check state. Categories and Sites are read with ReadXml straight from their URLs,
    ''' and each row fills one combo entry or one tree node.
    ''' </summary>
    Private Sub LoadSubmissionDataFromSite()
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.cbCategories.Items.Clear()
            Me.UltraTree.Nodes(0).Nodes.Clear()
            Me.UltraTree.Nodes(0).CheckedState = CheckState.Unchecked
            Dim oCategories As New Categories
            oCategories.ReadXml("http://www.padlisting.example/spt/categories.xml")
            Dim category As Categories.categoryRow
            For Each category In oCategories.category
                With category
                    Me.cbCategories.Items.Add(.name)
                End With
            Next
            ' Selecting the first entry gives cbCategories.Text a value for the submission URL and
            ' the report; with no categories the combo stays unselected.
            If cbCategories.Items.Count > 0 Then
                Me.cbCategories.SelectedIndex = 0
                Me.cbCategories.MaxDropDownItems = 30
            End If
            Dim oSites As New Sites
            oSites.ReadXml("http://www.padlisting.example/spt/sites.xml")
            Dim oSiteNode As Infragistics.Win.UltraWinTree.UltraTreeNode
            Dim site As Sites.siteRow
            For Each site In oSites.site
                With site
                    oSiteNode = Me.UltraTree.Nodes(0).Nodes.Add(.name, .name)
                    ' The site row stored in Tag is what SubmitPAD later reads for the submit
                    ' address, success text and site URL.
                    oSiteNode.Tag = site
                End With
            Next site
            Me.UltraTree.Nodes(0).ExpandAll()

        Catch ex As Exception
            ' A failure part way leaves whatever was already added; for example, categories can be
            ' filled while the site tree is empty.
            ErrorHandlerHelper.RaiseError(Me.Name, "LoadSubmissionDataFromSite", "", "")
            Exit Sub
        End Try
    End Sub

    Private Sub cbCategories_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbCategories.KeyPress
        ' Swallowing every key press means the category changes only by picking from the list.
        e.Handled = True ' ignore keys
    End Sub

    ''' <summary>
    ''' Keeps a tri-state root: clicking the root copies its state to every site, and clicking a
    ''' site sets the root to match only when all sites agree. For example, with three sites,
    ''' checking the last unchecked one makes the root Checked, and then unchecking any one makes it
    ''' Indeterminate.
    ''' </summary>
    Private Sub UltraTree_AfterCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree.AfterCheck
        Dim bAreAllChecked As Boolean = True
        Try
            ' Setting CheckedState below would raise AfterCheck again; events stay off until the
            ' Finally turns them back on, even after an error.
            Me.UltraTree.EventManager.AllEventsEnabled = False
            If (e.TreeNode Is Me.UltraTree.Nodes(0)) Then
                Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode
                For Each Node In Me.UltraTree.Nodes(0).Nodes
                    Node.CheckedState = e.TreeNode.CheckedState
                Next
            Else
                Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode
                For Each Node In Me.UltraTree.Nodes(0).Nodes
                    If Node.CheckedState <> e.TreeNode.CheckedState Then
                        bAreAllChecked = False
                        Exit For
                    End If
                Next
                If bAreAllChecked = True Then
                    Me.UltraTree.Nodes(0).CheckedState = e.TreeNode.CheckedState
                Else
                    Me.UltraTree.Nodes(0).CheckedState = CheckState.Indeterminate
                End If
            End If
        Catch ex As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "UltraTree_AfterCheck", "", "")
            Exit Sub
        Finally
            Me.UltraTree.EventManager.AllEventsEnabled = True
        End Try
    End Sub

    Private Sub cmdSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        Try
            If Me.txtURL.Text = "" Then
                MsgBox("Please enter your PAD file URL.", MsgBoxStyle.Exclamation, "No PAD file given")
                Exit Sub
            End If
            ' Because AfterCheck keeps the root in sync, Unchecked here means no site is checked,
            ' while Checked or Indeterminate means at least one is.
            If Me.UltraTree.Nodes(0).CheckedState = CheckState.Unchecked Then
                MsgBox("Select download sites you would like to submit your PAD to.", MsgBoxStyle.Exclamation, "No sites selected")
                Exit Sub
            End If
            ' Proceed and Submit stay disabled, and the wait cursor shows, until ReportTimer_Tick
            ' posts the report. Each submission's report starts empty.
            Me.cmdProceed.Enabled = False
            Me.cmdSubmit.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Me.m_szHTMLReport = ""
            ' The network waits run off the UI thread so the form keeps repainting while sites are
            ' contacted.
            Dim oSubmitThread As New System.Threading.Thread(AddressOf SubmitPAD)
            oSubmitThread.Start()
        Catch ex As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "cmdSubmit_Click", "", "")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Each site's line is appended here as HTML. cmdSubmit_Click clears it for each submission.
    ''' </summary>
    Private m_szHTMLReport As String

    ''' <summary>
    ''' Runs on the worker thread that cmdSubmit_Click starts. Checked sites are sent one at a time,
    ''' and each request may wait up to 20 seconds, so 20 unresponsive sites can take about 400
    ''' seconds. The outer Finally sets m_bDisplayReport even if the loop throws, so the report is
    ''' still posted and Proceed and Submit are re-enabled. The form's controls are touched through
    ''' Me.Invoke, on the thread that made them.
    ''' </summary>
    Private Sub SubmitPAD()
        Try
            Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode
            ' Sites are visited in tree order, and only fully Checked nodes are sent.
            For Each Node In Me.UltraTree.Nodes(0).Nodes
                If (Node.CheckedState = CheckState.Checked) Then
                    Dim site As Sites.siteRow = CType(Node.Tag, Sites.siteRow)
                    Me.Invoke(New MethodInvoker(Sub() Node.Text = site.name & " - sending data..."))
                    Dim szSubmissionURL As String = site.Submit
                    ' The URL and category are read on the UI thread through Invoke and
                    ' URL-encoded; for example "a b&c" becomes "a+b%26c".
                    szSubmissionURL += "?padurl=" & System.Web.HttpUtility.UrlEncode(CStr(Me.Invoke(New Func(Of String)(Function() Me.txtURL.Text))))
                    szSubmissionURL += "&padcat=" & System.Web.HttpUtility.UrlEncode(CStr(Me.Invoke(New Func(Of String)(Function() Me.cbCategories.Text))))
                    szSubmissionURL += "&affiliate_program=&affiliate_vendor_id=&affiliate_product_id="
                    ' get
                    Dim WebReq As System.Net.WebRequest
                    WebReq = System.Net.WebRequest.Create(szSubmissionURL)
                    WebReq.Method = "GET"
                    ' Timeout is in milliseconds, so 20000 is 20 seconds.
                    WebReq.Timeout = 20000
                    Try
                        Me.Invoke(New MethodInvoker(Sub() Node.Text = site.name & " - receiving response..."))
                        ' GetResponse throws on a timeout or an error HTTP status, which lands in
                        ' the Catch below and marks the site ERROR.
                        Dim web_resp As WebResponse = WebReq.GetResponse
                        Dim sr As StreamReader = New StreamReader(web_resp.GetResponseStream)
                        Dim response As String = sr.ReadToEnd
                        web_resp.Close()
                        ' Success means the site's Success text appears anywhere in the body;
                        ' InStr returns 0 when it is absent, which gives FAILED.
                        If (InStr(response, site.Success) <> 0) Then
                            Me.Invoke(New MethodInvoker(Sub() Node.Text = site.name & " - OK"))
                            With site
                                Me.m_szHTMLReport = Me.m_szHTMLReport & .name & " - <A HREF=""http://" & .URL & """>" & .URL & "</A>"
                                Me.m_szHTMLReport += " - OK"
                                Me.m_szHTMLReport += "<BR>"
                            End With
                        Else
                            Me.Invoke(New MethodInvoker(Sub() Node.Text = site.name & " - FAILED"))
                            With site
                                Me.m_szHTMLReport = Me.m_szHTMLReport & .name & " - <A HREF=""http://" & .URL & """>" & .URL & "</A>"
                                Me.m_szHTMLReport += " - <B STYLE=""color: Firebrick;"">FAILED</B>"
                                Me.m_szHTMLReport += "<BR>"
                            End With
                        End If
                    Catch Ex As Exception
                        Me.Invoke(New MethodInvoker(Sub() Node.Text = site.name & " - ERROR"))
                        With site
                            Me.m_szHTMLReport = Me.m_szHTMLReport & .name & " - <A HREF=""http://" & .URL & """>" & .URL & "</A>"
                            Me.m_szHTMLReport += " - <B STYLE=""color: Firebrick;"">ERROR</B>"
                            Me.m_szHTMLReport += "<BR>"
                            Me.m_szHTMLReport += "details: " & Ex.Message
                            Me.m_szHTMLReport += "<BR>"
                        End With
                    End Try
                End If
            Next Node

        Catch Ex As Exception
            ' An exception outside the per-site Try ends the loop, so sites after that point are
            ' not tried and only this error line is added.
            Me.m_szHTMLReport += "<B STYLE=""color: Firebrick;"">ERROR</B> details: " & Ex.Message & "<BR>"
        Finally
            Me.m_bDisplayReport = True
        End Try
    End Sub
    ''' <summary>
    ''' Set by SubmitPAD when it finishes and cleared by ReportTimer_Tick, so each submission's
    ''' report is posted once.
    ''' </summary>
    Private m_bDisplayReport As Boolean = False

    Private Sub ReportTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportTimer.Tick
        Try
            ' The flag is cleared first, so a later tick does not post the same report again.
            If Me.m_bDisplayReport = True Then
                Me.m_bDisplayReport = False
                Dim oPostingString As String
                Dim PostingBytes As Object
                Dim RequestHeader As Object
                ' Passed to Navigate as extra headers, so the server reads the body as a form.
                RequestHeader = "Content-Type: application/x-www-form-urlencoded" & vbCrLf
                oPostingString = "padurl=" & System.Web.HttpUtility.UrlEncode(Me.txtURL.Text)
                oPostingString = oPostingString & "&padcategory=" & System.Web.HttpUtility.UrlEncode(Me.cbCategories.Text)
                ' The HTML report goes in as one encoded form field next to the URL and category.
                oPostingString = oPostingString & "&padreport=" & System.Web.HttpUtility.UrlEncode(Me.m_szHTMLReport)
                ' After UrlEncode the string holds only ASCII characters, so ASCII encoding loses
                ' nothing.
                PostingBytes = System.Text.Encoding.ASCII.GetBytes(oPostingString)
                Me.AxWebBrowser.Visible = True
                Me.pnlFreeSubmission.Visible = False
                Me.gbDescription.Visible = True

                ' Passing PostingBytes as post data makes the browser send a POST with the report,
                ' and the result page shows in the browser.
                Me.AxWebBrowser.Navigate("http://active.toolmaker.example/padlisting/spt/pad_file_submission_finished.asp?report=", , , PostingBytes, RequestHeader)
                Me.Cursor = Cursors.Default
                Me.cmdProceed.Enabled = True
                Me.cmdSubmit.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
