' Stand-in for the outside framework (MicroFour.StrataFrame): a toolbar that browses for records and moves
' through the ones loaded into its form's PrimaryBusinessObject. The window only views: no New, Edit, Save or Delete.
Imports System.Windows.Forms

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class MaintenanceFormToolStrip
        Inherits ToolStrip

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            Me.AddButton("tsbBrowse", "Browse", AddressOf Me.Browse)
            Me.Items.Add(New ToolStripSeparator())
            Me.AddButton("tsbFirst", "First", AddressOf Me.MoveFirst)
            Me.AddButton("tsbPrevious", "Previous", AddressOf Me.MovePrevious)
            Me.AddButton("tsbNext", "Next", AddressOf Me.MoveNext)
            Me.AddButton("tsbLast", "Last", AddressOf Me.MoveLast)
        End Sub

        Public Property BrowseDialog As BrowseDialog
        Public Property ParentContainer As ContainerControl
        Public Property ShowBrowseBeforeNew As Boolean
        Public Property UseAlternateThemeColors As Boolean

        Private Sub AddButton(ByVal name As String, ByVal text As String, ByVal onClick As EventHandler)
            Dim button As New ToolStripButton(text, Nothing, onClick, name)
            button.DisplayStyle = ToolStripItemDisplayStyle.Text
            Me.Items.Add(button)
        End Sub

        Private ReadOnly Property BusinessObject() As MicroFour.StrataFrame.BusinessFramework.BusinessLayer
            Get
                Return CType(Me.ParentContainer, StandardForm).PrimaryBusinessObject
            End Get
        End Property

        Private Sub Browse(ByVal sender As Object, ByVal e As EventArgs)
            Me.BrowseDialog.ShowDialog()
        End Sub

        Private Sub MoveFirst(ByVal sender As Object, ByVal e As EventArgs)
            Me.BusinessObject.MoveFirst()
        End Sub

        Private Sub MovePrevious(ByVal sender As Object, ByVal e As EventArgs)
            Me.BusinessObject.MovePrevious()
        End Sub

        Private Sub MoveNext(ByVal sender As Object, ByVal e As EventArgs)
            Me.BusinessObject.MoveNext()
        End Sub

        Private Sub MoveLast(ByVal sender As Object, ByVal e As EventArgs)
            Me.BusinessObject.MoveLast()
        End Sub

    End Class

End Namespace
