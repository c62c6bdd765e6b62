Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DockControl1 As TD.SandDock.DockControl
    Friend WithEvents SandDockManager As TD.SandDock.SandDockManager
    Friend WithEvents C1CommandLink1 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuHelp As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents mnuHelp_About As C1.Win.C1Command.C1Command
    Friend WithEvents NavigationBar_Toolbox As TD.Eyefinder.NavigationBar
    Friend WithEvents C1CommandHolder As C1.Win.C1Command.C1CommandHolder
    Friend WithEvents C1CommandLink2 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents DockControl_Toolbox As TD.SandDock.DockControl
    Friend WithEvents DocumentContainer As TD.SandDock.DocumentContainer
    Friend WithEvents topSandDock As TD.SandDock.DockContainer
    Friend WithEvents bottomSandDock As TD.SandDock.DockContainer
    Friend WithEvents rightSandDock As TD.SandDock.DockContainer
    Friend WithEvents leftSandDock As TD.SandDock.DockContainer
    Friend WithEvents obcmd_MarketingServices_WebsiteTemplates As OutlookBar.OutlookBarButton
    Friend WithEvents C1MainMenu As C1.Win.C1Command.C1MainMenu
    Friend WithEvents obcmd_MarketingServices_SoftwareRegistrationServices As OutlookBar.OutlookBarButton
    Friend WithEvents obcmd_MarketingServices_HostingServices As OutlookBar.OutlookBarButton
    Friend WithEvents obcmd_MarketingServices_WebsitePromotionServices As OutlookBar.OutlookBarButton
    Friend WithEvents obcmd_MarketingServices_SoftwarePromotionServices As OutlookBar.OutlookBarButton
    Friend WithEvents NavigationPane_SoftwarePromotion As TD.Eyefinder.NavigationPane
    Friend WithEvents OutlookBar_SoftwarePromotion As OutlookBar.OutlookBar
    Friend WithEvents NavigationPane_WebsitePromotion As TD.Eyefinder.NavigationPane
    Friend WithEvents OutlookBarCategory_SoftwarePromotion As OutlookBar.OutlookBarCategory
    Friend WithEvents OutlookBar_MarketingServices As OutlookBar.OutlookBar
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents obcmd_SoftwarePromotion_PADFileCreation As OutlookBar.OutlookBarButton
    Friend WithEvents obcmd_SoftwarePromotion_PADFileValidation As OutlookBar.OutlookBarButton
    Friend WithEvents obcmd_SoftwarePromotion_SoftwareSubmission As OutlookBar.OutlookBarButton
    Friend WithEvents NavigationPane_MarketingServices As TD.Eyefinder.NavigationPane
    Friend WithEvents OutlookBarCategory_WebsitePromotion As OutlookBar.OutlookBarCategory
    Friend WithEvents OutlookBar_WebsitePromotion As OutlookBar.OutlookBar
    Friend WithEvents obcmd_WebsitePromotion_SearchEnginesSubmission As OutlookBar.OutlookBarButton
    Friend WithEvents MyWebBrowser As MyWebBrowser
    Friend WithEvents obcmd_WebsitePromotion_SearchEnginesOptimization As OutlookBar.OutlookBarButton
    Friend WithEvents obcmd_WebsitePromotion_Tracking As OutlookBar.OutlookBarButton
    Friend WithEvents OutlookBarCategory_MarketingServices As OutlookBar.OutlookBarCategory
    Friend WithEvents obcmd_WebsitePromotion_Advertising As OutlookBar.OutlookBarButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.C1MainMenu = New C1.Win.C1Command.C1MainMenu
        Me.C1CommandHolder = New C1.Win.C1Command.C1CommandHolder
        Me.mnuHelp = New C1.Win.C1Command.C1CommandMenu
        Me.C1CommandLink2 = New C1.Win.C1Command.C1CommandLink
        Me.mnuHelp_About = New C1.Win.C1Command.C1Command
        Me.C1CommandLink1 = New C1.Win.C1Command.C1CommandLink
        Me.NavigationBar_Toolbox = New TD.Eyefinder.NavigationBar
        Me.NavigationPane_SoftwarePromotion = New TD.Eyefinder.NavigationPane
        Me.OutlookBar_SoftwarePromotion = New OutlookBar.OutlookBar
        Me.OutlookBarCategory_SoftwarePromotion = New OutlookBar.OutlookBarCategory
        Me.obcmd_SoftwarePromotion_PADFileCreation = New OutlookBar.OutlookBarButton
        Me.obcmd_SoftwarePromotion_PADFileValidation = New OutlookBar.OutlookBarButton
        Me.obcmd_SoftwarePromotion_SoftwareSubmission = New OutlookBar.OutlookBarButton
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.NavigationPane_WebsitePromotion = New TD.Eyefinder.NavigationPane
        Me.OutlookBar_WebsitePromotion = New OutlookBar.OutlookBar
        Me.OutlookBarCategory_WebsitePromotion = New OutlookBar.OutlookBarCategory
        Me.obcmd_WebsitePromotion_SearchEnginesSubmission = New OutlookBar.OutlookBarButton
        Me.obcmd_WebsitePromotion_SearchEnginesOptimization = New OutlookBar.OutlookBarButton
        Me.obcmd_WebsitePromotion_Tracking = New OutlookBar.OutlookBarButton
        Me.obcmd_WebsitePromotion_Advertising = New OutlookBar.OutlookBarButton
        Me.NavigationPane_MarketingServices = New TD.Eyefinder.NavigationPane
        Me.OutlookBar_MarketingServices = New OutlookBar.OutlookBar
        Me.OutlookBarCategory_MarketingServices = New OutlookBar.OutlookBarCategory
        Me.obcmd_MarketingServices_SoftwarePromotionServices = New OutlookBar.OutlookBarButton
        Me.obcmd_MarketingServices_WebsitePromotionServices = New OutlookBar.OutlookBarButton
        Me.obcmd_MarketingServices_HostingServices = New OutlookBar.OutlookBarButton
        Me.obcmd_MarketingServices_SoftwareRegistrationServices = New OutlookBar.OutlookBarButton
        Me.obcmd_MarketingServices_WebsiteTemplates = New OutlookBar.OutlookBarButton
        Me.SandDockManager = New TD.SandDock.SandDockManager
        Me.leftSandDock = New TD.SandDock.DockContainer
        Me.DockControl_Toolbox = New TD.SandDock.DockControl
        Me.rightSandDock = New TD.SandDock.DockContainer
        Me.bottomSandDock = New TD.SandDock.DockContainer
        Me.topSandDock = New TD.SandDock.DockContainer
        Me.DocumentContainer = New TD.SandDock.DocumentContainer
        Me.DockControl1 = New TD.SandDock.DockControl
        Me.MyWebBrowser = New MyWebBrowser
        CType(Me.C1CommandHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationBar_Toolbox.SuspendLayout()
        Me.NavigationPane_SoftwarePromotion.SuspendLayout()
        Me.NavigationPane_WebsitePromotion.SuspendLayout()
        Me.NavigationPane_MarketingServices.SuspendLayout()
        Me.leftSandDock.SuspendLayout()
        Me.DockControl_Toolbox.SuspendLayout()
        Me.DocumentContainer.SuspendLayout()
        Me.DockControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1MainMenu
        '
        Me.C1MainMenu.CommandHolder = Me.C1CommandHolder
        Me.C1MainMenu.CommandLinks.Add(Me.C1CommandLink1)
        Me.C1MainMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.C1MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.C1MainMenu.Name = "C1MainMenu"
        Me.C1MainMenu.Size = New System.Drawing.Size(840, 26)
        Me.C1MainMenu.Text = "C1MainMenu1"
        '
        'C1CommandHolder
        '
        Me.C1CommandHolder.Commands.Add(Me.mnuHelp)
        Me.C1CommandHolder.Commands.Add(Me.mnuHelp_About)
        Me.C1CommandHolder.Owner = Me
        '
        'mnuHelp
        '
        Me.mnuHelp.CommandLinks.Add(Me.C1CommandLink2)
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
        '
        'C1CommandLink2
        '
        Me.C1CommandLink2.Command = Me.mnuHelp_About
        '
        'mnuHelp_About
        '
        Me.mnuHelp_About.Name = "mnuHelp_About"
        Me.mnuHelp_About.Text = "&About"
        '
        'C1CommandLink1
        '
        Me.C1CommandLink1.Command = Me.mnuHelp
        '
        'NavigationBar_Toolbox
        '
        Me.NavigationBar_Toolbox.Controls.Add(Me.NavigationPane_SoftwarePromotion)
        Me.NavigationBar_Toolbox.Controls.Add(Me.NavigationPane_WebsitePromotion)
        Me.NavigationBar_Toolbox.Controls.Add(Me.NavigationPane_MarketingServices)
        Me.NavigationBar_Toolbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationBar_Toolbox.HeaderFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.NavigationBar_Toolbox.Location = New System.Drawing.Point(0, 0)
        Me.NavigationBar_Toolbox.Name = "NavigationBar_Toolbox"
        Me.NavigationBar_Toolbox.PaneFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NavigationBar_Toolbox.SelectedPane = Me.NavigationPane_SoftwarePromotion
        Me.NavigationBar_Toolbox.ShowPanes = 3
        Me.NavigationBar_Toolbox.Size = New System.Drawing.Size(250, 630)
        Me.NavigationBar_Toolbox.TabIndex = 0
        '
        'NavigationPane_SoftwarePromotion
        '
        Me.NavigationPane_SoftwarePromotion.Controls.Add(Me.OutlookBar_SoftwarePromotion)
        Me.NavigationPane_SoftwarePromotion.LargeImage = CType(resources.GetObject("NavigationPane_SoftwarePromotion.LargeImage"), System.Drawing.Image)
        Me.NavigationPane_SoftwarePromotion.Location = New System.Drawing.Point(1, 29)
        Me.NavigationPane_SoftwarePromotion.Name = "NavigationPane_SoftwarePromotion"
        Me.NavigationPane_SoftwarePromotion.Size = New System.Drawing.Size(248, 498)
        Me.NavigationPane_SoftwarePromotion.SmallImage = CType(resources.GetObject("NavigationPane_SoftwarePromotion.SmallImage"), System.Drawing.Image)
        Me.NavigationPane_SoftwarePromotion.TabIndex = 1
        Me.NavigationPane_SoftwarePromotion.Text = "Software Promotion"
        '
        'OutlookBar_SoftwarePromotion
        '
        Me.OutlookBar_SoftwarePromotion.BackColor = System.Drawing.SystemColors.Window
        Me.OutlookBar_SoftwarePromotion.Categories.Add(Me.OutlookBarCategory_SoftwarePromotion)
        Me.OutlookBar_SoftwarePromotion.CategoryHeight = 20
        Me.OutlookBar_SoftwarePromotion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OutlookBar_SoftwarePromotion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutlookBar_SoftwarePromotion.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.OutlookBar_SoftwarePromotion.HideCategoryHeadings = True
        Me.OutlookBar_SoftwarePromotion.ImageList = Me.ImageList
        Me.OutlookBar_SoftwarePromotion.Location = New System.Drawing.Point(0, 0)
        Me.OutlookBar_SoftwarePromotion.Name = "OutlookBar_SoftwarePromotion"
        Me.OutlookBar_SoftwarePromotion.SelectedCategory = Me.OutlookBarCategory_SoftwarePromotion
        Me.OutlookBar_SoftwarePromotion.Size = New System.Drawing.Size(248, 498)
        Me.OutlookBar_SoftwarePromotion.TabIndex = 0
        '
        'OutlookBarCategory_SoftwarePromotion
        '
        Me.OutlookBarCategory_SoftwarePromotion.Buttons.Add(Me.obcmd_SoftwarePromotion_PADFileCreation)
        Me.OutlookBarCategory_SoftwarePromotion.Buttons.Add(Me.obcmd_SoftwarePromotion_PADFileValidation)
        Me.OutlookBarCategory_SoftwarePromotion.Buttons.Add(Me.obcmd_SoftwarePromotion_SoftwareSubmission)
        Me.OutlookBarCategory_SoftwarePromotion.HighlightType = OutlookBar.ButtonHighlightType.BorderWithGradient
        Me.OutlookBarCategory_SoftwarePromotion.Text = ""
        '
        'obcmd_SoftwarePromotion_PADFileCreation
        '
        Me.obcmd_SoftwarePromotion_PADFileCreation.ImageIndex = 0
        Me.obcmd_SoftwarePromotion_PADFileCreation.Tag = Nothing
        Me.obcmd_SoftwarePromotion_PADFileCreation.Text = "PAD file creation"
        '
        'obcmd_SoftwarePromotion_PADFileValidation
        '
        Me.obcmd_SoftwarePromotion_PADFileValidation.ImageIndex = 1
        Me.obcmd_SoftwarePromotion_PADFileValidation.Tag = Nothing
        Me.obcmd_SoftwarePromotion_PADFileValidation.Text = "PAD file validation"
        '
        'obcmd_SoftwarePromotion_SoftwareSubmission
        '
        Me.obcmd_SoftwarePromotion_SoftwareSubmission.ImageIndex = 2
        Me.obcmd_SoftwarePromotion_SoftwareSubmission.Tag = Nothing
        Me.obcmd_SoftwarePromotion_SoftwareSubmission.Text = "Software submission"
        '
        'ImageList
        '
        Me.ImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ImageList.ImageSize = New System.Drawing.Size(64, 64)
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'NavigationPane_WebsitePromotion
        '
        Me.NavigationPane_WebsitePromotion.Controls.Add(Me.OutlookBar_WebsitePromotion)
        Me.NavigationPane_WebsitePromotion.LargeImage = CType(resources.GetObject("NavigationPane_WebsitePromotion.LargeImage"), System.Drawing.Image)
        Me.NavigationPane_WebsitePromotion.Location = New System.Drawing.Point(1, 29)
        Me.NavigationPane_WebsitePromotion.Name = "NavigationPane_WebsitePromotion"
        Me.NavigationPane_WebsitePromotion.Size = New System.Drawing.Size(248, 498)
        Me.NavigationPane_WebsitePromotion.SmallImage = CType(resources.GetObject("NavigationPane_WebsitePromotion.SmallImage"), System.Drawing.Image)
        Me.NavigationPane_WebsitePromotion.TabIndex = 2
        Me.NavigationPane_WebsitePromotion.Text = "Website Promotion"
        '
        'OutlookBar_WebsitePromotion
        '
        Me.OutlookBar_WebsitePromotion.BackColor = System.Drawing.SystemColors.Window
        Me.OutlookBar_WebsitePromotion.Categories.Add(Me.OutlookBarCategory_WebsitePromotion)
        Me.OutlookBar_WebsitePromotion.CategoryHeight = 20
        Me.OutlookBar_WebsitePromotion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OutlookBar_WebsitePromotion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutlookBar_WebsitePromotion.HideCategoryHeadings = True
        Me.OutlookBar_WebsitePromotion.ImageList = Me.ImageList
        Me.OutlookBar_WebsitePromotion.Location = New System.Drawing.Point(0, 0)
        Me.OutlookBar_WebsitePromotion.Name = "OutlookBar_WebsitePromotion"
        Me.OutlookBar_WebsitePromotion.SelectedCategory = Me.OutlookBarCategory_WebsitePromotion
        Me.OutlookBar_WebsitePromotion.Size = New System.Drawing.Size(248, 498)
        Me.OutlookBar_WebsitePromotion.TabIndex = 1
        '
        'OutlookBarCategory_WebsitePromotion
        '
        Me.OutlookBarCategory_WebsitePromotion.Buttons.Add(Me.obcmd_WebsitePromotion_SearchEnginesSubmission)
        Me.OutlookBarCategory_WebsitePromotion.Buttons.Add(Me.obcmd_WebsitePromotion_SearchEnginesOptimization)
        Me.OutlookBarCategory_WebsitePromotion.Buttons.Add(Me.obcmd_WebsitePromotion_Tracking)
        Me.OutlookBarCategory_WebsitePromotion.Buttons.Add(Me.obcmd_WebsitePromotion_Advertising)
        Me.OutlookBarCategory_WebsitePromotion.HighlightType = OutlookBar.ButtonHighlightType.BorderWithGradient
        Me.OutlookBarCategory_WebsitePromotion.Text = ""
        '
        'obcmd_WebsitePromotion_SearchEnginesSubmission
        '
        Me.obcmd_WebsitePromotion_SearchEnginesSubmission.ImageIndex = 6
        Me.obcmd_WebsitePromotion_SearchEnginesSubmission.Tag = Nothing
        Me.obcmd_WebsitePromotion_SearchEnginesSubmission.Text = "Search engines submission"
        '
        'obcmd_WebsitePromotion_SearchEnginesOptimization
        '
        Me.obcmd_WebsitePromotion_SearchEnginesOptimization.ImageIndex = 4
        Me.obcmd_WebsitePromotion_SearchEnginesOptimization.Tag = Nothing
        Me.obcmd_WebsitePromotion_SearchEnginesOptimization.Text = "Search engines optimization"
        '
        'obcmd_WebsitePromotion_Tracking
        '
        Me.obcmd_WebsitePromotion_Tracking.ImageIndex = 3
        Me.obcmd_WebsitePromotion_Tracking.Tag = Nothing
        Me.obcmd_WebsitePromotion_Tracking.Text = "Tracking"
        '
        'obcmd_WebsitePromotion_Advertising
        '
        Me.obcmd_WebsitePromotion_Advertising.ImageIndex = 5
        Me.obcmd_WebsitePromotion_Advertising.Tag = Nothing
        Me.obcmd_WebsitePromotion_Advertising.Text = "Advertising"
        '
        'NavigationPane_MarketingServices
        '
        Me.NavigationPane_MarketingServices.Controls.Add(Me.OutlookBar_MarketingServices)
        Me.NavigationPane_MarketingServices.LargeImage = CType(resources.GetObject("NavigationPane_MarketingServices.LargeImage"), System.Drawing.Image)
        Me.NavigationPane_MarketingServices.Location = New System.Drawing.Point(1, 29)
        Me.NavigationPane_MarketingServices.Name = "NavigationPane_MarketingServices"
        Me.NavigationPane_MarketingServices.Size = New System.Drawing.Size(248, 498)
        Me.NavigationPane_MarketingServices.SmallImage = CType(resources.GetObject("NavigationPane_MarketingServices.SmallImage"), System.Drawing.Image)
        Me.NavigationPane_MarketingServices.TabIndex = 3
        Me.NavigationPane_MarketingServices.Text = "Marketing Services"
        '
        'OutlookBar_MarketingServices
        '
        Me.OutlookBar_MarketingServices.BackColor = System.Drawing.SystemColors.Window
        Me.OutlookBar_MarketingServices.Categories.Add(Me.OutlookBarCategory_MarketingServices)
        Me.OutlookBar_MarketingServices.CategoryHeight = 20
        Me.OutlookBar_MarketingServices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OutlookBar_MarketingServices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutlookBar_MarketingServices.HideCategoryHeadings = True
        Me.OutlookBar_MarketingServices.ImageList = Me.ImageList
        Me.OutlookBar_MarketingServices.Location = New System.Drawing.Point(0, 0)
        Me.OutlookBar_MarketingServices.Name = "OutlookBar_MarketingServices"
        Me.OutlookBar_MarketingServices.SelectedCategory = Me.OutlookBarCategory_MarketingServices
        Me.OutlookBar_MarketingServices.Size = New System.Drawing.Size(248, 498)
        Me.OutlookBar_MarketingServices.TabIndex = 1
        '
        'OutlookBarCategory_MarketingServices
        '
        Me.OutlookBarCategory_MarketingServices.Buttons.Add(Me.obcmd_MarketingServices_SoftwarePromotionServices)
        Me.OutlookBarCategory_MarketingServices.Buttons.Add(Me.obcmd_MarketingServices_WebsitePromotionServices)
        Me.OutlookBarCategory_MarketingServices.Buttons.Add(Me.obcmd_MarketingServices_HostingServices)
        Me.OutlookBarCategory_MarketingServices.Buttons.Add(Me.obcmd_MarketingServices_SoftwareRegistrationServices)
        Me.OutlookBarCategory_MarketingServices.Buttons.Add(Me.obcmd_MarketingServices_WebsiteTemplates)
        Me.OutlookBarCategory_MarketingServices.HighlightType = OutlookBar.ButtonHighlightType.BorderWithGradient
        Me.OutlookBarCategory_MarketingServices.Text = ""
        '
        'obcmd_MarketingServices_SoftwarePromotionServices
        '
        Me.obcmd_MarketingServices_SoftwarePromotionServices.ImageIndex = 2
        Me.obcmd_MarketingServices_SoftwarePromotionServices.Tag = Nothing
        Me.obcmd_MarketingServices_SoftwarePromotionServices.Text = "Software Promotion Services"
        '
        'obcmd_MarketingServices_WebsitePromotionServices
        '
        Me.obcmd_MarketingServices_WebsitePromotionServices.ImageIndex = 6
        Me.obcmd_MarketingServices_WebsitePromotionServices.Tag = Nothing
        Me.obcmd_MarketingServices_WebsitePromotionServices.Text = "Website Promotion Services"
        '
        'obcmd_MarketingServices_HostingServices
        '
        Me.obcmd_MarketingServices_HostingServices.ImageIndex = 8
        Me.obcmd_MarketingServices_HostingServices.Tag = Nothing
        Me.obcmd_MarketingServices_HostingServices.Text = "Hosting Services"
        '
        'obcmd_MarketingServices_SoftwareRegistrationServices
        '
        Me.obcmd_MarketingServices_SoftwareRegistrationServices.ImageIndex = 9
        Me.obcmd_MarketingServices_SoftwareRegistrationServices.Tag = Nothing
        Me.obcmd_MarketingServices_SoftwareRegistrationServices.Text = "Software Registration Services"
        '
        'obcmd_MarketingServices_WebsiteTemplates
        '
        Me.obcmd_MarketingServices_WebsiteTemplates.ImageIndex = 7
        Me.obcmd_MarketingServices_WebsiteTemplates.Tag = Nothing
        Me.obcmd_MarketingServices_WebsiteTemplates.Text = "Website Templates"
        '
        'SandDockManager
        '
        Me.SandDockManager.DockingManager = TD.SandDock.DockingManager.Whidbey
        Me.SandDockManager.OwnerForm = Me
        '
        'leftSandDock
        '
        Me.leftSandDock.Controls.Add(Me.DockControl_Toolbox)
        Me.leftSandDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.leftSandDock.Guid = New System.Guid("15fc867d-951c-435f-9939-56fa18943962")
        Me.leftSandDock.LayoutSystem = New TD.SandDock.SplitLayoutSystem(250, 400, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.ControlLayoutSystem(250, 677, New TD.SandDock.DockControl() {Me.DockControl_Toolbox}, Me.DockControl_Toolbox)})
        Me.leftSandDock.Location = New System.Drawing.Point(0, 26)
        Me.leftSandDock.Manager = Me.SandDockManager
        Me.leftSandDock.Name = "leftSandDock"
        Me.leftSandDock.Size = New System.Drawing.Size(254, 677)
        Me.leftSandDock.TabIndex = 7
        '
        'DockControl_Toolbox
        '
        Me.DockControl_Toolbox.Controls.Add(Me.NavigationBar_Toolbox)
        Me.DockControl_Toolbox.Guid = New System.Guid("6b33a208-5a25-4a0b-86e5-fcc18a319cb9")
        Me.DockControl_Toolbox.Location = New System.Drawing.Point(0, 22)
        Me.DockControl_Toolbox.Name = "DockControl_Toolbox"
        Me.DockControl_Toolbox.Size = New System.Drawing.Size(250, 630)
        Me.DockControl_Toolbox.TabIndex = 0
        Me.DockControl_Toolbox.Text = "Toolbox"
        '
        'rightSandDock
        '
        Me.rightSandDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.rightSandDock.Guid = New System.Guid("80680cdb-4d01-4e35-a379-d2a4bc117e55")
        Me.rightSandDock.LayoutSystem = New TD.SandDock.SplitLayoutSystem(250, 400)
        Me.rightSandDock.Location = New System.Drawing.Point(840, 26)
        Me.rightSandDock.Manager = Me.SandDockManager
        Me.rightSandDock.Name = "rightSandDock"
        Me.rightSandDock.Size = New System.Drawing.Size(0, 677)
        Me.rightSandDock.TabIndex = 8
        '
        'bottomSandDock
        '
        Me.bottomSandDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomSandDock.Guid = New System.Guid("451486a1-25a6-436c-9a1b-ece52c788c51")
        Me.bottomSandDock.LayoutSystem = New TD.SandDock.SplitLayoutSystem(250, 400)
        Me.bottomSandDock.Location = New System.Drawing.Point(0, 703)
        Me.bottomSandDock.Manager = Me.SandDockManager
        Me.bottomSandDock.Name = "bottomSandDock"
        Me.bottomSandDock.Size = New System.Drawing.Size(840, 0)
        Me.bottomSandDock.TabIndex = 9
        '
        'topSandDock
        '
        Me.topSandDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.topSandDock.Guid = New System.Guid("04e06173-171f-465d-afca-f3e9358a40ca")
        Me.topSandDock.LayoutSystem = New TD.SandDock.SplitLayoutSystem(250, 400)
        Me.topSandDock.Location = New System.Drawing.Point(0, 26)
        Me.topSandDock.Manager = Me.SandDockManager
        Me.topSandDock.Name = "topSandDock"
        Me.topSandDock.Size = New System.Drawing.Size(840, 0)
        Me.topSandDock.TabIndex = 10
        '
        'DocumentContainer
        '
        Me.DocumentContainer.Controls.Add(Me.DockControl1)
        Me.DocumentContainer.DockingManager = TD.SandDock.DockingManager.Whidbey
        Me.DocumentContainer.Guid = New System.Guid("fdb259b7-c537-4aae-91db-461e353dd642")
        Me.DocumentContainer.LayoutSystem = New TD.SandDock.SplitLayoutSystem(250, 400, System.Windows.Forms.Orientation.Horizontal, New TD.SandDock.LayoutSystemBase() {New TD.SandDock.DocumentLayoutSystem(584, 675, New TD.SandDock.DockControl() {Me.DockControl1}, Me.DockControl1)})
        Me.DocumentContainer.Location = New System.Drawing.Point(254, 26)
        Me.DocumentContainer.Manager = Nothing
        Me.DocumentContainer.Name = "DocumentContainer"
        Me.DocumentContainer.Size = New System.Drawing.Size(586, 677)
        Me.DocumentContainer.TabIndex = 11
        '
        'DockControl1
        '
        Me.DockControl1.Controls.Add(Me.MyWebBrowser)
        Me.DockControl1.Guid = New System.Guid("c12d4dbb-24ab-4227-bb97-0502c04ecc9b")
        Me.DockControl1.Location = New System.Drawing.Point(3, 25)
        Me.DockControl1.Name = "DockControl1"
        Me.DockControl1.Size = New System.Drawing.Size(580, 649)
        Me.DockControl1.TabIndex = 0
        Me.DockControl1.Text = "Welcome page"
        '
        'MyWebBrowser
        '
        Me.MyWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.MyWebBrowser.Name = "MyWebBrowser"
        Me.MyWebBrowser.Size = New System.Drawing.Size(580, 649)
        Me.MyWebBrowser.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(840, 703)
        Me.Controls.Add(Me.DocumentContainer)
        Me.Controls.Add(Me.leftSandDock)
        Me.Controls.Add(Me.rightSandDock)
        Me.Controls.Add(Me.bottomSandDock)
        Me.Controls.Add(Me.topSandDock)
        Me.Controls.Add(Me.C1MainMenu)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Software Promotion Toolkit 7.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.C1CommandHolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationBar_Toolbox.ResumeLayout(False)
        Me.NavigationPane_SoftwarePromotion.ResumeLayout(False)
        Me.NavigationPane_WebsitePromotion.ResumeLayout(False)
        Me.NavigationPane_MarketingServices.ResumeLayout(False)
        Me.leftSandDock.ResumeLayout(False)
        Me.DockControl_Toolbox.ResumeLayout(False)
        Me.DocumentContainer.ResumeLayout(False)
        Me.DockControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
