' Stand-in for the outside framework (MicroFour.StrataFrame): the base of the programs' forms.
Imports MicroFour.StrataFrame.BusinessFramework

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class StandardForm
        Inherits System.Windows.Forms.Form

        ' The business object that the form's toolbar works on.
        Public Property PrimaryBusinessObject As BusinessLayer

    End Class

End Namespace
