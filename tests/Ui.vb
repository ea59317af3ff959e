Imports System.Reflection
Imports System.Windows.Forms

' Drives the programs' windows as a user would: starts a program's main form the way its start does,
' clicks links and buttons, and answers the modal Browse dialog while it is open.
Friend Module Ui

    Friend Function StartMainForm(ByVal program As Assembly) As Form
        Dim appType As Type = program.GetTypes().Single(Function(t) t.Name = "MyApplication")
        Dim app As Object = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Return CType(appType.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app, Nothing), Form)
    End Function

    Friend Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    Friend Sub ClickLink(ByVal main As Form, ByVal text As String)
        Dim link As LinkLabel = Find(Of Control)(main, "tlmActions").Controls.OfType(Of LinkLabel)().Single(Function(l) l.Text = text)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    Friend Sub Click(ByVal window As Form, ByVal buttonName As String)
        Find(Of Button)(window, buttonName).PerformClick()
    End Sub

    ' Each time the Browse dialog opens, hands it to answer, which must close it with OK or Cancel.
    Friend Function AnswerBrowseDialogs(ByVal answer As Action(Of Form)) As Timer
        Dim poll As New Timer()
        poll.Interval = 50
        AddHandler poll.Tick, Sub()
                                  Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault( _
                                      Function(f) f.GetType().Name = "BrowseDialogWindow" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None)
                                  If dialog IsNot Nothing Then answer(dialog)
                              End Sub
        poll.Start()
        Return poll
    End Function

    ' The rows of the dialog's results list, their cells joined by "|".
    Friend Function ResultRows(ByVal dialog As Form) As String()
        Return Find(Of ListView)(dialog, "lvResults").Items.Cast(Of ListViewItem)() _
            .Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

End Module
