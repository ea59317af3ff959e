''' <summary>
''' Hosts child windows opened from its link menu, where the customers item opens a customer form
''' inside this window.
''' </summary>
Public Class MainForm

    Private Sub tlmActions_ItemClicked(ByVal sender As Object, ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuClickEventArgs) Handles tlmActions.ItemClicked
        Select Case e.Item.Key
            Case "customers"
                ' Each click creates a new instance, so repeated clicks open several customer
                ' windows; keys other than customers do nothing.
                Dim cfCustomers As New CustomersForm()
                ' Assigned before Show so the form opens inside this window's client area rather
                ' than as a separate top-level window.
                cfCustomers.MdiParent = Me
                cfCustomers.Show()

        End Select
    End Sub

End Class
