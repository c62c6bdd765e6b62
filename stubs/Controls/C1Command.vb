' Stand-in for the C1.Win.C1Command menu library: the members that frmMain calls. C1MainMenu is
' the form's menu bar, made from its command links when it is shown; a C1CommandMenu's links form
' its drop-down, and choosing an item raises that command's Click.
Imports System.Collections.Generic
Imports System.ComponentModel

Namespace C1.Win.C1Command

    Public Class ClickEventArgs
        Inherits EventArgs
    End Class

    Public Class C1Command
        Public Event Click(ByVal sender As Object, ByVal e As ClickEventArgs)

        Public Property Name As String
        Public Property Text As String

        Friend Sub PerformClick()
            RaiseEvent Click(Me, New ClickEventArgs)
        End Sub
    End Class

    Public Class C1CommandMenu
        Inherits C1Command

        Public ReadOnly Property CommandLinks As New List(Of C1CommandLink)
    End Class

    Public Class C1CommandLink
        Public Property Command As C1Command
    End Class

    Public Class C1CommandHolder
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Commands As New List(Of C1Command)
        Public Property Owner As Form

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1MainMenu
        Inherits MenuStrip

        Public ReadOnly Property CommandLinks As New List(Of C1CommandLink)
        Public Property CommandHolder As C1CommandHolder

        ''' <summary>
        ''' The menu items are built once, when the bar is first created, so links added afterwards
        ''' or later changes to a command's Text don't show, unlike C1's main menu, which follows
        ''' its links.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each link As C1CommandLink In CommandLinks
                Me.Items.Add(MenuItem(link.Command))
            Next
        End Sub

        Private Shared Function MenuItem(ByVal command As C1Command) As ToolStripMenuItem
            Dim item As New ToolStripMenuItem(command.Text)
            Dim menu As C1CommandMenu = TryCast(command, C1CommandMenu)
            If menu Is Nothing Then
                AddHandler item.Click, Sub() command.PerformClick()
            Else
                For Each link As C1CommandLink In menu.CommandLinks
                    item.DropDownItems.Add(MenuItem(link.Command))
                Next
            End If
            Return item
        End Function
    End Class

End Namespace
