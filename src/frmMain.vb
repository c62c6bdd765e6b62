''' <summary>
''' Hosts the main window, where buttons on three side bars open tabbed documents in a dock
''' container, with at most one tab per button title. Each click handler maps the button's text to a
''' title, looks for an existing tab with that title through FindDocumentInContainer and reuses it,
''' or else builds a new control (an embedded browser, a validator or a submitter), wraps it in a
''' dock control and adds it. Only newly created browser tabs are sent to a page under the site
''' root, so reopening a tab keeps whatever page it already shows. On load, the form's own browser
''' shows the site's index page, and most errors go to ErrorHandlerHelper.RaiseError along with the
''' form name and a label.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Base address that every page path below is appended to, so changing it moves all browser
    ''' tabs and the start page together.
    ''' </summary>
    Private Const WEBSITE_ROOT As String = "http://www.promokit.example"
    Private m_bIsMessagePresent As Boolean = False   ' show if there is a message the the message pane / window

    ''' <summary>
    ''' The STAThread attribute gives the UI thread the single-threaded apartment that Windows Forms
    ''' and the ActiveX browser control need. Application.Run shows the form and keeps the message
    ''' loop going until it closes.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before any handler fires, because it creates the dock
    ''' container, the side bars and the start-page browser that the rest of the class uses.
    ''' </summary>
    Public Sub New()
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


    ''' <summary>
    ''' Returns the first open document whose Text equals szText, or Nothing if none does, by
    ''' scanning the container's documents in order. Callers pass the same string they later give to
    ''' the DockControl constructor, so the title serves as the only key; if two tabs ever share a
    ''' title, the earlier one wins.
    ''' </summary>
    Private Function FindDocumentInContainer(ByVal szText As String) As TD.SandDock.DockControl

        Try
            Dim v_dockControl As TD.SandDock.DockControl

            For Each v_dockControl In Me.DocumentContainer.Documents
                If v_dockControl.Text = szText Then
                    FindDocumentInContainer = v_dockControl
                    Exit Function
                End If

            Next

            ' Nothing tells the caller to create a new document. It is also what the function
            ' returns if the loop throws, because the Catch sets no value.
            FindDocumentInContainer = Nothing

        Catch objEx As Exception
            ' Reports the failure and falls through with Nothing, so a caller will then add a new
            ' tab even if one with that title already exists.
            ErrorHandlerHelper.RaiseError(Me.Name, "IsDocumentInContainer", "", "")
        End Try

    End Function

    ''' <summary>
    ''' Opens or focuses one of three software-promotion tabs. The cursor is set to wait here and
    ''' restored in Finally, so it resets even when a step throws.
    ''' </summary>
    Private Sub OutlookBar_SoftwarePromotion_ButtonClick(ByVal sender As System.Object, ByVal e As OutlookBar.OutlookBarButtonClickEventArgs) Handles OutlookBar_SoftwarePromotion.ButtonClick

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim v_dockControl As TD.SandDock.DockControl

            ' Matching is on the exact button caption, so renaming a button in the designer
            ' without updating its Case makes the click do nothing.
            Select Case e.Button.Text

                Case "PAD file creation"

                    Dim v_MyWebBrowser As MyWebBrowser = Nothing

                    v_dockControl = Me.FindDocumentInContainer("PAD file creation")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "PAD file creation")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    ' Runs on both paths, so an existing tab is brought to the front as well as a
                    ' new one.
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    ' Navigation comes after the tab is added and activated, and is skipped for a
                    ' reused tab so the user's current page in it is kept.
                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/pad_file_creation.htm")

                Case "PAD file validation"

                    v_dockControl = Me.FindDocumentInContainer("PAD file validation")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        Dim v_Validator As PADValidator = New PADValidator
                        ' Hosts the validator control directly, so no navigation follows for this
                        ' tab.
                        v_dockControl = New TD.SandDock.DockControl(v_Validator, "PAD file validation")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                Case "Software submission"

                    v_dockControl = Me.FindDocumentInContainer("Software submission")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        Dim v_Submitter As PADSubmitter = New PADSubmitter
                        ' Same get-or-create step as above, with the submitter control as the tab
                        ' content.
                        v_dockControl = New TD.SandDock.DockControl(v_Submitter, "Software submission")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

            End Select

        Catch objEx As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "OutlookBar_SoftwarePromotion_ButtonClick", "", "")
        Finally

            ' Always restores the normal cursor, whether a case matched, no case matched or an
            ' exception was reported.
            Me.Cursor = Cursors.Default

        End Try


    End Sub

    ''' <summary>
    ''' Opens or focuses one of four website-promotion tabs, each an embedded browser, using the
    ''' same lookup, create, activate and navigate-once steps.
    ''' </summary>
    Private Sub OutlookBar_WebsitePromotion_ButtonClick(ByVal sender As System.Object, ByVal e As OutlookBar.OutlookBarButtonClickEventArgs) Handles OutlookBar_WebsitePromotion.ButtonClick

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim v_dockControl As TD.SandDock.DockControl

            Select Case e.Button.Text

                Case "Search engines submission"

                    ' Each Case declares its own browser variable starting at Nothing, so a value
                    ' from a previous click cannot trigger navigation.
                    Dim v_MyWebBrowser As MyWebBrowser = Nothing

                    v_dockControl = Me.FindDocumentInContainer("Search engines submission")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Search engines submission")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    ' Only a browser created on this click is navigated. A reused tab keeps
                    ' whatever page it is showing.
                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/search_engines_submission.htm")

                Case "Search engines optimization"

                    Dim v_MyWebBrowser As MyWebBrowser = Nothing

                    v_dockControl = Me.FindDocumentInContainer("Search engines optimization")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Search engines optimization")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/seo.htm")

                ' The tab title and the button caption are the same string, and that string is
                ' also the lookup key on the next line.
                Case "Tracking"

                    Dim v_MyWebBrowser As MyWebBrowser = Nothing

                    v_dockControl = Me.FindDocumentInContainer("Tracking")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Tracking")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/tracking.htm")

                Case "Advertising"

                    Dim v_MyWebBrowser As MyWebBrowser = Nothing

                    v_dockControl = Me.FindDocumentInContainer("Advertising")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Advertising")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/advertising.htm")

            End Select

        Catch objEx As Exception
            ' The label passed here names this handler, so reported errors can be traced to the
            ' website-promotion bar.
            ErrorHandlerHelper.RaiseError(Me.Name, "OutlookBar_WebsitePromotion_ButtonClick", "", "")
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Opens or focuses one of five marketing-service tabs. Unlike the other handlers, it declares
    ''' the browser variable once, before the Select.
    ''' </summary>
    Private Sub OutlookBar_MarketingServices_ButtonClick(ByVal sender As System.Object, ByVal e As OutlookBar.OutlookBarButtonClickEventArgs) Handles OutlookBar_MarketingServices.ButtonClick

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim v_dockControl As TD.SandDock.DockControl
            ' Sharing one variable across cases works because a click runs only one Case, and Dim
            ' with an initializer resets it to Nothing on every call.
            Dim v_MyWebBrowser As MyWebBrowser = Nothing

            Select Case e.Button.Text

                Case "Software Promotion Services"

                    v_dockControl = Me.FindDocumentInContainer("Software Promotion Services")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Software Promotion Services")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/software_promotion_services.htm")

                Case "Website Promotion Services"

                    v_dockControl = Me.FindDocumentInContainer("Website Promotion Services")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Website Promotion Services")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/website_promotion_services.htm")

                Case "Hosting Services"

                    v_dockControl = Me.FindDocumentInContainer("Hosting Services")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Hosting Services")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/hosting_services.htm")

                Case "Software Registration Services"

                    v_dockControl = Me.FindDocumentInContainer("Software Registration Services")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Software Registration Services")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    ' The page path does not repeat the button caption, so the caption can change
                    ' without breaking navigation as long as the three title strings in this Case
                    ' stay equal.
                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/shareware_registration_services.htm")

                Case "Website Templates"

                    v_dockControl = Me.FindDocumentInContainer("Website Templates")
                    If IsNothing(v_dockControl) Then

                        ' there is no document opened for that web page or application
                        v_MyWebBrowser = New MyWebBrowser
                        v_dockControl = New TD.SandDock.DockControl(v_MyWebBrowser, "Website Templates")
                        Me.DocumentContainer.AddDocument(v_dockControl)

                    End If
                    Me.DocumentContainer.ActiveDocument = v_dockControl

                    If Not IsNothing(v_MyWebBrowser) Then v_MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/templates.htm")

            End Select

        Catch objEx As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "OutlookBar_MarketingServices_ButtonClick", "", "")
        Finally
            ' Restores the cursor after any outcome of the marketing-services click.
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Points the form's designer-created browser at the index page under the site root as soon as
    ''' the form loads.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' We navigate to the root of the document. The better is that the root document
            ' should redirect the user to the customer's supposed language

            Me.MyWebBrowser.AxWebBrowser.Navigate(WEBSITE_ROOT & "/spt/index.htm")

        Catch objEx As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows the About box modally, and ShowDialog blocks this handler until the user closes it.
    ''' Any exception while creating or showing the box is reported under this handler's label.
    ''' </summary>
    Private Sub mnuHelp_About_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles mnuHelp_About.Click

        Try

            Dim v_AboutBox As frmAbout = New frmAbout
            v_AboutBox.ShowDialog()

        Catch objEx As Exception
            ErrorHandlerHelper.RaiseError(Me.Name, "mnuHelp_About_Click", "", "")
        End Try

    End Sub
End Class
