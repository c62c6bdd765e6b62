' Stand-in for the OutlookBar toolbox control: the members that frmMain calls. The bar shows the
' buttons of its selected category, one under another, and raises ButtonClick for the one clicked.
' The designer fills a category after selecting it, so the buttons are made when the bar is shown.
Imports System.Collections.Generic

Namespace OutlookBar

    Public Enum ButtonHighlightType
        BorderWithGradient
    End Enum

    Public Class OutlookBarButton
        Public Property Text As String
        Public Property ImageIndex As Integer = -1
        Public Property Tag As Object
    End Class

    Public Class OutlookBarCategory
        Public ReadOnly Property Buttons As New List(Of OutlookBarButton)
        Public Property HighlightType As ButtonHighlightType
        Public Property Text As String
    End Class

    Public Class OutlookBarButtonClickEventArgs
        Inherits EventArgs

        Public ReadOnly Button As OutlookBarButton

        Public Sub New(ByVal button As OutlookBarButton)
            Me.Button = button
        End Sub
    End Class

    Public Class OutlookBar
        Inherits Panel

        Public Event ButtonClick(ByVal sender As Object, ByVal e As OutlookBarButtonClickEventArgs)

        Public ReadOnly Property Categories As New List(Of OutlookBarCategory)
        Public Property SelectedCategory As OutlookBarCategory
        Public Property CategoryHeight As Integer
        Public Property HideCategoryHeadings As Boolean
        Public Property ImageList As ImageList

        Public Sub New()
            Me.AutoScroll = True
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If SelectedCategory Is Nothing Then Exit Sub
            ' Docked to the top, the last one added goes highest: so they are added from the last.
            For index As Integer = SelectedCategory.Buttons.Count - 1 To 0 Step -1
                Dim button As OutlookBarButton = SelectedCategory.Buttons(index)
                Dim view As New Button
                view.Text = button.Text
                view.Dock = DockStyle.Top
                view.FlatStyle = FlatStyle.Flat
                view.Height = 36
                If ImageList IsNot Nothing AndAlso button.ImageIndex >= 0 AndAlso button.ImageIndex < ImageList.Images.Count Then
                    view.Image = ImageList.Images(button.ImageIndex)
                    view.TextImageRelation = TextImageRelation.ImageAboveText
                    view.Height += ImageList.ImageSize.Height
                End If
                AddHandler view.Click, Sub() RaiseEvent ButtonClick(Me, New OutlookBarButtonClickEventArgs(button))
                Me.Controls.Add(view)
            Next
        End Sub
    End Class

End Namespace
