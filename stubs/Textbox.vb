' Stand-in for the outside framework (MicroFour.StrataFrame): a text box bound to a field of a business
' object's current row, and a plain label.
Imports MicroFour.StrataFrame.BusinessFramework

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class Textbox
        Inherits System.Windows.Forms.TextBox

        Private _businessObject As BusinessLayer

        Public Property BindingField As String

        Public Property BusinessObject() As BusinessLayer
            Get
                Return Me._businessObject
            End Get
            Set(ByVal value As BusinessLayer)
                If Me._businessObject IsNot Nothing Then RemoveHandler Me._businessObject.Navigated, AddressOf Me.ShowBoundValue
                Me._businessObject = value
                If value IsNot Nothing Then AddHandler value.Navigated, AddressOf Me.ShowBoundValue
            End Set
        End Property

        Public Property BindingEditable As Boolean
        Public Property BusinessObjectEvaluated As Boolean
        Public Property IgnoreManageReadOnlyState As Boolean

        ''' <summary>
        ''' The stub only shows the current row's value; text typed into the box is never written
        ''' back, unlike the framework's bound text box.
        ''' </summary>
        Private Sub ShowBoundValue(ByVal sender As Object, ByVal e As EventArgs)
            Me.Text = Convert.ToString(Me._businessObject(Me.BindingField))
        End Sub

    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label

        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As System.Windows.Forms.ContainerControl

    End Class

End Namespace
