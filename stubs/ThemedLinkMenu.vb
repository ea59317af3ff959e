' Stand-in for the outside framework (MicroFour.StrataFrame): a menu of links on a gradient.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class ThemedLinkMenuItem
        Public Property Key As String
        Public Property Title As String
    End Class

    Public Class ThemedLinkMenuClickEventArgs
        Inherits EventArgs

        Private ReadOnly _item As ThemedLinkMenuItem

        Public Sub New(ByVal item As ThemedLinkMenuItem)
            Me._item = item
        End Sub

        Public ReadOnly Property Item() As ThemedLinkMenuItem
            Get
                Return Me._item
            End Get
        End Property
    End Class

    Public Class ThemedLinkMenu
        Inherits System.Windows.Forms.Control

        Private ReadOnly _items As New List(Of ThemedLinkMenuItem)

        Public Event ItemClicked(ByVal sender As Object, ByVal e As ThemedLinkMenuClickEventArgs)

        Public Sub New()
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
        End Sub

        Public ReadOnly Property ItemCollection() As List(Of ThemedLinkMenuItem)
            Get
                Return Me._items
            End Get
        End Property

        Public Property GradientBegin As Color = Color.White
        Public Property GradientEnd As Color = Color.LightSteelBlue
        Public Property LinkedPanelManager As Object
        Public Property SubItemBackgroundGradientEnd As Color

        ' The items are set after the menu is created, so their links are laid out when it first shows.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim top As Integer = 8
            For Each menuItem As ThemedLinkMenuItem In Me._items
                Dim link As New System.Windows.Forms.LinkLabel()
                link.Text = menuItem.Title
                link.Tag = menuItem
                link.AutoSize = True
                link.BackColor = Color.Transparent
                link.Location = New Point(10, top)
                AddHandler link.LinkClicked, AddressOf Me.Link_LinkClicked
                Me.Controls.Add(link)
                top += link.Height + 6
            Next
        End Sub

        Private Sub Link_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
            ' Each link's Tag holds the menu item it was built from in OnCreateControl, so the
            ' event reports which item was clicked.
            RaiseEvent ItemClicked(Me, New ThemedLinkMenuClickEventArgs(CType(CType(sender, System.Windows.Forms.Control).Tag, ThemedLinkMenuItem)))
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
            Gradient.Fill(e.Graphics, Me.ClientRectangle, Me.GradientBegin, Me.GradientEnd, LinearGradientMode.Vertical)
        End Sub

    End Class

End Namespace
