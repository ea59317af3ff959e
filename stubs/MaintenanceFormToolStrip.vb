' Stand-in for the outside framework (MicroFour.StrataFrame): a toolbar that browses for records and moves
' through the ones loaded into its form's PrimaryBusinessObject. The window only views: no New, Edit, Save or Delete.
Imports System.Windows.Forms

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class MaintenanceFormToolStrip
        Inherits ToolStrip

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            Me.AddButton("tsbBrowse", "Browse", Sub() Me.BrowseDialog.ShowDialog())
            Me.Items.Add(New ToolStripSeparator())
            Me.AddButton("tsbFirst", "First", Sub() Me.BusinessObject.MoveFirst())
            Me.AddButton("tsbPrevious", "Previous", Sub() Me.BusinessObject.MovePrevious())
            Me.AddButton("tsbNext", "Next", Sub() Me.BusinessObject.MoveNext())
            Me.AddButton("tsbLast", "Last", Sub() Me.BusinessObject.MoveLast())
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

    End Class

End Namespace
