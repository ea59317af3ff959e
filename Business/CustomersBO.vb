' The customers business object: the rows of the table Customers.
Public Class CustomersBO
    Inherits MicroFour.StrataFrame.BusinessFramework.BusinessLayer

    ' The Browse dialog creates it by its type name.
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Overrides ReadOnly Property TableName() As String
        Get
            Return "Customers"
        End Get
    End Property

End Class
