' Stand-in for the Infragistics.Win.UltraWinTree tree control: the members that PADSubmitter
' calls. Each node shows a check box with three states; clicking the box toggles it, and any change
' of state raises AfterCheck unless the events are turned off.
Imports System.ComponentModel

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTree

    Public Enum NodeConnectorStyle
        None
    End Enum

    Public Enum NodeStyle
        Standard
        CheckBox
    End Enum

    Public Enum SortType
        None
        Ascending
    End Enum

    Public Class Override
        Public Property NodeStyle As NodeStyle
        Public Property ReserveImageSpace As Infragistics.Win.DefaultableBoolean
        Public Property Sort As SortType
    End Class

    Public Class TreeEventManager
        Public Property AllEventsEnabled As Boolean = True
    End Class

    Public Class NodeEventArgs
        Inherits EventArgs

        Public ReadOnly TreeNode As UltraTreeNode

        Public Sub New(ByVal node As UltraTreeNode)
            Me.TreeNode = node
        End Sub
    End Class

    Public Class UltraTreeNodesCollection
        Implements IEnumerable

        Private ReadOnly m_Nodes As TreeNodeCollection

        Friend Sub New(ByVal nodes As TreeNodeCollection)
            m_Nodes = nodes
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraTreeNode
            Get
                Return CType(m_Nodes(index), UltraTreeNode)
            End Get
        End Property

        Public Sub AddRange(ByVal nodes() As UltraTreeNode)
            m_Nodes.AddRange(nodes)
        End Sub

        Public Function Add(ByVal key As String, ByVal text As String) As UltraTreeNode
            Dim node As New UltraTreeNode
            node.Name = key
            node.Text = text
            m_Nodes.Add(node)
            Return node
        End Function

        Public Sub Clear()
            m_Nodes.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Nodes.GetEnumerator()
        End Function
    End Class

    Public Class UltraTreeNode
        Inherits TreeNode

        Private m_CheckedState As CheckState = CheckState.Unchecked

        Public Sub New()
            Me.ImageIndex = m_CheckedState
            Me.SelectedImageIndex = m_CheckedState
        End Sub

        Public Shadows ReadOnly Property Nodes As UltraTreeNodesCollection
            Get
                Return New UltraTreeNodesCollection(MyBase.Nodes)
            End Get
        End Property

        ''' <summary>The glyph shown is the image of that index: unchecked, checked, indeterminate.</summary>
        Public Property CheckedState As CheckState
            Get
                Return m_CheckedState
            End Get
            Set(ByVal value As CheckState)
                If value = m_CheckedState Then Exit Property
                m_CheckedState = value
                Me.ImageIndex = value
                Me.SelectedImageIndex = value
                Dim tree As UltraTree = TryCast(Me.TreeView, UltraTree)
                If tree IsNot Nothing Then tree.RaiseAfterCheck(Me)
            End Set
        End Property
    End Class

    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        Public Shadows Event AfterCheck(ByVal sender As Object, ByVal e As NodeEventArgs)

        Private m_Override As Override

        ''' <summary>
        ''' Every node gets a check-box glyph whatever Override.NodeStyle says, unlike Infragistics,
        ''' where only the CheckBox node style draws one.
        ''' </summary>
        Public Sub New()
            Me.ImageList = New ImageList
            For Each state As ButtonState In {ButtonState.Normal, ButtonState.Checked, ButtonState.Checked Or ButtonState.Inactive}
                Dim glyph As New Bitmap(16, 16)
                Using g As Graphics = Graphics.FromImage(glyph)
                    ControlPaint.DrawCheckBox(g, 1, 1, 14, 14, state)
                End Using
                Me.ImageList.Images.Add(glyph)
            Next
        End Sub

        Public Shadows ReadOnly Property Nodes As UltraTreeNodesCollection
            Get
                Return New UltraTreeNodesCollection(MyBase.Nodes)
            End Get
        End Property

        Public ReadOnly Property EventManager As New TreeEventManager
        Public Property FlatMode As Boolean
        ''' <summary>
        ''' NodeConnectorStyle and FlatMode are only stored: the TreeView still draws its default
        ''' connecting lines, unlike Infragistics, where None hides them.
        ''' </summary>
        Public Property NodeConnectorStyle As NodeConnectorStyle

        Public Property Override As Override
            Get
                Return m_Override
            End Get
            Set(ByVal value As Override)
                m_Override = value
                Me.Sorted = value.Sort = SortType.Ascending
            End Set
        End Property

        Friend Sub RaiseAfterCheck(ByVal node As UltraTreeNode)
            ' AllEventsEnabled holds back only AfterCheck here, and the TreeView's own events
            ' still fire, unlike Infragistics, where turning it off silences all the tree's
            ' events.
            If EventManager.AllEventsEnabled Then RaiseEvent AfterCheck(Me, New NodeEventArgs(node))
        End Sub

        ''' <summary>A click on a node's check box, just left of its text, ticks it or clears it.</summary>
        Protected Overrides Sub OnNodeMouseClick(ByVal e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseClick(e)
            Dim node As UltraTreeNode = TryCast(e.Node, UltraTreeNode)
            If node IsNot Nothing AndAlso e.X < node.Bounds.Left AndAlso e.X >= node.Bounds.Left - 20 Then
                node.CheckedState = If(node.CheckedState = CheckState.Checked, CheckState.Unchecked, CheckState.Checked)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
