Partial Class PADSubmitter
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents pnlFreeSubmission As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbSubmissionType_Free As System.Windows.Forms.RadioButton
    Friend WithEvents rbSubmissionType_Advanced As System.Windows.Forms.RadioButton
    Friend WithEvents lnkLearnMore As System.Windows.Forms.LinkLabel
    Friend WithEvents gbDescription As System.Windows.Forms.GroupBox
    Friend WithEvents AxWebBrowser As AxSHDocVw.AxWebBrowser
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents UltraTree As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents cbCategories As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdSubmit As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdProceed As System.Windows.Forms.Button
    Friend WithEvents ReportTimer As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PADSubmitter))
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Me.gbDescription = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lnkLearnMore = New System.Windows.Forms.LinkLabel
        Me.cmdProceed = New System.Windows.Forms.Button
        Me.rbSubmissionType_Advanced = New System.Windows.Forms.RadioButton
        Me.rbSubmissionType_Free = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlFreeSubmission = New System.Windows.Forms.Panel
        Me.UltraTree = New Infragistics.Win.UltraWinTree.UltraTree
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdSubmit = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbCategories = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.AxWebBrowser = New AxSHDocVw.AxWebBrowser
        Me.ReportTimer = New System.Windows.Forms.Timer(Me.components)
        Me.gbDescription.SuspendLayout()
        Me.pnlFreeSubmission.SuspendLayout()
        CType(Me.UltraTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxWebBrowser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbDescription
        '
        Me.gbDescription.Controls.Add(Me.Label4)
        Me.gbDescription.Controls.Add(Me.lnkLearnMore)
        Me.gbDescription.Controls.Add(Me.cmdProceed)
        Me.gbDescription.Controls.Add(Me.rbSubmissionType_Advanced)
        Me.gbDescription.Controls.Add(Me.rbSubmissionType_Free)
        Me.gbDescription.Controls.Add(Me.Label3)
        Me.gbDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDescription.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbDescription.Location = New System.Drawing.Point(0, 0)
        Me.gbDescription.Name = "gbDescription"
        Me.gbDescription.Size = New System.Drawing.Size(648, 208)
        Me.gbDescription.TabIndex = 4
        Me.gbDescription.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(632, 48)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "After you created and validated your PAD file, it is time to distribute it to dow" & _
        "nload archives. Doing it by hand is a time consuming and error prone process. We" & _
        " prepared a set of tools to do this part of job for you."
        '
        'lnkLearnMore
        '
        Me.lnkLearnMore.Location = New System.Drawing.Point(48, 144)
        Me.lnkLearnMore.Name = "lnkLearnMore"
        Me.lnkLearnMore.Size = New System.Drawing.Size(592, 16)
        Me.lnkLearnMore.TabIndex = 7
        Me.lnkLearnMore.TabStop = True
        Me.lnkLearnMore.Text = "learn more..."
        '
        'cmdProceed
        '
        Me.cmdProceed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdProceed.Location = New System.Drawing.Point(544, 176)
        Me.cmdProceed.Name = "cmdProceed"
        Me.cmdProceed.Size = New System.Drawing.Size(88, 24)
        Me.cmdProceed.TabIndex = 6
        Me.cmdProceed.Text = "Proceed"
        '
        'rbSubmissionType_Advanced
        '
        Me.rbSubmissionType_Advanced.Checked = True
        Me.rbSubmissionType_Advanced.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbSubmissionType_Advanced.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.rbSubmissionType_Advanced.Location = New System.Drawing.Point(24, 120)
        Me.rbSubmissionType_Advanced.Name = "rbSubmissionType_Advanced"
        Me.rbSubmissionType_Advanced.Size = New System.Drawing.Size(616, 24)
        Me.rbSubmissionType_Advanced.TabIndex = 5
        Me.rbSubmissionType_Advanced.TabStop = True
        Me.rbSubmissionType_Advanced.Text = " Advanced software promotion with submission to 600+ download archives - from $4" & _
        "9.90"
        '
        'rbSubmissionType_Free
        '
        Me.rbSubmissionType_Free.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbSubmissionType_Free.Location = New System.Drawing.Point(24, 96)
        Me.rbSubmissionType_Free.Name = "rbSubmissionType_Free"
        Me.rbSubmissionType_Free.Size = New System.Drawing.Size(336, 24)
        Me.rbSubmissionType_Free.TabIndex = 4
        Me.rbSubmissionType_Free.Text = " Simple submission to 20 download archives (FREE)"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(624, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Please choose the submission type:"
        '
        'pnlFreeSubmission
        '
        Me.pnlFreeSubmission.Controls.Add(Me.UltraTree)
        Me.pnlFreeSubmission.Controls.Add(Me.Panel1)
        Me.pnlFreeSubmission.Controls.Add(Me.GroupBox1)
        Me.pnlFreeSubmission.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFreeSubmission.Location = New System.Drawing.Point(0, 280)
        Me.pnlFreeSubmission.Name = "pnlFreeSubmission"
        Me.pnlFreeSubmission.Size = New System.Drawing.Size(648, 264)
        Me.pnlFreeSubmission.TabIndex = 5
        Me.pnlFreeSubmission.Visible = False
        '
        'UltraTree
        '
        Me.UltraTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree.FlatMode = True
        Me.UltraTree.Location = New System.Drawing.Point(0, 160)
        Me.UltraTree.Name = "UltraTree"
        Me.UltraTree.NodeConnectorStyle = CType(5, Infragistics.Win.UltraWinTree.NodeConnectorStyle)
        UltraTreeNode1.Text = "PAD download sites"
        Me.UltraTree.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1})
        override1.NodeStyle = CType(1, Infragistics.Win.UltraWinTree.NodeStyle)
        override1.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[False]
        override1.Sort = CType(1, Infragistics.Win.UltraWinTree.SortType)
        Me.UltraTree.Override = override1
        Me.UltraTree.ShowLines = False
        Me.UltraTree.Size = New System.Drawing.Size(648, 64)
        Me.UltraTree.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.cmdSubmit)
        Me.Panel1.Controls.Add(Me.cmdBack)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 224)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(648, 40)
        Me.Panel1.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(95, 35)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'cmdSubmit
        '
        Me.cmdSubmit.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.cmdSubmit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSubmit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdSubmit.Location = New System.Drawing.Point(552, 8)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(88, 24)
        Me.cmdSubmit.TabIndex = 8
        Me.cmdSubmit.Text = "Submit"
        '
        'cmdBack
        '
        Me.cmdBack.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.cmdBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdBack.Location = New System.Drawing.Point(456, 8)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(88, 24)
        Me.cmdBack.TabIndex = 7
        Me.cmdBack.Text = "<< Back"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cbCategories)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtURL)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(648, 160)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Free PAD submission to 20 download archives"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(624, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Select the PAD download sites to submit to from the list below:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label5.Location = New System.Drawing.Point(8, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Select category:"
        '
        'cbCategories
        '
        Me.cbCategories.ItemHeight = 16
        Me.cbCategories.Location = New System.Drawing.Point(112, 96)
        Me.cbCategories.Name = "cbCategories"
        Me.cbCategories.Size = New System.Drawing.Size(424, 24)
        Me.cbCategories.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(624, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "example: http://www.myserver.com/pad/mypad.xml"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(624, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter the URL to your PAD file below to submit it to 20 download archives for fre" & _
        "e:"
        '
        'txtURL
        '
        Me.txtURL.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtURL.Location = New System.Drawing.Point(8, 64)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(528, 24)
        Me.txtURL.TabIndex = 0
        Me.txtURL.Text = ""
        '
        'AxWebBrowser
        '
        Me.AxWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWebBrowser.Enabled = True
        Me.AxWebBrowser.Location = New System.Drawing.Point(0, 208)
        Me.AxWebBrowser.OcxState = CType(resources.GetObject("AxWebBrowser.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebBrowser.Size = New System.Drawing.Size(648, 72)
        Me.AxWebBrowser.TabIndex = 7
        Me.AxWebBrowser.Visible = False
        '
        'ReportTimer
        '
        Me.ReportTimer.Enabled = True
        Me.ReportTimer.Interval = 1000
        '
        'PADSubmitter
        '
        Me.Controls.Add(Me.AxWebBrowser)
        Me.Controls.Add(Me.pnlFreeSubmission)
        Me.Controls.Add(Me.gbDescription)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Name = "PADSubmitter"
        Me.Size = New System.Drawing.Size(648, 544)
        Me.gbDescription.ResumeLayout(False)
        Me.pnlFreeSubmission.ResumeLayout(False)
        CType(Me.UltraTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AxWebBrowser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
