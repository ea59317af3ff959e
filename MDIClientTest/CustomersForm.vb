''' <summary>
''' When the form loads, it calls ShowDialog on bdCustomers.
''' </summary>
Public Class CustomersForm

    '--------------------------------------------------------------------------------
    Private Sub CustomersForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Load fires before the form first appears, so this call precedes its display.
        bdCustomers.ShowDialog()
    End Sub

End Class
