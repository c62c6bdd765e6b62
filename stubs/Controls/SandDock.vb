' Stand-in for the TD.SandDock docking library: the members that frmMain calls. A DockContainer
' shows its DockControls as tabs; the DocumentContainer fills the rest of the form. The layout
' systems only take the designer's arguments: nothing here floats, splits or moves.
Imports System.ComponentModel

Namespace TD.SandDock

    Public Enum DockingManager
        Whidbey
    End Enum

    Public Class SandDockManager
        Inherits Component

        Public Property DockingManager As DockingManager
        Public Property OwnerForm As Form
    End Class

    Public Class LayoutSystemBase
    End Class

    Public Class SplitLayoutSystem
        Inherits LayoutSystemBase

        Public Sub New(ByVal width As Integer, ByVal height As Integer)
        End Sub

        Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal orientation As Orientation, ByVal layoutSystems() As LayoutSystemBase)
        End Sub
    End Class

    Public Class ControlLayoutSystem
        Inherits LayoutSystemBase

        Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal controls() As DockControl, ByVal selectedControl As DockControl)
        End Sub
    End Class

    Public Class DocumentLayoutSystem
        Inherits ControlLayoutSystem

        Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal controls() As DockControl, ByVal selectedControl As DockControl)
            MyBase.New(width, height, controls, selectedControl)
        End Sub
    End Class

    ''' <summary>A window that a container shows as one tab, titled by Text.</summary>
    Public Class DockControl
        Inherits TabPage

        Public Sub New()
        End Sub

        Public Sub New(ByVal control As Control, ByVal text As String)
            Me.Text = text
            control.Dock = DockStyle.Fill
            Me.Controls.Add(control)
        End Sub

        Public Property Guid As Guid
    End Class

    Public Class DockContainer
        Inherits TabControl

        Public Property Guid As Guid
        Public Property LayoutSystem As LayoutSystemBase
        Public Property Manager As SandDockManager
    End Class

    ''' <summary>Holds the open documents as tabs in the form's remaining area.</summary>
    Public Class DocumentContainer
        Inherits DockContainer

        Public Sub New()
            Me.Dock = DockStyle.Fill
        End Sub

        Public Property DockingManager As DockingManager

        Public ReadOnly Property Documents As DockControl()
            Get
                Return Me.TabPages.OfType(Of DockControl)().ToArray()
            End Get
        End Property

        Public Sub AddDocument(ByVal control As DockControl)
            Me.TabPages.Add(control)
        End Sub

        Public Property ActiveDocument As DockControl
            Get
                Return TryCast(Me.SelectedTab, DockControl)
            End Get
            Set(ByVal value As DockControl)
                Me.SelectedTab = value
            End Set
        End Property
    End Class

End Namespace
