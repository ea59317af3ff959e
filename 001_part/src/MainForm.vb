Imports MicroFour.StrataFrame.BusinessFramework
Imports MicroFour.StrataFrame.UI.Windows.Forms

Public Class MainForm
    Inherits StandardForm


    Private Sub tlmActions_ItemClicked(ByVal sender As Object, ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuClickEventArgs) Handles tlmActions.ItemClicked
        Select Case e.Item.Key
            ' Must match the item Key set in the designer.
            Case "customers"
                Dim frmCustomers As New CustomersForm
                ' Owned, not MDI: the window stays above this form and closes with it.
                frmCustomers.Owner = Me
                frmCustomers.Show()
        End Select
    End Sub

End Class
