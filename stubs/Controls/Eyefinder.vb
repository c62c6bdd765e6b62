' Stand-in for the TD.Eyefinder navigation bar: the members that frmMain calls. The bar shows
' one pane at a time under a header with its title; a button for each pane below selects it.

Namespace TD.Eyefinder

    Public Class NavigationBar
        Inherits Panel

        Private ReadOnly m_Header As New Label
        Private m_SelectedPane As NavigationPane
        Private m_PaneFont As Font

        Public Sub New()
            m_Header.Dock = DockStyle.Top
            m_Header.Height = 28
            m_Header.TextAlign = ContentAlignment.MiddleLeft
            Me.Controls.Add(m_Header)
        End Sub

        Public Property ShowPanes As Integer

        Public Property HeaderFont As Font
            Get
                Return m_Header.Font
            End Get
            Set(ByVal value As Font)
                m_Header.Font = value
            End Set
        End Property

        Public Property PaneFont As Font
            Get
                Return m_PaneFont
            End Get
            Set(ByVal value As Font)
                m_PaneFont = value
                For Each pane As NavigationPane In Me.Controls.OfType(Of NavigationPane)()
                    pane.Button.Font = value
                Next
            End Set
        End Property

        Public Property SelectedPane As NavigationPane
            Get
                Return m_SelectedPane
            End Get
            Set(ByVal value As NavigationPane)
                m_SelectedPane = value
                For Each pane As NavigationPane In Me.Controls.OfType(Of NavigationPane)()
                    pane.Visible = pane Is value
                Next
                Me.PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim pane As NavigationPane = TryCast(e.Control, NavigationPane)
            If pane Is Nothing Then Exit Sub
            ' The pane buttons stack at the bottom in the order the panes came; the panes stay in
            ' front, so that the one shown fills what the header and the buttons leave.
            AddHandler pane.Button.Click, Sub() Me.SelectedPane = pane
            Me.Controls.Add(pane.Button)
            pane.BringToFront()
            pane.Visible = pane Is m_SelectedPane
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            m_Header.Text = If(m_SelectedPane Is Nothing, "", m_SelectedPane.Text)
            MyBase.OnLayout(e)
        End Sub
    End Class

    Public Class NavigationPane
        Inherits Panel

        Friend ReadOnly Button As New Button

        Public Sub New()
            Me.Dock = DockStyle.Fill
            Button.Dock = DockStyle.Bottom
            Button.Height = 32
            Button.TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property LargeImage As Image
        Public Property SmallImage As Image

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Button.Text = Me.Text
        End Sub
    End Class

End Namespace
